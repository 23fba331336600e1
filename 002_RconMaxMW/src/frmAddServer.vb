Public Class frmAddServer

    Private Sub frmAddServer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Get_Language_Data("English", "frmAddServer", "control")
        If sUserLanguage <> "English" Then
            Get_Language_Data(sUserLanguage, "frmAddServer", "control")
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the new server to the registry as cmdServerSave does, then reloads the server list.
    ''' A blank name is not saved.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If txtName.Text = "" Then Exit Sub

        sServerName = txtName.Text
        sServerIP = txtIP.Text
        sServerPort = txtPort.Text
        sServerRcon = txtRconPassword.Text
        sFTPAddress = ""
        sFTPUserName = ""
        sFTPPassword = ""
        sFTPServerType = "Windows"
        Reg_Set_Server()
        Reg_Get_Server_List()

        txtName.Text = ""
        txtIP.Text = ""
        txtRconPassword.Text = ""
        Me.Close()
    End Sub

End Class
