' Keeps the numeric game-mode setting boxes digit-only and marks each one as edited as soon as an
' accepted key is typed. Each of the twelve KeyPress handlers lets the digits 0 to 9 and backspace
' (Chr(8)) through. For such a key it sets its own GameType member on Dc to True and paints its
' box with MyBackColourDataChange. Any other character is swallowed by setting e.Handled, so the
' box never receives it. The handlers share no state with each other, so each box is tracked on
' its own.
Imports RconMaxMW.Network.RConnection
Imports RconMaxMW.HelpersConvert
Imports System.Management

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Server prefrences -- Gamemodes settings"

    ''' <summary>
    ''' The war-mode score limit box takes only digits and backspace.
    ''' </summary>
    Private Sub txtGameModeWarScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarScoreLimit.KeyPress
        Select Case e.KeyChar
            ' Chr(8) is backspace, listed with the digits so a user can still erase text in a box
            ' that rejects every other character.
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                ' Runs before the box applies the key, so even a backspace in an empty box counts
                ' as a change.
                Dc.GameTypeWarScoreLimit = True
                ' Shows at a glance which settings were edited. The colour stays set here, because
                ' nothing in this handler puts it back.
                txtGameModeWarScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                ' Handled = True stops the TextBox from inserting the key. For example "a" or "-"
                ' is dropped, while "7" passes through.
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for the war-mode time limit box, with its own flag on Dc.
    ''' </summary>
    Private Sub txtGameModeWarTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarTimeLimit.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeWarTimeLimit = True
                txtGameModeWarTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Domination time limit box: digits or backspace set its flag and colour.
    ''' </summary>
    Private Sub txtGameModeDomTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomTimeLimit.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeDomTimeLimit = True
                txtGameModeDomTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Domination score limit box, filtered the same way.
    ''' </summary>
    Private Sub txtGameModeDomScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomScoreLimit.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeDomScoreLimit = True
                txtGameModeDomScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Search and destroy score limit box. Its flag is separate from the other Sd settings, so
    ''' editing it marks only this value.
    ''' </summary>
    Private Sub txtGameModeSdScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdScoreLimit.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeSdScoreLimit = True
                txtGameModeSdScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Search and destroy time limit box, filtered like the others.
    ''' </summary>
    Private Sub txtGameModeSdTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdTimeLimit.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeSdTimeLimit = True
                txtGameModeSdTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Round switch box for search and destroy. It accepts a bare count of digits only.
    ''' </summary>
    Private Sub txtGameModeSdRoundSwitch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdRoundSwitch.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeSdRoundSwitch = True
                txtGameModeSdRoundSwitch.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Bomb timer box. A decimal point or minus sign is rejected here, so only whole non-negative
    ''' numbers can be typed.
    ''' </summary>
    Private Sub txtGameModeSdBombTimer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdBombTimer.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeSdBombTimer = True
                txtGameModeSdBombTimer.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Plant time box: same digit and backspace rule, same change marking.
    ''' </summary>
    Private Sub txtGameModeSdPlantTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdPlantTime.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeSdPlantTime = True
                txtGameModeSdPlantTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Defuse time box: same digit and backspace rule, same change marking.
    ''' </summary>
    Private Sub txtGameModeSdDefuseTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdDefuseTime.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeSdDefuseTime = True
                txtGameModeSdDefuseTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Sabotage score limit box, filtered like the rest.
    ''' </summary>
    Private Sub txtGameModeSabScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabScoreLimit.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeSabScoreLimit = True
                txtGameModeSabScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Sabotage time limit box, the last of the twelve handlers here.
    ''' </summary>
    Private Sub txtGameModeSabTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabTimeLimit.KeyPress
        Select Case e.KeyChar
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeSabTimeLimit = True
                txtGameModeSabTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

#End Region

End Class
