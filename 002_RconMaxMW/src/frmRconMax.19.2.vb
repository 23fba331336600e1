' Event handlers for a form that administers a game server through a remote console. Launch-option
' checkboxes rebuild the server command line. Buttons send console commands through
' Socket_Send_Message and treat a return of "OK" as success. The class and perk handlers share the
' ssProgress bar and a set of form-level boolean flags: when a flag is True, its setting is
' waiting to be sent, and the send routine clears each flag as it goes. Other handlers run folder
' and file dialogs, load map lists, import messages from an older data file and store the
' admin-name setting.
Option Explicit On

Imports JRO
Imports System
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports System.Net.Dns
Imports System.IO
Imports System.Data.OleDb
Imports System.Windows.Forms.UserControl

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Click handler on these launch-option checkboxes calls Build_Command_Line, so the
    ''' command-line text follows the box's new state as soon as it is clicked.
    ''' </summary>
    Private Sub chkCPfs_game_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCPfs_game.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPDedicated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPDedicated.CheckedChanged
    End Sub

    Private Sub chkCPDedicated_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCPDedicated.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPNetIP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPNetIP.CheckedChanged
    End Sub

    Private Sub chkCPNetIP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCPNetIP.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPNetPort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPNetPort.CheckedChanged
    End Sub

    Private Sub chkCPNetPort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCPNetPort.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPsv_punkbuster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPsv_punkbuster.CheckedChanged
    End Sub

    Private Sub chkCPsv_punkbuster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCPsv_punkbuster.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPexec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPexec.CheckedChanged
    End Sub

    Private Sub chkCPexec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCPexec.Click
        Build_Command_Line()
    End Sub

    Private Sub chkCPmap_rotate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPmap_rotate.CheckedChanged
    End Sub

    Private Sub chkCPmap_rotate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCPmap_rotate.Click
        Build_Command_Line()
    End Sub

    ''' <summary>
    ''' Restart works in two steps: it sends "quit" first and relaunches only if that send returns
    ''' "OK". If the quit fails, no second server is started next to a running one.
    ''' </summary>
    Private Sub cmdCPRestartServer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCPRestartServer.Click

        Dim retValue As String = ""

        retValue = Socket_Send_Message("quit")
        If retValue = "OK" Then
            ' The server is launched with whatever txtCPCommandLine currently holds, including any
            ' hand edits made since Build_Command_Line last ran.
            Launch_Server(txtCPCommandLine.Text)
        End If

    End Sub

    Private Sub cmdCPShutDownServer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCPShutDownServer.Click
        ' The return value is ignored, so a failed send gives no feedback from this handler.
        Socket_Send_Message("quit")
    End Sub

    Private Sub cmdCPSaveSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCPSaveSettings.Click
        Reg_CP_Settings_Save()
    End Sub

    Private Sub cmdCPUpdateCommandLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCPUpdateCommandLine.Click
        Build_Command_Line()
    End Sub

    Private Sub cmdCPfs_SavePath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCPfs_SavePath.Click

        Dim sCurrentFolder As String = txtCPfs_savepath.Text
        Dim sResult As String

        ' With And, both operands are evaluated, but Directory.Exists returns False for an empty
        ' path, so the preset is skipped both when the box is empty and when the folder no longer
        ' exists.
        If Not sCurrentFolder = "" And Directory.Exists(sCurrentFolder) Then
            'set the initial directory
            fbdMax.SelectedPath = sCurrentFolder
        End If
        'display the dialog
        fbdMax.ShowDialog()
        ' Cancelling the dialog leaves SelectedPath at its earlier value, so the text box keeps
        ' that folder and is not cleared.
        sResult = fbdMax.SelectedPath
        If Not sResult = "" Then
            ' A trailing backslash is added so other code can append file names directly. For
            ' example, "C:\Games\MW" becomes "C:\Games\MW\", while a root such as "C:\" already
            ' ends in one and is left alone.
            If Not Strings.Right(sResult, 1) = "\" Then
                sResult = sResult & "\"
            End If
        End If
        ' An empty result is written back as an empty string without the backslash.
        txtCPfs_savepath.Text = sResult

    End Sub

    ''' <summary>
    ''' Sends each class-limit, drop and perk setting name with no value, unlike
    ''' cmdClassPerksSend_Click, which appends a value to every command.
    ''' </summary>
    Private Sub cmdClassPerksGetAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClassPerksGetAll.Click

        Dim retValue As String = ""

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' The maximum of 32 matches the count of sends that follow (scr_hardcore, 5 limits, 5 drop
        ' settings and 21 perks). Each send is preceded by one increment, so the bar reaches 32
        ' after the last one.
        ssProgress.Maximum = 32

        ssProgress.Value += 1
        retValue = Socket_Send_Message("scr_hardcore")
        ' Only this first reply is checked. If it fails, for example because there is no
        ' connection, the remaining 31 names are skipped. Failures of later sends are ignored and
        ' the sequence carries on.
        If Not retValue = "OK" Then
            GoTo Exit_Routine
        End If
        ssProgress.Value += 1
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

