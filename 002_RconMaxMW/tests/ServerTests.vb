Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Xunit
Imports RconMaxMW

''' <summary>
''' Connect, saved servers, the console box and the Server General / Server Other settings, each
''' run from its control against the game server stand-in.
''' </summary>
<Collection("Program")>
Public Class ServerTests

#Region "Helpers"

    ''' <summary>The rcon commands the stand-in logged after the given log length.</summary>
    Private Shared Function RconSince(ByVal iMark As Integer) As List(Of String)
        ' Takes the log text written after iMark, splits it into lines and keeps only those
        ' holding " rcon: ", cutting each at the end of that marker (its 7 characters). A line
        ' ending " rcon: sv_hostname" yields "sv_hostname". The list keeps log order, so tests can
        ' assert the exact sequence of commands sent.
        Return Harness.ServerLog().Substring(iMark).Split(ControlChars.Lf).
            Where(Function(l) l.Contains(" rcon: ")).
            Select(Function(l) l.Substring(l.IndexOf(" rcon: ") + 7)).ToList()
    End Function

    ''' <summary>
    ''' The log's length now; pass it to RconSince later to see only the commands sent after this
    ''' point.
    ''' </summary>
    Private Shared Function Mark() As Integer
        Return Harness.ServerLog().Length
    End Function

    ''' <summary>Types text as a user does: KeyPress first, and the character only when not refused.</summary>
    Private Shared Sub Type(ByVal t As TextBox, ByVal sText As String)
        ' Each character goes through the form's own key handling before it reaches the box, so
        ' filters on the box behave as they would for a person typing.
        For Each ch As Char In sText
            Dim e As New KeyPressEventArgs(ch)
            ' OnKeyPress is protected, so it is reached by reflection; calling it raises the
            ' KeyPress event and runs every handler the form attached to this box.
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {e})
            ' A handler that sets Handled refuses the character. This is how "7x00" typed into the
            ' gravity box ends up as 700 in the gravity test below.
            If Not e.Handled Then t.AppendText(ch)
        Next
    End Sub

    ''' <summary>
    ''' Clearing first makes the typed text replace the old value instead of adding to it.
    ''' </summary>
    Private Shared Sub Retype(ByVal t As TextBox, ByVal sText As String)
        t.Clear()
        Type(t, sText)
    End Sub

    ''' <summary>A console command through the Connect tab's box; returns the reply shown there.</summary>
    Private Shared Function Console(ByVal f As frmRconMax, ByVal sCommand As String) As String
        ' At a person's pace: the replies to what was sent before have come in.
        Harness.Pump(300)
        ' The reply box is only read, never cleared here, so the wait below ends as soon as it
        ' holds any text.
        f.txtSendCommand.Text = sCommand
        Harness.Click(f.cmdSendCommand)
        Harness.PumpUntil(Function() f.txtManualMessageResponse.Text <> "")
        Return f.txtManualMessageResponse.Text
    End Function

    ''' <summary>Adds a server through the Add button's dialog, which is modal: a timer fills it in.</summary>
    Private Shared Sub AddServer(ByVal f As frmRconMax, ByVal sName As String, ByVal sIP As String, ByVal sPort As String, ByVal sRcon As String)
        ' Clicking Add opens the dialog modally, so the Click call below does not return until the
        ' dialog closes; this timer's ticks still run inside the dialog's message loop and do the
        ' filling in.
        Dim oTimer As New Timer With {.Interval = 100}
        AddHandler oTimer.Tick, Sub()
                                    Dim d = Application.OpenForms.OfType(Of frmAddServer)().FirstOrDefault()
                                    ' Ticks that come before the dialog is shown do nothing and
                                    ' wait for the next one.
                                    If d Is Nothing OrElse Not d.Visible Then Exit Sub
                                    ' Stopped before filling in, so the fields are set and Save is
                                    ' clicked only once.
                                    oTimer.Stop()
                                    d.txtName.Text = sName
                                    d.txtIP.Text = sIP
                                    d.txtPort.Text = sPort
                                    d.txtRconPassword.Text = sRcon
                                    Harness.Click(d.cmdSave)
                                End Sub
        oTimer.Start()
        ' Returns once the Save click has closed the dialog; the timer is then disposed.
        Harness.Click(f.cmdAddServer)
        oTimer.Dispose()
    End Sub

    ''' <summary>
    ''' Finds a saved server's row by name, ignoring case, or returns -1 when no row matches; the
    ''' delete test relies on the -1.
    ''' </summary>
    Private Shared Function ListIndex(ByVal f As frmRconMax, ByVal sName As String) As Integer
        For i As Integer = 0 To f.lstConnectServers.Items.Count - 1
            If String.Equals(CStr(f.lstConnectServers.Items(i)), sName, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Private Shared Function Xdotool(ByVal sArgs As String) As String
        ' Output is read to the end before waiting for exit, so a full output pipe cannot hold the
        ' tool and this call up.
        Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", sArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim sOut As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return sOut
    End Function

    ''' <summary>How many windows on the screen say they are connected.</summary>
    Private Shared Function ConnectedWindows() As Integer
        ' Counts the window ids xdotool prints, one per line. RemoveEmptyEntries makes empty
        ' output count as 0, where a plain split would give one empty entry.
        Return Xdotool("search --onlyvisible --name ""Connected to server: CoD4Host""").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    Private Shared Function Connected(ByVal f As frmRconMax) As Boolean
        ' Both the title and the disabled Connect button are required, so a title left over from
        ' an earlier connection is not enough.
        Return f.Text.Contains("Connected to server: ") AndAlso Not f.cmdConnect.Enabled
    End Function

