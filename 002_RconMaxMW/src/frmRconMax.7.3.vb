' Handles the Game Mode, Manual Message and Weapons tabs of the form. Edit handlers only record
' that a setting changed, by raising its b-prefixed flag and, for text boxes, tinting the field.
' cmdWeaponsSend later reads those flags, sends a setting name with a 0 or 1 value for each
' flagged weapon checkbox, and clears the flag. The Get buttons send bare setting names one after
' another through Socket_Send_Message while stepping the shared ssProgress bar, which starts red
' at zero and ends full and green. The flags and ssProgress are form-level state shared with the
' rest of the partial class.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Game Mode"

    ''' <summary>
    ''' Accepts only digits and backspace as typed input for the KOTH score limit, and marks that
    ''' setting as changed.
    ''' </summary>
    Private Sub txtGameModeKothScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothScoreLimit.KeyPress
        Select Case e.KeyChar
            ' Every accepted key raises the flag, even a backspace in an empty box, so the flag
            ' means "touched" rather than "value differs"; the highlight colour shows the user
            ' which fields are pending.
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8) ' <BACK>
                bGameTypeKothScoreLimit = True
                txtGameModeKothScoreLimit.BackColor = MyBackColourDataChange
            ' Setting Handled for any other key stops the TextBox from inserting the character, so
            ' letters, signs and separators never reach the field by typing.
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtGameModeKothScoreLimit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGameModeKothScoreLimit.TextChanged

    End Sub

    ''' <summary>
    ''' Uses the same digit-and-backspace filter and change marking as the score limit box, but for
    ''' the KOTH time limit.
    ''' </summary>
    Private Sub txtGameModeKothTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothTimeLimit.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8) ' <BACK>
                bGameTypeKothTimeLimit = True
                txtGameModeKothTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    'KOTH 
    Private Sub txtGameModeKothAutoDestroyTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothAutoDestroyTime.KeyPress
        ' Applies the same filter to the KOTH auto destroy time; any accepted key sets
        ' bGameTypeKothAutoDestroyTime and recolours the box.
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8) ' <BACK>
                bGameTypeKothAutoDestroyTime = True
                txtGameModeKothAutoDestroyTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Applies the same filter to the KOTH spawn time, raising bGameTypeKothSpawnTime on each
    ''' accepted key.
    ''' </summary>
    Private Sub txtGameModeKothSpawnTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothSpawnTime.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8) ' <BACK>
                bGameTypeKothSpawnTime = True
                txtGameModeKothSpawnTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Raises the flag on every toggle, including toggles made from code, so setting Checked while
    ''' loading values also marks the setting as changed; nothing is sent from here.
    ''' </summary>
    Private Sub chkGameModeSdMultiBomb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGameModeSdMultiBomb.CheckedChanged
        bGameTypeSdMultiBomb = True
    End Sub

    ''' <summary>
    ''' Any selection change, including one made from code, marks the KOTH mode as changed; the
    ''' value itself is read elsewhere.
    ''' </summary>
    Private Sub cbGameTypeKothKothMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGameTypeKothKothMode.SelectedIndexChanged
        bGameTypeKothKothMode = True
    End Sub

    ''' <summary>
    ''' Queries the current game type plus score limit, time limit and respawn delay for the dm, dom
    ''' and war modes, one bare name per send.
    ''' </summary>
    Private Sub cmdGameModeGetDomFfaWar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGameModeGetDomFfaWar.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' Ten names are sent but the bar is stepped only between sends, nine times, so Maximum is
        ' 9; for example after the ninth send Value is 9, and a tenth step would be outside the
        ' range and make the ProgressBar throw.
        ssProgress.Maximum = 9

        ' A bare name carries no value, so each of these sends is a query rather than a change.
        Socket_Send_Message("g_gametype")
        ssProgress.Value += 1

        Socket_Send_Message("scr_dm_scorelimit")
        ssProgress.Value += 1

        Socket_Send_Message("scr_dm_timelimit")
        ssProgress.Value += 1

        Socket_Send_Message("scr_dm_playerrespawndelay")
        ssProgress.Value += 1

        Socket_Send_Message("scr_dom_scorelimit")
        ssProgress.Value += 1

        Socket_Send_Message("scr_dom_timelimit")
        ssProgress.Value += 1

        Socket_Send_Message("scr_dom_playerrespawndelay")
        ssProgress.Value += 1

        Socket_Send_Message("scr_war_scorelimit")
        ssProgress.Value += 1

        Socket_Send_Message("scr_war_timelimit")
        ssProgress.Value += 1

        ' The last send has no step after it, which keeps Value within Maximum.
        Socket_Send_Message("scr_war_playerrespawndelay")

        ' After the batch the bar is shown full in green to signal that every query in the batch
        ' has been sent.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the game type and the five KOTH settings that the KOTH edit handlers above mark as
    ''' changed.
    ''' </summary>
    Private Sub cmdGameModeGetKoth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGameModeGetKoth.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' Six sends with five steps between them, so Maximum is 5 and Value ends at 5 just before
        ' the final send.
        ssProgress.Maximum = 5

        Socket_Send_Message("g_gametype")
        ssProgress.Value += 1
        Socket_Send_Message("scr_koth_scorelimit")
        ssProgress.Value += 1
        Socket_Send_Message("scr_koth_timelimit")
        ssProgress.Value += 1
        Socket_Send_Message("koth_autodestroytime")
        ssProgress.Value += 1
        Socket_Send_Message("koth_kothmode")
        ssProgress.Value += 1
        ' No step follows this send; the full green bar below replaces the count.
        Socket_Send_Message("koth_spawntime")

        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the nine search-and-destroy settings; unlike the dm, dom and war batch it does not
    ''' ask for g_gametype.
    ''' </summary>
    Private Sub cmdGameModeGetSd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGameModeGetSd.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' Nine sends and eight steps, so Maximum is 8; adding a name to this list needs a matching
        ' rise in Maximum or the extra step throws.
        ssProgress.Maximum = 8

        Socket_Send_Message("scr_sd_scorelimit")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sd_timelimit")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sd_roundswitch")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sd_bombtimer")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sd_planttime")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sd_defusetime")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sd_multibomb")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sd_playerrespawndelay")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sd_numlives")

        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the eight sabotage settings, again without g_gametype.
    ''' </summary>
    Private Sub cmdGameModeGetSab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGameModeGetSab.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' Eight sends and seven steps give Maximum 7.
        ssProgress.Maximum = 7

        Socket_Send_Message("scr_sab_scorelimit")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sab_timelimit")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sab_roundswitch")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sab_bombtimer")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sab_planttime ")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sab_defusetime")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sab_hotpotato")
        ssProgress.Value += 1
        Socket_Send_Message("scr_sab_playerrespawndelay")

        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

#End Region

#Region "Manual Message"

    ''' <summary>
    ''' Sends whatever text the user typed as one raw command, with no filtering.
    ''' </summary>
    Private Sub cmdSendCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendCommand.Click
        Socket_Send_Message(txtSendCommand.Text)
        txtManualMessageResponse.Text = ""
        ' Refresh repaints the cleared response box at once instead of waiting for the next paint.
        txtManualMessageResponse.Refresh()
        ' bManualMessage is raised here and not cleared in this handler.
        bManualMessage = True
    End Sub

