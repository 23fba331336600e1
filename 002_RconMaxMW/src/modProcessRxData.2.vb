''' <summary>
''' Drains the rcon reply lines held in frmRconMax.lstMessageQ, one line per pass, and turns each
''' into state on the forms. Fixed status lines set or clear the connection state. Other lines are
''' split into a lower-cased setting name and a value, and a large Select routes that pair to the
''' matching control on frmRconMax or to frmUnbanPlayer. Rows of a player table are copied raw into
''' RawPlayerArray. Module-level variables such as iAmConnected, bPlayerDataFound,
''' bPlayerFirstNewRow and the per-field b flags carry state across lines and across calls, and an
''' exception shows a message box, drops the line at the head and ends the call.
''' </summary>
Module modProcessRxData


    ''' <summary>
    ''' Writes straight to controls on frmRconMax and frmUnbanPlayer, so it has to run on the thread
    ''' that owns those controls. It may be called any number of times: whatever is still queued
    ''' when a call ends is picked up by the next call. Collecting a player table can span several
    ''' calls, because bPlayerDataFound and bPlayerFirstNewRow live outside this procedure and keep
    ''' their values between calls.
    ''' </summary>
    Public Sub Process_Rx_Data()
        Dim L As Integer
        Dim P As Integer
        Dim P2 As Integer
        ' Ucmd and Uval are declared once for the whole call, not once per line, so the split of
        ' each line overwrites them instead of starting from empty strings.
        Dim Ucmd As String
        Dim Uval As String
        Dim MapRow As String

        ' Each pass starts with the full raw line from the head of the queue in this variable, and
        ' the split then cuts it down in place, step by step, until only the value is left. The
        ' player-row path stores the line before any cutting happens.
        Dim Punkbuster_ServerAdmin_Player_Info As String
        ' Used only in the mapname case, as a found flag for the first list search, so the
        ' fallback search for an Unknow Map row can be skipped.
        Dim Send_Reply As Boolean

        ' The handler is reached from deep inside the Select and never resumes. A line that fails
        ' part way through therefore keeps only the control writes made before the failing
        ' statement.
        On Error GoTo errorHandler

        Ucmd = ""
        Uval = ""
        Punkbuster_ServerAdmin_Player_Info = ""

        ' P is reused for every InStr position during the split, so each use below reads only the
        ' value that was set just before it.
        L = 0
        P = 0
        P2 = 0



        ' Each pass must take exactly one item off the head of lstMessageQ. The first two cases
        ' remove it themselves, and every Case Else path ends at Next_Queue_Item, so the loop
        ' always shrinks. A path that skipped the removal would spin on the same item forever. If
        ' handling an item throws, errorHandler removes it, so the next call does not meet it again.
        While frmRconMax.lstMessageQ.Items.Count > 0
            ' The line is read afresh with ToString on every pass instead of being cached, because
            ' the head of the list changes after every RemoveAt(0).
            Punkbuster_ServerAdmin_Player_Info = frmRconMax.lstMessageQ.Items(0).ToString
            ' Only this outer test trims the line. The Case Else work below sees the untrimmed
            ' line, so leading spaces matter when the split looks for the first space.
            Select Case Trim(Punkbuster_ServerAdmin_Player_Info)
                ' Any of these five literal lines is taken to mean that the server accepted the
                ' password. Each is matched against the whole trimmed line, so a line that carries
                ' any extra text falls through to Case Else and is parsed as a setting.
                Case "ÿÿÿÿprint", "Server info settings:", "Domain is any text", "g_gametype will be changed upon restarting.", "sv_maxclients will be changed upon restarting."
                    ' bShowBallonTip is raised only on the step from not connected to connected. A
                    ' stream of these lines during one session therefore asks for a tip once, not
                    ' once per line.
                    If Not iAmConnected = 1 Then
                        bShowBallonTip = True
                    End If
                    iAmConnected = 1
                    frmRconMax.lstMessageQ.Items.RemoveAt(0)
                ' Counts bad-password replies. The counter is never reset in this procedure, so
                ' only the first reply in a run reaches the message box below.
                Case "Invalid password."
                    iInvalidPassword += 1
                    frmRconMax.lstMessageQ.Items.RemoveAt(0)

                    ' Marks the link as down and asks for a tip even when it was already down. The
                    ' connect case, by contrast, only asks for a tip when the state changes.
                    iAmConnected = 0
                    bShowBallonTip = True

                    ' A burst of rejected commands produces only one dialog. For example, three
                    ' replies in a row raise the counter to 1, 2 and 3, and the box appears only
                    ' on the first of them.
                    If iInvalidPassword = 1 Then
                        MsgBox("Invalid Rcon password.", MsgBoxStyle.Exclamation, "RconMax(MW)")
                    End If
                    ' Leaves the outer Select and goes straight back to the While test. The head
                    ' was already removed above, so Next_Queue_Item must not run for this line.
                    Exit Select

                Case Else

                    ' The binary test means only the exact lower-case text g_rconmax counts. A
                    ' line containing it ends player-row collection and is then parsed as a
                    ' setting. Any other line that arrives while bPlayerDataFound is set skips the
                    ' split entirely.
                    If InStr(Punkbuster_ServerAdmin_Player_Info, "g_rconmax", CompareMethod.Binary) = 0 Then
                        If bPlayerDataFound Then
                            ' Jumps with the raw, untrimmed line to Read_Player_Info. That label
                            ' sits after the settings Select, and GoTo Next_Queue_Item jumps over
                            ' it, so an ordinary setting line never falls into it.
                            GoTo Read_Player_Info
                        End If
                    Else
                        bPlayerDataFound = False
                    End If

                    ' The first space separates the name from the value. A line with no space
                    ' takes the Else branch further down. A leading space makes P equal 1 and the
                    ' name empty, and an empty name matches no case.
                    P = InStr(Punkbuster_ServerAdmin_Player_Info, " ")
                    If P > 0 Then
                        ' LCase does not change the length of the text, so Ucmd.Length on the next
                        ' line still equals P - 1. That is what lets the value be cut at the
                        ' space.
                        Ucmd = LCase(Microsoft.VisualBasic.Left(Punkbuster_ServerAdmin_Player_Info, P - 1))
                        ' This step must come before the quotes are stripped from Ucmd. Mid starts
                        ' at the space right after the name, and Trim removes that space.
                        ' Stripping the quotes first would shorten Ucmd by one or two characters
                        ' and leave part of the name in the value. Example: for "g_gametype" is:
                        ' "war^7" default: "dm^7", the quoted name is 12 characters long, so Mid
                        ' starts at 13 and yields is: "war^7" default: "dm^7".
                        Punkbuster_ServerAdmin_Player_Info = Trim(Microsoft.VisualBasic.Mid(Punkbuster_ServerAdmin_Player_Info, Ucmd.Length + 1))
                        ' At most one quote is removed from each end of the name. So "g_gametype"
                        ' becomes g_gametype, and a name without quotes passes through unchanged.
                        If Microsoft.VisualBasic.Left(Ucmd, 1) = Chr(34) Then
                            Ucmd = (Microsoft.VisualBasic.Mid(Ucmd, 2))
                        End If
                        If Microsoft.VisualBasic.Right(Ucmd, 1) = Chr(34) Then
                            Ucmd = Microsoft.VisualBasic.Left(Ucmd, Ucmd.Length - 1)
                        End If

                        ' Everything from default: onward is dropped, along with the four
                        ' characters in front of it. In the example, default: starts at position
                        ' 13 of is: "war^7" default: "dm^7", so Left keeps 8 characters and the
                        ' text becomes is: "war. If default: appears before position 5, the length
                        ' passed to Left is negative and Left throws into errorHandler. If it
                        ' appears at exactly position 5, the value becomes empty.
                        P = InStr(Punkbuster_ServerAdmin_Player_Info, "default:")
                        If P > 0 Then
                            Punkbuster_ServerAdmin_Player_Info = Trim(Microsoft.VisualBasic.Left(Punkbuster_ServerAdmin_Player_Info, P - 5))
                        End If

                        ' Because of the binary comparison and the P = 1 test, only text that
                        ' begins with a lower-case is: is treated as the is: form. Text that
                        ' contains is: further along is left alone.
                        P = InStr(Punkbuster_ServerAdmin_Player_Info, "is:", CompareMethod.Binary)
                        If P = 1 Then
                            ' Moves to just past the first space. In the example, is: "war has its
                            ' space at position 4, so Mid starts at 5 and gives "war. If there is
                            ' no space, InStr returns 0, P becomes 1, and the whole text is kept.
                            P = InStr(Punkbuster_ServerAdmin_Player_Info, " ") + 1
                            Punkbuster_ServerAdmin_Player_Info = Trim(Microsoft.VisualBasic.Mid(Punkbuster_ServerAdmin_Player_Info, P))
                        End If

                        ' Like the name, the value loses at most one quote from each end, so "war
                        ' becomes war. A value that consisted of a single quote ends up as an
                        ' empty string.
                        If Microsoft.VisualBasic.Left(Punkbuster_ServerAdmin_Player_Info, 1) = Chr(34) Then
                            Punkbuster_ServerAdmin_Player_Info = (Microsoft.VisualBasic.Mid(Punkbuster_ServerAdmin_Player_Info, 2))
                        End If
                        If Microsoft.VisualBasic.Right(Punkbuster_ServerAdmin_Player_Info, 1) = Chr(34) Then
                            Punkbuster_ServerAdmin_Player_Info = Microsoft.VisualBasic.Left(Punkbuster_ServerAdmin_Player_Info, Punkbuster_ServerAdmin_Player_Info.Length - 1)
                        End If

                        ' Uval now holds the finished value. For the example line it is war, which
                        ' the g_gametype case below turns into a check on the War radio button.
                        Uval = Punkbuster_ServerAdmin_Player_Info
                    Else
                        ' A line with no space is recognised only if it begins with one of these
                        ' two names. Its value is just the last character of the line: a line such
                        ' as sv_disableClientConsole1 gives 1, and a two-digit ending would keep
                        ' only its final digit.
                        If InStr(Punkbuster_ServerAdmin_Player_Info, "g_compassShowEnemies") = 1 Then
                            Ucmd = "g_compassShowEnemies"
                            Uval = Microsoft.VisualBasic.Right(Punkbuster_ServerAdmin_Player_Info, 1)
                        ElseIf InStr(Punkbuster_ServerAdmin_Player_Info, "sv_disableClientConsole") = 1 Then
                            Ucmd = "sv_disableClientConsole"
                            Uval = Microsoft.VisualBasic.Right(Punkbuster_ServerAdmin_Player_Info, 1)
                        End If
                    End If

                    ' Both sides of the match are lower-cased, so case is ignored. That lets both
                    ' the mixed-case names set just above and the names already lower-cased by the
                    ' split reach their cases. A name that matches no case changes nothing, and
                    ' the line is simply removed from the queue.
                    Select Case LCase(Ucmd)
                        Case LCase("_Admin")
                            ' Most text-field cases below follow one pattern: write the value, set
                            ' the back colour to MyBackColour, then clear the module flag paired
                            ' with that field. A field's flag is touched only when its own setting
                            ' name arrives.
                            frmRconMax.txtServerAdmin.Text = Uval
                            frmRconMax.txtServerAdmin.BackColor = MyBackColour
                            bServerAdmins = False

                        Case LCase("_Email")
                            ' 1_Email: No Email Address Given (-1)
                            frmRconMax.txtServerEmail.Text = Uval
                            ' The value is written exactly as received, with no check. As the
                            ' sample line shows, it may be a placeholder sentence rather than an
                            ' address.
                            frmRconMax.txtServerEmail.BackColor = MyBackColour
                            bServerEmail = False

                        Case LCase("_Location")
                            ' 1_Location: No Location Given (-1)
                            frmRconMax.txtServerLocation.Text = Uval
                            frmRconMax.txtServerLocation.BackColor = MyBackColour
                            bServerLocation = False

                        Case LCase("_Maps")
                            ' 1_Maps: riotvillage mp_riot
                            ' 2_Maps: mp_nuked strike_vehicles_walking
                            frmRconMax.txtServerMaps.Text = Uval
                            frmRconMax.txtServerMaps.BackColor = MyBackColour
                            bServerMaps = False

                        Case LCase("_website")
                            frmRconMax.txtServerWebsite.Text = Uval
                            frmRconMax.txtServerWebsite.BackColor = MyBackColour
                            bServerWebsite = False

                        Case LCase("g_gametype")
                            ' g_gametype: "ctf"
                            frmRconMax.txtServerGameType.Text = Get_Game_Type(Uval)
                            ' The text box shows whatever Get_Game_Type returns, while the radio
                            ' buttons are chosen from the raw code. A code outside these six, such
                            ' as ctf, updates the text but leaves the previous radio selection in
                            ' place.
                            If Uval = "dom" Then
                                frmRconMax.rbGameModeDomination.Checked = True
                            ElseIf Uval = "dm" Then
                                frmRconMax.rbGameModeFreeForAll.Checked = True
                            ElseIf Uval = "koth" Then
                                frmRconMax.rbGameModeHeadQuarters.Checked = True
                            ElseIf Uval = "sab" Then
                                frmRconMax.rbGameModeSabotage.Checked = True
                            ElseIf Uval = "sd" Then
                                frmRconMax.rbGameModeSearchAndDestroy.Checked = True
                            ElseIf Uval = "war" Then
                                frmRconMax.rbGameModeWar.Checked = True
                            End If
                            ' The flag is cleared whatever the code was, including codes that
                            ' selected no radio button.
                            bGameTyeGameMode = False

                        ' The box gets the result of Get_Map_Name, but the list search below uses
                        ' the raw map code. The rows of lstMaps must therefore contain the code
                        ' itself for the first search to succeed.
                        Case LCase("mapname")
                            ' mapname: "mp_dome"
                            frmRconMax.txtServerMapName.Text = Get_Map_Name(Uval)

                            ' Send_Reply is reused here only as the found flag for the first
                            ' search.
                            L = 0
                            MapRow = ""
                            Send_Reply = False

                            ' Loop from the beginning looking for the row containing the map....
                            For L = 0 To frmRconMax.lstMaps.Items.Count - 1
                                ' The selection is moved to each row in turn so that the row's
                                ' text can be read, so the visible selection walks down the list.
                                ' If neither loop finds a match, the selection is left on the last
                                ' row.
                                frmRconMax.lstMaps.SelectedIndex = L
                                MapRow = frmRconMax.lstMaps.SelectedItem.ToString()
                                ' This is a binary substring test, and the first row containing
                                ' the code wins. For example, mp_crash also matches a row for
                                ' mp_crash_snow if that row comes first. An empty code matches row
                                ' 0, because InStr finds an empty string at position 1.
                                If InStr(MapRow, Uval, CompareMethod.Binary) > 0 Then
                                    ' ...the correct map was located...
                                    frmRconMax.lstMaps.SelectedItem = L
                                    Send_Reply = True
                                    Exit For
                                End If
                            Next

                            ' On a hit, the jump to Next_Queue_Item skips the fallback search.
                            ' Without this jump, the second loop would move the selection away
                            ' from the matched row.
                            If Send_Reply Then
                                GoTo Next_Queue_Item
                            End If

                            ' Loop from the beginning looking for a corresponding row with "Unknow Map"....
                            For L = 0 To frmRconMax.lstMaps.Items.Count - 1
                                ' This is the fallback for a map code that is not in the list. The
                                ' first row containing the literal text Unknow Map, spelled as it
                                ' appears in the list, is selected instead. If the list is empty,
                                ' neither loop runs and the selection is not touched.
                                frmRconMax.lstMaps.SelectedIndex = L
                                MapRow = frmRconMax.lstMaps.SelectedItem.ToString()
                                If InStr(MapRow, "Unknow Map", CompareMethod.Binary) > 0 Then
                                    ' .... a corresponding Unknow Map row was located...
                                    frmRconMax.lstMaps.SelectedItem = L
                                    Exit For
                                End If
                            Next

                        ' gamename, protocol and shortversion are shown on the form with the usual
                        ' colour, but unlike most fields they clear no flag.
                        Case LCase("gamename")
                            ' gamename: "IW4x"
                            frmRconMax.txtServerGameName.Text = Uval

                            frmRconMax.txtServerGameName.BackColor = MyBackColour

                        Case LCase("protocol")
                            ' protocol: "101"
                            frmRconMax.txtServerProtocol.Text = Uval
                            frmRconMax.txtServerProtocol.BackColor = MyBackColour

                        Case LCase("shortversion")
                            ' shortversion: "1.3.0-r3509"
                            frmRconMax.txtServerShortVersion.Text = Uval
                            frmRconMax.txtServerShortVersion.BackColor = MyBackColour

                        ' Checkbox settings compare the text with the number 0, which makes Visual
                        ' Basic convert Uval to a number. Both "0" and "0.0" uncheck the box, any
                        ' other number such as "1" or "2" checks it, and text that is not a number
                        ' throws. Every Uval = 0 test below works the same way.
                        Case LCase("sv_allowAnonymous")
                            ' sv_allowAnonymous: "0"
                            If Uval = 0 Then
                                frmRconMax.chkServerAllowAnonymous.Checked = False
                            Else
                                frmRconMax.chkServerAllowAnonymous.Checked = True
                            End If
                            bServerAllowAnonymous = False

                        ' This case can be reached from the normal split and also from the
                        ' no-space form handled earlier, where Uval is only the last character of
                        ' the line.
                        Case LCase("sv_disableClientConsole")
                            ' sv_disableClientConsole set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkServerDissableClientConsole.Checked = False
                            Else
                                frmRconMax.chkServerDissableClientConsole.Checked = True
                            End If
                            bServerDissableClientConsole = False

                        Case LCase("sv_floodprotect")
                            ' This case behaves the same way as the checkboxes above it. Only "0"
                            ' unchecks the box, so a value of "2" still checks it.
                            If Uval = 0 Then
                                frmRconMax.chkServerFloodProtect.Checked = False
                            Else
                                frmRconMax.chkServerFloodProtect.Checked = True
                            End If
                            bServerFloodProtect = False

                        Case LCase("sv_hostname")
                            ' The text box keeps the host name exactly as received, including any
                            ' characters that NoColour would strip from the caption.
                            frmRconMax.txtServerHostName.Text = Uval
                            frmRconMax.txtServerHostName.BackColor = MyBackColour
                            bServerHostName = False
                            ' The window caption is rebuilt on every sv_hostname reply, so a
                            ' second reply replaces the first. The value is passed through
                            ' NoColour only for the caption.
                            frmRconMax.Text = "RconMax(MW)  -  Connected to server: " & NoColour(Uval)

                        Case LCase("sv_maxclients")
                            ' sv_maxclients: "16"
                            frmRconMax.txtServerMaxClients.Text = Uval
                            frmRconMax.txtServerMaxClients.BackColor = MyBackColour
                            bServerMaxClients = False

                        Case LCase("sv_maxPing") ' sv_maxPing: "0"
                            frmRconMax.txtServerMaxPing.Text = Uval
                            frmRconMax.txtServerMaxPing.BackColor = MyBackColour
                            bServerMaxPing = False

                        Case LCase("sv_maxRate")
                            ' sv_maxRate: "25000"
                            frmRconMax.txtServerMaxRate.Text = Uval
                            frmRconMax.txtServerMaxRate.BackColor = MyBackColour
                            bServerMaxRate = False

                        Case LCase("sv_minPing")
                            frmRconMax.txtServerMinPing.Text = Uval
                            frmRconMax.txtServerMinPing.BackColor = MyBackColour
                            bServerMinPing = False

                        Case LCase("sv_privateClients")
                            ' sv_privateClients: "0"
                            frmRconMax.txtServerPrivateClients.Text = Uval
                            frmRconMax.txtServerPrivateClients.BackColor = MyBackColour
                            bServerPrivateClients = False

                        ' sv_punkbuster updates its checkbox but, unlike the checkboxes around it,
                        ' clears no flag.
                        Case LCase("sv_punkbuster")
                            ' sv_punkbuster: "1"
                            If Uval = 0 Then
                                frmRconMax.chkServerPunkBuster.Checked = False
                            Else
                                frmRconMax.chkServerPunkBuster.Checked = True
                            End If
                        Case LCase("sv_pure")
                            ' sv_pure: "1"
                            If Uval = 0 Then
                                frmRconMax.chkServerPure.Checked = False
                            Else
                                frmRconMax.chkServerPure.Checked = True
                            End If
                            bServerPure = False

                        ' Both password values are shown as received and clear no flag. An empty
                        ' password arrives as an empty Uval, and these cases accept it because
                        ' they make no numeric comparison.
                        Case LCase("sv_privatePassword")
                            frmRconMax.txtServerPrivateClientPassword.Text = Uval
                            frmRconMax.txtServerPrivateClientPassword.BackColor = MyBackColour

                        Case LCase("g_password")
                            ' g_password: ""
                            frmRconMax.txtServerPassword.Text = Uval
                            frmRconMax.txtServerPassword.BackColor = MyBackColour

                        Case LCase("sv_kickBanTime")
                            ' sv_kickBanTime: "300"
                            frmRconMax.txtServerTempBanDuration.Text = Uval
                            frmRconMax.txtServerTempBanDuration.BackColor = MyBackColour
                            bServerTempBanDuration = False

                        Case LCase("sv_reconnectlimit")
                            ' sv_reconnectlimit: "3"
                            frmRconMax.txtServerReconnectLimit.Text = Uval
                            frmRconMax.txtServerReconnectLimit.BackColor = MyBackColour
                            bServerReconnectLimit = False

                        Case LCase("g_allowVote")
                            ' g_allowVote: "0"
                            If Uval = 0 Then
                                frmRconMax.chkServerVotingAllow.Checked = False
                            Else
                                frmRconMax.chkServerVotingAllow.Checked = True
                            End If
                            bServerVotingAllow = False

                        Case LCase("scr_game_allowkillcam")
                            ' scr_game_allowkillcam: "1"
                            If Uval = 0 Then
                                frmRconMax.chkServerKillCam.Checked = False
                            Else
                                frmRconMax.chkServerKillCam.Checked = True
                            End If
                            bServerKillCam = False

                        Case LCase("sv_voice")
                            ' sv_voice: "0"
                            If Uval = 0 Then
                                frmRconMax.chkServerVoice.Checked = False
                            Else
                                frmRconMax.chkServerVoice.Checked = True
                            End If
                            bServerVoice = False

                        ' The quality value is applied through the combo box's Text property
                        ' rather than SelectedIndex, so it is matched by its text.
                        Case LCase("sv_voiceQuality")
                            ' sv_voiceQuality set to: 4
                            frmRconMax.cbServerVoiceQuallity.Text = Uval
                            frmRconMax.cbServerVoiceQuallity.BackColor = MyBackColour
                            bServerVoiceQuality = False

                        ' Friendly fire maps the values 0 to 3 onto four radio buttons. Any other
                        ' number selects no button, but bServerFriendlyFire is still cleared.
                        Case LCase("scr_team_fftype")
                            ' scr_team_fftype: "0"
                            If Uval = 0 Then
                                frmRconMax.rbServerFriendlyFireOff.Checked = True
                            ElseIf Uval = 1 Then
                                frmRconMax.rbServerFriendlyNormal.Checked = True
                            ElseIf Uval = 2 Then
                                frmRconMax.rbServerFriendlyFireReflective.Checked = True
                            ElseIf Uval = 3 Then
                                frmRconMax.rbServerFriendlyFireShared.Checked = True
                            End If
                            bServerFriendlyFire = False

                        Case LCase("scr_teambalance")
                            ' scr_teambalance: "1"
                            If Uval = 0 Then
                                frmRconMax.chkServerTeamBalance.Checked = False
                            Else
                                frmRconMax.chkServerTeamBalance.Checked = True
                            End If
                            bServerTeamBalance = False

                        Case LCase("sv_timeout")
                            ' sv_timeout: "240"
                            frmRconMax.txtServerTimeOut.Text = Uval
                            frmRconMax.txtServerTimeOut.BackColor = MyBackColour
                            bServerTimeOut = False

                        Case LCase("sv_connectTimeout")
                            frmRconMax.txtServerConnectionTimeOut.Text = Uval
                            frmRconMax.txtServerConnectionTimeOut.BackColor = MyBackColour
                            bServerConnectionTimeOut = False

                        ' Spectating maps 0, 1 and 2 onto three radio buttons. A value of 3 or
                        ' more leaves the current button selected, but the flag is still cleared.
                        Case LCase("scr_game_spectatetype")
                            ' scr_game_spectatetype: "1"
                            If Uval = 0 Then
                                frmRconMax.rbServerSpectateOff.Checked = True
                            ElseIf Uval = 1 Then
                                frmRconMax.rbServerSpectateTeam.Checked = True
                            ElseIf Uval = 2 Then
                                frmRconMax.rbServerSpectateFree.Checked = True
                            End If
                            bServerSpectate = False

                        Case LCase("scr_hardcore")
                            ' scr_hardcore: "1"
                            If Uval = 0 Then
                                frmRconMax.chkServerHardcore.Checked = False
                            Else
                                frmRconMax.chkServerHardcore.Checked = True
                            End If
                            bServerHardcore = False

                        Case LCase("scr_oldschool")
                            ' scr_oldschool: "0"
                            If Uval = 0 Then
                                frmRconMax.chkServerOldSchool.Checked = False
                            Else
                                frmRconMax.chkServerOldSchool.Checked = True
                            End If
                            bServerOldSchool = False

                        Case LCase("scr_game_perks")
                            ' scr_game_perks: "1"
                            If Uval = 0 Then
                                frmRconMax.chkServerPerks.Checked = False
                            Else
                                frmRconMax.chkServerPerks.Checked = True
                            End If
                            bServerPerks = False

                        Case LCase("scr_game_onlyheadshots")
                            ' scr_game_onlyheadshots: "0"
                            If Uval = 0 Then
                                frmRconMax.chkServerHeadShotsOnly.Checked = False
                            Else
                                frmRconMax.chkServerHeadShotsOnly.Checked = True
                            End If
                            bServerHeadShotsOnly = False

                        Case LCase("scr_game_forceuav")
                            If Uval = 0 Then
                                frmRconMax.chkServerForceUav.Checked = False
                            Else
                                frmRconMax.chkServerForceUav.Checked = True
                            End If
                            bServerForceUav = False

                        Case LCase("scr_game_hardpoints")
                            ' scr_game_hardpoints: "0"
                            If Uval = 0 Then
                                frmRconMax.chkServerHardPoints.Checked = False
                            Else
                                frmRconMax.chkServerHardPoints.Checked = True
                            End If
                            bServerHardPoints = False

                        Case LCase("scr_hardpoint_allowartillery")
                            ' scr_hardpoint_allowartillery: "1"
                            If Uval = 0 Then
                                frmRconMax.chkServerAllowArtillery.Checked = False
                            Else
                                frmRconMax.chkServerAllowArtillery.Checked = True
                            End If
                            bServerAllowArtillery = False

                        Case LCase("scr_hardpoint_allowuav")
                            ' scr_hardpoint_allowuav: "1"
                            If Uval = 0 Then
                                frmRconMax.chkServerAllowUav.Checked = False
                            Else
                                frmRconMax.chkServerAllowUav.Checked = True
                            End If
                            bServerAllowUav = False

                        Case LCase("scr_hardpoint_allowhelicopter")
                            ' scr_hardpoint_allowhelicopter: "1"
                            If Uval = 0 Then
                                frmRconMax.chkServerAllowHelicopter.Checked = False
                            Else
                                frmRconMax.chkServerAllowHelicopter.Checked = True
                            End If
                            bServerAllowHelicopter = False

                        ' The whole rotation string goes into a single text box without being
                        ' parsed, so gametype and map pairs stay in the order the server sent
                        ' them.
                        Case LCase("sv_maprotation")
                            ' sv_maprotation: "gametype dm map strike gametype dm map mp_afr
                            frmRconMax.txtMapRotation.Text = Uval
                            frmRconMax.txtMapRotation.BackColor = MyBackColour
                            bMapRotationChanges = False

                            ' dm ******************************************************************************************************************************

                        Case LCase("scr_dm_scorelimit")
                            ' scr_dm_scorelimit: "4000"
                            frmRconMax.txtGameModeDmScoreLimit.Text = Uval
                            ' Each per-mode block below (dm, dom, war, sd, sab, koth) follows the
                            ' text-field pattern with its own flags. A limit can arrive empty, as
                            ' the dm time-limit sample shows, and is then written as an empty box.
                            frmRconMax.txtGameModeDmScoreLimit.BackColor = MyBackColour
                            bGameTypeDmScoreLimit = False

                        Case LCase("scr_dm_timelimit")
                            ' scr_dm_timelimit: ""
                            frmRconMax.txtGameModeDmTimeLimit.Text = Uval
                            frmRconMax.txtGameModeDmTimeLimit.BackColor = MyBackColour
                            bGameTypeDmTimeLimit = False


                            ' dom ******************************************************************************************************************************

                        Case LCase("scr_dom_scorelimit")
                            frmRconMax.txtGameModeDomScoreLimit.Text = Uval
                            frmRconMax.txtGameModeDomScoreLimit.BackColor = MyBackColour
                            bGameTypeDomScoreLimit = False

                        Case LCase("scr_dom_timelimit")
                            frmRconMax.txtGameModeDomTimeLimit.Text = Uval
                            frmRconMax.txtGameModeDomTimeLimit.BackColor = MyBackColour
                            bGameTypeDomTimeLimit = False


                            ' war ******************************************************************************************************************************

                        Case LCase("scr_war_scorelimit")
                            frmRconMax.txtGameModeWarScoreLimit.Text = Uval
                            frmRconMax.txtGameModeWarScoreLimit.BackColor = MyBackColour
                            bGameTypeWarScoreLimit = False

                        Case LCase("scr_war_timelimit")
                            frmRconMax.txtGameModeWarTimeLimit.Text = Uval
                            frmRconMax.txtGameModeWarTimeLimit.BackColor = MyBackColour
                            bGameTypeWarTimeLimit = False

                            ' sd ******************************************************************************************************************************

                        Case LCase("scr_sd_scorelimit")
                            frmRconMax.txtGameModeSdScoreLimit.Text = Uval
                            frmRconMax.txtGameModeSdScoreLimit.BackColor = MyBackColour
                            bGameTypeSdScoreLimit = False

                        Case LCase("scr_sd_timelimit")
                            frmRconMax.txtGameModeSdTimeLimit.Text = Uval
                            frmRconMax.txtGameModeSdTimeLimit.BackColor = MyBackColour
                            bGameTypeSdTimeLimit = False

                        Case LCase("scr_sd_roundswitch")
                            frmRconMax.txtGameModeSdRoundSwitch.Text = Uval
                            frmRconMax.txtGameModeSdRoundSwitch.BackColor = MyBackColour
                            bGameTypeSdRoundSwitch = False

                        Case LCase("scr_sd_bombtimer")
                            frmRconMax.txtGameModeSdBombTimer.Text = Uval
                            frmRconMax.txtGameModeSdBombTimer.BackColor = MyBackColour
                            bGameTypeSdBombTimer = False

                        Case LCase("scr_sd_planttime")
                            frmRconMax.txtGameModeSdPlantTime.Text = Uval
                            frmRconMax.txtGameModeSdPlantTime.BackColor = MyBackColour
                            bGameTypeSdPlantTime = False

                        Case LCase("scr_sd_defusetime")
                            frmRconMax.txtGameModeSdDefuseTime.Text = Uval
                            frmRconMax.txtGameModeSdDefuseTime.BackColor = MyBackColour
                            bGameTypeSdDefuseTime = False

                        ' scr_sd_multibomb is the only checkbox among the sd settings. All the
                        ' others are text fields.
                        Case LCase("scr_sd_multibomb")
                            If Uval = 0 Then
                                frmRconMax.chkGameModeSdMultiBomb.Checked = False
                            Else
                                frmRconMax.chkGameModeSdMultiBomb.Checked = True
                            End If
                            bGameTypeSdMultiBomb = False

                            ' sab ******************************************************************************************************************************

                        Case LCase("scr_sab_scorelimit")
                            frmRconMax.txtGameModeSabScoreLimit.Text = Uval
                            frmRconMax.txtGameModeSabScoreLimit.BackColor = MyBackColour
                            bGameTypeSabScoreLimit = False

                        Case LCase("scr_sab_timelimit")
                            frmRconMax.txtGameModeSabTimeLimit.Text = Uval
                            frmRconMax.txtGameModeSabTimeLimit.BackColor = MyBackColour
                            bGameTypeSabTimeLimit = False

                        Case LCase("scr_sab_roundswitch")
                            frmRconMax.txtGameModeSabRoundSwitch.Text = Uval
                            frmRconMax.txtGameModeSabRoundSwitch.BackColor = MyBackColour
                            bGameTypeSabRoundSwitch = False

                        Case LCase("scr_sab_bombtimer")
                            frmRconMax.txtGameModeSabBombTimer.Text = Uval
                            frmRconMax.txtGameModeSabBombTimer.BackColor = MyBackColour
                            bGameTypeSabBombTimer = False

                        Case LCase("scr_sab_planttime")
                            frmRconMax.txtGameModeSabPlantTime.Text = Uval
                            frmRconMax.txtGameModeSabPlantTime.BackColor = MyBackColour
                            bGameTypeSabPlantTime = False

                        Case LCase("scr_sab_defusetime")
                            frmRconMax.txtGameModeSabDefuseTime.Text = Uval
                            frmRconMax.txtGameModeSabDefuseTime.BackColor = MyBackColour
                            bGameTypeSabDefuseTime = False

                        Case LCase("scr_sab_hotpotato")
                            frmRconMax.txtGameModeSabHotPotato.Text = Uval
                            frmRconMax.txtGameModeSabHotPotato.BackColor = MyBackColour
                            bGameTypeSabHotPotato = False

                            ' koth ****************************************************************************************************************************

                        Case LCase("scr_koth_scorelimit")
                            frmRconMax.txtGameModeKothScoreLimit.Text = Uval
                            frmRconMax.txtGameModeKothScoreLimit.BackColor = MyBackColour
                            bGameTypeKothScoreLimit = False

                        Case LCase("scr_koth_timelimit")
                            frmRconMax.txtGameModeKothTimeLimit.Text = Uval
                            frmRconMax.txtGameModeKothTimeLimit.BackColor = MyBackColour
                            bGameTypeKothTimeLimit = False

                        Case LCase("koth_autodestroytime")
                            frmRconMax.txtGameModeKothAutoDestroyTime.Text = Uval
                            frmRconMax.txtGameModeKothAutoDestroyTime.BackColor = MyBackColour
                            bGameTypeKothAutoDestroyTime = False


                        ' koth_kothmode chooses a combo index rather than text. A value of 0
                        ' selects the first entry and any other number selects the second, so the
                        ' combo needs at least two entries or setting index 1 throws.
                        Case LCase("koth_kothmode")
                            If Uval = 0 Then
                                frmRconMax.cbGameTypeKothKothMode.SelectedIndex = 0
                            Else
                                frmRconMax.cbGameTypeKothKothMode.SelectedIndex = 1
                            End If
                            bGameTypeKothKothMode = False

                        Case LCase("koth_spawntime")
                            frmRconMax.txtGameModeKothSpawnTime.Text = Uval
                            frmRconMax.txtGameModeKothSpawnTime.BackColor = MyBackColour
                            bGameTypeKothSpawnTime = False


                        ' The weapon switches from here down to the grenades all use the numeric
                        ' checkbox test. Each case clears only its own flag, so a line for one
                        ' weapon never touches another weapon's checkbox.
                        Case LCase("weap_allow_mp5")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsMP5.Checked = False
                            Else
                                frmRconMax.chkWeaponsMP5.Checked = True
                            End If
                            bWeaponsMP5 = False

                        Case LCase("weap_allow_skorpion")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsSKORPION.Checked = False
                            Else
                                frmRconMax.chkWeaponsSKORPION.Checked = True
                            End If
                            bWeaponsSKORPION = False

                        Case LCase("weap_allow_uzi")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsUZI.Checked = False
                            Else
                                frmRconMax.chkWeaponsUZI.Checked = True
                            End If
                            bWeaponsUZI = False

                        Case LCase("weap_allow_ak74u")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsAK47U.Checked = False
                            Else
                                frmRconMax.chkWeaponsAK47U.Checked = True
                            End If
                            bWeaponsAK47U = False

                        Case LCase("weap_allow_p90")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsP90.Checked = False
                            Else
                                frmRconMax.chkWeaponsP90.Checked = True
                            End If
                            bWeaponsP90 = False

                        Case LCase("weap_allow_m16")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsM16.Checked = False
                            Else
                                frmRconMax.chkWeaponsM16.Checked = True
                            End If
                            bWeaponsM16 = False

                        Case LCase("weap_allow_ak47")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsAK47.Checked = False
                            Else
                                frmRconMax.chkWeaponsAK47.Checked = True
                            End If
                            bWeaponsAK47 = False

                        Case LCase("weap_allow_m4")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsM4.Checked = False
                            Else
                                frmRconMax.chkWeaponsM4.Checked = True
                            End If
                            bWeaponsM4 = False

                        Case LCase("weap_allow_g3")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsG3.Checked = False
                            Else
                                frmRconMax.chkWeaponsG3.Checked = True
                            End If
                            bWeaponsG3 = False

                        Case LCase("weap_allow_g36c")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsG36C.Checked = False
                            Else
                                frmRconMax.chkWeaponsG36C.Checked = True
                            End If
                            bWeaponsG36C = False

                        Case LCase("weap_allow_m14")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsM14.Checked = False
                            Else
                                frmRconMax.chkWeaponsM14.Checked = True
                            End If
                            bWeaponsM14 = False

                        Case LCase("weap_allow_mp44")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsMP44.Checked = False
                            Else
                                frmRconMax.chkWeaponsMP44.Checked = True
                            End If
                            bWeaponsMP44 = False

                        Case LCase("weap_allow_m1014")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsM1014.Checked = False
                            Else
                                frmRconMax.chkWeaponsM1014.Checked = True
                            End If
                            bWeaponsM1014 = False

                        Case LCase("weap_allow_winchester1200")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsWinchester1200.Checked = False
                            Else
                                frmRconMax.chkWeaponsWinchester1200.Checked = True
                            End If
                            bWeaponsWINCHESTER1200 = False

                        Case LCase("weap_allow_saw")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsSAW.Checked = False
                            Else
                                frmRconMax.chkWeaponsSAW.Checked = True
                            End If
                            bWeaponsSAW = False

                        Case LCase("weap_allow_rpd")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsRPD.Checked = False
                            Else
                                frmRconMax.chkWeaponsRPD.Checked = True
                            End If
                            bWeaponsRPD = False

                        Case LCase("weap_allow_m60e4")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsM60E4.Checked = False
                            Else
                                frmRconMax.chkWeaponsM60E4.Checked = True
                            End If
                            bWeaponsM60E4 = False

                        Case LCase("weap_allow_dragunov")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsDragunov.Checked = False
                            Else
                                frmRconMax.chkWeaponsDragunov.Checked = True
                            End If
                            bWeaponsDRAGUNOV = False

                        Case LCase("weap_allow_m40a3")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsM40A3.Checked = False
                            Else
                                frmRconMax.chkWeaponsM40A3.Checked = True
                            End If
                            bWeaponsM40A3 = False

                        Case LCase("weap_allow_barrett")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsBarrett.Checked = False
                            Else
                                frmRconMax.chkWeaponsBarrett.Checked = True
                            End If
                            bWeaponsBARRETT = False

                        Case LCase("weap_allow_remington700")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsRemington700.Checked = False
                            Else
                                frmRconMax.chkWeaponsRemington700.Checked = True
                            End If
                            bWeaponsREMINGTON700 = False

                        Case LCase("weap_allow_m21")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsM21.Checked = False
                            Else
                                frmRconMax.chkWeaponsM21.Checked = True
                            End If
                            bWeaponsM21 = False


                            ' Pistols ****************************************************************************************************************************

                        Case LCase("weap_allow_beretta")
                            ' Pistols use the same pattern. Select Case compares whole strings, so
                            ' weap_allow_deserteagle and weap_allow_deserteaglegold never match
                            ' each other's case even though one name is the start of the other.
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsBeretta.Checked = False
                            Else
                                frmRconMax.chkWeaponsBeretta.Checked = True
                            End If
                            bWeaponsBERETTA = False

                        Case LCase("weap_allow_colt45")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsColt45.Checked = False
                            Else
                                frmRconMax.chkWeaponsColt45.Checked = True
                            End If
                            bWeaponsCOLT45 = False

                        Case LCase("weap_allow_usp")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsUSP.Checked = False
                            Else
                                frmRconMax.chkWeaponsUSP.Checked = True
                            End If
                            bWeaponsUSP = False

                        Case LCase("weap_allow_deserteagle")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsDesertEagle.Checked = False
                            Else
                                frmRconMax.chkWeaponsDesertEagle.Checked = True
                            End If
                            bWeaponsDESERTEAGLE = False

                        Case LCase("weap_allow_deserteaglegold")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsDesertEagleGold.Checked = False
                            Else
                                frmRconMax.chkWeaponsDesertEagleGold.Checked = True
                            End If
                            bWeaponsDESERTEAGLEGOLD = False


                            ' Grenades ****************************************************************************************************************************

                        Case LCase("weap_allow_frag_grenade")
                            ' Grenade switches follow the checkbox pattern with their own flags.
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsFrag.Checked = False
                            Else
                                frmRconMax.chkWeaponsFrag.Checked = True
                            End If
                            bWeaponsFRAG = False

                        Case LCase("weap_allow_concussion_grenade")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsConcussion.Checked = False
                            Else
                                frmRconMax.chkWeaponsConcussion.Checked = True
                            End If
                            bWeaponsCONCUSSION = False

                        Case LCase("weap_allow_flash_grenade")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsFlash.Checked = False
                            Else
                                frmRconMax.chkWeaponsFlash.Checked = True
                            End If
                            bWeaponsFLASH = False

                        Case LCase("weap_allow_smoke_grenade")
                            If Uval = 0 Then
                                frmRconMax.chkWeaponsSmoke.Checked = False
                            Else
                                frmRconMax.chkWeaponsSmoke.Checked = True
                            End If
                            bWeaponsSMOKE = False

                        ' The respawn delay for each mode is grouped here, apart from that mode's
                        ' other limits. It still writes to a text field and clears its own flag.
                        Case LCase("scr_dm_playerrespawndelay")
                            frmRconMax.txtGameModeDmSpawnDelay.Text = Uval
                            frmRconMax.txtGameModeDmSpawnDelay.BackColor = MyBackColour
                            bGameTypeDmSpawnDelay = False

                        Case LCase("scr_dom_playerrespawndelay")
                            ' sets the number of seconds after dying that a
                            ' player respawns for the GAMETYPE domination options settings
                            frmRconMax.txtGameModeDomSpawnDelay.Text = Uval
                            frmRconMax.txtGameModeDomSpawnDelay.BackColor = MyBackColour
                            bGameTypeDomSpawnDelay = False
                        Case LCase("scr_war_playerrespawndelay")
                            frmRconMax.txtGameModeWarSpawnDelay.Text = Uval
                            frmRconMax.txtGameModeWarSpawnDelay.BackColor = MyBackColour
                            bGameTypeWarSpawnDelay = False

                        Case LCase("scr_sab_playerrespawndelay")
                            frmRconMax.txtGameModeSabSpawnDelay.Text = Uval
                            frmRconMax.txtGameModeSabSpawnDelay.BackColor = MyBackColour
                            bGameTypeSabSpawnDelay = False

                        Case LCase("scr_sd_playerrespawndelay")
                            frmRconMax.txtGameModeSdSpawnDelay.Text = Uval
                            frmRconMax.txtGameModeSdSpawnDelay.BackColor = MyBackColour
                            bGameTypeSdSpawnDelay = False

                        Case LCase("scr_sd_numlives")
                            ' scr_sd_numlives: "sets the number of lives for the GAMETYPE search and
                            ' destroy
                            frmRconMax.txtGameModeSdNumberLives.Text = Uval
                            ' The number of lives goes into a text box as received, so a
                            ' non-numeric reply is shown as text rather than rejected.
                            frmRconMax.txtGameModeSdNumberLives.BackColor = MyBackColour
                            bGameTypeSdNumberLives = False

                        Case LCase("koth_capturetime")
                            ' koth_capturetime: "sets the number of seconds for the capture of the HQ
                            ' for the GAMETYPE headquarters options settings
                            frmRconMax.txtGameModeKothCaptureTime.Text = Uval
                            frmRconMax.txtGameModeKothCaptureTime.BackColor = MyBackColour
                            bGameTypeKothCaptureTime = False

                        Case LCase("koth_destroytime")
                            frmRconMax.txtGameModeKothDestroyTime.Text = Uval
                            frmRconMax.txtGameModeKothDestroyTime.BackColor = MyBackColour
                            bGameTypeKothDestroyTime = False

                        Case LCase("koth_spawnDelay")
                            ' koth_spawnDelay: "sets the time that players spawn near
                            ' headquarters for the GAMETYPE headquarters options settings
                            frmRconMax.txtGameModeKothSpawnDelay.Text = Uval
                            frmRconMax.txtGameModeKothSpawnDelay.BackColor = MyBackColour
                            bGameTypeKothSpawnDelay = False

                        Case LCase("koth_delayPlayer")
                            ' koth_delayPlayer: "sets the time players respawn near
                            ' the headquarter - normally respawn elsewhere"
                            frmRconMax.txtGameModeKothDelayPlayer.Text = Uval
                            frmRconMax.txtGameModeKothDelayPlayer.BackColor = MyBackColour
                            bGameTypeKothDelayPlayer = False

                            ' SMG Attachments
                        Case LCase("attach_allow_smg_none")
                            ' Attachment switches are grouped by weapon family, and each family
                            ' has its own none switch. Several form controls carry different names
                            ' from the server settings: reflex maps to a RedDot checkbox, acog to
                            ' a Scope checkbox and gl to a Launcher checkbox.
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsSMGNone.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSMGNone.Checked = True
                            End If
                            bAttachmentsSMGNone = False

                        Case LCase("attach_allow_smg_reflex")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsSMGRedDot.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSMGRedDot.Checked = True
                            End If
                            bAttachmentsSMGRedDot = False

                        Case LCase("attach_allow_smg_acog")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsSMGScope.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSMGScope.Checked = True
                            End If
                            bAttachmentsSMGScope = False

                        Case LCase("attach_allow_smg_silencer")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsSMGSilencer.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSMGSilencer.Checked = True
                            End If
                            bAttachmentsSMGSilencer = False

                            ' Assault Attachments
                        Case LCase("attach_allow_assault_none")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsAssaultNone.Checked = False
                            Else
                                frmRconMax.chkAttachmentsAssaultNone.Checked = True
                            End If
                            bAttachmentsAssaultNone = False

                        Case LCase("attach_allow_assault_gl")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsAssaultLauncher.Checked = False
                            Else
                                frmRconMax.chkAttachmentsAssaultLauncher.Checked = True
                            End If
                            bAttachmentsAssaultLauncher = False

                        Case LCase("attach_allow_assault_reflex")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsAssaultRedDot.Checked = False
                            Else
                                frmRconMax.chkAttachmentsAssaultRedDot.Checked = True
                            End If
                            bAttachmentsAssaultRedDot = False

                        Case LCase("attach_allow_assault_silencer")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsAssaultSilencer.Checked = False
                            Else
                                frmRconMax.chkAttachmentsAssaultSilencer.Checked = True
                            End If
                            bAttachmentsAssaultSilencer = False
                        Case LCase("attach_allow_assault_acog")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsAssaultScope.Checked = False
                            Else
                                frmRconMax.chkAttachmentsAssaultScope.Checked = True
                            End If
                            bAttachmentsAssaultScope = False

                            ' Shotgun Attachments
                        Case LCase("attach_allow_shotgun_none")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsShotgunNone.Checked = False
                            Else
                                frmRconMax.chkAttachmentsShotgunNone.Checked = True
                            End If
                            bAttachmentsShotgunNone = False

                        Case LCase("attach_allow_shotgun_reflex")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsShotgunRedDot.Checked = False
                            Else
                                frmRconMax.chkAttachmentsShotgunRedDot.Checked = True
                            End If
                            bAttachmentsShotgunRedDot = False

                        Case LCase("attach_allow_shotgun_grip")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsShotgunGrip.Checked = False
                            Else
                                frmRconMax.chkAttachmentsShotgunGrip.Checked = True
                            End If
                            bAttachmentsShotgunGrip = False

                            ' Sniper Attachments
                        Case LCase("attach_allow_sniper_none")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsSniperNone.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSniperNone.Checked = True
                            End If
                            bAttachmentsSniperNone = False

                        Case LCase("attach_allow_sniper_acog")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsSniperScope.Checked = False
                            Else
                                frmRconMax.chkAttachmentsSniperScope.Checked = True
                            End If
                            bAttachmentsSniperScope = False

                            ' Pistol Attachments
                        Case LCase("attach_allow_pistol_none")
                            If Uval = 0 Then
                                frmRconMax.chkattacmentsPistolNone.Checked = False
                            Else
                                frmRconMax.chkattacmentsPistolNone.Checked = True
                            End If
                            bAttachmentsPistolNone = False

                        Case LCase("attach_allow_pistol_silencer")
                            If Uval = 0 Then
                                frmRconMax.chkattacmentsPistolSilencer.Checked = False
                            Else
                                frmRconMax.chkattacmentsPistolSilencer.Checked = True
                            End If
                            bAttachmentsPistolSilencer = False

                            ' LMG Attachments
                        Case LCase("attach_allow_lmg_none")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsLMGNone.Checked = False
                            Else
                                frmRconMax.chkAttachmentsLMGNone.Checked = True
                            End If
                            bAttachmentsLMGNone = False

                        Case LCase("attach_allow_lmg_reflex")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsLMGRedDot.Checked = False
                            Else
                                frmRconMax.chkAttachmentsLMGRedDot.Checked = True
                            End If
                            bAttachmentsLMGRedDot = False

                        Case LCase("attach_allow_lmg_grip")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsLMGGrip.Checked = False
                            Else
                                frmRconMax.chkAttachmentsLMGGrip.Checked = True
                            End If
                            bAttachmentsLMGGrip = False

                        Case LCase("attach_allow_lmg_acog")
                            If Uval = 0 Then
                                frmRconMax.chkAttachmentsLMGScope.Checked = False
                            Else
                                frmRconMax.chkAttachmentsLMGScope.Checked = True
                            End If
                            bAttachmentsLMGScope = False


                        ' Class limits are plain text fields. The sample line uses the set to:
                        ' form, which the split handles like any other line that has a space after
                        ' the name.
                        Case LCase("class_assault_limit")
                            ' class_assault_limit set to: 1
                            frmRconMax.txtClassLimitAssault.Text = Uval
                            frmRconMax.txtClassLimitAssault.BackColor = MyBackColour
                            bClassLimitAssault = False

                        Case LCase("class_specops_limit")
                            ' class_specops_limit set to: 1
                            frmRconMax.txtClassLimitSpecOps.Text = Uval
                            frmRconMax.txtClassLimitSpecOps.BackColor = MyBackColour
                            bClassLimitSpecOps = False

                        Case LCase("class_heavygunner_limit")
                            ' class_heavygunner_limit set to: 1
                            frmRconMax.txtClassLimitHeavyGunner.Text = Uval
                            frmRconMax.txtClassLimitHeavyGunner.BackColor = MyBackColour
                            bClassLimitHeavyGunner = False

                        Case LCase("class_demolitions_limit")
                            ' class_demolitions_limit set to: 1
                            frmRconMax.txtClassLimitDemolitions.Text = Uval
                            frmRconMax.txtClassLimitDemolitions.BackColor = MyBackColour
                            bClassLimitDemolitions = False

                        Case LCase("class_sniper_limit")
                            ' class_sniper_limit set to: 1
                            frmRconMax.txtClassLimitSniper.Text = Uval
                            frmRconMax.txtClassLimitSniper.BackColor = MyBackColour
                            bClassLimitSniper = False

                        Case LCase("class_assault_allowdrop")
                            ' class_assault_allowdrop set to: 0
                            If Uval = 0 Then
                                ' The drop-weapon switches for each class follow the numeric
                                ' checkbox test.
                                frmRconMax.chkClassDropWeaponAssault.Checked = False
                            Else
                                frmRconMax.chkClassDropWeaponAssault.Checked = True
                            End If
                            bClassDropWeaponAssault = False

                        Case LCase("class_specops_allowdrop")
                            ' class_specops_allowdrop set to: 0
                            If Uval = 0 Then
                                frmRconMax.chkClassDropWeaponSpecOps.Checked = False
                            Else
                                frmRconMax.chkClassDropWeaponSpecOps.Checked = True
                            End If
                            bClassDropWeaponSpecOps = False

                        Case LCase("class_heavygunner_allowdrop")
                            ' class_heavygunner_allowdrop  set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkClassDropWeaponHeavyGunner.Checked = False
                            Else
                                frmRconMax.chkClassDropWeaponHeavyGunner.Checked = True
                            End If
                            bClassDropWeaponHeavyGunner = False

                        Case LCase("class_demolitions_allowdrop")
                            ' class_demolitions_allowdrop set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkClassDropWeaponDemolitions.Checked = False
                            Else
                                frmRconMax.chkClassDropWeaponDemolitions.Checked = True
                            End If
                            bClassDropWeaponDemolitions = False

                        Case LCase("class_sniper_allowdrop")
                            ' class_sniper_allowdrop set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkClassDropWeaponSniper.Checked = False
                            Else
                                frmRconMax.chkClassDropWeaponSniper.Checked = True
                            End If
                            bClassDropWeaponSniper = False

                            ' perk_allow_specialty_parabolic     set to 1
                            ' perk_allow_specialty_armorvest     set to 1
                            ' perk_allow_specialty_bulletaccuracy     set to 1
                            ' perk_allow_specialty_bulletdamage     set to 1
                            ' perk_allow_specialty_bulletpenetration     set to 1
                            ' perk_allow_c4_mp     set to 1
                            ' perk_allow_claymore_mp     set to 1
                            ' perk_allow_specialty_detectexplosive     set to 1
                            ' perk_allow_specialty_explosivedamage     set to 1
                            ' perk_allow_specialty_extraammo     set to 1
                            ' perk_allow_specialty_fastreload     set to 1
                            ' perk_allow_specialty_fraggrenade     set to 1
                            ' perk_allow_specialty_gpsjammer     set to 1
                            ' perk_allow_specialty_grenadepulldeath     set to 1
                            ' perk_allow_specialty_holdbreath     set to 1
                            ' perk_allow_specialty_longersprint     set to 1
                            ' perk_allow_specialty_pistoldeath     set to 1
                            ' perk_allow_specialty_quieter     set to 1
                            ' perk_allow_specialty_specialgrenade     set to 1
                            ' perk_allow_rpg_mp     set to 1
                            ' perk_allow_specialty_rof     set to 1

                        Case LCase("perk_allow_specialty_parabolic")
                            ' perk_allow_specialty_parabolic      set to: 1
                            If Uval = 0 Then
                                ' The perk switches below match the list in the comment above, one
                                ' case per name. Each case writes only its own checkbox and flag.
                                frmRconMax.chkPerksParabolic.Checked = False
                            Else
                                frmRconMax.chkPerksParabolic.Checked = True
                            End If
                            bPerksParabolic = False

                        Case LCase("perk_allow_specialty_armorvest")
                            ' perk_allow_specialty_armorvest set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksArmorVest.Checked = False
                            Else
                                frmRconMax.chkPerksArmorVest.Checked = True
                            End If
                            bPerksArmorVest = False

                        Case LCase("perk_allow_specialty_bulletaccuracy")
                            ' perk_allow_specialty_bulletaccuracy    set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksBulletAccuracy.Checked = False
                            Else
                                frmRconMax.chkPerksBulletAccuracy.Checked = True
                            End If
                            bPerksBulletAccuracy = False

                        Case LCase("perk_allow_specialty_bulletdamage")
                            ' perk_allow_specialty_bulletdamage      set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksBulletDamage.Checked = False
                            Else
                                frmRconMax.chkPerksBulletDamage.Checked = True
                            End If
                            bPerksBulletDamage = False

                        Case LCase("perk_allow_specialty_bulletpenetration")
                            ' perk_allow_specialty_bulletpenetration   set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksBulletPenetration.Checked = False
                            Else
                                frmRconMax.chkPerksBulletPenetration.Checked = True
                            End If
                            bPerksBulletPenetration = False

                        Case LCase("perk_allow_c4_mp")
                            ' perk_allow_c4_mp       set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksC4.Checked = False
                            Else
                                frmRconMax.chkPerksC4.Checked = True
                            End If
                            bPerksC4 = False

                        Case LCase("perk_allow_claymore_mp")
                            ' perk_allow_claymore_mp     set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksClaymore.Checked = False
                            Else
                                frmRconMax.chkPerksClaymore.Checked = True
                            End If
                            bPerksClaymore = False

                        Case LCase("perk_allow_specialty_detectexplosive")
                            ' perk_allow_specialty_detectexplosive      set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksDetectExplosive.Checked = False
                            Else
                                frmRconMax.chkPerksDetectExplosive.Checked = True
                            End If
                            bPerksDetectExplosive = False

                        Case LCase("perk_allow_specialty_explosivedamage")
                            ' perk_allow_specialty_explosivedamage     set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksExplosiveDamage.Checked = False
                            Else
                                frmRconMax.chkPerksExplosiveDamage.Checked = True
                            End If
                            bPerksExplosiveDamage = False

                        Case LCase("perk_allow_specialty_extraammo")
                            ' perk_allow_specialty_extraammo    set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksExtraAmmo.Checked = False
                            Else
                                frmRconMax.chkPerksExtraAmmo.Checked = True
                            End If
                            bPerksExtraAmmo = False

                        Case LCase("perk_allow_specialty_fastreload")
                            ' perk_allow_specialty_fastreload     set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksFastReload.Checked = False
                            Else
                                frmRconMax.chkPerksFastReload.Checked = True
                            End If
                            bPerksFastReload = False

                        Case LCase("perk_allow_specialty_fraggrenade")
                            ' perk_allow_specialty_fraggrenade    set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksFragGrenade.Checked = False
                            Else
                                frmRconMax.chkPerksFragGrenade.Checked = True
                            End If
                            bPerksFragGrenade = False

                        Case LCase("perk_allow_specialty_gpsjammer")
                            ' perk_allow_specialty_gpsjammer   set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksGpsJammer.Checked = False
                            Else
                                frmRconMax.chkPerksGpsJammer.Checked = True
                            End If
                            bPerksGpsJammer = False

                        Case LCase("perk_allow_specialty_grenadepulldeath")
                            ' perk_allow_specialty_grenadepulldeath   set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksGrenadePullDeath.Checked = False
                            Else
                                frmRconMax.chkPerksGrenadePullDeath.Checked = True
                            End If
                            bPerksGrenadePullDeath = False

                        Case LCase("perk_allow_specialty_holdbreath")
                            ' perk_allow_specialty_holdbreath      set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksHoldBreath.Checked = False
                            Else
                                frmRconMax.chkPerksHoldBreath.Checked = True
                            End If
                            bPerksHoldBreath = False

                        Case LCase("perk_allow_specialty_longersprint")
                            ' perk_allow_specialty_longersprint     set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksLongerSprint.Checked = False
                            Else
                                frmRconMax.chkPerksLongerSprint.Checked = True
                            End If
                            bPerksLongerSprint = False

                        Case LCase("perk_allow_specialty_pistoldeath")
                            ' perk_allow_specialty_pistoldeath    set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksPistolDeath.Checked = False
                            Else
                                frmRconMax.chkPerksPistolDeath.Checked = True
                            End If
                            bPerksPistolDeath = False

                        Case LCase("perk_allow_specialty_quieter")
                            ' perk_allow_specialty_quieter      set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksQuieter.Checked = False
                            Else
                                frmRconMax.chkPerksQuieter.Checked = True
                            End If
                            bPerksQuieter = False

                        Case LCase("perk_allow_specialty_specialgrenade")
                            ' perk_allow_specialty_specialgrenade    set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksSpecialGrenade.Checked = False
                            Else
                                frmRconMax.chkPerksSpecialGrenade.Checked = True
                            End If
                            bPerksSpecialGrenade = False

                        Case LCase("perk_allow_rpg_mp")
                            ' perk_allow_rpg_mp     set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksRpg.Checked = False
                            Else
                                frmRconMax.chkPerksRpg.Checked = True
                            End If
                            bPerksRpg = False

                        Case LCase("perk_allow_specialty_rof")
                            ' perk_allow_specialty_rof       set to: 1
                            If Uval = 0 Then
                                frmRconMax.chkPerksRof.Checked = False
                            Else
                                frmRconMax.chkPerksRof.Checked = True
                            End If
                            bPerksRof = False

                        Case LCase("g_gravity")
                            ' g_gravity      set to: 800
                            frmRconMax.txtServerOtherGravity.Text = Uval
                            frmRconMax.txtServerOtherGravity.BackColor = MyBackColour
                            bClassLimitSniper = False

                            ' class_specops_primary                   set to: Desert Eagle
                        Case LCase("class_specops_primary")
                            ' Loadout values go through Weapon_Name_Prim with the class key in
                            ' lower case (here specops), and whatever it returns is written into
                            ' the combo's Text. None of the loadout cases clears a flag.
                            Uval = Weapon_Name_Prim(LCase("SpecOps"), Uval)
                            frmRconMax.cmbLoSpecOpsPrim.Text = Uval

                        Case LCase("class_specops_primary_attachment")
                            Uval = Weapon_Name_Prim_Attach(LCase("SpecOps"), Uval)
                            frmRconMax.cmbLoSpecOpsPrimAttach.Text = Uval

                        Case LCase("class_specops_secondary")
                            Uval = Weapon_Name_Sec(Uval)
                            frmRconMax.cmbLoSpecOpsSec.Text = Uval
                            ' Both branches reset the secondary attachment to None; only the
                            ' enabled state differs. Line order therefore matters: a
                            ' class_specops_secondary_attachment line that arrives after this one
                            ' keeps its value, while one that arrived before it is overwritten
                            ' with None.
                            If frmRconMax.cmbLoSpecOpsSec.Text = "Desert Eagle" Or frmRconMax.cmbLoSpecOpsSec.Text = "Golden Desert Eagle" Then
                                frmRconMax.cmbLoSpecOpsSecAttch.Text = "None"
                                frmRconMax.cmbLoSpecOpsSecAttch.Enabled = False
                            Else
                                frmRconMax.cmbLoSpecOpsSecAttch.Text = "None"
                                frmRconMax.cmbLoSpecOpsSecAttch.Enabled = True
                            End If
                        ' Unlike the primary lookups, Weapon_Name_Sec_Attach is called without a
                        ' class key.
                        Case LCase("class_specops_secondary_attachment")
                            Uval = Weapon_Name_Sec_Attach(Uval)
                            frmRconMax.cmbLoSpecOpsSecAttch.Text = Uval

                        ' Perk_Name receives the slot key perk1, perk2 or perk3, so the same raw
                        ' perk value is looked up per slot.
                        Case LCase("class_specops_perk1")
                            'class_specops_perk1      set to: specialty_silentkill
                            Uval = Perk_Name(LCase("Perk1"), Uval)
                            frmRconMax.cmbLoSpecOpsPerk1.Text = Uval

                        Case LCase("class_specops_perk2")
                            Uval = Perk_Name(LCase("Perk2"), Uval)
                            frmRconMax.cmbLoSpecOpsPerk2.Text = Uval

                        Case LCase("class_specops_perk3")
                            Uval = Perk_Name(LCase("Perk3"), Uval)
                            frmRconMax.cmbLoSpecOpsPerk3.Text = Uval

                            ' Assault Class Primary Weapons Attachments


                        Case LCase("class_assault_primary")
                            Uval = Weapon_Name_Prim(LCase("Assault"), Uval)
                            frmRconMax.cmbLoAssaultPrim.Text = Uval

                        Case LCase("class_assault_primary_attachment")
                            Uval = Weapon_Name_Prim_Attach(LCase("Assault"), Uval)
                            frmRconMax.cmbLoAssaultPrimAttach.Text = Uval
                            ' The Launcher attachment forces perk 1 to the combo's last entry and
                            ' disables the combo. Any other attachment enables it again and
                            ' selects entry 0. If the combo is empty, setting index 0 throws, so
                            ' its list must be filled before replies arrive. A class_assault_perk1
                            ' line that comes later overwrites this selection through Text.
                            If frmRconMax.cmbLoAssaultPrimAttach.Text = "Launcher" Then
                                frmRconMax.cmbLoAssaultPerk1.SelectedIndex = frmRconMax.cmbLoAssaultPerk1.Items.Count - 1
                                frmRconMax.cmbLoAssaultPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoAssaultPerk1.Enabled = True
                                frmRconMax.cmbLoAssaultPerk1.SelectedIndex = 0
                            End If

                        Case LCase("class_assault_secondary")
                            Uval = Weapon_Name_Sec(Uval)
                            frmRconMax.cmbLoAssaultSec.Text = Uval
                            If frmRconMax.cmbLoAssaultSec.Text = "Desert Eagle" Or frmRconMax.cmbLoAssaultSec.Text = "Golden Desert Eagle" Then
                                frmRconMax.cmbLoAssaultSecAttch.Text = "None"
                                frmRconMax.cmbLoAssaultSecAttch.Enabled = False
                            Else
                                frmRconMax.cmbLoAssaultSecAttch.Text = "None"
                                frmRconMax.cmbLoAssaultSecAttch.Enabled = True
                            End If
                        ' A secondary attachment line that comes after the secondary weapon line
                        ' replaces the None written there. This is the only way a non-None
                        ' attachment survives.
                        Case LCase("class_assault_secondary_attachment")
                            Uval = Weapon_Name_Sec_Attach(Uval)
                            frmRconMax.cmbLoAssaultSecAttch.Text = Uval

                        Case LCase("class_assault_perk1")
                            Uval = Perk_Name(LCase("Perk1"), Uval)
                            ' When Perk_Name maps a perk 1 value to <Attachment>, this applies the
                            ' same lock that the Launcher attachment applies. The Text is written
                            ' after the enabled state is set, either way.
                            If Uval = "<Attachment>" Then
                                frmRconMax.cmbLoAssaultPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoAssaultPerk1.Enabled = True
                            End If

                            frmRconMax.cmbLoAssaultPerk1.Text = Uval

                        Case LCase("class_assault_perk2")
                            Uval = Perk_Name(LCase("Perk2"), Uval)
                            frmRconMax.cmbLoAssaultPerk2.Text = Uval

                        Case LCase("class_assault_perk3")
                            Uval = Perk_Name(LCase("Perk3"), Uval)
                            frmRconMax.cmbLoAssaultPerk3.Text = Uval

                        Case LCase("class_demolitions_primary")
                            Uval = Weapon_Name_Prim(LCase("Demolitions"), Uval)
                            frmRconMax.cmbLoDemolitionsPrim.Text = Uval

                        Case LCase("class_demolitions_primary_attachment")
                            Uval = Weapon_Name_Prim_Attach(LCase("Demolitions"), Uval)
                            frmRconMax.cmbLoDemolitionsPrimAttach.Text = Uval
                            ' Demolitions locks perk 1 on the Grip attachment instead of Launcher.
                            ' Choosing the last entry or entry 0 works as in the assault case.
                            If frmRconMax.cmbLoDemolitionsPrimAttach.Text = "Grip" Then
                                frmRconMax.cmbLoDemolitionsPerk1.SelectedIndex = frmRconMax.cmbLoDemolitionsPerk1.Items.Count - 1
                                frmRconMax.cmbLoDemolitionsPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoDemolitionsPerk1.Enabled = True
                                frmRconMax.cmbLoDemolitionsPerk1.SelectedIndex = 0
                            End If

                        Case LCase("class_demolitions_secondary")
                            Uval = Weapon_Name_Sec(Uval)
                            frmRconMax.cmbLoDemolitionsSec.Text = Uval
                            If frmRconMax.cmbLoDemolitionsSec.Text = "Desert Eagle" Or frmRconMax.cmbLoDemolitionsSec.Text = "Golden Desert Eagle" Then
                                frmRconMax.cmbLoDemolitionsSecAttch.Text = "None"
                                frmRconMax.cmbLoDemolitionsSecAttch.Enabled = False
                            Else
                                frmRconMax.cmbLoDemolitionsSecAttch.Text = "None"
                                frmRconMax.cmbLoDemolitionsSecAttch.Enabled = True
                            End If

                        Case LCase("class_demolitions_secondary_attachment")
                            Uval = Weapon_Name_Sec_Attach(Uval)
                            frmRconMax.cmbLoDemolitionsSecAttch.Text = Uval

                        Case LCase("class_demolitions_perk1")
                            Uval = Perk_Name(LCase("Perk1"), Uval)
                            If Uval = "<Attachment>" Then
                                frmRconMax.cmbLoDemolitionsPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoDemolitionsPerk1.Enabled = True
                            End If

                            frmRconMax.cmbLoDemolitionsPerk1.Text = Uval

                        Case LCase("class_demolitions_perk2")
                            Uval = Perk_Name(LCase("Perk2"), Uval)
                            frmRconMax.cmbLoDemolitionsPerk2.Text = Uval

                        Case LCase("class_demolitions_perk3")
                            Uval = Perk_Name(LCase("Perk3"), Uval)
                            frmRconMax.cmbLoDemolitionsPerk3.Text = Uval

                        Case LCase("class_sniper_primary")
                            Uval = Weapon_Name_Prim(LCase("Sniper"), Uval)
                            frmRconMax.cmbLoSniperPrim.Text = Uval

                        ' Sniper and spec ops have no rule linking attachment and perk: their
                        ' attachment and perk 1 lines only write text.
                        Case LCase("class_sniper_primary_attachment")
                            Uval = Weapon_Name_Prim_Attach(LCase("Sniper"), Uval)
                            frmRconMax.cmbLoSniperPrimAttach.Text = Uval

                        Case LCase("class_sniper_secondary")
                            Uval = Weapon_Name_Sec(Uval)
                            frmRconMax.cmbLoSniperSec.Text = Uval
                            If frmRconMax.cmbLoSniperSec.Text = "Desert Eagle" Or frmRconMax.cmbLoSniperSec.Text = "Golden Desert Eagle" Then
                                frmRconMax.cmbLoSniperSecAttch.Text = "None"
                                frmRconMax.cmbLoSniperSecAttch.Enabled = False
                            Else
                                frmRconMax.cmbLoSniperSecAttch.Text = "None"
                                frmRconMax.cmbLoSniperSecAttch.Enabled = True
                            End If

                        Case LCase("class_sniper_secondary_attachment")
                            Uval = Weapon_Name_Sec_Attach(Uval)
                            frmRconMax.cmbLoSniperSecAttch.Text = Uval

                        Case LCase("class_sniper_perk1")
                            Uval = Perk_Name(LCase("Perk1"), Uval)
                            frmRconMax.cmbLoSniperPerk1.Text = Uval

                        Case LCase("class_sniper_perk2")
                            Uval = Perk_Name(LCase("Perk2"), Uval)
                            frmRconMax.cmbLoSniperPerk2.Text = Uval

                        Case LCase("class_sniper_perk3")
                            Uval = Perk_Name(LCase("Perk3"), Uval)
                            frmRconMax.cmbLoSniperPerk3.Text = Uval

                        Case LCase("class_heavygunner_primary")
                            Uval = Weapon_Name_Prim(LCase("HeavyGunner"), Uval)
                            frmRconMax.cmbLoHeavyGunnerPrim.Text = Uval

                        Case LCase("class_heavygunner_primary_attachment")
                            Uval = Weapon_Name_Prim_Attach(LCase("HeavyGunner"), Uval)
                            frmRconMax.cmbLoHeavyGunnerPrimAttach.Text = Uval
                            If frmRconMax.cmbLoHeavyGunnerPrimAttach.Text = "Grip" Then
                                frmRconMax.cmbLoHeavyGunnerPerk1.SelectedIndex = frmRconMax.cmbLoHeavyGunnerPerk1.Items.Count - 1
                                frmRconMax.cmbLoHeavyGunnerPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoHeavyGunnerPerk1.Enabled = True
                                frmRconMax.cmbLoHeavyGunnerPerk1.SelectedIndex = 0
                            End If

                        Case LCase("class_heavygunner_secondary")
                            Uval = Weapon_Name_Sec(Uval)
                            frmRconMax.cmbLoHeavyGunnerSec.Text = Uval
                            If frmRconMax.cmbLoHeavyGunnerSec.Text = "Desert Eagle" Or frmRconMax.cmbLoHeavyGunnerSec.Text = "Golden Desert Eagle" Then
                                frmRconMax.cmbLoHeavyGunnerSecAttch.Text = "None"
                                frmRconMax.cmbLoHeavyGunnerSecAttch.Enabled = False
                            Else
                                frmRconMax.cmbLoHeavyGunnerSecAttch.Text = "None"
                                frmRconMax.cmbLoHeavyGunnerSecAttch.Enabled = True
                            End If

                        Case LCase("class_heavygunner_secondary_attachment")
                            Uval = Weapon_Name_Sec_Attach(Uval)
                            frmRconMax.cmbLoHeavyGunnerSecAttch.Text = Uval

                        ' The heavy gunner perk 1 uses the same <Attachment> lock as assault and
                        ' demolitions. All three classes that have an attachment rule also react
                        ' to it from the perk side.
                        Case LCase("class_heavygunner_perk1")
                            Uval = Perk_Name(LCase("Perk1"), Uval)
                            If Uval = "<Attachment>" Then
                                frmRconMax.cmbLoHeavyGunnerPerk1.Enabled = False
                            Else
                                frmRconMax.cmbLoHeavyGunnerPerk1.Enabled = True
                            End If

                            frmRconMax.cmbLoHeavyGunnerPerk1.Text = Uval

                        Case LCase("class_heavygunner_perk2")
                            Uval = Perk_Name(LCase("Perk2"), Uval)
                            frmRconMax.cmbLoHeavyGunnerPerk2.Text = Uval

                        Case LCase("class_heavygunner_perk3")
                            Uval = Perk_Name(LCase("Perk3"), Uval)
                            frmRconMax.cmbLoHeavyGunnerPerk3.Text = Uval

                        ' The next three cases handle replies to unban commands and write to
                        ' frmUnbanPlayer instead of the main form. The split has already consumed
                        ' the first word, so a reply such as No banned user has name X arrives
                        ' with Ucmd set to no and Uval set to banned user has name X.
                        Case LCase("no")
                            ' Intercepted Responses for RconMax
                            If Left(Uval, 20) = "banned user has name" Then
                                ' The first word is put back only when the value begins with the
                                ' 20-character text banned user has name, giving No banned user
                                ' has name X. Other no replies are shown without it.
                                frmUnbanPlayer.txtResult.Text = "No " & Uval
                            Else
                                frmUnbanPlayer.txtResult.Text = Uval
                            End If

                        ' For an unbanned reply, the word UnBanned is put back in front of the
                        ' rest of the reply.
                        Case LCase("unbanned")
                            ' Intercepted Responses for RconMax
                            frmUnbanPlayer.txtResult.Text = "UnBanned " & Uval

                        ' The result box receives Uval unchanged whether or not it is empty.
                        Case LCase("unbanuser")
                            ' Intercepted Responses for RconMax
                            If Uval = "" Then
                                frmUnbanPlayer.txtResult.Text = Uval
                            Else
                                frmUnbanPlayer.txtResult.Text = Uval
                            End If

                        ' The g_rconmax reply closes collection. It raises
                        ' bPlayerDataReadyToProcess, stops row capture, and sets
                        ' bPlayerFirstNewRow so the first row of the next table fills slot 0
                        ' instead of growing the array.
                        Case "g_rconmax"
                            ' g_rconmax set to: "playerids 0" 

                            bPlayerDataReadyToProcess = True
                            bPlayerDataFound = False
                            bPlayerFirstNewRow = True

                            ' This leaves only the inner Select, so control lands on GoTo
                            ' Next_Queue_Item exactly as if the case had run to its end.
                            Exit Select

                        Case LCase("num")
                            ' A num line starts a table. The array is cut back to one empty slot,
                            ' and every following line, until one containing g_rconmax, is treated
                            ' as a row by the jump near the top. Slot 0 is filled in place only if
                            ' bPlayerFirstNewRow is still set from the last g_rconmax line.
                            ReDim RawPlayerArray(0)
                            bPlayerDataFound = True

                    End Select

                    ' Every parsed setting line ends here. The jump skips Read_Player_Info, so a
                    ' setting is never also stored as a player row.
                    GoTo Next_Queue_Item

