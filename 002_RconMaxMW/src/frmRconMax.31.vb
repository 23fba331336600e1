' Server General change handlers and the Server Other read that no copy of the form holds.
Partial Public Class frmRconMax

    Private Sub txtServerAdmin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerAdmin.TextChanged
        Dc.ServerAdmins = True
        Me.txtServerAdmin.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerLocation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerLocation.TextChanged
        Dc.ServerLocation = True
        Me.txtServerLocation.BackColor = MyBackColourDataChange
    End Sub

    ' The text boxes take any character, so these only mark the value as changed.
    Private Sub txtServerEmail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerEmail.KeyPress
        Dc.ServerEmail = True
        txtServerEmail.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerHostName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerHostName.KeyPress
        Dc.ServerHostName = True
        txtServerHostName.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerMaps_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerMaps.KeyPress
        Dc.ServerMaps = True
        txtServerMaps.BackColor = MyBackColourDataChange
    End Sub

    Private Sub txtServerWebsite_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerWebsite.KeyPress
        Dc.ServerWebsite = True
        txtServerWebsite.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' Reads the game-play options that cmdServerOtherSend sends, in the same order; the replies
    ''' fill the check boxes and clear their change flags.
    ''' </summary>
    Private Sub cmdServerOtherGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerOtherGet.Click
        Dim sSendResult As String = ""
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 9
        ssProgress.Value += 1
        sSendResult = Socket_Send_Message("scr_game_hardpoints")
        ' As in the general read, only the first result decides whether the others are sent.
        If sSendResult = "OK" Then
            ssProgress.Value += 1
            Socket_Send_Message("scr_hardpoint_allowartillery")
            ssProgress.Value += 1
            Socket_Send_Message("scr_hardpoint_allowuav")
            ssProgress.Value += 1
            Socket_Send_Message("scr_hardpoint_allowhelicopter")
            ssProgress.Value += 1
            Socket_Send_Message("scr_hardcore")
            ssProgress.Value += 1
            Socket_Send_Message("scr_oldschool")
            ssProgress.Value += 1
            Socket_Send_Message("scr_game_perks")
            ssProgress.Value += 1
            Socket_Send_Message("scr_game_onlyheadshots")
            ssProgress.Value += 1
            Socket_Send_Message("scr_game_forceuav")
        End If
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

End Class
