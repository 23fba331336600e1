' Lets the operator edit game-mode settings on the form and push only the edited ones out as
' console-style command strings through Socket_Send_Message. Numeric text boxes, such as the score
' and time limits, have KeyPress handlers that accept only digits and backspace, raise a matching
' bGameType flag and tint the box with MyBackColourDataChange. The send button walks its flags in
' a fixed order. For each raised flag it sends the command built from the box's text, restores
' MyBackColour and clears the flag, so a second press sends nothing until something is edited
' again. A timer refreshes the clock label, and a checkbox copies its state into bAdminMessages.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Partial Public Class frmRconMax

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends only pending changes: each block runs when its flag is true and clears that flag after
    ''' sending, so a value goes out at most once per edit. The game type is handled first, followed
    ''' by map_restart, and the per-mode limits, respawn delays and SD life count come after that.
    ''' </summary>
    Private Sub cmdGameTypeSend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGameTypeSend.Click
        'get the game mode first
        If bGameTyeGameMode = True Then
            ' Only the first checked radio button in this chain is used. If none is checked, no
            ' g_gametype line is sent, but the flag is still cleared and map_restart still goes
            ' out.
            If rbGameModeFreeForAll.Checked = True Then
                Socket_Send_Message("g_gametype dm")
            ElseIf rbGameModeDomination.Checked = True Then
                Socket_Send_Message("g_gametype dom")
            ElseIf rbGameModeHeadQuarters.Checked = True Then
                Socket_Send_Message("g_gametype koth")
            ElseIf rbGameModeSabotage.Checked = True Then
                Socket_Send_Message("g_gametype sab")
            ElseIf rbGameModeSearchAndDestroy.Checked = True Then
                Socket_Send_Message("g_gametype sd")
            ElseIf rbGameModeWar.Checked = True Then
                Socket_Send_Message("g_gametype war")
            End If
            bGameTyeGameMode = False
            ' map_restart follows the g_gametype line, so the restart comes after the mode choice
            ' and before any of the limit commands below.
            Socket_Send_Message("map_restart")
        End If
        If bGameTypeDmScoreLimit = True Then
            ' The box text is appended unchanged after a single space. For example, text 20 gives
            ' scr_dm_scorelimit 20, while an empty box gives the command name with a trailing
            ' space and nothing after it.
            Socket_Send_Message("scr_dm_scorelimit " & txtGameModeDmScoreLimit.Text)
            ' Restoring the colour and clearing the flag together undo what the KeyPress handler
            ' did, marking this value as sent.
            txtGameModeDmScoreLimit.BackColor = MyBackColour
            bGameTypeDmScoreLimit = False
        End If
        If bGameTypeDmTimeLimit = True Then
            Socket_Send_Message("scr_dm_timelimit " & txtGameModeDmTimeLimit.Text)
            txtGameModeDmTimeLimit.BackColor = MyBackColour
            bGameTypeDmTimeLimit = False
        End If
        If bGameTypeDomScoreLimit = True Then
            Socket_Send_Message("scr_dom_scorelimit " & txtGameModeDomScoreLimit.Text)
            txtGameModeDomScoreLimit.BackColor = MyBackColour
            bGameTypeDomScoreLimit = False
        End If
        If bGameTypeDomTimeLimit = True Then
            Socket_Send_Message("scr_dom_timelimit " & txtGameModeDomTimeLimit.Text)
            txtGameModeDomTimeLimit.BackColor = MyBackColour
            bGameTypeDomTimeLimit = False
        End If
        If bGameTypeWarScoreLimit = True Then
            Socket_Send_Message("scr_war_scorelimit " & txtGameModeWarScoreLimit.Text)
            txtGameModeWarScoreLimit.BackColor = MyBackColour
            bGameTypeWarScoreLimit = False
        End If
        If bGameTypeWarTimeLimit = True Then
            Socket_Send_Message("scr_war_timelimit " & txtGameModeWarTimeLimit.Text)
            txtGameModeWarTimeLimit.BackColor = MyBackColour
            bGameTypeWarTimeLimit = False
        End If
        If bGameTypeSdScoreLimit = True Then
            Socket_Send_Message("scr_sd_scorelimit " & txtGameModeSdScoreLimit.Text)
            txtGameModeSdScoreLimit.BackColor = MyBackColour
            bGameTypeSdScoreLimit = False
        End If
        If bGameTypeSdTimeLimit = True Then
            Socket_Send_Message("scr_sd_timelimit " & txtGameModeSdTimeLimit.Text)
            txtGameModeSdTimeLimit.BackColor = MyBackColour
            bGameTypeSdTimeLimit = False
        End If
        If bGameTypeSdRoundSwitch = True Then
            Socket_Send_Message("scr_sd_roundswitch " & txtGameModeSdRoundSwitch.Text)
            txtGameModeSdRoundSwitch.BackColor = MyBackColour
            bGameTypeSdRoundSwitch = False
        End If
        If bGameTypeSdBombTimer = True Then
            Socket_Send_Message("scr_sd_bombtimer " & txtGameModeSdBombTimer.Text)
            txtGameModeSdBombTimer.BackColor = MyBackColour
            bGameTypeSdBombTimer = False
        End If
        If bGameTypeSdPlantTime = True Then
            Socket_Send_Message("scr_sd_planttime " & txtGameModeSdPlantTime.Text)
            txtGameModeSdPlantTime.BackColor = MyBackColour
            bGameTypeSdPlantTime = False
        End If
        If bGameTypeSdDefuseTime = True Then
            Socket_Send_Message("scr_sd_defusetime " & txtGameModeSdDefuseTime.Text)
            txtGameModeSdDefuseTime.BackColor = MyBackColour
            bGameTypeSdDefuseTime = False
        End If
        If bGameTypeSdMultiBomb = True Then
            ' The checkbox maps to 0 when unchecked and 1 when checked. There is no text box for
            ' this setting, so only the flag is reset.
            If chkGameModeSdMultiBomb.Checked = False Then
                Socket_Send_Message("scr_sd_multibomb 0")
            Else
                Socket_Send_Message("scr_sd_multibomb 1")
            End If
            bGameTypeSdMultiBomb = False
        End If
        If bGameTypeSabScoreLimit = True Then
            Socket_Send_Message("scr_sab_scorelimit " & txtGameModeSabScoreLimit.Text)
            txtGameModeSabScoreLimit.BackColor = MyBackColour
            bGameTypeSabScoreLimit = False
        End If
        If bGameTypeSabTimeLimit = True Then
            Socket_Send_Message("scr_sab_timelimit " & txtGameModeSabTimeLimit.Text)
            txtGameModeSabTimeLimit.BackColor = MyBackColour
            bGameTypeSabTimeLimit = False
        End If
        If bGameTypeSabRoundSwitch = True Then
            Socket_Send_Message("scr_sab_roundswitch " & txtGameModeSabRoundSwitch.Text)
            txtGameModeSabRoundSwitch.BackColor = MyBackColour
            bGameTypeSabRoundSwitch = False
        End If
        If bGameTypeSabBombTimer = True Then
            Socket_Send_Message("scr_sab_bombtimer " & txtGameModeSabBombTimer.Text)
            txtGameModeSabBombTimer.BackColor = MyBackColour
            bGameTypeSabBombTimer = False
        End If
        If bGameTypeSabPlantTime = True Then
            Socket_Send_Message("scr_sab_planttime " & txtGameModeSabPlantTime.Text)
            txtGameModeSabPlantTime.BackColor = MyBackColour
            bGameTypeSabPlantTime = False
        End If
        If bGameTypeSabDefuseTime = True Then
            Socket_Send_Message("scr_sab_defusetime " & txtGameModeSabDefuseTime.Text)
            txtGameModeSabDefuseTime.BackColor = MyBackColour
            bGameTypeSabDefuseTime = False
        End If
        If bGameTypeSabHotPotato = True Then
            Socket_Send_Message("scr_sab_hotpotato " & txtGameModeSabHotPotato.Text)
            txtGameModeSabHotPotato.BackColor = MyBackColour
            bGameTypeSabHotPotato = False
        End If
        If bGameTypeKothScoreLimit = True Then
            Socket_Send_Message("scr_koth_scorelimit " & txtGameModeKothScoreLimit.Text)
            txtGameModeKothScoreLimit.BackColor = MyBackColour
            bGameTypeKothScoreLimit = False
        End If
        If bGameTypeKothTimeLimit = True Then
            Socket_Send_Message("scr_koth_timelimit " & txtGameModeKothTimeLimit.Text)
            txtGameModeKothTimeLimit.BackColor = MyBackColour
            bGameTypeKothTimeLimit = False
        End If
        If bGameTypeKothAutoDestroyTime = True Then
            ' This command, koth_kothmode and koth_spawntime are sent without the scr_ prefix that
            ' the other settings use.
            Socket_Send_Message("koth_autodestroytime " & txtGameModeKothAutoDestroyTime.Text)
            txtGameModeKothAutoDestroyTime.BackColor = MyBackColour
            bGameTypeKothAutoDestroyTime = False
        End If
        If bGameTypeKothKothMode = True Then
            ' This is an exact text match: only the combo text Clasic sends 0, and any other text,
            ' including an empty selection, sends 1.
            If cbGameTypeKothKothMode.Text = "Clasic" Then
                Socket_Send_Message("koth_kothmode 0")
            Else
                Socket_Send_Message("koth_kothmode 1")
            End If
            bGameTypeKothKothMode = False
        End If
        If bGameTypeKothSpawnTime = True Then
            Socket_Send_Message("koth_spawntime " & txtGameModeKothSpawnTime.Text)
            txtGameModeKothSpawnTime.BackColor = MyBackColour
            bGameTypeKothSpawnTime = False
        End If
        If bGameTypeDmSpawnDelay = True Then
            ' The respawn delay blocks come after all per-mode limit blocks, so in a full send
            ' they go out near the end, just before the SD life count.
            Socket_Send_Message("scr_dm_playerrespawndelay " & txtGameModeDmSpawnDelay.Text)
            txtGameModeDmSpawnDelay.BackColor = MyBackColour
            bGameTypeDmSpawnDelay = False
        End If
        If bGameTypeWarSpawnDelay = True Then
            Socket_Send_Message("scr_war_playerrespawndelay " & txtGameModeWarSpawnDelay.Text)
            txtGameModeWarSpawnDelay.BackColor = MyBackColour
            bGameTypeWarSpawnDelay = False
        End If
        If bGameTypeDomSpawnDelay = True Then
            Socket_Send_Message("scr_dom_playerrespawndelay " & txtGameModeDomSpawnDelay.Text)
            txtGameModeDomSpawnDelay.BackColor = MyBackColour
            bGameTypeDomSpawnDelay = False
        End If
        If bGameTypeSabSpawnDelay = True Then
            Socket_Send_Message("scr_sab_playerrespawndelay " & txtGameModeSabSpawnDelay.Text)
            txtGameModeSabSpawnDelay.BackColor = MyBackColour
            bGameTypeSabSpawnDelay = False
        End If
        If bGameTypeSdSpawnDelay = True Then
            Socket_Send_Message("scr_sd_playerrespawndelay " & txtGameModeSdSpawnDelay.Text)
            txtGameModeSdSpawnDelay.BackColor = MyBackColour
            bGameTypeSdSpawnDelay = False
        End If
        If bGameTypeSdNumberLives = True Then
            ' scr_sd_numlives is the last command sent when every flag is raised.
            Socket_Send_Message("scr_sd_numlives " & txtGameModeSdNumberLives.Text)
            txtGameModeSdNumberLives.BackColor = MyBackColour
            bGameTypeSdNumberLives = False
        End If
    End Sub

    ''' <summary>
    ''' bAdminMessages follows the checkbox exactly, becoming True when it is checked and False when
    ''' it is unchecked.
    ''' </summary>
    Private Sub chkSystemAdminMessagesUse_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSystemAdminMessagesUse.CheckedChanged
        If chkSystemAdminMessagesUse.Checked = True Then
            bAdminMessages = True
        Else
            bAdminMessages = False
        End If
    End Sub

    Private Sub tmrMaxTime_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrMaxTime.Tick
        ' Each tick overwrites the status label with the current local time: two-digit day,
        ' abbreviated month name, four-digit year and a 24-hour clock with seconds.
        ssTime.Text = Format(Now(), "dd MMM yyyy HH:mm:ss")
    End Sub

    Private Sub txtGameModeDmTimeLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmTimeLimit.KeyPress
        ' With Option Strict Off, the key character's string is matched against the integer cases
        ' 0 to 9 and against vbBack, the backspace character.
        Select Case eventArgs.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                ' Any accepted key, backspace included, marks the limit as pending even if the
                ' text ends up unchanged, for example backspace in an empty box.
                bGameTypeDmTimeLimit = True
                ' The tint stays until the send button restores MyBackColour after sending this
                ' value.
                txtGameModeDmTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                ' Setting Handled stops the text box from inserting the character, so typed
                ' letters and punctuation never reach the text.
                eventArgs.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same digit and backspace filter as the DM time limit box, raising
    ''' bGameTypeDmScoreLimit for the send button.
    ''' </summary>
    Private Sub txtGameModeDmScoreLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmScoreLimit.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bGameTypeDmScoreLimit = True
                txtGameModeDmScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Raises bGameTypeWarScoreLimit, which the send button turns into scr_war_scorelimit with this
    ''' box's text.
    ''' </summary>
    Private Sub txtGameModeWarScoreLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarScoreLimit.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bGameTypeWarScoreLimit = True
                txtGameModeWarScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Raises bGameTypeWarTimeLimit, which the send button turns into scr_war_timelimit with this
    ''' box's text.
    ''' </summary>
    Private Sub txtGameModeWarTimeLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarTimeLimit.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bGameTypeWarTimeLimit = True
                txtGameModeWarTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Raises bGameTypeDomTimeLimit, which the send button turns into scr_dom_timelimit with this
    ''' box's text.
    ''' </summary>
    Private Sub txtGameModeDomTimeLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomTimeLimit.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bGameTypeDomTimeLimit = True
                txtGameModeDomTimeLimit.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Raises bGameTypeDomScoreLimit, which the send button turns into scr_dom_scorelimit with this
    ''' box's text.
    ''' </summary>
    Private Sub txtGameModeDomScoreLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomScoreLimit.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bGameTypeDomScoreLimit = True
                txtGameModeDomScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Raises bGameTypeSdScoreLimit, which the send button turns into scr_sd_scorelimit with this
    ''' box's text; the same filter rejects every non-digit key except backspace.
    ''' </summary>
    Private Sub txtGameModeSdScoreLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdScoreLimit.KeyPress
        Select Case eventArgs.KeyChar.ToString()
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bGameTypeSdScoreLimit = True
                txtGameModeSdScoreLimit.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub

End Class