Read_Player_Info:
                    ' Separator rows that begin with three dashes are dropped without using a
                    ' slot.
                    If Microsoft.VisualBasic.Left(Punkbuster_ServerAdmin_Player_Info, 3) = "---" Then
                        GoTo Next_Queue_Item
                    End If

                    ' Blank rows are dropped too. The test trims first, so a row made only of
                    ' spaces counts as blank.
                    If Trim(Punkbuster_ServerAdmin_Player_Info) = "" Then
                        GoTo Next_Queue_Item
                    End If

                    ' The first row after a g_rconmax line reuses slot 0, which the num case
                    ' created. Each later row grows the array by one with ReDim Preserve, which
                    ' keeps the rows already stored. Three rows give upper bounds 0, 1 and 2, and
                    ' each row is written at the current upper bound.
                    If bPlayerFirstNewRow Then
                        bPlayerFirstNewRow = False
                    Else
                        ReDim Preserve RawPlayerArray(RawPlayerArray.GetUpperBound(0) + 1)
                    End If


                    ' Rows are stored exactly as they came off the queue, neither trimmed nor
                    ' split.
                    RawPlayerArray(RawPlayerArray.GetUpperBound(0)) = Punkbuster_ServerAdmin_Player_Info


' This label sits inside Case Else, so the connect and password cases never reach it. If it were
' moved below End Select, a second line would be removed for those cases.
Next_Queue_Item:
                    frmRconMax.lstMessageQ.Items.RemoveAt(0)
            End Select
        End While
        ' Exit Sub keeps a normal finish, with the queue empty, from running on into errorHandler.
        Exit Sub

errorHandler:
        ' A value that does not convert, such as an empty one, ends the pass here. The line is
        ' removed so the queue drains, and the lines behind it wait for the next call.
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "RconMax(MW)")
        frmRconMax.lstMessageQ.Items.RemoveAt(0)
    End Sub

End Module
