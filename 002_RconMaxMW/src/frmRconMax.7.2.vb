' Runs the main RCON client window: connecting to a game server, querying its settings, routing
' received socket text into lists and an optional log file, and preparing the form at load and on
' close. The connect handler copies the connection text boxes into shared module variables and
' then calls Socket_Connect_To_Server, and the query buttons send their commands through
' Socket_Send_Message. UpdateRxDataMethod splits incoming text on line feeds. It either shows the
' text as a one-off manual reply or appends each line to the admin list, the log file and the
' message queue. Load prepares the user folder and data files, checks the data file version and
' only then sets up the form, the server list and the languages.
Imports System.IO
Imports System.Windows.Forms.Form
Imports RconMaxMW.modGlobal
Imports RconMaxMW.modSocket
Imports RconMaxMW.modDatabase
Imports RconMaxMW.modFiles
Imports RconMaxMW.modregSettings
Imports RconMaxMW.modRconMax


Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The status icon shows the disconnected image and iAmConnected is set to 2 before the
    ''' attempt, and the four connection fields are stored in module variables ahead of the connect
    ''' call.
    ''' </summary>
    Private Sub cmdConnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdConnect.Click
        On Error GoTo Error_Handler
        Dim strTemp As String = ""
        pbConnected.Image = My.Resources.landisconnect
        pbConnected.Refresh()
        iAmConnected = 2
        iInvalidPassword = 0
        sServerName = txtConnectServerName.Text
        sServerIP = txtConnectServerIP.Text
        sServerPort = txtConnectServerPort.Text
        sServerRcon = txtConnectRconPassword.Text
        ' Any result other than "OK" leaves quietly, keeping iAmConnected at 2, the disconnected
        ' image and the advert timer off.
        strTemp = Socket_Connect_To_Server()
        If strTemp <> "OK" Then
            Exit Sub
        End If
        ' The bar runs from 0 to 3, and the three increments bring it to 3 before it turns green.
        ' "connect" is sent twice, then g_rconmax is set and sv_hostname is queried.
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 3
        ssProgress.Value += 1
        Socket_Send_Message("connect")
        ssProgress.Value += 1
        Socket_Send_Message("connect")
        ssProgress.Value += 1
        Socket_Send_Message("set g_rconmax 1")
        Socket_Send_Message("sv_hostname")
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
        tmrAdvert.Enabled = True
        Exit Sub
' Errors show their number and description, but values already stored above, such as iAmConnected
' and the server fields, are not rolled back.
Error_Handler:
        Dim errNum As Integer = Err.Number
        MsgBox("Error:" & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "RconMax(MW)")
    End Sub

    ''' <summary>
    ''' The bar maximum of 15 matches the fifteen increments after serverinfo, so the value ends
    ''' exactly at 15 and never goes past the maximum.
    ''' </summary>
    Private Sub cmdServerGeneralGet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdServerGeneralGet.Click
        Dim strTemp As String = ""
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 15
        strTemp = Socket_Send_Message("serverinfo")
        ' Only the serverinfo result decides whether the rest is sent. Later results are kept in
        ' strTemp and never checked.
        If strTemp <> "OK" Then
        Else
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("sv_privatepassword")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("_maps")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("g_password")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("sv_kickBanTime")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("sv_reconnectlimit")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("scr_game_spectatetype")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("scr_team_fftype")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("g_allowvote")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("scr_game_allowkillcam")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("sv_voice")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("sv_voicequality")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("sv_connectTimeout")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("sv_timeout")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("scr_game_spectatetype")
            ssProgress.Value += 1
            strTemp = Socket_Send_Message("scr_teambalance")
        End If
        'Finish
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Removes the first item until the list is empty, and an empty list leaves the loop at once.
    ''' </summary>
    Private Sub cmdAdminClearMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdminClearMessages.Click
        While lstAdminMessages.Items.Count > 0
            lstAdminMessages.Items.RemoveAt(0)
        End While
    End Sub

    Public Sub UpdateRxDataMethod(ByVal sRxData As String)
        On Error GoTo Error_Handler
        Dim sFuncName As String = "UpdateRxDataMethod"
        Dim octets As Array
        Dim i As Integer = 0
        Dim n As Integer = 0
        Dim strTemp As String = ""

        ' Split always returns at least one element, and a trailing line feed adds an empty last
        ' one. For example, "a" LF "b" LF gives three elements, n = 2, and an empty line is added
        ' to each list.
        octets = sRxData.Split(Chr(10))
        strTemp = ""
        n = octets.GetUpperBound(0)
        ' The flag is cleared on first use, so only the first block received after a manual
        ' command goes to the response box. That block is shown whole, with line feeds turned into
        ' CRLF.
        If bManualMessage = True Then
            bManualMessage = False
            txtManualMessageResponse.Text = sRxData.Replace(Chr(10), vbCrLf)
            ' If the write fails, logging and its checkbox are switched off so the warning does
            ' not repeat for later data.
            If bAdminOutputToFile = True Then
                strTemp = OutPut_To_Text_File(sRxData.Replace(Chr(10), vbCrLf), sAdminOutputFileName)
                If strTemp <> "OK" Then
                    bAdminOutputToFile = False
                    chkSystemOutPutToFile.Checked = False
                    MsgBox("A problem was encountered trying to create the log file.", MsgBoxStyle.Exclamation, "RconMax(MW)")
                End If
            End If
        Else
            For i = 0 To n
                If bAdminMessages = True Then
                    ' Selecting the newest item keeps the list scrolled to the latest line.
                    lstAdminMessages.Items.Add(octets(i))
                    lstAdminMessages.SelectedIndex = lstAdminMessages.Items.Count - 1
                End If
                If bAdminOutputToFile = True Then
                    strTemp = OutPut_To_Text_File(octets(i), sAdminOutputFileName)
                    If strTemp <> "OK" Then
                        bAdminOutputToFile = False
                        chkSystemOutPutToFile.Checked = False
                        MsgBox("A problem was encountered trying to create the log file.", MsgBoxStyle.Exclamation, "RconMax(MW)")
                    End If
                End If
                ' Every line is queued whether or not admin display or file output is on.
                lstMessageQ.Items.Add(octets(i))
            Next
        End If
        Exit Sub
