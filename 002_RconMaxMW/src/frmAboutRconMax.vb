Public Class frmAboutRconMax

    Private Sub frmAboutRconMax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set Form Text
        Me.Text = "About RconMax(MW)"

        ' Set Labels
        lblAboutProduct.Text = "Product: " & My.Application.Info.ProductName
        ' The version shown is the running assembly's version, so it follows the build without
        ' being edited here.
        lblAboutProgram.Text = "Program Version: " & My.Application.Info.Version.ToString
        ' The data file version is typed in as fixed text and must be updated by hand when that
        ' file changes.
        lblAboutDatabase.Text = "Data File Version: rconmaxmw0030.max"
        lblAboutCopyright.Text = My.Application.Info.Copyright
        lblAboutCreated.Text = "Created By: " & My.Application.Info.CompanyName
        lblAboutDescription.Text = My.Application.Info.Description
        linkAboutMax.Text = sRconMAXWebAddress

        ' Set Thanks
        txtDescription.Text = "We would like to extend our thanks to:"
        ' Each thank-you line starts with vbNewLine, so it appears on its own line after the
        ' heading set just above.
        txtDescription.Text &= vbNewLine & "PlayerOne from the {AAA} Clan - www.clan-alpha.example"
        txtDescription.Text &= vbNewLine & "PlayerTwo from the =BBB= Clan - www.clan-bravo.example"
        txtDescription.Text &= vbNewLine & "PlayerThree from the {CCC} Clan - www.clan-charlie.example"
        txtDescription.Text &= vbNewLine & "PlayerFour from UtilitySite - www.utility-site.example"
        txtDescription.Text &= vbNewLine & "PlayerFive from Clan DDD - www.clan-delta.example"
        txtDescription.Text &= vbNewLine & "PlayerSix form the Community Forums - www.community-forums.example"
        txtDescription.Text &= vbNewLine & "PlayerSeven from {EEE} Clan"
        txtDescription.Text &= vbNewLine & "PlayerEight from the FFF Clan"
        txtDescription.Text &= vbNewLine & "PlayerNine from the =GGG= Clan"
        txtDescription.Text &= vbNewLine & "PlayerTen from the HHH Clan"
        txtDescription.Text &= vbNewLine & "PlayerEleven friend of RconMax(MW) - www.rconmax.example"
        txtDescription.Text &= vbNewLine & "PlayerTwelve friend of RconMax(MW) - www.rconmax.example"

        ' Set Links
        linkAboutMax.Text = sRconMAXWebAddress
        ' The sponsor link shows the same variable that its click handler opens.
        linkAboutSponsor.Text = sSponsor1WebAddress

        ' Set Donation Message
        lblDonateMessage.Text = "If you like RconMax(MW) and want to support the project and the work behind it, then please click on the Donate button..."

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub linkAboutMax_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAboutMax.LinkClicked
        ' Starts a separate browser process with the address variable as its argument; the link's
        ' displayed text is not read.
        System.Diagnostics.Process.Start("IExplore.exe", sRconMAXWebAddress)
    End Sub

    Private Sub linkAboutSponsor_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAboutSponsor.LinkClicked
        System.Diagnostics.Process.Start("IExplore.exe", sSponsor1WebAddress)
    End Sub

    Private Sub cmdDonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDonate.Click
        ' The Donate button opens its own donation address, which is separate from the site and
        ' sponsor links.
        System.Diagnostics.Process.Start("IExplore.exe", sRconMAXDonationsWebAddress)
    End Sub

End Class
