Imports System.Reflection
Imports Xunit
Imports RconMaxMW

''' <summary>
''' The main window's tools: FTP, config files, the local control panel, updates, settings, menus
''' and the tray icon, against a real FTP server, the HTTP stand-in and the stand-ins in stubs/bin.
''' </summary>
<Collection("Program")>
Public Class ToolsTests

    Private Shared ReadOnly sStandInLog As String = IO.Path.Combine(IO.Path.GetTempPath(), "rconmax-standin-" & Guid.NewGuid().ToString("N") & ".log")

    ''' <summary>Puts the stand-ins of stubs/bin on PATH, logging to this class's file; returns what they logged.</summary>
    Private Shared Function StandInLog() As String
        Dim sBin As String = IO.Path.Combine(Harness.RepoRoot, "stubs", "bin")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(sBin & ":") Then
            Environment.SetEnvironmentVariable("PATH", sBin & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Environment.SetEnvironmentVariable("STANDIN_LOG", sStandInLog)
        Return If(IO.File.Exists(sStandInLog), IO.File.ReadAllText(sStandInLog), "")
    End Function

    ''' <summary>Clicks the item and returns the line that a stand-in of stubs/bin logged for it.</summary>
    Private Shared Function Logged(ByVal m As ToolStripItem) As String
        Dim sLog As String = StandInLog()
        Harness.Click(m)
        Harness.PumpUntil(Function() StandInLog().Length > sLog.Length AndAlso StandInLog().EndsWith(vbLf))
        Return StandInLog().Substring(sLog.Length).TrimEnd()
    End Function

    Private Shared Function FreePort() As Integer
        Dim oFree As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        oFree.Start()
        FreePort = CType(oFree.LocalEndpoint, Net.IPEndPoint).Port
        oFree.Stop()
    End Function

    ''' <summary>Starts Debian's pyftpdlib on ROOT for user u, password p; returns the process and its port.</summary>
    Private Shared Function Ftp(ByVal sRoot As String, ByRef iPort As Integer, Optional ByVal bWindows As Boolean = False) As Process
        iPort = FreePort()
        Dim oStart As New ProcessStartInfo("/usr/bin/python3", String.Format("-m pyftpdlib -i 127.0.0.1 -p {0} -w -d ""{1}"" -u u -P p", iPort, sRoot))
        If bWindows Then
            ' No FTP server here lists as Windows (IIS) does: a test double, pyftpdlib with only its
            ' listing lines in that format, "MM-DD-YY  HH:MMAM  <DIR>|size  name".
            Dim sScript As String = IO.Path.Combine(sRoot, "..", IO.Path.GetFileName(sRoot) & ".py")
            IO.File.WriteAllText(sScript, String.Join(vbLf, {
                "import os,sys,time",
                "from pyftpdlib import authorizers,handlers,servers,filesystems",
                "class F(filesystems.AbstractedFS):",
                "    def format_list(self,d,names,ignore_err=True):",
                "        for n in names:",
                "            p=os.path.join(d,n);t=time.strftime('%m-%d-%y  %I:%M%p',time.localtime(os.stat(p).st_mtime))",
                "            yield (t+('       <DIR>          ' if os.path.isdir(p) else ' %20d '%os.stat(p).st_size)+n+'\r\n').encode()",
                "a=authorizers.DummyAuthorizer();a.add_user('u','p',sys.argv[2],perm='elradfmw')",
                "h=handlers.FTPHandler;h.authorizer=a;h.abstracted_fs=F",
                "servers.FTPServer(('127.0.0.1',int(sys.argv[1])),h).serve_forever()"}))
            oStart.Arguments = String.Format("""{0}"" {1} ""{2}""", sScript, iPort, sRoot)
        End If
        oStart.UseShellExecute = False
        oStart.RedirectStandardError = True
        Ftp = Process.Start(oStart)
        Ftp.BeginErrorReadLine()
        Dim p As Integer = iPort
        Harness.PumpUntil(Function()
                              Try
                                  Using c As New Net.Sockets.TcpClient("127.0.0.1", p)
                                      Return True
                                  End Using
                              Catch ex As Net.Sockets.SocketException
                                  Return False
                              End Try
                          End Function)
    End Function

    Private Shared Sub Raise(ByVal o As Object, ByVal sMethod As String, ByVal e As EventArgs)
        o.GetType().GetMethod(sMethod, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(o, {e})
    End Sub

    ''' <summary>Selects the node and double-clicks it, as a user opens a folder or file of the FTP tree.</summary>
    Private Shared Sub Open(ByVal f As frmRconMax, ByVal oNode As TreeNode)
        f.tvFtpDir.SelectedNode = oNode
        Raise(f.tvFtpDir, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Private Shared Function Child(ByVal oNode As TreeNode, ByVal sStart As String) As TreeNode
        Return oNode.Nodes.Cast(Of TreeNode).First(Function(n) n.Text.StartsWith(sStart))
    End Function

    <Fact>
    Public Sub Ftp_browses_views_edits_saves_shows_a_picture_and_hides_other_files()
        Dim sRoot As String = IO.Path.Combine(IO.Path.GetTempPath(), "rconmax-ftp-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(sRoot, "main"))
        IO.Directory.CreateDirectory(IO.Path.Combine(sRoot, "pb", "svss"))
        IO.File.WriteAllText(IO.Path.Combine(sRoot, "main", "server.cfg"), "set sv_hostname ""Old""" & vbCrLf)
        IO.File.WriteAllBytes(IO.Path.Combine(sRoot, "game.bin"), New Byte(99) {})
        Using b As New Drawing.Bitmap(4, 4)
            b.Save(IO.Path.Combine(sRoot, "pb", "svss", "shot.png"), Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim iPort As Integer
        Dim oFtp As Process = Ftp(sRoot, iPort)
        Try
            Harness.Ui(Sub()
                           Dim f = Harness.Main()
                           f.tbMAX.SelectedTab = f.tpFtp
                           f.txtFtpUserName.Text = "u"
                           f.txtFtpPassword.Text = "p"
                           f.cmbFtpServerType.Text = "UNIX"
                           f.txtFtpAddress.Text = "ftp://127.0.0.1:" & iPort
                           Dim oHost As TreeNode = f.tvFtpDir.Nodes(0)
                           Dim fNames = Function() oHost.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(s) s).ToArray()
                           ' Files it can't open are hidden (the first start's setting) or shown.
                           If Not f.chkFtpHideFiles.Checked Then Harness.Click(f.chkFtpHideFiles)
                           Open(f, oHost)
                           Assert.Equal({"main", "pb"}, fNames())
                           Harness.Click(f.chkFtpHideFiles)
                           Open(f, oHost)
                           Assert.Equal({"game.bin (100 bytes)", "main", "pb"}, fNames())
                           Dim oMain As TreeNode = Child(oHost, "main")
                           Open(f, oMain)
                           Open(f, Child(oMain, "server.cfg"))
                           Assert.Equal("set sv_hostname ""Old""" & vbCrLf, f.txtFtpFileEdit.Text)
                           f.txtFtpFileEdit.Text = "set sv_hostname ""New""" & vbCrLf
                           Harness.Click(f.cmdFtpSaveFile)
                           Assert.Equal("set sv_hostname ""New""" & vbCrLf, IO.File.ReadAllText(IO.Path.Combine(sRoot, "main", "server.cfg")))
                           Dim oPb As TreeNode = Child(oHost, "pb")
                           Open(f, oPb)
                           Open(f, Child(oPb, "svss"))
                           Open(f, Child(Child(oPb, "svss"), "shot.png"))
                           Assert.True(f.pbFtpScreenShot.Visible)
                           Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(sRoot, "pb", "svss", "shot.png")), IO.File.ReadAllBytes(f.pbFtpScreenShot.ImageLocation))
                       End Sub)
        Finally
            oFtp.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Ftp_lists_a_windows_server_and_meets_a_wrong_password_with_its_message()
        Dim sRoot As String = IO.Path.Combine(IO.Path.GetTempPath(), "rconmax-ftpwin-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(sRoot, "main"))
        IO.File.WriteAllText(IO.Path.Combine(sRoot, "server.cfg"), "set sv_hostname ""Win""" & vbCrLf)
        IO.File.WriteAllBytes(IO.Path.Combine(sRoot, "game.bin"), New Byte(99) {})
        Dim iPort As Integer
        Dim oFtp As Process = Ftp(sRoot, iPort, True)
        Try
            Harness.Ui(Sub()
                           Dim f = Harness.Main()
                           f.tbMAX.SelectedTab = f.tpFtp
                           f.txtFtpUserName.Text = "u"
                           f.txtFtpPassword.Text = "p"
                           f.cmbFtpServerType.Text = "Windows"
                           f.txtFtpAddress.Text = "ftp://127.0.0.1:" & iPort
                           Dim oHost As TreeNode = f.tvFtpDir.Nodes(0)
                           Dim fNames = Function() oHost.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(s) s).ToArray()
                           If Not f.chkFtpHideFiles.Checked Then Harness.Click(f.chkFtpHideFiles)
                           Open(f, oHost)
                           Assert.Equal({"main", "server.cfg (23 bytes)"}, fNames())
                           Open(f, Child(oHost, "server.cfg"))
                           Assert.Equal("set sv_hostname ""Win""" & vbCrLf, f.txtFtpFileEdit.Text)
                           ' A wrong password: the server's refusal in the program's message box, no listing.
                           f.txtFtpPassword.Text = "wrong"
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
        Harness.Ui(Sub()
                       Dim f = Harness.Main()
                       Dim sLog As String = StandInLog()
                       f.txtConnectRconPassword.Text = "cfgsecret"
                       f.txtConnectServerPort.Text = "28999"
                       Harness.Click(f.cmdCreateConfigServer)
                       Harness.Click(f.cmdCreateConfigPlayers)
                       Harness.Click(f.cmdCreateConfigWeapons)
                       For Each sFile In {"server.cfg", "playercontrol.cfg", "weaponcontrol.cfg"}
                           Assert.True(Harness.PumpUntil(Function() StandInLog().Substring(sLog.Length).Contains("notepad.exe " & modGlobal.sLocalFolderForServer & sFile & vbLf)))
                       Next
                       Dim sServer As String = IO.File.ReadAllText(modGlobal.sLocalFolderForServer & "server.cfg")
                       Assert.Matches("set rcon_password +""cfgsecret""", sServer)
                       Assert.Matches("set net_port +""28999""", sServer)
                       ' My CP: the default files, from the data file.
                       IO.File.Delete(modGlobal.sMyDocMaxFolder & "playercontrol.cfg")
                       Harness.Click(f.cmdCpCreateConfigs)
                       Assert.Matches("set rcon_password +""""", IO.File.ReadAllText(modGlobal.sMyDocMaxFolder & "server.cfg"))
                       Assert.StartsWith("//RconMax(MW) Default Player Control Config File", IO.File.ReadAllText(modGlobal.sMyDocMaxFolder & "playercontrol.cfg"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Local_server_starts_from_the_command_line_then_connects_restarts_and_stops()
        Dim iPort As Integer = FreePort()
        Dim sServerLog As String = IO.Path.Combine(Harness.RepoRoot, "stubs", "GameServer", "bin", "Debug", "net48", "GameServer.log")
        Dim fStarts = Function() If(IO.File.Exists(sServerLog), IO.File.ReadAllLines(sServerLog).Count(Function(l) l.Contains("started on 127.0.0.1:" & iPort & ",")), 0)
        Try
            Harness.Ui(Sub()
                           Dim f = Harness.Main()
                           Dim sLog As String = StandInLog()
                           ' The server's config from the Connect and Server tabs, run by +exec.
                           f.txtConnectServerIP.Text = "127.0.0.1"
                           f.txtConnectServerPort.Text = CStr(iPort)
                           f.txtConnectRconPassword.Text = "cpsecret"
                           f.txtServerHostName.Text = "My CP host"
                           Harness.Click(f.cmdCreateConfigServer)
                           f.txtCPnet_port.Text = CStr(iPort)
                           f.txtCPexec.Text = modGlobal.sLocalFolderForServer & "server.cfg"
                           f.chkCPNetPort.Checked = True
                           f.chkCPexec.Checked = True
                           f.chkCPDedicated.Checked = True
                           f.cmbCPdedicated.Text = "Internet"
                           Harness.Click(f.cmdCPUpdateCommandLine)
                           Assert.Contains("+set dedicated 2 ", f.txtCPCommandLine.Text)
                           Assert.Contains("+set net_port " & iPort & " ", f.txtCPCommandLine.Text)
                           Assert.Contains("+exec " & f.txtCPexec.Text, f.txtCPCommandLine.Text)
                           Harness.Click(f.cmdCPStartServer)
                           Assert.True(Harness.PumpUntil(Function() StandInLog().Substring(sLog.Length).Contains("iw3mp.exe +set")))
                           Assert.Contains(" +set dedicated 2 +set net_ip localhost +set net_port " & iPort & " +set sv_punkbuster 1 +exec " & f.txtCPexec.Text, StandInLog())
                           Assert.True(Harness.PumpUntil(Function() fStarts() = 1, 10000))
                           Harness.Click(f.cmdConnect)
                           Assert.True(Harness.PumpUntil(Function() f.Text.Contains("My CP host")))
                           Harness.Click(f.cmdCPRestartServer)
                           Assert.True(Harness.PumpUntil(Function() fStarts() = 2, 10000))
                           Harness.Click(f.cmdCPShutDownServer)
                           Assert.True(Harness.PumpUntil(Function() IO.File.ReadAllLines(sServerLog).Last().EndsWith("quit")))
                       End Sub)
        Finally
            ' Whatever still listens there is told to end.
            Using u As New Net.Sockets.UdpClient()
                Dim b As Byte() = Text.Encoding.GetEncoding(28591).GetBytes(ChrW(255) & ChrW(255) & ChrW(255) & ChrW(255) & "rcon cpsecret quit")
                u.Send(b, b.Length, "127.0.0.1", iPort)
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub Game_client_runs_plain_and_connecting_from_the_menu_and_the_tray()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Dim sLog As String = StandInLog()
                       f.txtServerPassword.Text = "join"
                       f.txtServerPrivateClientPassword.Text = "private"
                       Dim sAt As String = " +connect 127.0.0.1:" & Harness.ServerPort
                       Assert.Equal("iw3mp.exe", Logged(f.menuRunCOD4))
                       Assert.Equal("iw3mp.exe" & sAt, Logged(f.menuRunCOD4Connect))
                       Assert.Equal("iw3mp.exe +password join" & sAt, Logged(f.menuRunCOD4ConnectPassword))
                       Assert.Equal("iw3mp.exe +password private" & sAt, Logged(f.menuRunCOD4ConnectPriate))
                       Assert.Equal("iw3mp.exe", Logged(f.COD4RunToolStripMenuItem))
                   End Sub)
    End Sub

End Class
