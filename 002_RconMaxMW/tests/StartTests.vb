Imports Xunit
Imports RconMaxMW

''' <summary>
''' Sharing the "Program" collection with ToolsTests makes xUnit run these tests one at a time,
''' since all of them drive the same main window and the same module state.
''' </summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub Start_shows_the_splash_then_the_filled_main_window_with_the_data_file_open()
        Harness.Ui(Sub()
                       Dim f = Harness.Main()
                       Assert.True(Harness.SplashSeen)
                       Assert.True(f.Visible)
                       ' The check value names the data file that the program opened at start.
                       Assert.Equal("rconmaxmw0030.max", modGlobal.sDBverCheck)
                       Dim sTabs = String.Join(",", f.tbMAX.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
                       ' The captions are joined in tab order, so any added, removed, renamed or
                       ' reordered tab fails this check.
                       Assert.Equal("Connect,Server General,Server Other,Maps,Game Mode,Players,Messages,Classes / Perks,Loadouts,Weapons,LCM,Remote Admin,FTP,Settings,My CP,System", sTabs)
                       ' Rows read from the data file: the message groups and the canned player messages.
                       Assert.Contains("General", f.lstMessagesGroups.Items.Cast(Of Object).Select(Function(o) o.ToString()))
                       Assert.NotEqual("", f.cmdPlayerMsg1.Text)
                       ' Unregistered: no key is valid.
                       Assert.False(modGlobal.bRegKeyOK)
                       Assert.Empty(Harness.StartMessages)
                   End Sub)
    End Sub

End Class
