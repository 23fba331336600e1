' Event handlers for several tabs of the frmRconMax form: class limits, maps, perks, gameplay,
' options and the server command line. Typing in a limit box or toggling a check box does not send
' anything; it only raises a form-level Boolean flag for that setting, and limit boxes are also
' tinted. Each Get button sends a fixed list of setting names through Socket_Send_Message one
' after another, stepping the shared ssProgress bar. The reply to the first name alone decides
' whether the rest are sent. The map list shows a preview image chosen by substring match, and the
' last handlers store the update interval, rebuild the command line or launch the server.
Option Strict Off
Option Explicit On
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Class Limits Tab"
    ''' <summary>
    ''' Only digits, backspace (vbBack) and a minus sign get through. For those keys the change flag
    ''' is raised and the box is tinted with MyBackColourDataChange. Any other key is swallowed by
    ''' setting e.Handled, so it never reaches the text. KeyPress runs before the text changes, so
    ''' the flag goes up even when backspace in an empty box alters nothing, and nothing in these
    ''' handlers ever clears it.
    ''' </summary>
    Private Sub txtClassLimitSpecOps_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassLimitSpecOps.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack, "-"
                ' Rcon data changed
                bClassLimitSpecOps = True
                txtClassLimitSpecOps.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same key filter as the Spec Ops box, marking the heavy gunner limit as changed.
    ''' </summary>
    Private Sub txtClassLimitHeavyGunner_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassLimitHeavyGunner.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack, "-"
                ' Rcon data changed
                bClassLimitHeavyGunner = True
                txtClassLimitHeavyGunner.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same key filter, marking the demolitions limit as changed.
    ''' </summary>
    Private Sub txtClassLimitDemolitions_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassLimitDemolitions.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack, "-"
                ' Rcon data changed
                bClassLimitDemolitions = True
                txtClassLimitDemolitions.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same key filter, marking the sniper limit as changed.
    ''' </summary>
    Private Sub txtClassLimitSniper_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassLimitSniper.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack, "-"
                ' Rcon data changed
                bClassLimitSniper = True
                txtClassLimitSniper.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Any change to Checked raises this, whether made by the user or by code. The flag therefore
    ''' only records that the box changed, not that its value differs from what was read. The other
    ''' drop-weapon check boxes follow the same pattern.
    ''' </summary>
    Private Sub chkClassDropWeaponAssault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassDropWeaponAssault.CheckedChanged
        bClassDropWeaponAssault = True
    End Sub
    Private Sub chkClassDropWeaponSpecOps_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassDropWeaponSpecOps.CheckedChanged
        bClassDropWeaponSpecOps = True
    End Sub
    Private Sub chkClassDropWeaponHeavyGunner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassDropWeaponHeavyGunner.CheckedChanged
        bClassDropWeaponHeavyGunner = True
    End Sub
    Private Sub chkClassDropWeaponDemolitions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassDropWeaponDemolitions.CheckedChanged
        bClassDropWeaponDemolitions = True
    End Sub
    Private Sub chkClassDropWeaponSniper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassDropWeaponSniper.CheckedChanged
        bClassDropWeaponSniper = True
    End Sub
    ''' <summary>
    ''' Queries the five class limit settings in order, assault first. The reply to the assault
    ''' query acts as a gate: only if it is exactly "OK" are the other four sent, and their replies
    ''' are not examined here. Maximum is 5 to match the five sends, so a full run steps Value from
    ''' 1 to 5; if the first reply is not "OK", Value stops at 1.
    ''' </summary>
    Private Sub cmdClassLimitsGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClassLimitsGet.Click
        Dim RetStr As String = ""

        ssProgress.ForeColor = Drawing.Color.Red

        ' Value is zeroed before the range is set, so counting starts from the minimum whatever a
        ' previous handler left on the shared bar.
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 5


        ssProgress.Value += 1
        ' The returned string is kept only for the comparison below; any text other than "OK"
        ' skips the remaining queries.
        RetStr = Socket_Send_Message("class_assault_limit")

        If RetStr = "OK" Then
            ssProgress.Value += 1
            Socket_Send_Message("class_specops_limit")

            ssProgress.Value += 1
            Socket_Send_Message("class_heavygunner_limit")

            ssProgress.Value += 1
            Socket_Send_Message("class_demolitions_limit")

            ssProgress.Value += 1
            Socket_Send_Message("class_sniper_limit")
        End If

        ' Clearing to zero and then filling to Maximum in green marks the end of the run. This
        ' happens whether or not the first reply was "OK", so a green bar does not by itself mean
        ' the values were read.
        ssProgress.Value = 0

        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub
    ''' <summary>
    ''' Same sequence as the limits query, applied to the five allowdrop settings; only the assault
    ''' reply gates the other four, and Maximum 5 equals the number of sends.
    ''' </summary>
    Private Sub cmdClassDropWeaponsGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClassDropWeaponsGet.Click
        Dim RetStr As String = ""

        ssProgress.ForeColor = Drawing.Color.Red

        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 5

        ssProgress.Value += 1
        RetStr = Socket_Send_Message("class_assault_allowdrop")
        If RetStr = "OK" Then
            ssProgress.Value += 1
            Socket_Send_Message("class_specops_allowdrop")

            ssProgress.Value += 1
            Socket_Send_Message("class_heavygunner_allowdrop")

            ssProgress.Value += 1
            Socket_Send_Message("class_demolitions_allowdrop")

            ssProgress.Value += 1
            Socket_Send_Message("class_sniper_allowdrop")
        End If

        ssProgress.Value = 0

        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub
#End Region
#Region "Maps Tab"
    ''' <summary>
    ''' Picks the preview image by testing whether the selected entry contains each known map name,
    ''' and the first match wins. Order matters where one name contains another: "mp_crash_snow" is
    ''' tested before "mp_crash". An entry such as "mp_crash_snow" also contains "mp_crash" and
    ''' would otherwise get the wrong picture. An entry that matches none of the names shows
    ''' unknownmap.
    ''' </summary>
    Private Sub lstMaps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMaps.SelectedIndexChanged

        ' If no item is selected, SelectedItem is Nothing and the ToString call raises an error.
        ' The handler then jumps to Err_Handler and leaves, so the picture box is shown but keeps
        ' its previous image.
        On Error GoTo Err_Handler

        pbMap.Show()

        If InStr(lstMaps.SelectedItem.ToString, "mp_backlot") > 0 Then
            pbMap.Image = My.Resources.mp_backlot
            'backlot
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_bloc") > 0 Then
            pbMap.Image = My.Resources.mp_bloc
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_bog") > 0 Then
            pbMap.Image = My.Resources.mp_bog
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_cargoship") > 0 Then
            pbMap.Image = My.Resources.mp_cargoship
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_citystreets") > 0 Then
            pbMap.Image = My.Resources.mp_citystreets
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_convoy") > 0 Then
            pbMap.Image = My.Resources.mp_convoy
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_countdown") > 0 Then
            pbMap.Image = My.Resources.mp_countdown
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_crash_snow") > 0 Then
            pbMap.Image = My.Resources.mp_crash_snow
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_crash") > 0 Then
            pbMap.Image = My.Resources.mp_crash
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_crossfire") > 0 Then
            pbMap.Image = My.Resources.mp_crossfire
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_farm") > 0 Then
            pbMap.Image = My.Resources.mp_farm
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_overgrown") > 0 Then
            pbMap.Image = My.Resources.mp_overgrown
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_pipeline") > 0 Then
            pbMap.Image = My.Resources.mp_pipeline
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_shipment") > 0 Then
            pbMap.Image = My.Resources.mp_shipment
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_showdown") > 0 Then
            pbMap.Image = My.Resources.mp_showdown
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_strike") > 0 Then
            pbMap.Image = My.Resources.mp_strike
        ElseIf InStr(lstMaps.SelectedItem.ToString, "mp_vacant") > 0 Then
            pbMap.Image = My.Resources.mp_vacant
        Else
            pbMap.Image = My.Resources.unknownmap
        End If

