' Handles the main form's message, map-rotation and settings controls, turning clicks into text
' edits, list changes and server commands sent through Socket_Send_Message. Quick messages go out
' once, prefixed with "say ". The message list of the selected group is edited in place, and
' tmrAutoMessage cycles through it while the auto-send box is ticked. The Enabled state of
' cmdMessageSave doubles as an unsaved-changes flag: each list edit turns it on and saving turns
' it off. bMessageEditMode is shared by the double-click, group-selection and add/edit handlers,
' and decides whether the edit box adds a new entry or replaces the selected one.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the quick message to the server as a "say" command. Only the emptiness check trims the
    ''' text, so leading and trailing spaces are sent exactly as typed.
    ''' </summary>
    Private Sub cmdMessagesQuickmessageSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickmessageSend.Click
        'quick message send
        If txtMessagesQuickMessage.Text.Trim = "" Then
            Exit Sub
        End If
        'send
        Call Socket_Send_Message("say " & txtMessagesQuickMessage.Text)
    End Sub

    Private Sub tpMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpMessages.Click

    End Sub

    ''' <summary>
    ''' Splices the code "^3" into the quick message at the caret. For "hello" with the caret at 2,
    ''' Left gives "he", the code is added, and Mid from position 3 adds "llo", giving "he^3llo".
    ''' </summary>
    Private Sub cmdMessagesQuickMessageYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageYellow.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^3"
        ' SelectionStart is zero-based while Mid is one-based, which is why the tail is read from
        ' iPos + 1 rather than iPos.
        iPos = txtMessagesQuickMessage.SelectionStart()
        sTemp = Strings.Left(txtMessagesQuickMessage.Text, iPos)
        sTemp = sTemp + sColor

        ' When the caret is at the end of the text there is no tail to copy, so the result simply
        ' ends with the code.
        If iPos < txtMessagesQuickMessage.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesQuickMessage.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesQuickMessage.Text = sTemp
        ' Focus returns to the box and the caret is placed just after the inserted code, two
        ' characters past its old place (position 4 in the example), so typing or further codes
        ' continue from there.
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = iPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice as the handler above, inserting "^0" into the quick message box and
    ''' leaving the caret after it.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageBlack.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^0"
        iPos = txtMessagesQuickMessage.SelectionStart()
        sTemp = Strings.Left(txtMessagesQuickMessage.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesQuickMessage.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesQuickMessage.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesQuickMessage.Text = sTemp
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = iPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice, inserting "^1" into the quick message box.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageRed.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^1"
        iPos = txtMessagesQuickMessage.SelectionStart()
        sTemp = Strings.Left(txtMessagesQuickMessage.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesQuickMessage.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesQuickMessage.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesQuickMessage.Text = sTemp
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = iPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice, inserting "^2" into the quick message box.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageGreen.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^2"
        iPos = txtMessagesQuickMessage.SelectionStart()
        sTemp = Strings.Left(txtMessagesQuickMessage.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesQuickMessage.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesQuickMessage.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesQuickMessage.Text = sTemp
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = iPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice, inserting "^4" into the quick message box.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageBlue.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^4"
        iPos = txtMessagesQuickMessage.SelectionStart()
        sTemp = Strings.Left(txtMessagesQuickMessage.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesQuickMessage.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesQuickMessage.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesQuickMessage.Text = sTemp
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = iPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice, inserting "^5" into the quick message box.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageCyan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageCyan.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^5"
        iPos = txtMessagesQuickMessage.SelectionStart()
        sTemp = Strings.Left(txtMessagesQuickMessage.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesQuickMessage.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesQuickMessage.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesQuickMessage.Text = sTemp
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = iPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice, inserting "^6" into the quick message box.
    ''' </summary>
    Private Sub cmdMessagesQuickMessagePink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagePink.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^6"
        iPos = txtMessagesQuickMessage.SelectionStart()
        sTemp = Strings.Left(txtMessagesQuickMessage.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesQuickMessage.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesQuickMessage.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesQuickMessage.Text = sTemp
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = iPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice, inserting "^7" into the quick message box.
    ''' </summary>
    Private Sub cmdMessagesQuickMessagWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagWhite.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^7"
        iPos = txtMessagesQuickMessage.SelectionStart()
        sTemp = Strings.Left(txtMessagesQuickMessage.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesQuickMessage.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesQuickMessage.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesQuickMessage.Text = sTemp
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = iPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice, inserting "^8" into the quick message box.
    ''' </summary>
    Private Sub cmdMessagesQuickMessagGrey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagGrey.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^8"
        iPos = txtMessagesQuickMessage.SelectionStart()
        sTemp = Strings.Left(txtMessagesQuickMessage.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesQuickMessage.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesQuickMessage.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesQuickMessage.Text = sTemp
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = iPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice, inserting "^9" into the quick message box.
    ''' </summary>
    Private Sub cmdMessagesQuickMessagOdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagOdd.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^9"
        iPos = txtMessagesQuickMessage.SelectionStart()
        sTemp = Strings.Left(txtMessagesQuickMessage.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesQuickMessage.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesQuickMessage.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesQuickMessage.Text = sTemp
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = iPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Empties the quick message box without sending anything to the server.
    ''' </summary>
    Private Sub cmdMessagesQuickmessageClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickmessageClear.Click
        txtMessagesQuickMessage.Text = ""
    End Sub

    ''' <summary>
    ''' Picking a group drops any pending edit begun on a message of the previous group, then
    ''' reloads the message list for the chosen group through Get_Messages.
    ''' </summary>
    Private Sub lstMessagesGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'list box messages groups
        bMessageEditMode = False
        Call Get_Messages(lstMessagesGroups.SelectedItem)
    End Sub

    ''' <summary>
    ''' Adds a message group named by the trimmed text box. Save_New_Message_Group returns a value
    ''' that counts as success only when it reads "OK", and any other result is reported to the user
    ''' as a duplicate name.
    ''' </summary>
    Private Sub cmdMessageGroupAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessageGroupAdd.Click
        Dim sGroupName As String
        Dim sResult As String = ""

        sGroupName = ""
        sGroupName = txtMessagesGroupNew.Text.Trim
        ' A blank or all-space name is ignored silently.
        If sGroupName = "" Then
            Exit Sub
        End If

        'attempt to save group
        sResult = CType(Save_New_Message_Group(sGroupName), String)
        If sResult = "OK" Then
            lstMessagesGroups.Items.Add(sGroupName)
            txtMessagesGroupNew.Text = ""
            ' The new group was appended at the end of the list, so selecting the last index
            ' highlights it.
            lstMessagesGroups.SelectedIndex = lstMessagesGroups.Items.Count - 1
        Else
            MsgBox("Message group already exists.", MsgBoxStyle.Exclamation, "RconMax(MW)")
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected group through Delete_Message_Group and then rebuilds the group list
    ''' with Get_Message_Groups, so the list box shows what the store holds afterwards.
    ''' </summary>
    Private Sub cmdMessageGroupDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'delete message group
        Call Delete_Message_Group(lstMessagesGroups.SelectedItem)
        'refresh list box
        Call Get_Message_Groups()
    End Sub

    ''' <summary>
    ''' Swaps the selected message with the one above it. For [A, B, C] with C selected at 2,
    ''' inserting C at 1 gives [A, C, B, C]; removing index 3 drops the old copy, leaving [A, C, B]
    ''' with the selection on 1.
    ''' </summary>
    Private Sub cmdMessageMoveUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nPosA As Integer
        Dim sTemp As String = ""

        nPosA = lstMessagesMessage.SelectedIndex
        ' Index 0 is already at the top and -1 means nothing is selected; in both cases the list
        ' is left alone.
        If nPosA <= 0 Then
            Exit Sub
        End If
        'modify listbox
        sTemp = CType(lstMessagesMessage.SelectedItem, String)
        lstMessagesMessage.Items.Insert(nPosA - 1, sTemp)
        lstMessagesMessage.Items.RemoveAt(nPosA + 1)
        lstMessagesMessage.SelectedIndex = nPosA - 1
        ' Marks the list as changed so that it can be saved.
        cmdMessageSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Swaps the selected message with the one below it by placing a copy two slots down and then
    ''' removing the original.
    ''' </summary>
    Private Sub cmdMessageMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nPosA As Integer
        Dim nListCount As Integer
        Dim sTemp As String = ""

        nListCount = lstMessagesMessage.Items.Count
        nPosA = lstMessagesMessage.SelectedIndex
        'check it is not the last one
        If nListCount = 1 Then Exit Sub
        If nPosA = lstMessagesMessage.Items.Count - 1 Then Exit Sub
        If nPosA < 0 Then Exit Sub
        'modify listbox
        sTemp = CType(lstMessagesMessage.SelectedItem, String)
        ' When the selected item is second to last, the copy is appended instead of inserted. For
        ' [A, B, C, D] with C at 2, Add gives [A, B, C, D, C]; removing index 2 leaves [A, B, D,
        ' C] with the selection on 3.
        If nPosA + 1 = nListCount - 1 Then
            lstMessagesMessage.Items.Add(sTemp)
            lstMessagesMessage.Items.RemoveAt(nPosA)
            lstMessagesMessage.SelectedIndex = nPosA + 1
        Else
            ' In the general case, for [A, B, C, D] with B at 1, inserting at 3 gives [A, B, C, B,
            ' D]. Removing index 1 leaves [A, C, B, D] and the selection moves to 2.
            lstMessagesMessage.Items.Insert(nPosA + 2, sTemp)
            lstMessagesMessage.Items.RemoveAt(nPosA)
            lstMessagesMessage.SelectedIndex = nPosA + 1
        End If
        cmdMessageSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the message list for the selected group through Save_Messages. With no group selected
    ''' there is nothing to save to, so the button stays on.
    ''' </summary>
    Private Sub cmdMessageSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'save message
        If lstMessagesGroups.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' Turning the button off before saving clears the unsaved-changes state that the move,
        ' delete and add/edit handlers set.
        cmdMessageSave.Enabled = False
        Call Save_Messages()
    End Sub

    ''' <summary>
    ''' Removes the selected message from the list box only; the change is not stored until Save is
    ''' clicked.
    ''' </summary>
    Private Sub cmdMessageDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lstMessagesMessage.SelectedIndex < 0 Then
            Exit Sub
        End If
        lstMessagesMessage.Items.RemoveAt(lstMessagesMessage.SelectedIndex)
        cmdMessageSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Adds the edit box text as a new message. When a message was double-clicked for editing and
    ''' is still selected, it replaces that message instead.
    ''' </summary>
    Private Sub cmdMessageNewEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessageNewEdit.Click
        'new or edited message
        If txtMessagesNewEdit.Text.Trim = "" Then
            Exit Sub
        End If
        'iF NOT IN EDIT MODE
        If bMessageEditMode = False OrElse lstMessagesMessage.SelectedIndex < 0 Then
            'put item in current position of list box
            lstMessagesMessage.Items.Add(txtMessagesNewEdit.Text.Trim)
            txtMessagesNewEdit.Text = ""
            cmdMessageSave.Enabled = True
        Else
            'put item in current position and remove old one
            lstMessagesMessage.Items.Insert(lstMessagesMessage.SelectedIndex, txtMessagesNewEdit.Text.Trim)
            lstMessagesMessage.Items.RemoveAt(lstMessagesMessage.SelectedIndex)
            txtMessagesNewEdit.Text = ""
            cmdMessageSave.Enabled = True
        End If
        ' Each add or replace ends edit mode, so the next click adds a new entry unless a message
        ' is double-clicked again.
        bMessageEditMode = False
    End Sub

    ''' <summary>
    ''' Double-clicking a message copies its text into the edit box and switches on edit mode, so
    ''' the next add/edit click replaces that message.
    ''' </summary>
    Private Sub lstMessagesMessage_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bMessageEditMode = True
        txtMessagesNewEdit.Text = CType(lstMessagesMessage.SelectedItem, String)
    End Sub

    ''' <summary>
    ''' Same caret splice as the quick message buttons, applied to the message edit box: inserts
    ''' "^0" at the caret and leaves the caret after it.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageBlack.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^0"
        iPos = txtMessagesNewEdit.SelectionStart()
        sTemp = Strings.Left(txtMessagesNewEdit.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesNewEdit.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesNewEdit.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesNewEdit.Text = sTemp
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iPos + 2
        txtMessagesNewEdit.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice on the message edit box, inserting "^1".
    ''' </summary>
    Private Sub cmdMessagesAutoMessageRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageRed.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^1"
        iPos = txtMessagesNewEdit.SelectionStart()
        sTemp = Strings.Left(txtMessagesNewEdit.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesNewEdit.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesNewEdit.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesNewEdit.Text = sTemp
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iPos + 2
        txtMessagesNewEdit.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice on the message edit box, inserting "^2".
    ''' </summary>
    Private Sub cmdMessagesAutoMessageGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageGreen.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^2"
        iPos = txtMessagesNewEdit.SelectionStart()
        sTemp = Strings.Left(txtMessagesNewEdit.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesNewEdit.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesNewEdit.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesNewEdit.Text = sTemp
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iPos + 2
        txtMessagesNewEdit.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice on the message edit box, inserting "^3".
    ''' </summary>
    Private Sub cmdMessagesAutoMessageYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageYellow.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^3"
        iPos = txtMessagesNewEdit.SelectionStart()
        sTemp = Strings.Left(txtMessagesNewEdit.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesNewEdit.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesNewEdit.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesNewEdit.Text = sTemp
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iPos + 2
        txtMessagesNewEdit.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice on the message edit box, inserting "^4".
    ''' </summary>
    Private Sub cmdMessagesAutoMessageBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageBlue.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^4"
        iPos = txtMessagesNewEdit.SelectionStart()
        sTemp = Strings.Left(txtMessagesNewEdit.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesNewEdit.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesNewEdit.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesNewEdit.Text = sTemp
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iPos + 2
        txtMessagesNewEdit.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice on the message edit box, inserting "^5".
    ''' </summary>
    Private Sub cmdMessagesAutoMessageCyan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageCyan.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^5"
        iPos = txtMessagesNewEdit.SelectionStart()
        sTemp = Strings.Left(txtMessagesNewEdit.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesNewEdit.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesNewEdit.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesNewEdit.Text = sTemp
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iPos + 2
        txtMessagesNewEdit.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice on the message edit box, inserting "^6".
    ''' </summary>
    Private Sub cmdMessagesAutoMessagePink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessagePink.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^6"
        iPos = txtMessagesNewEdit.SelectionStart()
        sTemp = Strings.Left(txtMessagesNewEdit.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesNewEdit.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesNewEdit.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesNewEdit.Text = sTemp
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iPos + 2
        txtMessagesNewEdit.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice on the message edit box, inserting "^7".
    ''' </summary>
    Private Sub cmdMessagesAutoMessageWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageWhite.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^7"
        iPos = txtMessagesNewEdit.SelectionStart()
        sTemp = Strings.Left(txtMessagesNewEdit.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesNewEdit.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesNewEdit.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesNewEdit.Text = sTemp
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iPos + 2
        txtMessagesNewEdit.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice on the message edit box, inserting "^8".
    ''' </summary>
    Private Sub cmdMessagesAutoMessageGrey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageGrey.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^8"
        iPos = txtMessagesNewEdit.SelectionStart()
        sTemp = Strings.Left(txtMessagesNewEdit.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesNewEdit.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesNewEdit.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesNewEdit.Text = sTemp
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iPos + 2
        txtMessagesNewEdit.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same caret splice on the message edit box, inserting "^9".
    ''' </summary>
    Private Sub cmdMessagesAutoMessageOdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageOdd.Click
        Dim iPos As Integer = 0
        Dim sColor As String
        Dim sTemp As String = ""

        sColor = "^9"
        iPos = txtMessagesNewEdit.SelectionStart()
        sTemp = Strings.Left(txtMessagesNewEdit.Text, iPos)
        sTemp = sTemp + sColor

        If iPos < txtMessagesNewEdit.Text.Length Then
            sTemp = sTemp + Mid$(txtMessagesNewEdit.Text, iPos + 1)
        End If
        'modify text box
        txtMessagesNewEdit.Text = sTemp
        txtMessagesNewEdit.Focus()
        txtMessagesNewEdit.SelectionStart = iPos + 2
        txtMessagesNewEdit.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Copies the track bar value into the frequency text box. The auto-send handler reads its
    ''' interval in seconds from that box, not from the track bar.
    ''' </summary>
    Private Sub tbAutoMessage_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtMessageAutoFrequency.Text = tbAutoMessage.Value
    End Sub

    ''' <summary>
    ''' Turns automatic sending of the current message list on or off. While the timer runs, it
    ''' locks every control that could change the list, the group, the colour codes or the interval.
    ''' The frequency text is taken as seconds and implicitly converted to the timer's milliseconds,
    ''' so "30" gives an interval of 30000.
    ''' </summary>
    Private Sub chkMessagesAutoSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'turns autosend on or off

        'just a check
        If lstMessagesMessage.Items.Count = 0 And chkMessagesAutoSend.Checked = True Then
            chkMessagesAutoSend.Checked = False
        End If

        'if checked
        If chkMessagesAutoSend.Checked = True Then
            'stop buttons being clicks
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
            'set interval
            tmrAutoMessage.Interval = (txtMessageAutoFrequency.Text * 1000)
            'turn him on
            tmrAutoMessage.Enabled = True
        Else
            'allow buttons to be clicked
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
            'turn him off
            tmrAutoMessage.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' On each tick, sends the selected message as a "say" command and moves the selection one step
    ''' down. The selection therefore always marks the next message to go out.
    ''' </summary>
    Private Sub tmrAutoMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sTemp As String = ""
        Dim nPos As Integer = 0
        Dim nLimit As Integer = 0
        nPos = 0
        nLimit = 0

        'get count
        nLimit = lstMessagesMessage.Items.Count
        nPos = lstMessagesMessage.SelectedIndex
        ' With nothing selected, the cycle starts at the first message, and that message is
        ' selected so the step below has a position to advance from.
        If nPos < 0 Then
            nPos = 0
            lstMessagesMessage.SelectedIndex = 0
        End If

        sTemp = "say " & lstMessagesMessage.SelectedItem

        'send message
        Socket_Send_Message(sTemp)

        'increase list box position
        If nPos = nLimit - 1 Then
            'point back to start
            lstMessagesMessage.SelectedIndex = 0
        Else
            ' Past the last message the selection wraps around; with three messages the selection
            ' runs 0, 1, 2 and then back to 0.
            lstMessagesMessage.SelectedIndex = nPos + 1
        End If

    End Sub

    ''' <summary>
    ''' Sends a fixed advertising line to the server on each tick, chosen by iUseAdvert. 0 sends
    ''' nothing, 1 sends the short line and 2 the longer line with a web address. Any other value
    ''' also sends nothing, since there is no Case Else.
    ''' </summary>
    Private Sub tmrAdvert_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAdvert.Tick
        Dim sMsg As String = ""

        Select Case iUseAdvert
            Case 0
                Exit Sub
            Case 1
                Call modSocket.Socket_Send_Message("say ^7 This server is using ^1RconMAX(MW)")
            Case 2
                Call modSocket.Socket_Send_Message("say ^7 This server is using ^1RconMAX(MW)^7 from www.toolsite.example")
        End Select
    End Sub

    ''' <summary>
    ''' Starts a browser executable with sSponsor1WebAddress as its argument, so the first sponsor's
    ''' address opens in a new window.
    ''' </summary>
    Private Sub ssSponsor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("IExplore.exe", sSponsor1WebAddress)
    End Sub

    ''' <summary>
    ''' Same as the handler above, for the address in sSponsor2WebAddress.
    ''' </summary>
    Private Sub ssSponsor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("IExplore.exe", sSponsor2WebAddress)
    End Sub

    ''' <summary>
    ''' Same as the handler above, for the address in sSponsor3WebAddress.
    ''' </summary>
    Private Sub ssSponsor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("IExplore.exe", sSponsor3WebAddress)
    End Sub

    ''' <summary>
    ''' Ticking the box turns on copying of admin output to a file and picks a new file name stamped
    ''' to the second, so each tick starts a fresh log. Unticking only clears the flag and keeps the
    ''' last name.
    ''' </summary>
    Private Sub chkSystemOutPutToFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkSystemOutPutToFile.Checked = True Then
            bAdminOutputToFile = True
            ' sMyDocMaxFolder is joined without a separator, so it must already end with one for
            ' the file to land inside that folder.
            sAdminOutputFileName = sMyDocMaxFolder & "RconMax(MW)_log_" & Format(Now(), "yyyyMMddHHmmss") & ".txt"
        Else
            bAdminOutputToFile = False
        End If
    End Sub

    ''' <summary>
    ''' Builds a random map rotation of 10, 20 or 30 entries. Each entry pairs a ticked game type
    ''' with a map drawn from lstMaps, and the pairs are written as "gametype X map Y" into
    ''' txtMapRotation, replacing its old text.
    ''' </summary>
    Private Sub cmdMapsLuckDip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nGameModeRnd As Integer = 0
        Dim sGameModeText As String = ""
        Dim iMapRnd As Integer = 0
        Dim sMapName As String = ""
        Dim i As Integer = 0
        Dim iMapDipCount As Integer = 0
        Dim iListCount As Integer = 0
        Dim iPos As Integer = 0

        'Check they havea atleast 1 game type selected
        If chkMapsLuckDipWar.Checked = False _
        And chkMapsLuckyDipDomination.Checked = False _
        And chkMapsLuckyDipFreeForAll.Checked = False _
        And chkMapsLuckyDipHeadQuaters.Checked = False _
        And chkMapsLuckyDipSabotage.Checked = False _
        And chkMapsLuckyDipSearchAndDestroy.Checked = False Then
            ' With no type ticked, the redraw loop below could never accept a draw, so the user is
            ' told and nothing changes.
            MsgBox("You need to select at lease 1 game type.", MsgBoxStyle.Information, "RconMax(MW)")
            Exit Sub
        End If

        'clear the maprotation box
        txtMapRotation.Text = ""
        iListCount = lstMaps.Items.Count
        'check how many maps to get
        If rbMapsLuckyDip10.Checked = True Then
            iMapDipCount = 10
        ElseIf rbMapsLuckyDip20.Checked = True Then
            iMapDipCount = 20
        Else
            ' Any state other than the 10 or 20 option gives 30 maps.
            iMapDipCount = 30
        End If

        'loop to get the requiered amout of maps
        For i = 1 To iMapDipCount
' Rnd returns values in [0, 1), so the first draw gives a game type from 1 to 6 and the second a
' map number from 1 to the list count. A draw whose game type is not ticked jumps back here and
' redraws both numbers, so the loop counter only advances on accepted pairs.
reloop:
            'get random game type number
            nGameModeRnd = Int(6 * Rnd() + 1)
            'get random map number
            iMapRnd = Int(iListCount * Rnd() + 1)

            'check game mode allowed and if so set value
            Select Case nGameModeRnd
                ' Each number picks the game type code written into the rotation. Maps and types
                ' can repeat, because every pass draws independently of the previous ones.
                Case 1  'sabotage
                    If chkMapsLuckyDipSabotage.Checked = False Then GoTo reloop
                    sGameModeText = "sab"
                Case 2 'domination
                    If chkMapsLuckyDipDomination.Checked = False Then GoTo reloop
                    sGameModeText = "dom"
                Case 3 'koth
                    If chkMapsLuckyDipHeadQuaters.Checked = False Then GoTo reloop
                    sGameModeText = "koth"
                Case 4 'search amd destroy
                    If chkMapsLuckyDipSearchAndDestroy.Checked = False Then GoTo reloop
                    sGameModeText = "sd"
                Case 5  'free for al
                    If chkMapsLuckyDipFreeForAll.Checked = False Then GoTo reloop
                    sGameModeText = "dm"
                Case 6
                    If chkMapsLuckDipWar.Checked = False Then GoTo reloop
                    sGameModeText = "war"

            End Select
            'select item in listbox and get map code from display text
            lstMaps.SelectedIndex = iMapRnd - 1
            sMapName = lstMaps.SelectedItem
            ' The map code is read from between the brackets of the display text. For "Alpha
            ' (mp_alpha)" the bracket is at position 7, so iPos is 8; dropping the last character
            ' removes ")" and Mid from 8 leaves "mp_alpha".
            iPos = InStr(sMapName, "(") + 1
            sMapName = Strings.Left(sMapName, sMapName.Length - 1)
            ' Each pair is appended after the existing text with a leading space, so the finished
            ' rotation starts with a space, as in " gametype sab map mp_alpha gametype dom map
            ' ...".
            sMapName = Mid$(sMapName, iPos)
            'update map rotation
            txtMapRotation.Text = txtMapRotation.Text & " gametype " & sGameModeText & " map " & sMapName

        Next
    End Sub

    ''' <summary>
    ''' Hands the update check to Updates_Check.
    ''' </summary>
    Private Sub cmdSettingsUpdateCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettingsUpdateCheck.Click
        Call Updates_Check()
    End Sub

    ''' <summary>
    ''' Keeps bPlayerAvgPingFirstRun equal to the checkbox. Ticking it flags a first run for the
    ''' ping averaging, and unticking clears that flag.
    ''' </summary>
    Private Sub chkPlayerAutoKickHighPing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerAutoKickHighPing.CheckedChanged
        'turns auto kick high ping off and on
        'doing it this way just incase folk want to add other functionality here
        If chkPlayerAutoKickHighPing.Checked = True Then
            bPlayerAvgPingFirstRun = True
        Else
            bPlayerAvgPingFirstRun = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the default instance of frmSetMessages modelessly, passing this form's Parent as its
    ''' owner.
    ''' </summary>
    Private Sub cmdSetPlayerMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetPlayerMessages.Click
        'show set messages form
        My.Forms.frmSetMessages.Show(Me.Parent)
    End Sub

    Private Sub txtGameModeSabTimeLimit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGameModeSabTimeLimit.TextChanged

    End Sub

    Private Sub txtGameModeKothSpawnTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGameModeKothSpawnTime.TextChanged

    End Sub

    Private Sub txtGameModeSdDefuseTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGameModeSdDefuseTime.TextChanged

    End Sub


End Class
