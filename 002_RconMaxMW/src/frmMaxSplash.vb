' Splash form that shows the application version in its title, loads the system settings and
' checks the registry key on load. Only when that check sets bRegKeyOK does the timer start and
' close the form automatically; otherwise the form waits for the OK button. Its two pictures open
' web addresses in IExplore.exe.
Partial Public Class frmMaxSplash
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Grows by 100 on each tick; the form closes once it passes 2999, which is the 30th tick.
    ''' </summary>
    Dim iSplashCounter As Integer = 0

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The timer is stopped before closing so that a later tick cannot call this handler again.
        Me.tmrSplashScreen.Enabled = False
        Me.Close()

    End Sub

    Private Sub frmMaxSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "RconMax(MW) - " & sAppVer
        Reg_Get_System_Settings()
        Is_Reg_Key_OK()
        ' Without a valid key the timer stays off and only OK closes the splash.
        If bRegKeyOK = True Then
            Me.tmrSplashScreen.Enabled = True
        End If

    End Sub

    Private Sub pbSponsor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbSponsor.Click
        System.Diagnostics.Process.Start("IExplore.exe", sSponsor1WebAddress)
    End Sub


    Private Sub pbMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMax.Click
        System.Diagnostics.Process.Start("IExplore.exe", sRconMAXWebAddress)

    End Sub

    Private Sub tmrSplashScreen_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSplashScreen.Tick
        iSplashCounter = iSplashCounter + 100
        If iSplashCounter > 2999 Then
            cmdOK_Click(Me, e)
        End If

    End Sub

End Class