#End Region

    <Fact>
    Public Sub Double_click_on_a_saved_server_connects_with_its_details()
        Harness.Ui(Sub()
                       Dim f = Harness.Main()
                       AddServer(f, "DoubleClick", "127.0.0.1", CStr(Harness.GameServer()), Harness.ServerPassword)
                       f.tbMAX.SelectedTab = f.tpConnect
                       ' Starts from a disconnected form, so the connection asserted below can
                       ' only come from the double click.
                       Harness.PumpUntil(Function() Not Connected(f))
                       Dim i As Integer = ListIndex(f, "DoubleClick")
                       ' The target point is 20 pixels in from the row's left edge and halfway
                       ' down it, turned into screen coordinates because xdotool works in those.
                       Dim r = f.lstConnectServers.GetItemRectangle(i)
                       Dim pt = f.lstConnectServers.PointToScreen(New Drawing.Point(r.X + 20, r.Y + r.Height \ 2))
                       Dim iMark = Mark()
                       ' A real double click, so the list raises its events in its own order.
                       Dim p = Process.Start("xdotool", String.Format("mousemove {0} {1} click --repeat 2 --delay 80 1", pt.X, pt.Y))
                       ' Messages are pumped while xdotool runs, so the form handles each click as
                       ' it arrives rather than after the tool has finished.
                       Harness.PumpUntil(Function() p.HasExited)
                       Assert.True(Harness.PumpUntil(Function() Connected(f)))
                       ' The connect sequence includes this command, so its presence shows the
                       ' connection reached the server.
                       Assert.Contains("set g_rconmax 1", RconSince(iMark))
                       ' The connection keeps the server's details: the next command is accepted.
                       Harness.Click(f.cmdPBgetVer)
                       Assert.True(Harness.PumpUntil(Function() f.txtPBversion.Text <> ""))
                       ' Nothing written since the mark reports a bad password, so the password
                       ' kept with the saved server was the one used.
                       Assert.DoesNotContain("BAD PASSWORD", Harness.ServerLog().Substring(iMark))
                   End Sub)
    End Sub

    <Fact>
    Public Sub A_saved_servers_name_on_the_command_line_connects_at_start()
        Dim sHome As String = Environment.GetEnvironmentVariable("HOME")
        Harness.Ui(Sub() AddServer(Harness.Main(), "ArgServer", "127.0.0.1", CStr(Harness.GameServer()), Harness.ServerPassword))
        ' The registry is kept in files, written a moment after a change.
        Dim sValues As String = IO.Path.Combine(sHome, ".mono", "registry", "CurrentUser", "rconmax(mw)", "servers", "argserver", "values.xml")
        Dim dEnd As Date = Now.AddSeconds(20)
        ' Polls every 200 ms for up to 20 seconds until the file exists and holds the server's
        ' port; if that time runs out, the test carries on.
        Do Until (IO.File.Exists(sValues) AndAlso IO.File.ReadAllText(sValues).Contains(CStr(Harness.ServerPort))) OrElse Now > dEnd
            Threading.Thread.Sleep(200)
        Loop
        ' A second copy of the program, with a home of its own holding the saved servers.
        Dim sChildHome As String = IO.Path.Combine(IO.Path.GetTempPath(), "rconmax-args-" & Guid.NewGuid().ToString("N"))
        Dim oCopy As New Microsoft.VisualBasic.Devices.Computer
        ' The child's home gets a copy of the whole registry tree, so it finds the server saved
        ' above, while its own writes do not touch the test's registry.
        oCopy.FileSystem.CopyDirectory(IO.Path.Combine(sHome, ".mono"), IO.Path.Combine(sChildHome, ".mono"))
        Dim sDir As String = AppDomain.CurrentDomain.BaseDirectory
        ' The program runs again under another file name. Its config file is copied under the
        ' matching name, because .NET looks for "<exe name>.config" next to the executable.
        IO.File.Copy(IO.Path.Combine(sDir, "RconMaxMW.exe"), IO.Path.Combine(sDir, "RconMaxMWArgs.exe"), True)
        IO.File.Copy(IO.Path.Combine(sDir, "RconMaxMW.exe.config"), IO.Path.Combine(sDir, "RconMaxMWArgs.exe.config"), True)
        ' Connected windows counted before the child starts, so the assertion afterwards can
        ' require exactly one more.
        Dim iTitles As Integer = ConnectedWindows()
        Dim iMark = Mark()
        ' The single argument is the saved server's name; the connect this test expects comes from
        ' it.
        Dim oStart As New ProcessStartInfo("mono", """" & IO.Path.Combine(sDir, "RconMaxMWArgs.exe") & """ ArgServer")
        oStart.UseShellExecute = False
        oStart.WorkingDirectory = sChildHome
        oStart.EnvironmentVariables("HOME") = sChildHome
        ' Any HTTP proxy use goes to local port 9, so web requests the child makes stay on this
        ' machine.
        oStart.EnvironmentVariables("http_proxy") = "http://127.0.0.1:9"
        oStart.RedirectStandardOutput = True
        oStart.RedirectStandardError = True
        Dim oChild As Process = Process.Start(oStart)
        ' Both streams are read in the background, so the child never blocks on a full pipe.
        oChild.BeginOutputReadLine()
        oChild.BeginErrorReadLine()
        Try
            ' Its splash waits for OK (unregistered); the connect comes after it.
            Dim sSplash As String = ""
            dEnd = Now.AddSeconds(60)
            ' Polls every half second for up to 60 seconds for a visible window whose title starts
            ' with the program's name; Trim strips the newline so the result can be passed back as
            ' a window id.
            Do While sSplash = "" AndAlso Now < dEnd
                Threading.Thread.Sleep(500)
                sSplash = Xdotool("search --onlyvisible --name ""^RconMax\(MW\) - """).Trim()
            Loop
            Assert.NotEqual("", sSplash)
            ' Clicks at a fixed point relative to the splash window's corner to dismiss it.
            Xdotool("mousemove --window " & sSplash & " 328 384 click 1")
            dEnd = Now.AddSeconds(30)
            ' AndAlso binds tighter than OrElse, so the loop waits until both sv_hostname has been
            ' logged and a new connected window shows, or until 30 seconds pass.
            Do Until RconSince(iMark).Contains("sv_hostname") AndAlso ConnectedWindows() > iTitles OrElse Now > dEnd
                Threading.Thread.Sleep(500)
            Loop
            ' The exact sequence after the mark: two "say" commands, the connect marker, then the
            ' host name query, with nothing else in between.
            Assert.Equal({"say", "say", "set g_rconmax 1", "sv_hostname"}, RconSince(iMark))
            Assert.Equal(iTitles + 1, ConnectedWindows())
        Finally
            ' Runs even when an assertion fails, so no copy of the program is left running and the
            ' temporary home is removed.
            If Not oChild.HasExited Then oChild.Kill()
            oChild.WaitForExit()
            IO.Directory.Delete(sChildHome, True)
        End Try
    End Sub

    <Fact>
    Public Sub Saved_servers_are_added_picked_saved_and_deleted_in_the_registry()
        Harness.Ui(Sub()
                       Dim f = Harness.Main()
                       f.tbMAX.SelectedTab = f.tpConnect
                       ' Stays on the UI thread: AddServer returns only after the dialog has saved
                       ' and closed.
                       AddServer(f, "Spare", "127.0.0.2", "28961", "pw1")
                       Dim i As Integer = ListIndex(f, "Spare")
                       Assert.NotEqual(-1, i)
                       ' Picked from the list, its details come back from the registry.
                       f.lstConnectServers.SelectedIndex = If(i = 0 AndAlso f.lstConnectServers.Items.Count > 1, 1, 0)
                       f.lstConnectServers.SelectedIndex = i
                       ' These fields are filled from the saved registry values when the row is
                       ' picked.
                       Assert.Equal({"127.0.0.2", "28961", "pw1"}, {f.txtConnectServerIP.Text, f.txtConnectServerPort.Text, f.txtConnectRconPassword.Text})
                       f.txtConnectServerPort.Text = "28962"
                       Harness.Click(f.cmdServerSave)
                       ' The saved server's key; its "Port Number" value must hold the edited port
                       ' after Save.
                       Dim oKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("RconMax(MW)\Servers\Spare")
                       Assert.Equal("28962", CStr(oKey.GetValue("Port Number")))
                       Harness.Click(f.cmdDeleteServer)
                       Assert.Equal(-1, ListIndex(f, "Spare"))
                       ' OpenSubKey returns Nothing once the key is gone, so the delete removed
                       ' the registry key and not just the list row.
                       Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("RconMax(MW)\Servers\Spare"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub A_console_command_shows_its_reply_and_is_kept_in_the_history()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Console(f, "set rconmax_console 42")
                       ' Enter in the box sends as the button does.
                       f.txtSendCommand.Text = "rconmax_console"
                       ' Cleared so the wait below can only be satisfied by the reply to the Enter
                       ' press.
                       f.txtManualMessageResponse.Text = ""
                       ' OnKeyDown is protected and is called by reflection, which raises KeyDown
                       ' on the box with Enter just as the keyboard would.
                       GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtSendCommand, {New KeyEventArgs(Keys.Enter)})
                       ' The server echoes the value set by the first command, so the reply proves
                       ' the second command was really sent.
                       Assert.True(Harness.PumpUntil(Function() f.txtManualMessageResponse.Text.Contains("""rconmax_console"" is: ""42^7""")))
                       Dim oKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("RconMax(MW)\Recent Commands")
                       ' The history is kept as values of one registry key; any value holding the
                       ' command passes, whatever its name.
                       Assert.Contains("rconmax_console", oKey.GetValueNames().Select(Function(n) CStr(oKey.GetValue(n))))
                   End Sub)
    End Sub

    <Fact>
    Public Sub A_wrong_rcon_password_shows_the_programs_message_once()
        Harness.Ui(Sub()
                       Dim f = Harness.Main()
                       ' Called so that the server is running; the port used below comes from
                       ' ServerPort.
                       Harness.GameServer()
                       ' Messages shown before this point are ignored; only new ones are checked.
                       Dim iMessages As Integer = Harness.Messages.Count
                       f.txtConnectServerIP.Text = "127.0.0.1"
                       f.txtConnectServerPort.Text = CStr(Harness.ServerPort)
                       f.txtConnectRconPassword.Text = "wrong"
                       Harness.Pump(300)
                       Harness.Click(f.cmdConnect)
                       ' A fixed wait rather than a condition, so that a repeated message has time
                       ' to appear and fail the assertion below.
                       Harness.Pump(2500)
                       Assert.Equal({"Invalid Rcon password."}, Harness.Messages.Skip(iMessages))
                       ' The expected message is removed, so later tests that count messages don't
                       ' see it.
                       Harness.Messages.RemoveRange(iMessages, Harness.Messages.Count - iMessages)
                       Assert.False(Connected(f))
                       ' Leaves the shared form connected for the tests that follow.
                       Harness.Connect()
                   End Sub)
    End Sub

    <Fact>
    Public Sub General_settings_are_read_from_the_servers_table()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       ' A value the server would not hold otherwise, so seeing 321 shows the read
                       ' really came from the server; it is reset to 0 at the end.
                       Console(f, "sv_maxPing 321")
                       Harness.Click(f.cmdServerGeneralGet)
                       Assert.True(Harness.PumpUntil(Function() f.txtServerMaxPing.Text = "321" AndAlso f.txtServerGameName.Text = "Call of Duty 4"))
                       Console(f, "sv_maxPing 0")
                   End Sub)
    End Sub

    <Fact>
    Public Sub Changed_general_settings_alone_are_sent_and_read_back()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Harness.Click(f.cmdServerGeneralGet)
                       Harness.PumpUntil(Function() f.txtServerHostName.Text <> "")
                       ' Lets the rest of the read's replies arrive before the boxes are edited.
                       Harness.Pump(1000)
                       ' The time stamp makes the values differ from any left by an earlier run,
                       ' so the read-back can only match this run's send.
                       Dim sStamp As String = Now.ToString("HHmmss")
                       Retype(f.txtServerAdmin, "Ann" & sStamp)
                       Retype(f.txtServerLocation, "Leeds" & sStamp)
                       Retype(f.txtServerEmail, "ann" & sStamp & "@example.org")
                       Dim iMark = Mark()
                       Harness.Click(f.cmdServerGeneralSend)
                       ' Only the three edited settings are sent, in this order (admin, email,
                       ' location), which is not the order they were typed.
                       Assert.Equal({"_admin ""Ann" & sStamp & """", "_email ""ann" & sStamp & "@example.org""", "_location ""Leeds" & sStamp & """"}, RconSince(iMark))
                       ' Emptied so the wait below can only pass once the server's values have
                       ' been written back into the boxes.
                       f.txtServerAdmin.Text = ""
                       f.txtServerLocation.Text = ""
                       f.txtServerEmail.Text = ""
                       Harness.Click(f.cmdServerGeneralGet)
                       Assert.True(Harness.PumpUntil(Function() f.txtServerAdmin.Text = "Ann" & sStamp AndAlso f.txtServerLocation.Text = "Leeds" & sStamp AndAlso f.txtServerEmail.Text = "ann" & sStamp & "@example.org"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub After_a_read_nothing_is_sent_until_a_general_setting_is_changed()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Harness.Click(f.cmdServerGeneralGet)
                       Harness.PumpUntil(Function() f.txtServerHostName.Text <> "")
                       Harness.Pump(1000)
                       Dim iMark = Mark()
                       ' Sending straight after a read must send nothing.
                       Harness.Click(f.cmdServerGeneralSend)
                       ' Typing a gravity is no general setting either.
                       Retype(f.txtServerOtherGravity, "700")
                       ' Changing gravity must not cause a general send either, so the log since
                       ' the mark stays empty.
                       Harness.Click(f.cmdServerGeneralSend)
                       Harness.Pump(300)
                       Assert.Empty(RconSince(iMark))
                   End Sub)
    End Sub

    <Fact>
    Public Sub A_max_clients_change_is_followed_by_a_restart_so_it_takes_effect()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Harness.Click(f.cmdServerGeneralGet)
                       Harness.PumpUntil(Function() f.txtServerMaxClients.Text <> "")
                       Harness.Pump(1000)
                       Dim sOld As String = f.txtServerMaxClients.Text
                       ' Pasted text that is no number leaves the public slots as they are.
                       Dim sPublic As String = f.txtServerPublicClients.Text
                       ' Set directly, as a paste would be, which skips the KeyPress filter that
                       ' Type goes through.
                       f.txtServerMaxClients.Text = "2x"
                       Assert.Equal(sPublic, f.txtServerPublicClients.Text)
                       Retype(f.txtServerMaxClients, "20")
                       Dim iMark = Mark()
                       Harness.Click(f.cmdServerGeneralSend)
                       ' The new client limit goes first and a fast_restart follows it.
                       Assert.Equal({"sv_maxclients ""20""", "fast_restart"}, RconSince(iMark))
                       f.txtServerMaxClients.Text = ""
                       Harness.Click(f.cmdServerGeneralGet)
                       Assert.True(Harness.PumpUntil(Function() f.txtServerMaxClients.Text = "20"))
                       Harness.Pump(1000)
                       ' The old limit is put back and sent, which leaves the shared server as it
                       ' was for the other tests.
                       Retype(f.txtServerMaxClients, sOld)
                       Harness.Click(f.cmdServerGeneralSend)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Server_and_private_passwords_are_set_cleared_and_read_back()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Dim iMark = Mark()
                       f.txtServerPassword.Text = "joinme"
                       Harness.Click(f.cmdServerPasswordSet)
                       f.txtServerPrivateClientPassword.Text = "vip"
                       Harness.Click(f.cmdServerPrivateClientPasswordSet)
                       ' Each set is followed by a query of the same setting; the join password
                       ' also triggers a fast_restart before its query.
                       Assert.Equal({"g_password joinme", "fast_restart", "g_password", "sv_privatepassword vip", "sv_privatepassword"}, RconSince(iMark))
                       Harness.Click(f.cmdServerPasswordClear)
                       Harness.Click(f.cmdServerPrivateClientPasswordClear)
                       ' The boxes still show the old passwords until the server's answers come.
                       Assert.True(Harness.PumpUntil(Function() f.txtServerPassword.Text = "" AndAlso f.txtServerPrivateClientPassword.Text = ""))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Shut_down_sends_quit_only_after_yes()
        ' A server of its own, since quit ends it.
        Dim oFree As New Net.Sockets.UdpClient(0, Net.Sockets.AddressFamily.InterNetwork)
        Dim iPort As Integer = CType(oFree.Client.LocalEndPoint, Net.IPEndPoint).Port
        oFree.Close()
        Dim sLog As String = IO.Path.GetTempFileName()
        Dim sExe As String = IO.Path.Combine(Harness.RepoRoot, "stubs", "GameServer", "bin", "Debug", "net48", "GameServer.exe")
        ' Starts the game server on that port with the rcon password "secret" and its own log
        ' file; the Connect below uses the same password.
        Dim oServer As Process = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} secret """" ""{2}""", sExe, iPort, sLog)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        oServer.BeginOutputReadLine()
        ' Gives the server time to start listening before the form tries to connect.
        Threading.Thread.Sleep(1500)
        Try
            Harness.Ui(Sub()
                           Dim f = Harness.Main()
                           f.txtConnectServerIP.Text = "127.0.0.1"
                           f.txtConnectServerPort.Text = CStr(iPort)
                           f.txtConnectRconPassword.Text = "secret"
                           Harness.Click(f.cmdConnect)
                           Assert.True(Harness.PumpUntil(Function() Connected(f)))
                           Dim iMessages As Integer = Harness.Messages.Count
                           ' Harness.Answer is the reply given to the program's confirmation box;
                           ' No must leave the server running.
                           Harness.Answer = DialogResult.No
                           Harness.Click(f.cmdServerShutDown)
                           Harness.Pump(500)
                           Assert.False(oServer.HasExited)
                           Harness.Answer = DialogResult.Yes
                           Harness.Click(f.cmdServerShutDown)
                           Assert.True(Harness.PumpUntil(Function() oServer.HasExited))
                           ' Each of the two clicks showed its confirmation, whichever answer it
                           ' got.
                           Assert.Equal(2, Harness.Messages.Skip(iMessages).Count(Function(m) m.StartsWith("Sending a QUIT command")))
                           ' The boxes were expected: they leave no trace for the other tests.
                           Harness.Messages.RemoveRange(iMessages, Harness.Messages.Count - iMessages)
                       End Sub)
            ' The log shows the quit was sent once, for the Yes only.
            Assert.Equal(1, Regex.Matches(IO.File.ReadAllText(sLog), "rcon: quit").Count)
        Finally
            ' The default answer is restored and the main form reconnected to the shared server,
            ' even if an assertion failed.
            Harness.Answer = DialogResult.Yes
            If Not oServer.HasExited Then oServer.Kill()
            IO.File.Delete(sLog)
            Harness.Ui(Sub() Harness.Connect())
        End Try
    End Sub

    <Fact>
    Public Sub Game_play_options_are_read_from_the_servers_table()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       ' Perks are switched off on the server, and the boxes are set the other way
                       ' first, so the wait only passes once the read has overwritten both.
                       Console(f, "scr_game_perks 0")
                       f.chkServerPerks.Checked = True
                       f.chkServerHardPoints.Checked = False
                       Dim iMark = Mark()
                       Harness.Click(f.cmdServerOtherGet)
                       Assert.True(Harness.PumpUntil(Function() Not f.chkServerPerks.Checked AndAlso f.chkServerHardPoints.Checked))
                       ' The read queries these nine settings in this order, with nothing else in
                       ' between.
                       Assert.Equal({"scr_game_hardpoints", "scr_hardpoint_allowartillery", "scr_hardpoint_allowuav", "scr_hardpoint_allowhelicopter",
                                     "scr_hardcore", "scr_oldschool", "scr_game_perks", "scr_game_onlyheadshots", "scr_game_forceuav"}, RconSince(iMark))
                       ' Puts perks back on for the other tests.
                       Console(f, "scr_game_perks 1")
                   End Sub)
    End Sub

    <Fact>
    Public Sub A_changed_game_play_option_alone_is_sent_with_a_map_restart()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Harness.Click(f.cmdServerOtherGet)
                       ' Waits a fixed time for the read's replies, so the box states are the
                       ' server's before one is changed.
                       Harness.Pump(1500)
                       f.chkGamePlayOptionsRestartMap.Checked = True
                       ' Clicking toggles hardcore; the log shows it was sent as 1, so the read
                       ' had left it off.
                       Harness.Click(f.chkServerHardcore)
                       Dim iMark = Mark()
                       Harness.Click(f.cmdServerOtherSend)
                       ' Only the changed option is sent, and the checked restart option adds
                       ' map_restart after it.
                       Assert.Equal({"scr_hardcore 1", "map_restart"}, RconSince(iMark))
                       ' Unticked so the wait below can only pass once the read has ticked it
                       ' again from the server.
                       f.chkServerHardcore.Checked = False
                       Harness.Click(f.cmdServerOtherGet)
                       Assert.True(Harness.PumpUntil(Function() f.chkServerHardcore.Checked))
                       Harness.Pump(1000)
                       ' Toggles hardcore off again and sends it, leaving the server as it was.
                       Harness.Click(f.chkServerHardcore)
                       Harness.Click(f.cmdServerOtherSend)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Helicopter_settings_are_read_and_a_changed_one_sent()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Harness.Click(f.cmdHeliGet)
                       ' Both the first and the last box of the group must be filled, so the wait
                       ' lasts until the whole read has come in.
                       Assert.True(Harness.PumpUntil(Function() f.txtHeliMaxHealth.Text <> "" AndAlso f.txtHeliTurretSize.Text <> ""))
                       Harness.Pump(500)
                       Dim sOld As String = f.txtHeliMaxHealth.Text
                       Retype(f.txtHeliMaxHealth, "1500")
                       Dim iMark = Mark()
                       Harness.Click(f.cmdHeliSend)
                       ' Only the edited value is sent.
                       Assert.Equal({"scr_heli_maxhealth 1500"}, RconSince(iMark))
                       f.txtHeliMaxHealth.Text = ""
                       Harness.Click(f.cmdHeliGet)
                       Assert.True(Harness.PumpUntil(Function() f.txtHeliMaxHealth.Text = "1500"))
                       ' Restores the earlier health on the server.
                       Retype(f.txtHeliMaxHealth, sOld)
                       Harness.Click(f.cmdHeliSend)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Gravity_is_set_from_its_box()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       ' The x is refused as it is typed, so 700 is what gets sent, and the
                       ' console read confirms it.
                       Retype(f.txtServerOtherGravity, "7x00")
                       Harness.Click(f.cmdServerOtheSetGravity)
                       Assert.Contains("""g_gravity"" is: ""700^7""", Console(f, "g_gravity"))
                       ' Puts gravity back to 800.
                       Retype(f.txtServerOtherGravity, "800")
                       Harness.Click(f.cmdServerOtheSetGravity)
                   End Sub)
    End Sub

    <Fact>
    Public Sub PunkBuster_commands_are_sent_and_the_version_shown()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Dim iMark = Mark()
                       Harness.Click(f.cmdPBrestart)
                       Harness.Click(f.cmdPBupdate)
                       Harness.Click(f.cmdPBwrite)
                       Harness.Click(f.cmdPBgetVer)
                       ' One command per button, in the order clicked.
                       Assert.Equal({"pb_sv_restart", "pb_sv_update", "pb_sv_writecfg", "pb_sv_ver"}, RconSince(iMark))
                       ' The version line shown is the one the server returned for pb_sv_ver.
                       Assert.True(Harness.PumpUntil(Function() f.txtPBversion.Text = "PunkBuster Server (v1.760 | A1390 C2.287)"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub The_system_tabs_debug_output_lists_and_logs_the_traffic()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       f.tbMAX.SelectedTab = f.tpSystem
                       ' The debug controls are only shown after this password is typed, as the
                       ' next line asserts.
                       Type(f.txtSystemPassword, "<admin-password>")
                       Assert.True(f.lstAdminMessages.Visible AndAlso f.chkSystemAdminMessagesUse.Visible AndAlso f.chkSystemOutPutToFile.Visible)
                       Try
                           Harness.Click(f.chkSystemAdminMessagesUse)
                           Harness.Click(f.chkSystemOutPutToFile)
                           Harness.Click(f.cmdPBgetVer)
                           Harness.Click(f.cmdPBwrite)
                           ' Waits for the reply to the last command sent, so the earlier traffic
                           ' is already listed.
                           Assert.True(Harness.PumpUntil(Function() f.lstAdminMessages.Items.Cast(Of Object).Any(Function(o) CStr(o).Contains("Settings Written"))))
                           ' The traffic list shows the outgoing command marked "+++" and the
                           ' reply to it.
                           Dim sList As String = String.Join(vbLf, f.lstAdminMessages.Items.Cast(Of Object))
                           Assert.Contains("+++ pb_sv_ver", sList)
                           Assert.Contains("PunkBuster Server (v1.760", sList)
                           ' Read with the system default encoding, so the four characters of code
                           ' 255 that start each packet match what was written.
                           Dim sFile As String = IO.File.ReadAllText(modGlobal.sAdminOutputFileName, Text.Encoding.Default)
                           ' The log file has the packet with the rcon password masked, and the
                           ' real password appears nowhere in it.
                           Assert.Contains(New String(ChrW(255), 4) & "rcon ******** pb_sv_ver", sFile)
                           Assert.Contains("Settings Written", sFile)
                           Assert.DoesNotContain(Harness.ServerPassword, sFile)
                           ' The server header appears once, however many commands were logged.
                           Assert.Equal(1, Regex.Matches(sFile, "Server: 127\.0\.0\.1:").Count)
                           Harness.Click(f.cmdAdminClearMessages)
                           ' Clear empties the list.
                           Assert.Equal(0, f.lstAdminMessages.Items.Count)
                       Finally
                           ' Both options are switched off and the password box emptied even on
                           ' failure, so later tests run without debug output.
                           If f.chkSystemAdminMessagesUse.Checked Then Harness.Click(f.chkSystemAdminMessagesUse)
                           If f.chkSystemOutPutToFile.Checked Then Harness.Click(f.chkSystemOutPutToFile)
                           f.txtSystemPassword.Text = ""
                       End Try
                   End Sub)
    End Sub

End Class
