' Handles editing and fetching for a group of game-mode settings on this form. The key-press
' handlers let only certain keys into the numeric text boxes; each accepted key sets the box's own
' GameType flag on Dc and recolours the box, and the checkbox and combo box handlers set their
' flags the same way. The three Get buttons send a fixed list of names through
' Socket_Send_Message. Each one continues past its first send only when that first reply is "OK",
' and advances ssProgress as it goes, ending with the bar full and green.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    'KEY-PRESS EVENTS
    Private Sub txtGameModeSabRoundSwitch_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabRoundSwitch.KeyPress
        ' The key is converted to a string and matched against the digits 0 to 9 and backspace. An
        ' accepted key leaves e.Handled False, so the box still receives it. It also sets the flag
        ' and colour, even when backspace only deletes text. Nothing in this file clears the flag
        ' or restores the colour.
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, ControlChars.Back
                Dc.GameTypeSabRoundSwitch = True
                txtGameModeSabRoundSwitch.BackColor = MyBackColourDataChange
            Case Else
                ' Setting Handled stops the character from reaching the text box, so a key outside
                ' the Case list never appears in it.
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same filter as the round-switch box above; only the flag it sets differs.
    ''' </summary>
    Private Sub txtGameModeSabBombTimer_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabBombTimer.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, ControlChars.Back
                Dc.GameTypeSabBombTimer = True
                txtGameModeSabBombTimer.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtGameModeSabPlantTime_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabPlantTime.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, ControlChars.Back
                Dc.GameTypeSabPlantTime = True
                txtGameModeSabPlantTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtGameModeSabDefuseTime_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabDefuseTime.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, ControlChars.Back
                Dc.GameTypeSabDefuseTime = True
                txtGameModeSabDefuseTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtGameModeSabHotPotato_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabHotPotato.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, ControlChars.Back
                Dc.GameTypeSabHotPotato = True
                txtGameModeSabHotPotato.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The KotH boxes keep the same digits-and-backspace rule as the Sab boxes, each setting only
    ''' its own flag.
    ''' </summary>
    Private Sub txtGameModeKothScoreLimit_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothScoreLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, ControlChars.Back
                Dc.GameTypeKothScoreLimit = True
                txtGameModeKothScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtGameModeKothTimeLimit_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothTimeLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, ControlChars.Back
                Dc.GameTypeKothTimeLimit = True
                txtGameModeKothTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtGameModeKothAutoDestroyTime_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothAutoDestroyTime.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, ControlChars.Back
                Dc.GameTypeKothAutoDestroyTime = True
                txtGameModeKothAutoDestroyTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtGameModeKothSpawnTime_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothSpawnTime.KeyPress
        Select Case e.KeyChar.ToString
            ' This box also accepts "-" so a negative value can be typed. Only the character is
            ' checked, not where it lands, so text such as "5-" can be entered.
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", ControlChars.Back
                Dc.GameTypeKothSpawnTime = True
                txtGameModeKothSpawnTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    'CLICK EVENTS
    '------CHECKBOX
    Private Sub chkGameModeSdMultiBomb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkGameModeSdMultiBomb.CheckedChanged
        ' CheckedChanged fires for any change to Checked, including unticking back to the earlier
        ' state or setting it from code, so the flag records that a change happened, not the
        ' resulting value.
        Dc.GameTypeSdMultiBomb = True
    End Sub
    '------COMBOBOX
    Private Sub cbGameTypeKothKothMode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbGameTypeKothKothMode.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the index is set from code, which sets this flag as
        ' well.
        Dc.GameTypeKothKothMode = True
    End Sub
    '------BUTTON
    Private Sub cmdGameModeGetDomFfaWar_Click(sender As System.Object, e As System.EventArgs) Handles cmdGameModeGetDomFfaWar.Click
        Dim ResultStr As String = ""
        ' Red marks a fetch in progress. Value is reset before the range is set, so each run
        ' starts from an empty bar.
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' The maximum equals the number of increments below: one after g_gametype plus five more,
        ' giving 6. The last send has no increment because the bar already reads 6 by then.
        ssProgress.Maximum = 6

        '11-------GET CURRENT SERVER GAME-TYPE
        ResultStr = Socket_Send_Message("g_gametype")
        ' The remaining names are sent only when the first reply is exactly "OK". Their own
        ' replies are not checked.
        If ResultStr = "OK" Then
            ssProgress.Value += 1

            Socket_Send_Message("scr_dom_roundlimit")
            ssProgress.Value += 1

            Socket_Send_Message("scr_dom_numlives")
            ssProgress.Value += 1

            Socket_Send_Message("scr_dom_waverespawndelay")
            ssProgress.Value += 1

            Socket_Send_Message("scr_dom_scorelimit")
            ssProgress.Value += 1

            Socket_Send_Message("scr_dom_timelimit")
            ssProgress.Value += 1

            ' Sent after the bar has already reached its maximum of 6.
            Socket_Send_Message("scr_dom_playerrespawndelay")
        End If

        ' This runs whether or not the first reply was "OK", so a failed first reply still ends
        ' with a full green bar.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub
    Private Sub cmdGameModeGetKoth_Click(sender As System.Object, e As System.EventArgs) Handles cmdGameModeGetKoth.Click
        Dim ResultStr As String = ""
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 14 is one increment after g_gametype plus thirteen after the KotH names, up to
        ' roundswitch; the final scr_koth_numlives send adds none.
        ssProgress.Maximum = 14

        '10-------GET CURRENT SERVER GAME-TYPE
        ResultStr = Socket_Send_Message("g_gametype")
        ' As in the Dom/FFA/War fetch, every later send depends only on this first reply being
        ' "OK".
        If ResultStr = "OK" Then
            ssProgress.Value += 1

            '===============GAME TYPE KOTH==============================
            '16---------------
            Socket_Send_Message("scr_koth_scorelimit")
            ssProgress.Value += 1

            '17---------------
            Socket_Send_Message("scr_koth_timelimit")
            ssProgress.Value += 1

            '18---------------
            Socket_Send_Message("koth_autodestroytime")
            ssProgress.Value += 1

            '19---------------
            Socket_Send_Message("koth_kothmode")
            ssProgress.Value += 1

            '20---------------
            Socket_Send_Message("koth_spawntime")
            ssProgress.Value += 1

            Socket_Send_Message("koth_capturetime")
            ssProgress.Value += 1

            Socket_Send_Message("koth_destroytime")
            ssProgress.Value += 1

            Socket_Send_Message("koth_spawnDelay")
            ssProgress.Value += 1

            Socket_Send_Message("koth_delayPlayer")
            ssProgress.Value += 1

            Socket_Send_Message("scr_koth_playerrespawndelay")
            ssProgress.Value += 1

            Socket_Send_Message("scr_koth_waverespawndelay")
            ssProgress.Value += 1

            Socket_Send_Message("scr_koth_roundlimit")
            ssProgress.Value += 1

            Socket_Send_Message("scr_koth_roundswitch")
            ssProgress.Value += 1

            ' Last send of this list; the bar already reads 14 here.
            Socket_Send_Message("scr_koth_numlives")
        End If

        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub
    Private Sub cmdGameModeGetSd_Click(sender As System.Object, e As System.EventArgs) Handles cmdGameModeGetSd.Click
        Dim ResultStr As String = ""
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 10 is one increment after scr_sd_scorelimit plus nine more, up to roundlimit;
        ' scr_sd_waverespawndelay adds none.
        ssProgress.Maximum = 10

        ' Unlike the other two buttons, this one does not send g_gametype first. The reply to the
        ' score limit itself decides whether the other names are sent.
        ResultStr = Socket_Send_Message("scr_sd_scorelimit")
        If ResultStr = "OK" Then
            ssProgress.Value += 1

            Socket_Send_Message("scr_sd_timelimit")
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
            ssProgress.Value += 1

            Socket_Send_Message("scr_sd_roundlimit")
            ssProgress.Value += 1

            Socket_Send_Message("scr_sd_waverespawndelay")
        End If

        ' The bar is reset and then filled in green, the same as after the other two fetches,
        ' whatever the first reply was.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

End Class
