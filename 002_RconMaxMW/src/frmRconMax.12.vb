' Partial form code that lets an administrator change game-server settings over a remote console.
' Nearly every edit control only raises a matching dirty flag on Dc and, for text boxes, switches
' the box to the data-change colour. A send button later reads those flags, sends one console
' command per raised flag and clears each flag as it goes. The map section builds a rotation
' string from the map list, counts how many characters remain before the 1024 budget runs out, and
' replaces the server's rotation in three ordered commands. The password buttons and the map
' buttons send commands directly, with no dirty flag.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Server Rcon Dvar Buttons"
    ''' <summary>
    ''' Digits and backspace reach the lines after End Select, which mark the timeout as changed.
    ''' The Case Else branch swallows the key by setting Handled and returns before the flag or the
    ''' colour is touched.
    ''' </summary>
    Private Sub txtServerTimeOut_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerTimeOut.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                ' permitted characters 
            Case Else
                e.Handled = True
                Return
        End Select
        Dc.ServerTimeOut = True
        txtServerTimeOut.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' Same key filter as the server timeout box, but it raises the connection-timeout flag
    ''' instead.
    ''' </summary>
    Private Sub txtServerConnectionTimeOut_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerConnectionTimeOut.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                ' permitted characters 
            Case Else
                e.Handled = True
                Return
        End Select
        Dc.ServerConnectionTimeOut = True
        txtServerConnectionTimeOut.BackColor = MyBackColourDataChange
    End Sub

    ''' <summary>
    ''' All four friendly-fire radio buttons share one flag. A change of choice fires CheckedChanged
    ''' on both the old and the new button, and each call sets the same flag.
    ''' </summary>
    Private Sub rbServerFriendlyFireOff_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbServerFriendlyFireOff.CheckedChanged
        Dc.ServerFriendlyFire = True
    End Sub

    Private Sub rbServerFriendlyNormal_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbServerFriendlyNormal.CheckedChanged
        Dc.ServerFriendlyFire = True
    End Sub

    Private Sub rbServerFriendlyFireReflective_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbServerFriendlyFireReflective.CheckedChanged
        Dc.ServerFriendlyFire = True
    End Sub

    Private Sub rbServerFriendlyFireShared_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbServerFriendlyFireShared.CheckedChanged
        Dc.ServerFriendlyFire = True
    End Sub

    ''' <summary>
    ''' The three spectate radio buttons share one flag in the same way as the friendly-fire group.
    ''' </summary>
    Private Sub rbServerSpectateOff_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbServerSpectateOff.CheckedChanged
        Dc.ServerSpectate = True
    End Sub

    Private Sub rbServerSpectateTeam_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbServerSpectateTeam.CheckedChanged
        Dc.ServerSpectate = True
    End Sub

    Private Sub rbServerSpectateFree_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbServerSpectateFree.CheckedChanged
        Dc.ServerSpectate = True
    End Sub

    ''' <summary>
    ''' Each checkbox handler only marks its own setting as changed. The on or off value is read
    ''' from the checkbox when cmdServerOtherSend_Click builds the command.
    ''' </summary>
    Private Sub chkServerHardPoints_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServerHardPoints.CheckedChanged
        Dc.ServerHardPoints = True
    End Sub

    Private Sub chkServerAllowArtillery_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServerAllowArtillery.CheckedChanged
        Dc.ServerAllowArtillery = True
    End Sub

    Private Sub chkServerAllowUav_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServerAllowUav.CheckedChanged
        Dc.ServerAllowUav = True
    End Sub

    Private Sub chkServerAllowHelicopter_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServerAllowHelicopter.CheckedChanged
        Dc.ServerAllowHelicopter = True
    End Sub

    Private Sub chkServerHardcore_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServerHardcore.CheckedChanged
        Dc.ServerHardcore = True
    End Sub

    Private Sub chkServerOldSchool_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServerOldSchool.CheckedChanged
        Dc.ServerOldSchool = True
    End Sub

    Private Sub chkServerPerks_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServerPerks.CheckedChanged
        Dc.ServerPerks = True
    End Sub

    Private Sub chkServerHeadShotsOnly_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServerHeadShotsOnly.CheckedChanged
        Dc.ServerHeadShotsOnly = True
    End Sub

    Private Sub chkServerForceUav_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServerForceUav.CheckedChanged
        Dc.ServerForceUav = True
    End Sub

    ''' <summary>
    ''' Sends one command per dirty checkbox flag, handling one flag on each loop pass in a fixed
    ''' order: hardpoints, artillery, UAV, helicopter, hardcore, old school, perks, headshots, force
    ''' UAV. Example: hardpoints and perks dirty gives a progress maximum of 2. Pass one sends
    ''' scr_game_hardpoints, pass two sends scr_game_perks, and pass three finds no flag and leaves.
    ''' The loop also stops as soon as a reply is not "OK". Any flags not yet reached stay set, so a
    ''' later click picks them up.
    ''' </summary>
    Private Sub cmdServerOtherSend_Click(sender As System.Object, e As System.EventArgs) Handles cmdServerOtherSend.Click
        Dim ServerReturn As String = ""
        Dim SendString As String = ""

        ' Number of dirty flags, used as the progress bar range so each send advances it by one.
        Dim myType As Integer = 0

        If Dc.ServerHardPoints Then myType += 1
        If Dc.ServerAllowArtillery Then myType += 1
        If Dc.ServerAllowUav Then myType += 1
        If Dc.ServerAllowHelicopter Then myType += 1
        If Dc.ServerHardcore Then myType += 1
        If Dc.ServerOldSchool Then myType += 1
        If Dc.ServerPerks Then myType += 1
        If Dc.ServerHeadShotsOnly Then myType += 1
        If Dc.ServerForceUav Then myType += 1

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = myType

        Do

            ' Looks at the command sent on the previous pass, and is blank on the first pass.
            ' After a hardcore or old-school change, it sends map_restart when the restart option
            ' is ticked. This check runs before Exit Do, so the restart still happens when that
            ' command was the last one.
            Select Case SendString
                Case "scr_hardcore 1", "scr_hardcore 0", "scr_oldschool 1", "scr_oldschool 0"
                    If chkGamePlayOptionsRestartMap.Checked = True Then
                        Socket_Send_Message("map_restart")
                    End If
            End Select

            If Dc.ServerHardPoints Then
                ssProgress.Value += 1
                If chkServerHardPoints.Checked = True Then
                    SendString = "scr_game_hardpoints 1"
                Else
                    SendString = "scr_game_hardpoints 0"
                End If
                ' Clearing the flag straight after choosing it moves the next pass on to the next
                ' setting in the chain.
                Dc.ServerHardPoints = False
            Else
                If Dc.ServerAllowArtillery Then
                    ssProgress.Value += 1
                    If chkServerAllowArtillery.Checked = True Then
                        SendString = "scr_hardpoint_allowartillery 1"
                    Else
                        SendString = "scr_hardpoint_allowartillery 0"
                    End If
                    Dc.ServerAllowArtillery = False
                Else
                    If Dc.ServerAllowUav Then
                        ssProgress.Value += 1
                        If chkServerAllowUav.Checked = True Then
                            SendString = "scr_hardpoint_allowuav 1"
                        Else
                            SendString = "scr_hardpoint_allowuav 0"
                        End If
                        Dc.ServerAllowUav = False
                    Else
                        If Dc.ServerAllowHelicopter Then
                            ssProgress.Value += 1
                            If chkServerAllowHelicopter.Checked = True Then
                                SendString = "scr_hardpoint_allowhelicopter 1"
                            Else
                                SendString = "scr_hardpoint_allowhelicopter 0"
                            End If
                            Dc.ServerAllowHelicopter = False
                        Else
                            If Dc.ServerHardcore Then
                                ssProgress.Value += 1
                                If chkServerHardcore.Checked = True Then
                                    SendString = "scr_hardcore 1"
                                Else
                                    SendString = "scr_hardcore 0"
                                End If
                                Dc.ServerHardcore = False
                            Else
                                If Dc.ServerOldSchool Then
                                    ssProgress.Value += 1
                                    If chkServerOldSchool.Checked = True Then
                                        SendString = "scr_oldschool 1"
                                    Else
                                        SendString = "scr_oldschool 0"
                                    End If
                                    Dc.ServerOldSchool = False
                                Else
                                    If Dc.ServerPerks Then
                                        ssProgress.Value += 1
                                        If chkServerPerks.Checked = True Then
                                            SendString = "scr_game_perks 1"
                                        Else
                                            SendString = "scr_game_perks 0"
                                        End If
                                        Dc.ServerPerks = False
                                    Else
                                        If Dc.ServerHeadShotsOnly Then
                                            ssProgress.Value += 1
                                            If chkServerHeadShotsOnly.Checked = True Then
                                                SendString = "scr_game_onlyheadshots 1"
                                            Else
                                                SendString = "scr_game_onlyheadshots 0"
                                            End If
                                            Dc.ServerHeadShotsOnly = False
                                        Else
                                            If Dc.ServerForceUav Then
                                                ssProgress.Value += 1
                                                If chkServerForceUav.Checked = True Then
                                                    SendString = "scr_game_forceuav 1"
                                                Else
                                                    SendString = "scr_game_forceuav 0"
                                                End If
                                                Dc.ServerForceUav = False
                                            Else
                                                ' No dirty flag is left, so the loop ends without
                                                ' sending the empty command.
                                                Exit Do
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Loop While needs exactly "OK" to go on.
            ServerReturn = CStr(Socket_Send_Message(SendString))
        Loop While ServerReturn = "OK"
        ' The bar is forced to a full green state once the loop ends, whether it stopped because
        ' it finished or because of a reply.
        ssProgress.Maximum = 1
        ssProgress.Value = 1
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

