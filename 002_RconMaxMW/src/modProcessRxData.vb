''' <summary>
''' Drains the lines waiting in frmRconMax.lstMessageQ, one at a time from the head, and turns each
''' received line into state on the user interface. Process_Rx_Data first matches whole-line markers
''' for a good connection and for a bad password. It then splits other lines into a lower-cased
''' setting name and a cleaned value, and routes them through one large Select Case that fills text
''' boxes, check boxes, radio buttons and combo boxes on frmRconMax and frmUnbanPlayer. Lines that
''' follow a "num" line are stored raw in RawPlayerArray until a line containing g_rconmax arrives,
''' and the current-rotation setting also sends a chat line back through Socket_Send_Message.
''' Module-level flags such as iAmConnected, bPlayerDataFound and bPlayerFirstNewRow carry state
''' between lines and between calls, so the order in which lines arrive changes the result.
''' </summary>
Module modProcessRxData


    ''' <summary>
    ''' Runs until the queue list is empty, so one call handles every line queued so far, unless an
    ''' error ends it early. The result is side effects only: controls are filled, module-level
    ''' flags and RawPlayerArray are updated, and a chat message may be sent. Every path through the
    ''' loop body removes item 0 of lstMessageQ exactly once. A new branch that skipped that removal
    ''' would read the same line again and loop forever.
    ''' </summary>
    Sub Process_Rx_Data()

        ' Any runtime error jumps to errorHandler, which reports the line, drops it and ends the
        ' call. This includes a failed number conversion in the many Value = 0 tests below. Lines
        ' still queued behind the failing one wait until the next call.
        On Error GoTo errorHandler

        ' p, v and i hold 1-based character positions returned by InStr, where 0 means the
        ' searched text was not found.
        Dim p As Integer = 0
        Dim v As Integer = 0
        Dim i As Integer = 0

        Dim msg As String = ""
        ' Used only to label the error report and its dialog title, so it has to match the routine
        ' name for the report to point at the right place.
        Dim func As String = "Process_Rx_Data"
        ' Holds the current line. During parsing it is cut down step by step until only the value
        ' text remains, so the error report may show a shortened line rather than the one that was
        ' received.
        Dim RawData As String = ""
        ' Item and Value are declared outside the loop. They keep their contents from one line to
        ' the next unless a branch below assigns them, and the error report shows whatever they
        ' hold at the moment of failure.
        Dim Item As String = ""
        Dim Value As String = ""

        Item = ""
        Value = ""
        p = 0
        v = 0
        i = 0

        ' lstMessageQ serves as a first-in first-out queue. The head item is read here and removed
        ' by whichever branch handles it, and the loop stops when the count reaches zero. Because
        ' only item 0 is ever read, lines are handled strictly in the order they sit in the list.
        Do While frmRconMax.lstMessageQ.Items.Count > 0
            ' Leading and trailing spaces are removed before any test. A line made only of spaces
            ' therefore becomes an empty string and falls into Case Else.
            RawData = frmRconMax.lstMessageQ.Items(0).ToString.Trim

            ' Whole-line markers are matched first, as exact strings, and only lines that equal
            ' none of them reach the per-setting parser in Case Else. This test runs before the
            ' player-data check, so these marker lines are still handled by their own cases even
            ' in the middle of a player block.
            Select Case RawData.Trim

                ' Receiving any one of these five fixed lines marks the link as connected. Nothing
                ' else in the line is parsed.
                Case "ÿÿÿÿprint", "Server info settings:", "Domain is any text", "g_gametype will be changed upon restarting.", "sv_maxclients will be changed upon restarting."
                    'If we get garbage from the heading returned from a status command, then skip it
                    If iAmConnected <> 1 Then
                        ' The balloon flag is raised only on the change from not connected to
                        ' connected. A stream of header lines arriving while already connected
                        ' leaves it alone.
                        bShowBallonTip = True
                    End If
                    iAmConnected = 1
                    ' These two cases remove the head item themselves and leave with Exit Select,
                    ' bypassing TheEnd. That removal is what keeps the loop moving.
                    frmRconMax.lstMessageQ.Items.RemoveAt(0)
                    Exit Select

                ' Counts every invalid-password reply and marks the link as disconnected. The
                ' balloon flag is raised on each such reply, not only the first.
                Case "Invalid password."
                    iInvalidPassword += 1
                    frmRconMax.lstMessageQ.Items.RemoveAt(0)
                    iAmConnected = 0
                    bShowBallonTip = True
                    ' The pop-up appears only when the counter has just gone from 0 to 1, so
                    ' repeated rejections do not stack dialogs. This routine never resets the
                    ' counter, so another dialog needs iInvalidPassword set back to 0 before the
                    ' next rejection.
                    If iInvalidPassword = 1 Then
                        MsgBox("Invalid Rcon password.", MsgBoxStyle.Exclamation, "RconMax(MW)")
                    End If
                    Exit Select

                Case Else

                    ' A line containing g_rconmax anywhere ends any player block in progress. That
                    ' line then goes on through normal parsing, so the g_rconmax case below can
                    ' prepare the row flags. While bPlayerDataFound is set, any other Case Else
                    ' line skips setting parsing entirely and is stored as a player row.
                    If InStr(RawData, "g_rconmax") <> 0 Then 'is this the start of a user list
                        bPlayerDataFound = False
                    Else
                        If bPlayerDataFound Then
                            ' Player rows keep their raw, trimmed text. None of the name and value
                            ' splitting below is applied to them.
                            GoTo TestForPlayerData
                        Else
                            bPlayerDataFound = False
                        End If
                    End If

