' Handles the game-mode part of a remote console form. The numeric boxes filter keystrokes and
' mark fields as edited, and the Get buttons read a game mode's settings from the server. Each
' edit handler sets its own bGameType flag and recolours its control with MyBackColourDataChange,
' so the form keeps a shared record of which values changed. Each Get button sends a first query
' through Socket_Send_Message. Only when that query returns "OK" does it send the rest of the
' mode's setting names in order while stepping the ssProgress bar.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A keystroke that matches a digit or backspace goes through and marks this field as changed,
    ''' both by the flag and by the back colour. Any key that falls to Case Else has e.Handled set,
    ''' so the text box never inserts that character.
    ''' </summary>
    Private Sub txtGameModeSabHotPotato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bGameTypeSabHotPotato = True
                txtGameModeSabHotPotato.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same digit-or-backspace filter as the hot-potato box, but sets its own flag so only
    ''' this field is marked changed.
    ''' </summary>
    Private Sub txtGameModeKothScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bGameTypeKothScoreLimit = True
                txtGameModeKothScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtGameModeKothScoreLimit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtGameModeKothTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bGameTypeKothTimeLimit = True
                txtGameModeKothTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtGameModeKothAutoDestroyTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bGameTypeKothAutoDestroyTime = True
                txtGameModeKothAutoDestroyTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Differs from the other numeric boxes because it also accepts "-", so a negative spawn time
    ''' can be typed.
    ''' </summary>
    Private Sub txtGameModeKothSpawnTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                bGameTypeKothSpawnTime = True
                txtGameModeKothSpawnTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Raising the flag is the only effect here, because a check box gets no change colour. A
    ''' change made from code fires this too, not just a user click.
    ''' </summary>
    Private Sub chkGameModeSdMultiBomb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bGameTypeSdMultiBomb = True
    End Sub

    ''' <summary>
    ''' Marks the mode selection as changed on any index change, including one set from code.
    ''' </summary>
    Private Sub cbGameTypeKothKothMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bGameTypeKothKothMode = True
    End Sub

    ''' <summary>
    ''' With Maximum 9 there are nine increments between the ten queries, so the bar reaches 9 just
    ''' before the last request is sent.
    ''' </summary>
    Private Sub cmdGameModeGetDomFfaWar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MyResponse As String = ""
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 9
        ' The g_gametype reply acts as a gate. Any answer other than "OK" skips every deathmatch,
        ' domination and war query.
        MyResponse = Socket_Send_Message("g_gametype")
        If MyResponse = "OK" Then
            ssProgress.Value += 1
            ' Return values from these queries are not checked, so a failure partway through still
            ' sends the remaining requests.
            Socket_Send_Message("scr_dm_scorelimit")
            ssProgress.Value += 1
            Socket_Send_Message("scr_dm_timelimit") 'get time limit 
            ssProgress.Value += 1
            Socket_Send_Message("scr_dm_playerrespawndelay")
            ssProgress.Value += 1
            Socket_Send_Message("scr_dom_scorelimit")
            ssProgress.Value += 1
            Socket_Send_Message("scr_dom_timelimit") 'get time limit  
            ssProgress.Value += 1
            Socket_Send_Message("scr_dom_playerrespawndelay")
            ssProgress.Value += 1
            Socket_Send_Message("scr_war_scorelimit")
            ssProgress.Value += 1
            Socket_Send_Message("scr_war_timelimit") 'get time limit  
            ssProgress.Value += 1
            Socket_Send_Message("scr_war_playerrespawndelay")
        End If
        ' Runs whether or not the gate passed. The bar is reset and then filled in green, so it
        ' shows as complete even when nothing after the gate was sent.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Follows the same gated pattern with ten queries and nine steps, covering the score, time,
    ''' spawn, capture and destroy settings of this mode.
    ''' </summary>
    Private Sub cmdGameModeGetKoth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MyResponse As String = ""
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 9
        MyResponse = Socket_Send_Message("g_gametype")
        If MyResponse = "OK" Then
            ssProgress.Value += 1
            Socket_Send_Message("scr_koth_scorelimit")
            ssProgress.Value += 1
            Socket_Send_Message("scr_koth_timelimit") 'get time limit 
            ssProgress.Value += 1
            Socket_Send_Message("koth_autodestroytime") 'get auto destroy 
            ssProgress.Value += 1
            Socket_Send_Message("koth_kothmode")
            ssProgress.Value += 1
            Socket_Send_Message("koth_spawntime")
            ssProgress.Value += 1
            Socket_Send_Message("koth_capturetime")
            ssProgress.Value += 1
            Socket_Send_Message("koth_destroytime")
            ssProgress.Value += 1
            Socket_Send_Message("koth_spawnDelay")
            ssProgress.Value += 1
            Socket_Send_Message("koth_delayPlayer")
        End If
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' With no separate gametype check, the first setting query itself serves as the gate. There
    ''' are nine queries and eight steps, matching Maximum 8.
    ''' </summary>
    Private Sub cmdGameModeGetSd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MyResponse As String = ""
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 8
        MyResponse = Socket_Send_Message("scr_sd_scorelimit") 'get scorelimit 
        If MyResponse = "OK" Then
            ssProgress.Value += 1
            Socket_Send_Message("scr_sd_timelimit") 'get time limit 
            ssProgress.Value += 1
            Socket_Send_Message("scr_sd_roundswitch")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sd_bombtimer")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sd_planttime")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sd_defusetime")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sd_multibomb")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sd_playerrespawndelay")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sd_numlives")
        End If
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Uses the first setting as the gate, with eight queries and seven steps, matching Maximum 7.
    ''' </summary>
    Private Sub cmdGameModeGetSab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MyResponse As String = ""
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 7
        MyResponse = Socket_Send_Message("scr_sab_scorelimit") 'get scorelimit 
        If MyResponse = "OK" Then
            ssProgress.Value += 1
            Socket_Send_Message("scr_sab_timelimit") 'get time limit 
            ssProgress.Value += 1
            Socket_Send_Message("scr_sab_roundswitch")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sab_bombtimer")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sab_planttime ")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sab_defusetime")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sab_hotpotato")
            ssProgress.Value += 1
            Socket_Send_Message("scr_sab_playerrespawndelay")
        End If
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' The typed command is sent exactly as entered, with no filtering, before the response box is
    ''' cleared.
    ''' </summary>
    Private Sub cmdSendCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Socket_Send_Message(txtSendCommand.Text)
        txtManualMessageResponse.Text = ""
        ' Refresh repaints the emptied box at once instead of waiting for the next paint cycle.
        txtManualMessageResponse.Refresh()
        ' The flag is set only after the send call has returned.
        bManualMessage = True
    End Sub

End Class