#End Region

#Region "Admin Section"
    Private Sub cmdSettingsUpdatesGet_Click(sender As System.Object, e As System.EventArgs) Handles cmdSettingsUpdatesGet.Click
        ' Opens the update location in IExplore.exe.
        Process.Start("IExplore.exe", sRconMAXUpdates)
    End Sub

    Private Sub cmdCompactDB_Click(sender As System.Object, e As System.EventArgs) Handles cmdCompactDB.Click
        CompactDb()
    End Sub

    Private Sub cmdPBrestart_Click(sender As System.Object, e As System.EventArgs) Handles cmdPBrestart.Click
        Socket_Send_Message("pb_sv_restart")
    End Sub
#End Region

#Region "Map Rotation"
#Region "MapRotation"
    Private Sub cmdMapRotationget_Click(sender As System.Object, e As System.EventArgs) Handles cmdMapRotationget.Click
        Socket_Send_Message("sv_maprotation")
    End Sub

    Private Sub cmdMapNextMap_Click(sender As System.Object, e As System.EventArgs) Handles cmdMapNextMap.Click
        Socket_Send_Message("map_rotate")
    End Sub

    Private Sub cmdMapRestart_Click(sender As System.Object, e As System.EventArgs) Handles cmdMapRestart.Click
        Socket_Send_Message("map_restart")
    End Sub

    ''' <summary>
    ''' Sends a map change for the selected list entry. Entries are expected to end with the short
    ''' name in brackets.
    ''' </summary>
    Private Sub cmdMapLoadMap_Click(sender As System.Object, e As System.EventArgs) Handles cmdMapLoadMap.Click
        Dim mapShortName As String = ""
        Dim tmpPos As Integer = 0
        mapShortName = lstMaps.Text
        If mapShortName = "" Then
            MsgBox("Please select a map.", vbOKOnly + MsgBoxStyle.Information, "RconMax(MW)")
            Exit Sub
        End If
        ' Position just after the first "(", counted from 1 as InStr does. With no bracket, InStr
        ' gives 0, so the cut starts at 1 and keeps the whole text.
        tmpPos = InStr(mapShortName, "(") + 1
        ' Drops the final character, the closing bracket. Example: "Name (abc)" has "(" at 6, so
        ' cutting from 7 in "Name (abc" leaves "abc".
        mapShortName = Strings.Left(mapShortName, mapShortName.Length - 1)
        mapShortName = Mid(mapShortName, tmpPos)
        ' An entry whose short name is xx is never sent.
        If mapShortName = "xx" Then Exit Sub
        Socket_Send_Message("map " & mapShortName)
    End Sub

    Private Sub cmdMapFastRestart_Click(sender As System.Object, e As System.EventArgs) Handles cmdMapFastRestart.Click
        Socket_Send_Message("fast_restart")
    End Sub
