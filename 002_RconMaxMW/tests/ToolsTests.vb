Imports System.Reflection
Imports Xunit
Imports RconMaxMW

''' <summary>
''' The main window's tools: FTP, config files, the local control panel, updates, settings, menus
''' and the tray icon, against a real FTP server, the HTTP stand-in and the stand-ins in stubs/bin.
''' </summary>
<Collection("Program")>
Public Class ToolsTests

    ''' <summary>
    ''' A fresh GUID in each name keeps the paths of different tests and runs apart, so nothing left
    ''' behind is reused. Only the path is built here; nothing is created.
    ''' </summary>
    Private Shared Function Temp(ByVal sName As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "rconmax-" & Guid.NewGuid().ToString("N") & "-" & sName)
    End Function

    ''' <summary>
    ''' Computed once, when the class is first used, so every call in this class shares one log path
    ''' for the whole run.
    ''' </summary>
    Private Shared ReadOnly sStandInLog As String = Temp("standin.log")

    ''' <summary>Puts the stand-ins of stubs/bin on PATH, logging to this class's file; returns what they logged.</summary>
    Private Shared Function StandInLog() As String
        Dim sBin As String = IO.Path.Combine(Harness.RepoRoot, "stubs", "bin")
        ' The StartsWith check adds the folder only once, however often this runs. The ':'
        ' separator is the Unix PATH form.
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(sBin & ":") Then
            Environment.SetEnvironmentVariable("PATH", sBin & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        ' Child processes started from here on inherit this variable along with the new PATH.
        Environment.SetEnvironmentVariable("STANDIN_LOG", sStandInLog)
        ' A log that is not yet written reads as empty, so the first comparison starts from a
        ' length of zero.
        Return If(IO.File.Exists(sStandInLog), IO.File.ReadAllText(sStandInLog), "")
    End Function

    Private Shared Function Logged(ByVal m As ToolStripItem) As String
        Return Logged(Sub() Harness.Click(m))
    End Function

    ''' <summary>Does what a user does and returns the line that a stand-in of stubs/bin logged for it.</summary>
    Private Shared Function Logged(ByVal a As Action) As String
        ' The log's length before the action marks where its output starts. For example, with 40
        ' characters before and 80 after, characters 40 to 79 are returned, trimmed.
        Dim sLog As String = StandInLog()
        a()
        ' The wait ends only when the log has grown and ends in a line feed, so a partly written
        ' line is never returned. The log is reread on each check.
        Harness.PumpUntil(Function() StandInLog().Length > sLog.Length AndAlso StandInLog().EndsWith(vbLf))
        Return StandInLog().Substring(sLog.Length).TrimEnd()
    End Function

    ''' <summary>When a form that fits opens (a modal one blocks the click that opened it), acts on it once.</summary>
    Private Shared Sub WhenOpen(ByVal fFits As Func(Of Form, Boolean), ByVal a As Action(Of Form))
        ' A polling timer is used because a modal form opened by a click keeps that click from
        ' returning until the form closes, so code placed after the click could not reach it. The
        ' WinForms timer still ticks inside the modal form's message loop.
        Dim oTimer As New Timer With {.Interval = 100}
        AddHandler oTimer.Tick, Sub()
                                    Dim oForm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso fFits(x))
                                    ' While no visible form fits, the next tick, 100 later, tries
                                    ' again.
                                    If oForm Is Nothing Then Exit Sub
                                    ' The timer stops before the action runs, so the action runs
                                    ' once even if it pumps messages while another tick is due.
                                    oTimer.Stop()
                                    a(oForm)
                                End Sub
        oTimer.Start()
    End Sub

    ''' <summary>Answers the next file dialog with the file, as a user types its name and presses Open.</summary>
    Private Shared Sub ChooseFile(ByVal sFile As String)
        ' The dialog is found by its type's name alone, so any visible form of a class named
        ' DialogForm is taken.
        WhenOpen(Function(x) x.GetType().Name = "DialogForm",
                 Sub(d)
                     ' The file name box is the combo box whose type is exactly ComboBox, not a
                     ' subclass, and which accepts typing. Single throws if no box or more than
                     ' one box fits.
                     d.Controls.OfType(Of ComboBox).Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = sFile
                     d.Controls.OfType(Of Button).Single(Function(b) b.Text = "Open").PerformClick()
                 End Sub)
    End Sub

    Private Shared Function FreePort() As Integer
        ' Port 0 lets the system pick an unused port. The listener is stopped at once, so the
        ' caller can bind that port.
        Dim oFree As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        oFree.Start()
        FreePort = CType(oFree.LocalEndpoint, Net.IPEndPoint).Port
        oFree.Stop()
    End Function

    ''' <summary>Starts Debian's pyftpdlib on ROOT for user u, password p; returns the process and its port.</summary>
    Private Shared Function Ftp(ByVal sRoot As String, ByRef iPort As Integer, Optional ByVal bWindows As Boolean = False, Optional ByVal bTotal As Boolean = False) As Process
        iPort = FreePort()
        ' By default the pyftpdlib module runs on loopback, with -w granting write access, -d the
        ' root folder and one user, u, with password p.
        Dim oStart As New ProcessStartInfo("/usr/bin/python3", String.Format("-m pyftpdlib -i 127.0.0.1 -p {0} -w -d ""{1}"" -u u -P p", iPort, sRoot))
        If bWindows Or bTotal Then
            ' No FTP server here lists as Windows (IIS) does: a test double, pyftpdlib with only its
            ' listing lines in that format, "MM-DD-YY  HH:MMAM  <DIR>|size  name". With bTotal it
            ' lists as pyftpdlib does, after a "total" line, as "ls -l" and some servers do.
            Dim sScript As String = sRoot & ".py"
            ' The script is written beside the root as ROOT.py, not inside it, so it never shows
            ' in the listings the tests check. With bTotal, format_list yields the "total" line,
            ' then the base class's lines, and then returns, so the Windows loop is never reached.
            ' Without bTotal, that element is an empty line.
            IO.File.WriteAllText(sScript, String.Join(vbLf, {
                "from pyftpdlib import authorizers as A,handlers as H,servers as S,filesystems as F",
                "import os,sys,time",
                "class D(F.AbstractedFS):",
                " def format_list(s,d,ns,ignore_err=True):",
                If(bTotal, "  yield b'total 8\r\n';yield from F.AbstractedFS.format_list(s,d,ns,ignore_err);return", ""),
                "  for n in ns:",
                "   p=os.path.join(d,n);t=os.stat(p)",
                "   yield (time.strftime('%m-%d-%y  %I:%M%p',time.localtime(t.st_mtime))+('       <DIR>          ' if os.path.isdir(p) else ' %20d '%t.st_size)+n+'\r\n').encode()",
                "a=A.DummyAuthorizer();a.add_user('u','p',sys.argv[2],perm='elradfmw');H.FTPHandler.authorizer=a;H.FTPHandler.abstracted_fs=D",
                "S.FTPServer(('127.0.0.1',int(sys.argv[1])),H.FTPHandler).serve_forever()"}))
            ' The arguments become the script path, then the port as sys.argv[1] and the root as
            ' sys.argv[2]. The script uses these for the listening address and the user's home.
            oStart.Arguments = String.Format("""{0}"" {1} ""{2}""", sScript, iPort, sRoot)
        End If
        ' Shell execute must be off before standard error can be redirected.
        oStart.UseShellExecute = False
        oStart.RedirectStandardError = True
        Ftp = Process.Start(oStart)
        ' Standard error is read asynchronously so that the server's log output never fills the
        ' pipe and stalls the server.
        Ftp.BeginErrorReadLine()
        ' The port is copied into a local because a lambda can't refer to a ByRef parameter.
        Dim p As Integer = iPort
        ' The wait lasts until some TCP listener is on the port, so no test connects before the
        ' server is ready.
        Harness.PumpUntil(Function() Net.NetworkInformation.IPGlobalProperties.GetIPGlobalProperties().GetActiveTcpListeners().Any(Function(l) l.Port = p))
    End Function

    Private Shared Sub Raise(ByVal o As Object, ByVal sMethod As String, ByVal e As EventArgs)
        ' This calls a protected On... method by reflection, raising the event as the control
        ' itself would. Only a non-public instance method is looked up, and a wrong name leaves
        ' GetMethod with Nothing, so Invoke fails.
        o.GetType().GetMethod(sMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o, {e})
    End Sub

    ''' <summary>Selects the node and double-clicks it, as a user opens a folder or file of the FTP tree.</summary>
    Private Shared Sub Open(ByVal f As frmRconMax, ByVal oNode As TreeNode)
        ' The node is selected before the double-click is raised, as a real double-click would
        ' select it first.
        f.tvFtpDir.SelectedNode = oNode
        Raise(f.tvFtpDir, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Private Shared Function Child(ByVal oNode As TreeNode, ByVal sStart As String) As TreeNode
        ' The prefix match finds file nodes whose text carries a size, such as "game.bin (100
        ' bytes)". First throws if no child fits.
        Return oNode.Nodes.Cast(Of TreeNode).First(Function(n) n.Text.StartsWith(sStart))
    End Function

    Private Shared Function Names(ByVal oNode As TreeNode) As String()
        ' The names are sorted, so the checks don't depend on the order in which the server lists
        ' entries.
        Return oNode.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(x) x).ToArray()
    End Function

    ''' <summary>Fills the Connect tab's FTP boxes and returns the FTP tree's root, its address.</summary>
    Private Shared Function FtpHost(ByVal f As frmRconMax, ByVal iPort As Integer, ByVal sType As String) As TreeNode
        f.tbMAX.SelectedTab = f.tpFtp
        f.txtFtpUserName.Text = "u" : f.txtFtpPassword.Text = "p" : f.cmbFtpServerType.Text = sType
        f.txtFtpAddress.Text = "ftp://127.0.0.1:" & iPort
        Return f.tvFtpDir.Nodes(0)
    End Function

    <Fact>
    Public Sub Ftp_browses_views_edits_saves_shows_a_picture_and_hides_other_files()
        ' Each run gets its own root folder, so files from other tests never appear in its
        ' listings.
        Dim sRoot As String = Temp("ftp")
        IO.Directory.CreateDirectory(sRoot & "/main") : IO.Directory.CreateDirectory(sRoot & "/pb/svss")
        IO.File.WriteAllText(sRoot & "/main/server.cfg", "set sv_hostname ""Old""")
        IO.File.WriteAllBytes(sRoot & "/main/big.cfg", New Byte(4095) {})
        ' New Byte(99) holds 100 bytes, because VB array bounds are upper bounds. That size shows
        ' as "game.bin (100 bytes)" below.
        IO.File.WriteAllBytes(sRoot & "/game.bin", New Byte(99) {})
        ' A 4×4 PNG in pb/svss is the picture that is reached three opens down, further on.
        Call New Drawing.Bitmap(4, 4).Save(sRoot & "/pb/svss/shot.png", Drawing.Imaging.ImageFormat.Png)
        Dim iPort As Integer
        ' The listing opens with a "total" line, which is no entry.
        Dim oFtp As Process = Ftp(sRoot, iPort, bTotal:=True)
        Try
            Harness.Ui(
                Sub()
                    Dim f = Harness.Main()
                    Dim oHost As TreeNode = FtpHost(f, iPort, "UNIX")
                    ' Files it can't open are hidden (as the box shows) or shown.
                    Assert.Equal(modGlobal.bFtpHideFiles, f.chkFtpHideFiles.Checked)
                    ' The box is forced on, whatever its saved state, so the first listing is
                    ' known to hide game.bin and one click then shows it.
                    If Not f.chkFtpHideFiles.Checked Then Harness.Click(f.chkFtpHideFiles)
                    ' The same host node is opened again after the toggle, and its children then
                    ' change to the new listing.
                    Open(f, oHost)
                    Assert.Equal({"main", "pb"}, Names(oHost))
                    Harness.Click(f.chkFtpHideFiles)
                    Open(f, oHost)
                    Assert.Equal({"game.bin (100 bytes)", "main", "pb"}, Names(oHost))
                    Open(f, Child(oHost, "main"))
                    ' A file of 4096 bytes is a file, as its listing line says.
                    Assert.Equal("file", Child(Child(oHost, "main"), "big.cfg").Tag)
                    Open(f, Child(Child(oHost, "main"), "server.cfg"))
                    Assert.Equal("set sv_hostname ""Old""", f.txtFtpFileEdit.Text)
                    f.txtFtpFileEdit.Text = "set sv_hostname ""New"""
                    Harness.Click(f.cmdFtpSaveFile)
                    ' The save is checked on disk in the server's root, so the check proves the
                    ' upload and not just the text in the box.
                    Assert.Equal("set sv_hostname ""New""", IO.File.ReadAllText(sRoot & "/main/server.cfg"))
                    ' Another node chosen with the keys ends the edit: Save can't write the text there.
                    f.tvFtpDir.SelectedNode = oHost
                    Assert.False(f.cmdFtpSaveFile.Enabled)
                    Dim oPb As TreeNode = Child(oHost, "pb")
                    Open(f, oPb)
                    Open(f, oPb.Nodes(0))
                    ' The three opens list pb, then svss, then open the picture node, which shows
                    ' the picture.
                    Open(f, oPb.Nodes(0).Nodes(0))
                    Assert.True(f.pbFtpScreenShot.Visible)
                    ' ImageLocation names a local file, and comparing its bytes with the server's
                    ' file shows that it is the downloaded picture.
                    Assert.Equal(IO.File.ReadAllBytes(sRoot & "/pb/svss/shot.png"), IO.File.ReadAllBytes(f.pbFtpScreenShot.ImageLocation))
                End Sub)
        Finally
            ' The server is killed even when an assertion fails, so no process keeps its port.
            oFtp.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Ftp_lists_a_windows_server_and_meets_a_wrong_password_with_its_message()
        Dim sRoot As String = Temp("ftp")
        IO.Directory.CreateDirectory(sRoot & "/main")
        ' The text is 25 ASCII characters, hence "server.cfg (25 bytes)" below.
        IO.File.WriteAllText(sRoot & "/server.cfg", "set sv_hostname ""Windows""")
        IO.File.WriteAllBytes(sRoot & "/game.bin", New Byte(99) {})
        Dim iPort As Integer
        ' The third argument, True, is bWindows, so the listing lines come in the Windows format.
        Dim oFtp As Process = Ftp(sRoot, iPort, True)
        Try
            Harness.Ui(
                Sub()
                    Dim f = Harness.Main()
                    Dim oHost As TreeNode = FtpHost(f, iPort, "Windows")
                    If Not f.chkFtpHideFiles.Checked Then Harness.Click(f.chkFtpHideFiles)
                    Open(f, oHost)
                    ' With hiding on, game.bin is left out, main is read as a folder and
                    ' server.cfg shows its size, all parsed from the Windows lines.
                    Assert.Equal({"main", "server.cfg (25 bytes)"}, Names(oHost))
                    ' A wrong password: the server's refusal in the program's message box, no listing.
                    f.txtFtpPassword.Text = "wrong"
                    ' Counting the boxes before the open lets Skip take only what this open
                    ' raised. Single fails on none or on more than one.
                    Dim iBoxes As Integer = Harness.Messages.Count
                    Open(f, oHost)
                    Assert.Empty(oHost.Nodes)
                    Assert.Contains("530", Harness.Messages.Skip(iBoxes).Single())
                End Sub)
        Finally
            oFtp.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Config_files_are_made_from_the_settings_and_opened_in_the_editor()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                ' The log's length before the clicks is kept, so each file is searched for only in
                ' what was logged after it.
                Dim sLog As String = StandInLog()
                ' These three values are the ones looked for in server.cfg below. The checked box
                ' must come out as "1".
                f.txtConnectRconPassword.Text = "cfgsecret" : f.txtConnectServerPort.Text = "28999"
                f.chkServerDissableClientConsole.Checked = True
                Harness.Click(f.cmdCreateConfigServer)
                Harness.Click(f.cmdCreateConfigPlayers)
                Harness.Click(f.cmdCreateConfigWeapons)
                For Each sFile In {"server.cfg", "playercontrol.cfg", "weaponcontrol.cfg"}
                    ' The expected text ends in a line feed, so a whole logged line is matched.
                    ' PumpUntil's result is asserted, so running out of time fails the test.
                    Assert.True(Harness.PumpUntil(Function() StandInLog().Substring(sLog.Length).Contains("notepad.exe " & sLocalFolderForServer & sFile & vbLf)))
                Next
                Dim sServer As String = IO.File.ReadAllText(sLocalFolderForServer & "server.cfg")
                ' Matches takes a regular expression. " +" allows any run of spaces between a name
                ' and its value, so the file's column alignment doesn't matter.
                Assert.Matches("set rcon_password +""cfgsecret""", sServer)
                Assert.Matches("set net_port +""28999""", sServer)
                Assert.Matches("sv_disableClientConsole +""1""", sServer)
                ' The "0" form is checked to be absent as well, so the setting is not written
                ' twice with both values.
                Assert.DoesNotMatch("sv_disableClientConsole +""0""", sServer)
                ' My CP: the default files, from the data file.
                IO.File.Delete(sMyDocMaxFolder & "playercontrol.cfg")
                Harness.Click(f.cmdCpCreateConfigs)
                ' An empty password here, instead of cfgsecret from above, shows that the My CP
                ' files are written from the defaults rather than from the boxes.
                Assert.Matches("set rcon_password +""""", IO.File.ReadAllText(sMyDocMaxFolder & "server.cfg"))
                Assert.StartsWith("//RconMax(MW) Default Player Control Config File", IO.File.ReadAllText(sMyDocMaxFolder & "playercontrol.cfg"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Local_server_starts_from_the_command_line_then_connects_restarts_and_stops()
        ' A free port, which also picks out this test's server in the game server's log and in
        ' /proc.
        Dim iPort As Integer = FreePort()
        Dim sServerLog As String = Harness.RepoRoot & "/stubs/GameServer/bin/Debug/net48/GameServer.log"
        ' Only start lines for this port are counted, and 0 is returned while no log exists. For
        ' example, after one start and one restart, two lines give 2.
        Dim fStarts = Function() If(IO.File.Exists(sServerLog), IO.File.ReadAllLines(sServerLog).Count(Function(l) l.Contains("started on 127.0.0.1:" & iPort & ",")), 0)
        Try
            Harness.Ui(
                Sub()
                    Dim f = Harness.Main()
                    Dim sLog As String = StandInLog()
                    ' The server's config from the Connect and Server tabs, run by +exec.
                    f.txtConnectServerIP.Text = "127.0.0.1" : f.txtConnectServerPort.Text = CStr(iPort)
                    f.txtConnectRconPassword.Text = "cpsecret" : f.txtServerHostName.Text = "My CP host"
                    ' server.cfg is created first, so +exec has a file holding this port, password
                    ' and host name.
                    Harness.Click(f.cmdCreateConfigServer)
                    f.txtCPnet_port.Text = CStr(iPort) : f.txtCPexec.Text = sLocalFolderForServer & "server.cfg"
                    f.chkCPNetPort.Checked = True : f.chkCPexec.Checked = True : f.chkCPDedicated.Checked = True
                    f.cmbCPdedicated.Text = "Internet"
                    Harness.Click(f.cmdCPUpdateCommandLine)
                    ' The line is checked after the click, so it is the command line rebuilt from
                    ' the ticked boxes and their values.
                    Assert.Contains("+set dedicated 2 +set net_ip localhost +set net_port " & iPort & " +set sv_punkbuster 1 +exec " & f.txtCPexec.Text, f.txtCPCommandLine.Text)
                    Harness.Click(f.cmdCPStartServer)
                    ' The launch is seen in the log of the programs on PATH, with the save path as
                    ' its first argument.
                    Assert.True(Harness.PumpUntil(Function() StandInLog().Substring(sLog.Length).Contains("iw3mp.exe +set fs_savepath " & sCOD4Path)))
                    Assert.True(Harness.PumpUntil(Function() fStarts() = 1, 10000))
                    Harness.Click(f.cmdConnect)
                    ' Connecting is awaited until the window title holds the host name set above.
                    Assert.True(Harness.PumpUntil(Function() f.Text.Contains("My CP host")))
                    Harness.Click(f.cmdCPRestartServer)
                    ' A restart shows up as a second start line for the same port.
                    Assert.True(Harness.PumpUntil(Function() fStarts() = 2, 10000))
                    Harness.Click(f.cmdCPShutDownServer)
                    ' Shutdown shows up as the last log line ending in "quit".
                    Assert.True(Harness.PumpUntil(Function() IO.File.ReadAllLines(sServerLog).Last().EndsWith("quit")))
                End Sub)
        Finally
            ' A server this test started that still runs (its port on its command line) is ended.
            For Each sProc In IO.Directory.GetDirectories("/proc")
                ' Entries without a readable cmdline, such as non-process folders or processes
                ' that have already ended, throw and are passed over.
                Try
                    ' In /proc/PID/cmdline the arguments are separated by NUL characters, so the
                    ' port must be a whole argument right after net_port. Port 2899 would not
                    ' match 28990.
                    If IO.File.ReadAllText(sProc & "/cmdline").Contains(vbNullChar & "net_port" & vbNullChar & iPort & vbNullChar) Then Process.GetProcessById(CInt(IO.Path.GetFileName(sProc))).Kill()
                Catch ex As Exception
                End Try
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Game_client_runs_plain_and_connecting_from_the_menu_and_the_tray()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                f.txtServerPassword.Text = "join" : f.txtServerPrivateClientPassword.Text = "private"
                ' Each expected line is the game program followed by what each menu item adds. The
                ' connect items end in the address at Harness.ServerPort.
                Dim sAt As String = " +connect 127.0.0.1:" & Harness.ServerPort
                Assert.Equal("iw3mp.exe", Logged(f.menuRunCOD4))
                Assert.Equal("iw3mp.exe" & sAt, Logged(f.menuRunCOD4Connect))
                ' The two passwords differ, which shows that each menu item takes its own box.
                Assert.Equal("iw3mp.exe +password join" & sAt, Logged(f.menuRunCOD4ConnectPassword))
                Assert.Equal("iw3mp.exe +password private" & sAt, Logged(f.menuRunCOD4ConnectPriate))
                Assert.Equal("iw3mp.exe", Logged(f.COD4RunToolStripMenuItem))
            End Sub)
    End Sub

    <Fact>
    Public Sub Updates_are_checked_at_start_when_due_and_by_the_button()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                ' This is the file the web server serves for the update host. The test rewrites it
                ' and then puts it back.
                Dim sServed As String = IO.Path.Combine(Harness.WebFolder, "www.updates.example", "rconmaxmw.txt")
                ' The first start is due: its check was the web's first request.
                Assert.True(Harness.PumpUntil(Function() Harness.WebLog.Count > 1))
                ' WebLog(1) is the second entry. The wait above asks for more than one entry, so
                ' that index exists.
                Assert.Equal("GET http://www.updates.example/rconmaxmw.txt HTTP/1.1 -> 200", Harness.WebLog(1))
                Dim sCurrent As String = IO.File.ReadAllText(sServed)
                ' A far higher app version and a newer data file name are served, so both checks
                ' report out of date.
                IO.File.WriteAllText(sServed, "appver=99.0.0" & vbCrLf & "df=rconmaxmw0031.max" & vbCrLf)
                Dim iBoxes As Integer = Harness.Messages.Count
                Harness.Click(f.cmdSettingsUpdateCheck)
                ' The served file is put back right after the click, before the asserts, so a
                ' failing assert can't leave it changed for other tests.
                IO.File.WriteAllText(sServed, sCurrent)
                Assert.Contains("RconMax(MW) EXE - OUT OF DATE", f.txtUpdates.Text)
                Assert.Contains("RconMax(MW) data file - OUT OF DATE", f.txtUpdates.Text)
                ' One box is raised for each part that is out of date: 2 in all.
                Assert.Equal(2, Harness.Messages.Count - iBoxes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Update_check_meets_an_unreachable_server_with_its_message()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                Dim oWeb As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
                ' A proxy on a free port with nothing listening makes every request that goes
                ' through the default proxy fail to connect.
                Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & FreePort())
                Try
                    Harness.Click(f.cmdSettingsUpdateCheck)
                Finally
                    ' The default proxy is restored even if the click throws, because it applies
                    ' to the whole process.
                    Net.WebRequest.DefaultWebProxy = oWeb
                End Try
                Assert.StartsWith("Unable to connect to http://www.servertools.example/ at this time.", f.txtUpdates.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Language_change_relabels_the_window_from_the_data_file()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                ' The languages are listed as the data file gives them, in this order.
                Assert.Equal({"English", "French"}, f.cbLanguageSelect.Items.Cast(Of String)().ToArray())
                f.cbLanguageSelect.SelectedItem = "French"
                Assert.Equal("Connexion", f.tpConnect.Text)
                ' The choice is also stored in the current user's registry key.
                Assert.Equal("French", Microsoft.Win32.Registry.CurrentUser.OpenSubKey("RconMax(MW)").GetValue("MyLanguage"))
                ' Switching back restores the English captions and the stored language for later
                ' tests.
                f.cbLanguageSelect.SelectedItem = "English"
                Assert.Equal("Connect", f.tpConnect.Text)
            End Sub)
    End Sub

    ''' <summary>An older data file: a copy of the installed one with one more message group.</summary>
    Private Shared Function OlderDataFile() As String
        ' The name carries a lower number than the installed file's, so it is not the current data
        ' file.
        Dim sFile As String = Temp("rconmaxmw0029.max")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "rconmaxmw0030.max"), sFile)
        Dim oOld As New RconMaxMW.OleDb.OleDbConnection("Data Source=" & sFile)
        oOld.Open()
        ' Both rows share the @G value, which ties the message to the new group.
        For Each sSql In {"INSERT INTO MessageGroups (GroupName) VALUES (@G)", "INSERT INTO Messages (GroupName, Position, MessageText) VALUES (@G, 0, @M)"}
            Dim oCommand As New RconMaxMW.OleDb.OleDbCommand(sSql, oOld)
            oCommand.Parameters.AddWithValue("@G", "Imported")
            oCommand.Parameters.AddWithValue("@M", "An older message")
            oCommand.ExecuteNonQuery()
        Next
        ' The connection is closed before the file is handed to the import.
        oOld.Close()
        Return sFile
    End Function

    <Fact>
    Public Sub Messages_are_imported_from_an_older_data_file_chosen_in_the_file_dialog()
        Dim sOld As String = OlderDataFile()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                ' The answer is armed before the click, because the dialog the click opens is
                ' modal and the click returns only after it closes.
                ChooseFile(sOld)
                Harness.Click(f.cmdSettingsImportMessages)
                Assert.Contains("General", f.lstMessagesGroups.Items.Cast(Of String))
                Assert.Contains("Imported", f.lstMessagesGroups.Items.Cast(Of String))
                ' MyConnection is the program's open connection to its own data file, so the row
                ' is read where the import wrote it.
                Dim oRead As New RconMaxMW.OleDb.OleDbCommand("SELECT MessageText FROM Messages WHERE GroupName = @G", MyConnection)
                oRead.Parameters.AddWithValue("@G", "Imported")
                Assert.Equal("An older message", oRead.ExecuteScalar())
                ' The imported group is deleted and the groups are reloaded, so later tests see
                ' the data file as it was.
                modDatabase.Delete_Message_Group("Imported")
                modDatabase.Get_Message_Groups()
            End Sub)
    End Sub

    <Fact>
    Public Sub Import_refuses_the_current_data_file_and_a_file_that_is_no_data_file()
        Dim sText As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(sText, "not a data file")
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                Dim iGroups As Integer = f.lstMessagesGroups.Items.Count
                Dim iBoxes As Integer = Harness.Messages.Count
                ' First the program's current data file, then the text file, each with an answer
                ' armed before its own click.
                For Each sFile In {sMyDocMaxFolder & "rconmaxmw0030.max", sText}
                    ChooseFile(sFile)
                    Harness.Click(f.cmdSettingsImportMessages)
                Next
                ' The two refusals, in order, are the only boxes that the two clicks raised.
                Assert.Equal({"You can not import messages from the current data file." & vbCrLf & "Please select a previous version.", "Could not open the selected file."}, Harness.Messages.Skip(iBoxes))
                ' Neither refused file adds a group.
                Assert.Equal(iGroups, f.lstMessagesGroups.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Compact_shrinks_the_data_file()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                Dim sFile As String = sMyDocMaxFolder & "rconmaxmw0030.max"
                ' zeroblob fills a row of a million bytes. In SQLite, the pages freed by the drop
                ' stay in the file until it is vacuumed, so the file keeps its size.
                For Each sSql In {"CREATE TABLE Junk (Data BLOB)", "INSERT INTO Junk VALUES (zeroblob(1000000))", "DROP TABLE Junk"}
                    Call New RconMaxMW.OleDb.OleDbCommand(sSql, MyConnection).ExecuteNonQuery()
                Next
                Dim iBefore As Long = New IO.FileInfo(sFile).Length
                Harness.Click(f.cmdCompactDB)
                ' At least 500000 bytes, half the blob, must be gone, which shows the freed space
                ' was taken back.
                Assert.True(New IO.FileInfo(sFile).Length < iBefore - 500000)
                Assert.Contains("General", f.lstMessagesGroups.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub Registration_key_set_is_invalid_clear_empties_it_and_register_opens_the_page()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                Dim iBoxes As Integer = Harness.Messages.Count
                f.txtSystemKey.Text = "ABCD-1234-EFGH"
                Harness.Click(f.cmdRegKeySet)
                ' The box repeats the typed key and the refusal, and Single fails if the click
                ' raised more than one box.
                Assert.Equal("Key: ABCD-1234-EFGH" & vbCrLf & "Appears to be invalid.", Harness.Messages.Skip(iBoxes).Single())
                Assert.False(bRegKeyOK)
                Assert.Equal("", f.txtSystemKey.Text)
                f.txtSystemKey.Text = "typed"
                Harness.Click(f.cmdRegKeyClear)
                Assert.Equal("", f.txtSystemKey.Text)
                ' Register opens the donations address, which is logged as a browser line.
                Assert.Equal("IExplore.exe " & sRconMAXDonationsWebAddress, Logged(Sub() Harness.Click(f.cmdRegKeyRegister)))
                ' A stored key is the one the next start reads, and it is still refused there.
                sSystemKey = "ABCD-1234-EFGH"
                Reg_Save_System_Settings()
                Reg_Get_System_Settings()
                Assert.Equal("ABCD-1234-EFGH", sSystemKey)
                Is_Reg_Key_OK()
                Assert.False(bRegKeyOK)
            End Sub)
    End Sub

    <Fact>
    Public Sub Auto_restart_settings_stay_locked_while_unregistered()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                Assert.False(f.gbAutoRestart.Enabled)
                f.txtSystemKey.Text = "ABCD-1234-EFGH"
                Harness.Click(f.cmdRegKeySet)
                ' Setting a key that is refused leaves the group locked.
                Assert.False(f.gbAutoRestart.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Priority_menu_sets_the_process_priority_and_its_check_marks()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                Harness.Click(f.menuPriorityHigh)
                ' A fresh Process object is read each time, so PriorityClass shows the current
                ' value.
                Assert.Equal(ProcessPriorityClass.High, Process.GetCurrentProcess().PriorityClass)
                Assert.Equal({True, False, False}, {f.menuPriorityHigh.Checked, f.menuPriorityNormal.Checked, f.menuPriorityLow.Checked})
                ' The choice is stored as the word "high" under the System subkey.
                Assert.Equal("high", Microsoft.Win32.Registry.CurrentUser.OpenSubKey("RconMax(MW)\System").GetValue("Priority"))
                ' Normal is set back so the test process does not stay at high priority for later
                ' tests.
                Harness.Click(f.menuPriorityNormal)
                Assert.Equal(ProcessPriorityClass.Normal, Process.GetCurrentProcess().PriorityClass)
            End Sub)
    End Sub

    <Fact>
    Public Sub About_box_shows_and_its_links_open_in_the_browser()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                Dim lOpened As New List(Of String)
                ' The action is armed before the menu click, because the about box is modal and
                ' the click returns only after cmdOK closes it.
                WhenOpen(Function(x) TypeOf x Is frmAboutRconMax,
                         Sub(x)
                             Dim a = CType(x, frmAboutRconMax)
                             ' Each link is raised through OnLinkClicked with the label's first
                             ' link, because a LinkLabel has no public method that clicks a link.
                             lOpened.Add(Logged(Sub() Raise(a.linkAboutMax, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(a.linkAboutMax.Links(0)))))
                             lOpened.Add(Logged(Sub() Raise(a.linkAboutSponsor, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(a.linkAboutSponsor.Links(0)))))
                             lOpened.Add(Logged(Sub() Harness.Click(a.cmdDonate)))
                             ' OK ends the modal loop, which lets the menu click return.
                             Harness.Click(a.cmdOK)
                         End Sub)
                Harness.Click(f.menuAbout)
                ' The three addresses are expected in the order they were clicked: program page,
                ' sponsor, donations.
                Assert.Equal({sRconMAXWebAddress, sSponsor1WebAddress, sRconMAXDonationsWebAddress}.Select(Function(u) "IExplore.exe " & u), lOpened)
            End Sub)
    End Sub

    <Fact>
    Public Sub Help_menu_web_address_and_sponsor_links_open_in_the_browser()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                ' Select is lazy, so ToArray is what clicks the five items, in order, each logging
                ' one browser line.
                Assert.Equal({sRconMAXWikiAddress, sRconMAXWebAddress, sSponsor1WebAddress, sSponsor2WebAddress, sSponsor3WebAddress}.Select(Function(u) "IExplore.exe " & u),
                             New ToolStripItem() {f.meneHelp, f.ssWebAddress, f.ssSponsor1, f.ssSponsor2, f.ssSponsor3}.Select(Function(m) Logged(m)).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub Tray_takes_the_minimised_window_restores_it_and_exits()
        Harness.Ui(
            Sub()
                Dim f = Harness.Main()
                ' Xvfb runs no window manager; minimising is real under one.
                Dim oWm = Process.Start(New ProcessStartInfo("openbox") With {.UseShellExecute = False})
                Try
                    ' The pause gives openbox time to start before anything is minimised.
                    Harness.Pump(1000)
                    ' The minimise and restore cycle runs twice, once by double-clicking the tray
                    ' icon and once by the Restore menu item.
                    For Each a As Action In {Sub() Raise(f.NotifyMax, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)),
                                             Sub() Harness.Click(f.RestoreToolStripMenuItem)}
                        ' Minimising hides the window, and the wait checks for that before each
                        ' restore.
                        f.WindowState = FormWindowState.Minimized
                        Assert.True(Harness.PumpUntil(Function() Not f.Visible))
                        a()
                        Assert.True(Harness.PumpUntil(Function() f.Visible AndAlso f.WindowState = FormWindowState.Normal))
                    Next
                Finally
                    oWm.Kill()
                End Try
                ' Exit ends the program through Application.Exit; here it is seen and refused,
                ' so that the other tests keep the program.
                Dim lReasons As New List(Of CloseReason)
                ' Every close is recorded and cancelled, so Application.Exit finds every form
                ' refusing and the program keeps running.
                Dim oRefuse As FormClosingEventHandler = Sub(o, e)
                                                             lReasons.Add(e.CloseReason)
                                                             e.Cancel = True
                                                         End Sub
                ' The forms are copied into a list, so the handler is removed from exactly these
                ' forms afterwards.
                Dim lForms = Application.OpenForms.Cast(Of Form).ToList()
                lForms.ForEach(Sub(x) AddHandler x.FormClosing, oRefuse)
                Try
                    Harness.Click(f.ExitToolStripMenuItem)
                Finally
                    ' The handler is removed in the Finally block, so later closes are not
                    ' refused.
                    lForms.ForEach(Sub(x) RemoveHandler x.FormClosing, oRefuse)
                End Try
                ' There is exactly one reason, the exit call, so exactly one close was asked for
                ' and it came from Application.Exit.
                Assert.Equal({CloseReason.ApplicationExitCall}, lReasons.ToArray())
                ' The exit has already let go of the UDP socket, even though the window stayed
                ' open.
                Assert.Null(modSocket.MyUdpSocket.Client)
                ' The program kept: its server socket as at a start, for the next connect.
                RemoveHandler modSocket.DataArrival, AddressOf modSocket.Server_Data_Arrival
                modSocket.MyUdpSocket = New Net.Sockets.UdpClient()
                modGlobal.bFirstConnect = True
            End Sub)
    End Sub

End Class