' Reached both on early failure and after the last send, so the bar always ends full and green
' whether or not the queries succeeded.
Exit_Routine:
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Sends only the settings whose pending flag is True. On each pass it takes the first such
    ''' flag in a fixed order (class limits, then drop settings, then perks), builds one command,
    ''' clears that flag and sends the command. After an "OK" it loops back for the next flag.
    ''' </summary>
    Private Sub cmdClassPerksSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClassPerksSend.Click

        Dim sTempRet As String = ""
        Dim sTempCall As String = ""
        Dim iIconLoop As Integer = 0

        ' The count of True flags is the number of sends planned and becomes the progress maximum.
        ' For example, three pending flags give a maximum of 3, and each branch below adds 1
        ' before its send. With no flags the maximum is 0 and control falls straight through to
        ' Exit_Routine.
        If bClassDropWeaponAssault = True Then iIconLoop = iIconLoop + 1
        If bClassDropWeaponDemolitions = True Then iIconLoop = iIconLoop + 1
        If bClassDropWeaponHeavyGunner = True Then iIconLoop = iIconLoop + 1
        If bClassDropWeaponSniper = True Then iIconLoop = iIconLoop + 1
        If bClassDropWeaponSpecOps = True Then iIconLoop = iIconLoop + 1
        If bClassLimitAssault = True Then iIconLoop = iIconLoop + 1
        If bClassLimitDemolitions = True Then iIconLoop = iIconLoop + 1
        If bClassLimitHeavyGunner = True Then iIconLoop = iIconLoop + 1
        If bClassLimitSniper = True Then iIconLoop = iIconLoop + 1
        If bClassLimitSpecOps = True Then iIconLoop = iIconLoop + 1
        If bPerksArmorVest = True Then iIconLoop = iIconLoop + 1
        If bPerksBulletAccuracy = True Then iIconLoop = iIconLoop + 1
        If bPerksBulletDamage = True Then iIconLoop = iIconLoop + 1
        If bPerksBulletPenetration = True Then iIconLoop = iIconLoop + 1
        If bPerksC4 = True Then iIconLoop = iIconLoop + 1
        If bPerksClaymore = True Then iIconLoop = iIconLoop + 1
        If bPerksDetectExplosive = True Then iIconLoop = iIconLoop + 1
        If bPerksExplosiveDamage = True Then iIconLoop = iIconLoop + 1
        If bPerksExtraAmmo = True Then iIconLoop = iIconLoop + 1
        If bPerksFastReload = True Then iIconLoop = iIconLoop + 1
        If bPerksFragGrenade = True Then iIconLoop = iIconLoop + 1
        If bPerksGpsJammer = True Then iIconLoop = iIconLoop + 1
        If bPerksGrenadePullDeath = True Then iIconLoop = iIconLoop + 1
        If bPerksHoldBreath = True Then iIconLoop = iIconLoop + 1
        If bPerksLongerSprint = True Then iIconLoop = iIconLoop + 1
        If bPerksParabolic = True Then iIconLoop = iIconLoop + 1
        If bPerksPistolDeath = True Then iIconLoop = iIconLoop + 1
        If bPerksQuieter = True Then iIconLoop = iIconLoop + 1
        If bPerksSpecialGrenade = True Then iIconLoop = iIconLoop + 1
        If bPerksRpg = True Then iIconLoop = iIconLoop + 1
        If bPerksRof = True Then iIconLoop = iIconLoop + 1

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = iIconLoop

' Each pass through this label handles exactly one setting. The GoTo jumps bypass every later
' check until Send_Message returns here.
Loop_Again:

        If bClassLimitSpecOps Then
            ssProgress.Value += 1
            ' The limit value is appended exactly as typed in the text box, separated by one
            ' space, for example "class_specops_limit 2".
            sTempCall = "class_specops_limit " & txtClassLimitSpecOps.Text
            ' Resetting the background to MyBackColour removes the changed-data colour, marking
            ' the field as sent.
            txtClassLimitSpecOps.BackColor = MyBackColour
            ' The flag is cleared before the send. If the send fails, this setting is no longer
            ' pending, while settings not yet reached keep their flags for the next click.
            bClassLimitSpecOps = False
            GoTo Send_Message
        End If

        If bClassLimitSniper Then
            ssProgress.Value += 1
            sTempCall = "class_sniper_limit " & txtClassLimitSniper.Text
            txtClassLimitSniper.BackColor = MyBackColour
            bClassLimitSniper = False
            GoTo Send_Message
        End If

        If bClassLimitHeavyGunner Then
            ssProgress.Value += 1
            sTempCall = "class_heavygunner_limit " & txtClassLimitHeavyGunner.Text
            txtClassLimitHeavyGunner.BackColor = MyBackColour
            bClassLimitHeavyGunner = False
            GoTo Send_Message
        End If

        If bClassLimitDemolitions Then
            ssProgress.Value += 1
            sTempCall = "class_demolitions_limit " & txtClassLimitDemolitions.Text
            txtClassLimitDemolitions.BackColor = MyBackColour
            bClassLimitDemolitions = False
            GoTo Send_Message
        End If

        If bClassLimitAssault Then
            ssProgress.Value += 1
            sTempCall = "class_assault_limit " & txtClassLimitAssault.Text
            txtClassLimitAssault.BackColor = MyBackColour
            bClassLimitAssault = False
            GoTo Send_Message
        End If

        If bClassDropWeaponSpecOps Then
            ssProgress.Value += 1
            ' Drop settings send 1 when the checkbox is ticked and 0 otherwise. These checkboxes
            ' have no background colour to reset.
            If chkClassDropWeaponSpecOps.Checked = True Then
                sTempCall = "class_specops_allowdrop 1"
            Else
                sTempCall = "class_specops_allowdrop 0"
            End If
            bClassDropWeaponSpecOps = False
            GoTo Send_Message
        End If

        If bClassDropWeaponSniper Then
            ssProgress.Value += 1
            If chkClassDropWeaponSniper.Checked = True Then
                sTempCall = "class_sniper_allowdrop 1"
            Else
                sTempCall = "class_sniper_allowdrop 0"
            End If
            bClassDropWeaponSniper = False
            GoTo Send_Message
        End If

        If bClassDropWeaponHeavyGunner Then
            ssProgress.Value += 1
            If chkClassDropWeaponHeavyGunner.Checked = True Then
                sTempCall = "class_heavygunner_allowdrop 1"
            Else
                sTempCall = "class_heavygunner_allowdrop 0"
            End If
            bClassDropWeaponHeavyGunner = False
            GoTo Send_Message
        End If

        If bClassDropWeaponDemolitions Then
            ssProgress.Value += 1
            If chkClassDropWeaponDemolitions.Checked = True Then
                sTempCall = "class_demolitions_allowdrop 1"
            Else
                sTempCall = "class_demolitions_allowdrop 0"
            End If
            bClassDropWeaponDemolitions = False
            GoTo Send_Message
        End If

        If bClassDropWeaponAssault Then
            ssProgress.Value += 1
            If chkClassDropWeaponAssault.Checked = True Then
                sTempCall = "class_assault_allowdrop 1"
            Else
                sTempCall = "class_assault_allowdrop 0"
            End If
            bClassDropWeaponAssault = False
            GoTo Send_Message
        End If

        ' Perk branches follow the same pattern: 1 or 0 from the matching checkbox, flag cleared,
        ' then send.
        If bPerksArmorVest Then
            ssProgress.Value += 1
            If chkPerksArmorVest.Checked = True Then
                sTempCall = "perk_allow_specialty_armorvest 1"
            Else
                sTempCall = "perk_allow_specialty_armorvest 0"
            End If
            bPerksArmorVest = False
            GoTo Send_Message
        End If

        If bPerksBulletAccuracy Then
            ssProgress.Value += 1
            If chkPerksBulletAccuracy.Checked = True Then
                sTempCall = "perk_allow_specialty_bulletaccuracy 1"
            Else
                sTempCall = "perk_allow_specialty_bulletaccuracy 0"
            End If
            bPerksBulletAccuracy = False
            GoTo Send_Message
        End If

        If bPerksBulletDamage Then
            ssProgress.Value += 1
            If chkPerksBulletDamage.Checked = True Then
                sTempCall = "perk_allow_specialty_bulletdamage 1"
            Else
                sTempCall = "perk_allow_specialty_bulletdamage 0"
            End If
            bPerksBulletDamage = False
            GoTo Send_Message
        End If

        If bPerksBulletPenetration Then
            ssProgress.Value += 1
            If chkPerksBulletPenetration.Checked = True Then
                sTempCall = "perk_allow_specialty_bulletpenetration 1"
            Else
                sTempCall = "perk_allow_specialty_bulletpenetration 0"
            End If
            bPerksBulletPenetration = False
            GoTo Send_Message
        End If

        If bPerksC4 Then
            ssProgress.Value += 1
            If chkPerksC4.Checked = True Then
                sTempCall = "perk_allow_c4_mp 1"
            Else
                sTempCall = "perk_allow_c4_mp 0"
            End If
            bPerksC4 = False
            GoTo Send_Message
        End If

        If bPerksClaymore Then
            ssProgress.Value += 1
            If chkPerksClaymore.Checked = True Then
                sTempCall = "perk_allow_claymore_mp 1"
            Else
                sTempCall = "perk_allow_claymore_mp 0"
            End If
            bPerksClaymore = False
            GoTo Send_Message
        End If

        If bPerksDetectExplosive Then
            ssProgress.Value += 1
            If chkPerksDetectExplosive.Checked = True Then
                sTempCall = "perk_allow_specialty_detectexplosive 1"
            Else
                sTempCall = "perk_allow_specialty_detectexplosive 0"
            End If
            bPerksDetectExplosive = False
            GoTo Send_Message
        End If

        If bPerksExplosiveDamage Then
            ssProgress.Value += 1
            If chkPerksExplosiveDamage.Checked = True Then
                sTempCall = "perk_allow_specialty_explosivedamage 1"
            Else
                sTempCall = "perk_allow_specialty_explosivedamage 0"
            End If
            bPerksExplosiveDamage = False
            GoTo Send_Message
        End If

        If bPerksExtraAmmo Then
            ssProgress.Value += 1
            If chkPerksExtraAmmo.Checked = True Then
                sTempCall = "perk_allow_specialty_extraammo 1"
            Else
                sTempCall = "perk_allow_specialty_extraammo 0"
            End If
            bPerksExtraAmmo = False
            GoTo Send_Message
        End If

        If bPerksFastReload Then
            ssProgress.Value += 1
            If chkPerksFastReload.Checked = True Then
                sTempCall = "perk_allow_specialty_fastreload 1"
            Else
                sTempCall = "perk_allow_specialty_fastreload 0"
            End If
            bPerksFastReload = False
            GoTo Send_Message
        End If

        If bPerksFragGrenade Then
            ssProgress.Value += 1
            If chkPerksFragGrenade.Checked = True Then
                sTempCall = "perk_allow_specialty_fraggrenade 1"
            Else
                sTempCall = "perk_allow_specialty_fraggrenade 0"
            End If
            bPerksFragGrenade = False
            GoTo Send_Message
        End If

        If bPerksGpsJammer Then
            ssProgress.Value += 1
            If chkPerksGpsJammer.Checked = True Then
                sTempCall = "perk_allow_specialty_gpsjammer 1"
            Else
                sTempCall = "perk_allow_specialty_gpsjammer 0"
            End If
            bPerksGpsJammer = False
            GoTo Send_Message
        End If

        If bPerksGrenadePullDeath Then
            ssProgress.Value += 1
            If chkPerksGrenadePullDeath.Checked = True Then
                sTempCall = "perk_allow_specialty_grenadepulldeath 1"
            Else
                sTempCall = "perk_allow_specialty_grenadepulldeath 0"
            End If
            bPerksGrenadePullDeath = False
            GoTo Send_Message
        End If

        If bPerksHoldBreath Then
            ssProgress.Value += 1
            If chkPerksHoldBreath.Checked = True Then
                sTempCall = "perk_allow_specialty_holdbreath 1"
            Else
                sTempCall = "perk_allow_specialty_holdbreath 0"
            End If
            bPerksHoldBreath = False
            GoTo Send_Message
        End If

        If bPerksLongerSprint Then
            ssProgress.Value += 1
            If chkPerksLongerSprint.Checked = True Then
                sTempCall = "perk_allow_specialty_longersprint 1"
            Else
                sTempCall = "perk_allow_specialty_longersprint 0"
            End If
            bPerksLongerSprint = False
            GoTo Send_Message
        End If

        If bPerksParabolic Then
            ssProgress.Value += 1
            If chkPerksParabolic.Checked = True Then
                sTempCall = "perk_allow_specialty_parabolic 1"
            Else
                sTempCall = "perk_allow_specialty_parabolic 0"
            End If
            bPerksParabolic = False
            GoTo Send_Message
        End If

        If bPerksPistolDeath Then
            ssProgress.Value += 1
            If chkPerksPistolDeath.Checked = True Then
                sTempCall = "perk_allow_specialty_pistoldeath 1"
            Else
                sTempCall = "perk_allow_specialty_pistoldeath 0"
            End If
            bPerksPistolDeath = False
            GoTo Send_Message
        End If

        If bPerksQuieter Then
            ssProgress.Value += 1
            If chkPerksQuieter.Checked = True Then
                sTempCall = "perk_allow_specialty_quieter 1"
            Else
                sTempCall = "perk_allow_specialty_quieter 0"
            End If
            bPerksQuieter = False
            GoTo Send_Message
        End If

        If bPerksSpecialGrenade Then
            ssProgress.Value += 1
            If chkPerksSpecialGrenade.Checked = True Then
                sTempCall = "perk_allow_specialty_specialgrenade 1"
            Else
                sTempCall = "perk_allow_specialty_specialgrenade 0"
            End If
            bPerksSpecialGrenade = False
            GoTo Send_Message
        End If

        ' Rof is checked before Rpg here, the reverse of the counting order above. The count is
        ' the same, so the progress maximum still matches.
        If bPerksRof Then
            ssProgress.Value += 1
            If chkPerksRof.Checked = True Then
                sTempCall = "perk_allow_specialty_rof 1"
            Else
                sTempCall = "perk_allow_specialty_rof 0"
            End If
            bPerksRof = False
            GoTo Send_Message
        End If

        If bPerksRpg Then
            ssProgress.Value += 1
            If chkPerksRpg.Checked = True Then
                sTempCall = "perk_allow_rpg_mp 1"
            Else
                sTempCall = "perk_allow_rpg_mp 0"
            End If
            bPerksRpg = False
            GoTo Send_Message
        End If

        ' Reached only once no flag is left True, meaning every pending setting has been sent
        ' successfully.
        GoTo Exit_Routine

Send_Message:
        sTempRet = Socket_Send_Message(sTempCall)
        ' Any reply other than "OK" ends the loop early, leaving the remaining flags set.
        If sTempRet = "OK" Then GoTo Loop_Again

Exit_Routine:
        ' The bar is reset to 1 of 1 before filling, so it ends full and green even when the
        ' maximum was 0 or the loop stopped early.
        ssProgress.Maximum = 1
        ssProgress.Value = 1
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    Private Sub cmdServerOtheSetGravity_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdServerOtheSetGravity.Click
        ' An empty box sends nothing and keeps its colour. Any other text is sent as "g_gravity "
        ' plus the text.
        If txtServerOtherGravity.Text = "" Then Exit Sub
        Socket_Send_Message("g_gravity " & txtServerOtherGravity.Text)
        ' The normal colour is restored after the call regardless of the send result, because the
        ' return value is not checked.
        txtServerOtherGravity.BackColor = MyBackColour
    End Sub

    Private Sub txtServerOtherGravity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerOtherGravity.KeyPress
        ' Only digits and backspace reach the box. vbKey0 to vbKey9 equal the character codes of
        ' "0" to "9", and vbKeyBack is the backspace code, so Chr turns each into the matching key
        ' character.
        Select Case CStr(e.KeyChar)
            Case Chr(vbKey0), Chr(vbKey1), Chr(vbKey2), Chr(vbKey3), Chr(vbKey4), Chr(vbKey5), _
                 Chr(vbKey6), Chr(vbKey7), Chr(vbKey8), Chr(vbKey9), Chr(vbKeyBack)
                ' An accepted key sets bServerMinPing to True and colours the box with
                ' MyBackColourDataChange to show unsent data.
                bServerMinPing = True
                txtServerOtherGravity.BackColor = MyBackColourDataChange
            Case Else
                ' Setting Handled to True suppresses the character, so letters, signs and a
                ' decimal point never appear in the box.
                e.Handled = True
        End Select
    End Sub

    Private Sub cmdCpCreateConfigs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCpCreateConfigs.Click
        Create_Default_Config_Files()
    End Sub

    Private Sub cmdMapListLoadServer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMapListLoadServer.Click
        ' The local map list is loaded before the custom map file is read, in that order.
        Get_Local_Map_List()
        Read_Custom_Map_File()
    End Sub

    Private Sub pbMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMap.Click
    End Sub

    Private Sub pbMap_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMap.DoubleClick
        ' Double-clicking the map picture reuses the load-map button's handler, passing this form
        ' as sender.
        cmdMapLoadMap_Click(Me, e)
    End Sub

    Private Sub cmdMapsWhatMap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMapsWhatMap.Click
        ' Sends "mapname" with no argument. Any reply is handled inside Socket_Send_Message, since
        ' the return value is not used here.
        Socket_Send_Message("mapname")
    End Sub

    Private Sub cmdSettingsImportMessages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSettingsImportMessages.Click

        Dim strFileName As String = ""
        Dim retValue As String = ""

        ofdMax.Title = "RconMax(MW) - Select data file"
        ofdMax.CheckFileExists = True
        ofdMax.CheckPathExists = True
        ofdMax.Multiselect = False
        ofdMax.Filter = "RcomMax(MW) data files (*.max)|*.max|All files (*.*)|*.*"
        ofdMax.FilterIndex = 1
        ofdMax.InitialDirectory = sMyDocMaxFolder
        ' FileName is cleared before the dialog opens, so cancelling leaves it empty and the check
        ' below exits.
        ofdMax.FileName = ""
        ofdMax.ShowDialog()
        strFileName = ofdMax.FileName
        If strFileName = "" Then
            Exit Sub
        End If

        'check for current database name
        If strFileName = sMyDocMaxFolder & "rconmaxmw0016.max" Then
            MsgBox("You can not import messages from the current data file." & vbCrLf & _
                   "Please select a previous version.", MsgBoxStyle.Exclamation, "RconMax(MW)")
            Exit Sub
        End If

        ' The import runs in a fixed order, and only if the file opened with "OK": delete the
        ' message groups (called with an empty argument), import the data, reload the groups and
        ' then close the import database.
        retValue = Open_Import_Database(strFileName)
        If retValue = "OK" Then
            Delete_Message_Group("")
            Import_Data()
            Get_Message_Groups()
            Close_Import_Database()
        Else
            ' On failure nothing has been deleted, because Delete_Message_Group runs only in the
            ' "OK" branch.
            MsgBox("Could not open the selected file.", MsgBoxStyle.Exclamation, "RconMax(MW)")
        End If

    End Sub

    ''' <summary>
    ''' The admin-name setting is stored whenever the prefix checkbox changes.
    ''' </summary>
    Private Sub chkSettingsUseAdminNameAsPrefix_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSettingsUseAdminNameAsPrefix.CheckedChanged
        Reg_Admin_Name_Set()
    End Sub

    Private Sub txtSettingsAdminName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSettingsAdminName.LostFocus
        ' The name is stored when the box loses focus rather than on every keystroke, so a
        ' half-typed name is not saved.
        Reg_Admin_Name_Set()
    End Sub

End Class
