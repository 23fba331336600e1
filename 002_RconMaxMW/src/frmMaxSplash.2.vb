''' <summary>
''' Shows a small window titled with the version in sAppVer; OK closes it, and clicking either
''' picture opens Internet Explorer at the address in sSponsor1WebAddress or sRconMAXWebAddress.
''' </summary>
Public Class frmMaxSplash

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub frmMaxSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "RconMax(MW) - " & sAppVer
    End Sub

#Region "Picture box Events"
    Private Sub pbSponsor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbSponsor.Click
        ' Starts IExplore.exe itself, not the default browser, and passes the address as its
        ' command-line argument.
        System.Diagnostics.Process.Start("IExplore.exe", sSponsor1WebAddress)
    End Sub

    Private Sub pbMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMax.Click
        System.Diagnostics.Process.Start("IExplore.exe", sRconMAXWebAddress)
    End Sub

#End Region

End Class
