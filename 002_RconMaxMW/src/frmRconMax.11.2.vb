' Pushes edited game-mode settings to the connected server as text commands, keeps the connection
' display current, and filters typing in the numeric setting boxes. The KeyPress handlers accept
' only digits and backspace. Each accepted key raises a per-setting boolean flag and recolours the
' box with MyBackColourDataChange. When the send button is clicked, only the settings whose flags
' are raised are sent through Socket_Send_Message. Each sent flag is then cleared and its box
' returns to MyBackColour, so a setting is sent once per round of edits. A timer polls
' iAmConnected to lock or unlock the connection controls, show a one-shot tray balloon and refresh
' the status clock.
Partial Public Class frmRconMax
	Inherits System.Windows.Forms.Form

	Private Sub cmdGameTypeSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTypeSend.Click
		' A game type change is sent only while bGameTyeGameMode is raised. If no radio button is
		' checked, no g_gametype command goes out, yet map_restart is still sent and the flag is
		' still cleared.
		If bGameTyeGameMode = True Then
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
			' map_restart is queued right after the g_gametype command and only inside this
			' branch. Setting edits alone never trigger a restart from this handler.
			Socket_Send_Message("map_restart")
		End If
		If bGameTypeDmScoreLimit = True Then
			' The box text is appended exactly as typed, with no parsing. An empty box therefore
			' sends the command name followed by a bare trailing space.
			Socket_Send_Message("scr_dm_scorelimit " & txtGameModeDmScoreLimit.Text)
			txtGameModeDmScoreLimit.BackColor = MyBackColour
			' Clearing the flag after sending means a second click resends nothing for this
			' setting until a digit or backspace is typed in the box again.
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
			' The checkbox state is mapped to 0 or 1. Unlike the text settings, no background
			' colour is reset here.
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
			' The koth_ settings are sent without the scr_ prefix that the other modes use.
			Socket_Send_Message("koth_autodestroytime " & txtGameModeKothAutoDestroyTime.Text)
			txtGameModeKothAutoDestroyTime.BackColor = MyBackColour
			bGameTypeKothAutoDestroyTime = False
		End If
		If bGameTypeKothKothMode = True Then
			' This is an exact, case-sensitive match on "Classic". Any other text in the combo
			' box, including an empty one, sends 1.
			If cbGameTypeKothKothMode.Text = "Classic" Then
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

		' The per-mode respawn delays follow the same send, recolour and clear pattern. Their
		' order relative to the blocks above does not matter, because each block only checks its
		' own flag.
		If bGameTypeDmSpawnDelay = True Then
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
			Socket_Send_Message("scr_sd_numlives " & txtGameModeSdNumberLives.Text)
			txtGameModeSdNumberLives.BackColor = MyBackColour
			bGameTypeSdNumberLives = False
		End If

		If bGameTypeKothCaptureTime = True Then
			Socket_Send_Message("koth_capturetime " & txtGameModeKothCaptureTime.Text)
			txtGameModeKothCaptureTime.BackColor = MyBackColour
			bGameTypeKothCaptureTime = False
		End If
		If bGameTypeKothDestroyTime = True Then
			Socket_Send_Message("koth_destroytime " & txtGameModeKothDestroyTime.Text)
			txtGameModeKothDestroyTime.BackColor = MyBackColour
			bGameTypeKothDestroyTime = False
		End If
		If bGameTypeKothSpawnDelay = True Then
			' The command names are sent with the mixed case written here.
			Socket_Send_Message("koth_spawnDelay " & txtGameModeKothSpawnDelay.Text)
			txtGameModeKothSpawnDelay.BackColor = MyBackColour
			bGameTypeKothSpawnDelay = False
		End If
		If bGameTypeKothDelayPlayer = True Then
			Socket_Send_Message("koth_delayPlayer " & txtGameModeKothDelayPlayer.Text)
			txtGameModeKothDelayPlayer.BackColor = MyBackColour
			bGameTypeKothDelayPlayer = False
		End If
	End Sub

	Private Sub chkSystemAdminMessagesUse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSystemAdminMessagesUse.CheckedChanged
		' This mirrors the checkbox into bAdminMessages so that code elsewhere in the form can
		' read the setting without touching the control.
		If chkSystemAdminMessagesUse.Checked = True Then
			bAdminMessages = True
		Else
			bAdminMessages = False
		End If
	End Sub

	Private Sub tmrMaxTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMaxTime.Tick
		' Any value other than 1 is treated as disconnected. The controls for choosing a server
		' are unlocked every tick while that holds.
		If iAmConnected <> 1 Then
			Me.Text = "RconMax(MW)"
			pbConnected.Image = My.Resources.landisconnect
			cmdConnect.Enabled = True
			cmdDeleteServer.Enabled = True
			cmdAddServer.Enabled = True
			cmdServerSave.Enabled = True
			txtConnectServerIP.Enabled = True
			txtConnectServerPort.Enabled = True
			txtConnectRconPassword.Enabled = True
			' The automatic options are forced off on every tick while disconnected, so none of
			' them can stay checked without a connection.
			chkAutoUpdatePlayerList.Checked = False
			chkPlayerAutoKick999.Checked = False
			chkPlayerAutoKickHighPing.Checked = False
			chkMessagesAutoSend.Checked = False
			' bShowBallonTip is consumed here, so each raise of the flag produces one balloon with
			' a 5000 ms timeout rather than one per tick.
			If bShowBallonTip = True Then
				NotifyMax.ShowBalloonTip(5000, "RconMax(MW)", "Not connected", ToolTipIcon.Info)
				NotifyMax.Text = "RconMax(MW)"
				bShowBallonTip = False
			End If
		Else
			' While connected, server selection and credential fields are locked so the target
			' cannot change under a live session.
			pbConnected.Image = My.Resources.internetconnection
			cmdConnect.Enabled = False
			cmdDeleteServer.Enabled = False
			cmdAddServer.Enabled = False
			cmdServerSave.Enabled = False
			txtConnectServerIP.Enabled = False
			txtConnectServerPort.Enabled = False
			txtConnectRconPassword.Enabled = False
			If bShowBallonTip = True Then
				NotifyMax.ShowBalloonTip(5000, "RconMax(MW)", "Connected " & sServerIP & ":" & sServerPort, ToolTipIcon.Info)
				' The tray tooltip text includes the address and port in the form ip:port,
				' matching the balloon message.
				NotifyMax.Text = "RconMax(MW) " & sServerIP & ":" & sServerPort
				bShowBallonTip = False
			End If
		End If
		' The status clock updates on every tick in both states, using a two-digit day,
		' abbreviated month name, four-digit year and 24-hour time.
		ssTime.Text = Format(Now, "dd MMM yyyy HH:mm:ss")
	End Sub

	''' <summary>
	''' Digits and backspace pass through to the box and mark the DM time limit as pending. Every
	''' other key is swallowed by setting Handled, so it never reaches the text. Backspace marks the
	''' field even when the box is already empty.
	''' </summary>
	Private Sub txtGameModeDmTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmTimeLimit.KeyPress
		Select Case e.KeyChar
			Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, vbBack
				bGameTypeDmTimeLimit = True
				txtGameModeDmTimeLimit.BackColor = MyBackColourDataChange
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' This applies the same digit and backspace filter. It raises the flag read by the DM score
	''' limit block of the send handler.
	''' </summary>
	Private Sub txtGameModeDmScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmScoreLimit.KeyPress
		Select Case e.KeyChar
			Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, vbBack
				bGameTypeDmScoreLimit = True
				txtGameModeDmScoreLimit.BackColor = MyBackColourDataChange
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' This is the War score limit counterpart. An accepted key recolours the box until the next
	''' send resets it to MyBackColour.
	''' </summary>
	Private Sub txtGameModeWarScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarScoreLimit.KeyPress
		Select Case e.KeyChar
			Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, vbBack
				bGameTypeWarScoreLimit = True
				txtGameModeWarScoreLimit.BackColor = MyBackColourDataChange
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' This is the War time limit counterpart. Only keys typed here set the flag; a value changed
	''' by other means would not be sent.
	''' </summary>
	Private Sub txtGameModeWarTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarTimeLimit.KeyPress
		Select Case e.KeyChar
			Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, vbBack
				bGameTypeWarTimeLimit = True
				txtGameModeWarTimeLimit.BackColor = MyBackColourDataChange
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' This is the Domination time limit counterpart of the same filter, feeding the
	''' scr_dom_timelimit block.
	''' </summary>
	Private Sub txtGameModeDomTimeLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomTimeLimit.KeyPress
		Select Case e.KeyChar
			Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, vbBack
				bGameTypeDomTimeLimit = True
				txtGameModeDomTimeLimit.BackColor = MyBackColourDataChange
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' This is the Domination score limit counterpart. A rejected key leaves both the flag and the
	''' box colour unchanged.
	''' </summary>
	Private Sub txtGameModeDomScoreLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomScoreLimit.KeyPress
		Select Case e.KeyChar
			Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, vbBack
				bGameTypeDomScoreLimit = True
				txtGameModeDomScoreLimit.BackColor = MyBackColourDataChange
			Case Else
				e.Handled = True
		End Select
	End Sub
End Class