#End Region

#Region "MapRotation"
    ''' <summary>
    ''' Setting Text to empty fires txtMapRotation_TextChanged, which marks the rotation as changed.
    ''' The two lines after it undo that, so they must stay after the text assignment.
    ''' </summary>
    Private Sub cmdMapRotationClear_Click(sender As System.Object, e As System.EventArgs) Handles cmdMapRotationClear.Click
        txtMapRotation.Text = ""
        txtMapRotation.BackColor = MyBackColour
        Dc.MapRotationChanges = False
    End Sub


    ''' <summary>
    ''' Does nothing unless the rotation box was edited. The three commands run in order: store the
    ''' new rotation, empty the current one, then rotate.
    ''' </summary>
    Private Sub cmdMapRotationSend_Click(sender As System.Object, e As System.EventArgs) Handles cmdMapRotationSend.Click
        Dim SendString As String = ""
        If Dc.MapRotationChanges = True Then
            SendString = txtMapRotation.Text.Trim()
            ' Each line of the box becomes one space-separated run, matching how
            ' txtMapRotation_TextChanged counts its length.
            SendString = SendString.Replace(vbCrLf, " ")

            ' Replacing once can still leave double spaces, for example from three spaces in a
            ' row, so the loop repeats until none remain.
            While InStr(SendString, "  ") <> 0
                SendString = SendString.Replace("  ", " ")
            End While

            ' The rotation is wrapped in quotes so the whole multi-word value goes out as one
            ' argument.
            Socket_Send_Message("sv_maprotation "" " & SendString & " """)
            ' we have to empty the current rotation
            Socket_Send_Message("sv_maprotationcurrent """)
            ' This goes to next map - and makes our rotation the current
            Socket_Send_Message("map_rotate")
            txtMapRotation.BackColor = MyBackColour
        End If
    End Sub

    ''' <summary>
    ''' Appends one rotation line per list entry, all with the same game-type prefix. If no
    ''' game-type radio is checked, the prefix stays empty.
    ''' </summary>
    Private Sub cmdMapRotationAddAll_Click(sender As System.Object, e As System.EventArgs) Handles cmdMapRotationAddAll.Click
        Dim mapShortName As String = ""
        Dim mapPrefix As String = ""
        Dim tmpPos As Integer = 0
        Dim i As Integer = 0
        If rbMapRotationDm.Checked = True Then mapPrefix = "dm"
        If rbMapRotationDom.Checked = True Then mapPrefix = "dom"
        If rbMapRotationKoth.Checked = True Then mapPrefix = "koth"
        If rbMapRotationSab.Checked = True Then mapPrefix = "sab"
        If rbMapRotationSd.Checked = True Then mapPrefix = "sd"
        If rbMapRotationWar.Checked = True Then mapPrefix = "war"

        For i = 0 To lstMaps.Items.Count - 1
            ' Selecting each index in turn is how the loop reads that item's text through
            ' lstMaps.Text. The list is left with its last item selected.
            lstMaps.SelectedIndex = i
            mapShortName = lstMaps.Text
            tmpPos = InStr(mapShortName, "(") + 1
            mapShortName = Strings.Left(mapShortName, mapShortName.Length - 1)
            mapShortName = Mid(mapShortName, tmpPos)
            If mapShortName <> "xx" Then
                ' A line break goes in only when the box already has text, so the first line never
                ' starts blank.
                If txtMapRotation.Text.Trim() <> "" Then
                    txtMapRotation.Text &= vbCrLf
                End If
                ' Every append fires TextChanged, which refreshes the remaining-length count and
                ' marks the rotation as changed.
                txtMapRotation.Text &= "gametype " & mapPrefix & " map " & mapShortName & " "
            End If
        Next
    End Sub

    ''' <summary>
    ''' Appends only the selected map. It uses the same bracket parsing as cmdMapLoadMap_Click and
    ''' the same game-type prefix choice as cmdMapRotationAddAll_Click.
    ''' </summary>
    Private Sub cmdMapRotationAddMap_Click(sender As System.Object, e As System.EventArgs) Handles cmdMapRotationAddMap.Click
        Dim mapShortName As String = ""
        Dim mapPrefix As String = ""
        Dim tmpPos As Integer = 0
        mapShortName = lstMaps.Text
        If mapShortName = "" Then
            MsgBox("Please select the map that is to be added to the rotation", vbOKOnly + MsgBoxStyle.Information, "RconMax(MW)")
            Exit Sub
        End If
        tmpPos = InStr(mapShortName, "(") + 1
        mapShortName = Strings.Left(mapShortName, mapShortName.Length - 1)
        mapShortName = Mid(mapShortName, tmpPos)
        If rbMapRotationDm.Checked = True Then mapPrefix = "dm"
        If rbMapRotationDom.Checked = True Then mapPrefix = "dom"
        If rbMapRotationKoth.Checked = True Then mapPrefix = "koth"
        If rbMapRotationSab.Checked = True Then mapPrefix = "sab"
        If rbMapRotationSd.Checked = True Then mapPrefix = "sd"
        If rbMapRotationWar.Checked = True Then mapPrefix = "war"
        ' The empty-selection check comes earlier, but the xx check comes only after the prefix is
        ' chosen. Either way nothing is appended.
        If mapShortName = "xx" Then Exit Sub
        If txtMapRotation.Text.Trim() <> "" Then
            txtMapRotation.Text &= vbCrLf
        End If
        txtMapRotation.Text &= "gametype " & mapPrefix & " map " & mapShortName & " "
    End Sub

    ''' <summary>
    ''' Shows how many of 1024 characters are left after the fixed 32, the rcon password length, the
    ''' flattened rotation and one extra character. Example: a password of 8 and a rotation of 100
    ''' give 141 used, so 883 is shown.
    ''' </summary>
    Private Sub txtMapRotation_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMapRotation.TextChanged
        Dim RotationString As String = ""
        Dim templimit As Integer = 0
        templimit = 32
        templimit += sServerRcon.Length
        RotationString = txtMapRotation.Text.Trim()
        RotationString = RotationString.Replace(vbCrLf, " ")

        While InStr(RotationString, "  ") <> 0
            RotationString = RotationString.Replace("  ", " ")
        End While

        ' The length is taken after flattening line breaks and repeated spaces, the same way
        ' cmdMapRotationSend_Click builds what it sends.
        templimit += RotationString.Trim().Length + 1
        txtMapRotation.BackColor = MyBackColourDataChange
        ' Any edit, including clearing the box, marks the rotation as changed. The Clear button
        ' resets this flag afterwards.
        Dc.MapRotationChanges = True
        txtMapsRotationLength.Text = CStr(1024 - templimit)
        ' An empty box shows 0 in the default colour in place of the computed figure.
        If txtMapRotation.Text.Trim() = "" Then
            txtMapsRotationLength.BackColor = MyBackColour
            txtMapsRotationLength.Text = CStr(0)
        Else
            ' The displayed number is parsed back from the text box. A negative value means the
            ' rotation is over budget and shows red; otherwise it shows green.
            If CType(txtMapsRotationLength.Text, Double) < 0 Then
                txtMapsRotationLength.BackColor = Color.Red
            Else
                txtMapsRotationLength.BackColor = Color.Green
            End If
        End If
    End Sub
#End Region
#End Region

#Region "Server Private Client Password"
    ''' <summary>
    ''' Blanks the private client password by sending an empty quoted value. It then sends the bare
    ''' setting name, as the other buttons here do after a change.
    ''' </summary>
    Private Sub cmdServerPrivateClientPasswordClear_Click(sender As System.Object, e As System.EventArgs) Handles cmdServerPrivateClientPasswordClear.Click
        Socket_Send_Message("sv_privatepassword """"")
        txtServerPrivateClientPassword.BackColor = MyBackColour
        Socket_Send_Message("sv_privatepassword")
    End Sub

    Private Sub cmdServerPrivateClientPasswordSet_Click(sender As System.Object, e As System.EventArgs) Handles cmdServerPrivateClientPasswordSet.Click
        ' The text is added unquoted, so a password containing spaces is split across arguments.
        Socket_Send_Message("sv_privatepassword " & txtServerPrivateClientPassword.Text)
        txtServerPrivateClientPassword.BackColor = MyBackColour
        Socket_Send_Message("sv_privatepassword")
    End Sub
#End Region

#Region "Server Password"
    Private Sub cmdServerPasswordClear_Click(sender As System.Object, e As System.EventArgs) Handles cmdServerPasswordClear.Click
        Socket_Send_Message("g_password """"")
        txtServerPassword.BackColor = MyBackColour
        Socket_Send_Message("g_password")
    End Sub

    Private Sub cmdServerPasswordSet_Click(sender As System.Object, e As System.EventArgs) Handles cmdServerPasswordSet.Click
        ' Unlike the private password, setting the server password is followed by fast_restart
        ' before the bare g_password command.
        Socket_Send_Message("g_password " & txtServerPassword.Text)
        Socket_Send_Message("fast_restart")
        txtServerPassword.BackColor = MyBackColour
        Socket_Send_Message("g_password")
    End Sub
#End Region

#Region "System Settings"
    ''' <summary>
    ''' Checked on every keystroke against the whole current text, so a match triggers as soon as
    ''' the last character is typed.
    ''' </summary>
    Private Sub txtSystemPassword_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSystemPassword.TextChanged
        Dim sSpotty As String = ""
        ' Day code made from "spotty", then the month times 2, then the day of month times 3, each
        ' as a plain number. Because it uses Now, it changes every day.
        sSpotty = "spotty" & CStr(CDbl(Format(Now, "MM")) * 2) & CStr(CDbl(Format(Now, "dd")) * 3)

        Select Case txtSystemPassword.Text
            ' The admin password reveals the admin message lists, the output options and the day
            ' code. The code is shown so it can be handed on.
            Case "<admin-password>"
                lstAdminMessages.Visible = True
                lstMessageQ.Visible = True
                cmdAdminClearMessages.Visible = True
                chkSystemAdminMessagesUse.Visible = True
                chkSystemOutPutToFile.Visible = True
                chkSystemOutPutFtpToFile.Visible = True
                lblSystemUserCode.Visible = True
                lblSystemUserCode.Text = "Code: " & sSpotty
            ' The day code reveals only the file output checkbox.
            Case sSpotty
                chkSystemOutPutToFile.Visible = True
        End Select
    End Sub
#End Region

#Region "GameType - GameMode"
    ''' <summary>
    ''' Every game-mode radio button raises the same GameTyeGameMode flag, just as the friendly-fire
    ''' group does.
    ''' </summary>
    Private Sub rbGameModeDomination_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbGameModeDomination.CheckedChanged
        Dc.GameTyeGameMode = True
    End Sub

    Private Sub rbGameModeFreeForAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbGameModeFreeForAll.CheckedChanged
        Dc.GameTyeGameMode = True
    End Sub

    Private Sub rbGameModeHeadQuarters_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbGameModeHeadQuarters.CheckedChanged
        Dc.GameTyeGameMode = True
    End Sub

    Private Sub rbGameModeSabotage_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbGameModeSabotage.CheckedChanged
        Dc.GameTyeGameMode = True
    End Sub

    Private Sub rbGameModeSearchAndDestroy_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbGameModeSearchAndDestroy.CheckedChanged
        Dc.GameTyeGameMode = True
    End Sub

    Private Sub rbGameModeWar_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbGameModeWar.CheckedChanged
        Dc.GameTyeGameMode = True
    End Sub

    ''' <summary>
    ''' Sends the bare g_gametype name, as the other get buttons do.
    ''' </summary>
    Private Sub cmdGameModeGetGameType_Click(sender As System.Object, e As System.EventArgs) Handles cmdGameModeGetGameType.Click
        Socket_Send_Message("g_gametype")
    End Sub
#End Region

    Private Sub ssWebAddress_Click(sender As System.Object, e As System.EventArgs) Handles ssWebAddress.Click
        ' Opens the program's web address in IExplore.exe.
        Process.Start("IExplore.exe", sRconMAXWebAddress)
    End Sub

End Class
