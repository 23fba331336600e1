' Players tab: the Send button of the player message box (no copy of the form held a handler for it).
Partial Public Class frmRconMax

    ''' <summary>
    ''' Sends the player message box's text to the server as a say, as the quick message does: with
    ''' the admin name (ADMIN when it is blank) as prefix when that setting is on. A blank box sends
    ''' nothing.
    ''' </summary>
    Private Sub cmdPlayerSendMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerSendMessage.Click

        Dim strData As String = txtPlayerMessageText.Text.Trim

        If strData = "" Then Exit Sub

        Dim strTemp As String = "ADMIN"
        If Not txtSettingsAdminName.Text.Trim = "" Then strTemp = txtSettingsAdminName.Text

        If chkSettingsUseAdminNameAsPrefix.Checked Then
            Socket_Send_Message("say " & strTemp & ":- " & strData)
        Else
            Socket_Send_Message("say " & strData)
        End If

    End Sub

End Class
