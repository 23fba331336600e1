Imports System.Text
Imports System.Net.Sockets
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.ComponentModel
Imports System.Media
Imports System.Management
Imports Microsoft.Win32

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form


    Private Sub tmrPBUCON_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPBUCON.Tick
        Dim sFunctionName As String = "tmrPBUCON_Tick"
        Dim sErrDesc As String = ""
        Dim sPBuconDataGridView As String = ""
        Dim sDataGridViewRowNumber As String = ""
        Dim iLoop As Integer = 0
        Dim bPBuconTextBoxNewData As Boolean = False
        Dim sPlayerName As String = ""
        Dim iBanCallKickID As Integer = 0
        Dim sPlayerNamePlusColour As String = ""
        Dim sChatType As String = ""
        Dim sDate As String = ""
        Dim sGuid As String = ""
        Dim sSlotNo As String = ""
        Dim sChatText As String = ""
        Dim sBanCallKickName As String = ""
        Dim sMapName As String = ""
        Dim sBadWord As String = ""
        Dim sSayCommand As String = ""
        Dim lLen As Double = 0
        Dim bRemoteAdminTrueFalse As Boolean = False
        Dim sArchiveString As String = ""
        Dim sFileRenameStatus As String = ""
        Dim bWordBanningEnabled As Boolean = False
        Dim sPlayerListCount As String = ""

        On Error GoTo canterrorbutwillstillrunvb

        If PBuconBadWords.GetLength(1) = 1 And PBuconBadWords(0, 0) Is Nothing Then
            bWordBanningEnabled = False
        Else
            bWordBanningEnabled = True
        End If

        sArchiveFile = sLocalFolderForServer & Format(Now, "yyyy-MM-dd")
        sArchiveFile = sArchiveFile & "_chat_archive_"
        sArchiveFile = sArchiveFile & sServerIP & "_" & sServerPort & ".csv"

        'make sure there is a rmax.log file in the pbucon folder
        If File.Exists(sPBuconFolder & "rmax.log") = False Then
            Exit Sub
        End If

        tmrPBUCON.Enabled = False

        Dim fsas As New FileStream(sPBuconFolder & "rmax.log", System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
        Dim srsas As New StreamReader(fsas, System.Text.Encoding.Default)

        Dim sContents As String = srsas.ReadToEnd
        Dim saRows() As String = sContents.Split(vbLf)

        srsas.Close()
        fsas.Close()
        srsas.Dispose()
        fsas.Dispose()

        'delete any read only attrubutes from the text file
        sFileRenameStatus = Delete_PBucon_Log_File(False)

        'find out how many rows are in the array
        lLen = saRows.GetLength(0) - 1

        While dFileDataRow < lLen

            sDataGridViewRowNumber = saRows(dFileDataRow)
            sPBuconDataGridView = sPBuconDataGridView & "PBUCON Data Row: " & sDataGridViewRowNumber & vbCrLf
            Dim row As DataRow = dtPBucon.NewRow()

            'sort out player coming onto the server
            If InStr(sDataGridViewRowNumber, "New Connection", CompareMethod.Binary) > 0 Then
                'get and save player joing data
                sDate = PBuconDate(sDataGridViewRowNumber)
                sSlotNo = PBuconJoinSlot(sDataGridViewRowNumber)
                sPlayerNamePlusColour = PBuconJoinName(sDataGridViewRowNumber)
                sPlayerName = NoColour(sPlayerNamePlusColour)
                sGuid = PBuconJoinGUID(sDataGridViewRowNumber)
                'add data into the array to put into the databale pbuconland
                row("Date") = sDate
                row("Rec") = "J"
                row("Slot") = sSlotNo
                row("Player") = sPlayerName
                row("Bad") = ""
                row("Chat") = ""
                row("GUID") = sGuid
                dtPBucon.Rows.Add(row)
                bPBuconTextBoxNewData = True

                'add player to player list
                PBucon_Player_List_Add(sSlotNo, sGuid, sPlayerName, sPlayerNamePlusColour)

                If bPBuconGreetPlayers And iAmConnected = 1 Then
                    'has welcome message been sent
                    If PBucon_Has_Welcome_Been_Sent(sSlotNo, sGuid) = "NO" Then
                        'build and send welcom message
                        If InStr(sPBuconWelcomeMessage, "{playername}", CompareMethod.Binary) > 0 Then
                            Dim ssplit As Object = sPBuconWelcomeMessage.Split("{"c)
                            ssplit(1) = ssplit(1).ToString.Replace("playername}", "")
                            sSayCommand = "say "
                            sSayCommand = sSayCommand & ssplit(0).ToString.Trim & " "
                            sSayCommand = sSayCommand & sPlayerName & " ^7 "
                            sSayCommand = sSayCommand & ssplit(1).ToString.Trim
                        Else
                            sSayCommand = "say " & sPlayerName & " ^7" & sPBuconWelcomeMessage
                        End If
                        'send say command
                        Socket_Send_Message(sSayCommand)
                        'mark welcome message as being sent
                        PBucon_Set_Welcome_Sent(sSlotNo, sGuid, sPlayerName)
                    End If

                End If

                'update players in list label
                'get player count from player list
                sPlayerListCount = LCM_Players_In_List()
                lblLcmPlayersInList.Text = "Players" & vbCrLf & "In List" & vbCrLf & sPlayerListCount
                'saves players in list to the rcon options file for feature use
                If menuPbuconSaveStats.Checked Then
                    Number_Of_Players(sPlayerListCount)
                End If

            End If

            'sort out player leaving the server
            If InStr(sDataGridViewRowNumber, "Lost Connection", CompareMethod.Binary) > 0 Then
                'get and save player leaving data
                sDate = PBuconDate(sDataGridViewRowNumber)
                sSlotNo = PBuconJoinSlot(sDataGridViewRowNumber)
                sPlayerName = NoColour(PBuconLostName(sDataGridViewRowNumber))
                'add data into the array to put into the databale pbuconland
                row("Date") = sDate
                row("Rec") = "L"
                row("Slot") = sSlotNo
                row("Player") = sPlayerName
                row("Bad") = ""
                row("Chat") = ""
                row("GUID") = ""
                dtPBucon.Rows.Add(row)
                bPBuconTextBoxNewData = True

                'remove player from player list
                PBucon_Player_List_Remove(sSlotNo)

                'update players in list label
                'get player count from player list
                sPlayerListCount = LCM_Players_In_List()
                lblLcmPlayersInList.Text = "Players" & vbCrLf & "In List" & vbCrLf & sPlayerListCount
                'saves players in list to the rcon options file for feature use
                If menuPbuconSaveStats.Checked Then
                    Number_Of_Players(sPlayerListCount)
                End If

            End If

            'this section is for items from the server that are to be ignored and not to be placed in the chat data
            If InStr(sDataGridViewRowNumber, "] ->^3WARNING:", CompareMethod.Binary) > 0 Or InStr(sDataGridViewRowNumber, "] -> ", CompareMethod.Binary) > 0 Or InStr(sDataGridViewRowNumber, "] ->PBSV:", CompareMethod.Binary) > 0 Then
                'test for server statup game rules
            ElseIf InStr(sDataGridViewRowNumber, "->Received packet", CompareMethod.Binary) > 0 Or InStr(sDataGridViewRowNumber, "EXE_TIMEDOUT", CompareMethod.Binary) > 0 Then
                'test for first script connection text
            ElseIf InStr(sDataGridViewRowNumber, "] ->^3SetTargetEnt", CompareMethod.Binary) > 0 Or InStr(sDataGridViewRowNumber, " default: ", CompareMethod.Binary) > 0 Or InStr(sDataGridViewRowNumber, "] ->^", CompareMethod.Binary) > 0 Then
                'test for player leaving the game
            ElseIf InStr(sDataGridViewRowNumber, "EXE_DISCONNECTED", CompareMethod.Binary) > 0 Or InStr(sDataGridViewRowNumber, "PunkBuster kicked player", CompareMethod.Binary) > 0 Then
                'test for player kicked off the server
            ElseIf InStr(sDataGridViewRowNumber, "EXE_PLAYERKICKED", CompareMethod.Binary) > 0 Then

                'get player kick data
                sDate = PBuconDate(sDataGridViewRowNumber)
                sPlayerName = Mid(sDataGridViewRowNumber, (InStr(21, sDataGridViewRowNumber, ":", CompareMethod.Binary) + 1))
                sPlayerName = Strings.Left(sPlayerName, sPlayerName.Length - 17)
                sPlayerName = NoColour(sPlayerName)
                'add data into the array to put into the databale pbuconland
                row("Date") = sDate
                row("Rec") = "K"
                row("Slot") = ""
                row("Player") = sPlayerName
                row("Bad") = ""
                row("Chat") = "EXE_PLAYERKICKED"
                row("GUID") = ""
                dtPBucon.Rows.Add(row)
                bPBuconTextBoxNewData = True
            Else
                'test for remote admin calls
                'sort out remote admin call options
                If chkRemoteAdminAllow.Checked Then
                    'test for map rotate
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.NEXTMAP", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowNextmap.Checked Then
                            'get player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'send map rotate command to server
                                Socket_Send_Message("map_rotate")
                            End If
                        End If
                    End If
                    'test for server fast reset
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.FASTRESTART", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowFastRestart.Checked Then
                            'get player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'send fast restart command to server
                                Socket_Send_Message("fast_restart")
                            End If
                        End If
                    End If
                    'test for change game type ffa
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.GAMETYPE.FFA", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowChangeGameType.Checked Then
                            'get player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'send game type change to server
                                Socket_Send_Message("g_gametype dm")
                                'restart map
                                Socket_Send_Message("map_restart")
                            End If
                        End If
                    End If
                    'test for change game type search and distroy
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.GAMETYPE.SD", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowChangeGameType.Checked Then
                            'get player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'send game type change to server
                                Socket_Send_Message("g_gametype sd")
                                'restart map
                                Socket_Send_Message("map_restart")
                            End If
                        End If
                    End If
                    'test for change game type dom
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.GAMETYPE.DOM", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowChangeGameType.Checked Then
                            'get player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'send game type change to server
                                Socket_Send_Message("g_gametype dom")
                                'restart map
                                Socket_Send_Message("map_restart")
                            End If
                        End If
                    End If
                    'test for change game type headquaters
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.GAMETYPE.HQ", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowChangeGameType.Checked Then
                            'get player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'send game type change to server
                                Socket_Send_Message("g_gametype koth")
                                'restart map
                                Socket_Send_Message("map_restart")
                            End If
                        End If
                    End If
                    'test for change game type Sab
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.GAMETYPE.SAB", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowChangeGameType.Checked Then
                            'get player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'send game type change to server
                                Socket_Send_Message("g_gametype sab")
                                'restart map
                                Socket_Send_Message("map_restart")
                            End If
                        End If
                    End If
                    'test for change game type TDM
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.GAMETYPE.TDM", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowChangeGameType.Checked Then
                            'get player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'send game type change to server
                                Socket_Send_Message("g_gametype war")
                                'restart map
                                Socket_Send_Message("map_restart")
                            End If
                        End If
                    End If
                    'test for turning killcam on
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.KILLCAM.ON", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowChangeKillCam.Checked Then
                            'get player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'send turn killcam on command to the server
                                Socket_Send_Message("scr_game_allowkillcam 1")
                            End If
                        End If
                    End If
                    'test for turning killcam of
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.KILLCAM.OFF", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowChangeKillCam.Checked Then
                            'get player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'send turn killcam off command to the server
                                Socket_Send_Message("scr_game_allowkillcam 0")
                            End If
                        End If
                    End If
                    'test for kick
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.KICK.", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowKick.Checked Then
                            'get player name to be kicked
                            sBanCallKickName = sDataGridViewRowNumber.Substring(InStrRev(sDataGridViewRowNumber, "kick.", -1, CompareMethod.Text) + 4)
                            'get remote admin callers player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'check that the player is on the playerlist and get there matched name
                                sBanCallKickName = Match_Player_Name(sBanCallKickName, 0)
                                If Strings.Left(sBanCallKickName, 19) = "Can not kick player" Then
                                    'send message to server that the player is unable to be mactched
                                    Socket_Send_Message("say " & sBanCallKickName)
                                Else
                                    'remote admin call has succeded so act upon the call
                                    Socket_Send_Message("onlykick " & Chr(34) & sBanCallKickName & Chr(34))
                                End If
                            End If
                        End If
                    End If
                    'test for tempban
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.TEMPBAN.", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowTempBan.Checked Then
                            'get player name to be tempbanned
                            sBanCallKickName = sDataGridViewRowNumber.Substring(InStrRev(sDataGridViewRowNumber, "tempban.", -1, CompareMethod.Text) + 7)
                            'get remote admin callers player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'check that the player is on the playerlist and get there matched name
                                sBanCallKickName = Match_Player_Name(sBanCallKickName, 0)
                                If Strings.Left(sBanCallKickName, 19) = "Can not kick player" Then
                                    'send message to server that the player is unable to be mactched
                                    Socket_Send_Message("say " & sBanCallKickName)
                                Else
                                    'remote admin call has succeded so act upon the call
                                    Socket_Send_Message("kick " & Chr(34) & sBanCallKickName & Chr(34))
                                End If
                            End If
                        End If
                    End If
                    'test for ban
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.BAN.", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowBan.Checked Then
                            'get player name to be banned
                            sBanCallKickName = sDataGridViewRowNumber.Substring(InStrRev(sDataGridViewRowNumber, "ban.", -1, CompareMethod.Text) + 3)
                            'get remote admin callers player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'check that the player is on the playerlist and get there matched name
                                sBanCallKickName = Match_Player_Name(sBanCallKickName, 0)
                                If Strings.Left(sBanCallKickName, 19) = "Can not kick player" Then
                                    'send message to server that the player is unable to be mactched
                                    Socket_Send_Message("say " & sBanCallKickName)
                                Else
                                    'remote admin call has succeded so act upon the call
                                    Socket_Send_Message("banuser " & Chr(34) & sBanCallKickName & Chr(34))
                                End If
                            End If
                        End If
                    End If
                    'test for map call
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.MAP.", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowCallMap.Checked Then
                            'get map name
                            sMapName = sDataGridViewRowNumber.Substring(InStrRev(sDataGridViewRowNumber, "map.", -1, CompareMethod.Text) + 3)
                            sMapName = sMapName.Replace(Chr(34), "").Replace(vbCr, "").Replace(vbLf, "").Trim
                            'get remote admin callers player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'call map
                                Socket_Send_Message("map " & Chr(34) & sMapName & Chr(34))
                            End If
                        End If
                    End If
                    'test for kick id
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.KICKID.", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowKick.Checked Then
                            'get player id
                            iBanCallKickID = CInt(sDataGridViewRowNumber.Substring(InStrRev(sDataGridViewRowNumber, "kickid.", -1, CompareMethod.Text) + 6))
                            'get remote admin callers player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'get players name from thier id number
                                sBanCallKickName = Match_Player_Name("", iBanCallKickID)
                                If Strings.Left(sBanCallKickName, 19) = "Can not kick player" Then
                                    'send message to server that the player is unable to be mactched
                                    Socket_Send_Message("say " & sBanCallKickName)
                                Else
                                    'remote admin call has succeded so act upon the call
                                    Socket_Send_Message("onlykick " & Chr(34) & sBanCallKickName & Chr(34))
                                End If
                            End If
                        End If
                    End If
                    'test for tempban id
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.TEMPBANID.", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowTempBan.Checked Then
                            'get player id
                            iBanCallKickID = CInt(sDataGridViewRowNumber.Substring(InStrRev(sDataGridViewRowNumber, "tempbanid.", -1, CompareMethod.Text) + 9))
                            'get remote admin callers player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'get players name from thier id number
                                sBanCallKickName = Match_Player_Name("", iBanCallKickID)
                                If Strings.Left(sBanCallKickName, 19) = "Can not kick player" Then
                                    'send message to server that the player is unable to be mactched
                                    Socket_Send_Message("say " & sBanCallKickName)
                                Else
                                    'remote admin call has succeded so act upon the call
                                    Socket_Send_Message("kick " & Chr(34) & sBanCallKickName & Chr(34))
                                End If
                            End If
                        End If
                    End If
                    'test for ban id
                    If InStr(UCase(sDataGridViewRowNumber), "MAX.BANID.", CompareMethod.Binary) > 0 And InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 Then
                        If chkRemoteAdminAllowBan.Checked Then
                            'get player id
                            iBanCallKickID = CInt(sDataGridViewRowNumber.Substring(InStrRev(sDataGridViewRowNumber, "banid.", -1, CompareMethod.Text) + 5))
                            'get remote admin callers player name
                            sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                            bRemoteAdminTrueFalse = PBucon_Admin_Player(sPlayerName)
                            If bRemoteAdminTrueFalse = True Then
                                'get players name from thier id number
                                sBanCallKickName = Match_Player_Name("", iBanCallKickID)
                                If Strings.Left(sBanCallKickName, 19) = "Can not kick player" Then
                                    'send message to server that the player is unable to be mactched
                                    Socket_Send_Message("say " & sBanCallKickName)
                                Else
                                    'remote admin call has succeded so act upon the call
                                    Socket_Send_Message("banuser " & Chr(34) & sBanCallKickName & Chr(34))
                                End If
                            End If
                        End If
                    End If
                End If
                'test for quick chat commands not to show in live game server chat is a commnad line
                If InStr(sDataGridViewRowNumber, "] ->", CompareMethod.Binary) > 0 And _
                    (InStr(sDataGridViewRowNumber, "ú", CompareMethod.Binary) > 0 _
                    Or InStr(sDataGridViewRowNumber, "^", CompareMethod.Binary) > 0) Then

                    If InStr(sDataGridViewRowNumber, "QUICKMESSAGE_", CompareMethod.Binary) > 0 Then
                        sChatType = "Q"
                    Else
                        sChatType = "C"
                    End If
                    'get line of live chat data
                    sDate = PBuconDate(sDataGridViewRowNumber)
                    sChatText = PBuconChat(sDataGridViewRowNumber)
                    sPlayerName = NoColour(PBuconChatName(sDataGridViewRowNumber))
                    'remove the charector in end of server name column if its empty
                    If sChatText <> "^7" Then

                        'add data into the array to put into the databale pbuconland
                        row("Date") = sDate
                        row("Rec") = sChatType
                        row("Slot") = ""
                        row("Player") = sPlayerName

                        'save banword data if data has banned words
                        If sChatType = "C" And bWordBanningEnabled Then
                            sBadWord = PBucon_Is_Word_Banned(sChatText)
                            'if there are no matched banned words then sBadWord is equial to 'no'
                            If sBadWord <> "no" Then
                                row("Bad") = PBucon_Player_List_Count(sPlayerName, sBadWord)
                                sChatText = sChatText
                            Else
                                row("Bad") = ""
                            End If
                        Else
                            row("Bad") = ""
                        End If

                        row("Chat") = sChatText
                        row("GUID") = ""
                        dtPBucon.Rows.Add(row)
                        bPBuconTextBoxNewData = True

                    End If

                End If

            End If


            'add 1 to dFileDataRow
            dFileDataRow = dFileDataRow + 1

            'see if the data is to be archived
            If bPBuconArchiveChat Then

                sArchiveString = row(0) & sPBuconDelim
                sArchiveString += row(1) & sPBuconDelim
                sArchiveString += row(2) & sPBuconDelim
                sArchiveString += " " & row(3) & sPBuconDelim
                sArchiveString += " " & row(4) & sPBuconDelim
                sArchiveString += row(5) & sPBuconDelim
                sArchiveString += row(6)


                'if the archive string is not empty then save it to the text file, else do nothing
                If sArchiveString.Length > 8 Then

                    OutPut_To_Text_File(sArchiveString, sArchiveFile)
                End If

                sArchiveString = ""

            End If
            row = Nothing

        End While

        'set the number of the rows that are not to be updated to
        'the number of the last row in the array before this data set is added
        dFileDataRow = lLen
        sDataGridViewRowNumber = Nothing

        If menuPbuconAutoScrole.Checked Then
            'if there is new data add to the pbucon text box move the pointer to the end of the text
            'to give the auto scroll effect
            If bPBuconTextBoxNewData Then
                bPBuconTextBoxNewData = False
                If dgPBUCON.Rows.Count > 2 Then
                    dgPBUCON.CurrentCell = dgPBUCON(0, dgPBUCON.Rows.Count - 1)
                End If
            End If
        End If

        If sFileRenameStatus = "renameok" Then

            dFileDataRow = 0
        End If

        tmrPBUCON.Enabled = True

        Exit Sub


canterrorbutwillstillrunvb:

        sErrDesc = "Err Number: " & Err.Number & vbCrLf
        sErrDesc = sErrDesc & "Err Description: " & Err.Description

        sPBuconDataGridView = sPBuconDataGridView & ""
        sPBuconDataGridView = sPBuconDataGridView & "Player Name: " & sPlayerName & vbCrLf
        sPBuconDataGridView = sPBuconDataGridView & "Plater Name Colour: " & sPlayerNamePlusColour & vbCrLf
        sPBuconDataGridView = sPBuconDataGridView & "Chat Type: " & sChatType & vbCrLf
        sPBuconDataGridView = sPBuconDataGridView & "Date: " & sDate & vbCrLf
        sPBuconDataGridView = sPBuconDataGridView & "GUID: " & sGuid & vbCrLf
        sPBuconDataGridView = sPBuconDataGridView & "Slot No: " & sSlotNo & vbCrLf
        sPBuconDataGridView = sPBuconDataGridView & "Chat Line: " & sChatText & vbCrLf

        Error_Log(sFunctionName, sErrDesc, sPBuconDataGridView)


        Select Case Err.Number

            Case 5

                MsgBox("Error " & Err.Number & vbCrLf & "Error " & Err.Description, MsgBoxStyle.Exclamation, "RconMax(MW) - " & sFunctionName)

            Case Else
                MsgBox("Error " & Err.Number & vbCrLf & "Error " & Err.Description,
                MsgBoxStyle.Exclamation, "RconMax(MW) - " & sFunctionName)

        End Select

        If dFileDataRow < lLen Then
            dFileDataRow = dFileDataRow + 1
        End If
        tmrPBUCON.Enabled = True


    End Sub

End Class
