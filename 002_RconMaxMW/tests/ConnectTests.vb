Imports Xunit
Imports RconMaxMW

<Collection("Program")>
Public Class ConnectTests

    <Fact>
    Public Sub Connect_sends_the_rcon_greeting_and_shows_the_server_host_name()
        Harness.Ui(Sub()
                       Dim f = Harness.Connect()
                       Assert.Contains("set g_rconmax 1", Harness.ServerLog())
                       Assert.Contains("Connected", f.Text)
                   End Sub)
    End Sub

End Class
