' Members of frmRconMax that only the other copies held: the Connect-tab server list and File > Exit
' (frmRconMax.8.2.vb), the Players tab with the reply and player-list timers (frmRconMax.4.3.vb),
' and the game-mode send with its neighbours (frmRconMax.11.2.vb).
Partial Public Class frmRconMax

    'Sub that runs when the user presses the exit menu item
    Private Sub menuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExit.Click
        'Close the connection if it is open, then exit the app.
        Socket_Close_Connection()
        ' The connection is closed first, while the form still exists. Application.Exit then
        ' closes all forms and ends the message loop.
        Application.Exit()
    End Sub

    'Sub that connects to a server when an item is pressed in the list box.
    Private Sub lstConnectServers_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstConnectServers.DoubleClick
        'Connect if we double click on the listbox
        ' Posted, so it runs after the list's own SelectedIndexChanged that follows the double
        ' click, which would otherwise clear the server details the connect has just taken.
        Me.BeginInvoke(New EventHandler(AddressOf cmdConnect_Click), Me, e)
    End Sub

    'Modified to help check connection on clicks
    Private Sub lstConnectServers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConnectServers.SelectedIndexChanged
        'Clear last server details:
        sServerName = ""
        ' The stored details are emptied so that nothing from the server picked before remains.
        sServerIP = ""
        sServerPort = ""
        sServerRcon = ""

        ' The balloon tip is only flagged when a connection was open, so picking a server while
        ' disconnected gives no notice.
        If iAmConnected <> 0 Then
            bShowBallonTip = True
        End If

        'Set connection status to disconnected to help out the check connection
        'button. This way the user is correctly notified on what is going on.

        iAmConnected = 0

        'Set all our controls to the set state each time a new server is pressed
        'then load server defaults

        Set_Up_Form_Controls()
        ' This must come after Set_Up_Form_Controls, because in the other order the reset would
        ' blank the details just loaded. SelectedItem can be Nothing when the selection is
        ' cleared, for example while the list is being reloaded.
        Reg_Get_Server_Info(lstConnectServers.SelectedItem)
    End Sub

    'Deletes the selected server from the list.
    Private Sub cmdDeleteServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteServer.Click
        ' SelectedItem is Nothing when no server is selected. The list is read back afterwards so
        ' that it matches what is stored.
        Reg_Delete_Server(lstConnectServers.SelectedItem)
        Reg_Get_Server_List()
    End Sub

    'Script saves all the server settings
    Private Sub cmdServerSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerSave.Click
        Dim sSname As String = ""

        ''Save the server details:
        sServerName = txtConnectServerName.Text
        sServerIP = txtConnectServerIP.Text
        sServerPort = txtConnectServerPort.Text
        sServerRcon = txtConnectRconPassword.Text
        sFTPAddress = txtFtpAddress.Text
        sFTPUserName = txtFtpUserName.Text
        sFTPPassword = txtFtpPassword.Text
        sFTPServerType = cmbFtpServerType.Text
        Reg_Set_Server()
    End Sub

    'Sub that lets the user add a new server to their RconMax(MW) setup
    Private Sub cmdAddServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddServer.Click
        ' ShowDialog is modal, so this handler waits until the add server form is closed.
        ' frmAddServer is the default instance of that form.
        frmAddServer.ShowDialog()
    End Sub
    'Command button that sends the server a message to get the current player data
    Private Sub cmdPlayerGetList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerGetList.Click
        'Change prgress bar to red as we starting to gather data:
        ssProgress.ForeColor = Color.Red
        'Set our advance values for player list gathering:
        ssProgress.Value = 0
        ssProgress.Minimum = 0

        ''We need 3 stages to get the full player list
        ssProgress.Maximum = 3

        'Update the progress bar after performing any action during the update process
        ssProgress.Value = ssProgress.Value + 1

        ''Send message to get current players on the server.
        Socket_Send_Message("status")
        ' The bar counts 1 after setup, 2 after status and 3 after g_rconmax. The sv_maxclients
        ' send has no step of its own. Adding another increment without raising Maximum above 3
        ' would throw ArgumentOutOfRangeException.
        ssProgress.Value = ssProgress.Value + 1

        'Request the rcon max version from the server.
        Socket_Send_Message("g_rconmax")
        ssProgress.Value = ssProgress.Value + 1

        ''Send message to get current server max clients.
        Socket_Send_Message("sv_maxclients")
        'Now we've grabbed the data update the status bar to show we ar done
        ssProgress.Value = 0
        ' Value drops to 0 before the colour changes and is then set to Maximum, so the bar ends
        ' full and green at 3 of 3.
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub
    'This timer is set when the connection is made!
    'Checks every second for any completed player info and displays.
    Private Sub tmrPlayerList_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPlayerList.Tick
        ' Replies are handled here and not in the send handler. The flag is only cleared after
        ' ProcessPlayerData returns, so if that call throws, the flag stays True and the same data
        ' is tried again on the next tick.
        If bPlayerDataReadyToProcess = True Then
            Call ProcessPlayerData()
            bPlayerDataReadyToProcess = False
        End If
    End Sub


    Sub ProcessPlayerData()
        'process the player data recieved during the last heart beat/socket click

        On Error GoTo Err_Handler

        Dim sProc As String = "Process Player Data"
        ' A new table is built on every pass and replaces the grid's source, so players missing
        ' from the latest data drop out of the list.
        Dim dtPlayerList As New DataTable
        Dim RowPlayer As DataRow

        Dim sData As String = ""
        Dim iMaxPlayerDataStrings As Integer = 0
        Dim iPlayers As Integer = 0
        Dim sPlayerNumber As String = ""
        Dim sPlayerScore As String = ""
        Dim sPlayerPing As String = ""
        Dim sGUID As String = ""
        Dim sPlayerName As String = ""
        Dim sFullDataRow As String = ""
        Dim arrPlayers(5) As String
        Dim x As Integer = 0

        ' Taken once per pass, so every player saved for average ping in the same pass shares one
        ' time value.
        Dim Time1 As String = Now


        'for all strings in the player data array..

        dtPlayerList.Columns.Add("Num")
        ' Show_Hide_Player_Columns finds "GUID" and "Full Data" by these exact names, so renaming
        ' a column here means changing it there too.
        dtPlayerList.Columns.Add("Players Name")
        dtPlayerList.Columns.Add("Score")
        dtPlayerList.Columns.Add("Ping")
        dtPlayerList.Columns.Add("GUID")
        dtPlayerList.Columns.Add("Full Data")

        'Start of Temp retived player data from g_rconmax
        'Loop through all player data rows
        iMaxPlayerDataStrings = RawPlayerArray.GetUpperBound(0)

        'Clear the players list as we are going to reload it with fresh data from each heartbeat/socket pole.
        gbPlayers.Text = "Players (0)"

        For i As Integer = 0 To iMaxPlayerDataStrings

            'the players strings are in the RawPlayerArray() from 0 to iMaxPlayerDataStrings
            'get a row into sData in this form ..  0 11 -1090.416 1116.281 54.28013 12815 station
            sData = Format(Trim(RawPlayerArray.GetValue(i)))

            'check that the string is valid...
            'if len(sdata) = 0 the alldone 
            If sData = "" Then
                ' The first blank entry ends the whole pass, so any non-blank entries after it in
                ' RawPlayerArray are never shown.
                Exit For

            End If


            '0 9 1 address:port 17 2^7^7|78^85|90^64
            sGUID = Trim(RawPlayerArray.GetValue(i))

            ' Fields are cut off the front one at a time: for "3 12 45 Name^7|x" this yields
            ' number "3", score "12" and ping "45", leaving "Name^7|x". A row with fewer than
            ' three spaces falls through every If and adds nothing.
            x = InStr(sData, " ")

            If x Then
                'is the player number
                sPlayerNumber = Microsoft.VisualBasic.Left(sData, x - 1)
                'take the number off the start of the string
                sData = Trim(Microsoft.VisualBasic.Mid(sData, sPlayerNumber.Length + 1))

                'do we have a player (second number present)
                x = InStr(sData, " ")
                'check second number position
                If x Then
                    'is the 2nd number sPlayerScore
                    sPlayerScore = Microsoft.VisualBasic.Left(sData, x - 1)
                    'take the number off the string
                    sData = Trim(Microsoft.VisualBasic.Mid(sData, sPlayerScore.Length + 1))

                    'is sPlayerPing
                    x = InStr(sData, " ")
                    'check the third position
                    If x Then
                        sPlayerPing = Microsoft.VisualBasic.Left(sData, x - 1)
                        'take the number off the string
                        'leaving us with player name 2^7^7|78^85|90^64
                        sData = Trim(Microsoft.VisualBasic.Mid(sData, sPlayerPing.Length + 1))

                        'now get the players name, ignore the rest the '|...'
                        x = InStrRev(sData, "^7")
                        'check the position
                        If x Then
                            ' InStrRev takes the last "^7", so only the text after it is dropped;
                            ' for "2^7^7|78^85|90^64" the last "^7" is at position 4 and the name
                            ' becomes "2^7", keeping earlier colour codes for NoColour to strip. A
                            ' row with no "^7" at all is never added to the grid.
                            sPlayerName = Microsoft.VisualBasic.Left(sData, x - 1)

                            'strip the colours from the players names
                            If chkPlayerNameNoColour.Checked = True Then
                                sPlayerName = NoColour(sPlayerName)

                            End If


                            'add the data to the list
                            arrPlayers(0) = sPlayerNumber
                            arrPlayers(1) = sPlayerName
                            arrPlayers(2) = sPlayerScore
                            arrPlayers(3) = sPlayerPing
                            arrPlayers(4) = sGUID
                            ' Index order here must match the column order added above: the kick
                            ' and ban handlers read Cells(0) and Cells(1), and the save handler
                            ' reads Cells(5).
                            arrPlayers(5) = sData

                            'do average ping calculation for the players name in the database
                            If chkPlayerAutoKickHighPing.Checked = True Then
                                ' Runs only while the high-ping kick box is checked, so ping
                                ' history stops growing as soon as it is cleared.
                                Call Calculate_Player_Average_Ping(Time1, sPlayerNumber, sGUID, sPlayerPing, sPlayerName)

                            End If

                            dtPlayerList.Rows.Add(arrPlayers)
                        Else
                            'no player...
                            sPlayerName = ""

                        End If

                    End If

                End If

            End If

            'clear these variables that we are going to reuse as we loop through the array of player strings
            sPlayerNumber = ""
            sPlayerName = ""
            sPlayerScore = ""
            sPlayerPing = ""
            x = 0

        Next

        dgPlayers.DataSource = dtPlayerList
        dgPlayers.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        ' The total after the slash is whatever text sv_maxclients last put in
        ' txtServerMaxClients, and it is blank until that reply has been handled.
        gbPlayers.Text = "Players (" & dgPlayers.RowCount.ToString & "/" & txtServerMaxClients.Text & ")"

        Show_Hide_Player_Columns()

        Exit Sub