Error_Handler:
        Dim errNum As Integer = Err.Number
        MsgBox("Error" & Err.Number & vbCrLf & Err.Description & vbCrLf & "Occured in " & sFuncName)
    End Sub

    ''' <summary>
    ''' Only a close coming from Application.Exit goes through. Every other close is cancelled and
    ''' routed to menuExit_Click.
    ''' </summary>
    Private Sub frmRconMax_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If e.CloseReason = CloseReason.ApplicationExitCall Then
            e.Cancel = False
        Else
            menuExit_Click(Me, e)
            e.Cancel = True
        End If
    End Sub

    Private Sub frmRconMax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strTemp As String = ""

        Dim myProc As Process = Process.GetCurrentProcess
        ' Sets the whole process to idle priority.
        myProc.PriorityClass = ProcessPriorityClass.Idle
        Assign_Vairables()
        Create_Reg_App_Setttings()
        ' Files are copied from the application folder only when missing, so the user's existing
        ' copies are never overwritten.
        If Directory.Exists(sMyDocMaxFolder) = False Then Directory.CreateDirectory(sMyDocMaxFolder)
        If File.Exists(sMyDocMaxFolder & "rconmaxmw0016.max") = False Then
            File.Copy(sAppPath & "rconmaxmw0016.max", sMyDocMaxFolder & "rconmaxmw0016.max")
        End If
        If File.Exists(sMyDocMaxFolder & sUserMap) = False Then
            File.Copy(sAppPath & sUserMap, sMyDocMaxFolder & sUserMap)
        End If
        Open_Database()
        Get_System_Parameters()
        ' When the version does not match, Application.Exit is called, which the closing handler
        ' allows, and Exit Sub skips the rest of setup.
        If sDBverCheck <> "rconmaxmw0016.max" Then
            MsgBox("Your RconMax(MW) data file version is incorrect." & vbCrLf & _
             "You have got version " & sDBverCheck & vbCrLf & _
             "and this exe requires version rconmaxmw0016.max" & vbCrLf & _
             "Please go to the support website " & sRconMAXWebAddress & vbCrLf & _
             "and download the latest version. ", MsgBoxStyle.Critical, "RconMax(MW)")
            Application.Exit()
            Exit Sub
        End If
        Set_Up_Form()
        Reg_Get_Server_List()
        Get_Message_Groups()
        If bShowSplash = True Then
            ' The splash is modal, so loading waits until it closes.
            My.Forms.frmMaxSplash.ShowDialog()
        End If
        ' Updates are checked only when Reg_Updates returns exactly this string.
        strTemp = Reg_Updates()
        If strTemp = "YES NEED TO CHECK" Then
            Updates_Check()
        End If
        Get_Languages()
    End Sub

    Private Sub Set_Up_Form()
        ' "xx" in either the executable or the path setting disables both COD4 menu entries.
        If sCOD4Exe = "xx" Or sCOD4Path = "xx" Then
            menuCOD4.Enabled = False
            COD4ToolStripMenuItem.Enabled = False
        Else
            menuCOD4.Enabled = True
            COD4ToolStripMenuItem.Enabled = True
        End If
        Me.Text = "RconMax(MW)"
        'Load form specific details
        Get_Language_Data("English", "frmRconMax", "control")
        Get_Language_Data("English", "frmRconMax", "tooltip")
        If sUserLanguage <> "English" Then
            Get_Language_Data(sUserLanguage, "frmRconMax", "control")
            Get_Language_Data(sUserLanguage, "frmRconMax", "tooltip")
        End If
        MyToolTip.AutomaticDelay = 2000
        MyToolTip.AutoPopDelay = 5000
        MyToolTip.InitialDelay = 2000
        MyToolTip.IsBalloon = True
        MyToolTip.ToolTipIcon = ToolTipIcon.Info
        MyToolTip.UseAnimation = True
        MyToolTip.UseFading = True
        MyToolTip.ShowAlways = True
        Set_Up_Player_Messages()
        Set_Up_Form_Controls()
        Get_Local_Map_List()
        ' lstMaps must hold at least one entry after Get_Local_Map_List, because index 0 on an
        ' empty list throws.
        lstMaps.SelectedIndex = 0
        Reg_CP_Settings_Get()
        Build_Command_Line()
        Reg_Admin_Name_Get()
    End Sub

End Class
