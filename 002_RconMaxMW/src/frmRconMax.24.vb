' Numeric game-mode setting boxes, a deathmatch fetch button and the player grid's highlight are
' handled here. Each setting box's KeyPress handler lets only the digits 0 to 9 and backspace
' through. An accepted key sets that setting's flag on Dc and paints the box with
' MyBackColourDataChange, so the flag and the colour always change together. The fetch button
' sends g_gametype and, only on an "OK" reply, sends six scr_dm_ names in turn while ssProgress
' counts them. The grid handler colours the Player cell that matches sPBHighLightPlayer.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Game Mode Settings"
    ''' <summary>
    ''' The empty Case branches for the digits do nothing, so those keys drop out of the Select with
    ''' e.Handled still False and reach the box. For example, "7" is typed and flags the setting,
    ''' while "a" is swallowed and changes neither the flag nor the colour.
    ''' </summary>
    Private Sub txtGameModeWarWaveRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarWaveRespawnDelay.KeyPress

        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            ' vbBack is the backspace character, kept so typed digits can be deleted. It also
            ' flags the setting and changes the colour, even when the box is already empty.
            Case vbBack
            ' Every other character lands here, including control keys such as Enter. Exit Sub
            ' keeps a rejected key from marking the setting as changed.
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        ' KeyPress fires before the character is inserted, so the flag is set while the box still
        ' shows its old text.
        Dc.GameTypeWarWaveReSpawnDelay = True
        txtGameModeWarWaveRespawnDelay.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' The replies to the six setting reads are discarded here; only the g_gametype reply decides
    ''' whether they are sent.
    ''' </summary>
    Private Sub cmdGameModeGetDm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGameModeGetDm.Click
        Dim sReply As String = ""

        ' The bar turns red and spans 0 to 6, one step per follow-up message, so it can count the
        ' sends.
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 6

        sReply = Socket_Send_Message("g_gametype")

        ' Only a reply of exactly "OK" continues; any other reply skips straight to the reset
        ' below.
        If sReply = "OK" Then
            ' Each step is taken before the next send, so the bar reads 5 when the sixth message
            ' goes out and never reaches 6 inside this block.
            ssProgress.Value += 1
            Socket_Send_Message("scr_dm_scorelimit")
            ssProgress.Value += 1
            Socket_Send_Message("scr_dm_timelimit")
            ssProgress.Value += 1
            Socket_Send_Message("scr_dm_playerrespawndelay")
            ssProgress.Value += 1
            Socket_Send_Message("scr_dm_roundlimit")
            ssProgress.Value += 1
            Socket_Send_Message("scr_dm_numlives")
            ssProgress.Value += 1
            Socket_Send_Message("scr_dm_waverespawndelay")
        End If

        ' Whatever the outcome, the bar is dropped to 0, recoloured green and filled to Maximum
        ' (6), so a refused g_gametype also ends on a full green bar.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Same filter as the other boxes; an accepted key flags GameTypeDmRoundLimit on Dc and
    ''' recolours this box.
    ''' </summary>
    Private Sub txtGameModeDmRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmRoundLimit.KeyPress

        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            Case vbBack
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        Dc.GameTypeDmRoundLimit = True
        txtGameModeDmRoundLimit.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' Accepts digits and backspace only, then marks the deathmatch lives count as changed through
    ''' GameTypeDmNumberLives.
    ''' </summary>
    Private Sub txtGameModeDmNumberLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmNumberLives.KeyPress
        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            Case vbBack
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        Dc.GameTypeDmNumberLives = True
        txtGameModeDmNumberLives.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' Same filter; an accepted key sets GameTypeDmWaveReSpawnDelay and recolours the deathmatch
    ''' wave respawn box.
    ''' </summary>
    Private Sub txtGameModeDmWaveRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmWaveRespawnDelay.KeyPress

        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            Case vbBack
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        Dc.GameTypeDmWaveReSpawnDelay = True
        txtGameModeDmWaveRespawnDelay.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' Same filter; an accepted key flags GameTypeDomRoundLimit.
    ''' </summary>
    Private Sub txtGameModeDomRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomRoundLimit.KeyPress
        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            Case vbBack
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        Dc.GameTypeDomRoundLimit = True
        txtGameModeDomRoundLimit.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' Same filter; an accepted key flags GameTypeDomNumberLives.
    ''' </summary>
    Private Sub txtGameModeDomNumberLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomNumberLives.KeyPress

        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            Case vbBack
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        Dc.GameTypeDomNumberLives = True
        txtGameModeDomNumberLives.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' Same filter; an accepted key flags GameTypeDomWaveReSpawnDelay.
    ''' </summary>
    Private Sub txtGameModeDomWaveRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomWaveRespawnDelay.KeyPress
        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            Case vbBack
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        Dc.GameTypeDomWaveReSpawnDelay = True
        txtGameModeDomWaveRespawnDelay.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' Runs before each row is painted. When sPBHighLightPlayer is empty, nothing happens and cell
    ''' colours stay as last set.
    ''' </summary>
    Private Sub dgvPBuconPlayers_RowPrePaint(ByVal sender As System.Object, ByVal e As DataGridViewRowPrePaintEventArgs) Handles dgvPBuconPlayers.RowPrePaint
        If sPBHighLightPlayer <> "" Then
            ' Only the Player column is compared and recoloured; other cells in the row keep their
            ' style.
            If dgvPBuconPlayers.Item("Player", e.RowIndex).Value = sPBHighLightPlayer Then
                dgvPBuconPlayers.Item("Player", e.RowIndex).Style.BackColor = Color.LightGreen
            Else
                ' Non-matching rows are reset to white, which clears a highlight left over from an
                ' earlier name. For example, after the name changes from A to B, A's row paints
                ' white and B's paints light green.
                dgvPBuconPlayers.Item("Player", e.RowIndex).Style.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter; an accepted key flags GameTypeSdRoundLimit.
    ''' </summary>
    Private Sub txtGameModeSdRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdRoundLimit.KeyPress
        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            Case vbBack
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        Dc.GameTypeSdRoundLimit = True
        txtGameModeSdRoundLimit.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' Same filter; an accepted key flags GameTypeSdWaveReSpawnDelay.
    ''' </summary>
    Private Sub txtGameModeSdWaveRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdWaveRespawnDelay.KeyPress

        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            Case vbBack
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        Dc.GameTypeSdWaveReSpawnDelay = True
        txtGameModeSdWaveRespawnDelay.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' Same filter; an accepted key flags GameTypeSabNumberLives.
    ''' </summary>
    Private Sub txtGameModeSabNumberLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabNumberLives.KeyPress

        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            Case vbBack
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        Dc.GameTypeSabNumberLives = True
        txtGameModeSabNumberLives.BackColor = MyBackColourDataChange

    End Sub

    ''' <summary>
    ''' Same filter; an accepted key flags GameTypeSabRoundLimit and recolours its box.
    ''' </summary>
    Private Sub txtGameModeSabRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabRoundLimit.KeyPress

        Select Case e.KeyChar ' Returns the char value of the pressed key.
            Case "0"
            Case "1"
            Case "2"
            Case "3"
            Case "4"
            Case "5"
            Case "6"
            Case "7"
            Case "8"
            Case "9"
            Case vbBack
            Case Else
                e.Handled = True ' Effectively cancels the key press.
                Exit Sub
        End Select
        Dc.GameTypeSabRoundLimit = True
        txtGameModeSabRoundLimit.BackColor = MyBackColourDataChange
    End Sub
#End Region
End Class