#End Region

#Region "Weapons"

    ''' <summary>
    ''' Sends changes for the five weapon checkboxes that carry a dirty flag; checkboxes whose flag
    ''' is still False are skipped, so an unchanged weapon causes no traffic.
    ''' </summary>
    Private Sub cmdWeaponsSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsSend.Click

        ' The value sent is the checkbox state at click time, not at the time it was toggled; for
        ' example checking then unchecking the box sends "weap_allow_ak74u 0".
        If bWeaponsAK47U = True Then
            If chkWeaponsAK47U.Checked = False Then
                Socket_Send_Message("weap_allow_ak74u 0")
            Else
                Socket_Send_Message("weap_allow_ak74u 1")
            End If
            ' Clearing the flag after sending means a second click sends nothing until the box is
            ' toggled again.
            bWeaponsAK47U = False
        End If

        If bWeaponsMP5 = True Then
            If chkWeaponsMP5.Checked = False Then
                Socket_Send_Message("weap_allow_mp5 0")
            Else
                Socket_Send_Message("weap_allow_mp5 1")
            End If
            bWeaponsMP5 = False
        End If

        If bWeaponsP90 = True Then
            If chkWeaponsP90.Checked = False Then
                Socket_Send_Message("weap_allow_p90 0")
            Else
                Socket_Send_Message("weap_allow_p90 1")
            End If
            bWeaponsP90 = False
        End If

        If bWeaponsSKORPION = True Then
            If chkWeaponsSKORPION.Checked = False Then
                Socket_Send_Message("weap_allow_skorpion 0")
            Else
                Socket_Send_Message("weap_allow_skorpion 1")
            End If
            bWeaponsSKORPION = False
        End If

        If bWeaponsUZI = True Then
            If chkWeaponsUZI.Checked = False Then
                Socket_Send_Message("weap_allow_uzi 0")
            Else
                Socket_Send_Message("weap_allow_uzi 1")
            End If
            bWeaponsUZI = False
        End If

    End Sub

    ''' <summary>
    ''' Marks the MP5 setting for the next cmdWeaponsSend; like the other weapon checkboxes it fires
    ''' on programmatic changes too.
    ''' </summary>
    Private Sub chkWeaponsMP5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsMP5.CheckedChanged
        bWeaponsMP5 = True
    End Sub

    Private Sub chkWeaponsSKORPION_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsSKORPION.CheckedChanged
        bWeaponsSKORPION = True
    End Sub

    Private Sub chkWeaponsUZI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsUZI.CheckedChanged
        bWeaponsUZI = True
    End Sub

    Private Sub chkWeaponsAK47U_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsAK47U.CheckedChanged
        bWeaponsAK47U = True
    End Sub

    Private Sub chkWeaponsP90_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsP90.CheckedChanged
        bWeaponsP90 = True
    End Sub

    Private Sub tpWeapons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpWeapons.Click

    End Sub

    ''' <summary>
    ''' Queries every weapon_allow setting in the same group order as the per-group buttons below:
    ''' SMGs, LMGs, shotguns, snipers, pistols, grenades and assault rifles.
    ''' </summary>
    Private Sub cmdWeaponsGetAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetAll.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' Here the step comes before each send, so the count of steps equals the count of sends;
        ' 31 names means Maximum 31 and Value reaches 31 just before the last send.
        ssProgress.Maximum = 31

        ' Because steps precede sends, Value shows how many queries have been started rather than
        ' finished.
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_mp5")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_skorpion")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_uzi")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_ak74u")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_p90")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_saw")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_rpd")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m60e4")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m1014")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_winchester1200")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_dragunov")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m40a3")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_barrett")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_remington700")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m21")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_beretta")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_colt45")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_usp")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_deserteagle")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_deserteaglegold")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_frag_grenade")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_concussion_grenade")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_flash_grenade")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_smoke_grenade")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m16")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_ak47")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m4")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_g3")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_g36c")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m14")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_mp44")

        ' Value is reset before the colour change and then set to Maximum, leaving a full green
        ' bar once the batch has been sent.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the seven assault rifle settings, with Maximum 7 matching one step before each send.
    ''' </summary>
    Private Sub cmdWeaponsGetAssultRifles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetAssultRifles.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 7

        ' Adding a name to any of these weapon groups requires raising Maximum by one, or the
        ' extra step would exceed the range and throw.
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m16")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_ak47")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m4")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_g3")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_g36c")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m14")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_mp44")

        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the five sniper rifle settings; five steps and five sends give Maximum 5.
    ''' </summary>
    Private Sub cmdWeaponsGetSniperRifles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetSniperRifles.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 5

        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_dragunov")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m40a3")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_barrett")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_remington700")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m21")

        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the five SMG settings, the same names that cmdWeaponsSend can change.
    ''' </summary>
    Private Sub cmdWeaponsGetSMG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetSMG.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 5

        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_mp5")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_skorpion")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_uzi")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_ak74u")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_p90")

        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the three light machine gun settings, with Maximum 3 for three steps.
    ''' </summary>
    Private Sub cmdWeaponsGetLMG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetLMG.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 3

        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_saw")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_rpd")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m60e4")

        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the two shotgun settings; Maximum 2 matches the two steps.
    ''' </summary>
    Private Sub cmdWeaponsGetShotguns_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetShotguns.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 2

        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_m1014")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_winchester1200")

        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the five pistol settings, including the gold desert eagle as its own name.
    ''' </summary>
    Private Sub cmdWeaponsGetPistols_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetPistols.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 5

        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_beretta")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_colt45")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_usp")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_deserteagle")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_deserteaglegold")

        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the four grenade settings, with Maximum 4 for four steps, and finishes like every
    ''' other Get button with a full green bar.
    ''' </summary>
    Private Sub cmdWeaponsGetGrenades_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetGrenades.Click

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 4

        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_frag_grenade")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_concussion_grenade")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_flash_grenade")
        ssProgress.Value += 1
        Socket_Send_Message("weap_allow_smoke_grenade")

        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

#End Region

End Class
