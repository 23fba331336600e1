' Event handlers for a game-server remote-console form: each settings control raises its own
' boolean flag when the user changes it, and numeric text boxes also turn the data-change colour.
' The send button then walks those flags and pushes one console command per changed setting
' through Socket_Send_Message, then clears each flag so untouched settings are not resent. The map
' handlers parse the code out of list entries to load a map or build a rotation string. That
' string is sent only while its change flag is set. Other handlers set or clear passwords, query
' game-type values with a progress bar, compact the database, or launch the browser.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmRconMax
	Inherits System.Windows.Forms.Form
	'ONLY allow certain keys in server textbox
	Private Sub txtServerMaxRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerMaxRate.KeyPress
		' Keys other than the ten digits and backspace are swallowed by setting Handled, so typing
		' cannot put letters in the box. Any accepted key, backspace included, raises
		' bServerMaxRate and recolours the box to show unsent data.
		Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bServerMaxRate = True
                txtServerMaxRate.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
		End Select
	End Sub
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, whether by a click or by code, so any such
    ''' change marks the setting for the next send. The flag is never cleared here;
    ''' cmdServerOtherSend_Click clears it after sending.
    ''' </summary>
    Private Sub chkServerVotingAllow_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerVotingAllow.CheckedChanged
        bServerVotingAllow = True
    End Sub
    Private Sub chkServerKillCam_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerKillCam.CheckedChanged
        bServerKillCam = True
    End Sub
    Private Sub chkServerTeamBalance_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerTeamBalance.CheckedChanged
        bServerTeamBalance = True
    End Sub
    Private Sub chkServerVoice_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerVoice.CheckedChanged
        bServerVoice = True
    End Sub
    Private Sub cbServerVoiceQuallity_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbServerVoiceQuallity.SelectedIndexChanged
        bServerVoiceQuality = True
    End Sub
    ''' <summary>
    ''' Same digit-and-backspace filter as the max-rate box. Passing keys raise bServerTimeOut,
    ''' which tells cmdServerOtherSend_Click to send this box's text, and the colour marks it as
    ''' unsent.
    ''' </summary>
    Private Sub txtServerTimeOut_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtServerTimeOut.KeyPress
        Select Case eventArgs.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bServerTimeOut = True
                txtServerTimeOut.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same filter for the connection timeout. The colour set here is reset to MyBackColour only
    ''' when the send handler actually sends the value.
    ''' </summary>
    Private Sub txtServerConnectionTimeOut_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtServerConnectionTimeOut.KeyPress
        Select Case eventArgs.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", vbBack
                bServerConnectionTimeOut = True
                txtServerConnectionTimeOut.BackColor = MyBackColourDataChange
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Each of the four friendly-fire radio buttons shares one flag. A single click fires
    ''' CheckedChanged on the button that turns off and on the one that turns on, which simply sets
    ''' the flag twice.
    ''' </summary>
    Private Sub rbServerFriendlyFireOff_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbServerFriendlyFireOff.CheckedChanged
        bServerFriendlyFire = True
    End Sub
    Private Sub rbServerFriendlyNormal_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbServerFriendlyNormal.CheckedChanged
        bServerFriendlyFire = True
    End Sub
    Private Sub rbServerFriendlyFireReflective_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbServerFriendlyFireReflective.CheckedChanged
        bServerFriendlyFire = True
    End Sub
    Private Sub rbServerFriendlyFireShared_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbServerFriendlyFireShared.CheckedChanged
        bServerFriendlyFire = True
    End Sub
    ''' <summary>
    ''' The three spectate radio buttons share bServerSpectate in the same way, so the send handler
    ''' decides the value from whichever button is checked at send time.
    ''' </summary>
    Private Sub rbServerSpectateOff_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbServerSpectateOff.CheckedChanged
        bServerSpectate = True
    End Sub
    Private Sub rbServerSpectateTeam_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbServerSpectateTeam.CheckedChanged
        bServerSpectate = True
    End Sub
    Private Sub rbServerSpectateFree_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbServerSpectateFree.CheckedChanged
        bServerSpectate = True
    End Sub
    Private Sub chkServerHardPoints_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerHardPoints.CheckedChanged
        bServerHardPoints = True
    End Sub
    Private Sub chkServerAllowArtillery_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerAllowArtillery.CheckedChanged
        bServerAllowArtillery = True
    End Sub
    Private Sub chkServerAllowUav_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerAllowUav.CheckedChanged
        bServerAllowUav = True
    End Sub
    Private Sub chkServerAllowHelicopter_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerAllowHelicopter.CheckedChanged
        bServerAllowHelicopter = True
    End Sub
    Private Sub chkServerHardcore_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerHardcore.CheckedChanged
        bServerHardcore = True
    End Sub
    Private Sub chkServerOldSchool_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerOldSchool.CheckedChanged
        bServerOldSchool = True
    End Sub
    Private Sub chkServerPerks_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerPerks.CheckedChanged
        bServerPerks = True
    End Sub
    Private Sub chkServerHeadShotsOnly_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerHeadShotsOnly.CheckedChanged
        bServerHeadShotsOnly = True
    End Sub
    Private Sub chkServerForceUav_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkServerForceUav.CheckedChanged
        bServerForceUav = True
    End Sub
    ''' <summary>
    ''' Each block below runs only if its flag is set. It reads the control's state at the time of
    ''' the click, sends a single command, and clears the flag. If nothing changed, the click sends
    ''' nothing. Commands go out in the fixed order written here, not the order the user changed
    ''' them.
    ''' </summary>
    Private Sub cmdServerOtherSend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdServerOtherSend.Click
        'send
        If bServerFriendlyFire = True Then
            ' Friendly fire maps to 0 to 3 in button order. The final Else covers the shared
            ' button and also the case where no button in the group is checked, so that case sends
            ' 3.
            If rbServerFriendlyFireOff.Checked = True Then
                Socket_Send_Message("scr_team_fftype 0")
            ElseIf rbServerFriendlyNormal.Checked = True Then
                Socket_Send_Message("scr_team_fftype 1")
            ElseIf rbServerFriendlyFireReflective.Checked = True Then
                Socket_Send_Message("scr_team_fftype 2")
            Else
                Socket_Send_Message("scr_team_fftype 3")
            End If
            bServerFriendlyFire = False
        End If
        If bServerSpectate = True Then
            ' Spectate maps to 0, 1 or 2. As above, the Else sends 2 for the free button and also
            ' when neither of the other two is checked.
            If rbServerSpectateOff.Checked = True Then
                Socket_Send_Message("scr_game_spectatetype 0")
            ElseIf rbServerSpectateTeam.Checked = True Then
                Socket_Send_Message("scr_game_spectatetype 1")
            Else
                Socket_Send_Message("scr_game_spectatetype 2")
            End If
            bServerSpectate = False
        End If
        ' Each checkbox setting below follows one pattern: checked sends the variable with 1,
        ' unchecked with 0.
        If bServerTeamBalance = True Then
            If chkServerTeamBalance.Checked = True Then
                Socket_Send_Message("scr_teambalance 1")
            Else
                Socket_Send_Message("scr_teambalance 0")
            End If
            bServerTeamBalance = False
        End If
        If bServerVotingAllow = True Then
            If chkServerVotingAllow.Checked = True Then
                Socket_Send_Message("g_allowvote 1")
            Else
                Socket_Send_Message("g_allowvote 0")
            End If
            bServerVotingAllow = False
        End If
        If bServerKillCam = True Then
            If chkServerKillCam.Checked = True Then
                Socket_Send_Message("scr_game_allowkillcam 1")
            Else
                Socket_Send_Message("scr_game_allowkillcam 0")
            End If
            bServerKillCam = False
        End If
        If bServerVoice = True Then
            If chkServerVoice.Checked = True Then
                Socket_Send_Message("sv_voice 1")
            Else
                Socket_Send_Message("sv_voice 0")
            End If
            bServerVoice = False
        End If
        If bServerVoiceQuality = True Then
            ' The combo box text is appended verbatim with no check, so whatever is shown or typed
            ' in the box becomes the value.
            Socket_Send_Message("sv_voicequality " & cbServerVoiceQuallity.Text)
            bServerVoiceQuality = False
        End If
        ' HARD POINT 
        If bServerHardPoints = True Then
            If chkServerHardPoints.Checked = True Then
                Socket_Send_Message("scr_game_hardpoints 1")
            Else
                Socket_Send_Message("scr_game_hardpoints 0")
            End If
            bServerHardPoints = False
        End If
        If bServerAllowArtillery = True Then
            If chkServerAllowArtillery.Checked = True Then
                Socket_Send_Message("scr_hardpoint_allowartillery 1")
            Else
                Socket_Send_Message("scr_hardpoint_allowartillery 0")
            End If
            bServerAllowArtillery = False
        End If
        If bServerAllowUav = True Then
            If chkServerAllowUav.Checked = True Then
                Socket_Send_Message("scr_hardpoint_allowuav 1")
            Else
                Socket_Send_Message("scr_hardpoint_allowuav 0")
            End If
            bServerAllowUav = False
        End If
        If bServerAllowHelicopter = True Then
            If chkServerAllowHelicopter.Checked = True Then
                Socket_Send_Message("scr_hardpoint_allowhelicopter 1")
            Else
                Socket_Send_Message("scr_hardpoint_allowhelicopter 0")
            End If
            bServerAllowHelicopter = False
        End If
        If bServerHardcore = True Then
            If chkServerHardcore.Checked = True Then
                Socket_Send_Message("scr_hardcore 1")
            Else
                Socket_Send_Message("scr_hardcore 0")
            End If
            bServerHardcore = False
        End If
        If bServerOldSchool = True Then
            If chkServerOldSchool.Checked = True Then
                Socket_Send_Message("scr_oldschool 1")
            Else
                Socket_Send_Message("scr_oldschool 0")
            End If
            bServerOldSchool = False
        End If
        If bServerPerks = True Then
            If chkServerPerks.Checked = True Then
                Socket_Send_Message("scr_game_perks 1")
            Else
                Socket_Send_Message("scr_game_perks 0")
            End If
            bServerPerks = False
        End If
        If bServerHeadShotsOnly = True Then
            If chkServerHeadShotsOnly.Checked = True Then
                Socket_Send_Message("scr_game_onlyheadshots 1")
            Else
                Socket_Send_Message("scr_game_onlyheadshots 0")
            End If
            bServerHeadShotsOnly = False
        End If
        If bServerForceUav = True Then
            If chkServerForceUav.Checked = True Then
                Socket_Send_Message("scr_game_forceuav 1")
            Else
                Socket_Send_Message("scr_game_forceuav 0")
            End If
            bServerForceUav = False
        End If
        If bServerConnectionTimeOut = True Then
            ' The box text is sent as typed. If backspace has emptied the box, the command goes
            ' out with nothing after the variable name. After sending, the colour returns to
            ' normal to show the value is no longer pending.
            Socket_Send_Message("sv_connectTimeout " & txtServerConnectionTimeOut.Text)
            txtServerConnectionTimeOut.BackColor = MyBackColour
            bServerConnectionTimeOut = False
        End If
        ' Same as the connection timeout: send the raw text, restore the colour, clear the flag.
        If bServerTimeOut = True Then
            Socket_Send_Message("sv_timeout " & txtServerTimeOut.Text)
            txtServerTimeOut.BackColor = MyBackColour
            bServerTimeOut = False
        End If
    End Sub
	Private Sub cmdSettingsUpdatesGet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSettingsUpdatesGet.Click
		' Launches the browser executable by name with the updates address held in sRconMAXUpdates
		' as its argument.
		System.Diagnostics.Process.Start("IExplore.exe", sRconMAXUpdates)
	End Sub
	
	Private Sub cmdCompactDB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCompactDB.Click
		CompactDb()
	End Sub
	
	Private Sub cmdPBrestart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPBrestart.Click
		Socket_Send_Message("pb_sv_restart")
	End Sub
	
    Private Sub cmdMapRotationget_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMapRotationget.Click
        Socket_Send_Message("sv_maprotation")
    End Sub
	
	Private Sub cmdMapListLoadLocal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMapListLoadLocal.Click
		Get_Local_Map_List()
	End Sub
	
	Private Sub cmdMapNextMap_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMapNextMap.Click
		Socket_Send_Message("map_rotate")
	End Sub
	
	Private Sub cmdMapRestart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMapRestart.Click
		Socket_Send_Message("map_restart")
	End Sub
	
	''' <summary>
	''' List entries are expected in the form "Name (code)", and the code inside the parentheses is
	''' what the map command needs.
	''' </summary>
	Private Sub cmdMapLoadMap_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMapLoadMap.Click
		Dim sTmp As String
		Dim iTmp As Integer
		iTmp = 0
		sTmp = lstMaps.Text
		' An empty Text means no entry is selected, so nothing is sent.
		If sTmp = "" Then
			MsgBox("Please select a map.", MsgBoxStyle.Information, "RconMax(MW)")
			Exit Sub
		End If
		' Worked example for "Alpha (mp_alpha)": InStr finds "(" at 7, so iTmp is 8. Left drops
		' the last character to give "Alpha (mp_alpha". Mid from 8 then gives "mp_alpha". With no
		' "(" in the entry, InStr returns 0, iTmp becomes 1, and the whole text minus its last
		' character is sent.
		iTmp = InStr(sTmp, "(") + 1
		sTmp = VB.Left(sTmp, Len(sTmp) - 1)
		sTmp = Mid(sTmp, iTmp)
		Socket_Send_Message("map " & sTmp)
	End Sub
	
	Private Sub cmdMapFastRestart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMapFastRestart.Click
		Socket_Send_Message("fast_restart")
	End Sub
	
	Private Sub cmdMapRotationClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMapRotationClear.Click
		' Setting Text to empty raises txtMapRotation_TextChanged, which sets the flag and the
		' change colour. The two lines below must follow this one, or the cleared box would still
		' count as a pending change.
		txtMapRotation.Text = ""
		txtMapRotation.BackColor = MyBackColour
		bMapRotationChanges = False
	End Sub
	
	Private Sub cmdMapRotationSend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMapRotationSend.Click
		' Nothing is sent unless the rotation text has changed since it was cleared. The flag is
		' not reset after sending, so a second click resends the same rotation.
		If bMapRotationChanges = False Then Exit Sub
		' The doubled quotes inside the literals each produce one quote character, so the rotation
		' goes out wrapped in quotes with a space on each side, after Trim removes the leading
		' space the add buttons put in. The next two commands follow it in this order: the
		' current-rotation variable is sent with a lone quote, then map_rotate advances to the
		' next map.
		Socket_Send_Message("sv_maprotation "" " & txtMapRotation.Text.Trim & " """)
		Socket_Send_Message("sv_maprotationcurrent """)
		Socket_Send_Message("map_rotate")
		txtMapRotation.BackColor = MyBackColour
	End Sub
	
	''' <summary>
	''' Builds one "gametype X map Y" pair per list entry, all with the same game type, and appends
	''' them to the rotation box.
	''' </summary>
	Private Sub cmdMapRotationAddAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMapRotationAddAll.Click
		Dim sTmp As String
		Dim iTmp As Integer
		Dim iNum As Integer
		Dim sGT As String
		sTmp = ""
		sGT = ""
		iTmp = 0
		iNum = 0
		' These are separate Ifs rather than ElseIf. Within one radio group at most one is
		' checked, so the result is the same. If none is checked, sGT stays empty and "gametype
		' map" pairs have no type.
		If rbMapRotationDm.Checked = True Then sGT = "dm"
		If rbMapRotationDom.Checked = True Then sGT = "dom"
		If rbMapRotationKoth.Checked = True Then sGT = "koth"
		If rbMapRotationSab.Checked = True Then sGT = "sab"
		If rbMapRotationSd.Checked = True Then sGT = "sd"
		If rbMapRotationWar.Checked = True Then sGT = "war"
		' The list is stepped through by changing SelectedIndex so that Text yields each entry. As
		' a side effect, the last entry is left selected when the loop ends.
		For iNum = 0 To lstMaps.Items.Count - 1
			lstMaps.SelectedIndex = iNum
			sTmp = lstMaps.Text
			' Same parenthesis parsing as cmdMapLoadMap_Click. For example, "Alpha (mp_alpha)"
			' becomes "mp_alpha".
			iTmp = InStr(sTmp, "(") + 1
			sTmp = VB.Left(sTmp, Len(sTmp) - 1)
			sTmp = Mid(sTmp, iTmp)
			' Each append changes the text, which raises TextChanged, so the rotation is marked as
			' changed and cmdMapRotationSend_Click will send it.
			txtMapRotation.Text = txtMapRotation.Text & " gametype " & sGT & " map " & sTmp
		Next iNum
	End Sub
	
	''' <summary>
	''' Adds only the selected entry as one "gametype X map Y" pair, using the same parsing and
	''' game-type choice as the add-all button.
	''' </summary>
	Private Sub cmdMapRotationAddMap_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMapRotationAddMap.Click
		Dim sTmp As String
		Dim iTmp As Integer
		Dim sGT As String
		sTmp = ""
		sGT = ""
		iTmp = 0
		sTmp = lstMaps.Text
		If sTmp = "" Then
			MsgBox("Please select the map that is to be added to the rotation", MsgBoxStyle.Information, "RconMax(MW)")
			Exit Sub
		End If
		iTmp = InStr(sTmp, "(") + 1
		sTmp = VB.Left(sTmp, Len(sTmp) - 1)
		sTmp = Mid(sTmp, iTmp)
		If rbMapRotationDm.Checked = True Then sGT = "dm"
		If rbMapRotationDom.Checked = True Then sGT = "dom"
		If rbMapRotationKoth.Checked = True Then sGT = "koth"
		If rbMapRotationSab.Checked = True Then sGT = "sab"
		If rbMapRotationSd.Checked = True Then sGT = "sd"
		If rbMapRotationWar.Checked = True Then sGT = "war"
		' Each pair starts with a space, so the box text begins with one. cmdMapRotationSend_Click
		' trims it before sending.
		txtMapRotation.Text = txtMapRotation.Text & " gametype " & sGT & " map " & sTmp
	End Sub
	
	''' <summary>
	''' Fires for typing and for code changes alike, including the add buttons and the clear button.
	''' That makes it the single place where the rotation becomes pending.
	''' </summary>
	Private Sub txtMapRotation_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMapRotation.TextChanged
		txtMapRotation.BackColor = MyBackColourDataChange
		bMapRotationChanges = True
	End Sub
	
	Private Sub cmdServerPrivateClientPasswordClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdServerPrivateClientPasswordClear.Click
		' The literal produces a pair of empty quotes after the variable name to blank the
		' password. The bare variable name sent next is the same query form the Get buttons use,
		' so the server reports the resulting value.
		Socket_Send_Message("sv_privatepassword """"")
		txtServerPrivateClientPassword.BackColor = MyBackColour
		Socket_Send_Message("sv_privatepassword")
	End Sub
	
	Private Sub cmdServerPrivateClientPasswordSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdServerPrivateClientPasswordSet.Click
		' The box text is sent unquoted as the new value, then the bare name is sent to read it
		' back.
		Socket_Send_Message("sv_privatepassword " & txtServerPrivateClientPassword.Text)
		txtServerPrivateClientPassword.BackColor = MyBackColour
		Socket_Send_Message("sv_privatepassword")
	End Sub
	
	Private Sub cmdServerPasswordClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdServerPasswordClear.Click
		' Clears the game password with empty quotes, then queries it back in the same way as the
		' private password.
		Socket_Send_Message("g_password """"")
		txtServerPassword.BackColor = MyBackColour
		Socket_Send_Message("g_password")
	End Sub
	
	Private Sub cmdServerPasswordSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdServerPasswordSet.Click
		' After setting the password, a fast_restart is sent before the read-back query, so the
		' new value is applied by a restart of the current map.
		Socket_Send_Message("g_password " & txtServerPassword.Text)
		Socket_Send_Message("fast_restart")
		txtServerPassword.BackColor = MyBackColour
		Socket_Send_Message("g_password")
	End Sub
	
	Private Sub txtSystemPassword_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSystemPassword.TextChanged
		' The hidden admin-message controls and the file-output checkbox become visible when the
		' text matches a fixed value. A second value, derived from today's month and day, reveals
		' only the file-output checkbox, so that value changes daily. Nothing here hides the
		' controls again once shown.
		If txtSystemPassword.Text = "natalya" Then
			lstAdminMessages.Visible = True
			lstMessageQ.Visible = True
			cmdAdminClearMessages.Visible = True
			chkSystemAdminMessagesUse.Visible = True
            chkSystemOutPutToFile.Visible = True
		ElseIf txtSystemPassword.Text = "spotty" & Format(Now, "MM") * 2 & Format(Now, "dd") * 3 Then
            chkSystemOutPutToFile.Visible = True
		End If
	End Sub
	
	''' <summary>
	''' All six game-mode radio buttons set the same flag, in the same way the server-settings radio
	''' groups do.
	''' </summary>
	Private Sub rbGameModeDomination_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbGameModeDomination.CheckedChanged
		bGameTyeGameMode = True
	End Sub
	
	Private Sub rbGameModeFreeForAll_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbGameModeFreeForAll.CheckedChanged
		bGameTyeGameMode = True
	End Sub
	
	Private Sub rbGameModeHeadQuarters_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbGameModeHeadQuarters.CheckedChanged
		bGameTyeGameMode = True
	End Sub
	
	Private Sub rbGameModeSabotage_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbGameModeSabotage.CheckedChanged
		bGameTyeGameMode = True
	End Sub
	
	Private Sub rbGameModeSearchAndDestroy_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbGameModeSearchAndDestroy.CheckedChanged
		bGameTyeGameMode = True
	End Sub
	
	Private Sub rbGameModeWar_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbGameModeWar.CheckedChanged
		bGameTyeGameMode = True
	End Sub
	
	''' <summary>
	''' Sending the bare variable name asks the server for its current value.
	''' </summary>
	Private Sub cmdGameModeGetGameType_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGameModeGetGameType.Click
		Socket_Send_Message("g_gametype")
	End Sub
	
	Private Sub cmdGameTypeGetAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGameTypeGetAll.Click
		' The bar runs from 0 to 31. After each of the first 31 queries the value goes up by one,
		' reaching exactly 31 before the final koth_spawntime query, which has no increment.
		' Adding another increment without raising Maximum would push Value past Maximum, which
		' the ProgressBar rejects with an exception.
		ssProgress.ForeColor = System.Drawing.Color.Red
		ssProgress.Value = 0
		ssProgress.Minimum = 0
		ssProgress.Maximum = 31
		Socket_Send_Message("g_gametype")
		ssProgress.Value = ssProgress.Value + 1 ' 1
		Socket_Send_Message("scr_dm_scorelimit")
		ssProgress.Value = ssProgress.Value + 1 '2
		Socket_Send_Message("scr_dm_playerrespawndelay")
		ssProgress.Value = ssProgress.Value + 1 '3
		Socket_Send_Message("scr_dm_timelimit")
		ssProgress.Value = ssProgress.Value + 1 '4
		Socket_Send_Message("scr_dom_scorelimit")
		ssProgress.Value = ssProgress.Value + 1 '5
		Socket_Send_Message("scr_dom_timelimit")
		ssProgress.Value = ssProgress.Value + 1 '6
		Socket_Send_Message("scr_dom_playerrespawndelay")
		ssProgress.Value = ssProgress.Value + 1 '7
		Socket_Send_Message("scr_war_scorelimit")
		ssProgress.Value = ssProgress.Value + 1 '8
		Socket_Send_Message("scr_war_timelimit")
		ssProgress.Value = ssProgress.Value + 1 '9
		Socket_Send_Message("scr_war_playerrespawndelay")
		ssProgress.Value = ssProgress.Value + 1 '10
		Socket_Send_Message("scr_sd_scorelimit")
		ssProgress.Value = ssProgress.Value + 1 '11
		Socket_Send_Message("scr_sd_timelimit")
		ssProgress.Value = ssProgress.Value + 1 '12
		Socket_Send_Message("scr_sd_roundswitch")
		ssProgress.Value = ssProgress.Value + 1 '13
		Socket_Send_Message("scr_sd_bombtimer")
		ssProgress.Value = ssProgress.Value + 1 '14
		Socket_Send_Message("scr_sd_planttime")
		ssProgress.Value = ssProgress.Value + 1 '15
		Socket_Send_Message("scr_sd_defusetime")
		ssProgress.Value = ssProgress.Value + 1 '16
		Socket_Send_Message("scr_sd_multibomb")
		ssProgress.Value = ssProgress.Value + 1 '17
		Socket_Send_Message("scr_sd_playerrespawndelay")
		ssProgress.Value = ssProgress.Value + 1 '18
		Socket_Send_Message("scr_sd_numlives")
		ssProgress.Value = ssProgress.Value + 1 '19
		Socket_Send_Message("scr_sab_scorelimit")
		ssProgress.Value = ssProgress.Value + 1 '20
		Socket_Send_Message("scr_sab_timelimit")
		ssProgress.Value = ssProgress.Value + 1 '21
		Socket_Send_Message("scr_sab_roundswitch")
		ssProgress.Value = ssProgress.Value + 1 '22
		Socket_Send_Message("scr_sab_bombtimer")
		ssProgress.Value = ssProgress.Value + 1 '23
		Socket_Send_Message("scr_sab_planttime ")
		ssProgress.Value = ssProgress.Value + 1 '24
		Socket_Send_Message("scr_sab_defusetime")
		ssProgress.Value = ssProgress.Value + 1 '25
		Socket_Send_Message("scr_sab_hotpotato")
		ssProgress.Value = ssProgress.Value + 1 '26
		Socket_Send_Message("scr_sab_playerrespawndelay")
		ssProgress.Value = ssProgress.Value + 1 '27
        Socket_Send_Message("scr_koth_scorelimit")
        ssProgress.Value = ssProgress.Value + 1 '28
        Socket_Send_Message("scr_koth_timelimit")
        ssProgress.Value = ssProgress.Value + 1 '29
        Socket_Send_Message("koth_autodestroytime")
        ssProgress.Value = ssProgress.Value + 1 '30
        Socket_Send_Message("koth_kothmode")
        ssProgress.Value = ssProgress.Value + 1 '31
        Socket_Send_Message("koth_spawntime")
		' Once all queries are sent, the bar is reset, switched to green and filled to Maximum to
		' show completion. The replies arrive elsewhere, so a full bar means the requests were
		' sent, not that the values were received.
		ssProgress.Value = 0
		ssProgress.ForeColor = System.Drawing.Color.LawnGreen
		ssProgress.Value = ssProgress.Maximum
	End Sub
	
	Private Sub ssWebAddress_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ssWebAddress.Click
        ' IF THE USER CLICKS OUR WEB ADDRESS, LAUNCH IT IN IEXPLORER
		System.Diagnostics.Process.Start("IExplore.exe", sRconMAXWebAddress)
	End Sub
End Class
