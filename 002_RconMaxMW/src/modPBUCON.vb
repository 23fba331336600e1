''' <summary>
''' Moderates in-game chat and tracks connected players. Parsers pull the date, slot, GUID, name and
''' chat text out of server log rows, using fixed positions and marker characters. The grid
''' dgvPBuconPlayers on frmRconMax holds one row per slot (row = slot minus one) with Player, GUID,
''' Strikes, Greeting and PlayerColour. PBucon_Is_Word_Banned checks chat against the good-word and
''' bad-word arrays. PBucon_Player_List_Count turns an action code into warnings, kicks and bans
''' sent through Socket_Send_Message, updating strikes in the grid and the warn and kick counters.
''' Option flags, thresholds and message texts are module-level globals read here, and only
''' bPBuconRemoveDupLetters is assigned in this module.
''' </summary>
Module modPBUCON
    ''' <summary>
    ''' Returns "no" when the chat line is clean, otherwise the code stored in row 1 of
    ''' PBuconBadWords beside the first matching bad word in row 0; any runtime error also yields
    ''' "no" after a message box.
    ''' </summary>
    Public Function PBucon_Is_Word_Banned(ByVal sChatLine As String)
        On Error GoTo PBucon_Check_Bad_Word_Error
        Dim bGoodWordsExist As Boolean
        Dim i As Int32
        Dim iCount As Int32
        Dim r As String
        Dim x As String
        Dim sGoodWords As String
        Dim sModFunctionName As String
        Dim sTemp() As String

        sModFunctionName = "PBucon Is Word Banned"
        r = "no"
        i = 0
        iCount = 0
        sGoodWords = ""

        bGoodWordsExist = False
        'Check if good words exists
        If PBuconGoodWords.GetLength(0) = 1 And PBuconGoodWords(0) Is Nothing Then
            bGoodWordsExist = False
        Else
            bGoodWordsExist = True
        End If

        'Chat line to lower case and trim
        sChatLine = LCase(sChatLine).Trim


        'Remove good words
        If bGoodWordsExist = True Then
            If bPBuconExactMatchGoodWords = False Then
                ' In substring mode each good word is deleted wherever it appears, even inside a
                ' longer word, so with good word "class" the line "classic" becomes "ic".
                For Each x In PBuconGoodWords
                    sChatLine = sChatLine.Replace(x, "")
                Next
            Else
                ' Exact mode rebuilds the line from the space-separated words that equal no good
                ' word, compared case-insensitively, each followed by one space.
                sTemp = sChatLine.Split(" ")
                sChatLine = ""
                For Each word In sTemp
                    sGoodWords = word
                    For Each x In PBuconGoodWords
                        If LCase(sGoodWords) = LCase(x) Then
                            sGoodWords = ""
                            Exit For
                        End If

                    Next
                    If sGoodWords <> "" Then
                        sChatLine = sChatLine & sGoodWords & " "
                    End If

                Next
            End If
        End If


        ' A line made up only of good words is treated as clean.
        If sChatLine.Trim = "" Then
            r = "no"
            Return r
        End If

        'remove spaces
        If bPBuconRemoveSpaces = True Then
            ' Joining the words lets spaced-out spelling match, so "b a d" can match a bad word
            ' "bad".
            sChatLine = LCase(sChatLine).Replace(" ", "")
        End If

        iCount = PBuconBadWords.GetLength(1)
        ' An empty bad-word list is a single column whose word is the empty string.
        If iCount = 1 And PBuconBadWords(0, 0) = "" Then Return r

        i = 0
        Do While i < iCount
            ' This is a plain substring test in list order, and the first hit decides the returned
            ' code.
            If InStr(sChatLine, PBuconBadWords(0, i)) > 0 Then
                 r = PBuconBadWords(1, i)
                Return r
            End If
            i = i + 1
        Loop

        'remove double letters
        bPBuconRemoveDupLetters = True
        If bPBuconRemoveDupLetters = True Then
            Dim z As String
            Dim j As Int32
            z = ""
             j = 97
            ' Codes 97 to 122 are a to z, and the line is already lower case; each repeated-letter
            ' run collapses to one letter, so "heeelllo" becomes "helo" before the bad words are
            ' checked again.
            Do While j <= 122
                z = Chr(j)
                Do While sChatLine.Contains(z & z)
                    sChatLine = sChatLine.Replace(z & z, z)
                Loop
                j = j + 1
            Loop

            i = 0
            Do While i < iCount
                If InStr(sChatLine, PBuconBadWords(0, i)) > 0 Then
                    r = PBuconBadWords(1, i)
                    Return r
                End If
                i = i + 1
            Loop
        End If

        Return r

PBucon_Check_Bad_Word_Error:
        Dim snumber As Integer
        snumber = Err.Number
        MsgBox("Error " & Err.Number & vbCrLf & _
            Err.Description, MsgBoxStyle.Exclamation, "RconMax(MW) - " & sModFunctionName)
        Err.Clear()
        r = "no"
        Return r
    End Function

    ''' <summary>
    ''' Slot is one-based and maps to grid row slot minus one, so slot "3" is row 2; the name and
    ''' greeting flag are set only if that row still holds the same GUID, and "OK" is returned
    ''' either way.
    ''' </summary>
    Public Function PBucon_Set_Welcome_Sent(ByVal sSlot As String, _
            ByVal sGUID As String, ByVal sPlayerName As String)
        Dim i As Int32
        i = CInt(sSlot) - 1

        If frmRconMax.dgvPBuconPlayers.Item("GUID", i).Value = sGUID Then
            frmRconMax.dgvPBuconPlayers.Item("Player", i).Value = sPlayerName
            frmRconMax.dgvPBuconPlayers.Item("Greeting", i).Value = 1
        End If
        Return "OK"
    End Function

    ''' <summary>
    ''' Returns "YES" only when the slot's row holds this GUID and its Greeting cell is 1, otherwise
    ''' "NO".
    ''' </summary>
    Public Function PBucon_Has_Welcome_Been_Sent(ByVal sSlot As String, _
            ByVal sGUID As String)
        Dim i As Int32
        i = CInt(sSlot) - 1

        If frmRconMax.dgvPBuconPlayers.Item("GUID", i).Value = sGUID Then
            If frmRconMax.dgvPBuconPlayers.Item("Greeting", i).Value = 1 Then
                Return "YES"
            End If
        End If
        Return "NO"
    End Function

    Public Function PBucon_Player_List_Add(ByVal sSlot As String, _
            ByVal sGUID As String, ByVal sPlayerName As String, _
            ByVal sPlayerNameColour As String)

        Dim i As Int32
        i = CInt(sSlot) - 1

        ' The same GUID means the same player with a new name or colour, so strikes and greeting
        ' are kept; a different GUID is a new occupant, and both are reset to 0.
        If frmRconMax.dgvPBuconPlayers.Item("GUID", i).Value = sGUID Then
            frmRconMax.dgvPBuconPlayers.Item("Player", i).Value = sPlayerName
            frmRconMax.dgvPBuconPlayers.Item("PlayerColour", i).Value = sPlayerNameColour
        Else
            frmRconMax.dgvPBuconPlayers.Item("Player", i).Value = sPlayerName
            frmRconMax.dgvPBuconPlayers.Item("GUID", i).Value = sGUID
            frmRconMax.dgvPBuconPlayers.Item("Strikes", i).Value = 0
            frmRconMax.dgvPBuconPlayers.Item("Greeting", i).Value = 0
            frmRconMax.dgvPBuconPlayers.Item("PlayerColour", i).Value = sPlayerNameColour
        End If

        Return "OK"
    End Function

    Public Function PBucon_Player_List_Remove(ByVal sSlot As String)
        Dim i As Int32
        i = CInt(sSlot) - 1

            ' Clears the slot's row in place rather than deleting it, so row indices keep matching
            ' slot numbers.
            frmRconMax.dgvPBuconPlayers.Item("Player", i).Value = ""
            frmRconMax.dgvPBuconPlayers.Item("GUID", i).Value = ""
            frmRconMax.dgvPBuconPlayers.Item("Strikes", i).Value = 0
            frmRconMax.dgvPBuconPlayers.Item("Greeting", i).Value = 0
            frmRconMax.dgvPBuconPlayers.Item("PlayerColour", i).Value = ""

        Return "OK"
    End Function


    ''' <summary>
    ''' Returns True only if the first grid row with this exact name has a GUID listed in
    ''' PBuconApprovedPlayers whose row 3 equals "1"; an unknown name yields False.
    ''' </summary>
    Public Function PBucon_Admin_Player(ByVal sPlayerName As String)
        Dim i As Int32 = 0
        Dim c As Int32 = 0
        Dim bAdmin As Boolean = False
        Dim Max As Int32 = 0
        Dim w As Int32 = 0
        Dim sGUID As String = ""
        '
        'Find the player GUID
        Max = PBuconApprovedPlayers.GetUpperBound(1)
        w = frmRconMax.dgvPBuconPlayers.Rows.Count
        Do While i < w
            If frmRconMax.dgvPBuconPlayers.Item("Player", i).Value = sPlayerName Then
                sGUID = frmRconMax.dgvPBuconPlayers.Item("GUID", i).Value
                c = 1
                ' Column 0 of the approved list is skipped; entries run from column 1 to the upper
                ' bound, with row 1 the GUID and row 3 the enabled flag.
                Do While c <= Max
                    If PBuconApprovedPlayers(1, c) = sGUID And PBuconApprovedPlayers(3, c) = "1" Then
                        bAdmin = True
                        Exit Do
                    End If
                    c = c + 1
                Loop
                Exit Do
            End If
            i = i + 1
        Loop
        Return bAdmin
    End Function
    ''' <summary>
    ''' Rebuilds dtApprovedPlayers from PBuconApprovedPlayers columns 1 to the upper bound. Row 0
    ''' becomes No, row 1 GUID and row 2 Player, and Enable is True only when row 3 is "1"; missing
    ''' entries become empty text or False.
    ''' </summary>
    Public Sub PBucon_Admin_Playes_Load()
        Dim i As Int32 = 0
        Dim c As Int32 = 0
        Dim Max As Int32 = 0
        Dim sGUID As String = ""
        Dim sPlayer As String = ""
        Dim sTemp As String = 0
        '

        Max = PBuconApprovedPlayers.GetUpperBound(1)
        dtApprovedPlayers.Clear()

        For c = 1 To Max
            Dim NewRow As DataRow = dtApprovedPlayers.NewRow
            i = PBuconApprovedPlayers(0, c)
            If PBuconApprovedPlayers(1, c) Is Nothing Then
                sGUID = ""
            Else
                sGUID = CStr(PBuconApprovedPlayers(1, c))
            End If
            If PBuconApprovedPlayers(2, c) Is Nothing Then
                sPlayer = ""
            Else
                sPlayer = CStr(PBuconApprovedPlayers(2, c))
            End If
            If PBuconApprovedPlayers(3, c) Is Nothing Then
                sTemp = 0
            Else
                sTemp = CStr(PBuconApprovedPlayers(3, c))
            End If
            NewRow.Item("No") = i
            NewRow.Item("GUID") = sGUID
            NewRow.Item("Player") = sPlayer
            If sTemp = "1" Then
                NewRow.Item("Enable") = True
            Else
                NewRow.Item("Enable") = False
            End If
            dtApprovedPlayers.Rows.Add(NewRow)
        Next

    End Sub


    ''' <summary>
    ''' Finds the player's row by exact name and applies the action named by sType: BI ban, TI temp
    ''' ban, KI kick, OW warning, CW strike. The return code names the action taken, in parentheses
    ''' when its option is off and nothing was sent; an unrecognised sType returns an empty string.
    ''' </summary>
    Public Function PBucon_Player_List_Count(ByVal sPlayerName As String, ByVal sType As String)
        Dim i As Int32 = 0
        Dim p As Int32 = 0
        Dim iStrikes As Int32
        ' 999 is the not-found sentinel; iKSlot keeps the grid's Slot value, and iSlot is that
        ' value minus one, the number put into the server commands.
        Dim iSlot As Int32 = 999
        Dim iKSlot As Int32 = 999
        Dim sTemp As String = ""

        p = frmRconMax.dgvPBuconPlayers.Rows.Count - 1

        Do While i <= p
            If frmRconMax.dgvPBuconPlayers.Item("Player", i).Value = sPlayerName Then
                iKSlot = frmRconMax.dgvPBuconPlayers.Item("Slot", i).Value
                iSlot = frmRconMax.dgvPBuconPlayers.Item("Slot", i).Value - 1
                iStrikes = frmRconMax.dgvPBuconPlayers.Item("Strikes", i).Value
                Exit Do
            End If
            i = i + 1
        Loop

        ' An unmatched name has no slot to act on, so only the standard warning is said and "X?"
        ' is returned.
        If iKSlot = 999 Then
            Socket_Send_Message("say " & sPlayerName & " " & sPBuconWarningMessage)
            Return "X?"
        End If

        Select Case sType
            Case "BI"
                If bPBuconInstantBan = True Then
                    Socket_Send_Message("banclient " & iSlot)
                    Socket_Send_Message("say Player " & sPlayerName & " " & sPBuconKickReasonMessage)
                    ' The counter is display text, parsed back with CDbl, incremented and
                    ' rewritten with the #,##0 pattern.
                    frmRconMax.txtPBuconQtyKick.Text = Format(CDbl(frmRconMax.txtPBuconQtyKick.Text) + 1, "#,##0")
                    Return "BI"
                Else
                    Return "(BI)"
                End If
            Case "TI"
                If bPBuconInstantTempBan = True Then
                    Socket_Send_Message("tempbanclient " & iSlot)
                    Socket_Send_Message("say Player " & sPlayerName & " " & sPBuconKickReasonMessage)
                    frmRconMax.txtPBuconQtyKick.Text = Format(CDbl(frmRconMax.txtPBuconQtyKick.Text) + 1, "#,##0")
                    Return "TI"
                Else
                    Return "(TI)"
                End If
            Case "KI"
                If bPBuconInstantKick = True Then
                    Socket_Send_Message("clientkick " & iSlot)
                    Socket_Send_Message("say Player " & sPlayerName & " " & sPBuconKickReasonMessage)
                    frmRconMax.txtPBuconQtyKick.Text = Format(CDbl(frmRconMax.txtPBuconQtyKick.Text) + 1, "#,##0")
                    Return "KI"
                Else
                    Return "(KI)"
                End If
            Case "OW"
                If bPBuconWarnOnly = True Then
                    Socket_Send_Message("say " & sPlayerName & " " & sPBuconWarningMessage)
                    frmRconMax.txtPBuconQtyWarn.Text = Format(CDbl(frmRconMax.txtPBuconQtyWarn.Text) + 1, "#,##0")
                    Return "OW"
                Else
                    Return "(OW)"
                End If
            Case "CW"
                ' The new strike total is written back to row i, the row found by name.
                iStrikes = iStrikes + 1
                frmRconMax.dgvPBuconPlayers.Item("Strikes", i).Value = iStrikes
                ' The auto action fires once strikes reach iPBuconKickAt while connected; with
                ' kick at 3 and temp ban chosen, the third strike sends tempbanclient and returns
                ' "X3TB". An unrecognised kick type sends no command and returns just "X3".
                If bPBuconAutoKick = True AndAlso iStrikes >= iPBuconKickAt AndAlso iAmConnected = 1 Then
                    Select Case LCase$(sPBuconKickType)
                        Case "kickonly"
                            sTemp = "KO"
                            Socket_Send_Message("clientkick " & iSlot)
                        Case "tempban"
                            sTemp = "TB"
                            Socket_Send_Message("tempbanclient " & iSlot)
                        Case "ban"
                            sTemp = "B"
                            Socket_Send_Message("banclient " & iSlot)
                    End Select

                    ' The kick counter and the announcement depend on a non-empty reason message,
                    ' not on which command was sent.
                    If sPBuconKickReasonMessage.Trim <> "" Then
                        frmRconMax.txtPBuconQtyKick.Text = Format(CDbl(frmRconMax.txtPBuconQtyKick.Text) + 1, "#,##0")
                        Socket_Send_Message("say Player " & sPlayerName & " " & sPBuconKickReasonMessage)
                    End If

                    Return "X" & iStrikes & sTemp
                End If
                ' The final warning comes one strike before the kick, so with kick at 3 and two
                ' strikes it sends the final message and returns "X2"; it takes precedence over
                ' the ordinary warning below.
                If bPBuconAutoWarn = True And bPBuconAutoKick = True AndAlso (iStrikes + 1) = iPBuconKickAt AndAlso iAmConnected = 1 Then
                    frmRconMax.txtPBuconQtyWarn.Text = Format(CDbl(frmRconMax.txtPBuconQtyWarn.Text) + 1, "#,##0")
                    Socket_Send_Message("say " & sPlayerName & " " & sPBuconFinalWarningMessage)
                    Return "X" & iStrikes
                End If
                If bPBuconAutoWarn = True AndAlso iStrikes >= iPBuconWarnAt AndAlso iAmConnected = 1 Then
                    frmRconMax.txtPBuconQtyWarn.Text = Format(CDbl(frmRconMax.txtPBuconQtyWarn.Text) + 1, "#,##0")
                    Socket_Send_Message("say " & sPlayerName & " " & sPBuconWarningMessage)
                    Return "X" & iStrikes
                End If
                ' No message was sent, so the strike count comes back in parentheses, for example
                ' "(X1)".
                Return "(X" & iStrikes & ")"
        End Select

        Return ""
    End Function

    ''' <summary>
    ''' Returns the zero-based grid row holding this GUID, or 999 when none does; the result is a
    ''' row index, not a slot number.
    ''' </summary>
    Public Function PBucon_Is_In_Player_List(ByVal sGUID As String)
        Dim bInList As Boolean = False
        Dim i As Int32 = 0
        Dim p As Int32 = 0

        p = frmRconMax.dgvPBuconPlayers.Rows.Count
        Do While i < p
            If frmRconMax.dgvPBuconPlayers.Item("GUID", i).Value = sGUID Then
                Return i
            End If
            i = i + 1
        Loop
        Return 999
    End Function

    ''' <summary>
    ''' Reads fixed positions (characters 1-2 month, 4-5 day, 7-10 year, 12-19 time) and returns
    ''' them as year-month-day followed by the time; a shorter row raises an error.
    ''' </summary>
    Public Function PBuconDate(ByVal sDataRow As String)
        Dim sDate As String = ""
        Dim sMonth As String
        Dim sDay As String
        Dim sYear As String
        Dim sTime As String

        sMonth = sDataRow.Substring(1, 2)
        sDay = sDataRow.Substring(4, 2)
        sYear = sDataRow.Substring(7, 4)
        sTime = sDataRow.Substring(12, 8)

        sDate = sYear & "-" & sMonth & "-" & sDay & " " & sTime

        Return sDate
    End Function

    Public Function PBuconJoinSlot(ByVal sDataRow As String)
        Dim sTemp As String = ""
        Dim iStart As Int32
        Dim iEnd As Int32

        iStart = 0
        iEnd = 0

        iStart = InStr(1, sDataRow, "#")
        iEnd = InStr(iStart, sDataRow, ")")

        ' InStr is one-based and Substring zero-based, so starting Substring at the InStr position
        ' of "#" skips the "#", and length iEnd - iStart - 1 stops before ")"; in "(slot #7)" this
        ' gives Substring(7, 1) = "7".
        sTemp = sDataRow.Substring(iStart, iEnd - iStart - 1)
        Return sTemp
    End Function

    Public Function PBuconJoinGUID(ByVal sDataRow As String)
        Dim sTemp As String = ""
        Dim iStart As Int32
        Dim iEnd As Int32

        iStart = 0
        iEnd = 0
        ' The search starts at position 30, past the start of the row; the same arithmetic as the
        ' slot parser returns the text between the brackets.
        iStart = InStr(30, sDataRow, "[")
        iEnd = InStr(iStart, sDataRow, "]")

        sTemp = sDataRow.Substring(iStart, iEnd - iStart - 1)
        Return sTemp
    End Function

    Public Function PBuconJoinName(ByVal sDataRow As String)
        Dim sTemp As String = ""
        Dim iStart As Int32
        Dim iEnd As Int32

        iStart = 0
        iEnd = 0

        ' Returns the text between the first pair of double quotes found from position 30 onward.
        iStart = InStr(30, sDataRow, Chr(34))
        iEnd = InStr(iStart + 1, sDataRow, Chr(34))

        sTemp = sDataRow.Substring(iStart, iEnd - iStart - 1)
        Return sTemp
    End Function

    Public Function PBuconDisconnectedName(ByVal sDataRow As String)
        Dim sTemp As String = ""
        Dim iStart As Int32
        Dim iEnd As Int32

        iStart = 0
        iEnd = 0

        ' Takes the text after the first colon at or past position 25, up to the EXE_DISCONNECTED
        ' marker, trimmed.
        iStart = InStr(25, sDataRow, ":")
        iEnd = InStr(iStart + 1, sDataRow, "EXE_DISCONNECTED")

        sTemp = sDataRow.Substring(iStart, iEnd - iStart - 1).Trim

        Return sTemp
    End Function

    Public Function PBuconLostName(ByVal sDataRow As String)
        Dim sTemp As String = ""
        Dim iStart As Int32
        Dim iEnd As Int32

        iStart = 0
        iEnd = 0

        ' Takes everything after the first ")" at or past position 75, trimmed; if there is none,
        ' InStr gives 0 and the whole row is returned trimmed.
        iStart = InStr(75, sDataRow, ")")
        iEnd = sDataRow.Length

        sTemp = sDataRow.Substring(iStart, iEnd - iStart).Trim

        Return sTemp
    End Function

    Public Function PBuconChatName(ByVal sDataRow As String)
        Dim sTemp As String = ""
        Dim iStart As Int32
        Dim iEnd As Int32

        iStart = 0
        iEnd = 0

        ' The name sits between the first ">" and the ú separator, or the first "^" after ">" when
        ' there is no ú; if no end marker follows, an empty string is returned.
        iStart = InStr(1, sDataRow, ">")
        iEnd = InStr(iStart + 1, sDataRow, "ú")
        If iEnd = 0 Then
            iEnd = InStr(iStart + 1, sDataRow, "^")
        End If

        If iEnd > iStart Then
            sTemp = sDataRow.Substring(iStart, iEnd - iStart - 1).Trim
        End If

        Return sTemp
    End Function

    Public Function PBuconChat(ByVal sDataRow As String)
        Dim sTemp As String = ""
        Dim iStart As Int32
        Dim iEnd As Int32

        iStart = 0
        iEnd = 0

        ' With ú present, the message is everything after it, trimmed.
        iStart = InStr(1, sDataRow, "ú")
        If iStart > 0 Then
            iEnd = sDataRow.Length
            sTemp = sDataRow.Substring(iStart, iEnd - iStart).Trim
        End If

        If iStart = 0 Then
            ' Without ú, the minus one turns the one-based "^" position into its zero-based index,
            ' so the "^" is kept at the start of the returned text.
            iStart = InStr(1, sDataRow, "^") - 1
            iEnd = sDataRow.Length
            sTemp = sDataRow.Substring(iStart, iEnd - iStart).Trim
        End If

        Return sTemp
    End Function

    ''' <summary>
    ''' Builds a filter in DataColumn expression syntax into sPBuconRowFilter: unchecked menu items
    ''' hide Rec J and L, or Rec Q, with the parts joined by AND; with both items checked the filter
    ''' is empty.
    ''' </summary>
    Public Sub PBuconFilter()
        sPBuconRowFilter = ""

        If frmRconMax.menuPbuconShowJoinLeave.Checked = False Then
            sPBuconRowFilter = "Rec <> 'J' AND Rec <> 'L'"
        End If

        If frmRconMax.menuPbuconShowQuickMsg.Checked = False Then
            If sPBuconRowFilter <> "" Then
                sPBuconRowFilter = sPBuconRowFilter & " AND "
            End If
            sPBuconRowFilter = sPBuconRowFilter & "Rec <> 'Q'"
        End If
    End Sub

End Module
