Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Net.Sockets
Imports System.Diagnostics
Imports System.Windows.Forms

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form
#Region "Form Related Routines"

    Private Sub Set_Up_Form_Controls()

        'set up the colours on the form
        tmrAdvert.Interval = iAdvertFrequency * 1000

        ssProgress.ForeColor = Color.LawnGreen
        ' Maximum is set before Value so that Value 1 always falls inside the range.
        ssProgress.Maximum = 1
        ssProgress.Value = 1
        ssWebAddress.Text = "ExampleSite"
        ssVersion.Text = "Ver: " & sAppVer
        ssTime.Text = Format(Now, "ddd MMM yyyy hh:mm:ss")

        ssSponsor1.Text = sSponsor1Text
        ssSponsor2.Text = sSponsor2Text
        ssSponsor3.Text = sSponsor3Text

        lstConnectServers.BackColor = MyBackColour
        txtConnectServerName.BackColor = MyBackColour
        txtConnectServerIP.BackColor = MyBackColour
        txtConnectServerPort.BackColor = MyBackColour
        txtConnectRconPassword.BackColor = MyBackColour
        txtManualMessageResponse.BackColor = MyBackColour
        txtManualMessageResponse.Text = ""

        txtServerHostName.Text = ""
        txtServerHostName.BackColor = MyBackColour

        txtServerPassword.Text = ""
        txtServerPassword.BackColor = MyBackColour

        txtServerMaps.Text = ""
        txtServerMaps.BackColor = MyBackColour

        txtServerAdmin.Text = ""
        txtServerAdmin.BackColor = MyBackColour

        txtServerWebsite.Text = ""
        txtServerWebsite.BackColor = MyBackColour

        txtServerEmail.Text = ""
        txtServerEmail.BackColor = MyBackColour

        txtServerLocation.Text = ""
        txtServerLocation.BackColor = MyBackColour

        txtServerPrivateClientPassword.Text = ""
        txtServerPrivateClientPassword.BackColor = MyBackColour

        txtServerMinPing.Text = ""
        txtServerMinPing.BackColor = MyBackColour

        txtServerMaxPing.Text = ""
        txtServerMaxPing.BackColor = MyBackColour

        txtServerMaxRate.Text = ""
        txtServerMaxRate.BackColor = MyBackColour

        txtServerMaxClients.Text = ""
        txtServerMaxClients.BackColor = MyBackColour

        txtServerPrivateClients.Text = ""
        txtServerPrivateClients.BackColor = MyBackColour

        txtServerTempBanDuration.Text = ""
        txtServerTempBanDuration.BackColor = MyBackColour

        txtSendCommand.Text = ""
        txtSendCommand.BackColor = MyBackColour

        txtServerGameName.Text = ""
        txtServerGameName.BackColor = MyBackColour

        txtServerShortVersion.Text = ""
        txtServerShortVersion.BackColor = MyBackColour

        txtServerGameType.Text = ""
        txtServerGameType.BackColor = MyBackColour

        txtServerMapName.Text = ""
        txtServerMapName.BackColor = MyBackColour

        txtServerPublicClients.Text = ""
        txtServerPublicClients.BackColor = MyBackColour

        txtServerProtocol.Text = ""
        txtServerProtocol.BackColor = MyBackColour

        txtServerReconnectLimit.Text = ""
        txtServerReconnectLimit.BackColor = MyBackColour

        chkServerAntilag.Checked = False

        chkServerPure.Checked = False

        chkServerPunkBuster.Checked = False

        chkServerFloodProtect.Checked = False

        chkServerAllowAnonymous.Checked = False

        chkServerDissableClientConsole.Checked = False

        chkServerCompassShowenEmies.Checked = False

        chkServerVotingAllow.Checked = False

        chkServerKillCam.Checked = False

        chkServerTeamBalance.Checked = False

        chkServerVoice.Checked = False

        cbServerVoiceQuallity.Text = "0"
        cbServerVoiceQuallity.BackColor = MyBackColour

        txtServerTimeOut.Text = ""
        txtServerTimeOut.BackColor = MyBackColour

        txtServerConnectionTimeOut.Text = ""
        txtServerConnectionTimeOut.BackColor = MyBackColour

        rbServerFriendlyFireOff.Checked = False

        rbServerFriendlyFireReflective.Checked = False

        rbServerFriendlyFireShared.Checked = False

        rbServerFriendlyNormal.Checked = False

        rbServerSpectateOff.Checked = False

        rbServerSpectateTeam.Checked = False

        rbServerSpectateFree.Checked = False

        chkServerHardPoints.Checked = False

        chkServerAllowArtillery.Checked = False

        chkServerAllowHelicopter.Checked = False

        chkServerAllowUav.Checked = False

        chkServerHardcore.Checked = False

        chkServerOldSchool.Checked = False

        chkServerPerks.Checked = False

        chkServerHeadShotsOnly.Checked = False

        chkServerForceUav.Checked = False

        txtMapRotation.Text = ""
        txtMapRotation.BackColor = MyBackColour

        'Get maps to use and save to seperate listbox
        lstMaps.BackColor = MyBackColour

        rbMapRotationDm.Checked = False

        rbMapRotationDom.Checked = False

        rbMapRotationKoth.Checked = False

        rbMapRotationSab.Checked = False

        rbMapRotationWar.Checked = True

        rbMapRotationSd.Checked = True

        rbMapsLuckyDip20.Checked = True

        chkMapsLuckDipWar.Checked = False

        chkMapsLuckyDipDomination.Checked = False

        chkMapsLuckyDipFreeForAll.Checked = False

        chkMapsLuckyDipHeadQuaters.Checked = True

        chkMapsLuckyDipSabotage.Checked = False

        chkMapsLuckyDipSearchAndDestroy.Checked = True

        chkAutoUpdatePlayerList.Checked = False

        chkPlayerNameNoColour.Checked = True

        chkPlayersGUID.Checked = False

        chkPlayerFullDataRow.Checked = False

        chkPlayerAutoKick999.Checked = False

        chkPlayerAutoKickHighPing.Checked = False

        txtPlayerMessageText.Text = ""
        txtPlayerMessageText.BackColor = MyBackColour

        nudAutoUpdatePlayerListFreq.BackColor = MyBackColour
        nudPlayerAutoKick999Trys.BackColor = MyBackColour
        nudplayerAutoKickHighPingTrys.BackColor = MyBackColour
        nudPlayerHighPing.BackColor = MyBackColour

        rbGameModeDomination.Checked = False

        rbGameModeFreeForAll.Checked = False

        rbGameModeHeadQuarters.Checked = False

        rbGameModeSabotage.Checked = False

        rbGameModeSearchAndDestroy.Checked = False

        rbGameModeWar.Checked = False

        txtGameModeDmScoreLimit.Text = ""
        txtGameModeDmScoreLimit.BackColor = MyBackColour

        txtGameModeDmTimeLimit.Text = ""
        txtGameModeDmTimeLimit.BackColor = MyBackColour

        txtGameModeDomScoreLimit.Text = ""
        txtGameModeDomScoreLimit.BackColor = MyBackColour

        txtGameModeDomTimeLimit.Text = ""
        txtGameModeDomTimeLimit.BackColor = MyBackColour

        txtGameModeWarScoreLimit.Text = ""
        txtGameModeWarScoreLimit.BackColor = MyBackColour

        txtGameModeWarTimeLimit.Text = ""
        txtGameModeWarTimeLimit.BackColor = MyBackColour

        txtGameModeSabBombTimer.Text = ""
        txtGameModeSabBombTimer.BackColor = MyBackColour

        txtGameModeSabDefuseTime.Text = ""
        txtGameModeSabDefuseTime.BackColor = MyBackColour

        txtGameModeSabHotPotato.Text = ""
        txtGameModeSabHotPotato.BackColor = MyBackColour

        txtGameModeSabPlantTime.Text = ""
        txtGameModeSabPlantTime.BackColor = MyBackColour

        txtGameModeSabRoundSwitch.Text = ""
        txtGameModeSabRoundSwitch.BackColor = MyBackColour

        txtGameModeSabScoreLimit.Text = ""
        txtGameModeSabScoreLimit.BackColor = MyBackColour

        txtGameModeSabTimeLimit.Text = ""
        txtGameModeSabTimeLimit.BackColor = MyBackColour

        txtGameModeSdBombTimer.Text = ""
        txtGameModeSdBombTimer.BackColor = MyBackColour

        txtGameModeSdDefuseTime.Text = ""
        txtGameModeSdDefuseTime.BackColor = MyBackColour

        chkGameModeSdMultiBomb.Checked = False

        txtGameModeSdPlantTime.Text = ""
        txtGameModeSdPlantTime.BackColor = MyBackColour

        txtGameModeSdRoundSwitch.Text = ""
        txtGameModeSdRoundSwitch.BackColor = MyBackColour

        txtGameModeSdScoreLimit.Text = ""
        txtGameModeSdScoreLimit.BackColor = MyBackColour

        txtGameModeSdTimeLimit.Text = ""
        txtGameModeSdTimeLimit.BackColor = MyBackColour

        txtGameModeKothAutoDestroyTime.Text = ""
        txtGameModeKothAutoDestroyTime.BackColor = MyBackColour

        cbGameTypeKothKothMode.Text = ""
        cbGameTypeKothKothMode.BackColor = MyBackColour

        txtGameModeKothScoreLimit.Text = ""
        txtGameModeKothScoreLimit.BackColor = MyBackColour

        txtGameModeKothSpawnTime.Text = ""
        txtGameModeKothSpawnTime.BackColor = MyBackColour

        txtGameModeKothTimeLimit.Text = ""
        txtGameModeKothTimeLimit.BackColor = MyBackColour

        txtGameModeDmSpawnDelay.Text = ""
        txtGameModeDmSpawnDelay.BackColor = MyBackColour

        txtGameModeDomSpawnDelay.Text = ""
        txtGameModeDomSpawnDelay.BackColor = MyBackColour

        txtGameModeSabSpawnDelay.Text = ""
        txtGameModeSabSpawnDelay.BackColor = MyBackColour

        txtGameModeWarSpawnDelay.Text = ""
        txtGameModeWarSpawnDelay.BackColor = MyBackColour

        txtGameModeSdSpawnDelay.Text = ""
        txtGameModeSdSpawnDelay.BackColor = MyBackColour

        txtGameModeSdNumberLives.Text = ""
        txtGameModeSdNumberLives.BackColor = MyBackColour

        lstMessagesGroups.BackColor = MyBackColour

        lstMessagesMessage.BackColor = MyBackColour

        txtMessageAutoFrequency.BackColor = MyBackColour

        txtMessagesGroupNew.BackColor = MyBackColour

        txtMessagesNewEdit.BackColor = MyBackColour

        txtMessagesQuickMessage.BackColor = MyBackColour

        txtUpdates.BackColor = MyBackColour
        'End of Server Updates Tab

        txtSystemPassword.BackColor = MyBackColour

        lstAdminMessages.BackColor = MyBackColour
        'End of System Tab

        lstMessageQ.BackColor = MyBackColour

    End Sub

