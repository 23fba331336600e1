Public Class frmAboutRconMax

    Private Sub frmAboutRconMax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About RconMax(MW)"
        lblAboutProduct.Text = "Product: " & My.Application.Info.ProductName
        lblAboutProgram.Text = "Program Version: " & My.Application.Info.Version.ToString
        lblAboutDatabase.Text = "Data File Version: rconmaxmw0016.max"
        lblAboutCopyright.Text = My.Application.Info.Copyright
        lblAboutCreated.Text = "Created By: " & My.Application.Info.CompanyName
        lblAboutDescription.Text = My.Application.Info.Description
        linkAboutMax.Text = sRconMAXWebAddress
        ' Only this first assignment replaces the text. Each following line is appended with a
        ' leading newline, so their order is the order shown.
        txtDescription.Text = "We would like to extend our thanks to:"
        txtDescription.Text &= vbNewLine & "Player1 from the {AAA} Clan - www.clan-alpha.example"
        txtDescription.Text &= vbNewLine & "Player2 from the =BBB= Clan - www.clan-bravo.example"
        txtDescription.Text &= vbNewLine & "Player3 from the =]CC[= Team - www.support-team.example"
        txtDescription.Text &= vbNewLine & "Player4 from the =]CC[= Team - www.support-team.example"
        txtDescription.Text &= vbNewLine & "Player5 from the {DDD} Clan - www.clan-delta.example"
        txtDescription.Text &= vbNewLine & "Player6 from ToolSite - www.toolsite.example"
        txtDescription.Text &= vbNewLine & "Player7 form the -E|E|E- Clan - www.clan-echo.example"
        txtDescription.Text &= vbNewLine & "Player8 from Clan FFF - www.clan-foxtrot.example"
        linkAboutMax.Text = sRconMAXWebAddress
        linkAboutSponsor.Text = sSponsor1WebAddress
        lblDonateMessage.Text = "If you like RconMax(MW) and want to support the project and the work behind it, then please click on the Donate button..."
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub linkAboutMax_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAboutMax.LinkClicked
        ' Internet Explorer is started by executable name, with the address as its command-line
        ' argument.
        Process.Start("IExplore.exe", sRconMAXWebAddress)
    End Sub

    Private Sub linkAboutSponsor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAboutSponsor.LinkClicked
        Process.Start("IExplore.exe", sSponsor1WebAddress)
    End Sub

    Private Sub cmdDonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDonate.Click
        ' The donation address appears in no label, so users see it only in the opened browser.
        Process.Start("IExplore.exe", sRconMAXDonationsWebAddress)
    End Sub
End Class
