' Partial form code for the server-messages, auto-message, advert, log-file, map-rotation "lucky
' dip" and game-mode input parts of the main window. Messages are edited in lstMessagesMessage
' through txtMessagesNewEdit, and they are persisted by modDatabase.Save_Messages.
' cmdMessageSave.Enabled doubles as the flag for edits that have not been written yet. When
' auto-send is switched on, the editing controls are locked, and tmrAutoMessage walks the list by
' moving its selection, sending each item through Socket_Send_Message. The KeyPress handlers
' filter game-mode fields and raise per-field bGameType... flags, which the code reading those
' flags uses to see which values were changed.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saving needs a message group to be selected, so that Save_Messages has a group to save
    ''' under. With no group selected the click does nothing and the save button stays enabled.
    ''' </summary>
    Private Sub cmdMessageSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lstMessagesGroups.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' The button is disabled before the save call, so the button shows that no edits are
        ' pending once the messages have been written.
        cmdMessageSave.Enabled = False
        modDatabase.Save_Messages()
    End Sub
    ''' <summary>
    ''' Removes only the selected message, from the list box and not yet from storage. It enables
    ''' Save so that the removal can be persisted later.
    ''' </summary>
    Private Sub cmdMessageDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lstMessagesMessage.SelectedIndex < 0 Then
            Exit Sub
        End If
        lstMessagesMessage.Items.RemoveAt(lstMessagesMessage.SelectedIndex)
        cmdMessageSave.Enabled = True
    End Sub
    ''' <summary>
    ''' Adds a new message, or replaces the one picked by a double-click, and then saves at once. As
    ''' a result the save button ends disabled after a successful add or edit.
    ''' </summary>
    Private Sub cmdMessageNewEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lstMessagesGroups.SelectedIndex < 0 Then
            ' A message cannot exist without a group, so the user is warned and nothing is added.
            MsgBox("To add a message you must first add a message group.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "RconMax(MW)")
            Exit Sub
        End If
        ' Blank or whitespace-only input is ignored. The stored text is always the trimmed form.
        If txtMessagesNewEdit.Text.Trim = "" Then
            Exit Sub
        End If
        ' Append mode is used unless a double-click set edit mode and an item is still selected.
        ' Edit mode with no selection therefore falls back to appending at the end of the list.
        If bMessageEditMode = False Or lstMessagesMessage.SelectedIndex < 0 Then
            lstMessagesMessage.Items.Add(txtMessagesNewEdit.Text.Trim)
            txtMessagesNewEdit.Text = ""
            cmdMessageSave.Enabled = True
        Else
            ' The edit is done by inserting the new text at the selected position and then
            ' removing the item at the selected index, so that the edited message keeps its place
            ' in the list.
            lstMessagesMessage.Items.Insert(lstMessagesMessage.SelectedIndex, txtMessagesNewEdit.Text.Trim)
            lstMessagesMessage.Items.RemoveAt(lstMessagesMessage.SelectedIndex)
            txtMessagesNewEdit.Text = ""
            cmdMessageSave.Enabled = True
        End If
        ' Edit mode only applies to the next add or edit click, so it is cleared here whichever
        ' branch ran.
        bMessageEditMode = False
        If lstMessagesGroups.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' The list is saved straight after each add or edit, so Save is disabled again once the
        ' call is made.
        cmdMessageSave.Enabled = False
        modDatabase.Save_Messages()
    End Sub
    ''' <summary>
    ''' Loads the double-clicked message into the edit box and arms edit mode, so that the next
    ''' NewEdit click replaces this item instead of appending a new one.
    ''' </summary>
    Private Sub lstMessagesMessage_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bMessageEditMode = True
        txtMessagesNewEdit.Text = lstMessagesMessage.SelectedItem
    End Sub
    ''' <summary>
    ''' Inserts the two-character code "^0" at the caret in the edit box and leaves the caret just
    ''' after it. For example, "Hello" with the caret at 2 becomes "He^0llo" with the caret at 4.
    ''' Any selected text is not replaced, because only SelectionStart is used.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iCurPos As Integer
        Dim sChangePart As String
        Dim sChangedText As String = ""
        sChangePart = "^0"
        iCurPos = txtMessagesNewEdit.SelectionStart
        ' Strings.Left takes the text in front of the caret. SelectionStart is zero-based, so it
        ' equals the number of characters to keep.
        sChangedText = Strings.Left(txtMessagesNewEdit.Text, iCurPos)
        sChangedText &= sChangePart
        ' With the caret at the end of the text there is no tail to copy. Mid$ is one-based, so
        ' iCurPos + 1 is the first character after the caret.
        If iCurPos < txtMessagesNewEdit.Text.Length Then
            sChangedText &= Mid$(txtMessagesNewEdit.Text, iCurPos + 1)
        End If
        txtMessagesNewEdit.Text = sChangedText
        ' The text box gets focus back from the button, so the caret placed below is visible and
        ' typing continues after the code.
        txtMessagesNewEdit.Focus()
        ' Every inserted code is exactly two characters long, which is why the caret moves forward
        ' by 2.
        txtMessagesNewEdit.SelectionStart = iCurPos + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub
    ''' <summary>
    ''' Same insertion as the handler above, using "^1". The ten code-button handlers differ only in
    ''' sChangePart.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iCurPos As Integer
        Dim sChangePart As String
        Dim sChangedText As String = ""
        sChangePart = "^1"
        iCurPos = txtMessagesNewEdit.SelectionStart
        sChangedText = Strings.Left(txtMessagesNewEdit.Text, iCurPos)
        sChangedText &= sChangePart
        If iCurPos < txtMessagesNewEdit.Text.Length Then
            sChangedText &= Mid$(txtMessagesNewEdit.Text, iCurPos + 1)
        End If
        txtMessagesNewEdit.Text = sChangedText
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iCurPos + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub
    Private Sub cmdMessagesAutoMessageGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iCurPos As Integer
        Dim sChangePart As String
        Dim sChangedText As String = ""
        sChangePart = "^2"
        iCurPos = txtMessagesNewEdit.SelectionStart
        sChangedText = Strings.Left(txtMessagesNewEdit.Text, iCurPos)
        sChangedText &= sChangePart
        If iCurPos < txtMessagesNewEdit.Text.Length Then
            sChangedText &= Mid$(txtMessagesNewEdit.Text, iCurPos + 1)
        End If
        txtMessagesNewEdit.Text = sChangedText
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iCurPos + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub
    Private Sub cmdMessagesAutoMessageYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iCurPos As Integer
        Dim sChangePart As String
        Dim sChangedText As String = ""
        sChangePart = "^3"
        iCurPos = txtMessagesNewEdit.SelectionStart
        sChangedText = Strings.Left(txtMessagesNewEdit.Text, iCurPos)
        sChangedText &= sChangePart
        If iCurPos < txtMessagesNewEdit.Text.Length Then
            sChangedText &= Mid$(txtMessagesNewEdit.Text, iCurPos + 1)
        End If
        txtMessagesNewEdit.Text = sChangedText
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iCurPos + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub
    Private Sub cmdMessagesAutoMessageBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iCurPos As Integer
        Dim sChangePart As String
        Dim sChangedText As String = ""
        sChangePart = "^4"
        iCurPos = txtMessagesNewEdit.SelectionStart
        sChangedText = Strings.Left(txtMessagesNewEdit.Text, iCurPos)
        sChangedText &= sChangePart
        If iCurPos < txtMessagesNewEdit.Text.Length Then
            sChangedText &= Mid$(txtMessagesNewEdit.Text, iCurPos + 1)
        End If
        txtMessagesNewEdit.Text = sChangedText
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iCurPos + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub
    Private Sub cmdMessagesAutoMessageCyan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iCurPos As Integer
        Dim sChangePart As String
        Dim sChangedText As String = ""
        sChangePart = "^5"
        iCurPos = txtMessagesNewEdit.SelectionStart
        sChangedText = Strings.Left(txtMessagesNewEdit.Text, iCurPos)
        sChangedText &= sChangePart
        If iCurPos < txtMessagesNewEdit.Text.Length Then
            sChangedText &= Mid$(txtMessagesNewEdit.Text, iCurPos + 1)
        End If
        txtMessagesNewEdit.Text = sChangedText
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iCurPos + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub
    Private Sub cmdMessagesAutoMessagePink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iCurPos As Integer
        Dim sChangePart As String
        Dim sChangedText As String = ""
        sChangePart = "^6"
        iCurPos = txtMessagesNewEdit.SelectionStart
        sChangedText = Strings.Left(txtMessagesNewEdit.Text, iCurPos)
        sChangedText &= sChangePart
        If iCurPos < txtMessagesNewEdit.Text.Length Then
            sChangedText &= Mid$(txtMessagesNewEdit.Text, iCurPos + 1)
        End If
        txtMessagesNewEdit.Text = sChangedText
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iCurPos + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub
    Private Sub cmdMessagesAutoMessageWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iCurPos As Integer
        Dim sChangePart As String
        Dim sChangedText As String = ""
        sChangePart = "^7"
        iCurPos = txtMessagesNewEdit.SelectionStart
        sChangedText = Strings.Left(txtMessagesNewEdit.Text, iCurPos)
        sChangedText &= sChangePart
        If iCurPos < txtMessagesNewEdit.Text.Length Then
            sChangedText &= Mid$(txtMessagesNewEdit.Text, iCurPos + 1)
        End If
        txtMessagesNewEdit.Text = sChangedText
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iCurPos + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub
    Private Sub cmdMessagesAutoMessageGrey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iCurPos As Integer
        Dim sChangePart As String
        Dim sChangedText As String = ""
        sChangePart = "^8"
        iCurPos = txtMessagesNewEdit.SelectionStart
        sChangedText = Strings.Left(txtMessagesNewEdit.Text, iCurPos)
        sChangedText &= sChangePart
        If iCurPos < txtMessagesNewEdit.Text.Length Then
            sChangedText &= Mid$(txtMessagesNewEdit.Text, iCurPos + 1)
        End If
        txtMessagesNewEdit.Text = sChangedText
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iCurPos + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub
    ''' <summary>
    ''' Last of the code-button handlers: it inserts "^9" in the same way as the others.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageOdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iCurPos As Integer
        Dim sChangePart As String
        Dim sChangedText As String = ""
        sChangePart = "^9"
        iCurPos = txtMessagesNewEdit.SelectionStart
        sChangedText = Strings.Left(txtMessagesNewEdit.Text, iCurPos)
        sChangedText &= sChangePart
        If iCurPos < txtMessagesNewEdit.Text.Length Then
            sChangedText &= Mid$(txtMessagesNewEdit.Text, iCurPos + 1)
        End If
        txtMessagesNewEdit.Text = sChangedText
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iCurPos + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub
    Private Sub tbAutoMessage_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Mirrors the track bar into the frequency box. The auto-send interval is read from this
        ' box, not from the track bar.
        txtMessageAutoFrequency.Text = tbAutoMessage.Value
    End Sub
    ''' <summary>
    ''' Starts or stops the auto-message rotation, locking the message editors while it runs so the
    ''' list and its selection cannot change under the timer.
    ''' </summary>
    Private Sub chkMessagesAutoSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Auto-send with an empty list is refused by unchecking the box. That raises this handler
        ' again with Checked False, and both calls then take the unlocking branch below.
        If lstMessagesMessage.Items.Count = 0 And chkMessagesAutoSend.Checked = True Then
            chkMessagesAutoSend.Checked = False
        End If
        If chkMessagesAutoSend.Checked = True Then
            ' Every control that could edit, reorder or regroup messages, or change the frequency,
            ' is disabled for as long as the timer runs.
            tbAutoMessage.Enabled = False
            txtMessagesGroupNew.Enabled = False
            txtMessagesNewEdit.Enabled = False
            lstMessagesGroups.Enabled = False
            lstMessagesMessage.Enabled = False
            cmdMessageDelete.Enabled = False
            cmdMessageGroupAdd.Enabled = False
            cmdMessageGroupDelete.Enabled = False
            cmdMessageMoveDown.Enabled = False
            cmdMessageMoveUP.Enabled = False
            cmdMessageNewEdit.Enabled = False
            cmdMessagesAutoMessageBlack.Enabled = False
            cmdMessagesAutoMessageBlue.Enabled = False
            cmdMessagesAutoMessageCyan.Enabled = False
            cmdMessagesAutoMessageGreen.Enabled = False
            cmdMessagesAutoMessageGrey.Enabled = False
            cmdMessagesAutoMessageOdd.Enabled = False
            cmdMessagesAutoMessagePink.Enabled = False
            cmdMessagesAutoMessageRed.Enabled = False
            cmdMessagesAutoMessageWhite.Enabled = False
            cmdMessagesAutoMessageYellow.Enabled = False
            ' The frequency box holds seconds and the timer interval is in milliseconds, so a
            ' value of 30 gives 30000.
            tmrAutoMessage.Interval = txtMessageAutoFrequency.Text * 1000
            tmrAutoMessage.Enabled = True
        Else
            tbAutoMessage.Enabled = True
            txtMessagesGroupNew.Enabled = True
            txtMessagesNewEdit.Enabled = True
            lstMessagesGroups.Enabled = True
            lstMessagesMessage.Enabled = True
            cmdMessageDelete.Enabled = True
            cmdMessageGroupAdd.Enabled = True
            cmdMessageGroupDelete.Enabled = True
            cmdMessageMoveDown.Enabled = True
            cmdMessageMoveUP.Enabled = True
            cmdMessageNewEdit.Enabled = True
            cmdMessagesAutoMessageBlack.Enabled = True
            cmdMessagesAutoMessageBlue.Enabled = True
            cmdMessagesAutoMessageCyan.Enabled = True
            cmdMessagesAutoMessageGreen.Enabled = True
            cmdMessagesAutoMessageGrey.Enabled = True
            cmdMessagesAutoMessageOdd.Enabled = True
            cmdMessagesAutoMessagePink.Enabled = True
            cmdMessagesAutoMessageRed.Enabled = True
            cmdMessagesAutoMessageWhite.Enabled = True
            cmdMessagesAutoMessageYellow.Enabled = True
            ' Unchecking only stops the timer. The list selection stays where the rotation left
            ' it, so a restart continues from that message.
            tmrAutoMessage.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Sends one message per tick, using the list box selection as the rotation cursor, then moves
    ''' the selection to the next item.
    ''' </summary>
    Private Sub tmrAutoMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim sMessage As String = ""
        Dim iCurrentIndex As Integer = 0
        Dim iTotalList As Integer = 0
        iTotalList = lstMessagesMessage.Items.Count
        iCurrentIndex = lstMessagesMessage.SelectedIndex
        ' On the first tick nothing may be selected yet, so rotation starts from the first
        ' message.
        If iCurrentIndex < 0 And iTotalList > 0 Then
            lstMessagesMessage.SelectedIndex = 0
            iCurrentIndex = 0
        End If
        ' The admin name is used as a prefix only when the option is on and a name was entered.
        ' For example, name "Bob" and message "Hi" give "say Bob:- Hi"; without the prefix the
        ' command is "say Hi".
        If chkSettingsUseAdminNameAsPrefix.Checked = True And Not txtSettingsAdminName.Text = "" Then
            sMessage = "say " & txtSettingsAdminName.Text & ":- " & lstMessagesMessage.SelectedItem
        Else
            sMessage = "say " & lstMessagesMessage.SelectedItem
        End If
        Socket_Send_Message(sMessage)
        ' Wraps to the top after the last item. With 3 messages, index 2 goes back to 0, and 0 or
        ' 1 advance by one.
        If iCurrentIndex = iTotalList - 1 Then
            lstMessagesMessage.SelectedIndex = 0
        Else
            lstMessagesMessage.SelectedIndex = iCurrentIndex + 1
        End If

    End Sub
    ''' <summary>
    ''' Sends a fixed advert line on each tick, chosen by iUseAdvert. A value of 0 sends nothing, 1
    ''' sends the short line and 2 sends the line with the site name. Any other value also sends
    ''' nothing, because no case matches.
    ''' </summary>
    Private Sub tmrAdvert_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAdvert.Tick

        Dim sMessage As String = ""
        Select Case iUseAdvert
            Case 0
                Exit Sub
            Case 1
                Socket_Send_Message("say ^7 This server is using ^1RconMax(MW)")
            Case 2
                Socket_Send_Message("say ^7 This server is using ^1RconMax(MW)^7 from www.servertool.example")
        End Select
    End Sub
    Private Sub ssSponsor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each sponsor label starts an external browser process with the address held in its
        ' matching sSponsor...WebAddress field.
        Process.Start("IExplore.exe", sSponsor1WebAddress)
    End Sub
    Private Sub ssSponsor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("IExplore.exe", sSponsor2WebAddress)
    End Sub
    Private Sub ssSponsor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("IExplore.exe", sSponsor3WebAddress)
    End Sub
    ''' <summary>
    ''' Turning file output on raises the first-time flag and builds a new log file name. Turning it
    ''' off only clears bAdminOutputToFile and keeps the old name.
    ''' </summary>
    Private Sub chkSystemOutPutToFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkSystemOutPutToFile.Checked = True Then
            bAdminOutputToFileFirstTime = True
            bAdminOutputToFile = True
            ' The file name is stamped with the current time down to the second in yyyyMMddHHmmss
            ' form. Because of that, each time output is switched on it goes to a new file in
            ' sMyDocMaxFolder.
            sAdminOutputFileName = sMyDocMaxFolder & "RconMax(MW)_log_" & Format(Now, "yyyyMMddHHmmss") & ".txt"
        Else
            bAdminOutputToFile = False
        End If

    End Sub
    ''' <summary>
    ''' Builds a random map rotation string of 10, 20 or 30 "gametype X map Y" pairs in
    ''' txtMapRotation. Each pair uses one of the ticked game types and a random entry from lstMaps.
    ''' </summary>
    Private Sub cmdMapsLuckDip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iMapsCount As Integer = 0
        Dim iGameTypeRand As Integer = 0
        Dim iMapRand As Integer = 0
        Dim sGameType As String = ""
        Dim iMapNumber As Integer = 0
        Dim sMapName As String = ""
        Dim iNumberOfMapsSelectedForRotationCount As Integer = 0
        Dim iNumberOfMapsLastInstance As Integer = 0
        Dim iBracketLoc As Integer = 0

        ' At least one type must be ticked, otherwise the re-roll loop below could never accept a
        ' game type.
        If chkMapsLuckDipWar.Checked = False And chkMapsLuckyDipDomination.Checked = False And chkMapsLuckyDipFreeForAll.Checked = False And chkMapsLuckyDipHeadQuaters.Checked = False And chkMapsLuckyDipSabotage.Checked = False And chkMapsLuckyDipSearchAndDestroy.Checked = False Then
            MsgBox("You need to select at lease 1 game type.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "RconMax(MW)")
            Exit Sub
        End If
        ' The rotation box is cleared first, because the loop only appends to it.
        txtMapRotation.Text = ""
        iNumberOfMapsLastInstance = lstMaps.Items.Count
        If rbMapsLuckyDip10.Checked = True Then
            iNumberOfMapsSelectedForRotationCount = 10
        ElseIf rbMapsLuckyDip20.Checked = True Then
            iNumberOfMapsSelectedForRotationCount = 20
        Else
            ' If neither the 10 nor the 20 option is chosen, the count is 30.
            iNumberOfMapsSelectedForRotationCount = 30
        End If
        ' Each pass adds exactly one pair. Rejected rolls jump back to recase1 inside the same
        ' pass, so they never reduce the count.
        For iMapsCount = 1 To iNumberOfMapsSelectedForRotationCount
recase1:
            ' Int(6 * Rnd() + 1) gives a whole number from 1 to 6, one for each game-type case
            ' below.
            iGameTypeRand = CInt(Int((6 * Rnd()) + 1))
            ' This gives a one-based position from 1 to the list's item count. Both numbers are
            ' rolled again whenever a roll is rejected.
            iMapRand = CInt(Int((iNumberOfMapsLastInstance * Rnd()) + 1))
            ' A type whose box is unticked is rejected by jumping back and rolling both values
            ' again. That repeats until a ticked type comes up.
            Select Case iGameTypeRand
                Case 1
                    If chkMapsLuckyDipSabotage.Checked = True Then
                        sGameType = "sab"
                    Else
                        GoTo recase1
                    End If
                Case 2
                    If chkMapsLuckyDipDomination.Checked = True Then
                        sGameType = "dom"
                    Else
                        GoTo recase1
                    End If
                Case 3
                    If chkMapsLuckyDipHeadQuaters.Checked = True Then
                        sGameType = "koth"
                    Else
                        GoTo recase1
                    End If
                Case 4
                    If chkMapsLuckyDipSearchAndDestroy.Checked = True Then
                        sGameType = "sd"
                    Else
                        GoTo recase1
                    End If
                Case 5
                    If chkMapsLuckyDipFreeForAll.Checked = True Then
                        sGameType = "dm"
                    Else
                        GoTo recase1
                    End If
                Case 6
                    If chkMapsLuckDipWar.Checked = True Then
                        sGameType = "war"
                    Else
                        GoTo recase1
                    End If
            End Select
            ' Selecting the entry in lstMaps reads the item, and it also moves the visible
            ' selection in that list as a side effect.
            lstMaps.SelectedIndex = iMapRand - 1
            sMapName = lstMaps.SelectedItem
            ' The map code is the text inside the last pair of brackets. For "Alpha (a1)", "(" is
            ' at position 7, so the start is 8. Dropping the final ")" gives "Alpha (a1", and Mid
            ' from 8 gives "a1".
            iBracketLoc = InStr(sMapName, "(") + 1
            sMapName = Strings.Left(sMapName, sMapName.Length - 1)
            sMapName = Mid(sMapName, iBracketLoc)
            ' Entries whose bracket code is "xx" are never placed in the rotation. The whole roll
            ' is repeated instead.
            If sMapName = "xx" Then
                GoTo recase1
            End If
            ' Each pair starts with a space, so the finished text begins with a leading space, for
            ' example " gametype dom map a1 gametype sd map b2".
            txtMapRotation.Text &= " gametype " & sGameType & " map " & sMapName

        Next
    End Sub
    Private Sub cmdSettingsUpdateCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettingsUpdateCheck.Click
        Updates_Check()

    End Sub
    ''' <summary>
    ''' Keeps the first-run flag for the average-ping check equal to the checkbox state.
    ''' </summary>
    Private Sub chkPlayerAutoKickHighPing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerAutoKickHighPing.CheckedChanged
        If chkPlayerAutoKickHighPing.Checked = True Then
            bPlayerAvgPingFirstRun = True
        Else
            bPlayerAvgPingFirstRun = False
        End If
    End Sub
    Private Sub cmdSetPlayerMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetPlayerMessages.Click
        ' Opens the player-messages form, passing this form's Parent as the owner argument.
        My.Forms.frmSetMessages.Show(Me.Parent)
    End Sub

    ''' <summary>
    ''' The handler is empty. Changes to the game-mode fields are tracked in the KeyPress handlers
    ''' below, not here.
    ''' </summary>
    Private Sub txtGameModeSabTimeLimit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub txtGameModeKothSpawnTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub txtGameModeSdDefuseTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Filters keys for the S&amp;D spawn delay box. Digits, "-" and backspace pass through to the
    ''' text box, and any other key is swallowed.
    ''' </summary>
    Private Sub txtGameModeSdSpawnDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdSpawnDelay.KeyPress
        ' The key is compared as a string against the Case values 0 to 9, "-" and vbBack. A
        ' matching case has an empty body, so control continues to the change-marking lines after
        ' the Select.
        Select Case e.KeyChar.ToString
            Case 0
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
            Case "-"
            Case vbBack
            Case Else
                ' Setting Handled stops the text box from inserting the rejected character.
                ' Exiting early also leaves the changed flag and colour untouched.
                e.Handled = True
                Exit Sub
        End Select
        ' Any accepted key, backspace included, marks the field as changed and recolours it.
        ' KeyPress fires before the text itself updates.
        bGameTypeSdSpawnDelay = True
        txtGameModeSdSpawnDelay.BackColor = MyBackColourDataChange
    End Sub
    Private Sub txtGameModeSdSpawnDelay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGameModeSdSpawnDelay.TextChanged

    End Sub

    ''' <summary>
    ''' Same filter for the S&amp;D number-of-lives box, except that "-" is not accepted, so only
    ''' digits and backspace get through.
    ''' </summary>
    Private Sub txtGameModeSdNumberLives_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdNumberLives.KeyPress
        Select Case e.KeyChar.ToString
            Case 0
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
            Case vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        bGameTypeSdNumberLives = True
        txtGameModeSdNumberLives.BackColor = MyBackColourDataChange
    End Sub
    Private Sub txtGameModeSdNumberLives_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGameModeSdNumberLives.TextChanged

    End Sub


    ''' <summary>
    ''' Same digit, "-" and backspace filter for the Sabotage spawn delay box. It sets
    ''' bGameTypeSabSpawnDelay and recolours the box.
    ''' </summary>
    Private Sub txtGameModeSabSpawnDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabSpawnDelay.KeyPress
        Select Case e.KeyChar.ToString
            Case 0
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
            Case "-"
            Case vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        bGameTypeSabSpawnDelay = True
        txtGameModeSabSpawnDelay.BackColor = MyBackColourDataChange

    End Sub
    Private Sub txtGameModeSabSpawnDelay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGameModeSabSpawnDelay.TextChanged

    End Sub
    ''' <summary>
    ''' Same filter for the Domination spawn delay box. An accepted key sets bGameTypeDomSpawnDelay
    ''' and applies the changed-data colour.
    ''' </summary>
    Private Sub txtGameModeDomSpawnDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomSpawnDelay.KeyPress
        Select Case e.KeyChar.ToString
            Case 0
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
            Case "-"
            Case vbBack
            Case Else
                e.Handled = True
                Exit Sub
        End Select
        bGameTypeDomSpawnDelay = True
        txtGameModeDomSpawnDelay.BackColor = MyBackColourDataChange

    End Sub
    Private Sub txtGameModeDomSpawnDelay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGameModeDomSpawnDelay.TextChanged

    End Sub

End Class
