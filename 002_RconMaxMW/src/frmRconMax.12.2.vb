' Restricts twelve game-mode settings text boxes, six in the Sd group and six in the Sab group, to
' digit entry and records which settings the user has edited. Each KeyPress handler accepts the
' characters 0 to 9 and backspace, sets its own Boolean flag to True and paints its box with
' MyBackColourDataChange. Every other character is swallowed before it reaches the box. The
' handlers only set flags and colours, and none of them clears a flag or restores a colour. Option
' Strict Off allows late binding and implicit narrowing conversions throughout the class.
Option Strict Off
Option Explicit On
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Acts as a character filter: KeyPress fires once for each typed character, so one Select on
    ''' that character decides both whether it is accepted and whether the edit is tracked.
    ''' </summary>
    Private Sub txtGameModeSdScoreLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdScoreLimit.KeyPress
        ' KeyChar.ToString() gives a one-character string, which is compared with the digit
        ' strings and with vbBack, the backspace character. A minus sign, decimal point or space
        ' falls to Case Else, so only non-negative whole numbers can be typed.
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                ' Backspace also sets the flag, so deleting a digit counts as an edit just like
                ' typing one. No handler here sets the flag back to False.
                bGameTypeSdScoreLimit = True
                txtGameModeSdScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                ' Setting Handled to True stops the TextBox from inserting the character, so the
                ' text, flag and colour stay as they were. For example, typing "a" after "15"
                ' leaves "15".
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same filter as the score-limit handler and records edits to the Sd time limit in
    ''' its own flag.
    ''' </summary>
    Private Sub txtGameModeSdTimeLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdTimeLimit.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSdTimeLimit = True
                txtGameModeSdTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same digit-and-backspace rule and marks only the Sd round-switch setting as
    ''' changed.
    ''' </summary>
    Private Sub txtGameModeSdRoundSwitch_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdRoundSwitch.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSdRoundSwitch = True
                txtGameModeSdRoundSwitch.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same pattern for the Sd bomb timer, which accepts whole numbers only.
    ''' </summary>
    Private Sub txtGameModeSdBombTimer_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdBombTimer.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSdBombTimer = True
                txtGameModeSdBombTimer.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same pattern for the Sd plant time, with its own flag, so edits here never mark
    ''' another box.
    ''' </summary>
    Private Sub txtGameModeSdPlantTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdPlantTime.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSdPlantTime = True
                txtGameModeSdPlantTime.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same pattern for the Sd defuse time.
    ''' </summary>
    Private Sub txtGameModeSdDefuseTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdDefuseTime.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSdDefuseTime = True
                txtGameModeSdDefuseTime.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' The Sab handlers repeat the Sd pattern field for field. Each writes only its own flag and
    ''' colour, so a change in one box never marks another.
    ''' </summary>
    Private Sub txtGameModeSabScoreLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabScoreLimit.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSabScoreLimit = True
                txtGameModeSabScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same filter and tracks the Sab time limit.
    ''' </summary>
    Private Sub txtGameModeSabTimeLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabTimeLimit.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSabTimeLimit = True
                txtGameModeSabTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same filter and tracks the Sab round switch.
    ''' </summary>
    Private Sub txtGameModeSabRoundSwitch_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabRoundSwitch.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSabRoundSwitch = True
                txtGameModeSabRoundSwitch.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same filter and tracks the Sab bomb timer.
    ''' </summary>
    Private Sub txtGameModeSabBombTimer_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabBombTimer.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSabBombTimer = True
                txtGameModeSabBombTimer.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same filter and tracks the Sab plant time.
    ''' </summary>
    Private Sub txtGameModeSabPlantTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabPlantTime.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSabPlantTime = True
                txtGameModeSabPlantTime.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' This is the last of the twelve handlers. A new numeric setting would follow the same
    ''' pattern, with its own flag and Handles clause.
    ''' </summary>
    Private Sub txtGameModeSabDefuseTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabDefuseTime.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bGameTypeSabDefuseTime = True
                txtGameModeSabDefuseTime.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
End Class
