Partial Module modDatabase

    ''' <summary>
    ''' Applies one language column to the controls of one form. sLanguage names the column.
    ''' sCalledFrom must equal "frmRconMax", "frmBannedWords" or "frmAddServer" to have any effect.
    ''' sGetType picks tooltips when it is "tooltip" and captions otherwise, so setting both needs
    ''' two calls. MyConnection must already be open; ExecuteReader throws InvalidOperationException
    ''' on a closed connection.
    ''' </summary>
    Public Sub Get_Language_Data(ByVal sLanguage As String, _
                                   ByVal sCalledFrom As String, _
                                   ByVal sGetType As String)

        ' The 1-based position of the next "<CR>" marker, as returned by InStr.
        Dim iLoc As Integer
        ' sSql ends up as the language column select followed by one WHERE clause, and the space
        ' at the end of the first part keeps the two apart. For example, sLanguage "French" with
        ' sGetType "tooltip" gives SELECT ItemName, [French] AS ItemText FROM MaxLanguageData
        ' WHERE ItemType = 'tooltip'. A value such as "Fr]ench" is sent as [French]. MyCommand and
        ' MyDataReader are fields declared outside this sub, so each call replaces whatever
        ' command and reader they held before.
        Dim sSql As String = ""
        ' sData is declared once for the whole loop rather than per row. Every row that reaches a
        ' Select block first reassigns it from its own cell, so text never carries from one row
        ' into another row's control. A skipped row leaves the previous value in place, but
        ' nothing reads it before the next assignment.
        Dim sData As String = ""
        'sCalledFrom is the origin of the call i.e frmRconMax

        sSql = "SELECT ItemName, [" & Replace(sLanguage, "]", "") & "] AS ItemText FROM MaxLanguageData "

        ' Each language is a column of MaxLanguageData, so sLanguage goes into the statement as a
        ' bracketed column name, not as a parameter. OleDb parameters bind values only, never
        ' identifiers. Every "]" was removed from it first so the name cannot close the brackets
        ' early. The column is aliased ItemText so the loop reads the same field name whatever the
        ' language. A name that matches no column makes the statement fail when it runs; it does
        ' not return empty rows.
        If sGetType = "tooltip" Then
            ' Only an exact "tooltip" in sGetType selects this branch. "Tooltip", "tip" or any
            ' other value falls to the caption query and, below, to the caption branches. The two
            ' choices therefore always agree.
            sSql = sSql & "WHERE ItemType = 'tooltip'"
        Else
            ' Any row not marked "tooltip" is treated as a caption. Under SQL comparison rules a
            ' row whose ItemType is NULL matches neither "=" nor "<>", so neither query ever loads
            ' it. One ItemName may have both a caption row and a tooltip row, for example
            ' lblPBuconWarns, and this filter keeps the two apart.
            sSql = sSql & "WHERE ItemType <> 'tooltip'"
        End If

        ' The statement has no ORDER BY, so rows arrive in no defined order. If an ItemName
        ' appears twice within the same ItemType, whichever row is read last sets the control, and
        ' which one that is is not fixed.
        MyCommand = New OleDb.OleDbCommand(sSql, MyConnection)

        'Get records.
        MyDataReader = MyCommand.ExecuteReader()

        ' Each row sets at most one control. A row whose ItemName has no Case below is read and
        ' ignored without error. A new control therefore needs both a table row and a Case here
        ' before it shows translated text.
        While MyDataReader.Read()
            ' A NULL cell for this language skips the row, so the control keeps whatever text it
            ' already shows, either its design-time text or the language applied before. The skip
            ' also stops DBNull from reaching the String assignment, which would throw
            ' InvalidCastException.
            If IsDBNull(MyDataReader.Item("ItemText")) Then
                ' Skip sits directly before End While, so this jump moves on to the next row
                ' without touching any control.
                GoTo Skip
            End If
            ' Item returns Object, and this assignment converts it to String implicitly. A cell
            ' holding a number such as 12 therefore arrives as "12". The marker loop and every
            ' Select block below work on this converted copy, never on the cell itself.
            sData = MyDataReader.Item("ItemText")
            ' An empty cell is handled like NULL: the control is left as it is, not blanked. After
            ' switching languages, a control whose cell is empty in the new language keeps the
            ' text from the previous one.
            If sData = "" Then
                ' The test matches only the empty string. A cell of spaces is not empty and has no
                ' marker, so it is never trimmed. Those spaces then replace the caption or the
                ' tooltip.
                GoTo Skip
            End If

' Each pass turns the first "<CR>" marker into a line break and jumps back here. The loop ends
' once no marker is left. The inserted vbCrLf never contains "<CR>", so every pass removes exactly
' one marker.
dataloop:
            ' InStr is 1-based and returns 0 when the marker is absent, so this test is the exit
            ' condition for the dataloop jump.
            If InStr(sData, "<CR>") > 0 Then
                ' The search always starts at the first character, so markers are replaced left to
                ' right and the number of passes equals the number of markers. "a<CR>b<CR>c" takes
                ' two passes. The first gives "a" & vbCrLf & "b<CR>c". The second finds the marker
                ' at position 5 of that text and ends with "a", a break, "b", a break and "c".
                iLoc = InStr(sData, "<CR>")
                ' Left keeps the characters before the marker and Mid resumes 4 characters later,
                ' which is the length of "<CR>". For example, "Save<CR>All" gives iLoc = 5,
                ' Left(sData, 4) = "Save" and Mid(sData, 9) = "All", so the result is "Save" &
                ' vbCrLf & "All". String.Trim removes spaces around the marker, and also removes
                ' any leading or trailing whitespace of the whole text, but only when a marker is
                ' present. It also removes CR and LF, so a break inserted on an earlier pass is
                ' trimmed off when the next marker follows it directly. "A<CR><CR>B" therefore
                ' becomes "A" & vbCrLf & "B", with one break and no blank line. A marker at
                ' position 1 gives Left(sData, 0) = "" and leaves a leading line break.
                sData = Left(sData, iLoc - 1).Trim & vbCrLf & Mid(sData, iLoc + 4).Trim
                ' Jumping back to dataloop re-tests the text for another marker.
                GoTo dataloop
            End If

            ' The pair of sCalledFrom and sGetType selects one of the Select blocks below. Any
            ' other form name still reads every returned row but changes nothing.
            If sCalledFrom = "frmRconMax" And sGetType <> "tooltip" Then

                'THE BIG BAG

                Select Case MyDataReader.Item("ItemName")

                    ' Tab page captions. Every Case in this block writes to the default instance
                    ' of frmRconMax, which VB creates on first reference. A separate copy made
                    ' with New frmRconMax would not receive these texts.
                    Case Is = "tpClassPerk"
                        ' Tab captions take sData with no suffix. A stored "Class<CR>Perks"
                        ' therefore reaches this tab as "Class", a line break and "Perks", because
                        ' the marker loop has already run.
                        frmRconMax.tpClassPerk.Text = sData

                    ' No tooltip Case in this sub names a tab page. A tooltip row keyed tpConnect
                    ' is read on the tooltip call and dropped without effect.
                    Case Is = "tpConnect"
                        frmRconMax.tpConnect.Text = sData

                    ' The key is compared with the whole ItemName value. A stored "tpFtp " with a
                    ' trailing space matches no Case, and the tab keeps its earlier text.
                    Case Is = "tpFtp"
                        frmRconMax.tpFtp.Text = sData

                    ' The caption is written on every call whose language cell is filled, even
                    ' when the text is unchanged, because nothing compares it with the current
                    ' Text first.
                    Case Is = "tpGameMode"
                        frmRconMax.tpGameMode.Text = sData

                    ' The only link between a row and a control is this string and the member name
                    ' after frmRconMax. Moving a control to another tab or group needs no change
                    ' here as long as its name stays the same.
                    Case Is = "tpLoadout"
                        frmRconMax.tpLoadout.Text = sData

                    Case Is = "tpMaps"
                        frmRconMax.tpMaps.Text = sData

                    ' Nothing here strips line breaks for tab pages. A marker stored in a tab row
                    ' shows up in the tab text just as it does on a button.
                    Case Is = "tpMessages"
                        frmRconMax.tpMessages.Text = sData

                    Case Is = "tpMyCP"
                        frmRconMax.tpMyCP.Text = sData

                    Case Is = "tpPBucon"
                        frmRconMax.tpPBucon.Text = sData

                    Case Is = "tpPlayers"
                        frmRconMax.tpPlayers.Text = sData

                    Case Is = "tpRemoteAdmin"
                        frmRconMax.tpRemoteAdmin.Text = sData

                    Case Is = "tpServerGeneral"
                        frmRconMax.tpServerGeneral.Text = sData

                    Case Is = "tpServerOther"
                        frmRconMax.tpServerOther.Text = sData

                    ' Each tab key needs its own row in every language column. A language column
                    ' that lacks the row for one tab leaves only that tab untranslated.
                    Case Is = "tpSettings"
                        frmRconMax.tpSettings.Text = sData

                    Case Is = "tpSystem"
                        frmRconMax.tpSystem.Text = sData

                    Case Is = "tpWeapons"
                        frmRconMax.tpWeapons.Text = sData

                    ' Menu items. Select Case runs only the first Case that matches, so each row
                    ' sets a single control.
                    Case Is = "menuFile"
                        ' Menu captions go through the same default instance as the tabs. No
                        ' tooltip Case names a menu key, so only the caption call ever changes
                        ' them.
                        frmRconMax.menuFile.Text = sData

                    Case Is = "menuExit"
                        ' Only the Text is changed. Whatever the item does when chosen is
                        ' untouched, because this Case reaches no other member.
                        frmRconMax.menuExit.Text = sData

                    Case Is = "menuCOD4"
                        frmRconMax.menuCOD4.Text = sData

                    Case Is = "menuRunCOD4"
                        ' Keys are compared as whole strings, not as prefixes. menuRunCOD4
                        ' therefore does not also match menuRunCOD4Connect or
                        ' menuRunCOD4ConnectPassword, and each of the three needs its own row.
                        frmRconMax.menuRunCOD4.Text = sData

                    Case Is = "menuRunCOD4Connect"
                        frmRconMax.menuRunCOD4Connect.Text = sData

                    Case Is = "menuRunCOD4ConnectPassword"
                        frmRconMax.menuRunCOD4ConnectPassword.Text = sData

                    Case Is = "menuRunCOD4ConnectPriate"
                        ' The key and the control share the spelling "Priate". A row keyed with
                        ' any other spelling matches no Case, and the item keeps its earlier text.
                        frmRconMax.menuRunCOD4ConnectPriate.Text = sData

                    Case Is = "menuAbout"
                        frmRconMax.menuAbout.Text = sData

                    Case Is = "menuPBucon"
                        frmRconMax.menuPBucon.Text = sData

                    Case Is = "menuPbuconLicence"
                        frmRconMax.menuPbuconLicence.Text = sData

                    Case Is = "menuPbuconAutoScrole"
                        ' "AutoScrole" is spelled the same in the key and in the control name.
                        ' Both must change together.
                        frmRconMax.menuPbuconAutoScrole.Text = sData

                    Case Is = "menuPbuconShowJoinLeave"
                        frmRconMax.menuPbuconShowJoinLeave.Text = sData

                    Case Is = "menuPbuconShowQuickMsg"
                        frmRconMax.menuPbuconShowQuickMsg.Text = sData

                    Case Is = "menuPbuconAutoCheckIP"
                        frmRconMax.menuPbuconAutoCheckIP.Text = sData

                    Case Is = "menuPbuconHideConsole"
                        frmRconMax.menuPbuconHideConsole.Text = sData

                    Case Is = "menuPriority"
                        ' The parent item and its three children are four separate rows.
                        ' Translating the parent alone leaves the children in whatever language
                        ' they last received.
                        frmRconMax.menuPriority.Text = sData

                    Case Is = "menuPriorityHigh"
                        frmRconMax.menuPriorityHigh.Text = sData

                    Case Is = "menuPriorityNormal"
                        frmRconMax.menuPriorityNormal.Text = sData

                    Case Is = "menuPriorityLow"
                        frmRconMax.menuPriorityLow.Text = sData

                    ' The row key and the control are both spelled "meneHelp". Renaming either one
                    ' alone stops this caption from being applied.
                    Case Is = "meneHelp"
                        frmRconMax.meneHelp.Text = sData

                    ' Group box captions take the stored text as is, with no suffix.
                    Case Is = "gbFTP"
                        ' gbFTP also has a tooltip Case in the tooltip block. This Case runs only
                        ' on a caption call and leaves the group's tip as it is.
                        frmRconMax.gbFTP.Text = sData

                    ' The table holds label text without a trailing colon, and the colon is added
                    ' here. A row stored as "Server Name" shows as "Server Name:". Storing the
                    ' colon in the table would show two.
                    Case Is = "lblConnectServerName"
                        ' With a marker, the colon follows the last line only. "Server<CR>Name"
                        ' shows as "Server", a line break, then "Name:".
                        frmRconMax.lblConnectServerName.Text = sData & ":"

                    ' The colon is added in code as for the other labels.
                    Case Is = "lblConnectRconPassword"
                        frmRconMax.lblConnectRconPassword.Text = sData & ":"

                    Case Is = "cmdAddServer"
                        ' cmdAddServer has both a caption row and a tooltip row under the same
                        ' key. Only ItemType separates them, so this caption call never touches
                        ' the button's tip.
                        frmRconMax.cmdAddServer.Text = sData

                    Case Is = "cmdServerSave"
                        ' Like cmdAddServer, cmdServerSave is keyed identically in the tooltip
                        ' block. Renaming the control means changing both Cases and both table
                        ' rows.
                        frmRconMax.cmdServerSave.Text = sData

                    Case Is = "gbSendCommand"
                        ' gbSendCommand has no tooltip Case, so only its caption is ever
                        ' translated.
                        frmRconMax.gbSendCommand.Text = sData

                    Case Is = "lblServerResponse"
                        ' The colon is appended here, so the stored text has none.
                        frmRconMax.lblServerResponse.Text = sData & ":"

                    Case Is = "cmdDeleteServer"
                        ' The button's caption changes here; its tooltip is set on the separate
                        ' tooltip call, which reuses the key cmdDeleteServer.
                        frmRconMax.cmdDeleteServer.Text = sData

                    Case Is = "cmdSendCommand"
                        frmRconMax.cmdSendCommand.Text = sData

                    Case Is = "cmdServerGeneralSend"
                        ' The Send and Get buttons of this page are separate rows. A language that
                        ' fills only one of them leaves the other in its previous language.
                        frmRconMax.cmdServerGeneralSend.Text = sData

                    Case Is = "cmdServerGeneralGet"
                        frmRconMax.cmdServerGeneralGet.Text = sData

                    Case Is = "cmdServerShutDown"
                        ' cmdServerShutDown sits inside the group captioned by gbShutDownServer.
                        ' The two texts come from different rows and are never combined.
                        frmRconMax.cmdServerShutDown.Text = sData

                    Case Is = "cmdServerPasswordSet"
                        ' The Set and Clear buttons for the server password each have a caption
                        ' here and a tip in the tooltip block, which makes four rows for the two
                        ' controls.
                        frmRconMax.cmdServerPasswordSet.Text = sData

                    Case Is = "cmdServerPasswordClear"
                        frmRconMax.cmdServerPasswordClear.Text = sData

                    Case Is = "gbServerGeneralMisc"
                        ' gbServerGeneralMisc and gbServerGeneralInfo are caption-only keys. No
                        ' tooltip Case exists for either.
                        frmRconMax.gbServerGeneralMisc.Text = sData

                    Case Is = "gbServerGeneralInfo"
                        frmRconMax.gbServerGeneralInfo.Text = sData

                    Case Is = "cmdServerPrivateClientPasswordSet"
                        ' The long key must match the control name exactly. The Set and Clear keys
                        ' differ only in their last word.
                        frmRconMax.cmdServerPrivateClientPasswordSet.Text = sData

                    Case Is = "cmdServerPrivateClientPasswordClear"
                        frmRconMax.cmdServerPrivateClientPasswordClear.Text = sData

                    Case Is = "gbShutDownServer"
                        ' Group captions such as gbShutDownServer take the stored text with no
                        ' colon or other ending.
                        frmRconMax.gbShutDownServer.Text = sData

                    Case Is = "cmdPBrestart"
                        ' cmdPBrestart is translated on both calls: here for its caption, and in
                        ' the tooltip block for its tip.
                        frmRconMax.cmdPBrestart.Text = sData

                    Case Is = "cmdServerOtherGet"
                        frmRconMax.cmdServerOtherGet.Text = sData

                    Case Is = "cmdServerOtherSend"
                        frmRconMax.cmdServerOtherSend.Text = sData

                    Case Is = "cmdConnect"
                        ' cmdConnect is matched the same way in the tooltip block, so one key
                        ' serves both its caption row and its tooltip row.
                        frmRconMax.cmdConnect.Text = sData

                    Case Is = "cmdMapRotationget"
                        ' The key ends in a lower-case "get", as the control name does. The
                        ' tooltip Case uses the same spelling, so rows for both kinds must keep
                        ' it.
                        frmRconMax.cmdMapRotationget.Text = sData

                    Case Is = "cmdMapRotationAddMap"
                        frmRconMax.cmdMapRotationAddMap.Text = sData

                    Case Is = "cmdMapRotationClear"
                        frmRconMax.cmdMapRotationClear.Text = sData

                    Case Is = "cmdMapRotationAddAll"
                        frmRconMax.cmdMapRotationAddAll.Text = sData

                    Case Is = "cmdMapRotationSend"
                        frmRconMax.cmdMapRotationSend.Text = sData

                    Case Is = "cmdMapsLuckDip"
                        ' The button key uses "LuckDip". The related check box keys in the tooltip
                        ' block mostly use "LuckyDip", so each row must copy its own control's
                        ' spelling.
                        frmRconMax.cmdMapsLuckDip.Text = sData

                    Case Is = "gbMapsLuckDip"
                        ' gbMapsLuckDip has a caption Case only. The check boxes and radio buttons
                        ' inside it take tooltips instead.
                        frmRconMax.gbMapsLuckDip.Text = sData

                    Case Is = "cmdMapListStock"
                        ' The three map list buttons are independent rows. Each is set only from
                        ' the row whose key equals its own name.
                        frmRconMax.cmdMapListStock.Text = sData

                    Case Is = "cmdMapListCustom"
                        frmRconMax.cmdMapListCustom.Text = sData

                    Case Is = "cmdMapListBoth"
                        frmRconMax.cmdMapListBoth.Text = sData

                    Case Is = "cmdMapNextMap"
                        ' cmdMapNextMap has a tip as well, set by the tooltip call under the same
                        ' key.
                        frmRconMax.cmdMapNextMap.Text = sData

                    Case Is = "cmdMapRestart"
                        frmRconMax.cmdMapRestart.Text = sData

                    Case Is = "cmdMapFastRestart"
                        frmRconMax.cmdMapFastRestart.Text = sData

                    Case Is = "gbMapRotation"
                        ' gbMapRotation and gbMap have no tooltip Case, so a tooltip row keyed
                        ' with either name has no effect.
                        frmRconMax.gbMapRotation.Text = sData

                    Case Is = "gbMap"
                        frmRconMax.gbMap.Text = sData

                    Case Is = "cmdGameModeGetGameType"
                        ' The game-mode Get buttons below each have a tooltip Case too, except
                        ' cmdGameModeGetWar and cmdGameModeGetDm, which appear only in this
                        ' caption block.
                        frmRconMax.cmdGameModeGetGameType.Text = sData

                    Case Is = "cmdGameTypeSend"
                        frmRconMax.cmdGameTypeSend.Text = sData

                    Case Is = "cmdGameModeGetSd"
                        frmRconMax.cmdGameModeGetSd.Text = sData

                    Case Is = "cmdGameModeGetSab"
                        frmRconMax.cmdGameModeGetSab.Text = sData

                    Case Is = "cmdGameModeGetKoth"
                        frmRconMax.cmdGameModeGetKoth.Text = sData

                    Case Is = "cmdGameModeGetDomFfaWar"
                        ' "DomFfaWar" is one key for one button. The caption and the tooltip both
                        ' reach it through this exact string.
                        frmRconMax.cmdGameModeGetDomFfaWar.Text = sData

                    ' Weapon button captions. Each row key must equal the control name exactly,
                    ' including its spelling.
                    Case Is = "cmdWeaponsGetAssultRifles"
                        frmRconMax.cmdWeaponsGetAssultRifles.Text = sData

                    Case Is = "cmdWeaponsGetSMG"
                        frmRconMax.cmdWeaponsGetSMG.Text = sData

                    Case Is = "cmdWeaponsGetPistols"
                        frmRconMax.cmdWeaponsGetPistols.Text = sData

                    Case Is = "cmdWeaponsGetSniperRifles"
                        frmRconMax.cmdWeaponsGetSniperRifles.Text = sData

                    Case Is = "cmdWeaponsGetLMG"
                        frmRconMax.cmdWeaponsGetLMG.Text = sData

                    Case Is = "cmdWeaponsGetGrenades"
                        frmRconMax.cmdWeaponsGetGrenades.Text = sData

                    Case Is = "cmdWeaponsGetShotguns"
                        frmRconMax.cmdWeaponsGetShotguns.Text = sData

                    Case Is = "cmdWeaponsGetAll"
                        ' cmdWeaponsGetAll is a row of its own and does not set the captions of
                        ' the individual Get buttons above it.
                        frmRconMax.cmdWeaponsGetAll.Text = sData

                    Case Is = "cmdWeaponsSend"
                        ' The Send button is captioned here and tipped in the tooltip block under
                        ' the same key.
                        frmRconMax.cmdWeaponsSend.Text = sData

                    ' Unlike the colon labels, this label shows the stored text unchanged.
                    Case Is = "lblModWareFare"
                        frmRconMax.lblModWareFare.Text = sData

                    Case Is = "cmdPlayerGetList"
                        ' The player buttons from here on are each keyed by their own control
                        ' name. The same names reappear in the tooltip block.
                        frmRconMax.cmdPlayerGetList.Text = sData

                    Case Is = "cmdPlayerKick"
                        frmRconMax.cmdPlayerKick.Text = sData

                    Case Is = "cmdPlayerKickAll"
                        frmRconMax.cmdPlayerKickAll.Text = sData

                    Case Is = "cmdPlayerTempBan"
                        ' TempBan and Ban are distinct keys. A row for one never reaches the other
                        ' button, since matching is by whole string.
                        frmRconMax.cmdPlayerTempBan.Text = sData

                    Case Is = "cmdPlayerBan"
                        frmRconMax.cmdPlayerBan.Text = sData

                    Case Is = "cmdPlayerSave"
                        frmRconMax.cmdPlayerSave.Text = sData

                    Case Is = "cmdPlayerSendMessage"
                        frmRconMax.cmdPlayerSendMessage.Text = sData

                    Case Is = "gpPlayerMessage"
                        ' The key starts with "gp" rather than the "gb" used by the other group
                        ' captions, and the row must use the same two letters.
                        frmRconMax.gpPlayerMessage.Text = sData

                    Case Is = "chkPlayerNameNoColour"
                        ' chkPlayerNameNoColour takes a caption here and a tip in the tooltip
                        ' block. Its checked state is not affected by either.
                        frmRconMax.chkPlayerNameNoColour.Text = sData

                    Case Is = "cmdSetPlayerMessages"
                        frmRconMax.cmdSetPlayerMessages.Text = sData

                    ' The group caption is applied both to the box and to sPlayerCaption, which
                    ' keeps the translated text after this sub returns.
                    Case Is = "gbPlayers"
                        frmRconMax.gbPlayers.Text = sData
                        ' Only the caption branch sets sPlayerCaption, so it stays as before when
                        ' the cell is NULL or empty or when tooltips are loaded.
                        sPlayerCaption = sData

                    Case Is = "chkPlayerFullDataRow"
                        ' This check box is also tipped under the same key in the tooltip block.
                        frmRconMax.chkPlayerFullDataRow.Text = sData

                    Case Is = "gbAutoPlayers"
                        ' gbAutoPlayers is caption-only and takes the stored text unchanged.
                        frmRconMax.gbAutoPlayers.Text = sData

                    Case Is = "cmdMapLoadMap"
                        ' cmdMapLoadMap belongs to the maps controls even though it sits among the
                        ' player and message Cases here. Position in this block has no effect on
                        ' the result.
                        frmRconMax.cmdMapLoadMap.Text = sData

                    Case Is = "gbMessagesAuto"
                        frmRconMax.gbMessagesAuto.Text = sData

                    ' lblMessagesNewGroup and lblMessagesNewEdit are the two message labels that
                    ' end in a colon. The group boxes and buttons around them take their text
                    ' unchanged.
                    Case Is = "lblMessagesNewGroup"
                        ' The label receives the stored text plus ":".
                        frmRconMax.lblMessagesNewGroup.Text = sData & ":"

                    Case Is = "lblMessagesNewEdit"
                        ' Same colon rule as lblMessagesNewGroup.
                        frmRconMax.lblMessagesNewEdit.Text = sData & ":"

                    Case Is = "gbQuickMessage"
                        ' gbQuickMessage has no tooltip Case. The quick-message text box and its
                        ' buttons inside it take tips instead.
                        frmRconMax.gbQuickMessage.Text = sData

                    Case Is = "chkMessagesAutoSend"
                        ' chkMessagesAutoSend has both a caption and a tip, under one key.
                        frmRconMax.chkMessagesAutoSend.Text = sData

                    Case Is = "cmdMessageMoveUP"
                        ' The Move Up key keeps the capital "UP" of the control name, and the
                        ' tooltip Case uses the same spelling.
                        frmRconMax.cmdMessageMoveUP.Text = sData

                    Case Is = "cmdMessageMoveDown"
                        frmRconMax.cmdMessageMoveDown.Text = sData

                    Case Is = "cmdMessageSave"
                        frmRconMax.cmdMessageSave.Text = sData

                    Case Is = "cmdMessageDelete"
                        frmRconMax.cmdMessageDelete.Text = sData

                    Case Is = "cmdMessagesQuickmessageSend"
                        ' The key has a lower-case "m" in "Quickmessage", as the control name
                        ' does.
                        frmRconMax.cmdMessagesQuickmessageSend.Text = sData

                    Case Is = "lblMessageSendFreq"
                        ' The colon is added here, not in the table.
                        frmRconMax.lblMessageSendFreq.Text = sData & ":"

                    Case Is = "cmdMessageGroupAdd"
                        frmRconMax.cmdMessageGroupAdd.Text = sData

                    Case Is = "cmdMessageGroupDelete"
                        frmRconMax.cmdMessageGroupDelete.Text = sData

                    Case Is = "cmdMessagesQuickmessageClear"
                        frmRconMax.cmdMessagesQuickmessageClear.Text = sData

                    Case Is = "gbUpdates"
                        ' gbUpdates is caption-only. Only the update buttons and the update text
                        ' box get tooltips, and those tips carry the " RconMax(MW)" ending.
                        frmRconMax.gbUpdates.Text = sData

                    Case Is = "cmdSettingsUpdateCheck"
                        ' The caption is the stored text alone. Only this button's tooltip gets
                        ' the " RconMax(MW)" ending added.
                        frmRconMax.cmdSettingsUpdateCheck.Text = sData

                    Case Is = "cmdSettingsUpdatesGet"
                        ' As with cmdSettingsUpdateCheck, the product suffix is added to the tip
                        ' only, never to this caption.
                        frmRconMax.cmdSettingsUpdatesGet.Text = sData

                    Case Is = "gbDatabase"
                        frmRconMax.gbDatabase.Text = sData

                    Case Is = "cmdCompactDB"
                        ' cmdCompactDB is translated on both calls under one key. Only its caption
                        ' and tip change.
                        frmRconMax.cmdCompactDB.Text = sData

                    Case Is = "gbLanguage"
                        ' gbLanguage has no tooltip Case. Its language selector is tipped
                        ' separately under cbLanguageSelect.
                        frmRconMax.gbLanguage.Text = sData

                    Case Is = "gbServerPassword"
                        frmRconMax.gbServerPassword.Text = sData

                    Case Is = "gbPrivateClientPassword"
                        frmRconMax.gbPrivateClientPassword.Text = sData

                    Case Is = "cmdMessageNewEdit"
                        ' cmdMessageNewEdit is captioned here and tipped under the same key in the
                        ' tooltip block.
                        frmRconMax.cmdMessageNewEdit.Text = sData

                    Case Is = "gbMyServers"
                        frmRconMax.gbMyServers.Text = sData

                    Case Is = "gbMapsBuildRotation"
                        frmRconMax.gbMapsBuildRotation.Text = sData

                    Case Is = "gbClassLimits"
                        ' gbClassLimits is one of the group boxes that takes both a caption here
                        ' and a tooltip in the tooltip block.
                        frmRconMax.gbClassLimits.Text = sData

                    Case Is = "gbClassDropWeapons"
                        frmRconMax.gbClassDropWeapons.Text = sData

                    Case Is = "gbPerks1"
                        ' The three perk groups are separate caption-only keys. Only the check
                        ' boxes and Get buttons inside them have tooltip Cases.
                        frmRconMax.gbPerks1.Text = sData

                    Case Is = "gbPerks2"
                        frmRconMax.gbPerks2.Text = sData

                    Case Is = "gbPerks3"
                        frmRconMax.gbPerks3.Text = sData

                    ' Perk check box captions. The same names appear again as tooltip rows, and
                    ' sGetType decides which set is loaded.
                    Case Is = "chkPerksBulletDamage"
                        frmRconMax.chkPerksBulletDamage.Text = sData

                    Case Is = "chkPerksBulletPenetration"
                        frmRconMax.chkPerksBulletPenetration.Text = sData

                    Case Is = "chkPerksBulletAccuracy"
                        frmRconMax.chkPerksBulletAccuracy.Text = sData

                    Case Is = "chkPerksRof"
                        frmRconMax.chkPerksRof.Text = sData

                    Case Is = "chkPerksFastReload"
                        frmRconMax.chkPerksFastReload.Text = sData

                    Case Is = "chkPerksExtraAmmo"
                        frmRconMax.chkPerksExtraAmmo.Text = sData

                    Case Is = "chkPerksArmorVest"
                        frmRconMax.chkPerksArmorVest.Text = sData

                    Case Is = "chkPerksFragGrenade"
                        frmRconMax.chkPerksFragGrenade.Text = sData

                    Case Is = "chkPerksSpecialGrenade"
                        frmRconMax.chkPerksSpecialGrenade.Text = sData

                    Case Is = "chkPerksC4"
                        frmRconMax.chkPerksC4.Text = sData

                    Case Is = "chkPerksClaymore"
                        frmRconMax.chkPerksClaymore.Text = sData

                    Case Is = "chkPerksRpg"
                        frmRconMax.chkPerksRpg.Text = sData

                    Case Is = "chkPerksParabolic"
                        frmRconMax.chkPerksParabolic.Text = sData

                    Case Is = "chkPerksGpsJammer"
                        frmRconMax.chkPerksGpsJammer.Text = sData

                    Case Is = "chkPerksHoldBreath"
                        frmRconMax.chkPerksHoldBreath.Text = sData

                    Case Is = "chkPerksQuieter"
                        frmRconMax.chkPerksQuieter.Text = sData

                    Case Is = "chkPerksLongerSprint"
                        frmRconMax.chkPerksLongerSprint.Text = sData

                    Case Is = "chkPerksDetectExplosive"
                        frmRconMax.chkPerksDetectExplosive.Text = sData

                    Case Is = "chkPerksExplosiveDamage"
                        frmRconMax.chkPerksExplosiveDamage.Text = sData

                    Case Is = "chkPerksPistolDeath"
                        frmRconMax.chkPerksPistolDeath.Text = sData

                    Case Is = "chkPerksGrenadePullDeath"
                        frmRconMax.chkPerksGrenadePullDeath.Text = sData

                    Case Is = "cmdPerks1Get"
                        ' Each perk group has its own Get button key, numbered 1 to 3 to match
                        ' gbPerks1 to gbPerks3.
                        frmRconMax.cmdPerks1Get.Text = sData

                    Case Is = "cmdPerks2Get"
                        frmRconMax.cmdPerks2Get.Text = sData

                    Case Is = "cmdPerks3Get"
                        frmRconMax.cmdPerks3Get.Text = sData

                    Case Is = "gbUpdateCheck"
                        ' gbUpdateCheck is caption-only, like gbUpdates.
                        frmRconMax.gbUpdateCheck.Text = sData

                    Case Is = "cmdCPRestartServer"
                        ' The four server control buttons cmdCPRestartServer, cmdCPSaveSettings,
                        ' cmdCPShutDownServer and cmdCPStartServer each have a tooltip Case under
                        ' the same key.
                        frmRconMax.cmdCPRestartServer.Text = sData

                    Case Is = "cmdCPSaveSettings"
                        frmRconMax.cmdCPSaveSettings.Text = sData

                    Case Is = "cmdCPShutDownServer"
                        frmRconMax.cmdCPShutDownServer.Text = sData

                    Case Is = "cmdCPStartServer"
                        frmRconMax.cmdCPStartServer.Text = sData

                    ' This caption row is keyed "cmdUpdateCommandLine", while the control is
                    ' cmdCPUpdateCommandLine and its tooltip row uses the control name. The
                    ' caption and the tooltip need differently named rows.
                    Case Is = "cmdUpdateCommandLine"
                        frmRconMax.cmdCPUpdateCommandLine.Text = sData

                    Case Is = "tpMyCP"
                        frmRconMax.tpMyCP.Text = sData

                    ' No colon is appended; lblCPmessage shows the row exactly as stored.
                    Case Is = "lblCPmessage"
                        ' lblCPmessage has no tooltip Case.
                        frmRconMax.lblCPmessage.Text = sData

                    Case Is = "gbCPCommandLineParrameters"
                        ' "Parrameters" is spelled the same in the key and in the control name,
                        ' and both must change together.
                        frmRconMax.gbCPCommandLineParrameters.Text = sData

                    Case Is = "lblCPCommandLine"
                        ' The stored text gets a trailing colon.
                        frmRconMax.lblCPCommandLine.Text = sData & ":"

                    Case Is = "gbCP"
                        ' gbCP is caption-only. The command-line check boxes and text boxes inside
                        ' it are tipped instead.
                        frmRconMax.gbCP.Text = sData

                    Case Is = "chkGamePlayOptionsRestartMap"
                        ' This check box is captioned here and tipped under the same key. Its
                        ' group gbGamePlayOptions appears only in the tooltip block.
                        frmRconMax.chkGamePlayOptionsRestartMap.Text = sData

                    Case Is = "lblModWareFare2"
                        ' lblModWareFare2 takes the stored text unchanged, as lblModWareFare does.
                        frmRconMax.lblModWareFare2.Text = sData

                    Case Is = "tpClassPerk"
                        frmRconMax.tpClassPerk.Text = sData

                    Case Is = "cmdClassPerksSend"
                        ' cmdClassPerksSend and cmdClassPerksGetAll are both tipped in the tooltip
                        ' block as well.
                        frmRconMax.cmdClassPerksSend.Text = sData

                    Case Is = "cmdClassPerksGetAll"
                        frmRconMax.cmdClassPerksGetAll.Text = sData

                    Case Is = "lblModWareFare2"
                        frmRconMax.lblModWareFare2.Text = sData

                    Case Is = "tpClassPerk"
                        frmRconMax.tpClassPerk.Text = sData

                    ' The key and the control are both spelled "cmdServerOtheSetGravity"; both
                    ' must change together.
                    Case Is = "cmdServerOtheSetGravity"
                        frmRconMax.cmdServerOtheSetGravity.Text = sData

                    Case Is = "gbGravityControl"
                        ' gbGravityControl is caption-only, while the gravity text box inside it
                        ' has a tooltip Case only.
                        frmRconMax.gbGravityControl.Text = sData

                    Case Is = "cmdWeaponsSelectAll"
                        ' Select All and DeSelect All are separate keys. Each has a caption here
                        ' and a tip in the tooltip block.
                        frmRconMax.cmdWeaponsSelectAll.Text = sData

                    Case Is = "cmdWeaponsDeSelectAll"
                        frmRconMax.cmdWeaponsDeSelectAll.Text = sData

                    Case Is = "cmdCpCreateConfigs"
                        ' The key has a lower-case "p" in "Cp", unlike the cmdCP buttons above. It
                        ' follows this control's name exactly.
                        frmRconMax.cmdCpCreateConfigs.Text = sData

                    Case Is = "gbImport"
                        ' gbImport is caption-only. The import button inside it is tipped under
                        ' cmdSettingsImportMessages.
                        frmRconMax.gbImport.Text = sData

                    Case Is = "cmdSettingsImportMessages"
                        frmRconMax.cmdSettingsImportMessages.Text = sData

                    Case Is = "cmdLoAssaultGet"
                        ' Each loadout class has a Get and a Set button, and each button is one
                        ' key here and one in the tooltip block.
                        frmRconMax.cmdLoAssaultGet.Text = sData

                    Case Is = "cmdLoAssaultSet"
                        frmRconMax.cmdLoAssaultSet.Text = sData

                    Case Is = "cmdLoSpecOpsGet"
                        frmRconMax.cmdLoSpecOpsGet.Text = sData

                    Case Is = "cmdLoSpecOpsSet"
                        frmRconMax.cmdLoSpecOpsSet.Text = sData

                    Case Is = "cmdLoHeavyGunnerGet"
                        frmRconMax.cmdLoHeavyGunnerGet.Text = sData

                    Case Is = "cmdLoDemolitionsSet"
                        ' The Demolitions Set caption is keyed here, and its Get caption appears
                        ' further down, next to the FTP keys. Order in this block does not matter
                        ' while the keys differ.
                        frmRconMax.cmdLoDemolitionsSet.Text = sData

                    Case Is = "cmdLoSniperGet"
                        frmRconMax.cmdLoSniperGet.Text = sData

                    Case Is = "cmdLoSniperSet"
                        frmRconMax.cmdLoSniperSet.Text = sData

                    Case Is = "cmdLoHeavyGunnerGet"
                        frmRconMax.cmdLoHeavyGunnerGet.Text = sData

                    Case Is = "cmdLoHeavyGunnerSet"
                        frmRconMax.cmdLoHeavyGunnerSet.Text = sData

                    Case Is = "cmdCreateConfigServer"
                        ' The three config-file buttons are separate rows and are also tipped
                        ' under the same keys.
                        frmRconMax.cmdCreateConfigServer.Text = sData

                    Case Is = "cmdCreateConfigPlayers"
                        frmRconMax.cmdCreateConfigPlayers.Text = sData

                    Case Is = "cmdCreateConfigWeapons"
                        frmRconMax.cmdCreateConfigWeapons.Text = sData

                    Case Is = "gbCreatConfigFiles"
                        ' "Creat" is spelled the same in the key and in the control name.
                        frmRconMax.gbCreatConfigFiles.Text = sData

                    Case Is = "gbConnect"
                        ' The page-level group boxes from here to gbPBUCON have no tooltip Case,
                        ' so only their captions are translated.
                        frmRconMax.gbConnect.Text = sData

                    Case Is = "gbServerGeneral"
                        frmRconMax.gbServerGeneral.Text = sData

                    Case Is = "gbMaps"
                        frmRconMax.gbMaps.Text = sData

                    Case Is = "gbGameMode"
                        frmRconMax.gbGameMode.Text = sData

                    Case Is = "tpPBucon"
                        frmRconMax.tpPBucon.Text = sData

                    Case Is = "gbServerOther"
                        frmRconMax.gbServerOther.Text = sData

                    Case Is = "gbClassesPerks"
                        frmRconMax.gbClassesPerks.Text = sData

                    Case Is = "gbLoadouts"
                        frmRconMax.gbLoadouts.Text = sData

                    Case Is = "gbWeapons"
                        frmRconMax.gbWeapons.Text = sData

                    Case Is = "gbSettings"
                        frmRconMax.gbSettings.Text = sData

                    Case Is = "gbSystem"
                        frmRconMax.gbSystem.Text = sData

                    Case Is = "gbPBUCON"
                        ' The key is upper-case "PBUCON", while nearby keys such as cmdStartPBucon
                        ' use "PBucon". Each row must copy its own control's capitals.
                        frmRconMax.gbPBUCON.Text = sData

                    Case Is = "cmdStartPBucon"
                        ' cmdStartPBucon is tipped in the tooltip block under the same key.
                        frmRconMax.cmdStartPBucon.Text = sData

                    Case Is = "chkMonitorReadChat"
                        frmRconMax.chkMonitorReadChat.Text = sData

                    Case Is = "cmdGetMyIP"
                        ' cmdGetMyIP has a tip as well. The two text boxes beside it in gbMyIP are
                        ' tipped only.
                        frmRconMax.cmdGetMyIP.Text = sData

                    Case Is = "gbMyIP"
                        frmRconMax.gbMyIP.Text = sData

                    Case Is = "tpLoadout"
                        frmRconMax.tpLoadout.Text = sData

                    Case Is = "lblModWareFare3"
                        frmRconMax.lblModWareFare3.Text = sData

                    Case Is = "gbServerConnect"
                        ' gbServerConnect is caption-only.
                        frmRconMax.gbServerConnect.Text = sData

                    Case Is = "cmdPBuconScreenShot"
                        ' The four PBucon action buttons from here to cmdPBuconKick each have a
                        ' caption here and a tip in the tooltip block.
                        frmRconMax.cmdPBuconScreenShot.Text = sData

                    Case Is = "cmdPBuconBan"
                        frmRconMax.cmdPBuconBan.Text = sData

                    Case Is = "cmdPBuconTempBan"
                        frmRconMax.cmdPBuconTempBan.Text = sData

                    Case Is = "cmdPBuconKick"
                        frmRconMax.cmdPBuconKick.Text = sData

                    ' This writes the Text of txtPBuconQtyKick, so whatever that control holds is
                    ' replaced each time captions are applied.
                    Case Is = "txtPBuconQtyKick"
                        frmRconMax.txtPBuconQtyKick.Text = sData

                    Case Is = "cmdPBuconKick"
                        frmRconMax.cmdPBuconKick.Text = sData

                    Case Is = "cmdPBuconTempBan"
                        frmRconMax.cmdPBuconTempBan.Text = sData

                    Case Is = "cmdPBuconBan"
                        frmRconMax.cmdPBuconBan.Text = sData

                    Case Is = "cmdPBuconScreenShot"
                        frmRconMax.cmdPBuconScreenShot.Text = sData

                    Case Is = "lblPBuconWarns"
                        ' A colon is added for the caption only; the tooltip row for this label is
                        ' used as stored.
                        frmRconMax.lblPBuconWarns.Text = sData & ":"

                    Case Is = "lblPBuconKicks"
                        ' Same as lblPBuconWarns: the colon goes on the caption, not on the
                        ' tooltip.
                        frmRconMax.lblPBuconKicks.Text = sData & ":"

                    Case Is = "cmdGameModeGetWar"
                        ' cmdGameModeGetWar has no tooltip Case, unlike cmdGameModeGetDomFfaWar.
                        frmRconMax.cmdGameModeGetWar.Text = sData

                    Case Is = "cmdGameModeGetDm"
                        ' cmdGameModeGetDm is caption-only as well.
                        frmRconMax.cmdGameModeGetDm.Text = sData

                    Case Is = "cmdFtpSaveFile"
                        ' cmdFtpSaveFile is captioned here and tipped under the same key. The FTP
                        ' text boxes are tipped only.
                        frmRconMax.cmdFtpSaveFile.Text = sData

                    Case Is = "gbFtpFileDisplay"
                        ' gbFtpFileDisplay is caption-only.
                        frmRconMax.gbFtpFileDisplay.Text = sData

                    Case Is = "chkFtpHideFiles"
                        ' chkFtpHideFiles gets both a caption and a tip. Neither call changes
                        ' whether it is checked.
                        frmRconMax.chkFtpHideFiles.Text = sData

                    Case Is = "cmdLoDemolitionsGet"
                        ' This is the Get counterpart of the Demolitions Set caption keyed further
                        ' up.
                        frmRconMax.cmdLoDemolitionsGet.Text = sData

                    Case Is = "cmdClassDropWeaponsGet"
                        ' The class drop-weapons Get button and the class limits Get button each
                        ' have a tooltip Case under the same key.
                        frmRconMax.cmdClassDropWeaponsGet.Text = sData

                    Case Is = "cmdClassLimitsGet"
                        frmRconMax.cmdClassLimitsGet.Text = sData

                    Case Is = "cmdHeliGet"
                        ' The Heli Get and Send buttons are the last caption keys for frmRconMax.
                        ' Both are tipped too.
                        frmRconMax.cmdHeliGet.Text = sData

                    Case Is = "cmdHeliSend"
                        frmRconMax.cmdHeliSend.Text = sData

                    Case Is = "tpFtp"
                        frmRconMax.tpFtp.Text = sData

                End Select

            ElseIf sCalledFrom = "frmRconMax" And sGetType = "tooltip" Then

                'TOO MANY TO LIST
                Select Case MyDataReader.Item("ItemName")

                    ' SetToolTip replaces any tip MyToolTip already holds for a control, so
                    ' applying another language leaves no text from the previous one. Group boxes
                    ' such as gbFTP take tooltips as well as controls that receive input.
                    Case Is = "gbFTP"
                        ' sData here already has its markers turned into line breaks. A stored
                        ' "First<CR>Second" therefore shows as a two-line tip.
                        MyToolTip.SetToolTip(frmRconMax.gbFTP, sData)

                    Case Is = "tbAutoMessage"
                        ' tbAutoMessage has no caption Case, so the tooltip call is the only one
                        ' that translates anything for it.
                        MyToolTip.SetToolTip(frmRconMax.tbAutoMessage, sData)

                    Case Is = "tbUpdateFrequency"
                        ' tbUpdateFrequency is tooltip-only as well.
                        MyToolTip.SetToolTip(frmRconMax.tbUpdateFrequency, sData)

                    Case Is = "cmdAddServer"
                        ' The same key set this button's caption in the caption block. Here it
                        ' sets the tip, and neither call undoes the other.
                        MyToolTip.SetToolTip(frmRconMax.cmdAddServer, sData)

                    Case Is = "cmdConnect"
                        MyToolTip.SetToolTip(frmRconMax.cmdConnect, sData)

                    Case Is = "cmdDeleteServer"
                        MyToolTip.SetToolTip(frmRconMax.cmdDeleteServer, sData)

                    Case Is = "cmdSendCommand"
                        MyToolTip.SetToolTip(frmRconMax.cmdSendCommand, sData)

                    Case Is = "cmdServerSave"
                        MyToolTip.SetToolTip(frmRconMax.cmdServerSave, sData)

                    Case Is = "lstConnectServers"
                        ' lstConnectServers is tooltip-only. Its items are not touched by either
                        ' call.
                        MyToolTip.SetToolTip(frmRconMax.lstConnectServers, sData)

                    Case Is = "txtConnectRconPassword"
                        ' Setting a tip leaves Text alone, so whatever the user typed into this
                        ' box stays. Contrast txtPBuconQtyKick, whose Text the caption block
                        ' replaces.
                        MyToolTip.SetToolTip(frmRconMax.txtConnectRconPassword, sData)

                    Case Is = "txtConnectServerIP"
                        ' The four connect text boxes each take their own tip row. None of them
                        ' has a caption Case.
                        MyToolTip.SetToolTip(frmRconMax.txtConnectServerIP, sData)

                    Case Is = "txtConnectServerName"
                        MyToolTip.SetToolTip(frmRconMax.txtConnectServerName, sData)

                    Case Is = "txtConnectServerPort"
                        MyToolTip.SetToolTip(frmRconMax.txtConnectServerPort, sData)

                    Case Is = "txtManualMessageResponse"
                        MyToolTip.SetToolTip(frmRconMax.txtManualMessageResponse, sData)

                    Case Is = "txtSendCommand"
                        MyToolTip.SetToolTip(frmRconMax.txtSendCommand, sData)

                    Case Is = "txtServerAdmin"
                        ' The server-general text boxes from here down are tooltip-only keys, so a
                        ' caption row with one of these names is read and ignored.
                        MyToolTip.SetToolTip(frmRconMax.txtServerAdmin, sData)

                    Case Is = "txtServerEmail"
                        MyToolTip.SetToolTip(frmRconMax.txtServerEmail, sData)

                    Case Is = "txtServerHostName"
                        MyToolTip.SetToolTip(frmRconMax.txtServerHostName, sData)

                    Case Is = "txtServerLocation"
                        MyToolTip.SetToolTip(frmRconMax.txtServerLocation, sData)

                    Case Is = "txtServerMaps"
                        MyToolTip.SetToolTip(frmRconMax.txtServerMaps, sData)

                    Case Is = "txtServerMaxPing"
                        MyToolTip.SetToolTip(frmRconMax.txtServerMaxPing, sData)

                    Case Is = "txtServerMinPing"
                        MyToolTip.SetToolTip(frmRconMax.txtServerMinPing, sData)

                    Case Is = "txtServerWebsite"
                        MyToolTip.SetToolTip(frmRconMax.txtServerWebsite, sData)

                    Case Is = "txtServerMaxRate"
                        MyToolTip.SetToolTip(frmRconMax.txtServerMaxRate, sData)

                    Case Is = "txtServerMaxClients"
                        MyToolTip.SetToolTip(frmRconMax.txtServerMaxClients, sData)

                    Case Is = "txtServerPrivateClients"
                        MyToolTip.SetToolTip(frmRconMax.txtServerPrivateClients, sData)

                    Case Is = "txtServerReconnectLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtServerReconnectLimit, sData)

                    Case Is = "txtServerTempBanDuration"
                        MyToolTip.SetToolTip(frmRconMax.txtServerTempBanDuration, sData)

                    Case Is = "txtServerPassword"
                        ' Only the tip changes here. The password text held in the box is not read
                        ' or written.
                        MyToolTip.SetToolTip(frmRconMax.txtServerPassword, sData)

                    Case Is = "txtServerPrivateClientPassword"
                        MyToolTip.SetToolTip(frmRconMax.txtServerPrivateClientPassword, sData)

                    Case Is = "cmdServerGeneralGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdServerGeneralGet, sData)

                    Case Is = "cmdServerGeneralSend"
                        MyToolTip.SetToolTip(frmRconMax.cmdServerGeneralSend, sData)

                    Case Is = "cmdServerShutDown"
                        MyToolTip.SetToolTip(frmRconMax.cmdServerShutDown, sData)

                    Case Is = "pbConnected"
                        ' pbConnected is tooltip-only.
                        MyToolTip.SetToolTip(frmRconMax.pbConnected, sData)

                    Case Is = "cmdServerPasswordSet"
                        MyToolTip.SetToolTip(frmRconMax.cmdServerPasswordSet, sData)

                    Case Is = "cmdServerPasswordClear"
                        MyToolTip.SetToolTip(frmRconMax.cmdServerPasswordClear, sData)

                    Case Is = "cmdServerPrivateClientPasswordSet"
                        MyToolTip.SetToolTip(frmRconMax.cmdServerPrivateClientPasswordSet, sData)

                    Case Is = "cmdServerPrivateClientPasswordClear"
                        MyToolTip.SetToolTip(frmRconMax.cmdServerPrivateClientPasswordClear, sData)

                    Case Is = "chkServerVotingAllow"
                        MyToolTip.SetToolTip(frmRconMax.chkServerVotingAllow, sData)

                    Case Is = "chkServerKillCam"
                        MyToolTip.SetToolTip(frmRconMax.chkServerKillCam, sData)

                    Case Is = "chkServerTeamBalance"
                        MyToolTip.SetToolTip(frmRconMax.chkServerTeamBalance, sData)

                    Case Is = "chkServerVoice"
                        MyToolTip.SetToolTip(frmRconMax.chkServerVoice, sData)

                    Case Is = "cbServerVoiceQuallity"
                        ' "Quallity" is spelled the same in the key and in the control name.
                        MyToolTip.SetToolTip(frmRconMax.cbServerVoiceQuallity, sData)

                    Case Is = "txtServerTimeOut"
                        MyToolTip.SetToolTip(frmRconMax.txtServerTimeOut, sData)

                    Case Is = "txtServerConnectionTimeOut"
                        MyToolTip.SetToolTip(frmRconMax.txtServerConnectionTimeOut, sData)

                    Case Is = "cmdPBrestart"
                        ' cmdPBrestart also has a caption Case under the same key.
                        MyToolTip.SetToolTip(frmRconMax.cmdPBrestart, sData)

                    Case Is = "rbServerFriendlyFireOff"
                        MyToolTip.SetToolTip(frmRconMax.rbServerFriendlyFireOff, sData)

                    Case Is = "rbServerFriendlyFireReflective"
                        MyToolTip.SetToolTip(frmRconMax.rbServerFriendlyFireReflective, sData)

                    Case Is = "rbServerFriendlyFireShared"
                        MyToolTip.SetToolTip(frmRconMax.rbServerFriendlyFireShared, sData)

                    Case Is = "rbServerFriendlyNormal"
                        ' The key lacks "Fire", unlike the three friendly-fire keys above. It
                        ' still matches because the control carries the same name.
                        MyToolTip.SetToolTip(frmRconMax.rbServerFriendlyNormal, sData)

                    Case Is = "rbServerSpectateFree"
                        ' The three spectate radio buttons are separate tooltip-only keys.
                        MyToolTip.SetToolTip(frmRconMax.rbServerSpectateFree, sData)

                    Case Is = "rbServerSpectateOff"
                        MyToolTip.SetToolTip(frmRconMax.rbServerSpectateOff, sData)

                    Case Is = "rbServerSpectateTeam"
                        MyToolTip.SetToolTip(frmRconMax.rbServerSpectateTeam, sData)

                    Case Is = "cmdServerOtherGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdServerOtherGet, sData)

                    Case Is = "cmdServerOtherSend"
                        MyToolTip.SetToolTip(frmRconMax.cmdServerOtherSend, sData)

                    Case Is = "chkServerOldSchool"
                        MyToolTip.SetToolTip(frmRconMax.chkServerOldSchool, sData)

                    Case Is = "chkServerPerks"
                        MyToolTip.SetToolTip(frmRconMax.chkServerPerks, sData)

                    Case Is = "chkServerHardcore"
                        MyToolTip.SetToolTip(frmRconMax.chkServerHardcore, sData)

                    Case Is = "chkServerHardPoints"
                        MyToolTip.SetToolTip(frmRconMax.chkServerHardPoints, sData)

                    Case Is = "chkServerAllowArtillery"
                        MyToolTip.SetToolTip(frmRconMax.chkServerAllowArtillery, sData)

                    Case Is = "chkServerAllowHelicopter"
                        MyToolTip.SetToolTip(frmRconMax.chkServerAllowHelicopter, sData)

                    Case Is = "chkServerAllowUav"
                        MyToolTip.SetToolTip(frmRconMax.chkServerAllowUav, sData)

                    Case Is = "chkServerForceUav"
                        MyToolTip.SetToolTip(frmRconMax.chkServerForceUav, sData)

                    Case Is = "chkServerHeadShotsOnly"
                        MyToolTip.SetToolTip(frmRconMax.chkServerHeadShotsOnly, sData)

                    Case Is = "lstMaps"
                        ' lstMaps is tooltip-only.
                        MyToolTip.SetToolTip(frmRconMax.lstMaps, sData)

                    Case Is = "txtMapRotation"
                        MyToolTip.SetToolTip(frmRconMax.txtMapRotation, sData)

                    Case Is = "cmdMapFastRestart"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapFastRestart, sData)

                    Case Is = "cmdMapListCustom"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapListCustom, sData)

                    Case Is = "cmdMapListStock"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapListStock, sData)

                    Case Is = "cmdMapListBoth"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapListBoth, sData)

                    Case Is = "cmdMapLoadMap"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapLoadMap, sData)

                    Case Is = "cmdMapNextMap"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapNextMap, sData)

                    Case Is = "cmdMapRestart"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapRestart, sData)

                    Case Is = "cmdMapRotationAddAll"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapRotationAddAll, sData)

                    Case Is = "cmdMapRotationAddMap"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapRotationAddMap, sData)

                    Case Is = "cmdMapRotationClear"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapRotationClear, sData)

                    Case Is = "cmdMapRotationget"
                        ' The lower-case "get" here matches the caption Case and the control name.
                        MyToolTip.SetToolTip(frmRconMax.cmdMapRotationget, sData)

                    Case Is = "cmdMapRotationSend"
                        MyToolTip.SetToolTip(frmRconMax.cmdMapRotationSend, sData)

                    Case Is = "rbMapRotationDm"
                        MyToolTip.SetToolTip(frmRconMax.rbMapRotationDm, sData)

                    Case Is = "rbMapRotationDom"
                        MyToolTip.SetToolTip(frmRconMax.rbMapRotationDom, sData)

                    Case Is = "rbMapRotationKoth"
                        MyToolTip.SetToolTip(frmRconMax.rbMapRotationKoth, sData)

                    Case Is = "rbMapRotationSab"
                        MyToolTip.SetToolTip(frmRconMax.rbMapRotationSab, sData)

                    Case Is = "rbMapRotationSd"
                        MyToolTip.SetToolTip(frmRconMax.rbMapRotationSd, sData)

                    Case Is = "rbMapRotationWar"
                        MyToolTip.SetToolTip(frmRconMax.rbMapRotationWar, sData)

                    Case Is = "chkMapsLuckDipWar"
                        ' This key spells "LuckDip", while the five lucky-dip check boxes after it
                        ' spell "LuckyDip". Each row must copy its own control's spelling.
                        MyToolTip.SetToolTip(frmRconMax.chkMapsLuckDipWar, sData)

                    Case Is = "chkMapsLuckyDipDomination"
                        MyToolTip.SetToolTip(frmRconMax.chkMapsLuckyDipDomination, sData)

                    Case Is = "chkMapsLuckyDipFreeForAll"
                        MyToolTip.SetToolTip(frmRconMax.chkMapsLuckyDipFreeForAll, sData)

                    Case Is = "chkMapsLuckyDipHeadQuaters"
                        ' "HeadQuaters" is spelled the same in the key and in the control name.
                        MyToolTip.SetToolTip(frmRconMax.chkMapsLuckyDipHeadQuaters, sData)

                    Case Is = "chkMapsLuckyDipSabotage"
                        MyToolTip.SetToolTip(frmRconMax.chkMapsLuckyDipSabotage, sData)

                    Case Is = "chkMapsLuckyDipSearchAndDestroy"
                        MyToolTip.SetToolTip(frmRconMax.chkMapsLuckyDipSearchAndDestroy, sData)

                    Case Is = "rbMapsLuckyDip10"
                        ' The three lucky-dip radio buttons are distinct keys, each ending in its
                        ' own number.
                        MyToolTip.SetToolTip(frmRconMax.rbMapsLuckyDip10, sData)

                    Case Is = "rbMapsLuckyDip20"
                        MyToolTip.SetToolTip(frmRconMax.rbMapsLuckyDip20, sData)

                    Case Is = "rbMapsLuckyDip30"
                        MyToolTip.SetToolTip(frmRconMax.rbMapsLuckyDip30, sData)

                    Case Is = "cmdMapsLuckDip"
                        ' cmdMapsLuckDip also takes a caption under the same key.
                        MyToolTip.SetToolTip(frmRconMax.cmdMapsLuckDip, sData)


                    Case Is = "cmdWeaponsGetAll"
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetAll, sData)

                    Case Is = "cmdWeaponsGetAssultRifles"
                        ' "Assult" is spelled the same here as in the caption Case, so one table
                        ' spelling serves both rows.
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetAssultRifles, sData)

                    Case Is = "cmdWeaponsGetGrenades"
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetGrenades, sData)

                    Case Is = "cmdWeaponsGetLMG"
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetLMG, sData)

                    Case Is = "cmdWeaponsGetPistols"
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetPistols, sData)

                    Case Is = "cmdWeaponsGetShotguns"
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetShotguns, sData)

                    Case Is = "cmdWeaponsGetSMG"
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetSMG, sData)

                    Case Is = "cmdWeaponsGetSniperRifles"
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetSniperRifles, sData)

                    Case Is = "cmdWeaponsSend"
                        ' The Send button's tip is set here. Its caption was set under the same
                        ' key on the caption call.
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsSend, sData)

                    ' Weapon check boxes have tooltips only; they take no caption rows.
                    Case Is = "chkWeaponsAK47"
                        ' Each weapon check box needs its own row. No single row tips all of them
                        ' at once.
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsAK47, sData)

                    Case Is = "chkWeaponsAK74U"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsAK74U, sData)

                    Case Is = "chkWeaponsBarrett"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsBarrett, sData)

                    Case Is = "chkWeaponsBeretta"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsBeretta, sData)

                    Case Is = "chkWeaponsColt45"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsColt45, sData)

                    Case Is = "chkWeaponsConcussion"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsConcussion, sData)

                    Case Is = "chkWeaponsDesertEagle"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsDesertEagle, sData)

                    Case Is = "chkWeaponsDesertEagleGold"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsDesertEagleGold, sData)

                    Case Is = "chkWeaponsDragunov"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsDragunov, sData)

                    Case Is = "chkWeaponsFlash"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsFlash, sData)

                    Case Is = "chkWeaponsFrag"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsFrag, sData)

                    Case Is = "chkWeaponsG3"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsG3, sData)

                    Case Is = "chkWeaponsG36C"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsG36C, sData)

                    Case Is = "chkWeaponsM1014"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsM1014, sData)

                    Case Is = "chkWeaponsM14"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsM14, sData)

                    Case Is = "chkWeaponsM16"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsM16, sData)

                    Case Is = "chkWeaponsM21"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsM21, sData)

                    Case Is = "chkWeaponsM4"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsM4, sData)

                    Case Is = "chkWeaponsM40A3"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsM40A3, sData)

                    Case Is = "chkWeaponsM60E4"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsM60E4, sData)

                    Case Is = "chkWeaponsMP44"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsMP44, sData)

                    Case Is = "chkWeaponsMP5"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsMP5, sData)

                    Case Is = "chkWeaponsP90"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsP90, sData)

                    Case Is = "chkWeaponsRemington700"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsRemington700, sData)

                    Case Is = "chkWeaponsRPD"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsRPD, sData)

                    Case Is = "chkWeaponsSAW"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsSAW, sData)

                    Case Is = "chkWeaponsSKORPION"
                        ' The key is "SKORPION" in capitals, as the control name is.
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsSKORPION, sData)

                    Case Is = "chkWeaponsSmoke"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsSmoke, sData)

                    Case Is = "chkWeaponsUSP"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsUSP, sData)

                    Case Is = "chkWeaponsUZI"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsUZI, sData)

                    Case Is = "chkWeaponsWinchester1200"
                        MyToolTip.SetToolTip(frmRconMax.chkWeaponsWinchester1200, sData)

                    Case Is = "cmdPlayerGetList"
                        ' The player action buttons each have a caption Case too, except
                        ' cmdPlayerUnBanPlayer, which is tooltip-only.
                        MyToolTip.SetToolTip(frmRconMax.cmdPlayerGetList, sData)

                    Case Is = "cmdPlayerBan"
                        MyToolTip.SetToolTip(frmRconMax.cmdPlayerBan, sData)

                    Case Is = "cmdPlayerKick"
                        MyToolTip.SetToolTip(frmRconMax.cmdPlayerKick, sData)

                    Case Is = "cmdPlayerKickAll"
                        MyToolTip.SetToolTip(frmRconMax.cmdPlayerKickAll, sData)

                    Case Is = "cmdPlayerTempBan"
                        MyToolTip.SetToolTip(frmRconMax.cmdPlayerTempBan, sData)

                    Case Is = "chkPlayerAutoKick999"
                        ' chkPlayerAutoKick999 and nudPlayerAutoKick999Trys are separate keys, and
                        ' each gets its own tip.
                        MyToolTip.SetToolTip(frmRconMax.chkPlayerAutoKick999, sData)

                    Case Is = "nudPlayerAutoKick999Trys"
                        MyToolTip.SetToolTip(frmRconMax.nudPlayerAutoKick999Trys, sData)

                    Case Is = "cmdPlayerSendMessage"
                        MyToolTip.SetToolTip(frmRconMax.cmdPlayerSendMessage, sData)

                    Case Is = "txtPlayerMessageText"
                        MyToolTip.SetToolTip(frmRconMax.txtPlayerMessageText, sData)

                    Case Is = "chkPlayerAutoKickHighPing"
                        MyToolTip.SetToolTip(frmRconMax.chkPlayerAutoKickHighPing, sData)

                    Case Is = "nudplayerAutoKickHighPingTrys"
                        ' The key starts "nudplayer" with a lower-case "p", unlike
                        ' nudPlayerAutoKick999Trys above.
                        MyToolTip.SetToolTip(frmRconMax.nudplayerAutoKickHighPingTrys, sData)


                    Case Is = "chkPlayerNameNoColour"
                        ' This check box is captioned under the same key on the caption call.
                        MyToolTip.SetToolTip(frmRconMax.chkPlayerNameNoColour, sData)

                    Case Is = "chkAutoUpdatePlayerList"
                        MyToolTip.SetToolTip(frmRconMax.chkAutoUpdatePlayerList, sData)

                    Case Is = "nudAutoUpdatePlayerListFreq"
                        MyToolTip.SetToolTip(frmRconMax.nudAutoUpdatePlayerListFreq, sData)

                    Case Is = "nudPlayerHighPing"
                        MyToolTip.SetToolTip(frmRconMax.nudPlayerHighPing, sData)

                    Case Is = "cmdSetPlayerMessages"
                        MyToolTip.SetToolTip(frmRconMax.cmdSetPlayerMessages, sData)

                    Case Is = "cmdPlayerSave"
                        MyToolTip.SetToolTip(frmRconMax.cmdPlayerSave, sData)

                    Case Is = "chkPlayersGUID"
                        ' chkPlayersGUID is tooltip-only.
                        MyToolTip.SetToolTip(frmRconMax.chkPlayersGUID, sData)

                    Case Is = "chkPlayerFullDataRow"
                        MyToolTip.SetToolTip(frmRconMax.chkPlayerFullDataRow, sData)

                    Case Is = "cmdPlayerUnBanPlayer"
                        ' cmdPlayerUnBanPlayer has no caption Case, so its caption is never
                        ' translated here.
                        MyToolTip.SetToolTip(frmRconMax.cmdPlayerUnBanPlayer, sData)

                    ' With markers, the suffix follows the last line. "Check<CR>for" gives
                    ' "Check", a line break, then "for RconMax(MW)".
                    Case Is = "cmdSettingsUpdatesGet"
                        ' Tooltips for the update controls get " RconMax(MW)" appended. A stored
                        ' "Check for" shows as "Check for RconMax(MW)", so the table text must
                        ' read correctly with that ending.
                        MyToolTip.SetToolTip(frmRconMax.cmdSettingsUpdatesGet, sData & " RconMax(MW)")

                    Case Is = "cmdSettingsUpdateCheck"
                        ' Same suffix as cmdSettingsUpdatesGet.
                        MyToolTip.SetToolTip(frmRconMax.cmdSettingsUpdateCheck, sData & " RconMax(MW)")

                    Case Is = "txtUpdates"
                        ' Same suffix as the two update buttons.
                        MyToolTip.SetToolTip(frmRconMax.txtUpdates, sData & " RconMax(MW)")

                    Case Is = "cmdCompactDB"
                        ' cmdCompactDB's caption is set under the same key on the caption call.
                        MyToolTip.SetToolTip(frmRconMax.cmdCompactDB, sData)

                    Case Is = "txtSystemPassword"
                        ' Only the tip is set, and the text box's contents are untouched.
                        MyToolTip.SetToolTip(frmRconMax.txtSystemPassword, sData)

                    Case Is = "cbLanguageSelect"
                        ' cbLanguageSelect is tooltip-only. Its group gbLanguage is captioned
                        ' instead.
                        MyToolTip.SetToolTip(frmRconMax.cbLanguageSelect, sData)

                    Case Is = "lstMessagesGroups"
                        ' The two message lists are tooltip-only keys.
                        MyToolTip.SetToolTip(frmRconMax.lstMessagesGroups, sData)

                    Case Is = "lstMessagesMessage"
                        MyToolTip.SetToolTip(frmRconMax.lstMessagesMessage, sData)

                    Case Is = "txtMessageAutoFrequency"
                        MyToolTip.SetToolTip(frmRconMax.txtMessageAutoFrequency, sData)

                    Case Is = "txtMessagesGroupNew"
                        MyToolTip.SetToolTip(frmRconMax.txtMessagesGroupNew, sData)

                    Case Is = "txtMessagesNewEdit"
                        MyToolTip.SetToolTip(frmRconMax.txtMessagesNewEdit, sData)

                    Case Is = "txtMessagesQuickMessage"
                        MyToolTip.SetToolTip(frmRconMax.txtMessagesQuickMessage, sData)

                    Case Is = "cmdMessageDelete"
                        MyToolTip.SetToolTip(frmRconMax.cmdMessageDelete, sData)

                    Case Is = "cmdMessageGroupAdd"
                        MyToolTip.SetToolTip(frmRconMax.cmdMessageGroupAdd, sData)

                    Case Is = "cmdMessageGroupDelete"
                        MyToolTip.SetToolTip(frmRconMax.cmdMessageGroupDelete, sData)

                    Case Is = "cmdMessageMoveDown"
                        MyToolTip.SetToolTip(frmRconMax.cmdMessageMoveDown, sData)

                    Case Is = "cmdMessageMoveUP"
                        MyToolTip.SetToolTip(frmRconMax.cmdMessageMoveUP, sData)

                    Case Is = "cmdMessageNewEdit"
                        MyToolTip.SetToolTip(frmRconMax.cmdMessageNewEdit, sData)

                    Case Is = "cmdMessagesQuickmessageSend"
                        MyToolTip.SetToolTip(frmRconMax.cmdMessagesQuickmessageSend, sData)

                    Case Is = "cmdMessagesQuickmessageClear"
                        MyToolTip.SetToolTip(frmRconMax.cmdMessagesQuickmessageClear, sData)

                    Case Is = "chkMessagesAutoSend"
                        MyToolTip.SetToolTip(frmRconMax.chkMessagesAutoSend, sData)

                    Case Is = "rbGameModeDomination"
                        ' The game-mode radio buttons are tooltip-only keys.
                        MyToolTip.SetToolTip(frmRconMax.rbGameModeDomination, sData)

                    Case Is = "rbGameModeFreeForAll"
                        MyToolTip.SetToolTip(frmRconMax.rbGameModeFreeForAll, sData)

                    Case Is = "rbGameModeHeadQuarters"
                        MyToolTip.SetToolTip(frmRconMax.rbGameModeHeadQuarters, sData)

                    Case Is = "rbGameModeSabotage"
                        MyToolTip.SetToolTip(frmRconMax.rbGameModeSabotage, sData)

                    Case Is = "rbGameModeSearchAndDestroy"
                        MyToolTip.SetToolTip(frmRconMax.rbGameModeSearchAndDestroy, sData)

                    Case Is = "rbGameModeWar"
                        MyToolTip.SetToolTip(frmRconMax.rbGameModeWar, sData)

                    Case Is = "cmdGameModeGetDomFfaWar"
                        MyToolTip.SetToolTip(frmRconMax.cmdGameModeGetDomFfaWar, sData)

                    Case Is = "cmdGameModeGetGameType"
                        MyToolTip.SetToolTip(frmRconMax.cmdGameModeGetGameType, sData)

                    Case Is = "cmdGameModeGetKoth"
                        MyToolTip.SetToolTip(frmRconMax.cmdGameModeGetKoth, sData)

                    Case Is = "cmdGameModeGetSab"
                        MyToolTip.SetToolTip(frmRconMax.cmdGameModeGetSab, sData)

                    Case Is = "cmdGameModeGetSd"
                        MyToolTip.SetToolTip(frmRconMax.cmdGameModeGetSd, sData)

                    Case Is = "cmdGameTypeSend"
                        MyToolTip.SetToolTip(frmRconMax.cmdGameTypeSend, sData)

                    Case Is = "txtGameModeDmScoreLimit"
                        ' Each game mode's limit boxes are separate keys. None of them has a
                        ' caption Case.
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDmScoreLimit, sData)

                    Case Is = "txtGameModeDmTimeLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDmTimeLimit, sData)

                    Case Is = "txtGameModeDomScoreLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDomScoreLimit, sData)

                    Case Is = "txtGameModeDomTimeLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDomTimeLimit, sData)

                    Case Is = "txtGameModeKothAutoDestroyTime"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeKothAutoDestroyTime, sData)

                    Case Is = "txtGameModeKothScoreLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeKothScoreLimit, sData)

                    Case Is = "txtGameModeKothSpawnTime"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeKothSpawnTime, sData)

                    Case Is = "txtGameModeKothTimeLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeKothTimeLimit, sData)

                    Case Is = "cbGameTypeKothKothMode"
                        ' The key says "GameType" where the neighbouring keys say "GameMode",
                        ' matching this control's name.
                        MyToolTip.SetToolTip(frmRconMax.cbGameTypeKothKothMode, sData)

                    Case Is = "txtGameModeSabBombTimer"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabBombTimer, sData)

                    Case Is = "txtGameModeSabDefuseTime"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabDefuseTime, sData)

                    Case Is = "txtGameModeSabHotPotato"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabHotPotato, sData)

                    Case Is = "txtGameModeSabPlantTime"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabPlantTime, sData)

                    Case Is = "txtGameModeSabRoundSwitch"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabRoundSwitch, sData)

                    Case Is = "txtGameModeSabScoreLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabScoreLimit, sData)

                    Case Is = "txtGameModeSabTimeLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabTimeLimit, sData)

                    Case Is = "txtGameModeSdBombTimer"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSdBombTimer, sData)

                    Case Is = "txtGameModeSdDefuseTime"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSdDefuseTime, sData)

                    Case Is = "txtGameModeSdPlantTime"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSdPlantTime, sData)

                    Case Is = "txtGameModeSdRoundSwitch"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSdRoundSwitch, sData)

                    Case Is = "txtGameModeSdScoreLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSdScoreLimit, sData)

                    Case Is = "txtGameModeSdTimeLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSdTimeLimit, sData)

                    Case Is = "txtGameModeWarScoreLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeWarScoreLimit, sData)

                    Case Is = "txtGameModeWarTimeLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeWarTimeLimit, sData)

                    Case Is = "txtGameModeDmSpawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDmSpawnDelay, sData)

                    Case Is = "txtGameModeDomSpawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDomSpawnDelay, sData)

                    Case Is = "txtGameModeWarSpawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeWarSpawnDelay, sData)

                    Case Is = "txtGameModeSabSpawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabSpawnDelay, sData)

                    Case Is = "txtGameModeSdSpawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSdSpawnDelay, sData)

                    Case Is = "txtGameModeSdNumberLives"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSdNumberLives, sData)

                    Case Is = "chkAttachmentsAssaultNone"
                        ' Each attachment check box is its own key, grouped by weapon class in the
                        ' name.
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsAssaultNone, sData)

                    Case Is = "chkAttachmentsAssaultLauncher"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsAssaultLauncher, sData)

                    Case Is = "chkAttachmentsAssaultRedDot"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsAssaultRedDot, sData)

                    Case Is = "chkAttachmentsAssaultScope"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsAssaultScope, sData)

                    Case Is = "chkAttachmentsAssaultSilencer"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsAssaultSilencer, sData)

                    Case Is = "chkAttachmentsSniperNone"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSniperNone, sData)

                    Case Is = "chkAttachmentsSniperScope"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSniperScope, sData)

                    Case Is = "chkAttachmentsSMGNone"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSMGNone, sData)

                    Case Is = "chkAttachmentsSMGRedDot"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSMGRedDot, sData)

                    Case Is = "chkAttachmentsSMGScope"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSMGScope, sData)

                    Case Is = "chkAttachmentsSMGSilencer"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSMGSilencer, sData)

                    Case Is = "chkAttachmentsLMGNone"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsLMGNone, sData)

                    Case Is = "chkAttachmentsLMGGrip"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsLMGGrip, sData)

                    Case Is = "chkAttachmentsLMGRedDot"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsLMGRedDot, sData)

                    Case Is = "chkAttachmentsLMGScope"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsLMGScope, sData)

                    Case Is = "chkAttachmentsShotgunNone"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsShotgunNone, sData)

                    Case Is = "chkAttachmentsShotgunGrip"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsShotgunGrip, sData)

                    Case Is = "chkAttachmentsShotgunRedDot"
                        MyToolTip.SetToolTip(frmRconMax.chkAttachmentsShotgunRedDot, sData)

                    Case Is = "chkattacmentsPistolNone"
                        ' "chkattacments" is spelled with a lower-case "a" and without the "h" in
                        ' both pistol keys, exactly as the control names are.
                        MyToolTip.SetToolTip(frmRconMax.chkattacmentsPistolNone, sData)

                    Case Is = "chkattacmentsPistolSilencer"
                        MyToolTip.SetToolTip(frmRconMax.chkattacmentsPistolSilencer, sData)

                    Case Is = "gbClassLimits"
                        ' gbClassLimits is tipped here and captioned under the same key.
                        MyToolTip.SetToolTip(frmRconMax.gbClassLimits, sData)

                    Case Is = "gbClassDropWeapons"
                        MyToolTip.SetToolTip(frmRconMax.gbClassDropWeapons, sData)

                    Case Is = "gbClassDropWeapons"
                        MyToolTip.SetToolTip(frmRconMax.gbClassDropWeapons, sData)

                    Case Is = "gbGamePlayOptions"
                        ' gbGamePlayOptions is tooltip-only. The restart-map check box inside it
                        ' has both kinds of row.
                        MyToolTip.SetToolTip(frmRconMax.gbGamePlayOptions, sData)

                    Case Is = "cmdClassLimitsGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdClassLimitsGet, sData)

                    Case Is = "cmdClassDropWeaponsGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdClassDropWeaponsGet, sData)

                    Case Is = "txtClassLimitAssault"
                        ' The class limit text boxes are tooltip-only keys.
                        MyToolTip.SetToolTip(frmRconMax.txtClassLimitAssault, sData)

                    Case Is = "txtClassLimitSpecOps"
                        MyToolTip.SetToolTip(frmRconMax.txtClassLimitSpecOps, sData)

                    Case Is = "txtClassLimitHeavyGunner"
                        MyToolTip.SetToolTip(frmRconMax.txtClassLimitHeavyGunner, sData)

                    Case Is = "txtClassLimitDemolitions"
                        MyToolTip.SetToolTip(frmRconMax.txtClassLimitDemolitions, sData)

                    Case Is = "txtClassLimitSniper"
                        MyToolTip.SetToolTip(frmRconMax.txtClassLimitSniper, sData)

                    Case Is = "chkClassDropWeaponAssault"
                        ' The class drop-weapon check boxes are tooltip-only keys.
                        MyToolTip.SetToolTip(frmRconMax.chkClassDropWeaponAssault, sData)

                    Case Is = "chkClassDropWeaponSpecOps"
                        MyToolTip.SetToolTip(frmRconMax.chkClassDropWeaponSpecOps, sData)

                    Case Is = "chkClassDropWeaponHeavyGunner"
                        MyToolTip.SetToolTip(frmRconMax.chkClassDropWeaponHeavyGunner, sData)

                    Case Is = "chkClassDropWeaponDemolitions"
                        MyToolTip.SetToolTip(frmRconMax.chkClassDropWeaponDemolitions, sData)

                    Case Is = "chkClassDropWeaponSniper"
                        MyToolTip.SetToolTip(frmRconMax.chkClassDropWeaponSniper, sData)

                    Case Is = "cmdWeaponsSelectAll"
                        ' The Select All button's caption is set under the same key on the caption
                        ' call.
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsSelectAll, sData)

                    Case Is = "cmdWeaponsDeSelectAll"
                        MyToolTip.SetToolTip(frmRconMax.cmdWeaponsDeSelectAll, sData)

                    Case Is = "chkPerksBulletDamage"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksBulletDamage, sData)

                    Case Is = "chkPerksBulletPenetration"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksBulletPenetration, sData)

                    Case Is = "chkPerksBulletAccuracy"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksBulletAccuracy, sData)

                    Case Is = "chkPerksRof"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksRof, sData)

                    Case Is = "chkPerksFastReload"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksFastReload, sData)

                    Case Is = "chkPerksExtraAmmo"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksExtraAmmo, sData)

                    Case Is = "chkPerksArmorVest"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksArmorVest, sData)

                    Case Is = "chkPerksFragGrenade"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksFragGrenade, sData)

                    Case Is = "chkPerksSpecialGrenade"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksSpecialGrenade, sData)

                    Case Is = "chkPerksC4"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksC4, sData)

                    Case Is = "chkPerksClaymore"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksClaymore, sData)

                    Case Is = "chkPerksRpg"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksRpg, sData)

                    Case Is = "chkPerksParabolic"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksParabolic, sData)

                    Case Is = "chkPerksGpsJammer"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksGpsJammer, sData)

                    Case Is = "chkPerksHoldBreath"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksHoldBreath, sData)

                    Case Is = "chkPerksQuieter"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksQuieter, sData)

                    Case Is = "chkPerksLongerSprint"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksLongerSprint, sData)

                    Case Is = "chkPerksDetectExplosive"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksDetectExplosive, sData)

                    Case Is = "chkPerksExplosiveDamage"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksExplosiveDamage, sData)

                    Case Is = "chkPerksPistolDeath"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksPistolDeath, sData)

                    Case Is = "chkPerksGrenadePullDeath"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksGrenadePullDeath, sData)

                    Case Is = "chkPerksParabolic"
                        MyToolTip.SetToolTip(frmRconMax.chkPerksParabolic, sData)

                    Case Is = "cmdPerks1Get"
                        ' Each perk Get button is tipped here and captioned under the same key.
                        MyToolTip.SetToolTip(frmRconMax.cmdPerks1Get, sData)

                    Case Is = "cmdPerks2Get"
                        MyToolTip.SetToolTip(frmRconMax.cmdPerks2Get, sData)

                    Case Is = "cmdPerks3Get"
                        MyToolTip.SetToolTip(frmRconMax.cmdPerks3Get, sData)

                    ' Command-line option controls take tooltips only.
                    Case Is = "chkCPDedicated"
                        ' chkCPDedicated is tipped separately from the cmbCPdedicated box further
                        ' down. The two keys differ in prefix and capitals.
                        MyToolTip.SetToolTip(frmRconMax.chkCPDedicated, sData)

                    Case Is = "chkCPexec"
                        MyToolTip.SetToolTip(frmRconMax.chkCPexec, sData)

                    Case Is = "chkCPfs_game"
                        ' The underscore in "fs_game" is part of the key and must appear in the
                        ' row.
                        MyToolTip.SetToolTip(frmRconMax.chkCPfs_game, sData)

                    Case Is = "chkCPfs_savepath"
                        MyToolTip.SetToolTip(frmRconMax.chkCPfs_savepath, sData)

                    Case Is = "chkCPmap_rotate"
                        MyToolTip.SetToolTip(frmRconMax.chkCPmap_rotate, sData)

                    Case Is = "chkCPNetIP"
                        MyToolTip.SetToolTip(frmRconMax.chkCPNetIP, sData)

                    Case Is = "chkCPNetPort"
                        MyToolTip.SetToolTip(frmRconMax.chkCPNetPort, sData)

                    Case Is = "chkCPsv_punkbuster"
                        MyToolTip.SetToolTip(frmRconMax.chkCPsv_punkbuster, sData)

                    Case Is = "cmbCPdedicated"
                        ' cmbCPdedicated and cmbCPsv_punkbuster are the two command-line combo
                        ' boxes, each tipped under its own key.
                        MyToolTip.SetToolTip(frmRconMax.cmbCPdedicated, sData)

                    Case Is = "cmbCPsv_punkbuster"
                        MyToolTip.SetToolTip(frmRconMax.cmbCPsv_punkbuster, sData)

                    Case Is = "cmdCPRestartServer"
                        ' The four cmdCP server buttons are tipped here and captioned under the
                        ' same keys.
                        MyToolTip.SetToolTip(frmRconMax.cmdCPRestartServer, sData)

                    Case Is = "cmdCPSaveSettings"
                        MyToolTip.SetToolTip(frmRconMax.cmdCPSaveSettings, sData)

                    Case Is = "cmdCPShutDownServer"
                        MyToolTip.SetToolTip(frmRconMax.cmdCPShutDownServer, sData)

                    Case Is = "cmdCPStartServer"
                        MyToolTip.SetToolTip(frmRconMax.cmdCPStartServer, sData)

                    Case Is = "txtCPCommandLine"
                        ' txtCPCommandLine is tooltip-only, while its label lblCPCommandLine is
                        ' captioned with a colon.
                        MyToolTip.SetToolTip(frmRconMax.txtCPCommandLine, sData)

                    Case Is = "txtCPexec"
                        MyToolTip.SetToolTip(frmRconMax.txtCPexec, sData)

                    Case Is = "txtCPfs_game"
                        MyToolTip.SetToolTip(frmRconMax.txtCPfs_game, sData)

                    Case Is = "txtCPfs_savepath"
                        MyToolTip.SetToolTip(frmRconMax.txtCPfs_savepath, sData)

                    Case Is = "txtCPnet_ip"
                        MyToolTip.SetToolTip(frmRconMax.txtCPnet_ip, sData)

                    Case Is = "txtCPnet_port"
                        MyToolTip.SetToolTip(frmRconMax.txtCPnet_port, sData)

                    Case Is = "cmdCPfs_SavePath"
                        ' "fs_SavePath" here uses different capitals from chkCPfs_savepath and
                        ' txtCPfs_savepath. Each key must match its own control.
                        MyToolTip.SetToolTip(frmRconMax.cmdCPfs_SavePath, sData)

                    Case Is = "cmdCPUpdateCommandLine"
                        ' The tooltip uses the control's own name as its key, while the caption
                        ' row for this control is keyed "cmdUpdateCommandLine".
                        MyToolTip.SetToolTip(frmRconMax.cmdCPUpdateCommandLine, sData)

                    Case Is = "chkGamePlayOptionsRestartMap"
                        MyToolTip.SetToolTip(frmRconMax.chkGamePlayOptionsRestartMap, sData)

                    Case Is = "cmdClassLimitsGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdClassLimitsGet, sData)

                    Case Is = "cmdClassDropWeaponsGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdClassDropWeaponsGet, sData)

                    Case Is = "cmdClassPerksSend"
                        ' cmdClassPerksSend also takes a caption under the same key.
                        MyToolTip.SetToolTip(frmRconMax.cmdClassPerksSend, sData)

                    Case Is = "cmdClassPerksGetAll"
                        MyToolTip.SetToolTip(frmRconMax.cmdClassPerksGetAll, sData)

                    Case Is = "cmdServerOtheSetGravity"
                        ' The "Othe" spelling matches the caption Case and the control name.
                        MyToolTip.SetToolTip(frmRconMax.cmdServerOtheSetGravity, sData)

                    Case Is = "txtServerOtherGravity"
                        ' txtServerOtherGravity is tooltip-only, inside the caption-only
                        ' gbGravityControl.
                        MyToolTip.SetToolTip(frmRconMax.txtServerOtherGravity, sData)

                    Case Is = "pbMap"
                        ' pbMap is tooltip-only.
                        MyToolTip.SetToolTip(frmRconMax.pbMap, sData)

                    Case Is = "cmdMapsWhatMap"
                        ' cmdMapsWhatMap has no caption Case.
                        MyToolTip.SetToolTip(frmRconMax.cmdMapsWhatMap, sData)

                    Case Is = "cmdCpCreateConfigs"
                        MyToolTip.SetToolTip(frmRconMax.cmdCpCreateConfigs, sData)

                    Case Is = "cmdSettingsImportMessages"
                        MyToolTip.SetToolTip(frmRconMax.cmdSettingsImportMessages, sData)

                    Case Is = "txtSettingsAdminName"
                        ' txtSettingsAdminName is tooltip-only.
                        MyToolTip.SetToolTip(frmRconMax.txtSettingsAdminName, sData)

                    Case Is = "cmbLoAssaultPrim"
                        ' Each loadout class has seven combo boxes: primary, primary attachment,
                        ' secondary, secondary attachment and three perks. Each one is a
                        ' tooltip-only key.
                        MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultPrim, sData)

                    Case Is = "cmbLoAssaultPrimAttach"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultPrimAttach, sData)

                    Case Is = "cmbLoAssaultSec"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultSec, sData)

                    Case Is = "cmbLoAssaultSecAttch"
                        ' The secondary attachment keys spell "Attch", while the primary ones
                        ' spell "Attach". The row must match.
                        MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultSecAttch, sData)

                    Case Is = "cmbLoAssaultPerk1"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultPerk1, sData)

                    Case Is = "cmbLoAssaultPerk2"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultPerk2, sData)

                    Case Is = "cmbLoAssaultPerk3"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultPerk3, sData)

                    Case Is = "cmdLoAssaultGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdLoAssaultGet, sData)

                    Case Is = "cmdLoAssaultSet"
                        MyToolTip.SetToolTip(frmRconMax.cmdLoAssaultSet, sData)

                    Case Is = "cmbLoSpecOpsPrim"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsPrim, sData)

                    Case Is = "cmbLoSpecOpsPrimAttach"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsPrimAttach, sData)

                    Case Is = "cmbLoSpecOpsSec"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsSec, sData)

                    Case Is = "cmbLoSpecOpsSecAttch"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsSecAttch, sData)

                    Case Is = "cmbLoSpecOpsPerk1"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsPerk1, sData)

                    Case Is = "cmbLoSpecOpsPerk2"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsPerk2, sData)

                    Case Is = "cmbLoSpecOpsPerk3"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsPerk3, sData)

                    Case Is = "cmdLoSpecOpsGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdLoSpecOpsGet, sData)

                    Case Is = "cmdLoSpecOpsSet"
                        MyToolTip.SetToolTip(frmRconMax.cmdLoSpecOpsSet, sData)

                    Case Is = "cmbLoDemolitionsPrim"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsPrim, sData)

                    Case Is = "cmbLoDemolitionsPrimAttach"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsPrimAttach, sData)

                    Case Is = "cmbLoDemolitionsSec"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsSec, sData)

                    Case Is = "cmbLoDemolitionsSecAttch"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsSecAttch, sData)

                    Case Is = "cmbLoDemolitionsPerk1"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsPerk1, sData)

                    Case Is = "cmbLoDemolitionsPerk2"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsPerk2, sData)

                    Case Is = "cmbLoDemolitionsPerk3"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsPerk3, sData)

                    Case Is = "cmdLoDemolitionsGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdLoDemolitionsGet, sData)

                    Case Is = "cmdLoDemolitionsSet"
                        ' The Demolitions Set tip is set here. Its caption was set under the same
                        ' key on the caption call.
                        MyToolTip.SetToolTip(frmRconMax.cmdLoDemolitionsSet, sData)

                    Case Is = "cmbLoSniperPrim"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSniperPrim, sData)

                    Case Is = "cmbLoSniperPrimAttach"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSniperPrimAttach, sData)

                    Case Is = "cmbLoSniperSec"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSniperSec, sData)

                    Case Is = "cmbLoSniperSecAttch"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSniperSecAttch, sData)

                    Case Is = "cmbLoSniperPerk1"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSniperPerk1, sData)

                    Case Is = "cmbLoSniperPerk2"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSniperPerk2, sData)

                    Case Is = "cmbLoSniperPerk3"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoSniperPerk3, sData)

                    Case Is = "cmdLoSniperGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdLoSniperGet, sData)

                    Case Is = "cmdLoSniperSet"
                        MyToolTip.SetToolTip(frmRconMax.cmdLoSniperSet, sData)

                    Case Is = "cmbLoHeavyGunnerPrim"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerPrim, sData)

                    Case Is = "cmbLoHeavyGunnerPrimAttach"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerPrimAttach, sData)

                    Case Is = "cmbLoHeavyGunnerSec"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerSec, sData)

                    Case Is = "cmbLoHeavyGunnerSecAttch"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerSecAttch, sData)

                    Case Is = "cmbLoHeavyGunnerPerk1"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerPerk1, sData)

                    Case Is = "cmbLoHeavyGunnerPerk2"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerPerk2, sData)

                    Case Is = "cmbLoHeavyGunnerPerk3"
                        MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerPerk3, sData)

                    Case Is = "cmdLoHeavyGunnerGet"
                        MyToolTip.SetToolTip(frmRconMax.cmdLoHeavyGunnerGet, sData)

                    Case Is = "cmdLoHeavyGunnerSet"
                        MyToolTip.SetToolTip(frmRconMax.cmdLoHeavyGunnerSet, sData)

                    Case Is = "chkLoRestartMap"
                        ' chkLoRestartMap is tooltip-only.
                        MyToolTip.SetToolTip(frmRconMax.chkLoRestartMap, sData)

                    Case Is = "cmdCreateConfigServer"
                        MyToolTip.SetToolTip(frmRconMax.cmdCreateConfigServer, sData)

                    Case Is = "cmdCreateConfigPlayers"
                        MyToolTip.SetToolTip(frmRconMax.cmdCreateConfigPlayers, sData)

                    Case Is = "cmdCreateConfigWeapons"
                        MyToolTip.SetToolTip(frmRconMax.cmdCreateConfigWeapons, sData)

                    Case Is = "cmdStartPBucon"
                        ' cmdStartPBucon also has a caption Case.
                        MyToolTip.SetToolTip(frmRconMax.cmdStartPBucon, sData)

                    Case Is = "chkMonitorReadChat"
                        MyToolTip.SetToolTip(frmRconMax.chkMonitorReadChat, sData)

                    Case Is = "cmdGetMyIP"
                        MyToolTip.SetToolTip(frmRconMax.cmdGetMyIP, sData)

                    Case Is = "txtMyIP"
                        MyToolTip.SetToolTip(frmRconMax.txtMyIP, sData)

                    Case Is = "txtMyPort"
                        MyToolTip.SetToolTip(frmRconMax.txtMyPort, sData)

                    Case Is = "cmdPBuconBannedWords"
                        ' cmdPBuconBannedWords is tooltip-only.
                        MyToolTip.SetToolTip(frmRconMax.cmdPBuconBannedWords, sData)

                    Case Is = "cmdRemoteAdminDelete"
                        ' The remote-admin controls are tooltip-only. Only the tab tpRemoteAdmin
                        ' is captioned.
                        MyToolTip.SetToolTip(frmRconMax.cmdRemoteAdminDelete, sData)

                    Case Is = "cmdRemoteAdminApply"
                        MyToolTip.SetToolTip(frmRconMax.cmdRemoteAdminApply, sData)

                    Case Is = "chkRemoteAdminAllow"
                        MyToolTip.SetToolTip(frmRconMax.chkRemoteAdminAllow, sData)

                    Case Is = "chkRemoteAdminAllowFastRestart"
                        MyToolTip.SetToolTip(frmRconMax.chkRemoteAdminAllowFastRestart, sData)

                    Case Is = "chkRemoteAdminAllowNextmap"
                        MyToolTip.SetToolTip(frmRconMax.chkRemoteAdminAllowNextmap, sData)

                    Case Is = "chkRemoteAdminAllowCallMap"
                        MyToolTip.SetToolTip(frmRconMax.chkRemoteAdminAllowCallMap, sData)

                    Case Is = "chkRemoteAdminAllowChangeGameType"
                        MyToolTip.SetToolTip(frmRconMax.chkRemoteAdminAllowChangeGameType, sData)

                    Case Is = "chkRemoteAdminAllowChangeKillCam"
                        MyToolTip.SetToolTip(frmRconMax.chkRemoteAdminAllowChangeKillCam, sData)

                    Case Is = "chkRemoteAdminAllowKick"
                        MyToolTip.SetToolTip(frmRconMax.chkRemoteAdminAllowKick, sData)

                    Case Is = "chkRemoteAdminAllowTempBan"
                        MyToolTip.SetToolTip(frmRconMax.chkRemoteAdminAllowTempBan, sData)

                    Case Is = "chkRemoteAdminAllowBan"
                        MyToolTip.SetToolTip(frmRconMax.chkRemoteAdminAllowBan, sData)

                    Case Is = "txtMapsRotationLength"
                        ' txtMapsRotationLength is tooltip-only.
                        MyToolTip.SetToolTip(frmRconMax.txtMapsRotationLength, sData)

                    Case Is = "cmdPBuconKick"
                        ' The PBucon Kick, TempBan, Ban and ScreenShot buttons are tipped here and
                        ' captioned under the same keys.
                        MyToolTip.SetToolTip(frmRconMax.cmdPBuconKick, sData)

                    Case Is = "cmdPBuconTempBan"
                        MyToolTip.SetToolTip(frmRconMax.cmdPBuconTempBan, sData)

                    Case Is = "cmdPBuconBan"
                        MyToolTip.SetToolTip(frmRconMax.cmdPBuconBan, sData)

                    Case Is = "cmdPBuconScreenShot"
                        MyToolTip.SetToolTip(frmRconMax.cmdPBuconScreenShot, sData)

                    Case Is = "txtGameModeKothPlayerRespawnDelay"
                        ' The respawn, round and lives boxes for each game mode are separate
                        ' tooltip-only keys.
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeKothPlayerRespawnDelay, sData)

                    Case Is = "txtGameModeKothWaveRespawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeKothWaveRespawnDelay, sData)

                    Case Is = "txtGameModeKothRoundLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeKothRoundLimit, sData)

                    Case Is = "txtGameModeKothRoundSwitch"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeKothRoundSwitch, sData)

                    Case Is = "txtGameModeKothNumberLives"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeKothNumberLives, sData)

                    Case Is = "txtGameModeWarRoundLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeWarRoundLimit, sData)

                    Case Is = "txtGameModeWarNumberLives"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeWarNumberLives, sData)

                    Case Is = "txtGameModeWarWaveRespawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeWarWaveRespawnDelay, sData)


                    Case Is = "txtGameModeDmRoundLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDmRoundLimit, sData)

                    Case Is = "txtGameModeDmNumberLives"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDmNumberLives, sData)

                    Case Is = "txtGameModeDmWaveRespawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDmWaveRespawnDelay, sData)

                    Case Is = "txtGameModeDomRoundLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDomRoundLimit, sData)

                    Case Is = "txtGameModeDomNumberLives"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDomNumberLives, sData)

                    Case Is = "txtGameModeDomWaveRespawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeDomWaveRespawnDelay, sData)

                    Case Is = "txtGameModeSdRoundLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSdRoundLimit, sData)

                    Case Is = "txtGameModeSdWaveRespawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSdWaveRespawnDelay, sData)

                    Case Is = "txtGameModeSabWaveRespawnDelay"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabWaveRespawnDelay, sData)

                    Case Is = "txtGameModeSabRoundLimit"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabRoundLimit, sData)

                    Case Is = "txtGameModeSabNumberLives"
                        MyToolTip.SetToolTip(frmRconMax.txtGameModeSabNumberLives, sData)

                    Case Is = "lblPBuconWarns"
                        ' The tooltip row for lblPBuconWarns is separate from its caption row and
                        ' receives no colon.
                        MyToolTip.SetToolTip(frmRconMax.lblPBuconWarns, sData)

                    ' As for lblPBuconWarns, the tip receives the stored text without the colon
                    ' that the caption block adds.
                    Case Is = "lblPBuconKicks"
                        MyToolTip.SetToolTip(frmRconMax.lblPBuconKicks, sData)

                    Case Is = "cmdFtpSaveFile"
                        MyToolTip.SetToolTip(frmRconMax.cmdFtpSaveFile, sData)

                    Case Is = "tvFtpDir"
                        ' tvFtpDir is tooltip-only, and its nodes are not touched.
                        MyToolTip.SetToolTip(frmRconMax.tvFtpDir, sData)

                    Case Is = "chkFtpHideFiles"
                        MyToolTip.SetToolTip(frmRconMax.chkFtpHideFiles, sData)

                    Case Is = "txtFtpAddress"
                        MyToolTip.SetToolTip(frmRconMax.txtFtpAddress, sData)

                    Case Is = "txtFtpUserName"
                        MyToolTip.SetToolTip(frmRconMax.txtFtpUserName, sData)

                    Case Is = "txtFtpPassword"
                        ' Only the tip is set, and the password text in the box stays as it is.
                        MyToolTip.SetToolTip(frmRconMax.txtFtpPassword, sData)

                    Case Is = "cmbFtpServerType"
                        ' cmbFtpServerType is tooltip-only.
                        MyToolTip.SetToolTip(frmRconMax.cmbFtpServerType, sData)

                    Case Is = "cmdHeliGet"
                        ' cmdHeliGet and cmdHeliSend are the last tooltip keys for frmRconMax, and
                        ' both also take captions.
                        MyToolTip.SetToolTip(frmRconMax.cmdHeliGet, sData)

                    Case Is = "cmdHeliSend"
                        MyToolTip.SetToolTip(frmRconMax.cmdHeliSend, sData)

                End Select

            ElseIf sCalledFrom = "frmBannedWords" And sGetType <> "tooltip" Then

                ' Captions for the default instance of frmBannedWords. This branch runs only when
                ' sCalledFrom is "frmBannedWords".
                Select Case MyDataReader.Item("ItemName")

                    ' The query does not filter by form, so sCalledFrom alone decides where a row
                    ' lands. An ItemName used in two forms' blocks would get the same text on
                    ' each.
                    Case Is = "gbPBuconOther"
                        frmBannedWords.gbPBuconOther.Text = sData

                    ' gbPBuconOther and gbPBuconMessages are caption-only keys.
                    Case Is = "gbPBuconMessages"
                        frmBannedWords.gbPBuconMessages.Text = sData

                    Case Is = "chkPBuconAutoWarn"
                        ' chkPBuconAutoWarn is captioned here and tipped under the same key in the
                        ' frmBannedWords tooltip block.
                        frmBannedWords.chkPBuconAutoWarn.Text = sData

                    Case Is = "chkPBuconAutoBan"
                        frmBannedWords.chkPBuconAutoBan.Text = sData

                    Case Is = "gbPBuconLogReadFreq"
                        ' gbPBuconLogReadFreq is caption-only. The read-frequency control inside
                        ' it is tipped as tbPBUCONReadFreq.
                        frmBannedWords.gbPBuconLogReadFreq.Text = sData

                    Case Is = "lblPBuconSeconds"
                        ' No colon is added to this label, unlike the labels on the main window.
                        frmBannedWords.lblPBuconSeconds.Text = sData

                    Case Is = "chkPBUCONCloseOnExit"
                        ' The key uses the upper-case "PBUCON" of this control's name, and the
                        ' tooltip Case uses the same spelling.
                        frmBannedWords.chkPBUCONCloseOnExit.Text = sData

                End Select

            ElseIf sCalledFrom = "frmBannedWords" And sGetType = "tooltip" Then

                ' The same MyToolTip object holds the tips for controls on frmBannedWords as well
                ' as frmRconMax. SetToolTip accepts a control from any form.
                Select Case MyDataReader.Item("ItemName")

                    Case Is = "txtPBuconArchiveDelim"
                        ' The frmBannedWords tooltip keys are matched only on a call with
                        ' sCalledFrom "frmBannedWords".
                        MyToolTip.SetToolTip(frmBannedWords.txtPBuconArchiveDelim, sData)

                    Case Is = "chkPBuconArchiveChat"
                        ' chkPBuconArchiveChat is tooltip-only.
                        MyToolTip.SetToolTip(frmBannedWords.chkPBuconArchiveChat, sData)

                    Case Is = "chkPBuconAutoBan"
                        MyToolTip.SetToolTip(frmBannedWords.chkPBuconAutoBan, sData)

                    Case Is = "chkPBuconAutoWarn"
                        MyToolTip.SetToolTip(frmBannedWords.chkPBuconAutoWarn, sData)

                    Case Is = "tbPBUCONReadFreq"
                        ' tbPBUCONReadFreq is tooltip-only, with the upper-case "PBUCON".
                        MyToolTip.SetToolTip(frmBannedWords.tbPBUCONReadFreq, sData)

                    Case Is = "txtPBuconWelcomeMessage"
                        MyToolTip.SetToolTip(frmBannedWords.txtPBuconWelcomeMessage, sData)

                    Case Is = "chkPBuconWelcome"
                        ' chkPBuconWelcome and its text box txtPBuconWelcomeMessage are separate
                        ' tooltip-only keys.
                        MyToolTip.SetToolTip(frmBannedWords.chkPBuconWelcome, sData)

                    Case Is = "chkPBUCONCloseOnExit"
                        MyToolTip.SetToolTip(frmBannedWords.chkPBUCONCloseOnExit, sData)

                    Case Is = "txtPBuconWarning"
                        MyToolTip.SetToolTip(frmBannedWords.txtPBuconWarning, sData)

                    Case Is = "txtPBuconWarningFinal"
                        ' txtPBuconWarningFinal is matched as a whole key, so a txtPBuconWarning
                        ' row never reaches it.
                        MyToolTip.SetToolTip(frmBannedWords.txtPBuconWarningFinal, sData)

                End Select

            ElseIf sCalledFrom = "frmAddServer" And sGetType <> "tooltip" Then

                ' Captions for the default instance of frmAddServer.
                Select Case MyDataReader.Item("ItemName")

                    ' Only five keys exist for frmAddServer, yet the query returns every caption
                    ' row for every form. All the other rows pass through unmatched.
                    Case Is = "gbAddServer"
                        frmAddServer.gbAddServer.Text = sData

                    Case Is = "lblName"
                        ' The colon is appended here, as on the main window.
                        frmAddServer.lblName.Text = sData & ":"

                    ' Short keys such as cmdSave and cmdCancel are matched only in this block, so
                    ' calls for the other forms ignore rows with these names.
                    Case Is = "cmdSave"
                        frmAddServer.cmdSave.Text = sData

                    Case Is = "cmdCancel"
                        ' cmdCancel's caption is the stored text unchanged.
                        frmAddServer.cmdCancel.Text = sData

                    ' lblRconPassword is a different key from lblConnectRconPassword on
                    ' frmRconMax, although both labels add a colon.
                    Case Is = "lblRconPassword"
                        ' The stored text is shown with ":" added.
                        frmAddServer.lblRconPassword.Text = sData & ":"

                End Select

            ElseIf sCalledFrom = "frmAddServer" And sGetType = "tooltip" Then

            End If
Skip:
        End While
        'Close out the reader.
        MyDataReader.Close()

    End Sub

End Module
