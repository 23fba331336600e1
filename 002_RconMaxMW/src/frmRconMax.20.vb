' Event handlers for the server control panel, class and perk settings, maps and program settings
' on the RconMax form. Option checkboxes and the Update button call Build_Command_Line, and the
' restart button passes the text in txtCPCommandLine to Launch_Server. Server commands go one at a
' time through Socket_Send_Message, which returns "OK" on success. The class and perk handlers
' share the ssProgress bar, which is red while they work and LawnGreen when they finish. The send
' handler only pushes settings whose flag in Dc is still set, and it clears each flag as it goes.
Option Strict Off
Imports System
Imports System.IO
Imports System.Drawing.Color

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each command-line option checkbox rebuilds the command line as soon as it is clicked, so the
    ''' line is current without pressing the Update button. The next six handlers do the same for
    ''' their options.
    ''' </summary>
    Private Sub chkCPfs_game_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPfs_game.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPDedicated_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPDedicated.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPNetIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPNetIP.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPNetPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPNetPort.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPsv_punkbuster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPsv_punkbuster.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPexec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPexec.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPmap_rotate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPmap_rotate.Click
        Build_Command_Line()
    End Sub

    ''' <summary>
    ''' The server is relaunched only when the quit command returns "OK". Launch_Server takes the
    ''' text box contents as they are, so hand edits are used even if Build_Command_Line has not run
    ''' since.
    ''' </summary>
    Private Sub cmdCPRestartServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCPRestartServer.Click
        Dim sReply As String = ""

        ' The quit must succeed before the relaunch, otherwise a second server would be started
        ' beside the running one.
        sReply = Socket_Send_Message("quit")

        If sReply = "OK" Then
            Launch_Server(txtCPCommandLine.Text)
        End If

    End Sub

    Private Sub cmdCPShutDownServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCPShutDownServer.Click

        ' The reply is ignored here because nothing follows the shutdown.
        Socket_Send_Message("quit")

    End Sub

    Private Sub cmdCPSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCPSaveSettings.Click

        ' Settings are stored only when this button is pressed, not when each control changes.
        Reg_CP_Settings_Save()

    End Sub

    Private Sub cmdCPUpdateCommandLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCPUpdateCommandLine.Click

        Build_Command_Line()

    End Sub

    ''' <summary>
    ''' Lets the user pick the save folder and writes it back into the text box with a trailing
    ''' backslash.
    ''' </summary>
    Private Sub cmdCPfs_SavePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCPfs_SavePath.Click

        Dim sPath As String

        sPath = txtCPfs_savepath.Text

        ' The dialog opens on the current folder only if that folder still exists on disk.
        If sPath <> "" And System.IO.Directory.Exists(sPath) = True Then
            fbdMax.SelectedPath = sPath
        End If

        ' The dialog result is not checked. On Cancel, SelectedPath keeps its earlier value, so
        ' the text box gets back the last chosen or preset folder.
        fbdMax.ShowDialog()

        sPath = fbdMax.SelectedPath

        If sPath <> "" Then
            ' Adds a trailing separator so later code can append names. For example, "D:\cod\save"
            ' becomes "D:\cod\save\", while "D:\" is left as it is.
            If Microsoft.VisualBasic.Right(sPath, 1) <> "\" Then sPath = sPath & "\"
        End If

        txtCPfs_savepath.Text = sPath

    End Sub

    ''' <summary>
    ''' Queries the server for the hardcore setting and for every class and perk value, one command
    ''' each, and steps the progress bar once before each send.
    ''' </summary>
    Private Sub cmdClassPerksGetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClassPerksGetAll.Click
        Dim sReply As String = ""

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0

        ' The maximum matches the number of increments below. There is 1 for scr_hardcore, 10 for
        ' the class limit and drop commands, and 21 for the perk commands, which makes 32, so the
        ' bar ends exactly full.
        ssProgress.Maximum = 32
        ssProgress.Value += 1
        ' scr_hardcore is sent first as a probe. If it does not return "OK", none of the other 31
        ' queries are sent and the bar jumps straight to full.
        sReply = Socket_Send_Message("scr_hardcore")
        If sReply = "OK" Then

            ssProgress.Value += 1
            ' The replies to the remaining queries are not checked, so every query is sent even if
            ' one of them fails.
            Socket_Send_Message("class_assault_limit")
            ssProgress.Value += 1
            Socket_Send_Message("class_specops_limit")
            ssProgress.Value += 1
            Socket_Send_Message("class_heavygunner_limit")
            ssProgress.Value += 1
            Socket_Send_Message("class_demolitions_limit")
            ssProgress.Value += 1
            Socket_Send_Message("class_sniper_limit")
            ssProgress.Value += 1
            Socket_Send_Message("class_assault_allowdrop")
            ssProgress.Value += 1
            Socket_Send_Message("class_specops_allowdrop")
            ssProgress.Value += 1
            Socket_Send_Message("class_heavygunner_allowdrop")
            ssProgress.Value += 1
            Socket_Send_Message("class_demolitions_allowdrop")
            ssProgress.Value += 1
            Socket_Send_Message("class_sniper_allowdrop")

            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_detectexplosive")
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
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_parabolic")
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_gpsjammer")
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
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_holdbreath")
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_quieter")
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_longersprint")
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_pistoldeath")
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_grenadepulldeath")
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_bulletpenetration")
            ssProgress.Value += 1
            Socket_Send_Message("perk_allow_specialty_bulletaccuracy")

        End If

        ' The bar is set to full and green whether or not the probe succeeded.
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Sends only the class and perk settings the user has changed, one command per pass, using the
    ''' flags in Dc as a dirty list.
    ''' </summary>
    Private Sub cmdClassPerksSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClassPerksSend.Click

        Dim sReply As String = ""
        Dim sCommand As String = ""
        ' The number of set flags, up to 31 (5 drop, 5 limit and 21 perk flags), becomes the
        ' progress bar maximum.
        Dim iTotal As Integer = 0

        'count changes
        If Dc.ClassDropWeaponAssault = True Then iTotal += 1
        If Dc.ClassDropWeaponDemolitions = True Then iTotal += 1
        If Dc.ClassDropWeaponHeavyGunner = True Then iTotal += 1
        If Dc.ClassDropWeaponSniper = True Then iTotal += 1
        If Dc.ClassDropWeaponSpecOps = True Then iTotal += 1

        If Dc.ClassLimitAssault = True Then iTotal += 1
        If Dc.ClassLimitDemolitions = True Then iTotal += 1
        If Dc.ClassLimitHeavyGunner = True Then iTotal += 1
        If Dc.ClassLimitSniper = True Then iTotal += 1
        If Dc.ClassLimitSpecOps = True Then iTotal += 1

        If Dc.PerksArmorVest = True Then iTotal += 1
        If Dc.PerksBulletAccuracy = True Then iTotal += 1
        If Dc.PerksBulletDamage = True Then iTotal += 1
        If Dc.PerksBulletPenetration = True Then iTotal += 1
        If Dc.PerksC4 = True Then iTotal += 1

        If Dc.PerksClaymore = True Then iTotal += 1
        If Dc.PerksDetectExplosive = True Then iTotal += 1
        If Dc.PerksExplosiveDamage = True Then iTotal += 1
        If Dc.PerksExtraAmmo = True Then iTotal += 1
        If Dc.PerksFastReload = True Then iTotal += 1

        If Dc.PerksFragGrenade = True Then iTotal += 1
        If Dc.PerksGpsJammer = True Then iTotal += 1
        If Dc.PerksGrenadePullDeath = True Then iTotal += 1
        If Dc.PerksHoldBreath = True Then iTotal += 1
        If Dc.PerksLongerSprint = True Then iTotal += 1

        If Dc.PerksParabolic = True Then iTotal += 1
        If Dc.PerksPistolDeath = True Then iTotal += 1
        If Dc.PerksQuieter = True Then iTotal += 1
        If Dc.PerksSpecialGrenade = True Then iTotal += 1
        If Dc.PerksRpg = True Then iTotal += 1

        If Dc.PerksRof = True Then iTotal += 1

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = iTotal

        ' Each pass picks the first still-set flag in this fixed order: limits, then drop-weapon
        ' options, then perks. It builds that one command and clears the flag. The loop ends when
        ' no flag is left or when a send does not return "OK".
        Do While True
            If Dc.ClassLimitSpecOps = True Then
                ssProgress.Value += 1
                ' The limit is sent exactly as typed. For example, "3" in the box gives
                ' "class_specops_limit 3". Resetting the back colour removes the changed-value
                ' highlight.
                sCommand = "class_specops_limit " & txtClassLimitSpecOps.Text
                txtClassLimitSpecOps.BackColor = MyBackColour

                ' Clearing the flag is what moves the loop on to the next setting. Because it is
                ' cleared before the send, this setting is not picked up again by a later click if
                ' the send fails. Flags later in the order stay set in that case.
                Dc.ClassLimitSpecOps = False

            ElseIf Dc.ClassLimitSniper = True Then
                ssProgress.Value += 1
                sCommand = "class_sniper_limit " & txtClassLimitSniper.Text
                txtClassLimitSniper.BackColor = MyBackColour

                Dc.ClassLimitSniper = False

            ElseIf Dc.ClassLimitHeavyGunner = True Then
                ssProgress.Value += 1
                sCommand = "class_heavygunner_limit " & txtClassLimitHeavyGunner.Text
                txtClassLimitHeavyGunner.BackColor = MyBackColour

                Dc.ClassLimitHeavyGunner = False

            ElseIf Dc.ClassLimitDemolitions = True Then
                ssProgress.Value += 1
                sCommand = "class_demolitions_limit " & txtClassLimitDemolitions.Text
                txtClassLimitDemolitions.BackColor = MyBackColour

                Dc.ClassLimitDemolitions = False

            ElseIf Dc.ClassLimitAssault = True Then
                ssProgress.Value += 1
                sCommand = "class_assault_limit " & txtClassLimitAssault.Text
                txtClassLimitAssault.BackColor = MyBackColour

                Dc.ClassLimitAssault = False

            ElseIf Dc.ClassDropWeaponSpecOps = True Then
                ssProgress.Value += 1
                ' The checkbox state maps to 1 (checked) or 0 (unchecked), the value form used by
                ' every drop and perk command below.
                If chkClassDropWeaponSpecOps.Checked Then
                    sCommand = "class_specops_allowdrop 1"
                Else
                    sCommand = "class_specops_allowdrop 0"
                End If

                Dc.ClassDropWeaponSpecOps = False

            ElseIf Dc.ClassDropWeaponSniper = True Then
                ssProgress.Value += 1
                If chkClassDropWeaponSniper.Checked Then
                    sCommand = "class_sniper_allowdrop 1"
                Else
                    sCommand = "class_sniper_allowdrop 0"
                End If

                Dc.ClassDropWeaponSniper = False

            ElseIf Dc.ClassDropWeaponHeavyGunner = True Then
                ssProgress.Value += 1
                If chkClassDropWeaponHeavyGunner.Checked Then
                    sCommand = "class_heavygunner_allowdrop 1"
                Else
                    sCommand = "class_heavygunner_allowdrop 0"
                End If

                Dc.ClassDropWeaponHeavyGunner = False

            ElseIf Dc.ClassDropWeaponDemolitions = True Then
                ssProgress.Value += 1
                If chkClassDropWeaponDemolitions.Checked Then
                    sCommand = "class_demolitions_allowdrop 1"
                Else
                    sCommand = "class_demolitions_allowdrop 0"
                End If

                Dc.ClassDropWeaponDemolitions = False

            ElseIf Dc.ClassDropWeaponAssault = True Then
                ssProgress.Value += 1
                If chkClassDropWeaponAssault.Checked Then
                    sCommand = "class_assault_allowdrop 1"
                Else
                    sCommand = "class_assault_allowdrop 0"
                End If

                Dc.ClassDropWeaponAssault = False

            ElseIf Dc.PerksArmorVest = True Then
                ssProgress.Value += 1
                If chkPerksArmorVest.Checked Then
                    sCommand = "perk_allow_specialty_armorvest 1"
                Else
                    sCommand = "perk_allow_specialty_armorvest 0"
                End If

                Dc.PerksArmorVest = False

            ElseIf Dc.PerksBulletAccuracy = True Then
                ssProgress.Value += 1
                If chkPerksBulletAccuracy.Checked Then
                    sCommand = "perk_allow_specialty_bulletaccuracy 1"
                Else
                    sCommand = "perk_allow_specialty_bulletaccuracy 0"
                End If

                Dc.PerksBulletAccuracy = False

            ElseIf Dc.PerksBulletDamage = True Then
                ssProgress.Value += 1
                If chkPerksBulletDamage.Checked Then
                    sCommand = "perk_allow_specialty_bulletdamage 1"
                Else
                    sCommand = "perk_allow_specialty_bulletdamage 0"
                End If

                Dc.PerksBulletDamage = False

            ElseIf Dc.PerksBulletPenetration = True Then
                ssProgress.Value += 1
                If chkPerksBulletPenetration.Checked Then
                    sCommand = "perk_allow_specialty_bulletpenetration 1"
                Else
                    sCommand = "perk_allow_specialty_bulletpenetration 0"
                End If

                Dc.PerksBulletPenetration = False

            ElseIf Dc.PerksC4 = True Then
                ssProgress.Value += 1
                If chkPerksC4.Checked Then
                    sCommand = "perk_allow_c4_mp 1"
                Else
                    sCommand = "perk_allow_c4_mp 0"
                End If

                Dc.PerksC4 = False

            ElseIf Dc.PerksClaymore = True Then
                ssProgress.Value += 1
                If chkPerksClaymore.Checked Then
                    sCommand = "perk_allow_claymore_mp 1"
                Else
                    sCommand = "perk_allow_claymore_mp 0"
                End If

                Dc.PerksClaymore = False

            ElseIf Dc.PerksDetectExplosive = True Then
                ssProgress.Value += 1
                If chkPerksDetectExplosive.Checked Then
                    sCommand = "perk_allow_specialty_detectexplosive 1"
                Else
                    sCommand = "perk_allow_specialty_detectexplosive 0"
                End If

                Dc.PerksDetectExplosive = False

            ElseIf Dc.PerksExplosiveDamage = True Then
                ssProgress.Value += 1
                If chkPerksExplosiveDamage.Checked Then
                    sCommand = "perk_allow_specialty_explosivedamage 1"
                Else
                    sCommand = "perk_allow_specialty_explosivedamage 0"
                End If

                Dc.PerksExplosiveDamage = False

            ElseIf Dc.PerksExtraAmmo = True Then
                ssProgress.Value += 1
                If chkPerksExtraAmmo.Checked Then
                    sCommand = "perk_allow_specialty_extraammo 1"
                Else
                    sCommand = "perk_allow_specialty_extraammo 0"
                End If

                Dc.PerksExtraAmmo = False

            ElseIf Dc.PerksFastReload = True Then
                ssProgress.Value += 1
                If chkPerksFastReload.Checked Then
                    sCommand = "perk_allow_specialty_fastreload 1"
                Else
                    sCommand = "perk_allow_specialty_fastreload 0"
                End If

                Dc.PerksFastReload = False

            ElseIf Dc.PerksFragGrenade = True Then
                ssProgress.Value += 1
                If chkPerksFragGrenade.Checked Then
                    sCommand = "perk_allow_specialty_fraggrenade 1"
                Else
                    sCommand = "perk_allow_specialty_fraggrenade 0"
                End If

                Dc.PerksFragGrenade = False

            ElseIf Dc.PerksGpsJammer = True Then
                ssProgress.Value += 1
                If chkPerksGpsJammer.Checked Then
                    sCommand = "perk_allow_specialty_gpsjammer 1"
                Else
                    sCommand = "perk_allow_specialty_gpsjammer 0"
                End If

                Dc.PerksGpsJammer = False

            ElseIf Dc.PerksGrenadePullDeath = True Then
                ssProgress.Value += 1
                If chkPerksGrenadePullDeath.Checked Then
                    sCommand = "perk_allow_specialty_grenadepulldeath 1"
                Else
                    sCommand = "perk_allow_specialty_grenadepulldeath 0"
                End If

                Dc.PerksGrenadePullDeath = False

            ElseIf Dc.PerksHoldBreath = True Then
                ssProgress.Value += 1
                If chkPerksHoldBreath.Checked Then
                    sCommand = "perk_allow_specialty_holdbreath 1"
                Else
                    sCommand = "perk_allow_specialty_holdbreath 0"
                End If

                Dc.PerksHoldBreath = False

            ElseIf Dc.PerksLongerSprint = True Then
                ssProgress.Value += 1
                If chkPerksLongerSprint.Checked Then
                    sCommand = "perk_allow_specialty_longersprint 1"
                Else
                    sCommand = "perk_allow_specialty_longersprint 0"
                End If

                Dc.PerksLongerSprint = False

            ElseIf Dc.PerksParabolic = True Then
                ssProgress.Value += 1
                If chkPerksParabolic.Checked Then
                    sCommand = "perk_allow_specialty_parabolic 1"
                Else
                    sCommand = "perk_allow_specialty_parabolic 0"
                End If

                Dc.PerksParabolic = False

            ElseIf Dc.PerksPistolDeath = True Then
                ssProgress.Value += 1
                If chkPerksPistolDeath.Checked Then
                    sCommand = "perk_allow_specialty_pistoldeath 1"
                Else
                    sCommand = "perk_allow_specialty_pistoldeath 0"
                End If

                Dc.PerksPistolDeath = False

            ElseIf Dc.PerksQuieter = True Then
                ssProgress.Value += 1
                If chkPerksQuieter.Checked Then
                    sCommand = "perk_allow_specialty_quieter 1"
                Else
                    sCommand = "perk_allow_specialty_quieter 0"
                End If

                Dc.PerksQuieter = False

            ElseIf Dc.PerksRof = True Then
                ssProgress.Value += 1
                If chkPerksRof.Checked Then
                    sCommand = "perk_allow_specialty_rof 1"
                Else
                    sCommand = "perk_allow_specialty_rof 0"
                End If

                Dc.PerksRof = False

            ElseIf Dc.PerksRpg = True Then
                ssProgress.Value += 1
                If chkPerksRpg.Checked Then
                    sCommand = "perk_allow_rpg_mp 1"
                Else
                    sCommand = "perk_allow_rpg_mp 0"
                End If

                Dc.PerksRpg = False

            ElseIf Dc.PerksSpecialGrenade = True Then
                ssProgress.Value += 1
                If chkPerksSpecialGrenade.Checked Then
                    sCommand = "perk_allow_specialty_specialgrenade 1"
                Else
                    sCommand = "perk_allow_specialty_specialgrenade 0"
                End If

                Dc.PerksSpecialGrenade = False

            Else
                ' Reached when every flag has been cleared, which is also the case straight away
                ' when iTotal is 0.
                Exit Do
            End If

            ' Sends the single command built in this pass.
            sReply = Socket_Send_Message(sCommand)

            If sReply <> "OK" Then Exit Do
        Loop

        ' The bar is reset to 1 of 1 so it ends full and green even when nothing was sent and the
        ' maximum was 0.
        ssProgress.Maximum = 1
        ssProgress.Value = 1
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub
    ''' <summary>
    ''' Sends the gravity value from the text box. The key filter below limits what can be typed
    ''' there to digits.
    ''' </summary>
    Private Sub cmdServerOtheSetGravity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerOtheSetGravity.Click

        ' An empty box sends nothing, so a bare "g_gravity" with no value is never issued.
        If txtServerOtherGravity.Text = "" Then
            Exit Sub
        End If

        Socket_Send_Message("g_gravity " & txtServerOtherGravity.Text)

        ' The changed-value highlight is removed even though the reply is not checked.
        txtServerOtherGravity.BackColor = MyBackColour

    End Sub
    ''' <summary>
    ''' Lets only digits and Backspace into the gravity box and highlights the box as changed when
    ''' one is typed.
    ''' </summary>
    Private Sub txtServerOtherGravity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerOtherGravity.KeyPress

        Select Case e.KeyChar
            ' Backspace also counts as a change, so deleting a digit also highlights the box.
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, ControlChars.Back
                txtServerOtherGravity.BackColor = MyBackColourDataChange
            Case Else
                ' Setting Handled stops the character from reaching the text box, so signs,
                ' decimal points and letters cannot be typed.
                e.Handled = True
        End Select

    End Sub
    Private Sub cmdCpCreateConfigs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCpCreateConfigs.Click

        Create_Default_Config_Files()

    End Sub

    ''' <summary>
    ''' Double-clicking the map picture runs the same code as the Load Map button, passing the form
    ''' as the sender.
    ''' </summary>
    Private Sub pbMap_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMap.DoubleClick
        'load map
        cmdMapLoadMap_Click(Me, e)
    End Sub

    Private Sub cmdMapsWhatMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsWhatMap.Click
        'send command to find what map the server has loaded
        Socket_Send_Message("mapname")
    End Sub


    ''' <summary>
    ''' Replaces the stored messages with those from a data file the user picks.
    ''' </summary>
    Private Sub cmdSettingsImportMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettingsImportMessages.Click

        Dim sPath As String = ""
        Dim sReply As String = ""

        ofdMax.Title = "RconMax(MW) - Select data file"
        ofdMax.CheckFileExists = True
        ofdMax.CheckPathExists = True
        ofdMax.Multiselect = False
        ofdMax.Filter = "RcomMax(MW) data files (*.max)|*.max|All files (*.*)|*.*"
        ofdMax.FilterIndex = 1
        ofdMax.InitialDirectory = sMyDocMaxFolder
        ' Clearing FileName first means a cancelled dialog leaves it empty, which the check below
        ' treats as "do nothing".
        ofdMax.FileName = ""
        ofdMax.ShowDialog()
        sPath = ofdMax.FileName

        If sPath = "" Then Exit Sub

        ' The chosen path is compared as an exact string with the data file in the program's
        ' documents folder. A match is refused because messages cannot be imported from the file
        ' currently in use.
        If sPath = sMyDocMaxFolder & "rconmaxmw0030.max" Then
            MsgBox("You can not import messages from the current data file." & vbNewLine & "Please select a previous version.", MsgBoxStyle.Exclamation, "RconMax(MW)")
            Exit Sub
        End If

        ' Open_Import_Database returns "OK" when the file could be opened. Any other reply shows
        ' the error message and leaves the existing messages untouched.
        sReply = Open_Import_Database(sPath)

        If sReply = "OK" Then
            'do import
            Delete_Message_Group("")
            Import_Data()
            Get_Message_Groups()
            Close_Import_Database()
        Else
            MsgBox("Could not open the selected file.", MsgBoxStyle.Exclamation, "RconMax(MW)")

        End If

    End Sub

    ''' <summary>
    ''' The admin name setting is stored straight away whenever the checkbox changes, without
    ''' waiting for a Save button.
    ''' </summary>
    Private Sub chkSettingsUseAdminNameAsPrefix_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSettingsUseAdminNameAsPrefix.CheckedChanged

        Reg_Admin_Name_Set()

    End Sub

    Private Sub txtSettingsAdminName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSettingsAdminName.LostFocus

        ' The admin name is also stored when the name box loses focus, so edits are kept once the
        ' user moves to another control.
        Reg_Admin_Name_Set()

    End Sub
End Class
