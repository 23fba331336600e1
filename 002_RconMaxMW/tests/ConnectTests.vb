Imports Xunit
Imports RconMaxMW

''' <summary>
''' xUnit runs the tests of one collection one after another, so this class and GameplayTests never
''' drive the program's shared module state at the same time.
''' </summary>
<Collection("Program")>
Public Class ConnectTests

    <Fact>
    Public Sub Connect_sends_the_rcon_greeting_and_shows_the_server_host_name()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Assert.Contains("set g_rconmax 1", Harness.ServerLog())
                       Assert.Contains("Connected", f.Text)
                       ' The status bar counts the connection's time up.
                       Assert.True(Harness.PumpUntil(Function() f.ssDuration.Text Like "0d 0h 0m [1-9]s"))
                   End Sub)
    End Sub

End Class
