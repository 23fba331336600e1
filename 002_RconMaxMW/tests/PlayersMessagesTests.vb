Imports System.Reflection
Imports Xunit
Imports RconMaxMW

''' <summary>
''' The Players and Messages tabs against the game server stand-in: the player list, kick and bans,
''' the saved list, canned and quick messages, message groups, auto messages, the advert and the
''' admin name. Players a test kicks or bans are its own, joined on the stand-in's console.
''' </summary>
<Collection("Program")>
Public Class PlayersMessagesTests

    ''' <summary>The commands the stand-in got after the given log length.</summary>
    Private Shared Function Sent(ByVal iFrom As Integer) As List(Of String)
        ' Lines after the mark that hold " rcon: ", with the text after that marker (7 characters)
        ' kept, e.g. "... rcon: status" gives "status".
        Return Harness.ServerLog().Substring(iFrom).Split(ControlChars.Lf) _
            .Where(Function(l) l.Contains(" rcon: ")) _
            .Select(Function(l) l.Substring(l.IndexOf(" rcon: ") + 7)).ToList()
    End Function

    ''' <summary>
    ''' The log's length, used as a mark so Sent returns only later commands.
    ''' </summary>
    Private Shared Function LogLength() As Integer
        Return Harness.ServerLog().Length
    End Function

    ''' <summary>Raises a protected On... method of a control or timer, as Windows does.</summary>
    Private Shared Sub Raise(ByVal o As Object, ByVal sMethod As String, ByVal e As EventArgs)
        ' Finds a non-public instance method by name and calls it with the one event-args
        ' argument.
        o.GetType().GetMethod(sMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o, {e})
    End Sub

    ''' <summary>The grid row of a client number, or Nothing.</summary>
    Private Shared Function PlayerRow(ByVal f As frmRconMax, ByVal sNum As String) As DataGridViewRow
        ' Compares the Num cell as a string; Nothing when no row has that client number.
        Return f.dgPlayers.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells("Num").Value) = sNum)
    End Function

    ''' <summary>The main form, connected to the stand-in (connecting only when it isn't).</summary>
    Private Shared Function Online() As frmRconMax
        ' Connects only when not already connected, so tests can run in any order.
        If modGlobal.iAmConnected = 1 Then Return Harness.Main()
        Return Harness.Connect()
    End Function

    ''' <summary>
    ''' Shows the Players tab and gets the list until the test's condition holds, asking again (up to
    ''' iTries times) while the stand-in may still be taking in players joined just before.
    ''' </summary>
    Private Shared Function PlayersShown(ByVal oCondition As Func(Of frmRconMax, Boolean), Optional ByVal iTries As Integer = 3) As frmRconMax
        Dim f = Online()
        ' The list is got on the Players tab.
        f.tbMAX.SelectedTab = f.tpPlayers
        For n As Integer = 1 To iTries
            Harness.Click(f.cmdPlayerGetList)
            ' Each try asks for the list and waits 2 s; the last try waits 5 s. With the default 3
            ' tries, that is at most 9 s.
            If Harness.PumpUntil(Function() oCondition(f), If(n = iTries, 5000, 2000)) Then Return f
        Next
        ' An xUnit failure, so the test fails with this text instead of asserting on a stale grid.
        Throw New Xunit.Sdk.XunitException("The player list never showed what the test waited for.")
    End Function

    ''' <summary>One value read from the data file through a connection of its own, as a new start reads it.</summary>
    Private Shared Function DbValue(ByVal sSql As String, ParamArray aValues As Object()) As Object
        ' A connection of its own to the data file in the documents folder, so reads don't depend
        ' on the program's open connection.
        Dim oConnection As New Global.RconMaxMW.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & modGlobal.sMyDocMaxFolder & "rconmaxmw0030.max")
        oConnection.Open()
        Try
            Dim oCommand As New Global.RconMaxMW.OleDb.OleDbCommand(sSql, oConnection)
            For i As Integer = 0 To aValues.Length - 1
                ' Parameters are named @p0, @p1 and so on, in the order passed.
                oCommand.Parameters.AddWithValue("@p" & i, aValues(i))
            Next
            ' First column of the first row.
            Return oCommand.ExecuteScalar()
        Finally
            ' Closed even when the query throws.
            oConnection.Close()
        End Try
    End Function

    ''' <summary>The messages of a group in the data file, in their order, joined by "|".</summary>
    Private Shared Function DbMessages(ByVal sGroup As String) As String
        ' The inner query orders by Position, and GROUP_CONCAT joins the texts with "|". COALESCE
        ' gives "" for a group with no messages.
        Return CStr(DbValue("SELECT COALESCE(GROUP_CONCAT(MessageText, '|'), '') FROM (SELECT MessageText FROM Messages WHERE GroupName = @p0 ORDER BY Position)", sGroup))
    End Function

    Private Shared Function Items(ByVal l As ListBox) As String
        Return String.Join("|", l.Items.Cast(Of Object).Select(Function(o) o.ToString()))
    End Function

    ''' <summary>Adds a message group with its messages through the Messages tab and selects it.</summary>
    Private Shared Sub AddGroup(ByVal f As frmRconMax, ByVal sGroup As String, ParamArray aMessages As String())
        ' Adds the group, then each message through the edit box. A blank text adds nothing, as
        ' the blank-message test shows.
        f.tbMAX.SelectedTab = f.tpMessages
        f.txtMessagesGroupNew.Text = sGroup
        Harness.Click(f.cmdMessageGroupAdd)
        For Each s As String In aMessages
            f.txtMessagesNewEdit.Text = s
            Harness.Click(f.cmdMessageNewEdit)
        Next
    End Sub

    Private Shared Sub DeleteGroup(ByVal f As frmRconMax, ByVal sGroup As String)
        ' A name not in the list leaves SelectedIndex at -1, so nothing is deleted. That lets
        ' Finally blocks call this even when the group was never added.
        f.lstMessagesGroups.SelectedItem = sGroup
        If f.lstMessagesGroups.SelectedIndex >= 0 Then Harness.Click(f.cmdMessageGroupDelete)
    End Sub

    ''' <summary>The editor stand-in on PATH, writing to STANDIN_LOG (kept when the run set one).</summary>
    Private Shared Function StandInLog() As String
        Dim sBin As String = IO.Path.Combine(Harness.RepoRoot, "stubs", "bin")
        Dim sPath As String = Environment.GetEnvironmentVariable("PATH")
        ' Compares whole PATH entries split by the platform's separator, and prepends the folder
        ' only when missing.
        If Not sPath.Split(IO.Path.PathSeparator).Contains(sBin) Then Environment.SetEnvironmentVariable("PATH", sBin & IO.Path.PathSeparator & sPath)
        ' An existing STANDIN_LOG is kept, e.g. the one LcmTests set, so both classes write to the
        ' same file.
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("STANDIN_LOG")) Then
            Environment.SetEnvironmentVariable("STANDIN_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "rconmax-standin-" & Guid.NewGuid().ToString("N") & ".log"))
        End If
        Return Environment.GetEnvironmentVariable("STANDIN_LOG")
    End Function

    <Fact>
    Public Sub Get_list_sends_status_and_fills_the_grid_and_caption_with_the_servers_players()
        Harness.Ui(Sub()
            Online()
            ' Client 4 joins, and the list must show it.
            Harness.ServerInput("join 4 Kim")
            Dim i = LogLength()
            ' The caption's maximum is the sv_maxclients reply, which comes after the list's.
            Dim f = PlayersShown(Function(x) PlayerRow(x, "4") IsNot Nothing AndAlso x.gbPlayers.Text = "Players (" & x.dgPlayers.RowCount & "/" & x.txtServerMaxClients.Text & ")")
            Assert.Matches("^Players \(\d+/\d+\)$", f.gbPlayers.Text)
            ' A manual get sends status, then g_rconmax, then sv_maxclients.
            Assert.Equal({"status", "g_rconmax", "sv_maxclients"}, Sent(i).Take(3))
            Dim r = PlayerRow(f, "4")
            ' The name cell holds the guid too, as the code cuts the row (up to the name's last ^7).
            Assert.EndsWith(" Kim", CStr(r.Cells("Players Name").Value))
            ' Score and ping as the game server reports them for this player.
            Assert.Equal({"0", "50"}, {CStr(r.Cells("Score").Value), CStr(r.Cells("Ping").Value)})
            ' The column boxes show and hide the GUID and Full Data columns.
            f.chkPlayersGUID.Checked = False
            f.chkPlayerFullDataRow.Checked = True
            Assert.False(f.dgPlayers.Columns("GUID").Visible)
            Assert.True(f.dgPlayers.Columns("Full Data").Visible)
            f.chkPlayersGUID.Checked = True
            f.chkPlayerFullDataRow.Checked = False
            Assert.True(f.dgPlayers.Columns("GUID").Visible)
            Assert.False(f.dgPlayers.Columns("Full Data").Visible)
            ' The player leaves, so later lists don't hold client 4.
            Harness.ServerInput("leave 4")
        End Sub)
    End Sub

    <Fact>
    Public Sub Auto_update_runs_the_list_on_its_timer_and_locks_the_manual_buttons()
        Harness.Ui(Sub()
            Dim f = Online()
            f.tbMAX.SelectedTab = f.tpPlayers
            Try
                ' 10 s gives a 10000 ms interval once auto update is on.
                f.nudAutoUpdatePlayerListFreq.Value = 10
                f.chkAutoUpdatePlayerList.Checked = True
                Assert.True(f.tmrPlayerAutoUpdate.Enabled)
                Assert.Equal(10000, f.tmrPlayerAutoUpdate.Interval)
                ' The manual buttons are locked while the list updates itself.
                Assert.False(f.cmdPlayerKick.Enabled)
                Harness.ServerInput("join 9 Ivan")
                ' Time for the game server to take the join before the tick.
                Harness.Pump(300)
                Dim i = LogLength()
                Raise(f.tmrPlayerAutoUpdate, "OnTick", EventArgs.Empty)
                ' The timer sends sv_maxclients first, unlike the manual get.
                Assert.Equal({"sv_maxclients", "status", "g_rconmax"}, Sent(i).Take(3))
                Assert.True(Harness.PumpUntil(Function() PlayerRow(f, "9") IsNot Nothing))
            Finally
                ' Turned off even on failure, so the timer can't keep sending for later tests.
                f.chkAutoUpdatePlayerList.Checked = False
                Harness.ServerInput("leave 9")
            End Try
            Assert.False(f.tmrPlayerAutoUpdate.Enabled)
            Assert.True(f.cmdPlayerKick.Enabled)
        End Sub)
    End Sub

    <Fact>
    Public Sub Kick_temp_ban_and_ban_each_confirmed_drop_the_player_and_refresh_the_list()
        Harness.Ui(Sub()
            Online()
            Harness.ServerInput("join 5 Dave")
            Harness.ServerInput("join 6 Erin")
            ' Gina joins with a GUID; the server's ban line names her by client number.
            Harness.ServerInput("join 7 Gina 77777777777777777777777777777777")
            Dim f = PlayersShown(Function(x) {"5", "6", "7"}.All(Function(n) PlayerRow(x, n) IsNot Nothing))
            Harness.Answer = DialogResult.Yes
            Dim i = LogLength()
            Dim iMessages = Harness.Messages.Count
            ' Pairs each client number with the button that acts on it.
            For Each a In {Tuple.Create("5", f.cmdPlayerKick), Tuple.Create("6", f.cmdPlayerTempBan), Tuple.Create("7", f.cmdPlayerBan)}
                f.dgPlayers.CurrentCell = PlayerRow(f, a.Item1).Cells(0)
                Harness.Click(a.Item2)
            Next
            ' The first line of each confirmation, cut at the first CR.
            Assert.Equal({"Kick player", "Temp Ban player", "Ban player"}, Harness.Messages.Skip(iMessages).Select(Function(m) m.Split(ControlChars.Cr)(0)))
            Dim lSent = Sent(i)
            ' Keeps the commands naming a client, leaving out sv_maxclients.
            Assert.Equal({"clientkick 5", "tempbanclient 6", "banclient 7"}, lSent.Where(Function(s) s.Contains("client") AndAlso s <> "sv_maxclients"))
            ' Each action asks for the list twice.
            Assert.Equal(6, lSent.Where(Function(s) s = "status").Count())
            ' All three have left the list after the refreshes.
            Assert.True(Harness.PumpUntil(Function() {"5", "6", "7"}.All(Function(n) PlayerRow(f, n) Is Nothing)))
            Assert.Contains("banclient: 7 Gina", Harness.ServerLog().Substring(i))
        End Sub)
    End Sub

    <Fact>
    Public Sub Kick_without_a_selected_player_or_answered_No_sends_no_kick()
        Harness.Ui(Sub()
            Dim f = PlayersShown(Function(x) PlayerRow(x, "0") IsNot Nothing)
            Dim i = LogLength()
            Dim iMessages = Harness.Messages.Count
            ' No row selected, so the kick asks nothing and sends nothing.
            f.dgPlayers.CurrentCell = Nothing
            Harness.Click(f.cmdPlayerKick)
            Assert.Equal(iMessages, Harness.Messages.Count)
            Harness.Pump(300)
            Assert.Empty(Sent(i))
            Try
                ' Both boxes are answered No; Yes is restored in Finally for later tests.
                Harness.Answer = DialogResult.No
                f.dgPlayers.CurrentCell = PlayerRow(f, "0").Cells(0)
                Harness.Click(f.cmdPlayerKick)
                Harness.Click(f.cmdPlayerKickAll)
            Finally
                Harness.Answer = DialogResult.Yes
            End Try
            ' Both the kick and kick all asked.
            Assert.Equal(iMessages + 2, Harness.Messages.Count)
            Harness.Pump(300)
            ' The kick refreshes the list whatever the answer; kick all only on Yes.
            Assert.Equal(Enumerable.Repeat({"status", "g_rconmax", "sv_maxclients"}, 2).SelectMany(Function(a) a), Sent(i))
        End Sub)
    End Sub

    <Fact>
    Public Sub Kick_all_empties_the_server_and_an_empty_list_is_not_saved()
        Harness.Ui(Sub()
            Dim f = PlayersShown(Function(x) PlayerRow(x, "0") IsNot Nothing)
            Dim i = LogLength()
            Try
                Harness.Click(f.cmdPlayerKickAll)
                ' Kick all relies on the Yes answer left by earlier tests.
                Assert.Contains("kick all", Sent(i))
                Assert.True(Harness.PumpUntil(Function() f.dgPlayers.RowCount = 0))
                ' File count before Save, so the assert shows no file was written.
                Dim iFiles = IO.Directory.GetFiles(modGlobal.sMyDocMaxFolder, "player_list_*").Length
                Harness.Click(f.cmdPlayerSave)
                Assert.Equal("The are no players in the list.", Harness.Messages.Last())
                Assert.Equal(iFiles, IO.Directory.GetFiles(modGlobal.sMyDocMaxFolder, "player_list_*").Length)
            Finally
                ' Alice and Bob rejoin as clients 0 and 1 with their GUIDs, since other tests
                ' expect them.
                Harness.ServerInput("join 0 Alice 0123456789abcdef0123456789abcdef")
                Harness.ServerInput("join 1 Bob fedcba9876543210fedcba9876543210")
                Harness.Pump(300)
            End Try
        End Sub)
    End Sub

    <Fact>
    Public Sub Save_writes_the_player_list_file_and_opens_it_in_the_editor()
        Harness.Ui(Sub()
            ' Sets up the editor stub before the list opens the editor.
            Dim sLog = StandInLog()
            Dim f = PlayersShown(Function(x) PlayerRow(x, "1") IsNot Nothing)
            Dim aBefore = IO.Directory.GetFiles(modGlobal.sMyDocMaxFolder, "player_list_*.txt")
            Harness.Click(f.cmdPlayerSave)
            ' The one file that wasn't there before the click; Single fails on none or several.
            Dim sFile = IO.Directory.GetFiles(modGlobal.sMyDocMaxFolder, "player_list_*.txt").Except(aBefore).Single()
            Dim sText = IO.File.ReadAllText(sFile)
            ' The file starts with "Total " and the group box caption.
            Assert.StartsWith("Total " & f.gbPlayers.Text, sText)
            Assert.Contains("fedcba9876543210fedcba9876543210 Bob^7", sText)
            ' Known by the file's name: Mono's argument parse drops a path's backslashes.
            Dim sName = sFile.Substring(sFile.LastIndexOf("player_list_"))
            ' Waits for the editor log to show notepad.exe opened on a path ending with that file
            ' name.
            Assert.True(Harness.PumpUntil(Function() IO.File.Exists(sLog) AndAlso IO.File.ReadAllLines(sLog).Any(Function(l) l.StartsWith("notepad.exe ") AndAlso l.EndsWith(sName))))
        End Sub)
    End Sub

    <Fact>
    Public Sub Average_ping_is_kept_per_pass_and_cleared_when_the_high_ping_box_is_set_again()
        Harness.Ui(Sub()
            Dim f = Online()
            ' Each list pass stores its rows under one ProcessTime, so distinct times count the
            ' passes.
            Dim Passes = Function() CInt(DbValue("SELECT COUNT(DISTINCT ProcessTime) FROM PlayerAveragePing"))
            Try
                f.chkPlayerAutoKickHighPing.Checked = True
                ' One try per wait, since each try adds a pass.
                PlayersShown(Function(x) Passes() = 1, 1)
                ' Over a second passes, so the next pass's time differs.
                Harness.Pump(1100)
                PlayersShown(Function(x) Passes() = 2, 1)
                ' Alice's two rows hold ping "50" as text.
                Assert.Equal(2L, DbValue("SELECT COUNT(*) FROM PlayerAveragePing WHERE PlayerName LIKE '% Alice' AND PlayerPing = '50'"))
                ' Turning the box off and on clears the stored pings, so the next pass counts as
                ' the first.
                f.chkPlayerAutoKickHighPing.Checked = False
                f.chkPlayerAutoKickHighPing.Checked = True
                Harness.Pump(1100)
                PlayersShown(Function(x) Passes() = 1, 1)
                ' After one pass, the table holds one row per player in the grid.
                Assert.Equal(CLng(f.dgPlayers.RowCount), DbValue("SELECT COUNT(*) FROM PlayerAveragePing"))
            Finally
                f.chkPlayerAutoKickHighPing.Checked = False
            End Try
        End Sub)
    End Sub

    <Fact>
    Public Sub Canned_message_edited_is_kept_in_the_data_file_and_sent_from_the_message_box()
        Harness.Ui(Sub()
            Dim f = Online()
            ' Prefix off, so the said text is exactly the message.
            f.chkSettingsUseAdminNameAsPrefix.Checked = False
            ' Index 2 is button 3: column 0 is the button caption, column 1 the message.
            Dim sOld = {modGlobal.sPlayerMsg(2, 0), modGlobal.sPlayerMsg(2, 1)}
            Try
                Harness.Click(f.cmdSetPlayerMessages)
                ' The form's default instance, which the button opened.
                Dim d = Global.RconMaxMW.My.MyProject.Forms.frmSetMessages
                Assert.Equal(sOld(1), d.txtSetDefMsgButton3Message.Text)
                d.txtSetDefMsgButton3Text.Text = "Words"
                d.txtSetDefMsgButton3Message.Text = "Mind your words"
                Harness.Click(d.cmdSetMessageSave)
                Harness.Click(d.cmdSetMessageClose)
                Assert.Equal("Words", f.cmdPlayerMsg3.Text)
                ' Saved under ButtonNo 3 in the data file.
                Assert.Equal("Mind your words", DbValue("SELECT MessageText FROM PlayerMessages WHERE ButtonNo = 3"))
                Dim i = LogLength()
                Harness.Click(f.cmdPlayerMsg3)
                Assert.Equal("Mind your words", f.txtPlayerMessageText.Text)
                Harness.Click(f.cmdPlayerSendMessage)
                Assert.True(Harness.PumpUntil(Function() Sent(i).Contains("say Mind your words")))
            Finally
                ' Restores the old caption and message in memory, the data file and the buttons.
                modGlobal.sPlayerMsg(2, 0) = sOld(0)
                modGlobal.sPlayerMsg(2, 1) = sOld(1)
                modDatabase.Save_Player_Message()
                modGlobal.Set_Up_Player_Messages()
            End Try
        End Sub)
    End Sub

    <Fact>
    Public Sub Unban_by_name_sends_unbanuser_and_shows_the_servers_reply()
        Harness.Ui(Sub()
            Dim f = Online()
            Harness.ServerInput("join 8 Hank 88888888888888888888888888888888")
            Harness.Pump(300)
            ' Bans client 8 directly through the socket, so the unban has something to remove.
            modSocket.Socket_Send_Message("banclient 8")
            Dim i = LogLength()
            Dim lResults As New List(Of String)
            ' The unban dialog is modal, so a timer started before the click acts inside its loop.
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                Dim u = Global.RconMaxMW.My.MyProject.Forms.frmUnbanPlayer
                If Not u.Visible Then Exit Sub
                t.Stop()
                Try
                    ' A blank name first; the two-command assert below shows it sent nothing.
                    u.txtPlayerName.Text = ""
                    Harness.Click(u.cmdUnban)
                    u.txtPlayerName.Text = "Hank"
                    For n As Integer = 1 To 2
                        Harness.Click(u.cmdUnban)
                        ' Waits for the server's reply in the result box before reading it.
                        Harness.PumpUntil(Function() u.txtResult.Text <> "")
                        lResults.Add(u.txtResult.Text)
                    Next
                Finally
                    ' Cancel closes the dialog, so the click on the unban button returns.
                    Harness.Click(u.cmdCancel)
                End Try
            End Sub
            t.Start()
            Harness.Click(f.cmdPlayerUnBanPlayer)
            t.Dispose()
            ' The first unban removes Hank; the second finds no ban with that name.
            Assert.Equal({"UnBanned Hank", "No banned user has name Hank"}, lResults)
            Assert.Equal({"unbanuser ""Hank""", "unbanuser ""Hank"""}, Sent(i))
        End Sub)
    End Sub

    <Fact>
    Public Sub Quick_message_with_colour_and_admin_prefix_is_said_and_added_to_the_chat_grid()
        Harness.Ui(Sub()
            Dim f = Online()
            ' The admin name is saved to be restored in Finally.
            Dim sName = f.txtSettingsAdminName.Text
            Try
                f.txtSettingsAdminName.Text = "Boss"
                f.chkSettingsUseAdminNameAsPrefix.Checked = True
                f.txtMessagesQuickMessage.Text = "hello"
                ' Caret at the end (5 is the length of "hello"), so the red code goes after the
                ' text.
                f.txtMessagesQuickMessage.SelectionStart = 5
                Harness.Click(f.cmdMessagesQuickMessageRed)
                Assert.Equal("hello^1", f.txtMessagesQuickMessage.Text)
                Dim i = LogLength()
                Harness.Click(f.cmdMessagesQuickmessageSend)
                ' The prefix is the admin name followed by ":- ".
                Assert.True(Harness.PumpUntil(Function() Sent(i).Contains("say Boss:- hello^1")))
                Dim r = modGlobal.dtPBucon.Rows(modGlobal.dtPBucon.Rows.Count - 1)
                ' The chat table records the message as C from ADMIN, without the prefix.
                Assert.Equal({"C", "ADMIN", "hello^1"}, {CStr(r("Rec")), CStr(r("Player")), CStr(r("Chat"))})
                ' The box is cleared after sending.
                Assert.Equal("", f.txtMessagesQuickMessage.Text)
            Finally
                f.chkSettingsUseAdminNameAsPrefix.Checked = False
                f.txtSettingsAdminName.Text = sName
                ' Saves the restored name to the registry.
                modregSettings.Reg_Admin_Name_Set()
            End Try
        End Sub)
    End Sub

    <Fact>
    Public Sub Blank_messages_are_not_sent_nor_added()
        Harness.Ui(Sub()
            Dim f = Online()
            Dim iRows = modGlobal.dtPBucon.Rows.Count
            Dim i = LogLength()
            ' Text of spaces only counts as blank, so nothing is sent.
            f.txtPlayerMessageText.Text = "   "
            Harness.Click(f.cmdPlayerSendMessage)
            f.txtMessagesQuickMessage.Text = "  "
            Harness.Click(f.cmdMessagesQuickmessageSend)
            Harness.Pump(300)
            Assert.Empty(Sent(i))
            ' Nor is a chat row added.
            Assert.Equal(iRows, modGlobal.dtPBucon.Rows.Count)
            Try
                AddGroup(f, "Blank", "  ")
                ' A message of spaces isn't added to the group.
                Assert.Equal(0, f.lstMessagesMessage.Items.Count)
            Finally
                DeleteGroup(f, "Blank")
            End Try
            ' With no group selected a message can't be added.
            f.lstMessagesGroups.SelectedIndex = -1
            f.txtMessagesNewEdit.Text = "orphan"
            Harness.Click(f.cmdMessageNewEdit)
            ' The program's own message text, as the box showed it.
            Assert.Equal("To add a message you must first add a message group.", Harness.Messages.Last())
            f.txtMessagesNewEdit.Text = ""
        End Sub)
    End Sub

    <Fact>
    Public Sub Message_group_and_its_messages_added_moved_and_saved_are_read_back_from_the_data_file()
        Harness.Ui(Sub()
            Dim f = Harness.Main()
            Try
                AddGroup(f, "Clan", "first", "second", "third")
                Assert.Equal("Clan", f.lstMessagesGroups.SelectedItem)
                ' Messages are stored in the data file as they are added, in order.
                Assert.Equal("first|second|third", DbMessages("Clan"))
                f.lstMessagesMessage.SelectedIndex = 2
                Harness.Click(f.cmdMessageMoveUP)
                Assert.Equal("first|third|second", Items(f.lstMessagesMessage))
                ' Save is enabled while the order is unsaved and disabled after saving.
                Assert.True(f.cmdMessageSave.Enabled)
                Harness.Click(f.cmdMessageSave)
                Assert.False(f.cmdMessageSave.Enabled)
                ' Read back through the program's own loading, as a new start does.
                modDatabase.Get_Message_Groups()
                f.lstMessagesGroups.SelectedItem = "Clan"
                Assert.Equal("first|third|second", Items(f.lstMessagesMessage))
            Finally
                DeleteGroup(f, "Clan")
            End Try
            ' Deleting the group removes it and its messages from the data file.
            Assert.Equal(0L, DbValue("SELECT COUNT(*) FROM MessageGroups WHERE GroupName = 'Clan'"))
            Assert.Equal("", DbMessages("Clan"))
        End Sub)
    End Sub

    <Fact>
    Public Sub Message_edit_move_down_delete_and_a_repeated_group_name()
        Harness.Ui(Sub()
            Dim f = Harness.Main()
            Try
                AddGroup(f, "Edits", "a", "b", "c", "d")
                f.lstMessagesMessage.SelectedIndex = 0
                ' Moving index 0 down swaps it with index 1.
                Harness.Click(f.cmdMessageMoveDown)
                Assert.Equal("b|a|c|d", Items(f.lstMessagesMessage))
                f.lstMessagesMessage.SelectedIndex = 2
                Harness.Click(f.cmdMessageMoveDown)
                Assert.Equal("b|a|d|c", Items(f.lstMessagesMessage))
                f.lstMessagesMessage.SelectedIndex = 1
                ' A double-click on a message copies it into the edit box.
                Raise(f.lstMessagesMessage, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                Assert.Equal("a", f.txtMessagesNewEdit.Text)
                ' Caret at 0, so the green code "^2" goes before the text.
                f.txtMessagesNewEdit.SelectionStart = 0
                Harness.Click(f.cmdMessagesAutoMessageGreen)
                ' With a message selected, this replaces it in place and saves at once.
                Harness.Click(f.cmdMessageNewEdit)
                Assert.Equal("b|^2a|d|c", Items(f.lstMessagesMessage))
                Assert.Equal("b|^2a|d|c", DbMessages("Edits"))
                f.lstMessagesMessage.SelectedIndex = 0
                Harness.Click(f.cmdMessageDelete)
                ' After a delete, Save writes the shortened list.
                Harness.Click(f.cmdMessageSave)
                Assert.Equal("^2a|d|c", DbMessages("Edits"))
                ' A double-click with no message selected adds the text as a new message.
                f.lstMessagesMessage.SelectedIndex = -1
                Raise(f.lstMessagesMessage, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                f.txtMessagesNewEdit.Text = "e"
                Harness.Click(f.cmdMessageNewEdit)
                Assert.Equal("^2a|d|c|e", DbMessages("Edits"))
                f.txtMessagesGroupNew.Text = "EDITS"
                ' Differs from "Edits" only in case, so the name is refused.
                Harness.Click(f.cmdMessageGroupAdd)
                Assert.Equal("Message group already exists.", Harness.Messages.Last())
                ' One group whatever the case.
                Assert.Equal(1, f.lstMessagesGroups.Items.Cast(Of Object).Count(Function(o) LCase(o.ToString()) = "edits"))
            Finally
                DeleteGroup(f, "Edits")
            End Try
        End Sub)
    End Sub

    <Fact>
    Public Sub Auto_send_says_the_selected_groups_messages_in_turn_on_its_timer()
        Harness.Ui(Sub()
            Dim f = Online()
            ' Prefix off, so each say is the message alone.
            f.chkSettingsUseAdminNameAsPrefix.Checked = False
            Try
                ' No message selected: the first is said first.
                AddGroup(f, "Rotation", "one", "two")
                f.lstMessagesMessage.SelectedIndex = -1
                ' The slider sets seconds: 20 gives a 20000 ms interval.
                f.tbAutoMessage.Value = 20
                Assert.Equal("20", f.txtMessageAutoFrequency.Text)
                f.chkMessagesAutoSend.Checked = True
                Assert.True(f.tmrAutoMessage.Enabled)
                Assert.Equal(20000, f.tmrAutoMessage.Interval)
                ' The group list is locked while auto send runs.
                Assert.False(f.lstMessagesGroups.Enabled)
                Dim i = LogLength()
                For n As Integer = 1 To 3
                    ' Three ticks raised directly.
                    Raise(f.tmrAutoMessage, "OnTick", EventArgs.Empty)
                Next
                Assert.True(Harness.PumpUntil(Function() Sent(i).Count = 3))
                ' Messages are said in turn and wrap around: one, two, one.
                Assert.Equal({"say one", "say two", "say one"}, Sent(i))
            Finally
                ' Turned off before the group goes, even on failure.
                f.chkMessagesAutoSend.Checked = False
                DeleteGroup(f, "Rotation")
            End Try
            Assert.False(f.tmrAutoMessage.Enabled)
            ' An empty message list leaves the box unticked.
            f.lstMessagesGroups.SelectedIndex = -1
            f.chkMessagesAutoSend.Checked = True
            Assert.False(f.chkMessagesAutoSend.Checked)
            Assert.False(f.tmrAutoMessage.Enabled)
        End Sub)
    End Sub

    <Fact>
    Public Sub Advert_is_said_on_its_timer_started_by_the_connect()
        Harness.Ui(Sub()
            Dim f = Harness.Main()
            ' Turned off first, so the assert shows Connect started it.
            f.tmrAdvert.Enabled = False
            Harness.Connect()
            Assert.True(f.tmrAdvert.Enabled)
            ' The frequency is in seconds.
            Assert.Equal(modGlobal.iAdvertFrequency * 1000, f.tmrAdvert.Interval)
            Dim i = LogLength()
            Raise(f.tmrAdvert, "OnTick", EventArgs.Empty)
            Assert.True(Harness.PumpUntil(Function() Sent(i).Contains("say ^7 This server is using ^1RconMax(MW)")))
        End Sub)
    End Sub

    <Fact>
    Public Sub Admin_name_and_prefix_switch_are_kept_in_the_registry_and_prefix_the_says()
        Harness.Ui(Sub()
            Dim f = Online()
            Dim sName = f.txtSettingsAdminName.Text
            Try
                f.tbMAX.SelectedTab = f.tpSettings
                f.txtSettingsAdminName.Text = "Sarge"
                ' Raising LostFocus runs the save that happens when focus leaves the box.
                Raise(f.txtSettingsAdminName, "OnLostFocus", EventArgs.Empty)
                f.chkSettingsUseAdminNameAsPrefix.Checked = True
                ' The administrator settings under the current user's key.
                Dim k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("RconMax(MW)\Administrator")
                Assert.Equal({"Sarge", "1"}, {CStr(k.GetValue("Admin Name")), CStr(k.GetValue("Use Name As Prefix"))})
                Dim i = LogLength()
                f.txtPlayerMessageText.Text = "behave"
                Harness.Click(f.cmdPlayerSendMessage)
                Assert.True(Harness.PumpUntil(Function() Sent(i).Contains("say Sarge:- behave")))
                ' With the name blank, ADMIN is used as the prefix.
                f.txtSettingsAdminName.Text = ""
                Harness.Click(f.cmdPlayerSendMessage)
                Assert.True(Harness.PumpUntil(Function() Sent(i).Contains("say ADMIN:- behave")))
            Finally
                f.chkSettingsUseAdminNameAsPrefix.Checked = False
                f.txtSettingsAdminName.Text = sName
                ' Saves the restored name to the registry.
                modregSettings.Reg_Admin_Name_Set()
            End Try
        End Sub)
    End Sub

End Class