#End Region


    Private Sub menuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExit.Click

        'Terminate connection to server
        Socket_Close_Connection()

        Application.Exit()


    End Sub

    Private Sub lstConnectServers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConnectServers.SelectedIndexChanged
        'retrieve the servers details from the servers table
        Get_Server_Info(lstConnectServers.SelectedItem)
    End Sub

    Private Sub cmdDeleteServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteServer.Click

        'the current selected index is still its server name from the connect servers list box at the bottom of the window
        Dim sReply As String = Delete_Server_Data(lstConnectServers.SelectedItem)

        If sReply = "OK" Then
            MsgBox("Server deleted OK.", MsgBoxStyle.Information, "RconMax(MW)")
        End If

        ' The server list is reloaded whatever the delete returned, so the list box always matches
        ' the stored servers.
        Get_Server_List()

    End Sub

    Private Sub cmdServerSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerSave.Click

        Dim sReply As String = ""

        'just save a minumum server record, name, ip address, port, rcon password
        'more server settings get done later on when connected
        'save these to the database
        sReply = Save_Server_Data(txtConnectServerName.Text, _
                                  txtConnectServerIP.Text, _
                                  txtConnectServerPort.Text, _
                                  txtConnectRconPassword.Text)

    End Sub

    Private Sub cmdAddServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddServer.Click
        'show the add server screen
        frmAddServer.ShowDialog()
    End Sub

    Private Sub cmdPlayerGetList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerGetList.Click
        'read the current data for status, g_rconmax and sv_maxclients

        'set the progress bar so we can see that it is running
        '=========================================================================
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' Value is set to 0 before the range changes and Maximum is 3 to match the three
        ' increments below; a fourth step would need Maximum raised, or Value += 1 would go past
        ' the range and throw.
        ssProgress.Maximum = 3   'we will check 3 things

        'check 1 - get status 
        '=========================================================================
        ssProgress.Value += 1
        Socket_Send_Message("status")

        'check 2 - check player data
        '=========================================================================
        ssProgress.Value += 1
        Socket_Send_Message("g_rconmax") ' was g_rconamax, moved all mods to 1 dvar

        'check 3 - check maximum players allowd on this server
        '=========================================================================
        ssProgress.Value += 1
        Socket_Send_Message("sv_maxclients")

        'set the progress bar back to zero
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ' Value ends at Maximum (3), so the bar is shown full in green once the commands have been
        ' sent.
        ssProgress.Value = ssProgress.Maximum

    End Sub

    Private Sub tmrPlayerList_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPlayerList.Tick

        If bPlayerDataReadyToProcess = True Then
            'process the new data recieved from the server.
            Call ProcessPlayerData()
            ' The flag is cleared even when processing failed, because ProcessPlayerData handles
            ' its own errors; the same data is not processed again until the flag is set once
            ' more.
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

        Dim sRawPlayerRow As String = ""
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
            sRawPlayerRow = Format(Trim(RawPlayerArray.GetValue(i)))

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
                            sRawPlayerRow = sRawPlayerRow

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

End Class