PlayerData:
                    If InStr(RawData, "PunkBuster Server (v") > 0 Then
                        ' Takes the text from the 22nd character onward. When the line starts with
                        ' the 20-character prefix tested above, that skips the prefix and one more
                        ' character. The word Enabled is then removed. The line still continues
                        ' through normal parsing afterwards.
                        frmRconMax.txtPBversion.Text = Mid(RawData, 22).Replace("Enabled", "").Trim
                    End If

                    ' Name and value are split at the first space. A line with no space at all is
                    ' recognised only for the two fixed names handled in the ElseIf branches.
                    p = InStr(RawData, " ")
                    If p > 0 Then
                        ' The name is lower-cased here, and the Select Case below lower-cases both
                        ' Item and its constants. Setting names therefore match regardless of the
                        ' case the server used.
                        Item = LCase(Left(RawData, p - 1))
                        ' Item still has its quotes at this point, so its length equals p - 1 and
                        ' Mid starts at the space itself, which Trim then removes. Stripping the
                        ' quotes only after this step is what keeps the cut in the right place.
                        RawData = Trim(Mid(RawData, Item.Length + 1))
                        ' At most one quote is removed from each end of the name. Quotes inside it
                        ' are kept.
                        If Left(Item, 1) = Chr(34) Then Item = Mid(Item, 2)
                        If Right(Item, 1) = Chr(34) Then Item = Left(Item, Item.Length - 1)

                        ' Take a line such as "g_gametype" is: "war^7" default: "dm^7". RawData
                        ' here is is: "war^7" default: "dm^7", and InStr finds default: at
                        ' position 13. Left keeps 13 - 5 = 8 characters, is: "war, dropping the
                        ' four characters ^7, the quote and the space. Text of another shape
                        ' before default: loses four other characters. A default: in the first
                        ' four positions gives a negative length, which raises an error handled by
                        ' errorHandler.
                        i = InStr(RawData, "default:")
                        If i > 0 Then RawData = Trim(Left(RawData, i - 5))

                        ' An is: is removed only when it is at the very start, by skipping to just
                        ' past the first space. In the example, is: "war becomes "war. With no
                        ' space in the text, InStr returns 0, v becomes 1 and the text is kept
                        ' whole.
                        v = InStr(RawData, "is:")
                        If v = 1 Then
                            v = InStr(RawData, " ") + 1
                            RawData = Trim(Mid(RawData, v))
                        End If

                        ' The opening quote is removed, then a closing quote if one is still
                        ' there. In the example, Value ends up as war, because the closing quote
                        ' was already cut off with the default: part.
                        If Left(RawData, 1) = Chr(34) Then RawData = Mid(RawData, 2)
                        If Right(RawData, 1) = Chr(34) Then RawData = Left(RawData, RawData.Length - 1)
                        Value = RawData

                    ElseIf InStr(RawData, "g_compassShowEnemies") = 1 Then
                        ' Reached only for a line with no space that starts with this exact name.
                        ' Value is taken as just the last character of the line, for example 1 for
                        ' a line ending in 1.
                        Item = "g_compassShowEnemies"
                        Value = Right(RawData, 1)
                    ElseIf InStr(RawData, "sv_disableClientConsole") = 1 Then
                        Item = "sv_disableClientConsole"
                        Value = Right(RawData, 1)

                    End If

                    ' Each case copies Value to one control. A name with no case falls through
                    ' without effect, and the line is simply dropped at TheEnd. Since Item is
                    ' compared through LCase, any new case needs its constant written with LCase
                    ' or in lower case.
                    Select Case LCase(Item)

                        ' Text-box settings follow one pattern: show the value, restore the box
                        ' background to MyBackColour, then set a matching Dc member to False. The
                        ' same three steps repeat for the other text settings below. The value is
                        ' not checked, so any text is shown as received.
                        Case LCase("_Admin")
                            frmRconMax.txtServerAdmin.Text = Value
                            frmRconMax.txtServerAdmin.BackColor = MyBackColour
                            Dc.ServerAdmins = False

                        Case LCase("_Email")
                            frmRconMax.txtServerEmail.Text = Value
                            frmRconMax.txtServerEmail.BackColor = MyBackColour
                            Dc.ServerEmail = False

                        Case LCase("_Location")
                            frmRconMax.txtServerLocation.Text = Value
                            frmRconMax.txtServerLocation.BackColor = MyBackColour
                            Dc.ServerLocation = False

                        Case LCase("_Maps")
                            frmRconMax.txtServerMaps.Text = Value
                            frmRconMax.txtServerMaps.BackColor = MyBackColour
                            Dc.ServerMaps = False

                        Case LCase("_website")
                            frmRconMax.txtServerWebsite.Text = Value
                            frmRconMax.txtServerWebsite.BackColor = MyBackColour
                            Dc.ServerWebsite = False

                        Case LCase("g_gametype")
                            ' The text box shows what Get_Game_Type returns for the raw code, with
                            ' True as its second argument. The radio buttons below are chosen from
                            ' the raw code itself.
                            frmRconMax.txtServerGameType.Text = Get_Game_Type(Value, True)

                            ' The match is exact, and any code other than these six leaves
                            ' whichever game-mode radio button was already checked. Exit Select
                            ' here leaves only this inner Select.
                            Select Case Value

                                Case "dom"
                                    frmRconMax.rbGameModeDomination.Checked = True
                                    Exit Select

                                Case "dm"
                                    frmRconMax.rbGameModeFreeForAll.Checked = True
                                    Exit Select

                                Case "koth"
                                    frmRconMax.rbGameModeHeadQuarters.Checked = True
                                    Exit Select

                                Case "sab"
                                    frmRconMax.rbGameModeSabotage.Checked = True
                                    Exit Select

                                Case "sd"
                                    frmRconMax.rbGameModeSearchAndDestroy.Checked = True
                                    Exit Select

                                Case "war"
                                    frmRconMax.rbGameModeWar.Checked = True
                                    Exit Select

                            End Select


                            ' Set after the radio buttons, whether or not a code matched.
                            Dc.GameTyeGameMode = False

                        Case LCase("mapname")

                            ' The text box shows the Get_Map_Name result, but the list search
                            ' below uses the raw map code in Value.
                            frmRconMax.txtServerMapName.Text = Get_Map_Name(Value)

                            Dim iMapIndex As Integer = 0
                            Dim strMapName As String = ""
                            Dim bMapListMatch As Boolean = False


                            ' Walks lstMaps by setting SelectedIndex on each item in turn, so the
                            ' visible selection moves through the list and each change raises the
                            ' list's SelectedIndexChanged event. The search stops at the first
                            ' entry whose text contains Value, leaving that entry selected. An
                            ' empty list skips the loop and leaves bMapListMatch False.
                            For iMapIndex = 0 To frmRconMax.lstMaps.Items.Count - 1
                                frmRconMax.lstMaps.SelectedIndex = iMapIndex
                                strMapName = frmRconMax.lstMaps.SelectedItem.ToString

                                ' This is a substring test, so an entry with longer text still
                                ' matches. For example, Value mp_crash matches an entry containing
                                ' mp_crash_snow if that entry comes first in the list.
                                If InStr(strMapName, Value) > 0 Then
                                    frmRconMax.lstMaps.SelectedItem = iMapIndex
                                    bMapListMatch = True

                                    ' Leaving here keeps the first matching entry selected.
                                    ' Without the exit, the loop would go on moving the selection
                                    ' to later items.
                                    Exit For
                                End If
                            Next iMapIndex

                            'when the code get this far, then the current map is not in the frmrconmax.lstmaps list array
                            If Not bMapListMatch Then
                                'now look for the 'Unknown map.iwd file in the maps list
                                For iMapIndex = 0 To frmRconMax.lstMaps.Items.Count - 1
                                    ' A second pass over the same list looks for an entry whose
                                    ' text contains the fixed fallback label tested below. If
                                    ' neither pass matches, the selection is left on the last
                                    ' item, where each loop's final step put it.
                                    frmRconMax.lstMaps.SelectedIndex = iMapIndex
                                    strMapName = frmRconMax.lstMaps.SelectedItem.ToString

                                    If InStr(strMapName, "Unknow Map") > 0 Then
                                        frmRconMax.lstMaps.SelectedItem = iMapIndex

                                        Exit For
                                    End If
                                Next iMapIndex
                            End If

                        ' gamename, protocol and shortversion are display-only here: their boxes
                        ' are filled and recoloured, but no Dc member is changed.
                        Case LCase("gamename")
                            frmRconMax.txtServerGameName.Text = Value
                            frmRconMax.txtServerGameName.BackColor = MyBackColour

                        Case LCase("protocol")
                            frmRconMax.txtServerProtocol.Text = Value
                            frmRconMax.txtServerProtocol.BackColor = MyBackColour

                        Case LCase("shortversion")
                            frmRconMax.txtServerShortVersion.Text = Value
                            frmRconMax.txtServerShortVersion.BackColor = MyBackColour


                        Case LCase("sv_allowAnonymous")
                            ' Check-box settings read Value as a number. VB converts the string
                            ' for the comparison, so 0 or 0.0 clears the box and any other number,
                            ' such as 1 or 2, ticks it. Text that is not a number raises a
                            ' conversion error and sends the line to errorHandler. Every check-box
                            ' case below uses this same test.
                            If Value = 0 Then
                                frmRconMax.chkServerAllowAnonymous.Checked = False
                            Else
                                frmRconMax.chkServerAllowAnonymous.Checked = True
                            End If
                            Dc.ServerAllowAnonymous = False

                        Case LCase("sv_disableClientConsole")
                            If Value = 0 Then
                                frmRconMax.chkServerDissableClientConsole.Checked = False
                            Else
                                frmRconMax.chkServerDissableClientConsole.Checked = True
                            End If
                            Dc.ServerDissableClientConsole = False

                        Case LCase("sv_floodprotect")
                            If Value = 0 Then
                                frmRconMax.chkServerFloodProtect.Checked = False
                            Else
                                frmRconMax.chkServerFloodProtect.Checked = True
                            End If
                            Dc.ServerFloodProtect = False

                        ' The text box keeps the value exactly as received, while the window title
                        ' below uses the NoColour result of the same value.
                        Case LCase("sv_hostname")
                            frmRconMax.txtServerHostName.Text = Value
                            frmRconMax.txtServerHostName.BackColor = MyBackColour
                            Dc.ServerHostName = False

                            ' bRegKeyOK picks one of two title prefixes; the rest of the title is
                            ' the same either way.
                            If bRegKeyOK Then
                                'Display registration information in the main window to let the user know that they have registered the product OK
                                frmRconMax.Text = "RconMax(MW) (Registered) -  Connected to server: " & NoColour(Value)
                            Else
                                'Or Not
                                frmRconMax.Text = "RconMax(MW) (UnRegistered) -  Connected to server: " & NoColour(Value)
                            End If


                        Case LCase("sv_maxclients")
                            frmRconMax.txtServerMaxClients.Text = Value
                            frmRconMax.txtServerMaxClients.BackColor = MyBackColour
                            Dc.ServerMaxClients = False

                        Case LCase("sv_maxPing")
                            frmRconMax.txtServerMaxPing.Text = Value
                            frmRconMax.txtServerMaxPing.BackColor = MyBackColour
                            Dc.ServerMaxPing = False

                        Case LCase("sv_maxRate")
                            frmRconMax.txtServerMaxRate.Text = Value
                            frmRconMax.txtServerMaxRate.BackColor = MyBackColour
                            Dc.ServerMaxRate = False

                        Case LCase("sv_minPing")
                            frmRconMax.txtServerMinPing.Text = Value
                            frmRconMax.txtServerMinPing.BackColor = MyBackColour
                            Dc.ServerMinPing = False

                        Case LCase("sv_privateClients")
                            frmRconMax.txtServerPrivateClients.Text = Value
                            frmRconMax.txtServerPrivateClients.BackColor = MyBackColour
                            Dc.ServerPrivateClients = False

                        ' sv_punkbuster, and g_antilag further down, update their check boxes but
                        ' set no Dc member.
                        Case LCase("sv_punkbuster")
                            If Value = 0 Then
                                frmRconMax.chkServerPunkBuster.Checked = False
                            Else
                                frmRconMax.chkServerPunkBuster.Checked = True
                            End If


                        Case LCase("sv_pure")
                            If Value = 0 Then
                                frmRconMax.chkServerPure.Checked = False
                            Else
                                frmRconMax.chkServerPure.Checked = True
                            End If
                            Dc.ServerPure = False

                        ' The private-client and join passwords are shown as received, and neither
                        ' case sets a Dc member.
                        Case LCase("sv_privatePassword")
                            frmRconMax.txtServerPrivateClientPassword.Text = Value
                            frmRconMax.txtServerPrivateClientPassword.BackColor = MyBackColour

                        Case LCase("g_password")
                            frmRconMax.txtServerPassword.Text = Value
                            frmRconMax.txtServerPassword.BackColor = MyBackColour

                        Case LCase("sv_kickBanTime")
                            frmRconMax.txtServerTempBanDuration.Text = Value
                            frmRconMax.txtServerTempBanDuration.BackColor = MyBackColour
                            Dc.ServerTempBanDuration = False

                        Case LCase("sv_reconnectlimit")
                            frmRconMax.txtServerReconnectLimit.Text = Value
                            frmRconMax.txtServerReconnectLimit.BackColor = MyBackColour
                            Dc.ServerReconnectLimit = False

                        Case LCase("g_allowVote")
                            If Value = 0 Then
                                frmRconMax.chkServerVotingAllow.Checked = False
                            Else
                                frmRconMax.chkServerVotingAllow.Checked = True
                            End If
                            Dc.ServerVotingAllow = False

                        Case LCase("scr_game_allowkillcam")
                            If Value = 0 Then
                                frmRconMax.chkServerKillCam.Checked = False
                            Else
                                frmRconMax.chkServerKillCam.Checked = True
                            End If
                            Dc.ServerKillCam = False

                        Case LCase("g_antilag")
                            If Value = 0 Then
                                frmRconMax.chkServerAntilag.Checked = False
                            Else
                                frmRconMax.chkServerAntilag.Checked = True
                            End If


                        Case LCase("sv_voice")
                            If Value = 0 Then
                                frmRconMax.chkServerVoice.Checked = False
                            Else
                                frmRconMax.chkServerVoice.Checked = True
                            End If
                            Dc.ServerVoice = False

                        Case LCase("sv_voiceQuality")
                            ' The combo box is set through its Text from the raw value, with no
                            ' name mapping, unlike the loadout boxes further down.
                            frmRconMax.cbServerVoiceQuallity.Text = Value
                            frmRconMax.cbServerVoiceQuallity.BackColor = MyBackColour
                            Dc.ServerVoiceQuality = False

                        Case LCase("scr_team_fftype")

                            ' Friendly-fire mode is a number from 0 to 3, each choosing one radio
                            ' button. The comparisons convert Value to a number, so 2 selects the
                            ' reflective option. Any other number checks no new button, yet
                            ' Dc.ServerFriendlyFire is still set to False.
                            If Value = 0 Then
                                frmRconMax.rbServerFriendlyFireOff.Checked = True
                            ElseIf Value = 1 Then
                                frmRconMax.rbServerFriendlyNormal.Checked = True
                            ElseIf Value = 2 Then
                                frmRconMax.rbServerFriendlyFireReflective.Checked = True
                            ElseIf Value = 3 Then
                                frmRconMax.rbServerFriendlyFireShared.Checked = True
                            End If
                            Dc.ServerFriendlyFire = False

                        Case LCase("scr_teambalance")
                            If Value = 0 Then
                                frmRconMax.chkServerTeamBalance.Checked = False
                            Else
                                frmRconMax.chkServerTeamBalance.Checked = True
                            End If
                            Dc.ServerTeamBalance = False

                        Case LCase("sv_timeout")
                            frmRconMax.txtServerTimeOut.Text = Value
                            frmRconMax.txtServerTimeOut.BackColor = MyBackColour
                            Dc.ServerTimeOut = False

                        Case LCase("sv_connectTimeout")
                            frmRconMax.txtServerConnectionTimeOut.Text = Value
                            frmRconMax.txtServerConnectionTimeOut.BackColor = MyBackColour
                            Dc.ServerConnectionTimeOut = False

                        Case LCase("scr_game_spectatetype")
                            ' Spectate mode accepts 0, 1 or 2 in the same way. For example, 1
                            ' selects rbServerSpectateTeam and 3 changes no button.
                            If Value = 0 Then

                                frmRconMax.rbServerSpectateOff.Checked = True
                            ElseIf Value = 1 Then
                                frmRconMax.rbServerSpectateTeam.Checked = True
                            ElseIf Value = 2 Then
                                frmRconMax.rbServerSpectateFree.Checked = True
                            End If
                            Dc.ServerSpectate = False

                        Case LCase("scr_hardcore")
                            If Value = 0 Then
                                frmRconMax.chkServerHardcore.Checked = False
                            Else
                                frmRconMax.chkServerHardcore.Checked = True
                            End If
                            Dc.ServerHardcore = False

                        Case LCase("scr_oldschool")
                            If Value = 0 Then
                                frmRconMax.chkServerOldSchool.Checked = False
                            Else
                                frmRconMax.chkServerOldSchool.Checked = True
                            End If
                            Dc.ServerOldSchool = False

                        Case LCase("scr_game_perks")
                            If Value = 0 Then
                                frmRconMax.chkServerPerks.Checked = False
                            Else
                                frmRconMax.chkServerPerks.Checked = True
                            End If
                            Dc.ServerPerks = False

                        Case LCase("scr_game_onlyheadshots")
                            If Value = 0 Then
                                frmRconMax.chkServerHeadShotsOnly.Checked = False
                            Else
                                frmRconMax.chkServerHeadShotsOnly.Checked = True
                            End If
                            Dc.ServerHeadShotsOnly = False

                        Case LCase("scr_game_forceuav")
                            If Value = 0 Then
                                frmRconMax.chkServerForceUav.Checked = False
                            Else
                                frmRconMax.chkServerForceUav.Checked = True
                            End If
                            Dc.ServerForceUav = False

                        Case LCase("scr_game_hardpoints")
                            If Value = 0 Then
                                frmRconMax.chkServerHardPoints.Checked = False
                            Else
                                frmRconMax.chkServerHardPoints.Checked = True
                            End If
                            Dc.ServerHardPoints = False

                        Case LCase("scr_hardpoint_allowartillery")
                            If Value = 0 Then
                                frmRconMax.chkServerAllowArtillery.Checked = False
                            Else
                                frmRconMax.chkServerAllowArtillery.Checked = True
                            End If
                            Dc.ServerAllowArtillery = False

                        Case LCase("scr_hardpoint_allowuav")
                            If Value = 0 Then
                                frmRconMax.chkServerAllowUav.Checked = False
                            Else
                                frmRconMax.chkServerAllowUav.Checked = True
                            End If
                            Dc.ServerAllowUav = False

                        Case LCase("scr_hardpoint_allowhelicopter")
                            If Value = 0 Then
                                frmRconMax.chkServerAllowHelicopter.Checked = False
                            Else
                                frmRconMax.chkServerAllowHelicopter.Checked = True
                            End If
                            Dc.ServerAllowHelicopter = False

                        Case LCase("sv_maprotation")
                            ' The full rotation string is kept in sNextMapRotationFull. The
                            ' sv_maprotationcurrent case falls back to it when the current
                            ' rotation comes back empty, which works only if this line was
                            ' processed first.
                            sNextMapRotationFull = Value
                            'SET THE MAP ROTATION IN THE main window and reset the change flag so that it is not written back to the server unintentionaly
                            frmRconMax.txtMapRotation.Text = ""
                            Dim strMapLine As String = ""
                            Dim iRotation As Integer = 0
                            Dim strBits() As Object

                            ' Splitting on the word gametype puts any text before its first
                            ' occurrence in element 0, which the loop skips. For gametype war map
                            ' mp_crash gametype dm map mp_strike, the pieces are an empty string,
                            ' ' war map mp_crash ' and ' dm map mp_strike'. That gives two lines,
                            ' each starting with gametype again. A value without the word yields
                            ' one element and an empty rotation box.
                            strBits = Split(Value, "gametype")
                            ' Each rebuilt line ends with vbCrLf, so the box text also ends with a
                            ' line break.
                            For iRotation = 1 To strBits.Length - 1
                                strMapLine += "gametype" & strBits(iRotation) & vbCrLf
                            Next iRotation

                            frmRconMax.txtMapRotation.Text = strMapLine
                            frmRconMax.txtMapRotation.BackColor = MyBackColour
                            Dc.MapRotationChanges = False

                        Case LCase("sv_maprotationcurrent")

                            ' The announcement time is recorded before any checks, so it is
                            ' updated even when nothing is announced.
                            dNextMapLastAnnounced = Now
                            sNextMapRotationCurrent = Value
                            Dim iCurrent As Integer = 0
                            Dim strBits1 As String
                            Dim strBits() As Object
                            Dim strBits2() As Object

                            ' An empty current rotation falls back to the full rotation stored by
                            ' the sv_maprotation case. If that is empty too, Split returns a
                            ' single empty element and the check below skips the announcement.
                            If sNextMapRotationCurrent <> "" Then
                                strBits = Split(sNextMapRotationCurrent, "gametype")
                            Else
                                strBits = Split(sNextMapRotationFull, "gametype")
                            End If

                            ' Only element 1, the first entry after the split, is used for the
                            ' announcement; later entries are ignored here.
                            If strBits.Length > 1 Then
                                ' Removing ' map ' leaves the game type and map name separated by
                                ' single spaces. ' war map mp_crash ' becomes ' war mp_crash ',
                                ' which splits into an empty string, war, mp_crash and an empty
                                ' string. Index 1 is therefore the game type and index 2 the map
                                ' name, with the leading empty element coming from the space after
                                ' gametype. An entry with fewer parts makes index 2 out of range
                                ' and sends the line to errorHandler.
                                strBits1 = strBits(1).ToString.Replace(" map ", " ")
                                strBits2 = Split(strBits1, " ")
                                sNextMapGameType = strBits2(1)
                                sNextMapMapName = strBits2(2)

                                ' Both parts are converted for display before sending.
                                ' Get_Game_Type is called with False here, unlike the True used
                                ' for the g_gametype text box.
                                sNextMapGameType = Get_Game_Type(sNextMapGameType, False)
                                sNextMapMapName = Get_Map_Name(sNextMapMapName)

                                'Bug Fix 1.0.1-010
                                Call Socket_Send_Message("say NEXT MAP: " & sNextMapMapName & " (" & sNextMapGameType & ")")
                            End If

                        ' Score, time and other limits for each game mode (dm, dom, war, sd, sab,
                        ' koth) are plain text settings handled with the same fill, recolour and
                        ' Dc steps. None of them is checked as a number.
                        Case LCase("scr_dm_scorelimit")
                            frmRconMax.txtGameModeDmScoreLimit.Text = Value
                            frmRconMax.txtGameModeDmScoreLimit.BackColor = MyBackColour
                            Dc.GameTypeDmScoreLimit = False

                        Case LCase("scr_dm_timelimit")
                            frmRconMax.txtGameModeDmTimeLimit.Text = Value
                            frmRconMax.txtGameModeDmTimeLimit.BackColor = MyBackColour
                            Dc.GameTypeDmTimeLimit = False

                        Case LCase("scr_dom_scorelimit")
                            frmRconMax.txtGameModeDomScoreLimit.Text = Value
                            frmRconMax.txtGameModeDomScoreLimit.BackColor = MyBackColour
                            Dc.GameTypeDomScoreLimit = False

                        Case LCase("scr_dom_timelimit")
                            frmRconMax.txtGameModeDomTimeLimit.Text = Value
                            frmRconMax.txtGameModeDomTimeLimit.BackColor = MyBackColour
                            Dc.GameTypeDomTimeLimit = False

                        Case LCase("scr_war_scorelimit")
                            frmRconMax.txtGameModeWarScoreLimit.Text = Value
                            frmRconMax.txtGameModeWarScoreLimit.BackColor = MyBackColour
                            Dc.GameTypeWarScoreLimit = False

                        Case LCase("scr_war_timelimit")
                            frmRconMax.txtGameModeWarTimeLimit.Text = Value
                            frmRconMax.txtGameModeWarTimeLimit.BackColor = MyBackColour
                            Dc.GameTypeWarTimeLimit = False

                        Case LCase("scr_sd_scorelimit")
                            frmRconMax.txtGameModeSdScoreLimit.Text = Value
                            frmRconMax.txtGameModeSdScoreLimit.BackColor = MyBackColour
                            Dc.GameTypeSdScoreLimit = False

                        Case LCase("scr_sd_timelimit")
                            frmRconMax.txtGameModeSdTimeLimit.Text = Value
                            frmRconMax.txtGameModeSdTimeLimit.BackColor = MyBackColour
                            Dc.GameTypeSdTimeLimit = False

                        Case LCase("scr_sd_roundswitch")
                            frmRconMax.txtGameModeSdRoundSwitch.Text = Value
                            frmRconMax.txtGameModeSdRoundSwitch.BackColor = MyBackColour
                            Dc.GameTypeSdRoundSwitch = False

                        Case LCase("scr_sd_bombtimer")
                            frmRconMax.txtGameModeSdBombTimer.Text = Value
                            frmRconMax.txtGameModeSdBombTimer.BackColor = MyBackColour
                            Dc.GameTypeSdBombTimer = False

                        Case LCase("scr_sd_planttime")
                            frmRconMax.txtGameModeSdPlantTime.Text = Value
                            frmRconMax.txtGameModeSdPlantTime.BackColor = MyBackColour
                            Dc.GameTypeSdPlantTime = False

                        Case LCase("scr_sd_defusetime")
                            frmRconMax.txtGameModeSdDefuseTime.Text = Value
                            frmRconMax.txtGameModeSdDefuseTime.BackColor = MyBackColour
                            Dc.GameTypeSdDefuseTime = False

                        Case LCase("scr_sd_multibomb")
                            ' This is the only check box among the search-and-destroy settings. It
                            ' uses the same numeric zero-or-not test as the server check boxes.
                            If Value = 0 Then
                                frmRconMax.chkGameModeSdMultiBomb.Checked = False
                            Else
                                frmRconMax.chkGameModeSdMultiBomb.Checked = True
                            End If
                            Dc.GameTypeSdMultiBomb = False

                        Case LCase("scr_sab_scorelimit")
                            frmRconMax.txtGameModeSabScoreLimit.Text = Value
                            frmRconMax.txtGameModeSabScoreLimit.BackColor = MyBackColour
                            Dc.GameTypeSabScoreLimit = False

                        Case LCase("scr_sab_timelimit")
                            frmRconMax.txtGameModeSabTimeLimit.Text = Value
                            frmRconMax.txtGameModeSabTimeLimit.BackColor = MyBackColour
                            Dc.GameTypeSabTimeLimit = False

                        Case LCase("scr_sab_roundswitch")
                            frmRconMax.txtGameModeSabRoundSwitch.Text = Value
                            frmRconMax.txtGameModeSabRoundSwitch.BackColor = MyBackColour
                            Dc.GameTypeSabRoundSwitch = False

                        Case LCase("scr_sab_bombtimer")
                            frmRconMax.txtGameModeSabBombTimer.Text = Value
                            frmRconMax.txtGameModeSabBombTimer.BackColor = MyBackColour
                            Dc.GameTypeSabBombTimer = False

                        Case LCase("scr_sab_planttime")
                            frmRconMax.txtGameModeSabPlantTime.Text = Value
                            frmRconMax.txtGameModeSabPlantTime.BackColor = MyBackColour
                            Dc.GameTypeSabPlantTime = False

                        Case LCase("scr_sab_defusetime")
                            frmRconMax.txtGameModeSabDefuseTime.Text = Value
                            frmRconMax.txtGameModeSabDefuseTime.BackColor = MyBackColour
                            Dc.GameTypeSabDefuseTime = False

                        Case LCase("scr_sab_hotpotato")
                            frmRconMax.txtGameModeSabHotPotato.Text = Value
                            frmRconMax.txtGameModeSabHotPotato.BackColor = MyBackColour
                            Dc.GameTypeSabHotPotato = False

                        Case LCase("scr_koth_scorelimit")
                            frmRconMax.txtGameModeKothScoreLimit.Text = Value
                            frmRconMax.txtGameModeKothScoreLimit.BackColor = MyBackColour
                            Dc.GameTypeKothScoreLimit = False

                        Case LCase("scr_koth_timelimit")
                            frmRconMax.txtGameModeKothTimeLimit.Text = Value
                            frmRconMax.txtGameModeKothTimeLimit.BackColor = MyBackColour
                            Dc.GameTypeKothTimeLimit = False

                        Case LCase("koth_autodestroytime")
                            frmRconMax.txtGameModeKothAutoDestroyTime.Text = Value
                            frmRconMax.txtGameModeKothAutoDestroyTime.BackColor = MyBackColour
                            Dc.GameTypeKothAutoDestroyTime = False

                        Case LCase("koth_kothmode")

                            ' The combo box is set by position: 0 selects item 0, and any other
                            ' number selects item 1. The box therefore needs at least two items,
                            ' or the assignment raises an error that goes to errorHandler.
                            If Value = 0 Then
                                frmRconMax.cbGameTypeKothKothMode.SelectedIndex = 0
                            Else
                                frmRconMax.cbGameTypeKothKothMode.SelectedIndex = 1
                            End If
                            Dc.GameTypeKothKothMode = False

                        Case LCase("koth_spawntime")
                            frmRconMax.txtGameModeKothSpawnTime.Text = Value
                            frmRconMax.txtGameModeKothSpawnTime.BackColor = MyBackColour
                            Dc.GameTypeKothSpawnTime = False

                        ' The weapon, grenade, attachment, class-drop and perk permissions from
                        ' here on are check boxes. Each one follows the zero-or-not rule and is
                        ' paired with its own Dc member.
                        Case LCase("weap_allow_mp5")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsMP5.Checked = False
                            Else
                                frmRconMax.chkWeaponsMP5.Checked = True
                            End If
                            Dc.WeaponsMP5 = False

                        Case LCase("weap_allow_skorpion")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsSKORPION.Checked = False
                            Else
                                frmRconMax.chkWeaponsSKORPION.Checked = True
                            End If
                            Dc.WeaponsSKORPION = False

                        Case LCase("weap_allow_uzi")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsUZI.Checked = False
                            Else
                                frmRconMax.chkWeaponsUZI.Checked = True
                            End If
                            Dc.WeaponsUZI = False

                        Case LCase("weap_allow_ak74u")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsAK74U.Checked = False
                            Else
                                frmRconMax.chkWeaponsAK74U.Checked = True
                            End If
                            Dc.WeaponsAK74U = False

                        Case LCase("weap_allow_p90")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsP90.Checked = False
                            Else
                                frmRconMax.chkWeaponsP90.Checked = True
                            End If
                            Dc.WeaponsP90 = False

                        Case LCase("weap_allow_m16")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsM16.Checked = False
                            Else
                                frmRconMax.chkWeaponsM16.Checked = True
                            End If
                            Dc.WeaponsM16 = False

                        Case LCase("weap_allow_ak47")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsAK47.Checked = False
                            Else
                                frmRconMax.chkWeaponsAK47.Checked = True
                            End If
                            Dc.WeaponsAK47 = False

                        Case LCase("weap_allow_m4")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsM4.Checked = False
                            Else
                                frmRconMax.chkWeaponsM4.Checked = True
                            End If
                            Dc.WeaponsM4 = False

                        Case LCase("weap_allow_g3")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsG3.Checked = False
                            Else
                                frmRconMax.chkWeaponsG3.Checked = True
                            End If
                            Dc.WeaponsG3 = False

                        Case LCase("weap_allow_g36c")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsG36C.Checked = False
                            Else
                                frmRconMax.chkWeaponsG36C.Checked = True
                            End If
                            Dc.WeaponsG36C = False

                        Case LCase("weap_allow_m14")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsM14.Checked = False
                            Else
                                frmRconMax.chkWeaponsM14.Checked = True
                            End If
                            Dc.WeaponsM14 = False

                        Case LCase("weap_allow_mp44")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsMP44.Checked = False
                            Else
                                frmRconMax.chkWeaponsMP44.Checked = True
                            End If
                            Dc.WeaponsMP44 = False

                        Case LCase("weap_allow_m1014")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsM1014.Checked = False
                            Else
                                frmRconMax.chkWeaponsM1014.Checked = True
                            End If
                            Dc.WeaponsM1014 = False

                        Case LCase("weap_allow_winchester1200")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsWinchester1200.Checked = False
                            Else
                                frmRconMax.chkWeaponsWinchester1200.Checked = True
                            End If
                            Dc.WeaponsWINCHESTER1200 = False

                        Case LCase("weap_allow_saw")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsSAW.Checked = False
                            Else
                                frmRconMax.chkWeaponsSAW.Checked = True
                            End If
                            Dc.WeaponsSAW = False

                        Case LCase("weap_allow_rpd")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsRPD.Checked = False
                            Else
                                frmRconMax.chkWeaponsRPD.Checked = True
                            End If
                            Dc.WeaponsRPD = False

                        Case LCase("weap_allow_m60e4")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsM60E4.Checked = False
                            Else
                                frmRconMax.chkWeaponsM60E4.Checked = True
                            End If
                            Dc.WeaponsM60E4 = False

                        Case LCase("weap_allow_dragunov")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsDragunov.Checked = False
                            Else
                                frmRconMax.chkWeaponsDragunov.Checked = True
                            End If
                            Dc.WeaponsDRAGUNOV = False

                        Case LCase("weap_allow_m40a3")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsM40A3.Checked = False
                            Else
                                frmRconMax.chkWeaponsM40A3.Checked = True
                            End If
                            Dc.WeaponsM40A3 = False

                        Case LCase("weap_allow_barrett")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsBarrett.Checked = False
                            Else
                                frmRconMax.chkWeaponsBarrett.Checked = True
                            End If
                            Dc.WeaponsBARRETT = False

                        Case LCase("weap_allow_remington700")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsRemington700.Checked = False
                            Else
                                frmRconMax.chkWeaponsRemington700.Checked = True
                            End If
                            Dc.WeaponsREMINGTON700 = False

                        Case LCase("weap_allow_m21")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsM21.Checked = False
                            Else
                                frmRconMax.chkWeaponsM21.Checked = True
                            End If
                            Dc.WeaponsM21 = False

                        Case LCase("weap_allow_beretta")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsBeretta.Checked = False
                            Else
                                frmRconMax.chkWeaponsBeretta.Checked = True
                            End If
                            Dc.WeaponsBERETTA = False

                        Case LCase("weap_allow_colt45")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsColt45.Checked = False
                            Else
                                frmRconMax.chkWeaponsColt45.Checked = True
                            End If
                            Dc.WeaponsCOLT45 = False

                        Case LCase("weap_allow_usp")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsUSP.Checked = False
                            Else
                                frmRconMax.chkWeaponsUSP.Checked = True
                            End If
                            Dc.WeaponsUSP = False


                        Case LCase("weap_allow_deserteagle")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsDesertEagle.Checked = False
                            Else
                                frmRconMax.chkWeaponsDesertEagle.Checked = True
                            End If
                            Dc.WeaponsDESERTEAGLE = False

                        Case LCase("weap_allow_deserteaglegold")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsDesertEagleGold.Checked = False
                            Else
                                frmRconMax.chkWeaponsDesertEagleGold.Checked = True
                            End If
                            Dc.WeaponsDESERTEAGLEGOLD = False

                        Case LCase("weap_allow_frag_grenade")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsFrag.Checked = False
                            Else
                                frmRconMax.chkWeaponsFrag.Checked = True
                            End If
                            Dc.WeaponsFRAG = False

                        Case LCase("weap_allow_concussion_grenade")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsConcussion.Checked = False
                            Else
                                frmRconMax.chkWeaponsConcussion.Checked = True
                            End If
                            Dc.WeaponsCONCUSSION = False

                        Case LCase("weap_allow_flash_grenade")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsFlash.Checked = False
                            Else
                                frmRconMax.chkWeaponsFlash.Checked = True
                            End If
                            Dc.WeaponsFLASH = False

                        Case LCase("weap_allow_smoke_grenade")
                            If Value = 0 Then
                                frmRconMax.chkWeaponsSmoke.Checked = False
                            Else
                                frmRconMax.chkWeaponsSmoke.Checked = True
                            End If
                            Dc.WeaponsSMOKE = False

                        ' Respawn delays and life counts for each mode are more text settings of
                        ' the usual form.
                        Case LCase("scr_dm_playerrespawndelay")
                            frmRconMax.txtGameModeDmSpawnDelay.Text = Value
                            frmRconMax.txtGameModeDmSpawnDelay.BackColor = MyBackColour
                            Dc.GameTypeDmSpawnDelay = False

                        Case LCase("scr_dom_playerrespawndelay")
                            frmRconMax.txtGameModeDomSpawnDelay.Text = Value
                            frmRconMax.txtGameModeDomSpawnDelay.BackColor = MyBackColour
                            Dc.GameTypeDomSpawnDelay = False

                        Case LCase("scr_war_playerrespawndelay")
                            frmRconMax.txtGameModeWarSpawnDelay.Text = Value
                            frmRconMax.txtGameModeWarSpawnDelay.BackColor = MyBackColour
                            Dc.GameTypeWarSpawnDelay = False

                        Case LCase("scr_sab_playerrespawndelay")
                            frmRconMax.txtGameModeSabSpawnDelay.Text = Value
                            frmRconMax.txtGameModeSabSpawnDelay.BackColor = MyBackColour
                            Dc.GameTypeSabSpawnDelay = False

                        Case LCase("scr_sd_playerrespawndelay")
                            frmRconMax.txtGameModeSdSpawnDelay.Text = Value
                            frmRconMax.txtGameModeSdSpawnDelay.BackColor = MyBackColour
                            Dc.GameTypeSdSpawnDelay = False

                        Case LCase("scr_sd_numlives")
                            frmRconMax.txtGameModeSdNumberLives.Text = Value
                            frmRconMax.txtGameModeSdNumberLives.BackColor = MyBackColour
                            Dc.GameTypeSdNumberLives = False

                        Case LCase("koth_capturetime")
                            frmRconMax.txtGameModeKothCaptureTime.Text = Value
                            frmRconMax.txtGameModeKothCaptureTime.BackColor = MyBackColour
                            Dc.GameTypeKothCaptureTime = False

                        Case LCase("koth_destroytime")
                            frmRconMax.txtGameModeKothDestroyTime.Text = Value
                            frmRconMax.txtGameModeKothDestroyTime.BackColor = MyBackColour
                            Dc.GameTypeKothDestroyTime = False


                        Case LCase("koth_spawnDelay")
                            frmRconMax.txtGameModeKothSpawnDelay.Text = Value
                            frmRconMax.txtGameModeKothSpawnDelay.BackColor = MyBackColour
                            Dc.GameTypeKothSpawnDelay = False


                        Case LCase("koth_delayPlayer")
                            frmRconMax.txtGameModeKothDelayPlayer.Text = Value
                            frmRconMax.txtGameModeKothDelayPlayer.BackColor = MyBackColour
                            Dc.GameTypeKothDelayPlayer = False


                        Case LCase("attach_allow_smg_none")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsSMGNone.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSMGNone.Checked = True
                            End If
                            Dc.AttachmentsSMGNone = False

                        Case LCase("attach_allow_smg_reflex")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsSMGRedDot.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSMGRedDot.Checked = True
                            End If
                            Dc.AttachmentsSMGRedDot = False

                        Case LCase("attach_allow_smg_acog")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsSMGScope.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSMGScope.Checked = True
                            End If
                            Dc.AttachmentsSMGScope = False

                        Case LCase("attach_allow_smg_silencer")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsSMGSilencer.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSMGSilencer.Checked = True
                            End If
                            Dc.AttachmentsSMGSilencer = False

                        Case LCase("attach_allow_assault_none")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsAssaultNone.Checked = False
                            Else
                                frmRconMax.chkAttachmentsAssaultNone.Checked = True
                            End If
                            Dc.AttachmentsAssaultNone = False

                        Case LCase("attach_allow_assault_gl")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsAssaultLauncher.Checked = False
                            Else
                                frmRconMax.chkAttachmentsAssaultLauncher.Checked = True
                            End If
                            Dc.AttachmentsAssaultLauncher = False

                        Case LCase("attach_allow_assault_reflex")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsAssaultRedDot.Checked = False
                            Else
                                frmRconMax.chkAttachmentsAssaultRedDot.Checked = True
                            End If
                            Dc.AttachmentsAssaultRedDot = False

                        Case LCase("attach_allow_assault_silencer")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsAssaultSilencer.Checked = False
                            Else
                                frmRconMax.chkAttachmentsAssaultSilencer.Checked = True
                            End If
                            Dc.AttachmentsAssaultSilencer = False

                        Case LCase("attach_allow_assault_acog")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsAssaultScope.Checked = False
                            Else
                                frmRconMax.chkAttachmentsAssaultScope.Checked = True
                            End If
                            Dc.AttachmentsAssaultScope = False

                        Case LCase("attach_allow_shotgun_none")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsShotgunNone.Checked = False
                            Else
                                frmRconMax.chkAttachmentsShotgunNone.Checked = True
                            End If
                            Dc.AttachmentsShotgunNone = False

                        Case LCase("attach_allow_shotgun_reflex")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsShotgunRedDot.Checked = False
                            Else
                                frmRconMax.chkAttachmentsShotgunRedDot.Checked = True
                            End If
                            Dc.AttachmentsShotgunRedDot = False

                        Case LCase("attach_allow_shotgun_grip")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsShotgunGrip.Checked = False
                            Else
                                frmRconMax.chkAttachmentsShotgunGrip.Checked = True
                            End If
                            Dc.AttachmentsShotgunGrip = False

                        Case LCase("attach_allow_sniper_none")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsSniperNone.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSniperNone.Checked = True
                            End If
                            Dc.AttachmentsSniperNone = False

                        Case LCase("attach_allow_sniper_acog")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsSniperScope.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSniperScope.Checked = True
                            End If
                            Dc.AttachmentsSniperScope = False

                        Case LCase("attach_allow_pistol_none")
                            If Value = 0 Then
                                frmRconMax.chkattacmentsPistolNone.Checked = False
                            Else
                                frmRconMax.chkattacmentsPistolNone.Checked = True
                            End If
                            Dc.AttachmentsPistolNone = False

                        Case LCase("attach_allow_pistol_silencer")
                            If Value = 0 Then
                                frmRconMax.chkattacmentsPistolSilencer.Checked = False
                            Else
                                frmRconMax.chkattacmentsPistolSilencer.Checked = True
                            End If
                            Dc.AttachmentsPistolSilencer = False

                        Case LCase("attach_allow_lmg_none")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsLMGNone.Checked = False
                            Else
                                frmRconMax.chkAttachmentsLMGNone.Checked = True
                            End If
                            Dc.AttachmentsLMGNone = False

                        Case LCase("attach_allow_lmg_reflex")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsLMGRedDot.Checked = False
                            Else
                                frmRconMax.chkAttachmentsLMGRedDot.Checked = True
                            End If
                            Dc.AttachmentsLMGRedDot = False

                        Case LCase("attach_allow_lmg_grip")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsLMGGrip.Checked = False
                            Else
                                frmRconMax.chkAttachmentsLMGGrip.Checked = True
                            End If
                            Dc.AttachmentsLMGGrip = False

                        Case LCase("attach_allow_lmg_acog")
                            If Value = 0 Then
                                frmRconMax.chkAttachmentsLMGScope.Checked = False
                            Else
                                frmRconMax.chkAttachmentsLMGScope.Checked = True
                            End If
                            Dc.AttachmentsLMGScope = False

                        ' The five class limits are shown as text, with no numeric or range check.
                        Case LCase("class_assault_limit")
                            frmRconMax.txtClassLimitAssault.Text = Value
                            frmRconMax.txtClassLimitAssault.BackColor = MyBackColour
                            Dc.ClassLimitAssault = False

                        Case LCase("class_specops_limit")
                            frmRconMax.txtClassLimitSpecOps.Text = Value
                            frmRconMax.txtClassLimitSpecOps.BackColor = MyBackColour
                            Dc.ClassLimitSpecOps = False

                        Case LCase("class_heavygunner_limit")
                            frmRconMax.txtClassLimitHeavyGunner.Text = Value
                            frmRconMax.txtClassLimitHeavyGunner.BackColor = MyBackColour
                            Dc.ClassLimitHeavyGunner = False

                        Case LCase("class_demolitions_limit")
                            frmRconMax.txtClassLimitDemolitions.Text = Value
                            frmRconMax.txtClassLimitDemolitions.BackColor = MyBackColour
                            Dc.ClassLimitDemolitions = False

                        Case LCase("class_sniper_limit")
                            frmRconMax.txtClassLimitSniper.Text = Value
                            frmRconMax.txtClassLimitSniper.BackColor = MyBackColour
                            Dc.ClassLimitSniper = False

                        Case LCase("class_assault_allowdrop")
                            If Value = 0 Then
                                frmRconMax.chkClassDropWeaponAssault.Checked = False
                            Else
                                frmRconMax.chkClassDropWeaponAssault.Checked = True
                            End If
                            Dc.ClassDropWeaponAssault = False

                        Case LCase("class_specops_allowdrop")
                            If Value = 0 Then
                                frmRconMax.chkClassDropWeaponSpecOps.Checked = False
                            Else
                                frmRconMax.chkClassDropWeaponSpecOps.Checked = True
                            End If
                            Dc.ClassDropWeaponSpecOps = False

                        Case LCase("class_heavygunner_allowdrop")
                            If Value = 0 Then
                                frmRconMax.chkClassDropWeaponHeavyGunner.Checked = False
                            Else
                                frmRconMax.chkClassDropWeaponHeavyGunner.Checked = True
                            End If
                            Dc.ClassDropWeaponHeavyGunner = False

                        Case LCase("class_demolitions_allowdrop")
                            If Value = 0 Then
                                frmRconMax.chkClassDropWeaponDemolitions.Checked = False
                            Else
                                frmRconMax.chkClassDropWeaponDemolitions.Checked = True
                            End If
                            Dc.ClassDropWeaponDemolitions = False

                        Case LCase("class_sniper_allowdrop")
                            If Value = 0 Then
                                frmRconMax.chkClassDropWeaponSniper.Checked = False
                            Else
                                frmRconMax.chkClassDropWeaponSniper.Checked = True
                            End If
                            Dc.ClassDropWeaponSniper = False

                        Case LCase("perk_allow_specialty_parabolic")
                            If Value = 0 Then
                                frmRconMax.chkPerksParabolic.Checked = False
                            Else
                                frmRconMax.chkPerksParabolic.Checked = True
                            End If
                            Dc.PerksParabolic = False

                        Case LCase("perk_allow_specialty_armorvest")
                            If Value = 0 Then
                                frmRconMax.chkPerksArmorVest.Checked = False
                            Else
                                frmRconMax.chkPerksArmorVest.Checked = True
                            End If
                            Dc.PerksArmorVest = False

                        Case LCase("perk_allow_specialty_bulletaccuracy")
                            If Value = 0 Then
                                frmRconMax.chkPerksBulletAccuracy.Checked = False
                            Else
                                frmRconMax.chkPerksBulletAccuracy.Checked = True
                            End If
                            Dc.PerksBulletAccuracy = False

                        Case LCase("perk_allow_specialty_bulletdamage")
                            If Value = 0 Then
                                frmRconMax.chkPerksBulletDamage.Checked = False
                            Else
                                frmRconMax.chkPerksBulletDamage.Checked = True
                            End If
                            Dc.PerksBulletDamage = False

                        Case LCase("perk_allow_specialty_bulletpenetration")
                            If Value = 0 Then
                                frmRconMax.chkPerksBulletPenetration.Checked = False
                            Else
                                frmRconMax.chkPerksBulletPenetration.Checked = True
                            End If
                            Dc.PerksBulletPenetration = False

                        Case LCase("perk_allow_c4_mp")
                            If Value = 0 Then
                                frmRconMax.chkPerksC4.Checked = False
                            Else
                                frmRconMax.chkPerksC4.Checked = True
                            End If
                            Dc.PerksC4 = False

                        Case LCase("perk_allow_claymore_mp")
                            If Value = 0 Then
                                frmRconMax.chkPerksClaymore.Checked = False
                            Else
                                frmRconMax.chkPerksClaymore.Checked = True
                            End If
                            Dc.PerksClaymore = False

                        Case LCase("perk_allow_specialty_detectexplosive")
                            If Value = 0 Then
                                frmRconMax.chkPerksDetectExplosive.Checked = False
                            Else
                                frmRconMax.chkPerksDetectExplosive.Checked = True
                            End If
                            Dc.PerksDetectExplosive = False

                        Case LCase("perk_allow_specialty_explosivedamage")
                            If Value = 0 Then
                                frmRconMax.chkPerksExplosiveDamage.Checked = False
                            Else
                                frmRconMax.chkPerksExplosiveDamage.Checked = True
                            End If
                            Dc.PerksExplosiveDamage = False

                        Case LCase("perk_allow_specialty_extraammo")
                            If Value = 0 Then
                                frmRconMax.chkPerksExtraAmmo.Checked = False
                            Else
                                frmRconMax.chkPerksExtraAmmo.Checked = True
                            End If
                            Dc.PerksExtraAmmo = False

                        Case LCase("perk_allow_specialty_fastreload")
                            If Value = 0 Then
                                frmRconMax.chkPerksFastReload.Checked = False
                            Else
                                frmRconMax.chkPerksFastReload.Checked = True
                            End If
                            Dc.PerksFastReload = False

                        Case LCase("perk_allow_specialty_fraggrenade")
                            If Value = 0 Then
                                frmRconMax.chkPerksFragGrenade.Checked = False
                            Else
                                frmRconMax.chkPerksFragGrenade.Checked = True
                            End If
                            Dc.PerksFragGrenade = False

                        Case LCase("perk_allow_specialty_gpsjammer")
                            If Value = 0 Then

                                frmRconMax.chkPerksGpsJammer.Checked = False
                            Else
                                frmRconMax.chkPerksGpsJammer.Checked = True
                            End If
                            Dc.PerksGpsJammer = False

                        Case LCase("perk_allow_specialty_grenadepulldeath")
                            If Value = 0 Then
                                frmRconMax.chkPerksGrenadePullDeath.Checked = False
                            Else
                                frmRconMax.chkPerksGrenadePullDeath.Checked = True
                            End If
                            Dc.PerksGrenadePullDeath = False

                        Case LCase("perk_allow_specialty_holdbreath")
                            If Value = 0 Then
                                frmRconMax.chkPerksHoldBreath.Checked = False
                            Else
                                frmRconMax.chkPerksHoldBreath.Checked = True
                            End If
                            Dc.PerksHoldBreath = False

                        Case LCase("perk_allow_specialty_longersprint")
                            If Value = 0 Then
                                frmRconMax.chkPerksLongerSprint.Checked = False
                            Else
                                frmRconMax.chkPerksLongerSprint.Checked = True
                            End If
                            Dc.PerksLongerSprint = False

                        Case LCase("perk_allow_specialty_pistoldeath")
                            If Value = 0 Then
                                frmRconMax.chkPerksPistolDeath.Checked = False
                            Else
                                frmRconMax.chkPerksPistolDeath.Checked = True
                            End If
                            Dc.PerksPistolDeath = False


                        Case LCase("perk_allow_specialty_quieter")
                            If Value = 0 Then
                                frmRconMax.chkPerksQuieter.Checked = False
                            Else
                                frmRconMax.chkPerksQuieter.Checked = True
                            End If
                            Dc.PerksQuieter = False

                        Case LCase("perk_allow_specialty_specialgrenade")
                            If Value = 0 Then
                                frmRconMax.chkPerksSpecialGrenade.Checked = False
                            Else
                                frmRconMax.chkPerksSpecialGrenade.Checked = True
                            End If
                            Dc.PerksSpecialGrenade = False

                        Case LCase("perk_allow_rpg_mp")
                            If Value = 0 Then
                                frmRconMax.chkPerksRpg.Checked = False
                            Else
                                frmRconMax.chkPerksRpg.Checked = True
                            End If
                            Dc.PerksRpg = False

                        Case LCase("perk_allow_specialty_rof")
                            If Value = 0 Then
                                frmRconMax.chkPerksRof.Checked = False
                            Else
                                frmRconMax.chkPerksRof.Checked = True
                            End If
                            Dc.PerksRof = False

                        Case LCase("g_gravity")
                            frmRconMax.txtServerOtherGravity.Text = Value
                            frmRconMax.txtServerOtherGravity.BackColor = MyBackColour
                            Dc.ClassLimitSniper = False

                            'the follwing row attends to the class definations


                        Case LCase("class_specops_primary")
                            ' Loadout cases replace Value with the name that Weapon_Name_Prim
                            ' returns for the class key and raw value, then show that name in the
                            ' combo box. Because Value is overwritten, an error report for the
                            ' line would show the converted name.
                            Value = Weapon_Name_Prim("specops", Value)
                            frmRconMax.cmbLoSpecOpsPrim.Text = Value

                        Case LCase("class_specops_primary_attachment")
                            Value = Weapon_Name_Prim_Attach("specops", Value)
                            frmRconMax.cmbLoSpecOpsPrimAttach.Text = Value


                        Case LCase("class_specops_secondary")
                            ' Weapon_Name_Sec is called with the value alone, without a class key.
                            Value = Weapon_Name_Sec(Value)
                            frmRconMax.cmbLoSpecOpsSec.Text = Value

                            ' Both branches reset the attachment box to None and differ only in
                            ' whether it stays enabled. The test uses the converted display name,
                            ' so it relies on Weapon_Name_Sec returning exactly Desert Eagle or
                            ' Golden Desert Eagle. A later secondary_attachment line for the class
                            ' still overwrites the None text, even while the box is disabled.
                            If frmRconMax.cmbLoSpecOpsSec.Text = "Desert Eagle" Or frmRconMax.cmbLoSpecOpsSec.Text = "Golden Desert Eagle" Then
                                frmRconMax.cmbLoSpecOpsSecAttch.Text = "None"
                                frmRconMax.cmbLoSpecOpsSecAttch.Enabled = False
                            Else
                                frmRconMax.cmbLoSpecOpsSecAttch.Text = "None"
                                frmRconMax.cmbLoSpecOpsSecAttch.Enabled = True

                            End If

                        Case LCase("class_specops_secondary_attachment")
                            Value = Weapon_Name_Sec_Attach(Value)
                            frmRconMax.cmbLoSpecOpsSecAttch.Text = Value

                        Case LCase("class_specops_perk1")
                            ' Perk_Name receives the slot key perk1, perk2 or perk3 that matches
                            ' the setting name, plus the raw value.
                            Value = Perk_Name("perk1", Value)
                            frmRconMax.cmbLoSpecOpsPerk1.Text = Value

                        Case LCase("class_specops_perk2")
                            Value = Perk_Name("perk2", Value)
                            frmRconMax.cmbLoSpecOpsPerk2.Text = Value

                        Case LCase("class_specops_perk3")
                            Value = Perk_Name("perk3", Value)
                            frmRconMax.cmbLoSpecOpsPerk3.Text = Value


                        Case LCase("class_assault_primary")
                            Value = Weapon_Name_Prim("assault", Value)
                            frmRconMax.cmbLoAssaultPrim.Text = Value

                        Case LCase("class_assault_primary_attachment")
                            Value = Weapon_Name_Prim_Attach("assault", Value)
                            frmRconMax.cmbLoAssaultPrimAttach.Text = Value

                            ' The display name Launcher locks perk 1: the box moves to its last
                            ' item and is disabled. Any other attachment re-enables the box and
                            ' moves it to item 0, which discards a value shown by an earlier
                            ' class_assault_perk1 line. The final state therefore depends on which
                            ' of the two lines arrives last. On an empty box, the last-item step
                            ' gives -1, which clears the selection, while index 0 raises an error.
                            If frmRconMax.cmbLoAssaultPrimAttach.Text = "Launcher" Then
                                'pick the last item in the box (this is 'NONE')
                                frmRconMax.cmbLoAssaultPerk1.SelectedIndex = frmRconMax.cmbLoAssaultPerk1.Items.Count - 1
                                frmRconMax.cmbLoAssaultPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoAssaultPerk1.Enabled = True
                                frmRconMax.cmbLoAssaultPerk1.SelectedIndex = 0

                            End If


                        Case LCase("class_assault_secondary")
                            Value = Weapon_Name_Sec(Value)
                            frmRconMax.cmbLoAssaultSec.Text = Value

                            If frmRconMax.cmbLoAssaultSec.Text = "Desert Eagle" Or frmRconMax.cmbLoAssaultSec.Text = "Golden Desert Eagle" Then
                                frmRconMax.cmbLoAssaultSecAttch.Text = "None"
                                frmRconMax.cmbLoAssaultSecAttch.Enabled = False
                            Else
                                frmRconMax.cmbLoAssaultSecAttch.Text = "None"
                                frmRconMax.cmbLoAssaultSecAttch.Enabled = True

                            End If
                        Case LCase("class_assault_secondary_attachment")
                            Value = Weapon_Name_Sec_Attach(Value)
                            frmRconMax.cmbLoAssaultSecAttch.Text = Value

                        Case LCase("class_assault_perk1")
                            Value = Perk_Name("perk1", Value)
                            ' Perk_Name returning <Attachment> disables the perk 1 box, the same
                            ' lock as above, and the converted text is shown either way. Only the
                            ' assault, demolitions and heavy gunner classes have this lock; the
                            ' specops and sniper perk 1 boxes are never disabled here.
                            If Value = "<Attachment>" Then
                                frmRconMax.cmbLoAssaultPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoAssaultPerk1.Enabled = True
                            End If
                            frmRconMax.cmbLoAssaultPerk1.Text = Value

                        Case LCase("class_assault_perk2")
                            Value = Perk_Name("perk2", Value)
                            frmRconMax.cmbLoAssaultPerk2.Text = Value


                        Case LCase("class_assault_perk3")
                            Value = Perk_Name("perk3", Value)

                            frmRconMax.cmbLoAssaultPerk3.Text = Value


                        Case LCase("class_demolitions_primary")
                            Value = Weapon_Name_Prim("demolitions", Value)
                            frmRconMax.cmbLoDemolitionsPrim.Text = Value

                        Case LCase("class_demolitions_primary_attachment")
                            Value = Weapon_Name_Prim_Attach("demolitions", Value)
                            frmRconMax.cmbLoDemolitionsPrimAttach.Text = Value

                            ' For demolitions, the lock is triggered by the display name Grip
                            ' rather than Launcher. Otherwise it behaves like the assault case,
                            ' including the reset to item 0.
                            If frmRconMax.cmbLoDemolitionsPrimAttach.Text = "Grip" Then
                                'pick the last item in the box (this is 'NONE')
                                frmRconMax.cmbLoDemolitionsPerk1.SelectedIndex = frmRconMax.cmbLoDemolitionsPerk1.Items.Count - 1
                                frmRconMax.cmbLoDemolitionsPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoDemolitionsPerk1.Enabled = True
                                frmRconMax.cmbLoDemolitionsPerk1.SelectedIndex = 0

                            End If


                        Case LCase("class_demolitions_secondary")
                            Value = Weapon_Name_Sec(Value)
                            frmRconMax.cmbLoDemolitionsSec.Text = Value
                            If frmRconMax.cmbLoDemolitionsSec.Text = "Desert Eagle" Or frmRconMax.cmbLoDemolitionsSec.Text = "Golden Desert Eagle" Then
                                frmRconMax.cmbLoDemolitionsSecAttch.Text = "None"
                                frmRconMax.cmbLoDemolitionsSecAttch.Enabled = False
                            Else
                                frmRconMax.cmbLoDemolitionsSecAttch.Text = "None"
                                frmRconMax.cmbLoDemolitionsSecAttch.Enabled = True

                            End If

                        Case LCase("class_demolitions_secondary_attachment")
                            Value = Weapon_Name_Sec_Attach(Value)
                            frmRconMax.cmbLoDemolitionsSecAttch.Text = Value

                        Case LCase("class_demolitions_perk1")
                            Value = Perk_Name("perk1", Value)
                            If Value = "<Attachment>" Then
                                frmRconMax.cmbLoDemolitionsPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoDemolitionsPerk1.Enabled = True
                            End If
                            frmRconMax.cmbLoDemolitionsPerk1.Text = Value

                        Case LCase("class_demolitions_perk2")
                            Value = Perk_Name("perk2", Value)
                            frmRconMax.cmbLoDemolitionsPerk2.Text = Value


                        Case LCase("class_demolitions_perk3")
                            Value = Perk_Name("perk3", Value)

                            frmRconMax.cmbLoDemolitionsPerk3.Text = Value

                        Case LCase("class_sniper_primary")
                            Value = Weapon_Name_Prim("sniper", Value)
                            frmRconMax.cmbLoSniperPrim.Text = Value

                        Case LCase("class_sniper_primary_attachment")
                            Value = Weapon_Name_Prim_Attach("sniper", Value)
                            ' The sniper and specops primary attachments change only their own
                            ' box, and neither one locks perk 1.
                            frmRconMax.cmbLoSniperPrimAttach.Text = Value


                        Case LCase("class_sniper_secondary")
                            Value = Weapon_Name_Sec(Value)
                            frmRconMax.cmbLoSniperSec.Text = Value
                            If frmRconMax.cmbLoSniperSec.Text = "Desert Eagle" Or frmRconMax.cmbLoSniperSec.Text = "Golden Desert Eagle" Then
                                frmRconMax.cmbLoSniperSecAttch.Text = "None"
                                frmRconMax.cmbLoSniperSecAttch.Enabled = False
                            Else
                                frmRconMax.cmbLoSniperSecAttch.Text = "None"
                                frmRconMax.cmbLoSniperSecAttch.Enabled = True

                            End If

                        Case LCase("class_sniper_secondary_attachment")
                            Value = Weapon_Name_Sec_Attach(Value)
                            frmRconMax.cmbLoSniperSecAttch.Text = Value

                        Case LCase("class_sniper_perk1")
                            Value = Perk_Name("perk1", Value)
                            frmRconMax.cmbLoSniperPerk1.Text = Value

                        Case LCase("class_sniper_perk2")
                            Value = Perk_Name("perk2", Value)
                            frmRconMax.cmbLoSniperPerk2.Text = Value


                        Case LCase("class_sniper_perk3")
                            Value = Perk_Name("perk3", Value)

                            frmRconMax.cmbLoSniperPerk3.Text = Value

                        Case LCase("class_heavygunner_primary")
                            Value = Weapon_Name_Prim("heavygunner", Value)
                            frmRconMax.cmbLoHeavyGunnerPrim.Text = Value

                        Case LCase("class_heavygunner_primary_attachment")
                            Value = Weapon_Name_Prim_Attach("heavygunner", Value)
                            frmRconMax.cmbLoHeavyGunnerPrimAttach.Text = Value

                            ' Heavy gunner uses the same Grip trigger as demolitions.
                            If frmRconMax.cmbLoHeavyGunnerPrimAttach.Text = "Grip" Then
                                'pick the last item in the box (this is 'NONE')
                                frmRconMax.cmbLoHeavyGunnerPerk1.SelectedIndex = frmRconMax.cmbLoHeavyGunnerPerk1.Items.Count - 1
                                frmRconMax.cmbLoHeavyGunnerPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoHeavyGunnerPerk1.Enabled = True
                                frmRconMax.cmbLoHeavyGunnerPerk1.SelectedIndex = 0

                            End If


                        Case LCase("class_heavygunner_secondary")
                            Value = Weapon_Name_Sec(Value)
                            frmRconMax.cmbLoHeavyGunnerSec.Text = Value
                            If frmRconMax.cmbLoHeavyGunnerSec.Text = "Desert Eagle" Or frmRconMax.cmbLoHeavyGunnerSec.Text = "Golden Desert Eagle" Then
                                frmRconMax.cmbLoHeavyGunnerSecAttch.Text = "None"
                                frmRconMax.cmbLoHeavyGunnerSecAttch.Enabled = False
                            Else
                                frmRconMax.cmbLoHeavyGunnerSecAttch.Text = "None"
                                frmRconMax.cmbLoHeavyGunnerSecAttch.Enabled = True

                            End If

                        Case LCase("class_heavygunner_secondary_attachment")
                            Value = Weapon_Name_Sec_Attach(Value)
                            frmRconMax.cmbLoHeavyGunnerSecAttch.Text = Value

                        Case LCase("class_heavygunner_perk1")
                            Value = Perk_Name("perk1", Value)
                            If Value = "<Attachment>" Then
                                frmRconMax.cmbLoHeavyGunnerPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoHeavyGunnerPerk1.Enabled = True
                            End If
                            frmRconMax.cmbLoHeavyGunnerPerk1.Text = Value


                        Case LCase("class_heavygunner_perk2")
                            Value = Perk_Name("perk2", Value)
                            frmRconMax.cmbLoHeavyGunnerPerk2.Text = Value

                        Case LCase("class_heavygunner_perk3")
                            Value = Perk_Name("perk3", Value)
                            frmRconMax.cmbLoHeavyGunnerPerk3.Text = Value


                        Case LCase("no")
                            ' Unban replies are shown on frmUnbanPlayer. The first word was split
                            ' off as Item, so a line like No banned user has name X arrives here
                            ' with Value set to banned user has name X. The 20-character prefix
                            ' test puts the word No back in front. Other lines starting with No
                            ' are shown without it.
                            If Left(Value, 20) = "banned user has name" Then
                                frmUnbanPlayer.txtResult.Text = "No " & Value
                            Else
                                frmUnbanPlayer.txtResult.Text = Value
                            End If

                        Case LCase("unbanned")
                            ' The leading word was removed as Item, so it is added back, with the
                            ' capitalisation written here rather than as received.
                            frmUnbanPlayer.txtResult.Text = "UnBanned " & Value

                        Case LCase("unbanuser")
                            ' Both branches show Value unchanged, so an empty value clears the
                            ' result box.
                            If Value = "" Then
                                frmUnbanPlayer.txtResult.Text = Value
                            Else
                                frmUnbanPlayer.txtResult.Text = Value
                            End If

                        ' Round limits, life counts and wave respawn delays for each mode follow
                        ' the usual text-setting pattern.
                        Case LCase("scr_war_roundlimit")
                            frmRconMax.txtGameModeWarRoundLimit.Text = Value
                            frmRconMax.txtGameModeWarRoundLimit.BackColor = MyBackColour
                            Dc.GameTypeWarRoundLimit = False

                        Case LCase("scr_war_numlives")
                            frmRconMax.txtGameModeWarNumberLives.Text = Value
                            frmRconMax.txtGameModeWarNumberLives.BackColor = MyBackColour
                            Dc.GameTypeWarNumberLives = False

                        Case LCase("scr_war_waverespawndelay")
                            frmRconMax.txtGameModeWarWaveRespawnDelay.Text = Value
                            frmRconMax.txtGameModeWarWaveRespawnDelay.BackColor = MyBackColour
                            Dc.GameTypeWarWaveReSpawnDelay = False

                        Case LCase("scr_dm_roundlimit")
                            frmRconMax.txtGameModeDmRoundLimit.Text = Value
                            frmRconMax.txtGameModeDmRoundLimit.BackColor = MyBackColour
                            Dc.GameTypeDmRoundLimit = False

                        Case LCase("scr_dm_numlives")
                            frmRconMax.txtGameModeDmNumberLives.Text = Value
                            frmRconMax.txtGameModeDmNumberLives.BackColor = MyBackColour
                            Dc.GameTypeDmNumberLives = False

                        Case LCase("scr_dm_waverespawndelay")
                            frmRconMax.txtGameModeDmWaveRespawnDelay.Text = Value
                            frmRconMax.txtGameModeDmWaveRespawnDelay.BackColor = MyBackColour
                            Dc.GameTypeDmWaveReSpawnDelay = False

                        Case LCase("scr_dom_roundlimit")
                            frmRconMax.txtGameModeDomRoundLimit.Text = Value
                            frmRconMax.txtGameModeDomRoundLimit.BackColor = MyBackColour
                            Dc.GameTypeDomRoundLimit = False

                        Case LCase("scr_dom_numlives")
                            frmRconMax.txtGameModeDomNumberLives.Text = Value
                            frmRconMax.txtGameModeDomNumberLives.BackColor = MyBackColour
                            Dc.GameTypeDomNumberLives = False

                        Case LCase("scr_dom_waverespawndelay")
                            frmRconMax.txtGameModeDomWaveRespawnDelay.Text = Value
                            frmRconMax.txtGameModeDomWaveRespawnDelay.BackColor = MyBackColour
                            Dc.GameTypeDomWaveReSpawnDelay = False

                        Case LCase("scr_sd_roundlimit")
                            frmRconMax.txtGameModeSdRoundLimit.Text = Value
                            frmRconMax.txtGameModeSdRoundLimit.BackColor = MyBackColour
                            Dc.GameTypeSdNumberLives = False

                        Case LCase("scr_sd_waverespawndelay")
                            frmRconMax.txtGameModeSdWaveRespawnDelay.Text = Value
                            frmRconMax.txtGameModeSdWaveRespawnDelay.BackColor = MyBackColour
                            Dc.GameTypeSdWaveReSpawnDelay = False

                        Case LCase("scr_sab_roundlimit")
                            frmRconMax.txtGameModeSabRoundLimit.Text = Value
                            frmRconMax.txtGameModeSabRoundLimit.BackColor = MyBackColour
                            Dc.GameTypeSabRoundLimit = False

                        Case LCase("scr_sab_numlives")
                            frmRconMax.txtGameModeSabNumberLives.Text = Value
                            frmRconMax.txtGameModeSabNumberLives.BackColor = MyBackColour
                            Dc.GameTypeSabNumberLives = False

                        Case LCase("scr_sab_waverespawndelay")
                            frmRconMax.txtGameModeSabWaveRespawnDelay.Text = Value
                            frmRconMax.txtGameModeSabWaveRespawnDelay.BackColor = MyBackColour
                            Dc.GameTypeSabWaveReSpawnDelay = False


                        Case LCase("scr_koth_playerrespawndelay")
                            frmRconMax.txtGameModeKothPlayerRespawnDelay.Text = Value
                            frmRconMax.txtGameModeKothPlayerRespawnDelay.BackColor = MyBackColour
                            Dc.GameTypeKothPlayerRespawnDelay = False

                        Case LCase("scr_koth_waverespawndelay")
                            frmRconMax.txtGameModeKothWaveRespawnDelay.Text = Value
                            frmRconMax.txtGameModeKothWaveRespawnDelay.BackColor = MyBackColour
                            Dc.GameTypeKothWaveRespawnDelay = False

                        Case LCase("scr_koth_roundlimit")
                            frmRconMax.txtGameModeKothRoundLimit.Text = Value
                            frmRconMax.txtGameModeKothRoundLimit.BackColor = MyBackColour
                            Dc.GameTypeKothRoundLimit = False

                        Case LCase("scr_koth_roundswitch")
                            frmRconMax.txtGameModeKothRoundSwitch.Text = Value
                            frmRconMax.txtGameModeKothRoundSwitch.BackColor = MyBackColour
                            Dc.GameTypeKothRoundSwitch = False

                        Case LCase("scr_koth_numlives")
                            frmRconMax.txtGameModeKothNumberLives.Text = Value
                            frmRconMax.txtGameModeKothNumberLives.BackColor = MyBackColour
                            Dc.GameTypeKothNumberLives = False


                        ' The helicopter settings are two text boxes, then a combo box that is set
                        ' by text without a background reset.
                        Case LCase("scr_heli_turretclipsize")
                            frmRconMax.txtHeliTurretSize.Text = Value
                            frmRconMax.txtHeliTurretSize.BackColor = MyBackColour
                            Dc.HeliTurretSize = False

                        Case LCase("scr_heli_maxhealth")
                            frmRconMax.txtHeliMaxHealth.Text = Value
                            frmRconMax.txtHeliMaxHealth.BackColor = MyBackColour
                            Dc.HeliMaxHealth = False


                        Case LCase("scr_heli_target_recognition")
                            frmRconMax.cmbHeliTargetRecognition.Text = Value
                            Dc.HeliTargetRecognition = False



                        ' Matched against the lower-cased first word of a line that contains
                        ' g_rconmax. Together with the flag reset at the top of Case Else, it
                        ' prepares a fresh player block. bPlayerFirstNewRow makes the next stored
                        ' row go into the current last slot instead of growing the array.
                        Case "g_rconmax"

                            'This command signals the start of a n+multi-line response from the RconMax(mw) mod

                            bPlayerDataReadyToProcess = True
                            bPlayerDataFound = False
                            bPlayerFirstNewRow = True


                        Case LCase("num")
                            'we must be processing player data, start a new array

                            ReDim RawPlayerArray(0)
                            ' After a num line, RawPlayerArray holds a single slot, and the
                            ' following lines are stored as player rows until the next line
                            ' containing g_rconmax. The num line itself is not stored. The
                            ' first-row flag is not set here: if no g_rconmax was seen since the
                            ' last stored row, the first row goes into slot 1 and slot 0 stays
                            ' empty.
                            bPlayerDataFound = True

                    End Select

                    ' Setting lines jump straight to TheEnd, so they are never also stored in
                    ' RawPlayerArray.
                    GoTo TheEnd

                    'check here to see if we are processing player data

