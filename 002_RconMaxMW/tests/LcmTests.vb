Imports System.Reflection
Imports Xunit
Imports RconMaxMW

''' <summary>
''' The LCM tab: the PunkBuster UCON monitor (the pbucon stand-in logs in to the game server
''' stand-in and writes rmax.log, which the program's chat timer reads), the banned-words form and
''' filter, the player grid's actions, remote admin by chat, the chat archive, the player-count
''' stats and the LCM menu. Each test joins players of its own in slots of its own.
''' </summary>
<Collection("Program")>
Public Class LcmTests
    Implements IClassFixture(Of LcmTests.Cleanup)

    ''' <summary>
    ''' After the last test of the class: the message boxes the tests answered are dropped from the
    ''' list (those of the program's start stay), the players the tests joined leave the game server,
    ''' and the pbucon that the program started ends.
    ''' </summary>
    Public Class Cleanup
        Implements IDisposable
        ''' <summary>
        ''' Number of message boxes recorded once the program has started, so Dispose removes only
        ''' the entries the tests added after it.
        ''' </summary>
        Private iMessages As Integer
        ''' <summary>
        ''' Runs before the class's first test on the UI thread: Harness.Main makes the main form
        ''' exist, and the message count is taken after that start.
        ''' </summary>
        Public Sub New()
            Harness.Ui(Sub()
                Harness.Main()
                iMessages = Harness.Messages.Count
            End Sub)
        End Sub
        ''' <summary>
        ''' Runs after the class's last test. Its steps go in order: trim the message list, send the
        ''' leaves, then end the monitor process.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Harness.Ui(Sub()
                ' Removes from index iMessages to the end. For example, with 5 boxes at start and
                ' 12 now, it removes 7 entries from index 5 and keeps the first 5.
                Harness.Messages.RemoveRange(iMessages, Harness.Messages.Count - iMessages)
                ' iMyPort stays 0 until Monitor has run, so a run in which no monitor test ran
                ' sends no leaves and kills no process.
                If iMyPort = 0 Then Return
                ' Each client number in this list gets a leave command on the game server's
                ' console.
                For Each iNum As Integer In {20, 21, 22, 40, 41, 44, 46, 50, 52, 53, 56, 60}
                    Harness.ServerInput("leave " & iNum)
                Next
                ' A process id of 0 or less means no monitor process was recorded.
                If modGlobal.iPBuconProcessID <= 0 Then Return
                Try
                    ' GetProcessById throws ArgumentException when no process has that id (for
                    ' example, it has already exited); that case is ignored.
                    Process.GetProcessById(modGlobal.iPBuconProcessID).Kill()
                Catch ex As ArgumentException
                End Try
                ' As before the monitor was started, for the tests that follow.
                modGlobal.iPBuconProcessID = 0
            End Sub)
        End Sub
    End Class

    ''' <summary>
    ''' Temp file path made unique per run by a GUID in "N" form (32 hex digits, no hyphens). It is
    ''' shared by every test in the class, so the editor stub writes all its lines to one file.
    ''' </summary>
    Private Shared ReadOnly sStandInLog As String = IO.Path.Combine(IO.Path.GetTempPath(), "rconmax-lcm-" & Guid.NewGuid().ToString("N") & ".log")
    ''' <summary>
    ''' UDP port the monitor was started on. It also serves as the once-per-run flag: 0 until
    ''' Monitor starts it.
    ''' </summary>
    Private Shared iMyPort As Integer

    ''' <summary>
    ''' Paths under the repository's stubs folder, e.g. Stubs("bin") for the folder put on PATH.
    ''' </summary>
    Private Shared Function Stubs(sPath As String) As String
        Return IO.Path.Combine(Harness.RepoRoot, "stubs", sPath)
    End Function

    ''' <summary>Puts the editor stand-in on PATH, logging to this class's file.</summary>
    Private Shared Sub EditorStandIn()
        ' Joins entries with ":", the Unix PATH separator. The StartsWith check keeps repeated
        ' calls from prepending the folder again.
        Dim sBin = Stubs("bin")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(sBin & ":") Then
            Environment.SetEnvironmentVariable("PATH", sBin & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        ' Always points the editor stub at this class's log, replacing any value another class
        ' set.
        Environment.SetEnvironmentVariable("STANDIN_LOG", sStandInLog)
    End Sub

    ''' <summary>
    ''' An empty array before the editor stub has written anything, so callers can count lines
    ''' before the first launch.
    ''' </summary>
    Private Shared Function StandInLog() As String()
        Return If(IO.File.Exists(sStandInLog), IO.File.ReadAllLines(sStandInLog), {})
    End Function

    ''' <summary>
    ''' Used as both login and password in the ini, e.g. port 27960 gives "max.127.0.0.1.27960".
    ''' </summary>
    Private Shared Function Login() As String
        Return "max.127.0.0.1." & iMyPort
    End Function

    ''' <summary>Connects and, once for the run, starts the monitor from the LCM tab on a free port.</summary>
    Private Shared Function Monitor() As frmRconMax
        ' Waits for iAmConnected = 1 before any monitor work, since the setup below sends rcon
        ' commands.
        Dim f = Harness.Connect()
        Harness.PumpUntil(Function() modGlobal.iAmConnected = 1)
        If iMyPort = 0 Then
            EditorStandIn()
            ' Binding to port 0 lets the OS pick a free UDP port. The port is read and the socket
            ' closed so the monitor process can bind that port itself.
            Dim oFree As New Net.Sockets.UdpClient(0, Net.Sockets.AddressFamily.InterNetwork)
            iMyPort = CType(oFree.Client.LocalEndPoint, Net.IPEndPoint).Port
            oFree.Close()
            f.txtMyIP.Text = "127.0.0.1"
            f.txtMyPort.Text = CStr(iMyPort)
            ' The start button sends the setup commands and launches the monitor. The wait below
            ' gives it up to 10 s to log in to the game server.
            Harness.Click(f.cmdStartPBucon)
            Assert.True(Harness.PumpUntil(Function() Harness.ServerLog().Contains("logged in as " & Login()), 10000))
        End If
        Return f
    End Function

    ''' <summary>Raises the chat timer's Tick (the log read) until the condition holds.</summary>
    Private Shared Function Read(f As frmRconMax, oCondition As Func(Of Boolean)) As Boolean
        ' OnTick is protected on the Windows Forms Timer, so reflection is used to raise Tick at
        ' once instead of waiting for its Interval.
        Dim oTick = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' 15-second deadline. The check sits at the loop's end, so one pump and one tick always
        ' happen, even if the deadline has already passed.
        Dim dEnd = Now.AddSeconds(15)
        Do
            ' Pumps 200 ms first so the monitor process and game server have time to append to
            ' rmax.log before the read.
            Harness.Pump(200)
            oTick.Invoke(f.tmrPBUCON, {EventArgs.Empty})
            If oCondition() Then Return True
        Loop While Now < dEnd
        Return False
    End Function

    ''' <summary>The chat grid's rows of a record type (J, L, K, C, Q) for a player.</summary>
    Private Shared Function Rows(sRec As String, sPlayer As String) As List(Of DataRow)
        ' The player cell is trimmed because names are stored padded; the archive row " Nia" shows
        ' a leading space. Rec must match exactly.
        Return modGlobal.dtPBucon.Rows.Cast(Of DataRow).Where(Function(r) r("Rec").ToString() = sRec AndAlso r("Player").ToString().Trim() = sPlayer).ToList()
    End Function

    ''' <summary>The name in a player slot (1-64) of the LCM player grid.</summary>
    Private Shared Function Slot(f As frmRconMax, iSlot As Integer) As String
        ' Slots are 1-based and grid rows 0-based, e.g. slot 21 is row 20.
        Return f.dgvPBuconPlayers.Item("Player", iSlot - 1).Value.ToString()
    End Function

    ''' <summary>A player joins the game server in client number iNum (slot iNum + 1); waits for the join row.</summary>
    Private Shared Sub Join(f As frmRconMax, iNum As Integer, sName As String, Optional sGuid As String = "")
        ' Trim drops the trailing space left by an empty GUID: "join 22 Fay " becomes "join 22
        ' Fay". Client 22 then shows in slot 23.
        Harness.ServerInput(("join " & iNum & " " & sName & " " & sGuid).Trim())
        Assert.True(Read(f, Function() Slot(f, iNum + 1) = sName))
    End Sub

    Private Shared Sub SelectSlot(f As frmRconMax, iSlot As Integer)
        ' Setting CurrentCell makes that row the one the grid's buttons and menu items act on.
        f.dgvPBuconPlayers.CurrentCell = f.dgvPBuconPlayers.Item("Player", iSlot - 1)
    End Sub

    Private Shared Function GuidIn(f As frmRconMax, iSlot As Integer) As String
        Return f.dgvPBuconPlayers.Item("GUID", iSlot - 1).Value.ToString()
    End Function

    ''' <summary>Waits for the game server stand-in to log the rcon command.</summary>
    Private Shared Function Sent(sCommand As String) As Boolean
        ' True once the game server's log holds "rcon: " followed by the command, within
        ' PumpUntil's default wait.
        Return Harness.PumpUntil(Function() Harness.ServerLog().Contains("rcon: " & sCommand))
    End Function

    Private Shared Function RegPBucon(sName As String) As String
        ' Reads the value straight from the registry, so the asserts check what was saved, not
        ' what is held in memory.
        Return CStr(modGlobal.RegKeyAppRoot.OpenSubKey("PBucon").GetValue(sName))
    End Function

    ''' <summary>Acts on the program's modal dialog of type T once it shows; errors come back through oErr.</summary>
    Private Shared Sub WhenShown(Of T As Form)(a As Action(Of T), oErr As List(Of Exception))
        ' Clicking the button that opens the dialog blocks until the dialog closes. So this timer
        ' is started first, and it ticks inside the dialog's modal loop, checking every 100 ms.
        Dim oTimer As New Timer With {.Interval = 100}
        AddHandler oTimer.Tick, Sub()
            ' The first visible open form of type T; until one shows, the tick does nothing.
            Dim d As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
            If d Is Nothing Then Return
            ' Stopped before acting, so the action runs once even if it pumps messages itself.
            oTimer.Stop()
            Try
                a(d)
            Catch ex As Exception
                ' The exception is kept for the test's Assert.Empty. Closing the dialog lets the
                ' blocked click return instead of hanging.
                oErr.Add(ex)
                d.Close()
            End Try
        End Sub
        oTimer.Start()
    End Sub

    ''' <summary>The filter's settings as the registry defaults give them, with one bad word list.</summary>
    Private Shared Sub FilterSettings(oBad As Object(,))
        ' Bad words are a 2×N array: row 0 holds the words, row 1 their types (CW or KI).
        modGlobal.PBuconBadWords = oBad
        ' A one-element array holding Nothing, as the registry defaults give for an empty
        ' good-word list.
        modGlobal.PBuconGoodWords = New Object(0) {}
        modGlobal.bPBuconAutoWarn = True
        modGlobal.bPBuconAutoKick = True
        ' With warn at 2 and kick at 3, the second counted word brings the final warning and the
        ' third a kick, as the repeated-word test traces.
        modGlobal.iPBuconWarnAt = 2
        modGlobal.iPBuconKickAt = 3
        modGlobal.sPBuconKickType = "kickonly"
        modGlobal.sPBuconFinalWarningMessage = "last chance"
        modGlobal.sPBuconKickReasonMessage = "kicked for swearing"
        modGlobal.bPBuconRemoveSpaces = True
        modGlobal.bPBuconExactMatchGoodWords = True
        modGlobal.bPBuconInstantKick = False
    End Sub

    ' Start the monitor

    <Fact>
    Public Sub Start_PBUCON_registers_a_UCON_login_writes_the_ini_and_starts_pbucon_after_the_licence()
        ' Monitor starts the monitor if this is the run's first monitor test; the asserts then
        ' read what that start left behind.
        Harness.Ui(Sub()
            Dim f = Monitor()
            Dim sLog = Harness.ServerLog()
            ' The session limit and the UCON add are sent by rcon before the monitor process logs
            ' in.
            Assert.Contains("rcon: pb_sv_usessionlimit 16", sLog)
            Assert.Contains("rcon: pb_sv_uconadd 3 127.0.0.1 " & Login() & " " & Login(), sLog)
            Assert.Contains("UCON client 127.0.0.1:" & iMyPort & " logged in as " & Login(), sLog)
            ' The ini must match exactly: CRLF line ends after each entry, plus one extra LF at
            ' the end.
            Assert.Equal("server=127.0.0.1:" & Harness.ServerPort & vbCrLf & "myaddr=127.0.0.1:" & iMyPort & vbCrLf &
                         "login=" & Login() & vbCrLf & "password=" & Login() & vbCrLf & "pbuconlog rmax.log" & vbCrLf & vbLf,
                         IO.File.ReadAllText(modGlobal.sPBuconFolder & "rmax.ini"))
            ' The licence went to the editor; the flag saved keeps it from showing again.
            Assert.Contains(StandInLog(), Function(l) l.StartsWith("notepad.exe") AndAlso l.EndsWith("PBUCON License Agreement.txt"))
            ' The licence flag is cleared in memory and saved as "0" under the PBucon key.
            Assert.False(modGlobal.bPBuconShowLICENSE)
            Assert.Equal("0", RegPBucon("Show License"))
            ' The process whose id the program recorded is still running.
            Assert.False(Process.GetProcessById(modGlobal.iPBuconProcessID).HasExited)
        End Sub)
    End Sub

    ' My IP and port

    <Fact>
    Public Sub Get_my_IP_asks_the_my_IP_page_and_saves_the_answer()
        Harness.Ui(Sub()
            Dim f = Harness.Main()
            ' A TCP listener on port 0 gets a free port, then stops so the HTTP stub can bind it.
            Dim oListen As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            oListen.Start()
            Dim iPort = CType(oListen.LocalEndpoint, Net.IPEndPoint).Port
            oListen.Stop()
            ' An empty folder of its own for this run, passed to the HTTP stub with the port.
            Dim sWeb = IO.Path.Combine(IO.Path.GetTempPath(), "rconmax-lcm-web-" & Guid.NewGuid().ToString("N"))
            IO.Directory.CreateDirectory(sWeb)
            ' mono runs the HTTP stub executable with the folder and port as arguments.
            Dim oHttp = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" {2}", Stubs("HttpStandIn/bin/Debug/net48/HttpStandIn.exe"), sWeb, iPort)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Saved so the Finally block can restore the default proxy for the rest of the run.
            Dim oProxy = Net.WebRequest.DefaultWebProxy
            Try
                ' One second for the HTTP stub to start listening before the program's request.
                Threading.Thread.Sleep(1000)
                ' Routing WebRequest through the local proxy sends the program's my-IP request to
                ' the HTTP stub.
                Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & iPort)
                ' Cleared first, so the asserts can only pass if the click filled it.
                f.txtMyIP.Text = ""
                Harness.Click(f.cmdGetMyIP)
                Assert.Equal("127.0.0.1", f.txtMyIP.Text)
                Assert.Equal("127.0.0.1", RegPBucon("My IP"))
            Finally
                Net.WebRequest.DefaultWebProxy = oProxy
                ' The stub is killed even when an assert fails.
                oHttp.Kill()
            End Try
        End Sub)
    End Sub

    ' Chat, joins and leaves

    <Fact>
    Public Sub Chat_joins_and_leaves_fill_the_chat_grid_and_the_player_slots()
        Harness.Ui(Sub()
            Dim f = Monitor()
            ' Client 20 lands in slot 21, as the Slot asserts below show.
            Harness.ServerInput("join 20 Dora 0a0a0a0a0a0a0a0a0a0a0a0a0a0a0a0a")
            Harness.ServerInput("say Dora hello all")
            ' The join and the chat are read together; waiting for the chat row means the join row
            ' is in too.
            Assert.True(Read(f, Function() Rows("C", "Dora").Count = 1))
            Dim oJoin = Rows("J", "Dora").Single()
            Assert.Equal("21", oJoin("Slot"))
            Assert.Equal("0a0a0a0a0a0a0a0a0a0a0a0a0a0a0a0a", oJoin("GUID"))
            ' The join date is stored as yyyy-MM-dd HH:mm:ss text.
            Assert.Matches("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$", oJoin("Date").ToString())
            Assert.Equal("hello all", Rows("C", "Dora").Single()("Chat"))
            Assert.Equal("Dora", Slot(f, 21))
            ' The caption shows the count that modStats gives.
            Assert.Contains(CStr(modStats.LCM_Players_In_List()), f.lblLcmPlayersInList.Text)
            Harness.ServerInput("leave 20")
            Assert.True(Read(f, Function() Rows("L", "Dora").Count = 1))
            Assert.Equal("21", Rows("L", "Dora").Single()("Slot"))
            ' The leave row empties the player's slot in the grid.
            Assert.Equal("", Slot(f, 21))
        End Sub)
    End Sub

    ' Welcome message

    <Fact>
    Public Sub The_welcome_puts_the_name_in_place_of_playername_and_is_sent_once_per_player_in_a_slot()
        Harness.Ui(Sub()
            Dim f = Monitor()
            ' Greeting is turned on with a template that holds the {playername} token.
            modGlobal.bPBuconGreetPlayers = True
            modGlobal.sPBuconWelcomeMessage = "Hi {playername} have fun"
            Join(f, 22, "Fay")
            ' The connection line again (as after a new UCON login): no second welcome.
            Harness.ServerInput("ucon PunkBuster Server: New Connection (slot #23) 127.0.0.1:29022 [" & GuidIn(f, 23) & "] ""Fay^7""")
            ' Two join rows show the repeated connection line was read as a new join.
            Assert.True(Read(f, Function() Rows("J", "Fay").Count = 2))
            ' Extra pumping so any second welcome would reach the server log before the count.
            Harness.Pump(500)
            Dim sLog = Harness.ServerLog()
            ' In the said text, the token becomes the name followed by " ^7".
            Assert.Contains("rcon: say Hi Fay ^7 have fun", sLog)
            ' Counts log lines holding the welcome; exactly one means the second connection line
            ' for the slot sent none.
            Assert.Equal(1, sLog.Split(ControlChars.Lf).Count(Function(l) l.Contains("say Hi Fay")))
            ' Puts the welcome text back for later tests.
            modGlobal.sPBuconWelcomeMessage = "Welcome to the server"
        End Sub)
    End Sub

    ' Banned words: the form and the filter

    ''' <summary>xdotool's words for a click on a grid's new row.</summary>
    Private Shared Function ClickNewRow(g As DataGridView) As String
        ' A screen point 20 px right and 8 px down from the top-left of the new row's first cell,
        ' so xdotool's click lands inside that cell.
        Dim pt = g.PointToScreen(g.GetCellDisplayRectangle(0, g.NewRowIndex, False).Location + New Drawing.Size(20, 8))
        Return String.Format("mousemove {0} {1} click 1", pt.X, pt.Y)
    End Function

    ''' <summary>
    ''' xdotool types the words into the grids while the dialog's modal loop runs; the settings are
    ''' changed through the controls. The test then checks the word files and registry, and the
    ''' reopened form's row counts.
    ''' </summary>
    <Fact>
    Public Sub The_banned_words_form_saves_words_and_settings_to_its_files_and_the_registry()
        Harness.Ui(Sub()
            Dim f = Harness.Main()
            Dim oErr As New List(Of Exception)
            ' Filled only by the second dialog's action. It stays empty until then, which the
            ' first dialog's late close checks.
            Dim iRows() As Integer = {}
            ' Seeds one instant-kick word: row 0 is "smeg", row 1 "KI".
            modGlobal.PBuconBadWords = New Object(,) {{"smeg"}, {"KI"}}
            modGlobal.PBuconGoodWords = New Object(0) {}
            ' Both files are written first, so the form opens on a known list.
            modFiles.Word_List_Bad_Save_To_File()
            modFiles.Word_List_Good_Save_To_File()
            ' Words typed into the grids' new rows (a new bad word takes CW), settings as typed and clicked.
            WhenShown(Of frmBannedWords)(Sub(b)
                ' Real keys, sent while the dialog's own loop runs, as a user types them.
                Dim sKeys = {ClickNewRow(b.dgvBadWords), "type --delay 50 frak", "key Return", ClickNewRow(b.dgvGoodWords), "type --delay 50 fraktal", "key Return"}
                ' The keys are sent from a worker task because the UI thread is inside the modal
                ' loop and must keep pumping to receive them.
                Threading.Tasks.Task.Run(Sub()
                    For Each sArgs In sKeys
                        ' Each xdotool command runs to its end, then 300 ms pass, so the grid
                        ' takes each click or key before the next.
                        Process.Start("xdotool", sArgs).WaitForExit()
                        Threading.Thread.Sleep(300)
                    Next
                    ' BeginInvoke runs the control changes and OK on the UI thread, after the
                    ' keys.
                    b.BeginInvoke(Sub()
                        b.txtPBuconWarning.Text = "mind your words"
                        b.rbBannedWordsTempBan.PerformClick()
                        ' Clicked only when unchecked, so the box always ends checked.
                        If Not b.chkPBuconInstantKick.Checked Then Harness.Click(b.chkPBuconInstantKick)
                        Harness.Click(b.cmdOK1)
                    End Sub)
                    ' A grid that failed the keys may leave the dialog open: closed unsaved, the test fails.
                    Threading.Thread.Sleep(10000)
                    ' Ten seconds later, a dialog still open is closed. The empty iRows check
                    ' keeps this late close from touching the reopened dialog once it has been
                    ' read.
                    b.BeginInvoke(Sub() If b.Visible AndAlso iRows.Length = 0 Then b.Close())
                End Sub)
            End Sub, oErr)
            ' Opens the dialog modally; returns after the dialog closes.
            Harness.Click(f.cmdPBuconBannedWords)
            Assert.Empty(oErr)
            Dim sBad = IO.File.ReadAllLines(modGlobal.sWordFileBad)
            Assert.Contains("frak|CW", sBad)
            Assert.Contains("smeg|KI", sBad)
            ' Saved in the filter's order: instant kicks before counted words.
            Assert.True(Array.IndexOf(sBad, "smeg|KI") < Array.IndexOf(sBad, "frak|CW"))
            Assert.Contains("fraktal", IO.File.ReadAllLines(modGlobal.sWordFileGood))
            Assert.Equal("mind your words", RegPBucon("Warning Message"))
            Assert.Equal("tempban", RegPBucon("Kick Type"))
            Assert.Equal("1", RegPBucon("Instant Kick"))
            Assert.Equal("mind your words", modGlobal.sPBuconWarningMessage)
            ' Opened again, the form shows the saved words and a new row in each grid.
            WhenShown(Of frmBannedWords)(Sub(b)
                ' Counts include each grid's new row: 2 bad words + 1 = 3, 1 good word + 1 = 2.
                iRows = {b.dgvBadWords.Rows.Count, b.dgvGoodWords.Rows.Count}
                Harness.Click(b.cmdOK1)
            End Sub, oErr)
            Harness.Click(f.cmdPBuconBannedWords)
            Assert.Equal({3, 2}, iRows)
        End Sub)
    End Sub

    <Fact>
    Public Sub Word_lists_written_by_the_program_read_back_as_separate_words()
        Harness.Ui(Sub()
            Harness.Main()
            ' Two columns: frak as CW and smeg as KI, saved and then loaded back.
            modGlobal.PBuconBadWords = New Object(,) {{"frak", "smeg"}, {"CW", "KI"}}
            modGlobal.PBuconGoodWords = New Object() {"fraktal", "smegma"}
            modFiles.Word_List_Bad_Save_To_File()
            modFiles.Word_List_Good_Save_To_File()
            ' The arrays are reset before loading, so the asserts see only what the files gave.
            modGlobal.PBuconBadWords = New Object(1, 0) {}
            modGlobal.PBuconGoodWords = New Object(0) {}
            modFiles.Word_List_Bad_Get_From_File()
            modFiles.Word_List_Good_Get_From_File()
            ' Loaded with the KI word first, so frak (CW) moves behind smeg (KI).
            Assert.Equal({"smeg", "frak"}, Enumerable.Range(0, modGlobal.PBuconBadWords.GetLength(1)).Select(Function(i) CStr(modGlobal.PBuconBadWords(0, i))))
            Assert.Equal({"KI", "CW"}, Enumerable.Range(0, modGlobal.PBuconBadWords.GetLength(1)).Select(Function(i) CStr(modGlobal.PBuconBadWords(1, i))))
            Assert.Equal({"fraktal", "smegma"}, modGlobal.PBuconGoodWords.Cast(Of String))
            ' Blank lines before and among the words are skipped, and nothing of the last load stays.
            IO.File.WriteAllText(modGlobal.sWordFileBad, vbLf & "smeg|KI" & vbLf & vbLf & "frak|CW" & vbLf)
            IO.File.WriteAllText(modGlobal.sWordFileGood, vbLf & "smegma" & vbLf & vbLf & "fraktal" & vbLf)
            ' Three old entries. A load giving exactly two shows the arrays were replaced, not
            ' overwritten in place.
            modGlobal.PBuconBadWords = New Object(,) {{"old", "old", "old"}, {"KI", "KI", "KI"}}
            modGlobal.PBuconGoodWords = New Object() {"old", "old", "old"}
            modFiles.Word_List_Bad_Get_From_File()
            modFiles.Word_List_Good_Get_From_File()
            Assert.Equal({"smeg", "frak"}, Enumerable.Range(0, modGlobal.PBuconBadWords.GetLength(1)).Select(Function(i) CStr(modGlobal.PBuconBadWords(0, i))))
            Assert.Equal({"smegma", "fraktal"}, modGlobal.PBuconGoodWords.Cast(Of String))
        End Sub)
    End Sub

    <Fact>
    Public Sub A_player_who_keeps_saying_a_counted_word_gets_the_final_warning_then_a_kick()
        Harness.Ui(Sub()
            Dim f = Monitor()
            ' Only frak as a counted word, with warn at 2 and kick at 3.
            FilterSettings(New Object(,) {{"frak"}, {"CW"}})
            ' Client 40, so slot 41.
            Join(f, 40, "Gus")
            For i As Integer = 1 To 3
                Harness.ServerInput("say Gus what the frak")
            Next
            Assert.True(Read(f, Function() Rows("C", "Gus").Count = 3))
            ' The Bad cell per chat: the first count in parentheses, the second at the warn level,
            ' and the third marked KO at the kick level.
            Assert.Equal({"(X1)", "X2", "X3KO"}, Rows("C", "Gus").Select(Function(r) r("Bad").ToString()))
            ' The kick announcement is the last command, so waiting for it means the warning and
            ' kick were sent too.
            Assert.True(Sent("say Player Gus kicked for swearing"))
            Dim sLog = Harness.ServerLog()
            Assert.Contains("rcon: say Gus last chance", sLog)
            ' The kick uses client number 40, not slot 41.
            Assert.Contains("rcon: clientkick 40", sLog)
            ' The server's kick and loss of connection come back through the log.
            Assert.True(Read(f, Function() Rows("L", "Gus").Count = 1 AndAlso Rows("K", "Gus").Count = 1))
            ' The leave read back from the log empties slot 41.
            Assert.Equal("", Slot(f, 41))
        End Sub)
    End Sub

    <Fact>
    Public Sub An_instant_kick_word_kicks_only_while_instant_kick_is_on()
        Harness.Ui(Sub()
            Dim f = Monitor()
            ' Only smeg, as an instant-kick word.
            FilterSettings(New Object(,) {{"smeg"}, {"KI"}})
            Join(f, 41, "Hal")
            Harness.ServerInput("say Hal smeg off")
            Assert.True(Read(f, Function() Rows("C", "Hal").Count = 1))
            ' With instant kick off, the word is recorded in parentheses and nothing is sent.
            Assert.Equal("(KI)", Rows("C", "Hal")(0)("Bad"))
            modGlobal.bPBuconInstantKick = True
            ' Spaces are removed before matching (RemoveSpaces is on), so "s m e g" matches smeg.
            Harness.ServerInput("say Hal s m e g")
            Assert.True(Read(f, Function() Rows("C", "Hal").Count = 2))
            Assert.Equal("KI", Rows("C", "Hal")(1)("Bad"))
            Assert.True(Sent("clientkick 41"))
            ' Exactly one kick line for client 41 in the whole log, so the first chat sent none.
            Assert.Equal(1, Harness.ServerLog().Split(ControlChars.Lf).Count(Function(l) l.EndsWith("rcon: clientkick 41")))
            ' Turned off again for later tests.
            modGlobal.bPBuconInstantKick = False
        End Sub)
    End Sub

    <Fact>
    Public Sub The_word_check_skips_good_words_and_sees_through_doubled_letters_and_spaces()
        Harness.Ui(Sub()
            ' No connection is needed: PBucon_Is_Word_Banned is called directly and returns "no"
            ' or the word's type.
            Harness.Main()
            FilterSettings(New Object(,) {{"frak"}, {"CW"}})
            modGlobal.PBuconGoodWords = New Object() {"fraktal"}
            ' "Fraktal" is taken as the good word despite its capital.
            Assert.Equal("no", modPBUCON.PBucon_Is_Word_Banned("a Fraktal pattern"))
            ' The good word is skipped, but the separate frak is still caught.
            Assert.Equal("CW", modPBUCON.PBucon_Is_Word_Banned("fraktal frak"))
            ' Doubled letters are collapsed, so "ffrraaakk" matches frak.
            Assert.Equal("CW", modPBUCON.PBucon_Is_Word_Banned("ffrraaakk"))
            modGlobal.bPBuconRemoveSpaces = False
            ' With spaces kept, the spaced letters no longer match.
            Assert.Equal("no", modPBUCON.PBucon_Is_Word_Banned("f r a k"))
        End Sub)
    End Sub

    ' The player grid's actions

    <Fact>
    Public Sub Grid_actions_take_a_screenshot_highlight_the_player_and_PB_kick_with_minutes_and_reason()
        Harness.Ui(Sub()
            Dim f = Monitor()
            ' With this flag on, the screenshot is also announced by a say.
            modGlobal.bPbUconScreenshotMessage = True
            Join(f, 44, "Ivy")
            ' Client 44, so slot 45.
            SelectSlot(f, 45)
            ' Every confirmation box in this test is answered Yes.
            Harness.Answer = DialogResult.Yes
            Harness.Click(f.cmdPBuconScreenShot)
            Harness.Click(f.HighlightChatToolStripMenuItem)
            Assert.Equal("Ivy", modGlobal.sPBHighLightPlayer)
            f.ToolStriptxtDuration.Text = "15"
            f.ToolStriptxtPBkickReason.Text = "spam"
            Harness.Click(f.PBKickToolStripMenuItem)
            ' The kick uses the slot number (45), the minutes and the reason in quotes.
            Assert.True(Sent("pb_sv_kick 45 15 ""spam"""))
            Dim sLog = Harness.ServerLog()
            ' The screenshot request also takes the slot number.
            Assert.Contains("rcon: PB_SV_GetSs 45", sLog)
            Assert.Contains("rcon: say Screen shot taken of Ivy...!", sLog)
            ' The confirmation text lists name, duration and reason on CRLF-separated lines.
            Assert.Contains("Kick player: Ivy" & vbCrLf & "Duration: 15" & vbCrLf & "Reason: spam", Harness.Messages)
            ' The kick drops the player, and the log read records a leave.
            Assert.True(Read(f, Function() Rows("L", "Ivy").Count = 1))
            ' Cleared so later chat is not highlighted.
            modGlobal.sPBHighLightPlayer = ""
        End Sub)
    End Sub

    <Fact>
    Public Sub Kick_temp_ban_and_ban_send_the_client_number_and_nothing_when_answered_No()
        Harness.Ui(Sub()
            Dim f = Monitor()
            Join(f, 46, "Jon")
            ' No log read until the end, so Jon's row stays while the commands go out.
            f.tmrPBUCON.Enabled = False
            SelectSlot(f, 47)
            ' Answered No: the kick button and the ban menu item send nothing. Yes then lets the
            ' temp ban and the kick menu item go out.
            Harness.Answer = DialogResult.No
            Harness.Click(f.cmdPBuconKick)
            Harness.Click(f.BanToolStripMenuItem)
            Harness.Answer = DialogResult.Yes
            Harness.Click(f.TempBanToolStripMenuItem)
            Harness.Click(f.KickToolStripMenuItem)
            ' Both use client number 46, not slot 47.
            Assert.True(Sent("clientkick 46"))
            Dim sLog = Harness.ServerLog()
            Assert.Contains("rcon: tempbanclient 46", sLog)
            Assert.DoesNotContain("rcon: banclient 46", sLog)
            ' The refused ban still showed its confirmation, with the player's name on a second
            ' line.
            Assert.Contains("Ban player" & vbCrLf & "Jon", Harness.Messages)
            ' A slot without a player asks nothing.
            Dim iAsked = Harness.Messages.Count
            ' Slot 64 holds no player in these tests.
            SelectSlot(f, 64)
            Harness.Click(f.cmdPBuconBan)
            Assert.Equal(iAsked, Harness.Messages.Count)
            ' Turned back on, so later tests' Read calls see log rows again.
            f.tmrPBUCON.Enabled = True
        End Sub)
    End Sub

    ' Remote admin by chat

    ''' <summary>Approves the player in a slot through the grid's menu and returns the approved grid's row.</summary>
    Private Shared Function Approve(f As frmRconMax, iSlot As Integer) As DataGridViewRow
        SelectSlot(f, iSlot)
        Harness.Answer = DialogResult.Yes
        Harness.Click(f.ApproveForRAToolStripMenuItem)
        ' The approved grid row whose GUID equals the slot's. Single throws when there is none or
        ' more than one.
        Return f.dgvRemoteAdminApprovedPlayers.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("GUID").Value.ToString() = GuidIn(f, iSlot))
    End Function

    ''' <summary>
    ''' Clicks only when the state differs, so the box's click handler runs and saves as a user's
    ''' click would.
    ''' </summary>
    Private Shared Sub Tick(c As CheckBox, bOn As Boolean)
        If c.Checked <> bOn Then Harness.Click(c)
    End Sub

    <Fact>
    Public Sub An_approved_player_runs_an_allowed_max_command_and_a_deleted_approval_ends_it()
        Harness.Ui(Sub()
            Dim f = Monitor()
            Join(f, 50, "Kai")
            Dim sGuid = GuidIn(f, 51)
            Dim oRow = Approve(f, 51)
            ' The row number builds the registry value names, e.g. No 3 gives "p3guid" and
            ' "p3enabled".
            Dim sNo = oRow.Cells("No").Value.ToString()
            Assert.Equal("Kai", oRow.Cells("Player").Value)
            Assert.True(CBool(oRow.Cells("Enable").Value))
            Dim oReg = modGlobal.RegKeyAppRoot.OpenSubKey("Approved Players")
            Assert.Equal(sGuid, oReg.GetValue("p" & sNo & "guid"))
            Assert.Equal("1", oReg.GetValue("p" & sNo & "enabled"))
            ' The master allow box and the kill-cam box must both be on for the chat command to
            ' run.
            Tick(f.chkRemoteAdminAllow, True)
            Tick(f.chkRemoteAdminAllowChangeKillCam, True)
            ' The box's click saved its state as "1" under the Remote Admin key.
            Assert.Equal("1", modGlobal.RegKeyAppRoot.OpenSubKey("Remote Admin").GetValue("Allow Change Kill Cam"))
            Harness.ServerInput("say Kai max.killcam.on")
            Assert.True(Read(f, Function() Rows("C", "Kai").Count = 1))
            ' The chat command is turned into the matching rcon setting.
            Assert.True(Sent("scr_game_allowkillcam 1"))
            ' Delete the approval from the Remote Admin tab.
            f.dgvRemoteAdminApprovedPlayers.CurrentCell = f.dgvRemoteAdminApprovedPlayers.Item(0, oRow.Index)
            Harness.Click(f.cmdRemoteAdminDelete)
            ' The GUID value is left in place as an empty string.
            Assert.Equal("", oReg.GetValue("p" & sNo & "guid"))
            Assert.DoesNotContain(f.dgvRemoteAdminApprovedPlayers.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("GUID").Value.ToString() = sGuid)
            ' Kai no longer counts as a remote admin once the approval is gone.
            Assert.False(CBool(modPBUCON.PBucon_Admin_Player("Kai")))
        End Sub)
    End Sub

    <Fact>
    Public Sub A_max_command_needs_its_box_and_an_approved_caller_and_a_kick_names_the_matched_player()
        Harness.Ui(Sub()
            Dim f = Monitor()
            Join(f, 52, "Lou")
            Join(f, 53, "Mabel")
            ' Only Mabel (client 53, slot 54) is approved.
            Approve(f, 54)
            Tick(f.chkRemoteAdminAllow, True)
            Tick(f.chkRemoteAdminAllowKick, False)
            Tick(f.chkRemoteAdminAllowFastRestart, True)
            ' The kick box is off; Lou is not approved.
            Harness.ServerInput("say Mabel max.kick.lou")
            Harness.ServerInput("say Lou max.fastrestart")
            ' Both chats are read before the kick box is turned on, so the first kick can't run
            ' late.
            Assert.True(Read(f, Function() Rows("C", "Mabel").Count = 1 AndAlso Rows("C", "Lou").Count = 1))
            Tick(f.chkRemoteAdminAllowKick, True)
            ' "lo" partly matches Lou; the sent kick quotes the full name.
            Harness.ServerInput("say Mabel max.kick.lo")
            Assert.True(Read(f, Function() Rows("C", "Mabel").Count = 2))
            Assert.True(Sent("onlykick ""Lou"""))
            ' Log text from Mabel's join on, so commands from earlier tests are not counted.
            Dim sSince = Harness.ServerLog().Substring(Harness.ServerLog().IndexOf("stdin: join 53 Mabel"))
            ' Exactly one kick since then, so the refused kick sent nothing.
            Assert.Equal(1, sSince.Split(ControlChars.Lf).Count(Function(l) l.Contains("rcon: onlykick ")))
            Assert.DoesNotContain("rcon: fast_restart", sSince)
            ' An upper-case kick names its player too; a temp ban by id needs the temp ban box, not the kick box.
            Join(f, 55, "Nell")
            Tick(f.chkRemoteAdminAllowTempBan, False)
            ' The MAX. prefix in upper case is still taken as a command.
            Harness.ServerInput("say Mabel MAX.KICK.nell")
            Assert.True(Read(f, Function() Rows("C", "Mabel").Count = 3))
            Assert.True(Sent("onlykick ""Nell"""))
            ' Temp ban by id with the temp ban box off, while the kick box is on.
            Harness.ServerInput("say Mabel max.tempbanid.56")
            Assert.True(Read(f, Function() Rows("C", "Mabel").Count = 4))
            ' No kick command went out for the temp ban.
            Assert.DoesNotContain("rcon: kick ", Harness.ServerLog().Substring(Harness.ServerLog().IndexOf("stdin: join 53 Mabel")))
            ' A row that fails is reported and the log is still read on the timer.
            Dim iBoxes As Integer = Harness.Messages.Count
            ' "x" is not a client number, so this row fails.
            Harness.ServerInput("say Mabel max.kickid.x")
            Assert.True(Read(f, Function() Harness.Messages.Count > iBoxes))
            ' The failing row is reported in a message box, and the timer stays on for later
            ' reads.
            Assert.True(f.tmrPBUCON.Enabled)
        End Sub)
    End Sub

    ' Chat archive and player-count stats

    <Fact>
    Public Sub Chat_is_archived_to_the_day_file_and_the_player_count_to_the_stats_file()
        Harness.Ui(Sub()
            Dim f = Monitor()
            ' Archive on, fields split by "|".
            modGlobal.bPBuconArchiveChat = True
            modGlobal.sPBuconDelim = "|"
            ' Ensures the menu ends checked and saved as "1".
            If Not f.menuPbuconSaveStats.Checked Then Harness.Click(f.menuPbuconSaveStats)
            Assert.Equal("1", RegPBucon("Save Stats"))
            Join(f, 56, "Nia")
            Harness.ServerInput("say Nia hello archive")
            Assert.True(Read(f, Function() Rows("C", "Nia").Count = 1))
            ' Unticks stats again, so later tests run with it off.
            Harness.Click(f.menuPbuconSaveStats)
            ' Day file: local server folder, today as yyyy-MM-dd, then "_chat_archive_", the
            ' server IP, "_" and the port.
            Dim sArchive = IO.File.ReadAllText(modGlobal.sLocalFolderForServer & Format(Now, "yyyy-MM-dd") & "_chat_archive_127.0.0.1_" & Harness.ServerPort & ".csv")
            ' Chat row: Rec C, an empty slot field, the padded name, an empty field, the text and
            ' a trailing delimiter, ending in LF.
            Assert.Contains("|C|| Nia| |hello archive|" & vbLf, sArchive)
            ' Join row: slot 57 (client 56), the padded name, two empty fields and the 32-hex
            ' GUID.
            Assert.Matches("\|J\|57\| Nia\| \|\|[0-9a-f]{32}\n", sArchive)
            Dim sStats = IO.File.ReadAllLines(modGlobal.sLocalFolderForServer & "stats_127.0.0.1_" & Harness.ServerPort & ".csv")
            ' Last stats line: date and time, the QP tag, then the player count.
            Assert.Matches("^\d\d/\d\d/\d{4} \d\d:\d\d:\d\d\|QP\|\d+$", sStats.Last())
            ' The tests run in en-US (test.sh), whose short dates put the month first.
            Assert.StartsWith(Format(Now, "MM/dd/yyyy"), sStats.Last())
        End Sub)
    End Sub

    ' The LCM menu's view options

    <Fact>
    Public Sub Show_join_leave_and_show_quick_msg_filter_the_chat_grid_and_the_licence_opens_in_the_editor()
        Harness.Ui(Sub()
            Dim f = Monitor()
            Join(f, 60, "Otto")
            ' A quick-message token in chat is stored as a Q row.
            Harness.ServerInput("say Otto QUICKMESSAGE_FOLLOW_ME")
            Assert.True(Read(f, Function() Rows("Q", "Otto").Count = 1))
            ' Checks the rows shown in the grid, which the view options filter; the table behind
            ' it is not checked.
            Dim oShown As Func(Of String, Boolean) = Function(sRec) f.dgPBUCON.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells("Rec").Value.ToString() = sRec)
            ' The first click makes sure the option is on, so the next click always turns it off.
            If Not f.menuPbuconShowJoinLeave.Checked Then Harness.Click(f.menuPbuconShowJoinLeave)
            Harness.Click(f.menuPbuconShowJoinLeave)
            Assert.Equal("0", RegPBucon("Show Join Leave"))
            ' Hiding joins and leaves also hides the Slot column.
            Assert.False(f.dgPBUCON.Columns("Slot").Visible)
            Assert.False(oShown("J") OrElse oShown("L"))
            Assert.True(oShown("Q"))
            Harness.Click(f.menuPbuconShowJoinLeave)
            Assert.Equal("1", RegPBucon("Show Join Leave"))
            Assert.True(oShown("J"))
            If Not f.menuPbuconShowQuickMsg.Checked Then Harness.Click(f.menuPbuconShowQuickMsg)
            ' Same pattern: make sure it is on, then turn it off and check that only Q rows
            ' vanish.
            Harness.Click(f.menuPbuconShowQuickMsg)
            Assert.Equal("0", RegPBucon("Show Quick Message"))
            Assert.False(oShown("Q"))
            Assert.True(oShown("J"))
            ' Quick messages back on for later tests.
            Harness.Click(f.menuPbuconShowQuickMsg)
            ' Puts this class's PATH and editor log back before the licence opens.
            EditorStandIn()
            ' Line count before the click, so the wait below sees the new launch.
            Dim iLines = StandInLog().Length
            Harness.Click(f.menuPbuconLicence)
            Assert.True(Harness.PumpUntil(Function() StandInLog().Length > iLines))
            Assert.EndsWith("PBUCON License Agreement.txt", StandInLog().Last())
        End Sub)
    End Sub

    <Fact>
    Public Sub The_stored_log_read_frequency_sets_the_chat_timer()
        Harness.Ui(Sub()
            Dim f = Harness.Main()
            ' CreateSubKey opens the key, or creates it if missing, with write access.
            Dim oKey = modGlobal.RegKeyAppRoot.CreateSubKey("PBucon")
            ' Stored in seconds: "4" gives a 4000 ms interval.
            oKey.SetValue("Log Read Freq", "4")
            modregSettings.Reg_Get_PBUCN_Info()
            Assert.Equal(4000, f.tmrPBUCON.Interval)
            ' Sets 10 s and applies it again, so later tests get that interval.
            oKey.SetValue("Log Read Freq", "10")
            modregSettings.Reg_Get_PBUCN_Info()
        End Sub)
    End Sub

End Class
