''' <summary>
''' Shows an About dialog: on load it fills its labels and description box from the assembly's
''' application info plus fixed text. The OK button closes it, and the link label opens the shared
''' web address in Internet Explorer.
''' </summary>
Public Class frmAboutRconMax

    Private Sub frmAboutRconMax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About RconMax(MW)"
        Me.lblAboutProduct.Text = "Product: " & My.Application.Info.ProductName
        Me.lblAboutProgram.Text = "Program Version: " & My.Application.Info.Version.ToString
        ' The database version is fixed text rather than read from application info like the other
        ' labels.
        Me.lblAboutDatabase.Text = "Database Version: rconmaxmw0007.max"
        Me.lblAboutCopyright.Text = My.Application.Info.Copyright
        Me.lblAboutCreated.Text = "Created By: " & My.Application.Info.CompanyName
        ' Shows the same address that LinkLabel1_LinkClicked opens, so the visible text matches
        ' the target.
        Me.LinkLabel1.Text = sRconMAXWebAddress
        Me.txtDescription.Text = "RconMax(MW)"
        ' The first assignment replaces any existing text; each later line is appended after
        ' vbCrLf to start a new line.
        Me.txtDescription.Text &= vbCrLf & My.Application.Info.Description
        Me.txtDescription.Text &= vbCrLf & "I would like to extend my thanks to:"
        Me.txtDescription.Text &= vbCrLf & "Nightowl form the -X|Y|Z- Clan"
        Me.txtDescription.Text &= vbCrLf & "Stormrider from the {B3Q} Clan"
        Me.txtDescription.Text &= vbCrLf & "Q-R-S from the =]QT[= Team"
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Launches Internet Explorer by name with the address as its argument, instead of using
        ' the default browser.
        Process.Start("IExplore.exe", sRconMAXWebAddress)
    End Sub
End Class
