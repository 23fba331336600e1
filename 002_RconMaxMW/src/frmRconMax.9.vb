' Runs the main form's startup and shutdown and routes newline-separated text into its display
' controls. Load performs a fixed sequence of setup steps and stores each step's name in sProc, so
' its shared error handler can report where a failure happened. It then reads command-line
' arguments to select a server and a message group, and may connect automatically. Set_Up_Form,
' called partway through Load, builds the tables behind three grids and then calls further loaders
' in a set order. UpdateRxDataMethod sends text either whole to the manual-response box or line by
' line to the admin list, log file and message queue, depending on form-level flags. FormClosing
' cancels every close except one raised by Application.Exit and hands it to the exit menu handler
' instead.
Imports System.Net.Sockets
Imports System
Imports System.Runtime.InteropServices

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses one of two paths from bManualMessage, which works as a one-shot switch. The next
    ''' block after it is set goes whole to txtManualMessageResponse, and every later block is split
    ''' into lines. Both paths can append to the admin log file when bAdminOutputToFile is set.
    ''' </summary>
    Public Sub UpdateRxDataMethod(ByVal sRxData As String)
        On Error GoTo errH
        Dim sProc As String = "UpdateRxDataMethod"
        Dim i As Integer = 0
        Dim iMsg As Integer = 0
        ' Splitting on line feed alone keeps any carriage returns on the pieces, and a trailing
        ' line feed adds a final empty element. For example, "a" & Chr(10) & "b" & Chr(10) splits
        ' into three elements: "a", "b" and "".
        Dim myStrings As Array = sRxData.Split(Chr(10))
        Dim sMsg As String = ""

        ' GetUpperBound(0) is the element count minus one, so in the example above i is 2 and the
        ' loop visits indexes 0 to 2, including the empty last line.
        i = myStrings.GetUpperBound(0)

        ' The flag is cleared before anything else, so only this one block is treated as a manual
        ' response even if a later step fails and jumps to errH.
        If bManualMessage Then
            bManualMessage = False
            ' The text box shows the whole block at once, with each line feed turned into a full
            ' Windows newline so it displays as separate lines.
            txtManualMessageResponse.Text = sRxData.Replace(Chr(10), vbNewLine)
            If bAdminOutputToFile Then
                sMsg = OutPut_To_Text_File(sRxData.Replace(Chr(10), vbNewLine), sAdminOutputFileName)
                If sMsg <> "OK" Then
                    ' If writing the log fails, file output is switched off and its checkbox
                    ' cleared so later text does not try again. A failure inside the loop
                    ' therefore shows the message box only once, because the flag is already off
                    ' for the remaining lines.
                    bAdminOutputToFile = False
                    chkSystemOutPutToFile.Checked = False
                    MsgBox("A problem was encountered trying to create the log file.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "RconMax(MW)")
                End If
            End If
        Else
            ' Each line, including an empty final one, is handled separately. The admin list
            ' auto-scrolls by selecting its newest item.
            For iMsg = 0 To i
                If bAdminMessages Then
                    lstAdminMessages.Items.Add(myStrings(iMsg))
                    lstAdminMessages.SelectedIndex = lstAdminMessages.Items.Count - 1
                End If
                If bAdminOutputToFile Then
                    sMsg = OutPut_To_Text_File(myStrings(iMsg), sAdminOutputFileName)
                    If sMsg <> "OK" Then
                        bAdminOutputToFile = False
                        chkSystemOutPutToFile.Checked = False
                        MsgBox("A problem was encountered trying to create the log file.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "RconMax(MW)")
                    End If
                End If
                ' Every line is queued in lstMessageQ on this path, whatever the admin-display and
                ' file flags say.
                lstMessageQ.Items.Add(myStrings(iMsg))
            Next
        End If

        Exit Sub


' Any runtime error in the method ends here, and the message names the method through sProc.
errH:
        Dim ErrorNo As Integer = Err.Number
        MsgBox("Error" & Err.Number & vbNewLine & Err.Description & vbNewLine & "Occured in " & sProc)

        Exit Sub
    End Sub

    ''' <summary>
    ''' A close raised by Application.Exit is allowed through. Any other close, such as the window's
    ''' close button, runs menuExit_Click and is then cancelled, so this form never closes by that
    ''' route on its own. The closing event args are passed as the handler's EventArgs.
    ''' </summary>
    Private Sub frmRconMax_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If e.CloseReason = CloseReason.ApplicationExitCall Then
            e.Cancel = False
        Else
            menuExit_Click(Me, e)
            e.Cancel = True
        End If


    End Sub

    Private Sub frmRconMax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error GoTo errH
        Dim idx As Integer
        Dim sProc As String = ""
        Dim sCmdLineServerName As String
        Dim sGroupName As String
        Dim sNeedUpdate As String = ""

        ' Ends every other running process with the same process name as this one, so only the
        ' newest instance keeps running.
        Dim processes As Process() = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        For Each p As Process In processes
            If p.Id <> Process.GetCurrentProcess.Id Then
                Process.GetProcessById(p.Id).Kill()
            End If
        Next

        ' From here on, each step first stores a label in sProc, and errH shows that label if the
        ' step raises an error.
        sProc = "Assign Vairables"
        Assign_Vairables()

        sProc = "Create Reg App Settings"
        Create_Reg_App_Setttings()

        sProc = "Reg Get Commands"
        Reg_Get_Commands()


        sProc = "Create RconMax(MW) user folder"
        ' Folders are created before the copies that target them. Each file is copied only when
        ' missing, so copies already in the user's folders are never overwritten.
        If System.IO.Directory.Exists(sMyDocMaxFolder) = False Then
            System.IO.Directory.CreateDirectory(sMyDocMaxFolder)
        End If

        sProc = "Copy datafile"
        If System.IO.File.Exists(sMyDocMaxFolder & "rconmaxmw0030.max") = False Then
            System.IO.File.Copy(sAppPath & "rconmaxmw0030.max", sMyDocMaxFolder & "rconmaxmw0030.max")
        End If

        sProc = "Copy user maps file"
        If System.IO.File.Exists(sMyDocMaxFolder & sUserMap) = False Then
            System.IO.File.Copy(sAppPath & sUserMap, sMyDocMaxFolder & sUserMap)
        End If


        sProc = "Create Custom Map Pic folder"
        If System.IO.Directory.Exists(sUserMapFolder) = False Then
            System.IO.Directory.CreateDirectory(sUserMapFolder)
        End If


        sProc = "Create PBUCON folder"
        If System.IO.Directory.Exists(sPBuconFolder) = False Then
            System.IO.Directory.CreateDirectory(sPBuconFolder)
        End If

        sProc = "Copy PBUCON EXE"
        If System.IO.File.Exists(sPBuconFolder & "pbucon.exe") = False Then
            System.IO.File.Copy(sAppPath & "pbucon\pbucon.exe", sPBuconFolder & "pbucon.exe")
        End If

        sProc = "Copy PBUCON Licence"
        If System.IO.File.Exists(sPBuconFolder & "PBUCON License Agreement.txt") = False Then
            System.IO.File.Copy(sAppPath & "pbucon\PBUCON License Agreement.txt", sPBuconFolder & "PBUCON License Agreement.txt")
        End If
        sProc = "Copy PBUCON EULA"
        If System.IO.File.Exists(sPBuconFolder & "pbeula.txt") = False Then
            System.IO.File.Copy(sAppPath & "pbucon\pbeula.txt", sPBuconFolder & "pbeula.txt")
        End If


        sProc = "Open datafile"
        Open_Database()
        sProc = "Get System Parameters"
        Get_System_Parameters()
        ' Get_System_Parameters sets sDBverCheck from the opened data file. Any name other than
        ' the expected file name stops startup.
        If sDBverCheck <> "rconmaxmw0030.max" Then
            MsgBox("Your RconMax(MW) data file version is incorrect." & vbNewLine & _
                   "You have got version " & sDBverCheck & vbNewLine & _
                   "and this exe requires version rconmaxmw0030.max" & vbNewLine & _
                   "Please go to the support website " & sRconMAXWebAddress & vbNewLine & _
                   "and download the latest version. ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "RconMax(MW)")
            ' Application.Exit raises FormClosing with CloseReason.ApplicationExitCall, which the
            ' closing handler lets through. Exit Sub keeps the rest of Load from running.
            Application.Exit()
            Exit Sub
        End If


        sProc = "Get Aproved Players"
        Reg_Get_Aproved_Players()

        sProc = "Set up form"
        Set_Up_Form()


        sProc = "Get server list"
        Reg_Get_Server_List()

        sProc = "Get message groups"
        Get_Message_Groups()

        sProc = "Get maps"
        Reg_Get_Maps()

        chkMapAnnounceNextMap.Checked = bNextMapAnnounce
        ' The stored frequency is divided by 60 for display, using floating-point division. For
        ' example, 300 shows as "5" and 90 shows as "1.5".
        cmbNextMapAnnounceFreq.Text = CStr(iNextMapAnnounceFreq / 60)

        sProc = "Show splash"
        If bShowSplash = True Then
            frmMaxSplash.ShowDialog()
        End If

        sProc = "Check for updated"
        ' The update check runs only when Reg_Updates returns exactly this text.
        sNeedUpdate = CStr(Reg_Updates())
        If sNeedUpdate = "YES NEED TO CHECK" Then
            Updates_Check()
        End If

        sProc = "Get Languages"
        Get_Languages()

        sProc = "Auto check IP"
        If menuPbuconAutoCheckIP.Checked Then
            cmdGetMyIP_Click(Me, e)
        End If


        sProc = "Get Reg System Settings"
        Reg_Get_System_Settings()

        sProc = "Set App Priority"
        ' Matching ignores case. Any value other than high or normal, including an empty one, sets
        ' Idle priority and ticks the Low menu item.
        Select Case LCase(sAppPriority)
            Case "high"
                System.Diagnostics.Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.High
                menuPriorityHigh.Checked = True
                menuPriorityNormal.Checked = False
                menuPriorityLow.Checked = False
            Case "normal"
                System.Diagnostics.Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.Normal
                menuPriorityHigh.Checked = False
                menuPriorityNormal.Checked = True
                menuPriorityLow.Checked = False
            Case Else
                System.Diagnostics.Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.Idle
                menuPriorityHigh.Checked = False
                menuPriorityNormal.Checked = False
                menuPriorityLow.Checked = True
        End Select

        sProc = "Windows Size"
        Reg_Get_Window_Settings()


        sProc = "End"
        idx = 1
        sCmdLineServerName = ""
        sGroupName = ""


        ' GetCommandLineArgs puts the executable path first, and idx starts at 1. So idx 2 is the
        ' first real argument (server name), idx 3 an optional "LCM" flag, and idx 4 a message
        ' group. For "app.exe MyServer lcm Clan", the server is MyServer, bAutoStartLCM becomes
        ' True and the group is Clan.
        For Each s As String In Environment.GetCommandLineArgs()
            If idx = 2 Then sCmdLineServerName = s
            If sCmdLineServerName <> "" And idx = 3 Then
                If UCase(s) = "LCM" Then
                    bAutoStartLCM = True
                End If
            End If
            ' The flag and the group are read only when a server name was given, so a group alone
            ' is ignored.
            If sCmdLineServerName <> "" And idx = 4 Then
                sGroupName = s
            End If
            idx = idx + 1
        Next

        Dim iFoundIDx As Integer = -1


        ' The comparison ignores case, and the loop does not stop early, so the last matching
        ' entry sets iFoundIDx. IndexOf then returns the first position of that exact string.
        If sCmdLineServerName <> "" Then

            For Each item As String In lstConnectServers.Items
                If UCase(item) = UCase(sCmdLineServerName) Then
                    iFoundIDx = lstConnectServers.Items.IndexOf(item)
                End If
            Next

        End If

        ' Selecting the server and calling the connect handler connects at once. If there is no
        ' match, nothing is selected and no connection is made.
        If iFoundIDx > -1 Then
            lstConnectServers.SelectedIndex = iFoundIDx
            cmdConnect_Click(Me, e)
        End If

        iFoundIDx = -1

        ' The group name is matched the same way. A match selects the group and sets
        ' bAutoStartMessages instead of sending anything here.
        If sGroupName <> "" Then
            For Each rr As String In lstMessagesGroups.Items
                If UCase(rr) = UCase(sGroupName) Then
                    iFoundIDx = lstMessagesGroups.Items.IndexOf(rr)
                End If
            Next
        End If


        If iFoundIDx > -1 Then
            lstMessagesGroups.SelectedIndex = iFoundIDx
            bAutoStartMessages = True
        End If

        ' System settings are read again here, just before the ID and key go into the text boxes
        ' and Is_Reg_Key_OK sets bRegKeyOK.
        Reg_Get_System_Settings()
        txtSystemID.Text = sSystemID
        txtSystemKey.Text = sSystemKey
        Is_Reg_Key_OK()

        ' The auto-restart controls are enabled only when the key check passes.
        If bRegKeyOK = True Then
            gbAutoRestart.Enabled = True
            chkAutoRestart.Checked = bAutoRestartEnabled
            ' Hours, minutes and seconds come from character offsets 8–9, 10–11 and 12–13 of
            ' sAutoRestartTime, so the string must be at least 14 characters long. If those six
            ' characters are 123045, the controls get 12, 30 and 45. A shorter string raises an
            ' error that goes to errH.
            nudAutoRestartHours.Value = CDec(sAutoRestartTime.Substring(8, 2))
            nudAutoRestartMinutes.Value = CDec(sAutoRestartTime.Substring(10, 2))
            nudAutoRestartSeconds.Value = CDec(sAutoRestartTime.Substring(12, 2))
            CalcAutoRestartDate()
        End If

        Exit Sub

' Both branches end with End, which stops the application at once. Error 53 (file not found) and
' error 76 (path not found) show the failing step name, and any other error shows its description.
errH:
        Select Case Err.Number
            Case 53, 76
                MsgBox("Error occured during " & sProc, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "RconMax(MW) - " & sProc)
                End
            Case Else
                MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "RconMax(MW) - " & sProc)
                End
        End Select

    End Sub



    ''' <summary>
    ''' Has no error handler of its own, so an error here goes to Load's errH, with sProc set to
    ''' "Set up form", and ends the application.
    ''' </summary>
    Private Sub Set_Up_Form()
        ' ** Set the minimum value for the X and Y axis of the chart to 0
        ChartLcmPlayerNumbers.AxisX.Min = 0
        ' Series 0 gets five fixed values at points 0 to 4, written between OpenData and
        ' CloseData.
        ChartLcmPlayerNumbers.AxisY.Min = 0

        ' ** Open the chart values for editing
        ChartLcmPlayerNumbers.OpenData(SoftwareFX.ChartFX.Lite.COD.Values, 1, 5)

        ' ** Add/Set the values to the chart
        ChartLcmPlayerNumbers.Value(0, 0) = 10
        ChartLcmPlayerNumbers.Value(0, 1) = 12
        ChartLcmPlayerNumbers.Value(0, 2) = 14
        ChartLcmPlayerNumbers.Value(0, 3) = 12
        ChartLcmPlayerNumbers.Value(0, 4) = 18
        ChartLcmPlayerNumbers.CloseData(SoftwareFX.ChartFX.Lite.COD.Values)

        ' ** Make the chart object re-calculate it's min/max scale
        ' ** values
        ChartLcmPlayerNumbers.RecalcScale()

        ' Clears the next-map state so nothing carries over from before setup.
        sNextMapGameType = ""
        sNextMapMapName = ""
        sNextMapRotationCurrent = ""
        sNextMapRotationFull = ""
        txtPBversion.Text = ""
        ' Fills a reference list of the remote admin command words. The last entry has no trailing
        ' newline.
        txtRemoteAdminCommandList.Text = "max.fastrestart" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.nextmap" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.map.<mapname>" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.gametype.ffa" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.gametype.sd" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.gametype.dom" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.gametype.hq" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.gametype.sab" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.gametype.tdm" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.killcam.on" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.killcam.off" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.kick.<playername>" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.tempban.<playername>" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.ban.<playername>" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.kickid.<#>" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.tempbanid.<#>" & vbNewLine
        txtRemoteAdminCommandList.Text &= "max.banid.<#>"

        txtSendCommand.AutoCompleteSource = AutoCompleteSource.CustomSource
        ' Load calls Reg_Get_Commands before Set_Up_Form runs.
        txtSendCommand.AutoCompleteCustomSource = AutoCompleteForSendCommand
        txtSendCommand.AutoCompleteMode = AutoCompleteMode.SuggestAppend


        ' Either setting equal to "xx" disables both menu entries; otherwise both are enabled.
        If (sCOD4Exe = "xx" Or sCOD4Path = "xx") Then
            menuCOD4.Enabled = False
            COD4ToolStripMenuItem.Enabled = False
        Else
            menuCOD4.Enabled = True
            COD4ToolStripMenuItem.Enabled = True
        End If

        Me.Text = "RconMax(MW)"

        ' English text is loaded first for both controls and tooltips. A different user language
        ' is then loaded on top, so English stays wherever that language supplies nothing.
        Get_Language_Data("English", "frmRconMax", "control")
        Get_Language_Data("English", "frmRconMax", "tooltip")

        If sUserLanguage <> "English" Then
            Get_Language_Data(sUserLanguage, "frmRconMax", "control")
            Get_Language_Data(sUserLanguage, "frmRconMax", "tooltip")
        End If



        dcPBuconPlayerC1.ColumnName = "Slot"
        dcPBuconPlayerC2.ColumnName = "Player"
        dcPBuconPlayerC3.ColumnName = "Strikes"
        dcPBuconPlayerC4.ColumnName = "GUID"
        dcPBuconPlayerC5.ColumnName = "Greeting"
        dcPBuconPlayerC6.ColumnName = "PlayerColour"

        ' Only the first three columns get explicit types. The rest keep DataColumn's default
        ' type, String.
        dcPBuconPlayerC1.DataType = System.Type.GetType("System.Int32")
        dcPBuconPlayerC2.DataType = System.Type.GetType("System.String")
        dcPBuconPlayerC3.DataType = System.Type.GetType("System.Int32")


        ' Columns must be added before the table is bound, because the grid builds its columns
        ' from the table. The Columns("Slot") and similar lookups below depend on those generated
        ' names.
        dtPBuconPlayer.Columns.Add(dcPBuconPlayerC1)
        dtPBuconPlayer.Columns.Add(dcPBuconPlayerC2)
        dtPBuconPlayer.Columns.Add(dcPBuconPlayerC3)
        dtPBuconPlayer.Columns.Add(dcPBuconPlayerC4)
        dtPBuconPlayer.Columns.Add(dcPBuconPlayerC5)
        dtPBuconPlayer.Columns.Add(dcPBuconPlayerC6)

        dgvPBuconPlayers.DataSource = dtPBuconPlayer
        dgvPBuconPlayers.AllowUserToAddRows = False
        dgvPBuconPlayers.AllowUserToDeleteRows = False
        dgvPBuconPlayers.MultiSelect = False
        dgvPBuconPlayers.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        dgvPBuconPlayers.Columns("Slot").Width = 40
        dgvPBuconPlayers.Columns("Player").Width = 100
        dgvPBuconPlayers.Columns("Strikes").Width = 48

        dgvPBuconPlayers.Columns("GUID").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvPBuconPlayers.Columns("Greeting").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvPBuconPlayers.Columns("PlayerColour").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        ' The GUID, greeting and colour values stay in the table but are hidden from the grid.
        dgvPBuconPlayers.Columns("GUID").Visible = False
        dgvPBuconPlayers.Columns("Greeting").Visible = False
        dgvPBuconPlayers.Columns("PlayerColour").Visible = False


        dgvPBuconPlayers.Columns("Slot").ReadOnly = True
        dgvPBuconPlayers.Columns("Player").ReadOnly = True
        dgvPBuconPlayers.Columns("Strikes").ReadOnly = True
        dgvPBuconPlayers.Columns("GUID").ReadOnly = True
        dgvPBuconPlayers.Columns("Greeting").ReadOnly = True
        dgvPBuconPlayers.Columns("PlayerColour").ReadOnly = True

        Dim iPlayerNumber As Integer = 0
        Dim NewRow As DataRow

        ' Creates exactly 64 rows, numbered 1 to 64 in Slot, each with an empty player, zero
        ' strikes and greeting "0". This gives one row for each slot from the start.
        For iPlayerNumber = 1 To 64
            NewRow = dtPBuconPlayer.NewRow()
            NewRow("Slot") = iPlayerNumber
            NewRow("Player") = ""
            NewRow("Strikes") = 0
            NewRow("GUID") = ""
            NewRow("Greeting") = "0"
            NewRow("PlayerColour") = ""
            dtPBuconPlayer.Rows.Add(NewRow)
        Next

        ' None of these columns is given a type, so all of them hold strings.
        dcPBuconC1.ColumnName = "Date"
        dcPBuconC2.ColumnName = "Rec"
        dcPBuconC3.ColumnName = "Slot"
        dcPBuconC4.ColumnName = "Player"
        dcPBuconC5.ColumnName = "Bad"
        dcPBuconC6.ColumnName = "Chat"
        dcPBuconC7.ColumnName = "GUID"

        dtPBucon.Columns.Add(dcPBuconC1)
        dtPBucon.Columns.Add(dcPBuconC2)
        dtPBucon.Columns.Add(dcPBuconC3)
        dtPBucon.Columns.Add(dcPBuconC4)
        dtPBucon.Columns.Add(dcPBuconC5)
        dtPBucon.Columns.Add(dcPBuconC6)
        dtPBucon.Columns.Add(dcPBuconC7)
        dgPBUCON.DataSource = dtPBucon
        dgPBUCON.Columns("Date").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgPBUCON.Columns("Rec").Width = 35
        dgPBUCON.Columns("Slot").Width = 35
        dgPBUCON.Columns("Player").Width = 100
        dgPBUCON.Columns("Bad").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgPBUCON.Columns("Chat").Width = 300
        dgPBUCON.Columns("GUID").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgPBUCON.AllowUserToAddRows = False
        dgPBUCON.Columns("Date").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgPBUCON.Columns("Rec").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgPBUCON.Columns("Slot").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgPBUCON.Columns("Bad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        dcApprovedPlayersNo.ColumnName = "No"
        dcApprovedPlayersGUID.ColumnName = "GUID"
        dcApprovedPlayersName.ColumnName = "Player"
        dcApprovedPlayersEnabled.ColumnName = "Enable"
        ' A Boolean column makes the grid show Enable as a checkbox. No and GUID are read-only, so
        ' only Player and Enable can be edited.
        dcApprovedPlayersEnabled.DataType = System.Type.GetType("System.Boolean")

        dtApprovedPlayers.Columns.Add(dcApprovedPlayersNo)
        dtApprovedPlayers.Columns.Add(dcApprovedPlayersGUID)
        dtApprovedPlayers.Columns.Add(dcApprovedPlayersName)
        dtApprovedPlayers.Columns.Add(dcApprovedPlayersEnabled)
        dgvRemoteAdminApprovedPlayers.DataSource = dtApprovedPlayers
        dgvRemoteAdminApprovedPlayers.Columns("No").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvRemoteAdminApprovedPlayers.Columns("GUID").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvRemoteAdminApprovedPlayers.Columns("Player").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvRemoteAdminApprovedPlayers.Columns("Enable").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvRemoteAdminApprovedPlayers.Columns("No").ReadOnly = True
        dgvRemoteAdminApprovedPlayers.Columns("GUID").ReadOnly = True
        dgvRemoteAdminApprovedPlayers.AllowUserToAddRows = False
        ' Runs after the approved-player columns exist and the table is bound.
        PBucon_Admin_Playes_Load()

        ' Setting AutomaticDelay also resets AutoPopDelay, InitialDelay and ReshowDelay from it.
        ' It is therefore set first, and the next two lines then override their values.
        MyToolTip.AutomaticDelay = 2000
        MyToolTip.AutoPopDelay = 5000
        MyToolTip.InitialDelay = 2000
        MyToolTip.IsBalloon = True
        MyToolTip.ToolTipIcon = ToolTipIcon.Info
        MyToolTip.UseAnimation = True
        MyToolTip.UseFading = True
        '# Show the ToolTip even if the parent form is currently in an inactive state
        MyToolTip.ShowAlways = True
        Set_Up_Player_Messages()

        ' Read before the controls are set up, which show its hide-files setting.
        Reg_Get_FTP_Info()
        Set_Up_Form_Controls()

        Get_Local_Map_List()
        ' Selecting index 0 requires Get_Local_Map_List to have added at least one map. An empty
        ' list raises an error that reaches Load's errH.
        lstMaps.SelectedIndex = 0

        ' Reg_CP_Settings_Get is called before Build_Command_Line in this order.
        Reg_CP_Settings_Get()
        Build_Command_Line()

        ' The remaining loaders run last, after every grid, table and control above is in place.
        Reg_Admin_Name_Get()
        Reg_Get_PBUCN_Info()
        Word_List_Bad_Get_From_File()
        Word_List_Good_Get_From_File()
        Reg_Auto_Message_Get()
        Reg_Get_Remote_Admin()


    End Sub

End Class
