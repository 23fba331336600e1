Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports RconMaxMW

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program once, on one UI thread, as its users start it (the main form's own Load), and
''' lets the tests act on it there. A WinForms timer answers every message box and the splash as a
''' user would, keeping what each box said.
''' </summary>
Public Module Harness

    Private ReadOnly oWork As New BlockingCollection(Of Action)
    Private oThread As Thread
    Private oWatch As System.Windows.Forms.Timer
    Public ReadOnly Messages As New List(Of String)
    Public SplashSeen As Boolean
    ''' <summary>The message boxes shown while the program started (the first Main).</summary>
    Public StartMessages As String()
    ''' <summary>The answer given to the next message boxes: OK, Yes or No.</summary>
    Public Answer As DialogResult = DialogResult.Yes

    ''' <summary>Runs the action on the program's UI thread and waits for it.</summary>
    Public Sub Ui(ByVal a As Action)
        SyncLock oWork
            If oThread Is Nothing Then
                oThread = New Thread(Sub()
                                         For Each w In oWork.GetConsumingEnumerable()
                                             w()
                                         Next
                                     End Sub)
                oThread.SetApartmentState(ApartmentState.STA)
                oThread.IsBackground = True
                oThread.Start()
            End If
        End SyncLock
        Dim oDone As New ManualResetEventSlim
        Dim oErr As Exception = Nothing
        oWork.Add(Sub()
                      Try
                          a()
                      Catch ex As Exception
                          oErr = ex
                      Finally
                          oDone.Set()
                      End Try
                  End Sub)
        oDone.Wait()
        If oErr IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(oErr).Throw()
    End Sub

    ''' <summary>The main form, started once through its own Load. Call on the UI thread.</summary>
    Public Function Main() As frmRconMax
        Dim f As frmRconMax = Global.RconMaxMW.My.MyProject.Forms.frmRconMax
        If oWatch Is Nothing Then
            oWatch = New System.Windows.Forms.Timer With {.Interval = 200}
            AddHandler oWatch.Tick, AddressOf Watch
            oWatch.Start()
            Machine()
            f.Show()
            Pump(500)
            StartMessages = Messages.ToArray()
        End If
        Return f
    End Function

    Private Sub Watch(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is frmMaxSplash Then
                SplashSeen = True
                CType(f, frmMaxSplash).cmdOK.PerformClick()
            ElseIf f.GetType().Name = "MessageBoxForm" Then
                Dim oText As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(oText Is Nothing, f.Text, CStr(oText.GetValue(f))))
                ' Mono's message box leaves DialogResult unset on some buttons (Yes), so they are matched by text too.
                f.DialogResult = If(f.Controls.OfType(Of Button).Any(Function(b) b.DialogResult = Answer OrElse b.Text.Replace("&", "") = Answer.ToString()), Answer, DialogResult.OK)
            End If
        Next
    End Sub

    Public ReadOnly RepoRoot As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Private oWeb As Process
    ''' <summary>The HTTP stand-in's folder (FOLDER/host/path) and the request lines it has logged.</summary>
    Public WebFolder As String
    Public ReadOnly WebLog As New List(Of String)

    ''' <summary>
    ''' What the program finds on the machine at its start: the game's folder (the stand-ins in
    ''' stubs/bin) in its registry root, and the web through the HTTP stand-in on 127.0.0.1 (the
    ''' start checks for updates), which serves an update file that matches the version the program
    ''' gives itself (that of the entry program).
    ''' </summary>
    Private Sub Machine()
        Dim oKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("RconMax(MW)")
        oKey.SetValue("COD4 Path", IO.Path.Combine(RepoRoot, "stubs", "bin") & "/")
        oKey.SetValue("COD4 Exe", "iw3mp.exe")
        WebFolder = IO.Path.Combine(IO.Path.GetTempPath(), "rconmax-web-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(WebFolder, "www.updates.example"))
        IO.File.WriteAllText(IO.Path.Combine(WebFolder, "www.updates.example", "rconmaxmw.txt"),
                             "appver=" & Reflection.Assembly.GetEntryAssembly().GetName().Version.ToString(3) & vbCrLf & "df=rconmaxmw0030.max" & vbCrLf)
        Dim oFree As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        oFree.Start()
        Dim iPort As Integer = CType(oFree.LocalEndpoint, Net.IPEndPoint).Port
        oFree.Stop()
        Dim sExe As String = IO.Path.Combine(RepoRoot, "stubs", "HttpStandIn", "bin", "Debug", "net48", "HttpStandIn.exe")
        Dim oStart As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" {2}", sExe, WebFolder, iPort))
        oStart.UseShellExecute = False
        oStart.RedirectStandardOutput = True
        oWeb = Process.Start(oStart)
        AddHandler oWeb.OutputDataReceived, Sub(o, e)
                                                 If e.Data IsNot Nothing Then SyncLock WebLog : WebLog.Add(e.Data) : End SyncLock
                                             End Sub
        oWeb.BeginOutputReadLine()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & iPort)
        PumpUntil(Function() WebLog.Count > 0)
    End Sub

    Private oServer As Process
    Public Const ServerPassword As String = "secret"
    Public ServerPort As Integer
    Public ServerLogFile As String

    ''' <summary>
    ''' Starts the game server stand-in once for the run, on a free port of 127.0.0.1, with two players.
    ''' </summary>
    Public Function GameServer() As Integer
        If oServer Is Nothing Then
            Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "rconmax-tests-" & Guid.NewGuid().ToString("N"))
            IO.Directory.CreateDirectory(sDir)
            Dim sPlayers As String = IO.Path.Combine(sDir, "players.txt")
            IO.File.WriteAllText(sPlayers, "0 10 50 0123456789abcdef0123456789abcdef Alice" & vbLf & "1 5 80 fedcba9876543210fedcba9876543210 Bob" & vbLf)
            ServerLogFile = IO.Path.Combine(sDir, "server.log")
            Dim oFree As New Net.Sockets.UdpClient(0, Net.Sockets.AddressFamily.InterNetwork)
            ServerPort = CType(oFree.Client.LocalEndPoint, Net.IPEndPoint).Port
            oFree.Close()
            Dim sExe As String = IO.Path.Combine(RepoRoot, "stubs", "GameServer", "bin", "Debug", "net48", "GameServer.exe")
            Dim oStart As New ProcessStartInfo("mono", String.Format("""{0}"" {1} {2} ""{3}"" ""{4}""", sExe, ServerPort, ServerPassword, sPlayers, ServerLogFile))
            oStart.UseShellExecute = False
            oStart.RedirectStandardInput = True
            oStart.RedirectStandardOutput = True
            oServer = Process.Start(oStart)
            oServer.BeginOutputReadLine()
            Thread.Sleep(1500)
        End If
        Return ServerPort
    End Function

    Public Sub StopGameServer()
        If oServer IsNot Nothing AndAlso Not oServer.HasExited Then oServer.Kill()
        If oWeb IsNot Nothing AndAlso Not oWeb.HasExited Then oWeb.Kill()
    End Sub

    ''' <summary>What the game server stand-in has logged: every command it got.</summary>
    Public Function ServerLog() As String
        Using oRead As New IO.StreamReader(New IO.FileStream(ServerLogFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
            Return oRead.ReadToEnd()
        End Using
    End Function

    ''' <summary>A line typed on the game server stand-in's console (join, leave, say).</summary>
    Public Sub ServerInput(ByVal sLine As String)
        oServer.StandardInput.WriteLine(sLine)
        oServer.StandardInput.Flush()
    End Sub

    ''' <summary>Connects the main form to the game server stand-in through the Connect tab. Call on the UI thread.</summary>
    Public Function Connect() As frmRconMax
        Dim f As frmRconMax = Main()
        GameServer()
        f.txtConnectServerName.Text = "Local"
        f.txtConnectServerIP.Text = "127.0.0.1"
        f.txtConnectServerPort.Text = CStr(ServerPort)
        f.txtConnectRconPassword.Text = ServerPassword
        Click(f.cmdConnect)
        PumpUntil(Function() f.Text.Contains("Connected"))
        Return f
    End Function

    ''' <summary>Keeps the UI thread working (timers, replies) for the given time.</summary>
    Public Sub Pump(ByVal iMilliseconds As Integer)
        Dim dEnd As Date = Now.AddMilliseconds(iMilliseconds)
        Do While Now < dEnd
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Pumps until the condition holds or the time is up; returns the condition.</summary>
    Public Function PumpUntil(ByVal oCondition As Func(Of Boolean), Optional ByVal iMilliseconds As Integer = 5000) As Boolean
        Dim dEnd As Date = Now.AddMilliseconds(iMilliseconds)
        Do Until oCondition() OrElse Now > dEnd
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return oCondition()
    End Function

    ''' <summary>Raises a control's Click as a user's click does, reaching every handler joined to it.</summary>
    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Raises a menu item's Click.</summary>
    Public Sub Click(ByVal m As ToolStripItem)
        m.PerformClick()
    End Sub

End Module

''' <summary>
''' Every test class runs in this one collection, so the program is closed once after the last test:
''' its server connection (whose receiving thread would keep the process alive) and the stand-in.
''' </summary>
<Xunit.CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements Xunit.ICollectionFixture(Of ProgramFixture)
End Class

Public Class ProgramFixture
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Ui(Sub()
                       ' Replies still on their way are taken first: the socket thread hands each
                       ' one to the form and waits, and would fail on a closed form.
                       Harness.Pump(1000)
                       modSocket.Socket_Close_Connection()
                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                           f.Dispose()
                       Next
                   End Sub)
        Harness.StopGameServer()
    End Sub

End Class
