' Sends queued server-setting changes, map and rotation commands, password updates and value
' queries to a game server through Socket_Send_Message, which returns "OK" on success.
' Checkbox-driven settings are tracked by shared bServer* flags that are set elsewhere and cleared
' here once each command is sent. The rotation editor uses bMapRotationChanges plus a background
' colour to mark unsent edits. Map entries in lstMaps carry the map name inside trailing
' parentheses, which several handlers extract the same way. The status-bar progress control
' ssProgress shows red while a batch runs and green when it ends.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    Private Sub cmdServerOtherSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerOtherSend.Click
        Dim sResults As String = ""
        Dim sToSend As String = ""
        ' Counts how many settings are flagged as changed, so the progress maximum equals the
        ' number of commands that will be sent; with no flags set the maximum is 0 and nothing is
        ' sent.
        Dim i As Integer = 0

        If bServerHardPoints = True Then i = i + 1
        If bServerAllowArtillery = True Then i = i + 1
        If bServerAllowUav = True Then i = i + 1
        If bServerAllowHelicopter = True Then i = i + 1
        If bServerHardcore = True Then i = i + 1
        If bServerOldSchool = True Then i = i + 1
        If bServerPerks = True Then i = i + 1
        If bServerHeadShotsOnly = True Then i = i + 1
        If bServerForceUav = True Then i = i + 1

        With ssProgress
            .ForeColor = Color.Red
            .Value = 0
            .Minimum = 0
            .Maximum = i
        End With

        ' Hand-built loop: CheckNext picks the first still-flagged setting, clears its flag,
        ' builds its command and jumps to Again, which sends it and falls through to CheckNext for
        ' the next one.
        GoTo CheckNext
Again:
        sResults = Socket_Send_Message(sToSend)
        ' On the first reply that is not "OK" the loop stops, and settings not yet reached keep
        ' their flags set, so a later click still sends them.
        If sResults <> "OK" Then GoTo Finished

        ' Only the hardcore and old-school changes can trigger a map restart, and only if the
        ' restart option is ticked; the restart's own reply is not checked.
        Select Case sToSend
            Case "scr_hardcore 1", "scr_hardcore 0", "scr_oldschool 1", "scr_oldschool 0"
                If chkGamePlayOptionsRestartMap.Checked = True Then
                    Socket_Send_Message("map_restart")
                End If
        End Select

CheckNext:
        ' Settings are sent in this fixed order; each block clears its own flag before jumping,
        ' which is what stops the loop from sending the same command forever.
        If bServerHardPoints = True Then
            ssProgress.Value = ssProgress.Value + 1
            If chkServerHardPoints.Checked = True Then
                sToSend = "scr_game_hardpoints 1"
            Else
                sToSend = "scr_game_hardpoints 0"
            End If
            bServerHardPoints = False
            GoTo Again
        End If
        If bServerAllowArtillery = True Then
            ssProgress.Value = ssProgress.Value + 1
            If chkServerAllowArtillery.Checked = True Then
                sToSend = "scr_hardpoint_allowartillery 1"
            Else
                sToSend = "scr_hardpoint_allowartillery 0"
            End If
            bServerAllowArtillery = False
            GoTo Again
        End If
        If bServerAllowUav = True Then
            ssProgress.Value = ssProgress.Value + 1
            If chkServerAllowUav.Checked = True Then
                sToSend = "scr_hardpoint_allowuav 1"
            Else
                sToSend = "scr_hardpoint_allowuav 0"
            End If
            bServerAllowUav = False
            GoTo Again
        End If
        If bServerAllowHelicopter = True Then
            ssProgress.Value = ssProgress.Value + 1
            If chkServerAllowHelicopter.Checked = True Then
                sToSend = "scr_hardpoint_allowhelicopter 1"
            Else
                sToSend = "scr_hardpoint_allowhelicopter 0"
            End If
            bServerAllowHelicopter = False
            GoTo Again
        End If
        If bServerHardcore = True Then
            ssProgress.Value = ssProgress.Value + 1
            If chkServerHardcore.Checked = True Then
                sToSend = "scr_hardcore 1"
            Else
                sToSend = "scr_hardcore 0"
            End If
            bServerHardcore = False
            GoTo Again
        End If
        If bServerOldSchool = True Then
            ssProgress.Value = ssProgress.Value + 1
            If chkServerOldSchool.Checked = True Then
                sToSend = "scr_oldschool 1"
            Else
                sToSend = "scr_oldschool 0"
            End If
            bServerOldSchool = False
            GoTo Again
        End If
        If bServerPerks = True Then
            ssProgress.Value = ssProgress.Value + 1
            If chkServerPerks.Checked = True Then
                sToSend = "scr_game_perks 1"
            Else
                sToSend = "scr_game_perks 0"
            End If
            bServerPerks = False
            GoTo Again
        End If
        If bServerHeadShotsOnly = True Then
            ssProgress.Value = ssProgress.Value + 1
            If chkServerHeadShotsOnly.Checked = True Then
                sToSend = "scr_game_onlyheadshots 1"
            Else
                sToSend = "scr_game_onlyheadshots 0"
            End If
            bServerHeadShotsOnly = False
            GoTo Again
        End If
        If bServerForceUav = True Then
            ssProgress.Value = ssProgress.Value + 1
            If chkServerForceUav.Checked = True Then
                sToSend = "scr_game_forceuav 1"
            Else
                sToSend = "scr_game_forceuav 0"
            End If
            bServerForceUav = False
            GoTo Again
        End If