' Normal completion also falls through to this label, so it serves as the single exit for both
' paths.
Err_Handler:
        Exit Sub
    End Sub
#End Region
#Region "Perks Tab"
    ''' <summary>
    ''' Queries the seven first-tier perk settings. Maximum 7 matches the seven sends, and only the
    ''' detectexplosive reply decides whether the remaining six are sent.
    ''' </summary>
    Private Sub cmdPerks1Get_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPerks1Get.Click
        Dim RetStr As String = ""

        ssProgress.ForeColor = Drawing.Color.Red

        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 7

        ssProgress.Value += 1
        RetStr = Socket_Send_Message("perk_allow_specialty_detectexplosive")

        If RetStr = "OK" Then
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_extraammo")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_fraggrenade")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_specialgrenade")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_c4_mp")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_claymore_mp")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_rpg_mp")
        End If

        ssProgress.Value = 0

        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub
    ''' <summary>
    ''' Queries six second-tier perk settings, gated on the gpsjammer reply; Maximum 6 equals the
    ''' number of sends.
    ''' </summary>
    Private Sub cmdPerks2Get_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPerks2Get.Click
        Dim RetStr As String = ""

        ssProgress.ForeColor = Drawing.Color.Red

        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 6

        ssProgress.Value += 1
        RetStr = Socket_Send_Message("perk_allow_specialty_gpsjammer")

        If RetStr = "OK" Then
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_explosivedamage")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_bulletdamage")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_rof")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_fastreload")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_armorvest")
        End If

        ssProgress.Value = 0

        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub
    ''' <summary>
    ''' Queries eight third-tier perk settings, gated on the holdbreath reply; Maximum 8 equals the
    ''' number of sends.
    ''' </summary>
    Private Sub cmdPerks3Get_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPerks3Get.Click
        Dim RetStr As String = ""


        ssProgress.ForeColor = Drawing.Color.Red

        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 8

        ssProgress.Value += 1
        RetStr = Socket_Send_Message("perk_allow_specialty_holdbreath")

        If RetStr = "OK" Then
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_quieter")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_longersprint")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_parabolic")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_pistoldeath")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_grenadepulldeath")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_bulletpenetration")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_bulletaccuracy")
        End If

        ssProgress.Value = 0

        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub
    ''' <summary>
    ''' As with the class check boxes, each perk check box raises only its own flag on any Checked
    ''' change, and these handlers never reset it.
    ''' </summary>
    Private Sub chkPerksDetectExplosive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksDetectExplosive.CheckedChanged
        bPerksDetectExplosive = True
    End Sub
    Private Sub chkPerksExtraAmmo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksExtraAmmo.CheckedChanged
        bPerksExtraAmmo = True
    End Sub
    Private Sub chkPerksFragGrenade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksFragGrenade.CheckedChanged
        bPerksFragGrenade = True
    End Sub
    Private Sub chkPerksSpecialGrenade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksSpecialGrenade.CheckedChanged
        bPerksSpecialGrenade = True
    End Sub
    Private Sub chkPerksC4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksC4.CheckedChanged
        bPerksC4 = True
    End Sub
    Private Sub chkPerksClaymore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksClaymore.CheckedChanged
        bPerksClaymore = True
    End Sub
    Private Sub chkPerksRpg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksRpg.CheckedChanged
        bPerksRpg = True
    End Sub
    Private Sub chkPerksParabolic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksParabolic.CheckedChanged
        bPerksParabolic = True
    End Sub
    Private Sub chkPerksGpsJammer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksGpsJammer.CheckedChanged
        bPerksGpsJammer = True
    End Sub
    Private Sub chkPerksExplosiveDamage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksExplosiveDamage.CheckedChanged
        bPerksExplosiveDamage = True
    End Sub
    Private Sub chkPerksBulletDamage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksBulletDamage.CheckedChanged
        bPerksBulletDamage = True
    End Sub
    Private Sub chkPerksRof_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksRof.CheckedChanged
        bPerksRof = True
    End Sub
    Private Sub chkPerksFastReload_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksFastReload.CheckedChanged
        bPerksFastReload = True
    End Sub
    Private Sub chkPerksArmorVest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksArmorVest.CheckedChanged
        bPerksArmorVest = True
    End Sub
    Private Sub chkPerksHoldBreath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksHoldBreath.CheckedChanged
        bPerksHoldBreath = True
    End Sub
    Private Sub chkPerksQuieter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksQuieter.CheckedChanged
        bPerksQuieter = True
    End Sub
    Private Sub chkPerksLongerSprint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksLongerSprint.CheckedChanged
        bPerksLongerSprint = True
    End Sub
    Private Sub chkPerksPistolDeath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksPistolDeath.CheckedChanged
        bPerksPistolDeath = True
    End Sub
    Private Sub chkPerksGrenadePullDeath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksGrenadePullDeath.CheckedChanged
        bPerksGrenadePullDeath = True
    End Sub
    Private Sub chkPerksBulletPenetration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksBulletPenetration.CheckedChanged
        bPerksBulletPenetration = True
    End Sub
    Private Sub chkPerksBulletAccuracy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksBulletAccuracy.CheckedChanged
        bPerksBulletAccuracy = True
    End Sub