TestForPlayerData:
                    ' Inside a player block, lines starting with three dashes are dropped without
                    ' being stored.
                    If Left(RawData, 3) = "---" Then
                        GoTo TheEnd
                    End If

                    'Carriage Return Line Feed marks the end of a block of data being returned from RconMax(MW)
                    If Trim(RawData) = "" Then
                        ' Blank lines are dropped too, and since RawData was trimmed when read,
                        ' this covers lines of only spaces. They do not clear bPlayerDataFound;
                        ' only a line containing g_rconmax does.
                        GoTo TheEnd
                    End If

                    'process the players data send from the Server_Send_Player_Data in the RconMax(mw) rcon mod
                    If bPlayerFirstNewRow Then
                        ' For example, after g_rconmax and then num, three player lines are stored
                        ' like this. The first goes into slot 0, because this branch only clears
                        ' the flag. ReDim Preserve then grows the upper bound to 1 and then 2 for
                        ' the next two lines, each written to the new last slot, so rows keep
                        ' their arrival order.
                        bPlayerFirstNewRow = False
                    Else
                        'This should be the 2nd User line on
                        ReDim Preserve RawPlayerArray(RawPlayerArray.GetUpperBound(0) + 1)
                    End If

                    'Add the data to the array
                    RawPlayerArray(RawPlayerArray.GetUpperBound(0)) = RawData

