' Handles events for the form's class-limit, drop-weapon, perk and attachment settings, map
' preview, update frequency and server launch controls. Each checkbox and accepted keystroke sets
' a matching Dc flag to True, and the numeric boxes also take the MyBackColourDataChange colour.
' The Get buttons send fixed lists of query names through Socket_Send_Message in order, driving
' ssProgress from red to full green. Only the first reply is checked, and an "OK" there lets the
' rest be sent. Selecting a map in lstMaps pulls the name out of its parentheses and shows an
' embedded picture, a PNG from sUserMapFolder, or a fallback image. The last handlers store the
' update frequency, launch the server with the command-line text and rebuild that command line.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of Checked, whether the box is set or cleared. In each case it sets the
    ''' Dc flag to True rather than copying the box's state.
    ''' </summary>
    Private Sub chkattacmentsPistolSilencer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkattacmentsPistolSilencer.CheckedChanged
        Dc.AttachmentsPistolSilencer = True
    End Sub

    ''' <summary>
    ''' Filters keystrokes one at a time. A key in the listed cases (a digit, backspace or a minus
    ''' sign) is let through, sets Dc.ClassLimitAssault and tints the box. Any other key is marked
    ''' Handled. Only single characters are judged here, so the resulting number is not
    ''' range-checked. The same pattern repeats for the four class-limit boxes below.
    ''' </summary>
    Private Sub txtClassLimitAssault_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassLimitAssault.KeyPress
        Select Case e.KeyChar.ToString
            Case Is = 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, Chr(Keys.Back), "-"
                Dc.ClassLimitAssault = True
                ' The colour changes as soon as an accepted key is pressed, backspace included,
                ' even if the text ends up unchanged.
                txtClassLimitAssault.BackColor = MyBackColourDataChange
            Case Else
                ' Handled = True stops the rejected character from being inserted into the box.
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same key filter as the Assault box, flagging Dc.ClassLimitSpecOps.
    ''' </summary>
    Private Sub txtClassLimitSpecOps_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassLimitSpecOps.KeyPress
        Select Case e.KeyChar.ToString
            Case Is = 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, Chr(Keys.Back), "-"
                Dc.ClassLimitSpecOps = True
                txtClassLimitSpecOps.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same key filter, flagging Dc.ClassLimitHeavyGunner.
    ''' </summary>
    Private Sub txtClassLimitHeavyGunner_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassLimitHeavyGunner.KeyPress
        Select Case e.KeyChar.ToString
            Case Is = 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, Chr(Keys.Back), "-"
                Dc.ClassLimitHeavyGunner = True
                txtClassLimitHeavyGunner.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same key filter, flagging Dc.ClassLimitDemolitions.
    ''' </summary>
    Private Sub txtClassLimitDemolitions_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassLimitDemolitions.KeyPress
        Select Case e.KeyChar.ToString
            Case Is = 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, Chr(Keys.Back), "-"
                Dc.ClassLimitDemolitions = True
                txtClassLimitDemolitions.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same key filter, flagging Dc.ClassLimitSniper.
    ''' </summary>
    Private Sub txtClassLimitSniper_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassLimitSniper.KeyPress
        Select Case e.KeyChar.ToString
            Case Is = 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, Chr(Keys.Back), "-"
                Dc.ClassLimitSniper = True
                txtClassLimitSniper.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    'Checked changed Drop Weapon
    Private Sub chkClassDropWeaponAssault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassDropWeaponAssault.CheckedChanged
        ' As with the other checkbox handlers, the flag becomes True on both checking and
        ' clearing.
        Dc.ClassDropWeaponAssault = True
    End Sub
    Private Sub chkClassDropWeaponSpecOps_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassDropWeaponSpecOps.CheckedChanged
        Dc.ClassDropWeaponSpecOps = True
    End Sub
    Private Sub chkClassDropWeaponHeavyGunner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassDropWeaponHeavyGunner.CheckedChanged
        Dc.ClassDropWeaponHeavyGunner = True
    End Sub
    Private Sub chkClassDropWeaponDemolitions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassDropWeaponDemolitions.CheckedChanged
        Dc.ClassDropWeaponDemolitions = True
    End Sub
    Private Sub chkClassDropWeaponSniper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassDropWeaponSniper.CheckedChanged
        Dc.ClassDropWeaponSniper = True
    End Sub

    ''' <summary>
    ''' Queries the five class limits. The first query is a gate: only when its reply is exactly
    ''' "OK" are the other four sent, and their replies are not looked at here.
    ''' </summary>
    Private Sub cmdClassLimitsGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClassLimitsGet.Click
        Dim sRet As String = ""
        With ssProgress
            .ForeColor = Color.Red

            ' Value is zeroed before the range is set, so the bar starts empty whatever state the
            ' previous Get left it in.
            .Value = 0

            .Minimum = 0
            ' Maximum equals the number of sends: one gate query plus four follow-ups gives 5, and
            ' each send first adds 1 to Value. Adding a query without raising Maximum would push
            ' Value past it, which a progress bar rejects.
            .Maximum = 5

            ' Value is raised before the send, so the bar shows the step in progress, not the one
            ' finished.
            .Value += 1 : sRet = Socket_Send_Message("class_assault_limit")
            If sRet = "OK" Then
                .Value += 1 : Socket_Send_Message("class_specops_limit")
                .Value += 1 : Socket_Send_Message("class_heavygunner_limit")
                .Value += 1 : Socket_Send_Message("class_demolitions_limit")
                .Value += 1 : Socket_Send_Message("class_sniper_limit")
            End If
        End With
        ' The bar is emptied, recoloured and then filled. It ends full and green whether or not
        ' the gate reply was "OK".
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Same pattern as the class-limit Get, for the five drop-weapon settings. Maximum 5 again
    ''' covers one gate plus four follow-ups.
    ''' </summary>
    Private Sub cmdClassDropWeaponsGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClassDropWeaponsGet.Click
        Dim sRet As String = ""
        With ssProgress
            .ForeColor = Color.Red

            .Value = 0

            .Minimum = 0
            .Maximum = 5

            .Value += 1 : sRet = Socket_Send_Message("class_assault_allowdrop")
            If sRet = "OK" Then
                .Value += 1 : Socket_Send_Message("class_specops_allowdrop")
                .Value += 1 : Socket_Send_Message("class_heavygunner_allowdrop")
                .Value += 1 : Socket_Send_Message("class_demolitions_allowdrop")
                .Value += 1 : Socket_Send_Message("class_sniper_allowdrop")
            End If
        End With
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Shows a preview of the selected map. Any runtime error jumps to ErrHand and the sub simply
    ''' ends. One such error is SelectedItem being Nothing after the selection is cleared.
    ''' </summary>
    Private Sub lstMaps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMaps.SelectedIndexChanged
        Dim lPos As Integer
        Dim sImageData As String = ""

        On Error GoTo ErrHand

        ' The item text is lowercased, then everything after the first "(" is kept and ")" is
        ' removed. For example, "Backlot (mp_backlot)" gives lPos 9, Mid from 10 yields
        ' "mp_backlot)", and the result is "mp_backlot". With no "(", InStr returns 0, Mid starts
        ' at 1 and the whole lowercased text is used.
        sImageData = LCase(lstMaps.SelectedItem.ToString)
        lPos = InStr(sImageData, "(")
        sImageData = Mid$(sImageData, lPos + 1)
        sImageData = sImageData.ToString.Replace(")", "")

        ' The picture box is shown before the image is chosen, so it is visible in every branch,
        ' the fallback included.
        pbMap.Show()
        ' Names of stock maps select embedded resources. Matching is done on the lowercased name,
        ' so the case labels must stay lowercase.
        Select Case sImageData
            Case "mp_backlot"
                pbMap.Image = My.Resources.Resources.mp_backlot
            Case "mp_bloc"
                pbMap.Image = My.Resources.Resources.mp_bloc
            Case "mp_bog"
                pbMap.Image = My.Resources.Resources.mp_bog
            Case "mp_cargoship"
                pbMap.Image = My.Resources.Resources.mp_cargoship
            Case "mp_citystreets"
                pbMap.Image = My.Resources.Resources.mp_citystreets
            Case "mp_convoy"
                pbMap.Image = My.Resources.Resources.mp_convoy
            Case "mp_countdown"
                pbMap.Image = My.Resources.Resources.mp_countdown
            Case "mp_crash"
                pbMap.Image = My.Resources.Resources.mp_crash
            Case "mp_crash_snow"
                pbMap.Image = My.Resources.Resources.mp_crash_snow
            Case "mp_crossfire"
                pbMap.Image = My.Resources.Resources.mp_crossfire
            Case "mp_farm"
                pbMap.Image = My.Resources.Resources.mp_farm
            Case "mp_overgrown"
                pbMap.Image = My.Resources.Resources.mp_overgrown
            Case "mp_pipeline"
                pbMap.Image = My.Resources.Resources.mp_pipeline
            Case "mp_shipment"
                pbMap.Image = My.Resources.Resources.mp_shipment
            Case "mp_showdown"
                pbMap.Image = My.Resources.Resources.mp_showdown
            Case "mp_strike"
                pbMap.Image = My.Resources.Resources.mp_strike
            Case "mp_vacant"
                pbMap.Image = My.Resources.Resources.mp_vacant
            Case Else
                ' Any other name is treated as a user map. The name plus ".png" is looked up in
                ' sUserMapFolder by plain concatenation, so that folder string must already end
                ' with a path separator.
                sImageData &= ".png"
                If IO.File.Exists(sUserMapFolder & sImageData) Then
                    ' StretchImage is set only here, and the embedded-image branches never reset
                    ' it. Once a user map has been shown, later embedded images are stretched too.
                    pbMap.SizeMode = PictureBoxSizeMode.StretchImage
                    pbMap.ImageLocation = sUserMapFolder & sImageData
                Else
                    ' When no matching PNG exists, the embedded unknownmap image is shown.
                    pbMap.Image = My.Resources.Resources.unknownmap
                End If

        End Select

        Exit Sub
' Errors land here and the sub ends, leaving pbMap with whatever image it already held.
ErrHand:
    End Sub

    ''' <summary>
    ''' Queries the first perk group. Maximum 7 is the detectexplosive gate plus six follow-ups,
    ''' which are sent only when the gate returns "OK".
    ''' </summary>
    Private Sub cmdPerks1Get_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPerks1Get.Click
        Dim sRet As String = ""
        With ssProgress
            .ForeColor = Color.Red

            .Value = 0

            .Minimum = 0
            .Maximum = 7

            .Value += 1 : sRet = Socket_Send_Message("perk_allow_specialty_detectexplosive")
            If sRet = "OK" Then
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_extraammo")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_fraggrenade")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_specialgrenade")
                .Value += 1 : Socket_Send_Message("perk_allow_c4_mp")
                .Value += 1 : Socket_Send_Message("perk_allow_claymore_mp")
                .Value += 1 : Socket_Send_Message("perk_allow_rpg_mp")
            End If
        End With
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Queries the second perk group. Maximum 6 is the gpsjammer gate plus five follow-ups.
    ''' </summary>
    Private Sub cmdPerks2Get_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPerks2Get.Click
        Dim sRet As String = ""

        With ssProgress
            .ForeColor = Color.Red

            .Value = 0

            .Minimum = 0
            .Maximum = 6

            .Value += 1 : sRet = Socket_Send_Message("perk_allow_specialty_gpsjammer")
            If sRet = "OK" Then
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_explosivedamage")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_bulletdamage")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_rof")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_fastreload")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_armorvest")
            End If
        End With
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Queries the third perk group. Maximum 8 is the holdbreath gate plus seven follow-ups, the
    ''' longest list of any Get button here.
    ''' </summary>
    Private Sub cmdPerks3Get_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPerks3Get.Click
        Dim sRet As String = ""
        With ssProgress
            .ForeColor = Color.Red

            .Value = 0

            .Minimum = 0
            .Maximum = 8

            .Value += 1 : sRet = Socket_Send_Message("perk_allow_specialty_holdbreath")
            If sRet = "OK" Then
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_quieter")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_longersprint")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_parabolic")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_pistoldeath")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_grenadepulldeath")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_bulletpenetration")
                .Value += 1 : Socket_Send_Message("perk_allow_specialty_bulletaccuracy")
            End If
        End With
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Each perk checkbox sets its own Dc flag to True on any change. CheckedChanged also fires
    ''' when code assigns Checked, so filling these boxes from code sets the flags as well.
    ''' </summary>
    Private Sub chkPerksDetectExplosive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksDetectExplosive.CheckedChanged
        Dc.PerksDetectExplosive = True
    End Sub
    Private Sub chkPerksExtraAmmo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksExtraAmmo.CheckedChanged
        Dc.PerksExtraAmmo = True
    End Sub
    Private Sub chkPerksFragGrenade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksFragGrenade.CheckedChanged
        Dc.PerksFragGrenade = True
    End Sub
    Private Sub chkPerksSpecialGrenade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksSpecialGrenade.CheckedChanged
        Dc.PerksSpecialGrenade = True
    End Sub
    Private Sub chkPerksC4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksC4.CheckedChanged
        Dc.PerksC4 = True
    End Sub
    Private Sub chkPerksClaymore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksClaymore.CheckedChanged
        Dc.PerksClaymore = True
    End Sub
    Private Sub chkPerksRpg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksRpg.CheckedChanged
        Dc.PerksRpg = True
    End Sub
    Private Sub chkPerksParabolic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksParabolic.CheckedChanged
        Dc.PerksParabolic = True
    End Sub
    Private Sub chkPerksGpsJammer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksGpsJammer.CheckedChanged
        Dc.PerksGpsJammer = True
    End Sub
    Private Sub chkPerksExplosiveDamage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksExplosiveDamage.CheckedChanged
        Dc.PerksExplosiveDamage = True
    End Sub
    Private Sub chkPerksBulletDamage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksBulletDamage.CheckedChanged
        Dc.PerksBulletDamage = True
    End Sub
    Private Sub chkPerksRof_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksRof.CheckedChanged
        Dc.PerksRof = True
    End Sub
    Private Sub chkPerksFastReload_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksFastReload.CheckedChanged
        Dc.PerksFastReload = True
    End Sub
    Private Sub chkPerksArmorVest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksArmorVest.CheckedChanged
        Dc.PerksArmorVest = True
    End Sub
    Private Sub chkPerksHoldBreath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksHoldBreath.CheckedChanged
        Dc.PerksHoldBreath = True
    End Sub
    Private Sub chkPerksQuieter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksQuieter.CheckedChanged
        Dc.PerksQuieter = True
    End Sub
    Private Sub chkPerksLongerSprint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksLongerSprint.CheckedChanged
        Dc.PerksLongerSprint = True
    End Sub
    Private Sub chkPerksPistolDeath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksPistolDeath.CheckedChanged
        Dc.PerksPistolDeath = True
    End Sub
    Private Sub chkPerksGrenadePullDeath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksGrenadePullDeath.CheckedChanged
        Dc.PerksGrenadePullDeath = True
    End Sub
    Private Sub chkPerksBulletPenetration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksBulletPenetration.CheckedChanged
        Dc.PerksBulletPenetration = True
    End Sub
    Private Sub chkPerksBulletAccuracy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerksBulletAccuracy.CheckedChanged
        Dc.PerksBulletAccuracy = True
    End Sub

    ''' <summary>
    ''' The slider value goes into the shared iUpdateFrequency before Reg_Set_Update_Frequency is
    ''' called. Only values 1 to 3 get a label, and any other value leaves the previous text in
    ''' txtUpdateFrequency.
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

    ''' <summary>
    ''' Launching is refused while menuCOD4 is disabled, so that menu item's Enabled state acts as
    ''' the gate. The command line is passed exactly as it stands in txtCPCommandLine.
    ''' </summary>
    Private Sub cmdCPStartServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCPStartServer.Click
        If menuCOD4.Enabled = False Then Exit Sub
        Launch_Server(txtCPCommandLine.Text)
    End Sub

    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so only user interaction rebuilds the command
    ''' line. Setting Checked from code does not trigger it.
    ''' </summary>
    Private Sub chkCPfs_savepath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPfs_savepath.Click

        Build_Command_Line()

    End Sub

End Class
