' Limits six game-mode spawn-delay and lives text boxes to digit and backspace keystrokes, and
' makes Enter in the command box send the command. Each numeric filter runs on KeyPress, before
' the character reaches its box. An accepted key raises that field's change flag and paints the
' box with MyBackColourDataChange. A rejected key is swallowed. The flags and the colour are
' form-level state.
Option Strict On
Option Explicit On

Partial Public Class frmRconMax
	Inherits System.Windows.Forms.Form

	Private Sub txtGameModeSdSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

           ' The key is compared as a one-character string, so CStr(n) gives "0" to "9" and Chr(8)
           ' gives the backspace character.
           Dim KeyAscii As String = e.KeyChar.ToString()

           Select Case KeyAscii

               ' Typing "7" matches CStr(7) and is accepted, while typing "a" or "-" falls to Case
               ' Else. Backspace is accepted so the user can still delete, and it also counts as a
               ' change.
               Case CStr(0), CStr(1), CStr(2), CStr(3), CStr(4), CStr(5), CStr(6), CStr(7), CStr(8), CStr(9), Chr(8)
                   ' Once set, the flag stays True, because this handler never clears it.
                   bGameTypeSdSpawnDelay = True
                   txtGameModeSdSpawnDelay.BackColor = MyBackColourDataChange
               Case Else

                   ' Setting Handled stops the text box from inserting the character, so only
                   ' digits can be typed in. The handlers below repeat this same filter, each with
                   ' its own field and flag.
                   e.Handled = True

           End Select

	End Sub

	Private Sub txtGameModeSdSpawnDelay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		
	End Sub
	
	Private Sub txtGameModeSdNumberLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

           Dim KeyAscii As String = e.KeyChar.ToString()

           Select Case KeyAscii

               ' This is the same digit filter as the spawn-delay box, but here it marks the lives
               ' count as changed.
               Case CStr(0), CStr(1), CStr(2), CStr(3), CStr(4), CStr(5), CStr(6), CStr(7), CStr(8), CStr(9), Chr(8)
                   bGameTypeSdNumberLives = True
                   txtGameModeSdNumberLives.BackColor = MyBackColourDataChange
               Case Else

                   e.Handled = True

           End Select

	End Sub

	Private Sub txtGameModeSdNumberLives_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		
	End Sub
	
	Private Sub txtGameModeSabSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

           Dim KeyAscii As String = e.KeyChar.ToString()

           Select Case KeyAscii

               Case CStr(0), CStr(1), CStr(2), CStr(3), CStr(4), CStr(5), CStr(6), CStr(7), CStr(8), CStr(9), Chr(8)
                   bGameTypeSabSpawnDelay = True
                   txtGameModeSabSpawnDelay.BackColor = MyBackColourDataChange
               Case Else

                   e.Handled = True

           End Select

	End Sub

	Private Sub txtGameModeSabSpawnDelay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		
	End Sub
	
	Private Sub txtGameModeDomSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

           Dim KeyAscii As String = e.KeyChar.ToString()

           Select Case KeyAscii

               Case CStr(0), CStr(1), CStr(2), CStr(3), CStr(4), CStr(5), CStr(6), CStr(7), CStr(8), CStr(9), Chr(8)
                   bGameTypeDomSpawnDelay = True
                   txtGameModeDomSpawnDelay.BackColor = MyBackColourDataChange
               Case Else

                   e.Handled = True

           End Select

	End Sub

	Private Sub txtGameModeDomSpawnDelay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		
	End Sub
	
	Private Sub txtGameModeDmSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

           Dim KeyAscii As String = e.KeyChar.ToString()

           Select Case KeyAscii

               Case CStr(0), CStr(1), CStr(2), CStr(3), CStr(4), CStr(5), CStr(6), CStr(7), CStr(8), CStr(9), Chr(8)
                   bGameTypeDmSpawnDelay = True
                   txtGameModeDmSpawnDelay.BackColor = MyBackColourDataChange
               Case Else

                   e.Handled = True

           End Select

	End Sub

	Private Sub txtGameModeDmSpawnDelay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		
	End Sub
	
	Private Sub txtGameModeWarSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

           Dim KeyAscii As String = e.KeyChar.ToString()

           Select Case KeyAscii

               Case CStr(0), CStr(1), CStr(2), CStr(3), CStr(4), CStr(5), CStr(6), CStr(7), CStr(8), CStr(9), Chr(8)
                   bGameTypeWarSpawnDelay = True
                   txtGameModeWarSpawnDelay.BackColor = MyBackColourDataChange
               Case Else

                   e.Handled = True

           End Select

	End Sub

	Private Sub txtGameModeWarSpawnDelay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		
	End Sub
	
	Private Sub txtSendCommand_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSendCommand.KeyPress

           Dim KeyAscii As String = e.KeyChar.ToString()

           Select Case KeyAscii


               ' vbCr is the character that KeyPress reports when Enter is pressed.
               Case vbCr ' enter
                   ' Me is passed as the sender and the KeyPress arguments as the click's
                   ' EventArgs, so Enter reuses the button's send path.
                   cmdSendCommand_Click(Me, e) ' send command
           End Select

	End Sub

	Private Sub txtSendCommand_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendCommand.TextChanged
		
	End Sub
End Class
