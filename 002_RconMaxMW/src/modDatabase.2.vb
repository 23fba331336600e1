Partial Module modDatabase

    ''' <summary>
    ''' Applies one language to one form, and one kind of text per call: captions, or tooltips when
    ''' sGetType is exactly "tooltip". sCalledFrom must be exactly "frmRconMax" or "frmAddServer".
    ''' For any other value, the rows are still read but nothing is applied. To switch a form fully,
    ''' call this twice, once for captions and once for tooltips, because each call only touches one
    ''' kind.
    ''' </summary>
    Public Sub Get_Language_Data(ByVal sLanguage As String, ByVal sCalledFrom As String, ByVal sGetType As String)
        ' Despite its name, this variable holds the SQL statement text, not a position. It starts
        ' empty, receives the SELECT and FROM part below, then gets exactly one WHERE clause
        ' appended. The finished string is therefore one of two forms that differ only in the
        ' comparison operator. It is passed once to the OleDbCommand and is not read again
        ' afterwards.
        Dim strSeekPosition As String = ""
        ' Holds the text of the row currently being processed. Each row that passes the DBNull
        ' test reassigns it from the reader, and the marker loop then rewrites it in place, so by
        ' the time a Select Case runs it holds real line breaks instead of markers. A row skipped
        ' by Continue While never reaches the Select Case, so text left over from an earlier row
        ' is never applied to a different control.
        Dim strNewText As String = ""
        ' One-based index that InStr returns for the first "<CR>" marker. It is read only inside
        ' the marker loop, right after it is set, so its value between rows does not matter. When
        ' a marker is found the index lies between 1 and Len(strNewText) - 3, which keeps Left and
        ' Mid in range. Left with a length of 0 and Mid starting past the end both return an empty
        ' string, so a marker at either end does not throw.
        Dim intPosition As Integer

        ' The language name is used as a column name, so each language is one column of
        ' MaxLanguageData. Aliasing it to ItemText lets the loop read the same field name whatever
        ' language is chosen. Square brackets are removed from the name so it stays inside the one
        ' bracketed identifier. For example, "English" (or "Engl]ish") builds "SELECT ItemName,
        ' [English] AS ItemText FROM MaxLanguageData WHERE ItemType <> 'tooltip'". The name must
        ' match an existing column for the query to run.
        strSeekPosition = "SELECT ItemName, [" & Replace(Replace(sLanguage, "[", ""), "]", "") & "] AS ItemText FROM MaxLanguageData "
        ' The comparison with "tooltip" is case-sensitive and exact. It decides both the SQL
        ' filter here and, further down, which Select Case block runs for each row.
        If sGetType = "tooltip" Then
            ' No space is added before WHERE because the base text above already ends with one
            ' after MaxLanguageData. If that base text is edited, keep the trailing space, or the
            ' two words run together and the provider rejects the statement. The 'tooltip' literal
            ' is fixed text here, so the language name is the only part of the statement that
            ' comes from the caller.
            strSeekPosition &= "WHERE ItemType = 'tooltip'"
        Else
            ' Any sGetType other than exactly "tooltip", including an empty string or "Tooltip",
            ' loads captions. In SQL, a row whose ItemType is NULL fails both "= 'tooltip'" and
            ' "<> 'tooltip'". Such a row is therefore never loaded by either query.
            strSeekPosition &= "WHERE ItemType <> 'tooltip'"

        End If

        ' MyCommand and MyDataReader are module-level fields, so this call replaces whatever they
        ' held before. MyConnection must already be open when ExecuteReader runs, or the call
        ' throws.
        MyCommand = New System.Data.OleDb.OleDbCommand(strSeekPosition, MyConnection)
        ' A language name with no matching column surfaces here, because the provider rejects the
        ' query when it executes. Nothing in this method catches that exception, so it goes to the
        ' caller, and neither the row loop nor the MyDataReader.Close at the end runs. On success
        ' the reader starts before the first row, which is why the While loop calls Read before it
        ' touches any field.
        MyDataReader = MyCommand.ExecuteReader()

        ' No ORDER BY is used, so row order is whatever the provider returns. If two rows share an
        ' ItemName, both are applied, and the one read last is the one left showing.
        While MyDataReader.Read()
            ' A language column with no entry leaves the control as it is. After a language
            ' switch, that means the control keeps the text from the previously applied language,
            ' not its design-time text.
            If IsDBNull(MyDataReader("ItemText")) Then Continue While
            ' The field comes back as an Object and reaches the String through Visual Basic's
            ' implicit conversion. Converting DBNull to String throws an InvalidCastException, so
            ' the IsDBNull test must stay ahead of this line. A non-text value stored in the
            ' column would be converted to its string form here rather than rejected.
            strNewText = MyDataReader("ItemText")
            ' An empty translation is treated like a missing one, so a blank cell cannot wipe out
            ' a caption or tooltip.
            If strNewText = "" Then Continue While

' Each pass swaps the first "<CR>" marker for a line break and trims the text on both sides of it.
' The jump repeats until no marker is left, and InStr returns 0 once none remains. For
' "Get<CR>All", InStr returns 4, Left(…, 3) keeps "Get" and Mid(…, 8) keeps "All", giving "Get", a
' line break, then "All". The marker is four characters long, which is why the tail starts at
' position + 4.
restart_Get_Language_Data:
            ' InStr follows the file's compare mode. Under Visual Basic's default binary
            ' comparison only the exact upper-case "<CR>" is found, so "<cr>" or "<Cr>" in a
            ' translation stays on screen as literal text. The test returns 0 once no marker
            ' remains; the loop then ends and control falls through to the form dispatch below.
            If InStr(strNewText, "<CR>") > 0 Then
                ' The search is repeated here to capture the index. It returns the same value as
                ' the test just above, because strNewText does not change between the two calls.
                intPosition = InStr(strNewText, "<CR>")
                ' Trim also removes line breaks, so a newline inserted on an earlier pass is
                ' trimmed away when a marker follows it directly. "A<CR><CR>B" therefore ends as
                ' "A", one line break, "B", and stored text cannot produce a blank line this way.
                ' A marker at the very start leaves the result beginning with a line break,
                ' because the empty left part adds nothing before it. Text without any marker is
                ' never trimmed and is applied exactly as stored.
                strNewText = Left(strNewText, intPosition - 1).Trim & vbNewLine & Mid(strNewText, intPosition + 4).Trim
                ' Each pass removes exactly one marker. The inserted vbNewLine is a carriage
                ' return and line feed, not the four-character text, and it sits between the two
                ' trimmed pieces, so they cannot join into a new marker. A text with n markers
                ' therefore takes n passes. For "A <CR> B <CR> C", the first pass gives "A", a
                ' newline, then "B <CR> C". The second pass gives "A", newline, "B", newline, "C",
                ' and the spaces around each marker are gone.
                GoTo restart_Get_Language_Data
            End If

            ' frmRconMax and frmAddServer are used as the Visual Basic default form instances.
            ' Text set here reaches a window only if that window is the default instance.
            If sCalledFrom = "frmRconMax" And Not sGetType = "tooltip" Then

                ' ItemName must equal a Case string exactly. Rows whose name matches no Case are
                ' read and ignored, so the table may hold entries this form does not use. When the
                ' same Case string appears twice, Select Case runs only the first matching branch.
                Select Case MyDataReader("ItemName")
                    ' Tab page captions come first; the menu, button, label and group box captions
                    ' follow. Each ItemName is the control's own name, except where a Case string
                    ' says otherwise.
                    Case "tpConnect" : frmRconMax.tpConnect.Text = strNewText
                    ' From here to the end of this Select Case, each branch sets the Text of a
                    ' control on the default frmRconMax instance. Visual Basic creates a default
                    ' instance when it is first referenced, so this branch does not need the
                    ' window to be shown before it runs. Each row sets a single property, so a
                    ' language that supplies only some tab page rows leaves the remaining tabs
                    ' with the text they already had.
                    Case "tpServerGeneral" : frmRconMax.tpServerGeneral.Text = strNewText
                    Case "tpServerOther" : frmRconMax.tpServerOther.Text = strNewText
                    Case "tpMaps" : frmRconMax.tpMaps.Text = strNewText
                    Case "tpGameMode" : frmRconMax.tpGameMode.Text = strNewText
                    Case "tpWeapons" : frmRconMax.tpWeapons.Text = strNewText
                    Case "tpPlayers" : frmRconMax.tpPlayers.Text = strNewText
                    Case "tpMessages" : frmRconMax.tpMessages.Text = strNewText
                    Case "tpSettings" : frmRconMax.tpSettings.Text = strNewText
                    Case "tpSystem" : frmRconMax.tpSystem.Text = strNewText

                    ' Menu rows follow the same exact-match rule as every other Case. A
                    ' translation row must spell the item name character for character as it
                    ' appears in these Case strings, or it is read and dropped without any message
                    ' or error.
                    Case "menuFile" : frmRconMax.menuFile.Text = strNewText '  principal menu 
                    Case "menuExit" : frmRconMax.menuExit.Text = strNewText
                    Case "menuCOD4" : frmRconMax.menuCOD4.Text = strNewText
                    Case "menuRunCOD4" : frmRconMax.menuRunCOD4.Text = strNewText
                    Case "menuRunCOD4Connect" : frmRconMax.menuRunCOD4Connect.Text = strNewText
                    Case "menuRunCOD4ConnectPassword" : frmRconMax.menuRunCOD4ConnectPassword.Text = strNewText
                    Case "menuRunCOD4ConnectPriate" : frmRconMax.menuRunCOD4ConnectPriate.Text = strNewText
                    Case "menuAbout" : frmRconMax.menuAbout.Text = strNewText
                    ' For these labels the colon is added in code. The same applies to every "&
                    ' ":"" line below, in both forms. The stored translation should not end in a
                    ' colon, or the label shows two.
                    Case "lblConnectServerName" : frmRconMax.lblConnectServerName.Text = strNewText & ":"
                    Case "lblConnectRconPassword" : frmRconMax.lblConnectRconPassword.Text = strNewText & ":"
                    ' cmdAddServer also appears in the tooltip branch. Because ItemType decides
                    ' which query returns a row, one ItemName can have both a caption row and a
                    ' tooltip row without clashing. The two rows are applied by separate calls,
                    ' one with sGetType for captions and one with "tooltip".
                    Case "cmdAddServer" : frmRconMax.cmdAddServer.Text = strNewText
                    Case "cmdServerSave" : frmRconMax.cmdServerSave.Text = strNewText


                    ' Group box rows like this one get a caption only. Among the group boxes,
                    ' gbClassLimits and gbClassDropWeapons are the only ones handled in both
                    ' branches. gbGamePlayOptions appears only in the tooltip branch, so its
                    ' caption is never changed by this method.
                    Case "gbSendCommand" : frmRconMax.gbSendCommand.Text = strNewText

                    Case "lblServerResponse" : frmRconMax.lblServerResponse.Text = strNewText & ":"
                    Case "cmdDeleteServer" : frmRconMax.cmdDeleteServer.Text = strNewText
                    Case "cmdSendCommand" : frmRconMax.cmdSendCommand.Text = strNewText

                    ' Paired Get and Send buttons are separate rows with no link between them. A
                    ' language can translate one of a pair and leave the other showing whatever
                    ' text it had before this call.
                    Case "cmdServerGeneralSend" : frmRconMax.cmdServerGeneralSend.Text = strNewText
                    Case "cmdServerGeneralGet" : frmRconMax.cmdServerGeneralGet.Text = strNewText
                    Case "cmdServerShutDown" : frmRconMax.cmdServerShutDown.Text = strNewText

                    ' The server password buttons and the private client password buttons below
                    ' are matched on their full names. Their group boxes, gbServerPassword and
                    ' gbPrivateClientPassword, are separate rows further down, so translating the
                    ' buttons does not change the boxes' captions.
                    Case "cmdServerPasswordSet" : frmRconMax.cmdServerPasswordSet.Text = strNewText
                    Case "cmdServerPasswordClear" : frmRconMax.cmdServerPasswordClear.Text = strNewText


                    Case "gbServerGeneralMisc" : frmRconMax.gbServerGeneralMisc.Text = strNewText

                    Case "gbServerGeneralInfo" : frmRconMax.gbServerGeneralInfo.Text = strNewText

                    Case "cmdServerPrivateClientPasswordSet" : frmRconMax.cmdServerPrivateClientPasswordSet.Text = strNewText
                    Case "cmdServerPrivateClientPasswordClear" : frmRconMax.cmdServerPrivateClientPasswordClear.Text = strNewText

                    Case "gbShutDownServer" : frmRconMax.gbShutDownServer.Text = strNewText

                    Case "cmdPBrestart" : frmRconMax.cmdPBrestart.Text = strNewText


                    Case "cmdServerOtherGet" : frmRconMax.cmdServerOtherGet.Text = strNewText
                    Case "cmdServerOtherSend" : frmRconMax.cmdServerOtherSend.Text = strNewText
                    ' cmdConnect sits among the server-other rows, but where a Case appears in the
                    ' list does not decide which control gets the text. Only the string match
                    ' decides, so Cases can be regrouped freely as long as each ItemName keeps a
                    ' single Case.
                    Case "cmdConnect" : frmRconMax.cmdConnect.Text = strNewText

                    Case "cmdMapRotationget" : frmRconMax.cmdMapRotationget.Text = strNewText
                    Case "cmdMapRotationAddMap" : frmRconMax.cmdMapRotationAddMap.Text = strNewText
                    Case "cmdMapRotationClear" : frmRconMax.cmdMapRotationClear.Text = strNewText
                    Case "cmdMapRotationAddAll" : frmRconMax.cmdMapRotationAddAll.Text = strNewText
                    Case "cmdMapRotationSend" : frmRconMax.cmdMapRotationSend.Text = strNewText


                    ' The lucky dip button and its group box, gbMapsLuckDip, are two rows. The
                    ' button's tooltip is handled under the same ItemName in the tooltip branch.
                    Case "cmdMapsLuckDip" : frmRconMax.cmdMapsLuckDip.Text = strNewText


                    Case "gbMapsLuckDip" : frmRconMax.gbMapsLuckDip.Text = strNewText

                    Case "cmdMapListLoadLocal" : frmRconMax.cmdMapListLoadLocal.Text = strNewText
                    Case "cmdMapListLoadServer" : frmRconMax.cmdMapListLoadServer.Text = strNewText
                    Case "cmdMapNextMap" : frmRconMax.cmdMapNextMap.Text = strNewText
                    Case "cmdMapRestart" : frmRconMax.cmdMapRestart.Text = strNewText
                    Case "cmdMapFastRestart" : frmRconMax.cmdMapFastRestart.Text = strNewText

                    Case "gbMapRotation" : frmRconMax.gbMapRotation.Text = strNewText

                    Case "gbMap" : frmRconMax.gbMap.Text = strNewText


                    ' The game type Get All and Send buttons and the per-mode Get buttons each
                    ' take their own row. The game mode radio buttons and setting fields are
                    ' reached only by tooltip rows, so this method leaves their captions as they
                    ' are.
                    Case "cmdGameTypeGetAll" : frmRconMax.cmdGameTypeGetAll.Text = strNewText


                    Case "cmdGameModeGetGameType" : frmRconMax.cmdGameModeGetGameType.Text = strNewText

                    Case "cmdGameTypeSend" : frmRconMax.cmdGameTypeSend.Text = strNewText
                    Case "cmdGameModeGetSd" : frmRconMax.cmdGameModeGetSd.Text = strNewText
                    Case "cmdGameModeGetSab" : frmRconMax.cmdGameModeGetSab.Text = strNewText
                    Case "cmdGameModeGetKoth" : frmRconMax.cmdGameModeGetKoth.Text = strNewText
                    Case "cmdGameModeGetDomFfaWar" : frmRconMax.cmdGameModeGetDomFfaWar.Text = strNewText

                    ' The weapon category buttons get captions here. The individual weapon check
                    ' boxes are reached only from the tooltip branch, so this method never changes
                    ' their captions.
                    Case "cmdWeaponsGetAssultRifles" : frmRconMax.cmdWeaponsGetAssultRifles.Text = strNewText
                    Case "cmdWeaponsGetSMG" : frmRconMax.cmdWeaponsGetSMG.Text = strNewText
                    Case "cmdWeaponsGetPistols" : frmRconMax.cmdWeaponsGetPistols.Text = strNewText
                    Case "cmdWeaponsGetSniperRifles" : frmRconMax.cmdWeaponsGetSniperRifles.Text = strNewText
                    Case "cmdWeaponsGetLMG" : frmRconMax.cmdWeaponsGetLMG.Text = strNewText
                    Case "cmdWeaponsGetGrenades" : frmRconMax.cmdWeaponsGetGrenades.Text = strNewText
                    Case "cmdWeaponsGetShotguns" : frmRconMax.cmdWeaponsGetShotguns.Text = strNewText

                    Case "cmdWeaponsGetAll" : frmRconMax.cmdWeaponsGetAll.Text = strNewText
                    Case "cmdWeaponsSend" : frmRconMax.cmdWeaponsSend.Text = strNewText

                    ' lblModWareFare and lblModWareFare2 take the text unchanged, with no colon
                    ' appended, and lblCPmessage further down works the same way. A translation
                    ' meant for these labels must carry any punctuation it needs itself.
                    Case "lblModWareFare" : frmRconMax.lblModWareFare.Text = strNewText

                    ' cmdPlayerUnBanPlayer has no Case in this caption list and appears only in
                    ' the tooltip branch, so a caption row stored under that name is read and
                    ' ignored.
                    Case "cmdPlayerGetList" : frmRconMax.cmdPlayerGetList.Text = strNewText
                    Case "cmdPlayerKick" : frmRconMax.cmdPlayerKick.Text = strNewText
                    Case "cmdPlayerKickAll" : frmRconMax.cmdPlayerKickAll.Text = strNewText
                    Case "cmdPlayerTempBan" : frmRconMax.cmdPlayerTempBan.Text = strNewText
                    Case "cmdPlayerBan" : frmRconMax.cmdPlayerBan.Text = strNewText
                    Case "cmdPlayerSave" : frmRconMax.cmdPlayerSave.Text = strNewText
                    Case "cmdPlayerSendMessage" : frmRconMax.cmdPlayerSendMessage.Text = strNewText

                    ' This key begins with "gp", unlike the "gb" keys used for the other group
                    ' boxes. The stored ItemName has to use the same prefix to match.
                    Case "gpPlayerMessage" : frmRconMax.gpPlayerMessage.Text = strNewText

                    ' chkPlayerNameNoColour and chkPlayerFullDataRow are handled in both branches,
                    ' so each check box's caption and tooltip come from two rows that share an
                    ' ItemName and differ in ItemType.
                    Case "chkPlayerNameNoColour" : frmRconMax.chkPlayerNameNoColour.Text = strNewText
                    Case "cmdSetPlayerMessages" : frmRconMax.cmdSetPlayerMessages.Text = strNewText


                    ' The gbPlayers caption is also kept in sPlayerCaption, so that module-level
                    ' value follows the language. It changes only when a gbPlayers row with text
                    ' is read.
                    Case "gbPlayers" : frmRconMax.gbPlayers.Text = strNewText : sPlayerCaption = strNewText
                    Case "chkPlayerFullDataRow" : frmRconMax.chkPlayerFullDataRow.Text = strNewText

                    Case "gbAutoPlayers" : frmRconMax.gbAutoPlayers.Text = strNewText


                    Case "cmdMapLoadMap" : frmRconMax.cmdMapLoadMap.Text = strNewText


                    Case "gbMessagesAuto" : frmRconMax.gbMessagesAuto.Text = strNewText
                    Case "lblMessagesNewGroup" : frmRconMax.lblMessagesNewGroup.Text = strNewText & ":"
                    Case "lblMessagesNewEdit" : frmRconMax.lblMessagesNewEdit.Text = strNewText & ":"

                    Case "gbQuickMessage" : frmRconMax.gbQuickMessage.Text = strNewText

                    Case "chkMessagesAutoSend" : frmRconMax.chkMessagesAutoSend.Text = strNewText


                    ' The message list buttons each take their own row. The group box rows
                    ' gbMessagesAuto and gbQuickMessage above are separate, so translating the
                    ' buttons does not change the boxes around them.
                    Case "cmdMessageMoveUP" : frmRconMax.cmdMessageMoveUP.Text = strNewText
                    Case "cmdMessageMoveDown" : frmRconMax.cmdMessageMoveDown.Text = strNewText
                    Case "cmdMessageSave" : frmRconMax.cmdMessageSave.Text = strNewText
                    Case "cmdMessageDelete" : frmRconMax.cmdMessageDelete.Text = strNewText

                    Case "cmdMessagesQuickmessageSend" : frmRconMax.cmdMessagesQuickmessageSend.Text = strNewText
                    Case "lblMessageSendFreq" : frmRconMax.lblMessageSendFreq.Text = strNewText & ":"
                    Case "cmdMessageGroupAdd" : frmRconMax.cmdMessageGroupAdd.Text = strNewText
                    Case "cmdMessageGroupDelete" : frmRconMax.cmdMessageGroupDelete.Text = strNewText
                    Case "cmdMessagesQuickmessageClear" : frmRconMax.cmdMessagesQuickmessageClear.Text = strNewText

                    ' gbUpdates and gbUpdateCheck are different rows and different controls, even
                    ' though the names are close. Each one needs its own entry in the table.
                    Case "gbUpdates" : frmRconMax.gbUpdates.Text = strNewText

                    Case "cmdSettingsUpdateCheck" : frmRconMax.cmdSettingsUpdateCheck.Text = strNewText

                    Case "cmdSettingsUpdatesGet" : frmRconMax.cmdSettingsUpdatesGet.Text = strNewText
                    ' The database group box and its compact button are translated separately.
                    ' cmdCompactDB also has a tooltip Case, so it can carry a caption row and a
                    ' tooltip row.
                    Case "gbDatabase" : frmRconMax.gbDatabase.Text = strNewText
                    Case "cmdCompactDB" : frmRconMax.cmdCompactDB.Text = strNewText

                    ' The language group box is translated like any other row. After a switch, the
                    ' caption around the language selector follows the newly chosen language
                    ' wherever that language has text for it.
                    Case "gbLanguage" : frmRconMax.gbLanguage.Text = strNewText

                    Case "gbServerPassword" : frmRconMax.gbServerPassword.Text = strNewText
                    Case "gbPrivateClientPassword" : frmRconMax.gbPrivateClientPassword.Text = strNewText


                    Case "cmdMessageNewEdit" : frmRconMax.cmdMessageNewEdit.Text = strNewText


                    Case "gbMyServers" : frmRconMax.gbMyServers.Text = strNewText

                    Case "gbMapsBuildRotation" : frmRconMax.gbMapsBuildRotation.Text = strNewText
                    Case "gbClassLimits" : frmRconMax.gbClassLimits.Text = strNewText
                    Case "gbClassDropWeapons" : frmRconMax.gbClassDropWeapons.Text = strNewText

                    ' The three perk group boxes take captions only. The perk check boxes listed
                    ' next appear in both branches, so each has a caption row and a tooltip row
                    ' under the same ItemName.
                    Case "gbPerks1" : frmRconMax.gbPerks1.Text = strNewText
                    Case "gbPerks2" : frmRconMax.gbPerks2.Text = strNewText
                    Case "gbPerks3" : frmRconMax.gbPerks3.Text = strNewText

                    Case "chkPerksBulletDamage" : frmRconMax.chkPerksBulletDamage.Text = strNewText
                    Case "chkPerksBulletPenetration" : frmRconMax.chkPerksBulletPenetration.Text = strNewText
                    Case "chkPerksBulletAccuracy" : frmRconMax.chkPerksBulletAccuracy.Text = strNewText
                    Case "chkPerksRof" : frmRconMax.chkPerksRof.Text = strNewText
                    Case "chkPerksFastReload" : frmRconMax.chkPerksFastReload.Text = strNewText
                    Case "chkPerksExtraAmmo" : frmRconMax.chkPerksExtraAmmo.Text = strNewText
                    Case "chkPerksArmorVest" : frmRconMax.chkPerksArmorVest.Text = strNewText
                    Case "chkPerksFragGrenade" : frmRconMax.chkPerksFragGrenade.Text = strNewText
                    Case "chkPerksSpecialGrenade" : frmRconMax.chkPerksSpecialGrenade.Text = strNewText
                    Case "chkPerksC4" : frmRconMax.chkPerksC4.Text = strNewText
                    Case "chkPerksClaymore" : frmRconMax.chkPerksClaymore.Text = strNewText
                    Case "chkPerksRpg" : frmRconMax.chkPerksRpg.Text = strNewText
                    Case "chkPerksParabolic" : frmRconMax.chkPerksParabolic.Text = strNewText
                    Case "chkPerksGpsJammer" : frmRconMax.chkPerksGpsJammer.Text = strNewText
                    Case "chkPerksHoldBreath" : frmRconMax.chkPerksHoldBreath.Text = strNewText
                    Case "chkPerksQuieter" : frmRconMax.chkPerksQuieter.Text = strNewText
                    Case "chkPerksLongerSprint" : frmRconMax.chkPerksLongerSprint.Text = strNewText
                    Case "chkPerksDetectExplosive" : frmRconMax.chkPerksDetectExplosive.Text = strNewText
                    Case "chkPerksExplosiveDamage" : frmRconMax.chkPerksExplosiveDamage.Text = strNewText
                    Case "chkPerksPistolDeath" : frmRconMax.chkPerksPistolDeath.Text = strNewText
                    Case "chkPerksGrenadePullDeath" : frmRconMax.chkPerksGrenadePullDeath.Text = strNewText

                    ' The three perk Get buttons appear in both branches. cmdGamePlayOptions,
                    ' right after them, is handled the same way.
                    Case "cmdPerks1Get" : frmRconMax.cmdPerks1Get.Text = strNewText
                    Case "cmdPerks2Get" : frmRconMax.cmdPerks2Get.Text = strNewText
                    Case "cmdPerks3Get" : frmRconMax.cmdPerks3Get.Text = strNewText

                    Case "cmdGamePlayOptions" : frmRconMax.cmdGamePlayOptions.Text = strNewText
                    Case "gbUpdateCheck" : frmRconMax.gbUpdateCheck.Text = strNewText

                    ' The four CP server buttons appear in both branches under the same names. The
                    ' command line update button is the exception: its caption and tooltip keys
                    ' differ, as explained below.
                    Case "cmdCPRestartServer" : frmRconMax.cmdCPRestartServer.Text = strNewText
                    Case "cmdCPSaveSettings" : frmRconMax.cmdCPSaveSettings.Text = strNewText
                    Case "cmdCPShutDownServer" : frmRconMax.cmdCPShutDownServer.Text = strNewText
                    Case "cmdCPStartServer" : frmRconMax.cmdCPStartServer.Text = strNewText
                    ' The row key here is "cmdUpdateCommandLine", but the control is
                    ' cmdCPUpdateCommandLine. The tooltip branch looks the same control up as
                    ' "cmdCPUpdateCommandLine", so its caption and tooltip are stored under two
                    ' different item names.
                    Case "cmdUpdateCommandLine" : frmRconMax.cmdCPUpdateCommandLine.Text = strNewText

                    ' tcMax is applied like any other row. The captions of its tab pages come from
                    ' the separate tp rows at the top of this list and from tpClassPerk further
                    ' down.
                    Case "tcMax" : frmRconMax.tcMax.Text = strNewText
                    Case "lblCPmessage" : frmRconMax.lblCPmessage.Text = strNewText
                    Case "gbCPCommandLineParrameters" : frmRconMax.gbCPCommandLineParrameters.Text = strNewText
                    Case "lblCPCommandLine" : frmRconMax.lblCPCommandLine.Text = strNewText & ":"
                    Case "gbCP" : frmRconMax.gbCP.Text = strNewText
                    Case "chkGamePlayOptionsRestartMap" : frmRconMax.chkGamePlayOptionsRestartMap.Text = strNewText

                    Case "lblModWareFare2" : frmRconMax.lblModWareFare2.Text = strNewText
                    ' tpClassPerk is listed apart from the other tab pages, but its position has
                    ' no effect; only the exact match on ItemName decides whether it is applied.
                    Case "tpClassPerk" : frmRconMax.tpClassPerk.Text = strNewText

                    Case "cmdClassPerksSend" : frmRconMax.cmdClassPerksSend.Text = strNewText
                    Case "cmdClassPerksGetAll" : frmRconMax.cmdClassPerksGetAll.Text = strNewText

                    Case "lblModWareFare2" : frmRconMax.lblModWareFare2.Text = strNewText
                    Case "tpClassPerk" : frmRconMax.tpClassPerk.Text = strNewText

                    ' This key is matched exactly as written here, so the table row must use the
                    ' same spelling. The tooltip branch uses the same string for this control.
                    Case "cmdServerOtheSetGravity" : frmRconMax.cmdServerOtheSetGravity.Text = strNewText

                    Case "gbGravityControl" : frmRconMax.gbGravityControl.Text = strNewText
                    Case "cmdWeaponsSelectAll" : frmRconMax.cmdWeaponsSelectAll.Text = strNewText
                    Case "cmdWeaponsDeSelectAll" : frmRconMax.cmdWeaponsDeSelectAll.Text = strNewText
                    ' Select Case on strings follows the same binary compare mode as InStr, so
                    ' matching is case-sensitive. A row named with a different capital letter,
                    ' such as "cmdCPCreateConfigs", does not reach this control.
                    Case "cmdCpCreateConfigs" : frmRconMax.cmdCpCreateConfigs.Text = strNewText

                    Case "gbImport" : frmRconMax.gbImport.Text = strNewText
                    Case "cmdSettingsImportMessages" : frmRconMax.cmdSettingsImportMessages.Text = strNewText

                    ' The loadout Get and Set buttons for the five classes get captions here. The
                    ' loadout combo boxes next to them are reached only by tooltip rows.
                    Case "cmdLoAssaultGet" : frmRconMax.cmdLoAssaultGet.Text = strNewText
                    Case "cmdLoAssaultSet" : frmRconMax.cmdLoAssaultSet.Text = strNewText

                    Case "cmdLoSpecOpsGet" : frmRconMax.cmdLoSpecOpsGet.Text = strNewText
                    Case "cmdLoSpecOpsSet" : frmRconMax.cmdLoSpecOpsSet.Text = strNewText

                    Case "cmdLoDemolitionsGet" : frmRconMax.cmdLoDemolitionsGet.Text = strNewText
                    Case "cmdLoDemolitionsSet" : frmRconMax.cmdLoDemolitionsSet.Text = strNewText

                    Case "cmdLoSniperGet" : frmRconMax.cmdLoSniperGet.Text = strNewText
                    Case "cmdLoSniperSet" : frmRconMax.cmdLoSniperSet.Text = strNewText

                    Case "cmdLoHeavyGunnerGet" : frmRconMax.cmdLoHeavyGunnerGet.Text = strNewText
                    Case "cmdLoHeavyGunnerSet" : frmRconMax.cmdLoHeavyGunnerSet.Text = strNewText

                    ' The three create-config buttons and their group box, gbCreatConfigFiles, are
                    ' four separate rows. The group box key must be spelled exactly as in its
                    ' Case.
                    Case "cmdCreateConfigServer" : frmRconMax.cmdCreateConfigServer.Text = strNewText
                    Case "cmdCreateConfigPlayers" : frmRconMax.cmdCreateConfigPlayers.Text = strNewText
                    Case "cmdCreateConfigWeapons" : frmRconMax.cmdCreateConfigWeapons.Text = strNewText

                    Case "gbCreatConfigFiles" : frmRconMax.gbCreatConfigFiles.Text = strNewText

                End Select

            ElseIf sCalledFrom = "frmRconMax" And sGetType = "tooltip" Then

                ' Comparison binds tighter than Not in Visual Basic, so the first condition reads
                ' as Not (sGetType = "tooltip"). Within one call, sCalledFrom and sGetType never
                ' change, so every row takes the same branch of this If chain. The sGetType test
                ' repeats the choice the SQL filter already made.
                Select Case MyDataReader("ItemName")
                    ' SetToolTip replaces whatever tooltip MyToolTip already holds for the
                    ' control. Applying a second language overwrites the first wherever the new
                    ' language has text.
                    Case "cmdAddServer" : MyToolTip.SetToolTip(frmRconMax.cmdAddServer, strNewText)
                    ' Every main-window tooltip goes through the single MyToolTip object. Its own
                    ' settings, such as delays and whether it is active, therefore apply to all of
                    ' these controls at once. Empty and missing texts are skipped earlier, so each
                    ' SetToolTip call here receives non-empty text.
                    Case "cmdConnect" : MyToolTip.SetToolTip(frmRconMax.cmdConnect, strNewText)
                    Case "cmdDeleteServer" : MyToolTip.SetToolTip(frmRconMax.cmdDeleteServer, strNewText)
                    Case "cmdSendCommand" : MyToolTip.SetToolTip(frmRconMax.cmdSendCommand, strNewText)
                    Case "cmdServerSave" : MyToolTip.SetToolTip(frmRconMax.cmdServerSave, strNewText)
                    ' Tooltips are not limited to buttons. List boxes, text fields, check boxes,
                    ' radio buttons and other controls are all registered with the same MyToolTip
                    ' through the same call.
                    Case "lstConnectServers" : MyToolTip.SetToolTip(frmRconMax.lstConnectServers, strNewText)
                    Case "txtConnectRconPassword" : MyToolTip.SetToolTip(frmRconMax.txtConnectRconPassword, strNewText)
                    Case "txtConnectServerIP" : MyToolTip.SetToolTip(frmRconMax.txtConnectServerIP, strNewText)
                    Case "txtConnectServerName" : MyToolTip.SetToolTip(frmRconMax.txtConnectServerName, strNewText)
                    Case "txtConnectServerPort" : MyToolTip.SetToolTip(frmRconMax.txtConnectServerPort, strNewText)
                    ' The server setting text fields each take one tooltip row. A "<CR>" in the
                    ' stored text has already become a line break, so a long hint can be split
                    ' over several lines.
                    Case "txtManualMessageResponse" : MyToolTip.SetToolTip(frmRconMax.txtManualMessageResponse, strNewText)
                    Case "txtSendCommand" : MyToolTip.SetToolTip(frmRconMax.txtSendCommand, strNewText)
                    Case "txtServerAdmin" : MyToolTip.SetToolTip(frmRconMax.txtServerAdmin, strNewText)
                    Case "txtServerEmail" : MyToolTip.SetToolTip(frmRconMax.txtServerEmail, strNewText)
                    Case "txtServerHostName" : MyToolTip.SetToolTip(frmRconMax.txtServerHostName, strNewText)
                    Case "txtServerLocation" : MyToolTip.SetToolTip(frmRconMax.txtServerLocation, strNewText)
                    Case "txtServerMaps" : MyToolTip.SetToolTip(frmRconMax.txtServerMaps, strNewText)
                    Case "txtServerMaxPing" : MyToolTip.SetToolTip(frmRconMax.txtServerMaxPing, strNewText)
                    Case "txtServerMinPing" : MyToolTip.SetToolTip(frmRconMax.txtServerMinPing, strNewText)
                    Case "txtServerWebsite" : MyToolTip.SetToolTip(frmRconMax.txtServerWebsite, strNewText)
                    Case "txtServerMaxRate" : MyToolTip.SetToolTip(frmRconMax.txtServerMaxRate, strNewText)
                    Case "txtServerMaxClients" : MyToolTip.SetToolTip(frmRconMax.txtServerMaxClients, strNewText)
                    Case "txtServerPrivateClients" : MyToolTip.SetToolTip(frmRconMax.txtServerPrivateClients, strNewText)
                    Case "txtServerReconnectLimit" : MyToolTip.SetToolTip(frmRconMax.txtServerReconnectLimit, strNewText)
                    Case "txtServerTempBanDuration" : MyToolTip.SetToolTip(frmRconMax.txtServerTempBanDuration, strNewText)
                    Case "txtServerPassword" : MyToolTip.SetToolTip(frmRconMax.txtServerPassword, strNewText)
                    Case "txtServerPrivateClientPassword" : MyToolTip.SetToolTip(frmRconMax.txtServerPrivateClientPassword, strNewText)
                    Case "cmdServerGeneralGet" : MyToolTip.SetToolTip(frmRconMax.cmdServerGeneralGet, strNewText)
                    Case "cmdServerGeneralSend" : MyToolTip.SetToolTip(frmRconMax.cmdServerGeneralSend, strNewText)
                    Case "cmdServerShutDown" : MyToolTip.SetToolTip(frmRconMax.cmdServerShutDown, strNewText)
                    ' pbConnected gets a tooltip and no caption. Nothing in the caption branch
                    ' refers to it.
                    Case "pbConnected" : MyToolTip.SetToolTip(frmRconMax.pbConnected, strNewText)
                    Case "cmdServerPasswordSet" : MyToolTip.SetToolTip(frmRconMax.cmdServerPasswordSet, strNewText)
                    Case "cmdServerPasswordClear" : MyToolTip.SetToolTip(frmRconMax.cmdServerPasswordClear, strNewText)
                    Case "cmdServerPrivateClientPasswordSet" : MyToolTip.SetToolTip(frmRconMax.cmdServerPrivateClientPasswordSet, strNewText)
                    Case "cmdServerPrivateClientPasswordClear" : MyToolTip.SetToolTip(frmRconMax.cmdServerPrivateClientPasswordClear, strNewText)
                    ' The server option check boxes and the voice quality combo box are handled
                    ' only here. Their captions stay as they are whichever language is applied.
                    Case "chkServerVotingAllow" : MyToolTip.SetToolTip(frmRconMax.chkServerVotingAllow, strNewText)
                    Case "chkServerKillCam" : MyToolTip.SetToolTip(frmRconMax.chkServerKillCam, strNewText)
                    Case "chkServerTeamBalance" : MyToolTip.SetToolTip(frmRconMax.chkServerTeamBalance, strNewText)
                    Case "chkServerVoice" : MyToolTip.SetToolTip(frmRconMax.chkServerVoice, strNewText)
                    Case "cbServerVoiceQuallity" : MyToolTip.SetToolTip(frmRconMax.cbServerVoiceQuallity, strNewText)
                    Case "txtServerTimeOut" : MyToolTip.SetToolTip(frmRconMax.txtServerTimeOut, strNewText)
                    Case "txtServerConnectionTimeOut" : MyToolTip.SetToolTip(frmRconMax.txtServerConnectionTimeOut, strNewText)
                    Case "cmdPBrestart" : MyToolTip.SetToolTip(frmRconMax.cmdPBrestart, strNewText)
                    ' Each friendly fire and spectate radio button is a row of its own. A language
                    ' has to supply one row per option button to cover the whole group.
                    Case "rbServerFriendlyFireOff" : MyToolTip.SetToolTip(frmRconMax.rbServerFriendlyFireOff, strNewText)
                    Case "rbServerFriendlyFireReflective" : MyToolTip.SetToolTip(frmRconMax.rbServerFriendlyFireReflective, strNewText)
                    Case "rbServerFriendlyFireShared" : MyToolTip.SetToolTip(frmRconMax.rbServerFriendlyFireShared, strNewText)
                    Case "rbServerFriendlyNormal" : MyToolTip.SetToolTip(frmRconMax.rbServerFriendlyNormal, strNewText)
                    Case "rbServerSpectateFree" : MyToolTip.SetToolTip(frmRconMax.rbServerSpectateFree, strNewText)
                    Case "rbServerSpectateOff" : MyToolTip.SetToolTip(frmRconMax.rbServerSpectateOff, strNewText)
                    Case "rbServerSpectateTeam" : MyToolTip.SetToolTip(frmRconMax.rbServerSpectateTeam, strNewText)
                    Case "cmdServerOtherGet" : MyToolTip.SetToolTip(frmRconMax.cmdServerOtherGet, strNewText)
                    Case "cmdServerOtherSend" : MyToolTip.SetToolTip(frmRconMax.cmdServerOtherSend, strNewText)
                    Case "chkServerOldSchool" : MyToolTip.SetToolTip(frmRconMax.chkServerOldSchool, strNewText)
                    Case "chkServerPerks" : MyToolTip.SetToolTip(frmRconMax.chkServerPerks, strNewText)
                    Case "chkServerHardcore" : MyToolTip.SetToolTip(frmRconMax.chkServerHardcore, strNewText)
                    Case "chkServerHardPoints" : MyToolTip.SetToolTip(frmRconMax.chkServerHardPoints, strNewText)
                    Case "chkServerAllowArtillery" : MyToolTip.SetToolTip(frmRconMax.chkServerAllowArtillery, strNewText)
                    Case "chkServerAllowHelicopter" : MyToolTip.SetToolTip(frmRconMax.chkServerAllowHelicopter, strNewText)
                    Case "chkServerAllowUav" : MyToolTip.SetToolTip(frmRconMax.chkServerAllowUav, strNewText)
                    Case "chkServerForceUav" : MyToolTip.SetToolTip(frmRconMax.chkServerForceUav, strNewText)
                    Case "chkServerHeadShotsOnly" : MyToolTip.SetToolTip(frmRconMax.chkServerHeadShotsOnly, strNewText)
                    ' The map list and rotation text field have tooltips only. The map buttons
                    ' that follow are also in the caption branch under the same names.
                    Case "lstMaps" : MyToolTip.SetToolTip(frmRconMax.lstMaps, strNewText)
                    Case "txtMapRotation" : MyToolTip.SetToolTip(frmRconMax.txtMapRotation, strNewText)
                    Case "cmdMapFastRestart" : MyToolTip.SetToolTip(frmRconMax.cmdMapFastRestart, strNewText)
                    Case "cmdMapListLoadLocal" : MyToolTip.SetToolTip(frmRconMax.cmdMapListLoadLocal, strNewText)
                    Case "cmdMapListLoadServer" : MyToolTip.SetToolTip(frmRconMax.cmdMapListLoadServer, strNewText)
                    Case "cmdMapLoadMap" : MyToolTip.SetToolTip(frmRconMax.cmdMapLoadMap, strNewText)
                    Case "cmdMapNextMap" : MyToolTip.SetToolTip(frmRconMax.cmdMapNextMap, strNewText)
                    Case "cmdMapRestart" : MyToolTip.SetToolTip(frmRconMax.cmdMapRestart, strNewText)
                    Case "cmdMapRotationAddAll" : MyToolTip.SetToolTip(frmRconMax.cmdMapRotationAddAll, strNewText)
                    Case "cmdMapRotationAddMap" : MyToolTip.SetToolTip(frmRconMax.cmdMapRotationAddMap, strNewText)
                    Case "cmdMapRotationClear" : MyToolTip.SetToolTip(frmRconMax.cmdMapRotationClear, strNewText)
                    Case "cmdMapRotationget" : MyToolTip.SetToolTip(frmRconMax.cmdMapRotationget, strNewText)
                    Case "cmdMapRotationSend" : MyToolTip.SetToolTip(frmRconMax.cmdMapRotationSend, strNewText)
                    ' The rotation mode radio buttons take tooltips only. Each one is matched on
                    ' its full name.
                    Case "rbMapRotationDm" : MyToolTip.SetToolTip(frmRconMax.rbMapRotationDm, strNewText)
                    Case "rbMapRotationDom" : MyToolTip.SetToolTip(frmRconMax.rbMapRotationDom, strNewText)
                    Case "rbMapRotationKoth" : MyToolTip.SetToolTip(frmRconMax.rbMapRotationKoth, strNewText)
                    Case "rbMapRotationSab" : MyToolTip.SetToolTip(frmRconMax.rbMapRotationSab, strNewText)
                    Case "rbMapRotationSd" : MyToolTip.SetToolTip(frmRconMax.rbMapRotationSd, strNewText)
                    Case "rbMapRotationWar" : MyToolTip.SetToolTip(frmRconMax.rbMapRotationWar, strNewText)
                    ' The first lucky dip check box key is spelled differently from the five that
                    ' follow it. Each table row has to match its own Case string exactly.
                    Case "chkMapsLuckDipWar" : MyToolTip.SetToolTip(frmRconMax.chkMapsLuckDipWar, strNewText)
                    Case "chkMapsLuckyDipDomination" : MyToolTip.SetToolTip(frmRconMax.chkMapsLuckyDipDomination, strNewText)
                    Case "chkMapsLuckyDipFreeForAll" : MyToolTip.SetToolTip(frmRconMax.chkMapsLuckyDipFreeForAll, strNewText)
                    Case "chkMapsLuckyDipHeadQuaters" : MyToolTip.SetToolTip(frmRconMax.chkMapsLuckyDipHeadQuaters, strNewText)
                    Case "chkMapsLuckyDipSabotage" : MyToolTip.SetToolTip(frmRconMax.chkMapsLuckyDipSabotage, strNewText)
                    Case "chkMapsLuckyDipSearchAndDestroy" : MyToolTip.SetToolTip(frmRconMax.chkMapsLuckyDipSearchAndDestroy, strNewText)
                    ' The three lucky dip count radio buttons are separate rows, so each needs its
                    ' own translation.
                    Case "rbMapsLuckyDip10" : MyToolTip.SetToolTip(frmRconMax.rbMapsLuckyDip10, strNewText)
                    Case "rbMapsLuckyDip20" : MyToolTip.SetToolTip(frmRconMax.rbMapsLuckyDip20, strNewText)
                    Case "rbMapsLuckyDip30" : MyToolTip.SetToolTip(frmRconMax.rbMapsLuckyDip30, strNewText)
                    Case "cmdMapsLuckDip" : MyToolTip.SetToolTip(frmRconMax.cmdMapsLuckDip, strNewText)
                    ' The weapon category buttons appear in both branches. Their caption rows and
                    ' tooltip rows are stored under the same ItemName.
                    Case "cmdWeaponsGetAll" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetAll, strNewText)
                    Case "cmdWeaponsGetAssultRifles" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetAssultRifles, strNewText)
                    Case "cmdWeaponsGetGrenades" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetGrenades, strNewText)
                    Case "cmdWeaponsGetLMG" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetLMG, strNewText)
                    Case "cmdWeaponsGetPistols" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetPistols, strNewText)
                    Case "cmdWeaponsGetShotguns" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetShotguns, strNewText)
                    Case "cmdWeaponsGetSMG" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetSMG, strNewText)
                    Case "cmdWeaponsGetSniperRifles" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsGetSniperRifles, strNewText)
                    Case "cmdWeaponsSend" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsSend, strNewText)

                    ' The individual weapon check boxes are reached only here. A translation table
                    ' that supplies only caption rows leaves them without a tooltip from this
                    ' method.
                    Case "chkWeaponsAK47" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsAK47, strNewText)
                    Case "chkWeaponsAK47U" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsAK47U, strNewText)
                    Case "chkWeaponsBarrett" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsBarrett, strNewText)
                    Case "chkWeaponsBeretta" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsBeretta, strNewText)
                    Case "chkWeaponsColt45" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsColt45, strNewText)
                    Case "chkWeaponsConcussion" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsConcussion, strNewText)
                    Case "chkWeaponsDesertEagle" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsDesertEagle, strNewText)
                    Case "chkWeaponsDesertEagleGold" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsDesertEagleGold, strNewText)
                    Case "chkWeaponsDragunov" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsDragunov, strNewText)
                    Case "chkWeaponsFlash" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsFlash, strNewText)
                    Case "chkWeaponsFrag" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsFrag, strNewText)
                    Case "chkWeaponsG3" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsG3, strNewText)
                    Case "chkWeaponsG36C" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsG36C, strNewText)
                    Case "chkWeaponsM1014" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsM1014, strNewText)
                    Case "chkWeaponsM14" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsM14, strNewText)
                    Case "chkWeaponsM16" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsM16, strNewText)
                    Case "chkWeaponsM21" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsM21, strNewText)
                    Case "chkWeaponsM4" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsM4, strNewText)
                    Case "chkWeaponsM40A3" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsM40A3, strNewText)
                    Case "chkWeaponsM60E4" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsM60E4, strNewText)
                    Case "chkWeaponsMP44" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsMP44, strNewText)
                    Case "chkWeaponsMP5" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsMP5, strNewText)
                    Case "chkWeaponsP90" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsP90, strNewText)
                    Case "chkWeaponsRemington700" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsRemington700, strNewText)
                    Case "chkWeaponsRPD" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsRPD, strNewText)
                    Case "chkWeaponsSAW" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsSAW, strNewText)
                    Case "chkWeaponsSKORPION" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsSKORPION, strNewText)
                    Case "chkWeaponsSmoke" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsSmoke, strNewText)
                    Case "chkWeaponsUSP" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsUSP, strNewText)
                    Case "chkWeaponsUZI" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsUZI, strNewText)
                    Case "chkWeaponsWinchester1200" : MyToolTip.SetToolTip(frmRconMax.chkWeaponsWinchester1200, strNewText)


                    ' The player list buttons are listed in both branches, except
                    ' cmdPlayerUnBanPlayer, which has a tooltip Case only.
                    Case "cmdPlayerGetList" : MyToolTip.SetToolTip(frmRconMax.cmdPlayerGetList, strNewText)
                    Case "cmdPlayerBan" : MyToolTip.SetToolTip(frmRconMax.cmdPlayerBan, strNewText)
                    Case "cmdPlayerKick" : MyToolTip.SetToolTip(frmRconMax.cmdPlayerKick, strNewText)
                    Case "cmdPlayerKickAll" : MyToolTip.SetToolTip(frmRconMax.cmdPlayerKickAll, strNewText)
                    Case "cmdPlayerTempBan" : MyToolTip.SetToolTip(frmRconMax.cmdPlayerTempBan, strNewText)
                    ' The auto-kick check boxes and the numeric settings next to them each take
                    ' their own tooltip row. The "Trys" keys must match case exactly, including
                    ' the lower-case "player" in the high ping one.
                    Case "chkPlayerAutoKick999" : MyToolTip.SetToolTip(frmRconMax.chkPlayerAutoKick999, strNewText)
                    Case "nudPlayerAutoKick999Trys" : MyToolTip.SetToolTip(frmRconMax.nudPlayerAutoKick999Trys, strNewText)
                    Case "cmdPlayerSendMessage" : MyToolTip.SetToolTip(frmRconMax.cmdPlayerSendMessage, strNewText)
                    Case "txtPlayerMessageText" : MyToolTip.SetToolTip(frmRconMax.txtPlayerMessageText, strNewText)
                    Case "chkPlayerAutoKickHighPing" : MyToolTip.SetToolTip(frmRconMax.chkPlayerAutoKickHighPing, strNewText)
                    Case "nudplayerAutoKickHighPingTrys" : MyToolTip.SetToolTip(frmRconMax.nudplayerAutoKickHighPingTrys, strNewText)
                    Case "chkPlayerNameNoColour" : MyToolTip.SetToolTip(frmRconMax.chkPlayerNameNoColour, strNewText)
                    Case "chkAutoUpdatePlayerList" : MyToolTip.SetToolTip(frmRconMax.chkAutoUpdatePlayerList, strNewText)
                    Case "nudAutoUpdatePlayerListFreq" : MyToolTip.SetToolTip(frmRconMax.nudAutoUpdatePlayerListFreq, strNewText)
                    Case "nudPlayerHighPing" : MyToolTip.SetToolTip(frmRconMax.nudPlayerHighPing, strNewText)
                    Case "cmdSetPlayerMessages" : MyToolTip.SetToolTip(frmRconMax.cmdSetPlayerMessages, strNewText)
                    Case "cmdPlayerSave" : MyToolTip.SetToolTip(frmRconMax.cmdPlayerSave, strNewText)
                    Case "chkPlayersGUID" : MyToolTip.SetToolTip(frmRconMax.chkPlayersGUID, strNewText)
                    Case "chkPlayerFullDataRow" : MyToolTip.SetToolTip(frmRconMax.chkPlayerFullDataRow, strNewText)
                    Case "cmdPlayerUnBanPlayer" : MyToolTip.SetToolTip(frmRconMax.cmdPlayerUnBanPlayer, strNewText)

                    ' These three tooltips get " RconMax(MW)" appended after the translated text.
                    ' The stored text should not repeat it, and the suffix is the same in every
                    ' language.
                    Case "cmdSettingsUpdatesGet" : MyToolTip.SetToolTip(frmRconMax.cmdSettingsUpdatesGet, strNewText & " RconMax(MW)")
                    Case "cmdSettingsUpdateCheck" : MyToolTip.SetToolTip(frmRconMax.cmdSettingsUpdateCheck, strNewText & " RconMax(MW)")

                    Case "txtUpdates" : MyToolTip.SetToolTip(frmRconMax.txtUpdates, strNewText & " RconMax(MW)")

                    ' cmdCompactDB's tooltip is set with the text as stored, without the suffix
                    ' used just above.
                    Case "cmdCompactDB" : MyToolTip.SetToolTip(frmRconMax.cmdCompactDB, strNewText)

                    Case "txtSystemPassword" : MyToolTip.SetToolTip(frmRconMax.txtSystemPassword, strNewText)
                    ' cbLanguageSelect's tooltip follows the language being applied. Switching
                    ' languages therefore changes the hint on the selector itself wherever the new
                    ' language has text.
                    Case "cbLanguageSelect" : MyToolTip.SetToolTip(frmRconMax.cbLanguageSelect, strNewText)

                    ' The message group and message lists, the frequency field and the edit fields
                    ' take tooltips only. Their labels, where there are any, are translated
                    ' through the caption branch.
                    Case "lstMessagesGroups" : MyToolTip.SetToolTip(frmRconMax.lstMessagesGroups, strNewText)
                    Case "lstMessagesMessage" : MyToolTip.SetToolTip(frmRconMax.lstMessagesMessage, strNewText)
                    Case "txtMessageAutoFrequency" : MyToolTip.SetToolTip(frmRconMax.txtMessageAutoFrequency, strNewText)

                    Case "txtMessagesGroupNew" : MyToolTip.SetToolTip(frmRconMax.txtMessagesGroupNew, strNewText)
                    Case "txtMessagesNewEdit" : MyToolTip.SetToolTip(frmRconMax.txtMessagesNewEdit, strNewText)
                    Case "txtMessagesQuickMessage" : MyToolTip.SetToolTip(frmRconMax.txtMessagesQuickMessage, strNewText)

                    'right hand side
                    Case "cmdMessageDelete" : MyToolTip.SetToolTip(frmRconMax.cmdMessageDelete, strNewText)
                    ' The message buttons in this group appear in both branches under the same
                    ' names.
                    Case "cmdMessageGroupAdd" : MyToolTip.SetToolTip(frmRconMax.cmdMessageGroupAdd, strNewText)
                    Case "cmdMessageGroupDelete" : MyToolTip.SetToolTip(frmRconMax.cmdMessageGroupDelete, strNewText)
                    Case "cmdMessageMoveDown" : MyToolTip.SetToolTip(frmRconMax.cmdMessageMoveDown, strNewText)
                    Case "cmdMessageMoveUP" : MyToolTip.SetToolTip(frmRconMax.cmdMessageMoveUP, strNewText)
                    Case "cmdMessageNewEdit" : MyToolTip.SetToolTip(frmRconMax.cmdMessageNewEdit, strNewText)

                    'bottom left
                    Case "cmdMessagesQuickmessageSend" : MyToolTip.SetToolTip(frmRconMax.cmdMessagesQuickmessageSend, strNewText)
                    Case "cmdMessagesQuickmessageClear" : MyToolTip.SetToolTip(frmRconMax.cmdMessagesQuickmessageClear, strNewText)

                    Case "chkMessagesAutoSend" : MyToolTip.SetToolTip(frmRconMax.chkMessagesAutoSend, strNewText)
                    ' tbAutoMessage and, further down, tbUpdateFrequency have no caption Case.
                    ' They get only tooltips from this method.
                    Case "tbAutoMessage" : MyToolTip.SetToolTip(frmRconMax.tbAutoMessage, strNewText)

                    'game mode
                    Case "rbGameModeDomination" : MyToolTip.SetToolTip(frmRconMax.rbGameModeDomination, strNewText)
                    ' The game mode radio buttons are tooltip-only rows. Each mode needs its own
                    ' row.
                    Case "rbGameModeFreeForAll" : MyToolTip.SetToolTip(frmRconMax.rbGameModeFreeForAll, strNewText)
                    Case "rbGameModeHeadQuarters" : MyToolTip.SetToolTip(frmRconMax.rbGameModeHeadQuarters, strNewText)
                    Case "rbGameModeSabotage" : MyToolTip.SetToolTip(frmRconMax.rbGameModeSabotage, strNewText)
                    Case "rbGameModeSearchAndDestroy" : MyToolTip.SetToolTip(frmRconMax.rbGameModeSearchAndDestroy, strNewText)
                    Case "rbGameModeWar" : MyToolTip.SetToolTip(frmRconMax.rbGameModeWar, strNewText)

                    ' The game mode Get buttons and the game type buttons that follow are in both
                    ' branches under identical keys.
                    Case "cmdGameModeGetDomFfaWar" : MyToolTip.SetToolTip(frmRconMax.cmdGameModeGetDomFfaWar, strNewText)
                    Case "cmdGameModeGetGameType" : MyToolTip.SetToolTip(frmRconMax.cmdGameModeGetGameType, strNewText)
                    Case "cmdGameModeGetKoth" : MyToolTip.SetToolTip(frmRconMax.cmdGameModeGetKoth, strNewText)
                    Case "cmdGameModeGetSab" : MyToolTip.SetToolTip(frmRconMax.cmdGameModeGetSab, strNewText)
                    Case "cmdGameModeGetSd" : MyToolTip.SetToolTip(frmRconMax.cmdGameModeGetSd, strNewText)

                    Case "cmdGameTypeGetAll" : MyToolTip.SetToolTip(frmRconMax.cmdGameTypeGetAll, strNewText)
                    Case "cmdGameTypeSend" : MyToolTip.SetToolTip(frmRconMax.cmdGameTypeSend, strNewText)

                    ' Each game mode setting field is a separate row, so a language has to provide
                    ' one row per field for full coverage.
                    Case "txtGameModeDmScoreLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeDmScoreLimit, strNewText)
                    Case "txtGameModeDmTimeLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeDmTimeLimit, strNewText)
                    Case "txtGameModeDomScoreLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeDomScoreLimit, strNewText)
                    Case "txtGameModeDomTimeLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeDomTimeLimit, strNewText)
                    Case "txtGameModeKothAutoDestroyTime" : MyToolTip.SetToolTip(frmRconMax.txtGameModeKothAutoDestroyTime, strNewText)
                    Case "txtGameModeKothScoreLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeKothScoreLimit, strNewText)
                    Case "txtGameModeKothSpawnTime" : MyToolTip.SetToolTip(frmRconMax.txtGameModeKothSpawnTime, strNewText)
                    Case "txtGameModeKothTimeLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeKothTimeLimit, strNewText)
                    ' The KOTH mode combo box key starts with "cbGameType", unlike the text fields
                    ' around it that start with "txtGameMode". The table row must use the key
                    ' exactly as written.
                    Case "cbGameTypeKothKothMode" : MyToolTip.SetToolTip(frmRconMax.cbGameTypeKothKothMode, strNewText)
                    Case "txtGameModeSabBombTimer" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSabBombTimer, strNewText)
                    Case "txtGameModeSabDefuseTime" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSabDefuseTime, strNewText)
                    Case "txtGameModeSabHotPotato" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSabHotPotato, strNewText)
                    Case "txtGameModeSabPlantTime" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSabPlantTime, strNewText)
                    Case "txtGameModeSabRoundSwitch" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSabRoundSwitch, strNewText)
                    Case "txtGameModeSabScoreLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSabScoreLimit, strNewText)
                    Case "txtGameModeSabTimeLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSabTimeLimit, strNewText)
                    Case "txtGameModeSdBombTimer" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSdBombTimer, strNewText)
                    Case "txtGameModeSdDefuseTime" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSdDefuseTime, strNewText)
                    Case "txtGameModeSdPlantTime" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSdPlantTime, strNewText)
                    Case "txtGameModeSdRoundSwitch" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSdRoundSwitch, strNewText)
                    Case "txtGameModeSdScoreLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSdScoreLimit, strNewText)
                    Case "txtGameModeSdTimeLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSdTimeLimit, strNewText)
                    Case "txtGameModeWarScoreLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeWarScoreLimit, strNewText)
                    Case "txtGameModeWarTimeLimit" : MyToolTip.SetToolTip(frmRconMax.txtGameModeWarTimeLimit, strNewText)
                    Case "txtGameModeDmSpawnDelay" : MyToolTip.SetToolTip(frmRconMax.txtGameModeDmSpawnDelay, strNewText)
                    Case "txtGameModeDomSpawnDelay" : MyToolTip.SetToolTip(frmRconMax.txtGameModeDomSpawnDelay, strNewText)
                    Case "txtGameModeWarSpawnDelay" : MyToolTip.SetToolTip(frmRconMax.txtGameModeWarSpawnDelay, strNewText)
                    Case "txtGameModeSabSpawnDelay" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSabSpawnDelay, strNewText)
                    Case "txtGameModeSdSpawnDelay" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSdSpawnDelay, strNewText)
                    Case "txtGameModeSdNumberLives" : MyToolTip.SetToolTip(frmRconMax.txtGameModeSdNumberLives, strNewText)

                    ' The attachment check boxes are tooltip-only rows, one per weapon group and
                    ' attachment.
                    Case "chkAttachmentsAssaultNone" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsAssaultNone, strNewText)
                    Case "chkAttachmentsAssaultLauncher" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsAssaultLauncher, strNewText)
                    Case "chkAttachmentsAssaultRedDot" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsAssaultRedDot, strNewText)
                    Case "chkAttachmentsAssaultScope" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsAssaultScope, strNewText)
                    Case "chkAttachmentsAssaultSilencer" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsAssaultSilencer, strNewText)
                    Case "chkAttachmentsSniperNone" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSniperNone, strNewText)
                    Case "chkAttachmentsSniperScope" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSniperScope, strNewText)
                    Case "chkAttachmentsSMGNone" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSMGNone, strNewText)
                    Case "chkAttachmentsSMGRedDot" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSMGRedDot, strNewText)
                    Case "chkAttachmentsSMGScope" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSMGScope, strNewText)
                    Case "chkAttachmentsSMGSilencer" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsSMGSilencer, strNewText)
                    Case "chkAttachmentsLMGNone" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsLMGNone, strNewText)
                    Case "chkAttachmentsLMGGrip" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsLMGGrip, strNewText)
                    Case "chkAttachmentsLMGRedDot" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsLMGRedDot, strNewText)
                    Case "chkAttachmentsLMGScope" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsLMGScope, strNewText)
                    Case "chkAttachmentsShotgunNone" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsShotgunNone, strNewText)
                    Case "chkAttachmentsShotgunGrip" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsShotgunGrip, strNewText)
                    Case "chkAttachmentsShotgunRedDot" : MyToolTip.SetToolTip(frmRconMax.chkAttachmentsShotgunRedDot, strNewText)
                    ' These two keys begin with lower-case "chkattacments". Because matching is
                    ' case-sensitive, the table rows must use exactly this form.
                    Case "chkattacmentsPistolNone" : MyToolTip.SetToolTip(frmRconMax.chkattacmentsPistolNone, strNewText)
                    Case "chkattacmentsPistolSilencer" : MyToolTip.SetToolTip(frmRconMax.chkattacmentsPistolSilencer, strNewText)

                    ' gbClassLimits and gbClassDropWeapons have rows in both branches, so each
                    ' group box can show a translated caption and a translated tooltip.
                    Case "gbClassLimits" : MyToolTip.SetToolTip(frmRconMax.gbClassLimits, strNewText)
                    Case "gbClassDropWeapons" : MyToolTip.SetToolTip(frmRconMax.gbClassDropWeapons, strNewText)

                    Case "gbClassDropWeapons" : MyToolTip.SetToolTip(frmRconMax.gbClassDropWeapons, strNewText)
                    ' gbGamePlayOptions is reached only here, so only its tooltip follows the
                    ' language.
                    Case "gbGamePlayOptions" : MyToolTip.SetToolTip(frmRconMax.gbGamePlayOptions, strNewText)

                    ' The class limit and drop-weapon Get buttons have tooltip rows only. No
                    ' caption Case refers to them.
                    Case "cmdClassLimitsGet" : MyToolTip.SetToolTip(frmRconMax.cmdClassLimitsGet, strNewText)
                    Case "cmdClassDropWeaponsGet" : MyToolTip.SetToolTip(frmRconMax.cmdClassDropWeaponsGet, strNewText)
                    ' Each class limit field is its own row. The five keys match the five class
                    ' names used throughout the loadout rows.
                    Case "txtClassLimitAssault" : MyToolTip.SetToolTip(frmRconMax.txtClassLimitAssault, strNewText)
                    Case "txtClassLimitSpecOps" : MyToolTip.SetToolTip(frmRconMax.txtClassLimitSpecOps, strNewText)
                    Case "txtClassLimitHeavyGunner" : MyToolTip.SetToolTip(frmRconMax.txtClassLimitHeavyGunner, strNewText)
                    Case "txtClassLimitDemolitions" : MyToolTip.SetToolTip(frmRconMax.txtClassLimitDemolitions, strNewText)
                    Case "txtClassLimitSniper" : MyToolTip.SetToolTip(frmRconMax.txtClassLimitSniper, strNewText)

                    ' The drop-weapon check boxes take tooltips only, one row per class.
                    Case "chkClassDropWeaponAssault" : MyToolTip.SetToolTip(frmRconMax.chkClassDropWeaponAssault, strNewText)
                    Case "chkClassDropWeaponSpecOps" : MyToolTip.SetToolTip(frmRconMax.chkClassDropWeaponSpecOps, strNewText)
                    Case "chkClassDropWeaponHeavyGunner" : MyToolTip.SetToolTip(frmRconMax.chkClassDropWeaponHeavyGunner, strNewText)
                    Case "chkClassDropWeaponDemolitions" : MyToolTip.SetToolTip(frmRconMax.chkClassDropWeaponDemolitions, strNewText)
                    Case "chkClassDropWeaponSniper" : MyToolTip.SetToolTip(frmRconMax.chkClassDropWeaponSniper, strNewText)
                    ' The select and deselect buttons appear in both branches under the same
                    ' names.
                    Case "cmdWeaponsSelectAll" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsSelectAll, strNewText)
                    Case "cmdWeaponsDeSelectAll" : MyToolTip.SetToolTip(frmRconMax.cmdWeaponsDeSelectAll, strNewText)

                    ' The perk check boxes repeat the names used in the caption branch. The
                    ' tooltip query only returns rows whose ItemType is 'tooltip', so these calls
                    ' never receive caption text.
                    Case "chkPerksBulletDamage" : MyToolTip.SetToolTip(frmRconMax.chkPerksBulletDamage, strNewText)
                    Case "chkPerksBulletPenetration" : MyToolTip.SetToolTip(frmRconMax.chkPerksBulletPenetration, strNewText)
                    Case "chkPerksBulletAccuracy" : MyToolTip.SetToolTip(frmRconMax.chkPerksBulletAccuracy, strNewText)
                    Case "chkPerksRof" : MyToolTip.SetToolTip(frmRconMax.chkPerksRof, strNewText)
                    Case "chkPerksFastReload" : MyToolTip.SetToolTip(frmRconMax.chkPerksFastReload, strNewText)
                    Case "chkPerksExtraAmmo" : MyToolTip.SetToolTip(frmRconMax.chkPerksExtraAmmo, strNewText)
                    Case "chkPerksArmorVest" : MyToolTip.SetToolTip(frmRconMax.chkPerksArmorVest, strNewText)
                    Case "chkPerksFragGrenade" : MyToolTip.SetToolTip(frmRconMax.chkPerksFragGrenade, strNewText)
                    Case "chkPerksSpecialGrenade" : MyToolTip.SetToolTip(frmRconMax.chkPerksSpecialGrenade, strNewText)
                    Case "chkPerksC4" : MyToolTip.SetToolTip(frmRconMax.chkPerksC4, strNewText)
                    Case "chkPerksClaymore" : MyToolTip.SetToolTip(frmRconMax.chkPerksClaymore, strNewText)
                    Case "chkPerksRpg" : MyToolTip.SetToolTip(frmRconMax.chkPerksRpg, strNewText)
                    Case "chkPerksParabolic" : MyToolTip.SetToolTip(frmRconMax.chkPerksParabolic, strNewText)
                    Case "chkPerksGpsJammer" : MyToolTip.SetToolTip(frmRconMax.chkPerksGpsJammer, strNewText)
                    Case "chkPerksHoldBreath" : MyToolTip.SetToolTip(frmRconMax.chkPerksHoldBreath, strNewText)
                    Case "chkPerksQuieter" : MyToolTip.SetToolTip(frmRconMax.chkPerksQuieter, strNewText)
                    Case "chkPerksLongerSprint" : MyToolTip.SetToolTip(frmRconMax.chkPerksLongerSprint, strNewText)
                    Case "chkPerksDetectExplosive" : MyToolTip.SetToolTip(frmRconMax.chkPerksDetectExplosive, strNewText)
                    Case "chkPerksExplosiveDamage" : MyToolTip.SetToolTip(frmRconMax.chkPerksExplosiveDamage, strNewText)
                    Case "chkPerksPistolDeath" : MyToolTip.SetToolTip(frmRconMax.chkPerksPistolDeath, strNewText)
                    Case "chkPerksGrenadePullDeath" : MyToolTip.SetToolTip(frmRconMax.chkPerksGrenadePullDeath, strNewText)
                    Case "chkPerksParabolic" : MyToolTip.SetToolTip(frmRconMax.chkPerksParabolic, strNewText)

                    ' The perk Get buttons get their tooltips here and their captions in the
                    ' caption branch.
                    Case "cmdPerks1Get" : MyToolTip.SetToolTip(frmRconMax.cmdPerks1Get, strNewText)
                    Case "cmdPerks2Get" : MyToolTip.SetToolTip(frmRconMax.cmdPerks2Get, strNewText)
                    Case "cmdPerks3Get" : MyToolTip.SetToolTip(frmRconMax.cmdPerks3Get, strNewText)
                    Case "cmdGamePlayOptions" : MyToolTip.SetToolTip(frmRconMax.cmdGamePlayOptions, strNewText)
                    Case "tbUpdateFrequency" : MyToolTip.SetToolTip(frmRconMax.tbUpdateFrequency, strNewText)

                    ' The command-line check boxes, combo boxes and text fields for the CP group
                    ' take tooltips only. Their captions are not changed by this method.
                    Case "chkCPDedicated" : MyToolTip.SetToolTip(frmRconMax.chkCPDedicated, strNewText)
                    Case "chkCPexec" : MyToolTip.SetToolTip(frmRconMax.chkCPexec, strNewText)
                    Case "chkCPfs_game" : MyToolTip.SetToolTip(frmRconMax.chkCPfs_game, strNewText)
                    Case "chkCPfs_savepath" : MyToolTip.SetToolTip(frmRconMax.chkCPfs_savepath, strNewText)
                    Case "chkCPmap_rotate" : MyToolTip.SetToolTip(frmRconMax.chkCPmap_rotate, strNewText)
                    Case "chkCPNetIP" : MyToolTip.SetToolTip(frmRconMax.chkCPNetIP, strNewText)
                    Case "chkCPNetPort" : MyToolTip.SetToolTip(frmRconMax.chkCPNetPort, strNewText)
                    Case "chkCPsv_punkbuster" : MyToolTip.SetToolTip(frmRconMax.chkCPsv_punkbuster, strNewText)
                    Case "cmbCPdedicated" : MyToolTip.SetToolTip(frmRconMax.cmbCPdedicated, strNewText)
                    Case "cmbCPsv_punkbuster" : MyToolTip.SetToolTip(frmRconMax.cmbCPsv_punkbuster, strNewText)
                    ' The four CP server buttons match the same keys as in the caption branch.
                    Case "cmdCPRestartServer" : MyToolTip.SetToolTip(frmRconMax.cmdCPRestartServer, strNewText)
                    Case "cmdCPSaveSettings" : MyToolTip.SetToolTip(frmRconMax.cmdCPSaveSettings, strNewText)
                    Case "cmdCPShutDownServer" : MyToolTip.SetToolTip(frmRconMax.cmdCPShutDownServer, strNewText)
                    Case "cmdCPStartServer" : MyToolTip.SetToolTip(frmRconMax.cmdCPStartServer, strNewText)
                    Case "txtCPCommandLine" : MyToolTip.SetToolTip(frmRconMax.txtCPCommandLine, strNewText)
                    Case "txtCPexec" : MyToolTip.SetToolTip(frmRconMax.txtCPexec, strNewText)
                    Case "txtCPfs_game" : MyToolTip.SetToolTip(frmRconMax.txtCPfs_game, strNewText)
                    Case "txtCPfs_savepath" : MyToolTip.SetToolTip(frmRconMax.txtCPfs_savepath, strNewText)
                    Case "txtCPnet_ip" : MyToolTip.SetToolTip(frmRconMax.txtCPnet_ip, strNewText)
                    Case "txtCPnet_port" : MyToolTip.SetToolTip(frmRconMax.txtCPnet_port, strNewText)
                    ' cmdCPfs_SavePath is a tooltip-only key. Its spelling, including the
                    ' underscore and capital letters, has to match the table row.
                    Case "cmdCPfs_SavePath" : MyToolTip.SetToolTip(frmRconMax.cmdCPfs_SavePath, strNewText)
                    Case "cmdCPUpdateCommandLine" : MyToolTip.SetToolTip(frmRconMax.cmdCPUpdateCommandLine, strNewText)
                    Case "chkGamePlayOptionsRestartMap" : MyToolTip.SetToolTip(frmRconMax.chkGamePlayOptionsRestartMap, strNewText)

                    Case "cmdClassLimitsGet" : MyToolTip.SetToolTip(frmRconMax.cmdClassLimitsGet, strNewText)
                    Case "cmdClassDropWeaponsGet" : MyToolTip.SetToolTip(frmRconMax.cmdClassDropWeaponsGet, strNewText)

                    ' The class perk buttons appear in both branches under the same names.
                    Case "cmdClassPerksSend" : MyToolTip.SetToolTip(frmRconMax.cmdClassPerksSend, strNewText)
                    Case "cmdClassPerksGetAll" : MyToolTip.SetToolTip(frmRconMax.cmdClassPerksGetAll, strNewText)

                    ' The gravity button key uses the same spelling as its caption Case. The
                    ' gravity field next to it has a tooltip only.
                    Case "cmdServerOtheSetGravity" : MyToolTip.SetToolTip(frmRconMax.cmdServerOtheSetGravity, strNewText)
                    Case "txtServerOtherGravity" : MyToolTip.SetToolTip(frmRconMax.txtServerOtherGravity, strNewText)

                    ' pbMap and cmdMapsWhatMap have tooltips only.
                    Case "pbMap" : MyToolTip.SetToolTip(frmRconMax.pbMap, strNewText)
                    Case "cmdMapsWhatMap" : MyToolTip.SetToolTip(frmRconMax.cmdMapsWhatMap, strNewText)


                    ' The create-configs and import buttons appear in both branches.
                    ' txtSettingsAdminName has only this tooltip row.
                    Case "cmdCpCreateConfigs" : MyToolTip.SetToolTip(frmRconMax.cmdCpCreateConfigs, strNewText)
                    Case "cmdSettingsImportMessages" : MyToolTip.SetToolTip(frmRconMax.cmdSettingsImportMessages, strNewText)
                    Case "txtSettingsAdminName" : MyToolTip.SetToolTip(frmRconMax.txtSettingsAdminName, strNewText)

                    ' Each class's loadout has seven combo boxes, covering primary, primary
                    ' attachment, secondary, secondary attachment and three perks, followed by its
                    ' Get and Set buttons. The secondary attachment keys end in "SecAttch", and
                    ' rows must use that form.
                    Case "cmbLoAssaultPrim" : MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultPrim, strNewText)
                    Case "cmbLoAssaultPrimAttach" : MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultPrimAttach, strNewText)
                    Case "cmbLoAssaultSec" : MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultSec, strNewText)
                    Case "cmbLoAssaultSecAttch" : MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultSecAttch, strNewText)
                    Case "cmbLoAssaultPerk1" : MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultPerk1, strNewText)
                    Case "cmbLoAssaultPerk2" : MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultPerk2, strNewText)
                    Case "cmbLoAssaultPerk3" : MyToolTip.SetToolTip(frmRconMax.cmbLoAssaultPerk3, strNewText)

                    ' The loadout Get and Set buttons of each class match their caption keys
                    ' exactly.
                    Case "cmdLoAssaultGet" : MyToolTip.SetToolTip(frmRconMax.cmdLoAssaultGet, strNewText)
                    Case "cmdLoAssaultSet" : MyToolTip.SetToolTip(frmRconMax.cmdLoAssaultSet, strNewText)

                    Case "cmbLoSpecOpsPrim" : MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsPrim, strNewText)
                    Case "cmbLoSpecOpsPrimAttach" : MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsPrimAttach, strNewText)
                    Case "cmbLoSpecOpsSec" : MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsSec, strNewText)
                    Case "cmbLoSpecOpsSecAttch" : MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsSecAttch, strNewText)
                    Case "cmbLoSpecOpsPerk1" : MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsPerk1, strNewText)
                    Case "cmbLoSpecOpsPerk2" : MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsPerk2, strNewText)
                    Case "cmbLoSpecOpsPerk3" : MyToolTip.SetToolTip(frmRconMax.cmbLoSpecOpsPerk3, strNewText)

                    Case "cmdLoSpecOpsGet" : MyToolTip.SetToolTip(frmRconMax.cmdLoSpecOpsGet, strNewText)
                    Case "cmdLoSpecOpsSet" : MyToolTip.SetToolTip(frmRconMax.cmdLoSpecOpsSet, strNewText)

                    Case "cmbLoDemolitionsPrim" : MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsPrim, strNewText)
                    Case "cmbLoDemolitionsPrimAttach" : MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsPrimAttach, strNewText)
                    Case "cmbLoDemolitionsSec" : MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsSec, strNewText)
                    Case "cmbLoDemolitionsSecAttch" : MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsSecAttch, strNewText)
                    Case "cmbLoDemolitionsPerk1" : MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsPerk1, strNewText)
                    Case "cmbLoDemolitionsPerk2" : MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsPerk2, strNewText)
                    Case "cmbLoDemolitionsPerk3" : MyToolTip.SetToolTip(frmRconMax.cmbLoDemolitionsPerk3, strNewText)

                    Case "cmdLoDemolitionsGet" : MyToolTip.SetToolTip(frmRconMax.cmdLoDemolitionsGet, strNewText)
                    Case "cmdLoDemolitionsSet" : MyToolTip.SetToolTip(frmRconMax.cmdLoDemolitionsSet, strNewText)

                    Case "cmbLoSniperPrim" : MyToolTip.SetToolTip(frmRconMax.cmbLoSniperPrim, strNewText)
                    Case "cmbLoSniperPrimAttach" : MyToolTip.SetToolTip(frmRconMax.cmbLoSniperPrimAttach, strNewText)
                    Case "cmbLoSniperSec" : MyToolTip.SetToolTip(frmRconMax.cmbLoSniperSec, strNewText)
                    Case "cmbLoSniperSecAttch" : MyToolTip.SetToolTip(frmRconMax.cmbLoSniperSecAttch, strNewText)
                    Case "cmbLoSniperPerk1" : MyToolTip.SetToolTip(frmRconMax.cmbLoSniperPerk1, strNewText)
                    Case "cmbLoSniperPerk2" : MyToolTip.SetToolTip(frmRconMax.cmbLoSniperPerk2, strNewText)
                    Case "cmbLoSniperPerk3" : MyToolTip.SetToolTip(frmRconMax.cmbLoSniperPerk3, strNewText)

                    Case "cmdLoSniperGet" : MyToolTip.SetToolTip(frmRconMax.cmdLoSniperGet, strNewText)
                    Case "cmdLoSniperSet" : MyToolTip.SetToolTip(frmRconMax.cmdLoSniperSet, strNewText)

                    Case "cmbLoHeavyGunnerPrim" : MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerPrim, strNewText)
                    Case "cmbLoHeavyGunnerPrimAttach" : MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerPrimAttach, strNewText)
                    Case "cmbLoHeavyGunnerSec" : MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerSec, strNewText)
                    Case "cmbLoHeavyGunnerSecAttch" : MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerSecAttch, strNewText)
                    Case "cmbLoHeavyGunnerPerk1" : MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerPerk1, strNewText)
                    Case "cmbLoHeavyGunnerPerk2" : MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerPerk2, strNewText)
                    Case "cmbLoHeavyGunnerPerk3" : MyToolTip.SetToolTip(frmRconMax.cmbLoHeavyGunnerPerk3, strNewText)

                    Case "cmdLoHeavyGunnerGet" : MyToolTip.SetToolTip(frmRconMax.cmdLoHeavyGunnerGet, strNewText)
                    Case "cmdLoHeavyGunnerSet" : MyToolTip.SetToolTip(frmRconMax.cmdLoHeavyGunnerSet, strNewText)

                    ' chkLoRestartMap has a tooltip row only. It has no caption Case.
                    Case "chkLoRestartMap" : MyToolTip.SetToolTip(frmRconMax.chkLoRestartMap, strNewText)

                    ' The three create-config buttons take their tooltip here and their caption in
                    ' the caption branch.
                    Case "cmdCreateConfigServer" : MyToolTip.SetToolTip(frmRconMax.cmdCreateConfigServer, strNewText)
                    Case "cmdCreateConfigPlayers" : MyToolTip.SetToolTip(frmRconMax.cmdCreateConfigPlayers, strNewText)
                    Case "cmdCreateConfigWeapons" : MyToolTip.SetToolTip(frmRconMax.cmdCreateConfigWeapons, strNewText)

                End Select

            ElseIf sCalledFrom = "frmAddServer" And Not sGetType = "tooltip" Then 'frmAddServer

                ' The add-server dialog has only these five captions. Its tooltip rows are read
                ' but not applied to any control.
                Select Case MyDataReader("ItemName")
                    ' Like the main window, this dialog is reached through its default instance,
                    ' which Visual Basic creates on first reference. A caption applied here is
                    ' seen only if the dialog is shown through that same default instance.
                    Case "gbAddServer" : frmAddServer.gbAddServer.Text = strNewText
                    ' The dialog labels get a colon added the same way as on the main window, so
                    ' their stored text should not end in one.
                    Case "lblName" : frmAddServer.lblName.Text = strNewText & ":"
                    ' The save and cancel buttons take the text without any suffix. Only the two
                    ' labels in this dialog get a colon appended.
                    Case "cmdSave" : frmAddServer.cmdSave.Text = strNewText
                    Case "cmdCancel" : frmAddServer.cmdCancel.Text = strNewText
                    Case "lblRconPassword" : frmAddServer.lblRconPassword.Text = strNewText & ":"
                End Select

            ElseIf sCalledFrom = "frmAddServer" And sGetType = "tooltip" Then

            End If

        End While

        ' The reader is held in the shared MyDataReader on the shared connection. It has to be
        ' closed before MyConnection can run another command.
        MyDataReader.Close()
        ' The method returns here once the reader is closed. MyCommand is left holding this call's
        ' command until the next call replaces it.
        Exit Sub

    End Sub


End Module