' Maximum is set to 1 before Value so the value always stays within range, whatever the batch size
' was.
Finished:
        With ssProgress
            .Maximum = 1
            .Value = 1
            .ForeColor = Color.LawnGreen
            .Value = .Maximum
        End With
    End Sub

    Private Sub cmdSettingsUpdatesGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettingsUpdatesGet.Click
        ' Opens the update address held in sRconMAXUpdates in Internet Explorer.
        Call Process.Start("IExplore.exe", sRconMAXUpdates)
    End Sub

    Private Sub cmdCompactDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCompactDB.Click
        Call CompactDb()
    End Sub

    Private Sub cmdPBrestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPBrestart.Click
        'this will restart punkbuster
        Socket_Send_Message("pb_sv_restart")
    End Sub

    Private Sub cmdMapRotationget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapRotationget.Click
        Socket_Send_Message("sv_maprotation")
    End Sub

    Private Sub cmdMapListLoadLocal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapListLoadLocal.Click
        Call Get_Local_Map_List()
    End Sub

    Private Sub cmdMapNextMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapNextMap.Click
        'Go to next Map
        Socket_Send_Message("map_rotate")
    End Sub

    Private Sub cmdMapRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapRestart.Click
        Socket_Send_Message("map_restart")
    End Sub

    Private Sub cmdMapLoadMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapLoadMap.Click
        'cmd Load Map
        Dim sMap As String = ""
        Dim inStrPosition As Integer = 0

        ' Entries look like "Label (name)"; for "Text (abc)" the "(" is at position 6, so the
        ' start is 7, dropping the last character gives "Text (abc", and Mid from 7 yields "abc".
        sMap = lstMaps.Text
        If sMap = "" Then
            MsgBox("Please select a map.", MsgBoxStyle.Information, "RconMax(MW)")
            Exit Sub
        End If
        inStrPosition = InStr(sMap, "(") + 1
        sMap = Microsoft.VisualBasic.Left(sMap, sMap.Length - 1)
        sMap = Mid(sMap, inStrPosition)
        ' Entries whose extracted name is "xx" are placeholders in the list and never produce a
        ' command.
        If sMap = "xx" Then Exit Sub 'dont run commnad if bad command is set
        Socket_Send_Message("map " & sMap)
    End Sub

    Private Sub cmdMapFastRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapFastRestart.Click
        'Fast Restarts game 
        Socket_Send_Message("fast_restart")
    End Sub

    Private Sub cmdMapRotationClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapRotationClear.Click
        ' Clearing the text fires TextChanged, which marks the rotation as changed; the colour and
        ' flag are reset afterwards so an emptied box counts as unchanged.
        txtMapRotation.Text = ""
        txtMapRotation.BackColor = MyBackColour
        bMapRotationChanges = False
    End Sub

    Private Sub cmdMapRotationSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapRotationSend.Click
        ' Nothing is sent unless the text has been edited since the last clear.
        If bMapRotationChanges = False Then
            Exit Sub
        Else

            ' The whole rotation is sent as one quoted value; clearing sv_maprotationcurrent and
            ' then rotating makes the server start from the new list.
            Socket_Send_Message("sv_maprotation "" " & txtMapRotation.Text.Trim & " """)
            Socket_Send_Message("sv_maprotationcurrent """)
            Socket_Send_Message("map_rotate")

            txtMapRotation.BackColor = MyBackColour
        End If
    End Sub

    Private Sub cmdMapRotationAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapRotationAddAll.Click
        Dim strMapName As String = ""
        Dim inStrPosition As Integer = 0
        Dim i As Integer = 0
        Dim sGameType As String = ""

        inStrPosition = 0
        i = 0

        ' Only one of these radio buttons is expected to be checked; if none is, the game type
        ' stays empty and entries are written as " gametype  map name".
        If rbMapRotationDm.Checked = True Then sGameType = "dm"
        If rbMapRotationDom.Checked = True Then sGameType = "dom"
        If rbMapRotationKoth.Checked = True Then sGameType = "koth"
        If rbMapRotationSab.Checked = True Then sGameType = "sab"
        If rbMapRotationSd.Checked = True Then sGameType = "sd"
        If rbMapRotationWar.Checked = True Then sGameType = "war"

        'adds ALL maps from the list Box
        For i = 0 To lstMaps.Items.Count - 1
            ' Each item is read by selecting it, so the list's selection moves and ends on the
            ' last item.
            lstMaps.SelectedIndex = i
            strMapName = lstMaps.Text
            inStrPosition = InStr(strMapName, "(") + 1
            strMapName = Microsoft.VisualBasic.Left(strMapName, strMapName.Length - 1)
            strMapName = Mid(strMapName, inStrPosition)
            If strMapName = "xx" Then GoTo NextOne
            ' Every append fires TextChanged, marking the rotation as changed and colouring the
            ' box.
            txtMapRotation.Text = txtMapRotation.Text & " gametype " & sGameType & " map " & strMapName