TheEnd:
                    ' This is the single removal point for every Case Else line, whether it was
                    ' parsed as a setting, stored as a player row or skipped.
                    frmRconMax.lstMessageQ.Items.RemoveAt(0)

            End Select

        Loop


        ' Keeps normal completion from running on into the error handler below.
        Exit Sub


errorHandler:

        Dim intError As Integer = Err.Number

        ' The report shows the state at the moment of failure. RawData may already be cut down to
        ' its value part, and Item and Value may still hold an earlier line's contents if the
        ' failure came before they were assigned.
        msg = "Error No " & Err.Number & vbCrLf
        msg = msg & "Error Description: " & Err.Description & vbCrLf
        msg = msg & "Module Name: " & func & vbCrLf
        msg = msg & "Data Row: " & RawData & vbCrLf
        msg = msg & "Data Type: " & Item & vbCrLf
        msg = msg & "Data Value: " & Value

        ' The dialog is modal, and because the routine ends after handling one error, each call
        ' shows at most one such dialog.
        MsgBox(msg, MsgBoxStyle.Exclamation, "RconMax(MW) - " & func)

        Err.Clear()
        ' The failing line is removed so the next call does not stop on it again, and the Sub then
        ' ends. Any lines still queued wait for the next call to Process_Rx_Data.
        frmRconMax.lstMessageQ.Items.RemoveAt(0)
    End Sub





End Module
