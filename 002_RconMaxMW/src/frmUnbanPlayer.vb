''' <summary>
''' Dialog that sends an unbanuser command for the typed player name through Socket_Send_Message,
''' wrapping the name in double quotes after removing any quotes inside it, so Bob "X" is sent as
''' "Bob X".
''' </summary>
Public Class frmUnbanPlayer

    Private Sub frmUnbanPlayer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_Up_Form()
    End Sub

    Private Sub Set_Up_Form()

        Me.Text = "RconMax(MW) - UnBan Player"

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        txtPlayerName.Text = ""

        txtResult.Text = ""

        Me.Close()

    End Sub

    Private Sub cmdUnban_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnban.Click

        ' Stop if the PlayerName box is blank

        txtResult.Text = ""

        ' A blank name sends nothing, but the result box has already been cleared.
        If txtPlayerName.Text = "" Then Exit Sub

        ' Unbans the player
        Socket_Send_Message("unbanuser """ & Replace(txtPlayerName.Text, """", "") & """")

    End Sub

End Class