Err_Handler:
        MsgBox("Error " & Err.Number & " - " & Err.Description & vbNewLine & _
        "Occurred in " & sProc, MsgBoxStyle.Exclamation, "RconMax(MW)")

        Err.Clear()

        ' After the message the error is cleared and Reset_System runs, so the caller always sees
        ' a normal return.
        Call Reset_System()

    End Sub

    Private Sub Calculate_Player_Average_Ping(ByVal sProcessTime As String, ByVal sPlayerNumber As String, ByVal sGUID As String, ByVal sPlayerPing As String, ByVal sPlayerName As String)
        'calculate the average ping of the players on the server since the server was started
        'we can use these values to clean out the "bad" players with high average ping

        'we only want to delete all the recored once when we first start looking for player with high average pings 
        'as it will delete players that are trying to remove bad players,
        'PLAYER NAMES are used as this is the only thing unique when a new player joins as they;
        'ALSO become PLAYER NUMBER 0
        'will have a different GUID/cd-key
        'hopefully will have a different name (unless they are trying to mess with us)

        If bPlayerAvgPingFirstRun = True Then
            'this will delete ALL the records on the TABLE
            Call Delete_Player_Average_Ping("")
            'then save the new record
            bPlayerAvgPingFirstRun = False

        End If

        Call Save_Player_Average_Ping(sProcessTime, sPlayerNumber, sGUID, sPlayerName, sPlayerPing)

    End Sub

    Private Sub Show_Hide_Player_Columns()
        'show or hide some of the data columns usaing the player
        'if the control is NOT checked then hide the appropriatly named column from the view
        'if we add more data columns make sure and add it to these select statements
        'only need to run this routine if the data grid has lines in it

        If dgPlayers.Columns.Count = 0 Then
            Exit Sub

        End If

        If chkPlayersGUID.Checked = False Then
            dgPlayers.Columns("GUID").Visible = False

        Else
            dgPlayers.Columns("GUID").Visible = True

        End If


        If chkPlayerFullDataRow.Checked = False Then
            dgPlayers.Columns("Full Data").Visible = False

        Else
            dgPlayers.Columns("Full Data").Visible = True

        End If


    End Sub

    Private Sub tmrProcessData_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProcessData.Tick

        ' Replies are queued in lstMessageQ and handled here on the UI thread, one call per tick
        ' while items remain.
        If lstMessageQ.Items.Count > 0 Then
            'lets look to see if we have a message in the queue that needs to be processed?
            Process_Rx_Data()

        End If

    End Sub

    Private Sub tmrPlayerAutoUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPlayerAutoUpdate.Tick
        'auto update the playerlist
        'check the number of slots on the server (sv_maxclients),
        'check the status and g_rconmax to read the number of players etc

        Socket_Send_Message("sv_maxclients")
        ' sv_maxclients is sent first here, while the manual refresh sends it last.
        Socket_Send_Message("status")
        Socket_Send_Message("g_rconmax") ' was g_rconamax, moved all mods to 1 dvar

    End Sub

    Private Sub chkAutoUpdatePlayerList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoUpdatePlayerList.CheckedChanged
        'turn on or off auto updates of the player list
        'set the timer control values like enabled and interval

        If chkPlayerAutoKickHighPing.Checked = True Then
            ' Turning auto update on or off re-arms the one-time clear of the average ping table
            ' when high-ping kick is checked.
            bPlayerAvgPingFirstRun = True

        Else
            bPlayerAvgPingFirstRun = False

        End If


        If chkAutoUpdatePlayerList.Checked = True Then

            ' The control holds seconds and the timer wants milliseconds, so 5 gives 5000. A value
            ' of 0 would give an interval of 0, which the Windows Forms timer rejects.
            tmrPlayerAutoUpdate.Interval = (nudAutoUpdatePlayerListFreq.Value * 1000)

            tmrPlayerAutoUpdate.Enabled = True

            ' Manual player actions stay disabled while the timer keeps refreshing the list, and
            ' they are enabled again only when auto update is turned off.
            cmdPlayerBan.Enabled = False
            cmdPlayerGetList.Enabled = False
            cmdPlayerKick.Enabled = False
            cmdPlayerKickAll.Enabled = False
            cmdPlayerTempBan.Enabled = False
            nudAutoUpdatePlayerListFreq.Enabled = False
            cmdPlayerSendMessage.Enabled = False

        Else
            tmrPlayerAutoUpdate.Enabled = False
            nudAutoUpdatePlayerListFreq.Enabled = True
            cmdPlayerBan.Enabled = True
            cmdPlayerGetList.Enabled = True
            cmdPlayerKick.Enabled = True
            cmdPlayerKickAll.Enabled = True
            cmdPlayerTempBan.Enabled = True
            nudAutoUpdatePlayerListFreq.Enabled = True
            cmdPlayerSendMessage.Enabled = True

        End If

    End Sub

    Private Sub gbPlayers_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbPlayers.Enter

    End Sub

    Private Sub chkPlayersGUID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersGUID.CheckedChanged
        'show or hide the player guid column
        Show_Hide_Player_Columns()

    End Sub

    Private Sub chkPlayerFullDataRow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerFullDataRow.CheckedChanged
        'show or hide the player full data row column
        Show_Hide_Player_Columns()

    End Sub

    Private Sub cmdPlayerSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerSave.Click
        'save all player data to disk as a debug
        '************************************************************************

        Dim x As Integer = 0
        Dim iRows As Integer = 0
        Dim y As Integer = 0
        Dim iCols As Integer = 8
        Dim sbLine As String = ""
        Dim sPlayerListFile As String = ""
        Dim oStreamWriter As System.IO.StreamWriter
        Dim oRow As DataGridViewRow
        Dim sHeaderLine As String = ""

        ' RowCount - 1 is the last row index; with no rows it is -1 and the method returns before
        ' any file is created.
        iRows = dgPlayers.RowCount - 1
        iCols = dgPlayers.ColumnCount - 1

        If iRows < 0 Then
            MsgBox("The are no players in the list.", MsgBoxStyle.Information, "RconMax(MW)")
            Exit Sub

        End If

        ' sMyDocMaxFolder is joined with no separator, so it must end with one. The 24-hour stamp
        ' gives each save a new file name that sorts in time order.
        sPlayerListFile = sMyDocMaxFolder & "player_list_" & Format(Now, "yyyy_MM_dd_HHmmss") & ".txt"

        'Create the file.
        oStreamWriter = System.IO.File.CreateText(sPlayerListFile)

        'Write a line of text to the file
        oStreamWriter.WriteLine("Total " & gbPlayers.Text & vbNewLine)

        sbLine = "num | score | ping | guid | name | lastmsg | address | qport | rate"

        'Write a second line of text to the file
        oStreamWriter.WriteLine(sbLine)

        sHeaderLine = "".ToString.PadRight(120, "-"c)
        oStreamWriter.WriteLine(sHeaderLine)
        sbLine = ""

        'now save the playerlist to a named text file so we can read it in later
        For y = 0 To iRows

            oRow = dgPlayers.Rows(y)

            ' Column 5 is the "Full Data" column; it is read even when hidden, because hiding a
            ' column leaves its cells in place.
            sbLine = oRow.Cells(5).Value.ToString
            oStreamWriter.WriteLine(sbLine)
            oStreamWriter.WriteLine(sHeaderLine)

            sbLine = ""

        Next

        oStreamWriter.Close()

        ' The file is closed before Notepad opens it so that all written lines are already on
        ' disk.
        Process.Start("notepad.exe", sPlayerListFile)

    End Sub

    Private Sub cmdPlayerKick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerKick.Click
        'Kick selected player.
        'Is there any rows selected on the player array?
        Dim iPlayerNumber As Integer = 0
        Dim oRow As DataGridViewRow
        Dim sPlayerName As String = ""
        Dim strYesNo As String = CStr(0)

        ' CurrentRow is Nothing when the grid is empty or nothing is selected, hence the early
        ' exit.
        oRow = dgPlayers.CurrentRow

        'nullcheck
        If oRow Is Nothing Then
            Exit Sub
        End If

        'Get player number from selected row
        iPlayerNumber = CInt(oRow.Cells(0).Value)

        'Get players name
        sPlayerName = oRow.Cells(1).Value

        ' With Option Strict Off the MsgBoxResult is stored as text and compared back with vbYes
        ' below; keep both sides of that comparison together.
        strYesNo = MsgBox("Kick player" & vbNewLine & vbNewLine & sPlayerName, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "RconMax(MW) - Kick Player")

        'if yes then..
        If strYesNo = vbYes Then
            Socket_Send_Message("clientkick " & iPlayerNumber)

        End If

        ' The list is requested again whether or not the operator answered Yes.
        cmdPlayerGetList_Click(Me, e)
        cmdPlayerGetList_Click(Me, e)

    End Sub

    Private Sub cmdPlayerTempBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerTempBan.Click
        'Temp Ban selected player.
        'Is there any rows selected on the player array?
        Dim iPlayerNumber As Integer = 0
        Dim oRow As DataGridViewRow
        Dim sPlayerName As String = ""
        Dim strYesNo As String = CStr(0)

        ' Same flow as kicking: the row's player number is sent with tempbanclient once the
        ' operator confirms.
        oRow = dgPlayers.CurrentRow

        'nullcheck
        If oRow Is Nothing Then
            Exit Sub
        End If

        'Get player number from selected row
        iPlayerNumber = CInt(oRow.Cells(0).Value)

        'Get players name
        sPlayerName = oRow.Cells(1).Value

        strYesNo = MsgBox("Temp Ban player" & vbNewLine & vbNewLine & sPlayerName, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "RconMax(MW) - Temp Ban Player")

        'if yes then..
        If strYesNo = vbYes Then
            Socket_Send_Message("tempbanclient " & iPlayerNumber)

        End If

        cmdPlayerGetList_Click(Me, e)
        cmdPlayerGetList_Click(Me, e)

    End Sub

    Private Sub cmdPlayerBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerBan.Click
        'Ban selected player.
        'Is there any rows selected on the player array?
        Dim iPlayerNumber As Integer = 0
        Dim oRow As DataGridViewRow
        Dim sPlayerName As String = ""
        Dim strYesNo As String = CStr(0)

        ' Same flow as kicking: the row's player number is sent with banclient once the operator
        ' confirms.
        oRow = dgPlayers.CurrentRow

        'nullcheck
        If oRow Is Nothing Then
            Exit Sub
        End If

        'Get player number from selected row
        iPlayerNumber = CInt(oRow.Cells(0).Value)

        'Get players name
        sPlayerName = oRow.Cells(1).Value

        strYesNo = MsgBox("Ban player" & vbNewLine & vbNewLine & sPlayerName, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "RconMax(MW) - Ban Player")

        'if yes then..
        If strYesNo = vbYes Then
            Socket_Send_Message("banclient " & iPlayerNumber)

        End If

        cmdPlayerGetList_Click(Me, e)
        cmdPlayerGetList_Click(Me, e)

    End Sub

    Private Sub cmdPlayerKickAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerKickAll.Click
        'Console command reference
        'http://www.symthic.com/mw2-console-commands-reference.php 
        Dim s As String = MsgBox("Are you sure you want to" & vbNewLine & "kick ALL players from the server?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "RconMax(MW) - Kick ALL Players")

        'if yes then..
        If s = vbYes Then
            ' Only sent on Yes, and only then is the list requested again.
            Socket_Send_Message("kick all")

            cmdPlayerGetList_Click(Me, e)
            cmdPlayerGetList_Click(Me, e)

        End If

    End Sub

    Private Sub cmdPlayerMsg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg1.Click
        'move the player message to the text windows, we could then send always when the user types it in.....
        txtPlayerMessageText.Text = sPlayerMsg(0, 1)

    End Sub

    Private Sub cmdPlayerMsg2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg2.Click
        'move the player message to the text windows, we could then send always when the user types it in.....
        txtPlayerMessageText.Text = sPlayerMsg(1, 1)

    End Sub

    Private Sub cmdPlayerMsg3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg3.Click
        'move the player message to the text windows, we could then send always when the user types it in.....
        txtPlayerMessageText.Text = sPlayerMsg(2, 1)

    End Sub

    Private Sub cmdPlayerMsg4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg4.Click
        'move the player message to the text windows, we could then send always when the user types it in.....
        txtPlayerMessageText.Text = sPlayerMsg(3, 1)

    End Sub

    Private Sub cmdPlayerMsg5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg5.Click
        'move the player message to the text windows, we could then send always when the user types it in.....
        txtPlayerMessageText.Text = sPlayerMsg(4, 1)

    End Sub

    Private Sub cmdPlayerMsg6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg6.Click
        'move the player message to the text windows, we could then send always when the user types it in.....
        txtPlayerMessageText.Text = sPlayerMsg(5, 1)

    End Sub

    Private Sub cmdPlayerMsg7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg7.Click
        'move the player message to the text windows, we could then send always when the user types it in.....
        txtPlayerMessageText.Text = sPlayerMsg(6, 1)

    End Sub

    Private Sub cmdPlayerMsg8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerMsg8.Click
        'move the player message to the text windows, we could then send always when the user types it in.....
        txtPlayerMessageText.Text = sPlayerMsg(7, 1)

    End Sub



	''' <summary>
	''' Sends only the settings whose flag was raised by an edit. Each flag is cleared once its
	''' command is sent, so a second click resends nothing until the box is edited again.
	''' </summary>
	Private Sub cmdGameTypeSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTypeSend.Click
		' The game type goes out before the restart so that the restart loads the new type. If no
		' mode button is checked, only map_restart is sent.
		If Dc.GameTyeGameMode = True Then
			If rbGameModeFreeForAll.Checked = True Then
				Socket_Send_Message("g_gametype dm")
			ElseIf rbGameModeDomination.Checked = True Then
				Socket_Send_Message("g_gametype dom")
			ElseIf rbGameModeHeadQuarters.Checked = True Then
				Socket_Send_Message("g_gametype koth")
			ElseIf rbGameModeSabotage.Checked = True Then
				Socket_Send_Message("g_gametype sab")
			ElseIf rbGameModeSearchAndDestroy.Checked = True Then
				Socket_Send_Message("g_gametype sd")
			ElseIf rbGameModeWar.Checked = True Then
				Socket_Send_Message("g_gametype war")
			End If
			' The flag is cleared ahead of the restart command. The settings below are sent after
			' map_restart, not before it.
			Dc.GameTyeGameMode = False
			Socket_Send_Message("map_restart")
		End If
		If Dc.GameTypeDmScoreLimit = True Then
			' The box text is appended as it stands. The KeyPress filter limits typed input to
			' digits, but an emptied box sends the command with no value.
			Socket_Send_Message("scr_dm_scorelimit " & txtGameModeDmScoreLimit.Text)
			' The normal colour marks the value as sent, undoing the change colour set on
			' KeyPress.
			txtGameModeDmScoreLimit.BackColor = MyBackColour
			Dc.GameTypeDmScoreLimit = False
		End If
		If Dc.GameTypeDmTimeLimit = True Then
			Socket_Send_Message("scr_dm_timelimit " & txtGameModeDmTimeLimit.Text)
			txtGameModeDmTimeLimit.BackColor = MyBackColour
			Dc.GameTypeDmTimeLimit = False
		End If
		If Dc.GameTypeDomScoreLimit = True Then
			Socket_Send_Message("scr_dom_scorelimit " & txtGameModeDomScoreLimit.Text)
			txtGameModeDomScoreLimit.BackColor = MyBackColour
			Dc.GameTypeDomScoreLimit = False
		End If
		If Dc.GameTypeDomTimeLimit = True Then
			Socket_Send_Message("scr_dom_timelimit " & txtGameModeDomTimeLimit.Text)
			txtGameModeDomTimeLimit.BackColor = MyBackColour
			Dc.GameTypeDomTimeLimit = False
		End If
		If Dc.GameTypeWarScoreLimit = True Then
			Socket_Send_Message("scr_war_scorelimit " & txtGameModeWarScoreLimit.Text)
			txtGameModeWarScoreLimit.BackColor = MyBackColour
			Dc.GameTypeWarScoreLimit = False
		End If
		If Dc.GameTypeWarTimeLimit = True Then
			Socket_Send_Message("scr_war_timelimit " & txtGameModeWarTimeLimit.Text)
			txtGameModeWarTimeLimit.BackColor = MyBackColour
			Dc.GameTypeWarTimeLimit = False
		End If
		If Dc.GameTypeSdScoreLimit = True Then
			Socket_Send_Message("scr_sd_scorelimit " & txtGameModeSdScoreLimit.Text)
			txtGameModeSdScoreLimit.BackColor = MyBackColour
			Dc.GameTypeSdScoreLimit = False
		End If
		If Dc.GameTypeSdTimeLimit = True Then
			Socket_Send_Message("scr_sd_timelimit " & txtGameModeSdTimeLimit.Text)
			txtGameModeSdTimeLimit.BackColor = MyBackColour
			Dc.GameTypeSdTimeLimit = False
		End If
		If Dc.GameTypeSdRoundSwitch = True Then
			Socket_Send_Message("scr_sd_roundswitch " & txtGameModeSdRoundSwitch.Text)
			txtGameModeSdRoundSwitch.BackColor = MyBackColour
			Dc.GameTypeSdRoundSwitch = False
		End If
		If Dc.GameTypeSdBombTimer = True Then
			Socket_Send_Message("scr_sd_bombtimer " & txtGameModeSdBombTimer.Text)
			txtGameModeSdBombTimer.BackColor = MyBackColour
			Dc.GameTypeSdBombTimer = False
		End If
		If Dc.GameTypeSdPlantTime = True Then
			Socket_Send_Message("scr_sd_planttime " & txtGameModeSdPlantTime.Text)
			txtGameModeSdPlantTime.BackColor = MyBackColour
			Dc.GameTypeSdPlantTime = False
		End If
		If Dc.GameTypeSdDefuseTime = True Then
			Socket_Send_Message("scr_sd_defusetime " & txtGameModeSdDefuseTime.Text)
			txtGameModeSdDefuseTime.BackColor = MyBackColour
			Dc.GameTypeSdDefuseTime = False
		End If
		If Dc.GameTypeSdMultiBomb = True Then
			' An unchecked box sends 0 and a checked box sends 1.
			If chkGameModeSdMultiBomb.Checked = False Then
				Socket_Send_Message("scr_sd_multibomb 0")
			Else
				Socket_Send_Message("scr_sd_multibomb 1")
			End If
			Dc.GameTypeSdMultiBomb = False
		End If
		If Dc.GameTypeSabScoreLimit = True Then
			Socket_Send_Message("scr_sab_scorelimit " & txtGameModeSabScoreLimit.Text)
			txtGameModeSabScoreLimit.BackColor = MyBackColour
			Dc.GameTypeSabScoreLimit = False
		End If
		If Dc.GameTypeSabTimeLimit = True Then
			Socket_Send_Message("scr_sab_timelimit " & txtGameModeSabTimeLimit.Text)
			txtGameModeSabTimeLimit.BackColor = MyBackColour
			Dc.GameTypeSabTimeLimit = False
		End If
		If Dc.GameTypeSabRoundSwitch = True Then
			Socket_Send_Message("scr_sab_roundswitch " & txtGameModeSabRoundSwitch.Text)
			txtGameModeSabRoundSwitch.BackColor = MyBackColour
			Dc.GameTypeSabRoundSwitch = False
		End If
		If Dc.GameTypeSabBombTimer = True Then
			Socket_Send_Message("scr_sab_bombtimer " & txtGameModeSabBombTimer.Text)
			txtGameModeSabBombTimer.BackColor = MyBackColour
			Dc.GameTypeSabBombTimer = False
		End If
		If Dc.GameTypeSabPlantTime = True Then
			Socket_Send_Message("scr_sab_planttime " & txtGameModeSabPlantTime.Text)
			txtGameModeSabPlantTime.BackColor = MyBackColour
			Dc.GameTypeSabPlantTime = False
		End If
		If Dc.GameTypeSabDefuseTime = True Then
			Socket_Send_Message("scr_sab_defusetime " & txtGameModeSabDefuseTime.Text)
			txtGameModeSabDefuseTime.BackColor = MyBackColour
			Dc.GameTypeSabDefuseTime = False
		End If
		If Dc.GameTypeSabHotPotato = True Then
			Socket_Send_Message("scr_sab_hotpotato " & txtGameModeSabHotPotato.Text)
			txtGameModeSabHotPotato.BackColor = MyBackColour
			Dc.GameTypeSabHotPotato = False
		End If
		If Dc.GameTypeKothScoreLimit = True Then
			Socket_Send_Message("scr_koth_scorelimit " & txtGameModeKothScoreLimit.Text)
			txtGameModeKothScoreLimit.BackColor = MyBackColour
			Dc.GameTypeKothScoreLimit = False
		End If
		If Dc.GameTypeKothTimeLimit = True Then
			Socket_Send_Message("scr_koth_timelimit " & txtGameModeKothTimeLimit.Text)
			txtGameModeKothTimeLimit.BackColor = MyBackColour
			Dc.GameTypeKothTimeLimit = False
		End If
		If Dc.GameTypeKothAutoDestroyTime = True Then
			Socket_Send_Message("koth_autodestroytime " & txtGameModeKothAutoDestroyTime.Text)
			txtGameModeKothAutoDestroyTime.BackColor = MyBackColour
			Dc.GameTypeKothAutoDestroyTime = False
		End If
		If Dc.GameTypeKothKothMode = True Then
			' The match is exact and case-sensitive. Any text other than "Classic" sends mode 1.
			If cbGameTypeKothKothMode.Text = "Classic" Then
				Socket_Send_Message("koth_kothmode 0")
			Else
				Socket_Send_Message("koth_kothmode 1")
			End If
			Dc.GameTypeKothKothMode = False
		End If
		If Dc.GameTypeKothSpawnTime = True Then
			Socket_Send_Message("koth_spawntime " & txtGameModeKothSpawnTime.Text)
			txtGameModeKothSpawnTime.BackColor = MyBackColour
			Dc.GameTypeKothSpawnTime = False
		End If

		If Dc.GameTypeDmSpawnDelay = True Then
			Socket_Send_Message("scr_dm_playerrespawndelay " & txtGameModeDmSpawnDelay.Text)
			txtGameModeDmSpawnDelay.BackColor = MyBackColour
			Dc.GameTypeDmSpawnDelay = False
		End If
		If Dc.GameTypeWarSpawnDelay = True Then
			Socket_Send_Message("scr_war_playerrespawndelay " & txtGameModeWarSpawnDelay.Text)
			txtGameModeWarSpawnDelay.BackColor = MyBackColour
			Dc.GameTypeWarSpawnDelay = False
		End If
		If Dc.GameTypeDomSpawnDelay = True Then
			Socket_Send_Message("scr_dom_playerrespawndelay " & txtGameModeDomSpawnDelay.Text)
			txtGameModeDomSpawnDelay.BackColor = MyBackColour
			Dc.GameTypeDomSpawnDelay = False
		End If
		If Dc.GameTypeSabSpawnDelay = True Then
			Socket_Send_Message("scr_sab_playerrespawndelay " & txtGameModeSabSpawnDelay.Text)
			txtGameModeSabSpawnDelay.BackColor = MyBackColour
			Dc.GameTypeSabSpawnDelay = False
		End If
		If Dc.GameTypeSdSpawnDelay = True Then
			Socket_Send_Message("scr_sd_playerrespawndelay " & txtGameModeSdSpawnDelay.Text)
			txtGameModeSdSpawnDelay.BackColor = MyBackColour
			Dc.GameTypeSdSpawnDelay = False
		End If
		If Dc.GameTypeSdNumberLives = True Then
			Socket_Send_Message("scr_sd_numlives " & txtGameModeSdNumberLives.Text)
			txtGameModeSdNumberLives.BackColor = MyBackColour
			Dc.GameTypeSdNumberLives = False
		End If

		If Dc.GameTypeKothCaptureTime = True Then
			Socket_Send_Message("koth_capturetime " & txtGameModeKothCaptureTime.Text)
			txtGameModeKothCaptureTime.BackColor = MyBackColour
			Dc.GameTypeKothCaptureTime = False
		End If
		If Dc.GameTypeKothDestroyTime = True Then
			Socket_Send_Message("koth_destroytime " & txtGameModeKothDestroyTime.Text)
			txtGameModeKothDestroyTime.BackColor = MyBackColour
			Dc.GameTypeKothDestroyTime = False
		End If
		If Dc.GameTypeKothSpawnDelay = True Then
			Socket_Send_Message("koth_spawnDelay " & txtGameModeKothSpawnDelay.Text)
			txtGameModeKothSpawnDelay.BackColor = MyBackColour
			Dc.GameTypeKothSpawnDelay = False
		End If
		If Dc.GameTypeKothDelayPlayer = True Then
			Socket_Send_Message("koth_delayPlayer " & txtGameModeKothDelayPlayer.Text)
			txtGameModeKothDelayPlayer.BackColor = MyBackColour
			Dc.GameTypeKothDelayPlayer = False
		End If
	End Sub

	''' <summary>
	''' Copies the checkbox state into bAdminMessages on every change, so the flag always tracks the
	''' box.
	''' </summary>
	Private Sub chkSystemAdminMessagesUse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSystemAdminMessagesUse.CheckedChanged
		If chkSystemAdminMessagesUse.Checked = True Then
			bAdminMessages = True
		Else
			bAdminMessages = False
		End If
	End Sub

	''' <summary>
	''' Runs on every tick to redraw the connection state. Any value of iAmConnected other than 1 is
	''' treated as disconnected.
	''' </summary>
	Private Sub tmrMaxTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMaxTime.Tick
		If iAmConnected <> 1 Then
			Me.Text = "RconMax(MW)"
			pbConnected.Image = My.Resources.landisconnect
			cmdConnect.Enabled = True
			cmdDeleteServer.Enabled = True
			cmdAddServer.Enabled = True
			cmdServerSave.Enabled = True
			txtConnectServerIP.Enabled = True
			txtConnectServerPort.Enabled = True
			txtConnectRconPassword.Enabled = True
			' The automatic features are switched off while disconnected. They stay off until
			' checked again.
			chkAutoUpdatePlayerList.Checked = False
			chkPlayerAutoKick999.Checked = False
			chkPlayerAutoKickHighPing.Checked = False
			chkMessagesAutoSend.Checked = False
			' The balloon shows only while bShowBallonTip is set, and clearing it here stops later
			' ticks from repeating the same notice.
			If bShowBallonTip = True Then
				' 5000 is the balloon timeout in milliseconds.
				NotifyMax.ShowBalloonTip(5000, "RconMax(MW)", "Not connected", ToolTipIcon.Info)
				NotifyMax.Text = "RconMax(MW)"
				bShowBallonTip = False
			End If
		Else
			' Server address, port, password and the server list buttons are disabled while
			' connected. This stops the target from being edited during a live session.
			pbConnected.Image = My.Resources.internetconnection
			cmdConnect.Enabled = False
			cmdDeleteServer.Enabled = False
			cmdAddServer.Enabled = False
			cmdServerSave.Enabled = False
			txtConnectServerIP.Enabled = False
			txtConnectServerPort.Enabled = False
			txtConnectRconPassword.Enabled = False
			' The time since cmdConnect_Click set dConnectTime, in the label's own form.
			Dim tsDuration As TimeSpan = Now.Subtract(dConnectTime)
			ssDuration.Text = tsDuration.Days & "d " & tsDuration.Hours & "h " & tsDuration.Minutes & "m " & tsDuration.Seconds & "s"
			If bShowBallonTip = True Then
				' The tray text and balloon include the address and port being used.
				NotifyMax.ShowBalloonTip(5000, "RconMax(MW)", "Connected " & sServerIP & ":" & sServerPort, ToolTipIcon.Info)
				NotifyMax.Text = "RconMax(MW) " & sServerIP & ":" & sServerPort
				bShowBallonTip = False
			End If
		End If
		' The format gives a two-digit day, the month name for the current culture, the four-digit
		' year and a 24-hour time with seconds.
		ssTime.Text = Format(Now, "dd MMM yyyy HH:mm:ss")
	End Sub

	''' <summary>
	''' Only digits and backspace reach the box, and each one raises the send flag and shows the
	''' change colour. Any other character is swallowed. Backspace raises the flag even on an empty
	''' box. The Delete key raises no KeyPress, so it leaves the flag as it was.
	''' </summary>
	Private Sub txtGameModeDmTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmTimeLimit.KeyPress
		Select Case e.KeyChar
			Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, vbBack
				Dc.GameTypeDmTimeLimit = True
				txtGameModeDmTimeLimit.BackColor = MyBackColourDataChange
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Same digit-only filter and send flag as the DM time limit box.
	''' </summary>
	Private Sub txtGameModeDmScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmScoreLimit.KeyPress
		Select Case e.KeyChar
			Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, vbBack
				Dc.GameTypeDmScoreLimit = True
				txtGameModeDmScoreLimit.BackColor = MyBackColourDataChange
			Case Else
				e.Handled = True
		End Select
	End Sub
End Class
