' Handlers on the main form for class loadouts, config-file buttons, server-setting edits, looking
' up the public IP and starting PBUCON monitoring. Loadout and monitoring handlers build text
' commands and send them one at a time through Socket_Send_Message, and treat a reply of "OK" as
' success. Server text boxes and attachment check boxes only raise flags on Dc, which the
' Create_Config_* routines are left to act on. Starting PBUCON depends on shared module state: the
' connection flag, the PBUCON folder, the saved process ID and the priority setting.
Imports System.Text
Imports System.Net
Imports System.Net.Sockets
Imports System.IO
Imports RconMaxMW.modGlobal

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Player - Loadouts"

    ' === Class Loadouts - Sniper ========================================
    Private Sub cmdLoSniperSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoSniperSet.Click
        Dim strResult As String = ""
        Dim strLoSniperPrim As String = ""
        Dim strLoSniperPrimAttch As String = ""
        Dim strLoSniperSec As String = ""
        Dim strLoSniperSecAttch As String = ""
        Dim strLoSniperPerk1 As String = ""
        Dim strLoSniperPerk2 As String = ""
        Dim strLoSniperPerk3 As String = ""
        Dim strLoSniperGadget As String = ""
        Dim iLoop As Integer = 0
        Dim iCount As Integer = 0

        strLoSniperPrim = Me.cmbLoSniperPrim.Text
        strLoSniperPrimAttch = Me.cmbLoSniperPrimAttach.Text
        strLoSniperSec = Me.cmbLoSniperSec.Text
        strLoSniperSecAttch = Me.cmbLoSniperSecAttch.Text
        strLoSniperPerk1 = Me.cmbLoSniperPerk1.Text
        strLoSniperPerk2 = Me.cmbLoSniperPerk2.Text
        strLoSniperPerk3 = Me.cmbLoSniperPerk3.Text

        'Check a vaule has been selected for each item in combo boxes.
        If strLoSniperPrim = "" Or strLoSniperPrimAttch = "" Or strLoSniperSec = "" Or strLoSniperSecAttch = "" Then
            MsgBox("You must select a value for each item.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "RconMax(MW)")
            Exit Sub
        End If

        'Check a vaule has been selected for each Perk in combo boxes.
        If strLoSniperPerk1 = "" Or strLoSniperPerk2 = "" Or strLoSniperPerk3 = "" Then
            MsgBox("You must select a value for each item.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "RconMax(MW)")
            Exit Sub
        End If

        'Change Perk from prompt text to code.

        strLoSniperPrim = Weapon_Code_Prim("sniper", strLoSniperPrim)
        strLoSniperPrimAttch = Weapon_Code_Prim_Attach("sniper", strLoSniperPrimAttch)
        strLoSniperSec = Weapon_Code_Sec(strLoSniperSec)
        strLoSniperSecAttch = Weapon_Code_Sec_Attach(strLoSniperSecAttch)
        strLoSniperPerk1 = Perk_Code("perk1", strLoSniperPerk1)
        strLoSniperPerk2 = Perk_Code("perk2", strLoSniperPerk2)
        strLoSniperPerk3 = Perk_Code("perk3", strLoSniperPerk3)

        'Setup progress bar
        Me.ssProgress.ForeColor = Color.Red
        ' Value is cleared before the range is set, so the later bar steps start from zero against
        ' a maximum of 7.
        Me.ssProgress.Value = 0
        Me.ssProgress.Minimum = 0
        Me.ssProgress.Maximum = 7

        ' Only the first reply is checked. If it is not "OK", nothing else is sent; otherwise the
        ' next six commands go out with their replies ignored.
        strResult = Socket_Send_Message("class_sniper_primary " & strLoSniperPrim)
        If strResult = "OK" Then
            ' Each step adds one: six steps bring the bar to 6, and the restart step brings it to
            ' 7, its maximum.
            Me.ssProgress.Value = Me.ssProgress.Value + 1
            Socket_Send_Message("class_sniper_primary_attachment " & strLoSniperPrimAttch)
            Me.ssProgress.Value = Me.ssProgress.Value + 1
            Socket_Send_Message("class_sniper_secondary " & strLoSniperSec)
            Me.ssProgress.Value = Me.ssProgress.Value + 1
            Socket_Send_Message("class_sniper_secondary_attachment " & strLoSniperSecAttch)
            Me.ssProgress.Value = Me.ssProgress.Value + 1
            Socket_Send_Message("class_sniper_perk1 " & strLoSniperPerk1)
            Me.ssProgress.Value = Me.ssProgress.Value + 1
            Socket_Send_Message("class_sniper_perk2 " & strLoSniperPerk2)
            Me.ssProgress.Value = Me.ssProgress.Value + 1
            Socket_Send_Message("class_sniper_perk3 " & strLoSniperPerk3)
            If Me.chkLoRestartMap.Checked = True Then
                Me.ssProgress.Value = Me.ssProgress.Value + 1
                Socket_Send_Message("fast_restart")
            End If
        End If

        'Update progress bar
        Me.ssProgress.Maximum = 1
        Me.ssProgress.Value = 1
        Me.ssProgress.ForeColor = Color.LawnGreen
        Me.ssProgress.Value = Me.ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Choosing MP44 forces the attachment combo to "None" and locks it; any other weapon unlocks
    ''' it but keeps the current attachment.
    ''' </summary>
    Private Sub cmbLoAssaultPrim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLoAssaultPrim.SelectedIndexChanged
        'Disable Attachment selection if MP44.
        If Me.cmbLoAssaultPrim.Text = "MP44" Then
            Me.cmbLoAssaultPrimAttach.Text = "None"
            Me.cmbLoAssaultPrimAttach.Enabled = False      'Disable slection of attachments.
        Else
            Me.cmbLoAssaultPrimAttach.Enabled = True      'Enable slection of attachments.
        End If
    End Sub

    Private Sub cmdCreateConfigWeapons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateConfigWeapons.Click
        Create_Config_Weapons()
    End Sub

    ''' <summary>
    ''' Dc.AttachmentsSMGSilencer is set True on every change, unchecking as well as checking, so it
    ''' records that the box was touched, not its state. The next three handlers work the same way.
    ''' </summary>
    Private Sub chkAttachmentsSMGSilencer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachmentsSMGSilencer.CheckedChanged
        Dc.AttachmentsSMGSilencer = True
    End Sub

    Private Sub chkAttachmentsSMGRedDot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachmentsSMGRedDot.CheckedChanged
        Dc.AttachmentsSMGRedDot = True
    End Sub

    Private Sub chkAttachmentsSMGNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachmentsSMGNone.CheckedChanged
        Dc.AttachmentsSMGNone = True
    End Sub

    Private Sub chkAttachmentsShotgunRedDot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachmentsShotgunRedDot.CheckedChanged
        Dc.AttachmentsShotgunRedDot = True
    End Sub

    Private Sub cmdCreateConfigPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateConfigPlayers.Click
        Create_Config_Players()
    End Sub

    Private Sub cmdCreateConfigServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateConfigServer.Click
        Create_Config_Server()
    End Sub

    ' === Class Loadouts - Perk Combos 1 =========================================

    Private Sub cmbLoAssaultPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLoAssaultPerk1.SelectedIndexChanged
        ' sender is read late-bound. Picking "<Attachment>" as perk 1 moves the primary-attachment
        ' combo to its last item, and that raises the combo's own SelectedIndexChanged.
        If sender.text = "<Attachment>" Then
            Me.cmbLoAssaultPrimAttach.SelectedIndex = Me.cmbLoAssaultPrimAttach.Items.Count - 1
        End If
    End Sub

    Private Sub cmbLoDemolitionsPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLoDemolitionsPerk1.SelectedIndexChanged
        If sender.text = "<Attachment>" Then
            With Me.cmbLoDemolitionsPrimAttach
                .SelectedIndex = .Items.Count - 1
            End With
        End If
    End Sub

    Private Sub cmbLoHeavyGunnerPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLoHeavyGunnerPerk1.SelectedIndexChanged
        If sender.text = "<Attachment>" Then
            With Me.cmbLoHeavyGunnerPrimAttach
                .SelectedIndex = .Items.Count - 1
            End With
        End If
    End Sub

#End Region


#Region "Background Activity"

    Private Sub cmdPlayerUnBanPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerUnBanPlayer.Click
        My.Forms.frmUnbanPlayer.ShowDialog()
    End Sub

#End Region

#Region "Configuration"

#Region "Configuration - Server"

    'Defults Window
    Private Sub txtServerHostName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerHostName.TextChanged
        ' Each server box sets its change flag on Dc and turns the changed colour on the first
        ' edit. Text set from code counts as an edit too.
        Dc.ServerHostName = True
        Me.txtServerHostName.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerWebsite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerWebsite.TextChanged
        Dc.ServerWebsite = True
        Me.txtServerWebsite.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerEmail.TextChanged
        Dc.ServerEmail = True
        Me.txtServerEmail.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerMaps_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerMaps.TextChanged
        Dc.ServerMaps = True
        Me.txtServerMaps.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerMinPing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerMinPing.TextChanged
        Dc.ServerMinPing = True
        Me.txtServerMinPing.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerMaxPing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerMaxPing.TextChanged
        Dc.ServerMaxPing = True
        Me.txtServerMaxPing.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerMaxRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerMaxRate.TextChanged
        Dc.ServerMaxRate = True
        Me.txtServerMaxRate.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerReconnectLimit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerReconnectLimit.TextChanged
        Dc.ServerReconnectLimit = True
        Me.txtServerReconnectLimit.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerTempBanDuration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerTempBanDuration.TextChanged
        Dc.ServerTempBanDuration = True
        Me.txtServerTempBanDuration.BackColor = MyBackColourDataChange
    End Sub

#End Region

    Private Sub cmdGetMyIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetMyIP.Click
        ' The WebClient is disposed in Finally, whether or not the download worked.
        Dim WC As New WebClient
        Try
            ' The reply bytes are read as ASCII straight into the box. Any failure is reported
            ' and the old text is kept.
            Me.txtMyIP.Text = Encoding.ASCII.GetString(WC.DownloadData("http://whatismyip.com/automation/n09230945.asp"))
        Catch ex As Exception
            MsgBox("Unable to get your IP address." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "RconMax(MW)")
        Finally
            WC.Dispose()
        End Try
    End Sub

    Private Sub txtMyIP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMyIP.TextChanged
        ' Runs on every keystroke, and also when cmdGetMyIP fills the box, so the stored IP
        ' follows the text as it is now.
        Reg_Set_PBUCON_Info("IP")
    End Sub

    Private Sub txtMyPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMyPort.TextChanged
        Reg_Set_PBUCON_Info("PORT")
    End Sub

#End Region

#Region "Monitoring"

#Region "Portbuster"

    ''' <summary>
    ''' Registers a PBUCON user on the game server, writes rmax.ini and starts pbucon.exe. It needs
    ''' an active server connection. Any runtime error jumps to ErrorRtn, which shows the error
    ''' number and text with strProcCall in the title.
    ''' </summary>
    Private Sub cmdStartPBucon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartPBucon.Click
        On Error GoTo ErrorRtn
        Dim stg As System.Diagnostics.Process
        Dim strProcCall As String = "cmdStartPBucon"
        Dim strLicenseFile As String = sPBuconFolder & "PBUCON License Agreement.txt"
        Dim strIniFileData As String = ""
        Dim strMyIP As String = ""
        Dim myrefMONTOR As String = ""
        Dim pollidMONITOR As String = ""
        Dim strPBuconPW As String = ""
        Dim strResult As String
        Dim strIniLine As String = ""
        'Is there an active server manager connection.
        If iAmConnected <> 1 Then
            MsgBox("You must connect to a server before you run PBUCON.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "RconMax(MW)")
            Exit Sub
        End If

        'Set work folder to pbucon installation folder.
        System.Environment.CurrentDirectory = sPBuconFolder
        'Can we find the pbucon.exe process.
        If iPBuconProcessID >= 0 Then
            Dim runningProcess() As Process
            runningProcess = Process.GetProcessesByName("pbucon")
            If runningProcess.Length > 0 Then
                iPBuconProcessID = runningProcess(0).Id
            Else
                iPBuconProcessID = 0
            End If
            Erase runningProcess
        End If
        If bPBuconShowLICENSE Then
            ' Notepad blocks here until it is closed. The flag is then cleared and saved, so the
            ' licence is shown only once, even when PBUCON turns out to be running already.
            System.Diagnostics.Process.Start("notepad.exe", strLicenseFile).WaitForExit()
            bPBuconShowLICENSE = False
            Reg_Set_PBUCON_Info("ShowLicense")
        End If
        'If already running just exit.
        If iPBuconProcessID <> 0 Then
            Exit Sub
        End If
        'Delete current ini File
        If File.Exists(sPBuconFolder & "rmax.ini") Then
            File.Delete(sPBuconFolder & "rmax.ini")
        End If
        'Delete current log File and create setup new one.
        If File.Exists(sPBuconFolder & "rmax.log") Then
            File.Delete(sPBuconFolder & "rmax.log")
            OutPut_To_Text_File("Monitoring Log File Create By RconMax(MW) " & Now, sPBuconFolder & "rmax.log")
        End If
        'Setup variables. IP & Port.  Default login & password.
        strMyIP = Me.txtMyIP.Text
        myrefMONTOR = Me.txtMyPort.Text
        ' The login and password share one value, "max.<ip>.<port>", taken from the IP and port
        ' boxes.
        pollidMONITOR = "max." & strMyIP & "." & myrefMONTOR
        strPBuconPW = "max." & strMyIP & "." & myrefMONTOR

        'Clear user list and increase PBUCON user count to 3/16 users
        Socket_Send_Message("pb_sv_usessionlimit 16")
        Socket_Send_Message("pb_sv_uconlist")

        DelayMe()
        'Add defult userd - User Id 2 used by WebadminMW
        strResult = Socket_Send_Message("pb_sv_uconadd 3 " & strMyIP & " " & pollidMONITOR & " " & strPBuconPW)
        If strResult <> "OK" Then
            Exit Sub
        End If

        DelayMe()
        'Create min file

        strIniLine = "server=" & sServerIP & ":" & sServerPort & vbCrLf
        strIniLine = strIniLine & "myaddr=" & strMyIP & ":" & myrefMONTOR & vbCrLf
        strIniLine = strIniLine & "login=" & pollidMONITOR & vbCrLf
        strIniLine = strIniLine & "password=" & strPBuconPW & vbCrLf
        strIniLine = strIniLine & "pbuconlog rmax.log" & vbCrLf

        OutPut_To_Text_File(strIniLine, sPBuconFolder & "rmax.ini")

        stg = New System.Diagnostics.Process
        ' CreateNoWindow only takes effect when UseShellExecute is False, which lets the menu
        ' option hide the console.
        stg.StartInfo.UseShellExecute = False
        If Me.menuPbuconHideConsole.Checked = True Then
            stg.StartInfo.CreateNoWindow = True
        Else
            stg.StartInfo.CreateNoWindow = False
        End If
        stg.StartInfo.Arguments = " ini=rmax.ini"
        stg.StartInfo.FileName = sPBuconFolder & "pbucon.exe"
        stg.Start()
        'Save new process ID.
        iPBuconProcessID = stg.Id
        'Set process priority.
        Select Case LCase(sAppPriority)
            Case "high"
                stg.PriorityClass = ProcessPriorityClass.High
            Case "normal"
                stg.PriorityClass = ProcessPriorityClass.Normal
            Case Else
                stg.PriorityClass = ProcessPriorityClass.Idle
        End Select

        ' The confirmation box appears only when the process responds and bRegKeyOK is False.
        If stg.Responding = True And bRegKeyOK = False Then
            MsgBox("PBUCON appears to have started correctly.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "RconMax(MW)")
        End If
        ' Dispose only releases this object's handle; pbucon.exe keeps running.
        stg.Dispose()
        Exit Sub
ErrorRtn:
        Dim myErr As Integer = Err.Number
        ' ApplicationModal keeps the error box in front of the form until it is closed.
        MsgBox("Error " & Err.Number & vbCrLf & "Error " & Err.Description, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "RconMax(MW) - " & strProcCall)
    End Sub

#End Region

#End Region

End Class
