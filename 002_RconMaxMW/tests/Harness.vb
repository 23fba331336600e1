Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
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
            f.Show()
            Pump(500)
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
                f.DialogResult = If(f.Controls.OfType(Of Button).Any(Function(b) b.DialogResult = Answer), Answer, DialogResult.OK)
            End If
        Next
    End Sub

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