#End Region
#Region "Gameplay Tab"
    ''' <summary>
    ''' Queries nine gameplay settings, gated on the scr_hardcore reply. RetStr is overwritten by
    ''' each later send but never tested again, so only the first reply matters. Unlike the other
    ''' Get handlers, the bar is not reset to zero before being filled green; it jumps straight from
    ''' wherever it stopped to Maximum.
    ''' </summary>
    Private Sub cmdGamePlayOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGamePlayOptions.Click
        Dim RetStr As String = ""

        ssProgress.ForeColor = Drawing.Color.Red

        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 9

        ssProgress.Value += 1
        RetStr = Socket_Send_Message("scr_hardcore")

        If RetStr = "OK" Then
            ssProgress.Value += 1
            RetStr = Socket_Send_Message("scr_oldschool")

            ssProgress.Value += 1
            RetStr = Socket_Send_Message("scr_game_perks")

            ssProgress.Value += 1
            RetStr = Socket_Send_Message("scr_game_onlyheadshots")

            ssProgress.Value += 1
            RetStr = Socket_Send_Message("scr_game_forceuav")

            ssProgress.Value += 1
            RetStr = Socket_Send_Message("scr_game_hardpoints")

            ssProgress.Value += 1
            RetStr = Socket_Send_Message("scr_hardpoint_allowartillery")

            ssProgress.Value += 1
            RetStr = Socket_Send_Message("scr_hardpoint_allowuav")

            ssProgress.Value += 1
            RetStr = Socket_Send_Message("scr_hardpoint_allowhelicopter")
        End If

        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub
#End Region
#Region "Options Tab"
    ''' <summary>
    ''' Copies the slider position into iUpdateFrequency before calling Reg_Set_Update_Frequency, so
    ''' that call sees the new value. Only positions 1 to 3 get a label; any other value leaves
    ''' txtUpdateFrequency showing its previous text. For example, moving the slider to 2 stores 2
    ''' and shows "Once every 2 days".
    ''' </summary>
    Private Sub tbUpdateFrequency_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbUpdateFrequency.ValueChanged
        iUpdateFrequency = tbUpdateFrequency.Value
        Reg_Set_Update_Frequency()
        Select Case tbUpdateFrequency.Value
            Case 1
                txtUpdateFrequency.Text = "Every day"
            Case 2
                txtUpdateFrequency.Text = "Once every 2 days"
            Case 3
                txtUpdateFrequency.Text = "Once every 3 days"
        End Select
    End Sub
#End Region
#Region "Command Line Tab"
    ''' <summary>
    ''' The text is passed exactly as it stands in the box, so any hand edits made after
    ''' Build_Command_Line filled it are used.
    ''' </summary>
    Private Sub cmdCPStartServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCPStartServer.Click

        ' Ignore if the menu is not enabled
        If menuCOD4.Enabled = False Then Exit Sub

        ' Launch the server with the selected settings
        Launch_Server(txtCPCommandLine.Text)
    End Sub
    ''' <summary>
    ''' Uses Click rather than CheckedChanged, so the command line is rebuilt when the user toggles
    ''' the box but not when code sets Checked.
    ''' </summary>
    Private Sub chkCPfs_savepath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPfs_savepath.Click
        Build_Command_Line()
    End Sub
    Private Sub chkCPfs_game_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPfs_game.CheckedChanged
    End Sub


#End Region

End Class