NextOne:
        Next i
    End Sub

    Private Sub cmdMapRotationAddMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapRotationAddMap.Click
        'adds selected map to map rotation
        Dim strMapName As String = ""
        Dim sGameType As String = ""
        Dim inStrPosition As Integer = 0

        strMapName = lstMaps.Text
        If strMapName = "" Then
            MsgBox("Please select the map that is to be added to the rotation", MsgBoxStyle.Information, "RconMax(MW)")
            Exit Sub
        End If
        ' Uses the same parenthesis extraction as loading a map; an empty selection was already
        ' rejected above.
        inStrPosition = InStr(strMapName, "(") + 1
        strMapName = Microsoft.VisualBasic.Left(strMapName, strMapName.Length - 1)
        strMapName = Mid(strMapName, inStrPosition)

        If rbMapRotationDm.Checked = True Then sGameType = "dm"
        If rbMapRotationDom.Checked = True Then sGameType = "dom"
        If rbMapRotationKoth.Checked = True Then sGameType = "koth"
        If rbMapRotationSab.Checked = True Then sGameType = "sab"
        If rbMapRotationSd.Checked = True Then sGameType = "sd"
        If rbMapRotationWar.Checked = True Then sGameType = "war"

        If strMapName = "xx" Then Exit Sub 'dont run commnad if bad command is set
        ' Entries are appended with a leading space, so repeated adds build one space-separated
        ' rotation string.
        txtMapRotation.Text = txtMapRotation.Text & " gametype " & sGameType & " map " & strMapName
    End Sub

    Private Sub txtMapRotation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMapRotation.TextChanged
        ' Any edit, typed or made by the add buttons, marks the rotation as unsent until it is
        ' sent or cleared.
        txtMapRotation.BackColor = MyBackColourDataChange
        bMapRotationChanges = True
    End Sub

    Private Sub cmdServerPrivateClientPasswordClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerPrivateClientPasswordClear.Click
        ' The private password is set to an empty quoted value, then the bare cvar is sent so the
        ' server reports its current value.
        Socket_Send_Message("sv_privatepassword """"")
        txtServerPrivateClientPassword.BackColor = MyBackColour
        Socket_Send_Message("sv_privatepassword")
    End Sub

    Private Sub cmdServerPrivateClientPasswordSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerPrivateClientPasswordSet.Click
        ' The textbox value is sent unquoted, followed by a bare query so the reply shows what the
        ' server now holds.
        Socket_Send_Message("sv_privatepassword " & txtServerPrivateClientPassword.Text)
        txtServerPrivateClientPassword.BackColor = MyBackColour
        Socket_Send_Message("sv_privatepassword")
    End Sub

    Private Sub cmdServerPasswordClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerPasswordClear.Click
        Socket_Send_Message("g_password """"")
        txtServerPassword.BackColor = MyBackColour
        Socket_Send_Message("g_password")
    End Sub

    Private Sub cmdServerPasswordSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerPasswordSet.Click
        ' Setting the join password also fast-restarts the game before the value is queried back.
        Socket_Send_Message("g_password " & txtServerPassword.Text) : Socket_Send_Message("fast_restart")
        txtServerPassword.BackColor = MyBackColour
        Socket_Send_Message("g_password")
    End Sub

    Private Sub txtSystemPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSystemPassword.TextChanged
        Dim sCode As String = ""
        ' The user code is built from the current month number doubled and the day number tripled,
        ' appended one after the other to a fixed prefix, so it changes from day to day.
        sCode = "spotty" & CStr(CDbl(Format(Now, "MM")) * 2) & CStr(CDbl(Format(Now, "dd")) * 3)
        ' The first match reveals the admin message controls and shows the day's code; entering
        ' that code instead only reveals the output-to-file option.
        If txtSystemPassword.Text = "ADMIN_PASSWORD_PLACEHOLDER" Then
            lstAdminMessages.Visible = True
            lstMessageQ.Visible = True
            cmdAdminClearMessages.Visible = True
            chkSystemAdminMessagesUse.Visible = True
            chkSystemOutPutToFile.Visible = True
            lblSystemUserCode.Visible = True
            lblSystemUserCode.Text = "User Code: " & sCode
        ElseIf txtSystemPassword.Text = sCode Then
            chkSystemOutPutToFile.Visible = True
        End If
    End Sub

    Private Sub rbGameModeDomination_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGameModeDomination.CheckedChanged
        ' CheckedChanged fires for both the button being cleared and the one being checked, so any
        ' game-mode change sets this flag.
        bGameTyeGameMode = True
    End Sub

    Private Sub rbGameModeFreeForAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGameModeFreeForAll.CheckedChanged
        bGameTyeGameMode = True
    End Sub

    Private Sub rbGameModeHeadQuarters_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGameModeHeadQuarters.CheckedChanged
        bGameTyeGameMode = True
    End Sub

    Private Sub rbGameModeSabotage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGameModeSabotage.CheckedChanged
        bGameTyeGameMode = True
    End Sub

    Private Sub rbGameModeSearchAndDestroy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGameModeSearchAndDestroy.CheckedChanged
        bGameTyeGameMode = True
    End Sub

    Private Sub rbGameModeWar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGameModeWar.CheckedChanged
        bGameTyeGameMode = True
    End Sub

    Private Sub cmdGameModeGetGameType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameModeGetGameType.Click
        Socket_Send_Message("g_gametype")
    End Sub

    Private Sub cmdGameTypeGetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sResults As String = ""

        ' The maximum of 35 matches the number of progress steps below: one for g_gametype and one
        ' after each of the next 34 queries.
        With ssProgress
            .ForeColor = Color.Red
            .Value = 0
            .Minimum = 0
            .Maximum = 35
        End With

        sResults = Socket_Send_Message("g_gametype")
        ' Only a successful g_gametype reply lets the remaining queries run; their own replies are
        ' not checked, so one failure does not stop the batch.
        If sResults = "OK" Then

            With ssProgress
                .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_dm_scorelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_dm_playerrespawndelay") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_dm_timelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_dom_scorelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_dom_timelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_dom_playerrespawndelay") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_war_scorelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_war_timelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_war_playerrespawndelay") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sd_scorelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sd_timelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sd_roundswitch") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sd_bombtimer") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sd_planttime") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sd_defusetime") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sd_multibomb") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sd_playerrespawndelay") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sd_numlives") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sab_scorelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sab_timelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sab_roundswitch") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sab_bombtimer") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sab_planttime ") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sab_defusetime") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sab_hotpotato") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_sab_playerrespawndelay") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_koth_scorelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("scr_koth_timelimit") : .Value = ssProgress.Value + 1
                Socket_Send_Message("koth_autodestroytime") : .Value = ssProgress.Value + 1
                Socket_Send_Message("koth_kothmode") : .Value = ssProgress.Value + 1
                Socket_Send_Message("koth_spawntime") : .Value = ssProgress.Value + 1
                Socket_Send_Message("koth_capturetime") : .Value = ssProgress.Value + 1
                Socket_Send_Message("koth_destroytime") : .Value = ssProgress.Value + 1
                Socket_Send_Message("koth_spawnDelay") : .Value = ssProgress.Value + 1
                ' The last query has no progress step, since the bar is already at its maximum.
                Socket_Send_Message("koth_delayPlayer")

            End With
        End If
        With ssProgress
            ' Value is zeroed before the colour change and then set to the maximum, so the bar
            ' ends full and green whether or not the queries ran.
            .Value = 0
            .ForeColor = Color.LawnGreen
            .Value = .Maximum
        End With
    End Sub

    Private Sub ssWebAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the address held in sRconMAXWebAddress in Internet Explorer.
        Call Process.Start("IExplore.exe", sRconMAXWebAddress)
    End Sub

End Class
