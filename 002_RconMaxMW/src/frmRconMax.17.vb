Imports System.Data.OleDb
Imports System.Threading
Imports System.Management

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form


#Region "MESSAGES"

    ''' <summary>
    ''' Edit mode is cleared so a message picked in the previous group is never replaced in this
    ''' one.
    ''' </summary>
    Private Sub lstMessagesGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMessagesGroups.SelectedIndexChanged

        'SET FLAG TO FALSE , THAT WAY THE ADD MESSAGE ROUTINE WILL ALWAYS ADD A NEW MESSAGE AND DONT EDIT ONE
        bMessageEditMode = False

        'LOAD THE GROUPS MESSAGES
        Call Get_Messages(lstMessagesGroups.SelectedItem)

    End Sub

    ''' <summary>
    ''' Blank names are ignored. Any reply other than "OK" from Save_New_Message_Group is shown as a
    ''' duplicate name. On success the new group is added at the end and selected.
    ''' </summary>
    Private Sub cmdMessageGroupAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessageGroupAdd.Click

        Dim strGroupName As String = ""
        Dim strReturn As String = ""

        'TRIM
        strGroupName = txtMessagesGroupNew.Text.Trim

        'CHECK
        If strGroupName = "" Then Exit Sub

        'SAVE NAME IN DB , RETURN MESSAGE
        strReturn = Save_New_Message_Group(strGroupName)

        'CHECK
        If strReturn = "OK" Then
            'GROUP ADDED
            lstMessagesGroups.Items.Add(strGroupName)
            'CLEAR THE BOX 
            txtMessagesGroupNew.Text = ""
            'SELECT ITEM
            lstMessagesGroups.SelectedIndex = lstMessagesGroups.Items.Count - 1
        Else
            'GROUP NOT ADDED
            MsgBox("Message group already exists.", MsgBoxStyle.Exclamation, "RconMax(MW)")
        End If

    End Sub

    ''' <summary>
    ''' The group list is reloaded after the delete rather than the item being removed locally.
    ''' </summary>
    Private Sub cmdMessageGroupDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessageGroupDelete.Click

        'DELETE
        Call Delete_Message_Group(lstMessagesGroups.SelectedItem)

        'REFRESH
        Call Get_Message_Groups()

    End Sub

    ''' <summary>
    ''' Moves the selected message one place up. Inserting at iSelectID - 1 pushes the original to
    ''' iSelectID + 1, which is why that index is removed. A,B,C with C selected becomes A,C,B,C,
    ''' then A,C,B.
    ''' </summary>
    Private Sub cmdMessageMoveUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessageMoveUP.Click

        Dim iSelectID As Integer
        Dim strMessageText As String = ""

        iSelectID = lstMessagesMessage.SelectedIndex

        If iSelectID < 0 Then
            Exit Sub
        End If

        'CHECK IF ALREADY FIRST ITEM
        If iSelectID = 0 Then Exit Sub

        'GET CURRENT MESSAGE
        strMessageText = lstMessagesMessage.SelectedItem
        'INSERT
        lstMessagesMessage.Items.Insert(iSelectID - 1, strMessageText)
        'REMOVE OLD
        lstMessagesMessage.Items.RemoveAt(iSelectID + 1)
        'SELECT
        lstMessagesMessage.SelectedIndex = iSelectID - 1

        'ENABLE
        cmdMessageSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Moves the selected message one place down. The copy is placed after the next item while the
    ''' original still sits at iSelectID, so the original is removed there. A,B,C,D with B selected
    ''' becomes A,B,C,B,D, then A,C,B,D, with selection 2.
    ''' </summary>
    Private Sub cmdMessageMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessageMoveDown.Click

        Dim iSelectID As Integer
        Dim iMesgCount As Integer
        Dim strMessageText As String = ""

        'GET COUNT
        iMesgCount = lstMessagesMessage.Items.Count

        'GET SELECTED ID
        iSelectID = lstMessagesMessage.SelectedIndex
        If iSelectID < 0 Then
            Exit Sub
        End If

        'CHECK IF ONLY ITEM
        If iMesgCount = 1 Then Exit Sub
        'CHECK IF ALREADY LAST ITEM
        If iSelectID = lstMessagesMessage.Items.Count - 1 Then Exit Sub

        'GET CURRENT MESSAGE
        strMessageText = lstMessagesMessage.SelectedItem

        'CHECK IF NEXT ITEM IS LAST
        If iSelectID + 1 = iMesgCount - 1 Then
            'ADD AT END
            lstMessagesMessage.Items.Add(strMessageText)
            ' When the next item is last, the copy is appended instead of inserted at iSelectID +
            ' 2.
            lstMessagesMessage.Items.RemoveAt(iSelectID)
            lstMessagesMessage.SelectedIndex = iSelectID + 1
        Else
            'INSERT
            lstMessagesMessage.Items.Insert(iSelectID + 2, strMessageText)
            lstMessagesMessage.Items.RemoveAt(iSelectID)
            lstMessagesMessage.SelectedIndex = iSelectID + 1
        End If

        'ENABLE
        cmdMessageSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Saving needs a selected group. The button stays disabled until the list changes again.
    ''' </summary>
    Private Sub cmdMessageSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessageSave.Click

        'CHECK IF SOMETHING IS SELECTED
        If lstMessagesGroups.SelectedIndex < 0 Then Exit Sub
        'DISABLE BUTTON
        cmdMessageSave.Enabled = False
        'SAVE
        Call Save_Messages()

    End Sub

    Private Sub cmdMessageDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessageDelete.Click

        ' With no message selected nothing is removed.
        If lstMessagesMessage.SelectedIndex < 0 Then Exit Sub
        'REMOVE MESSAGE
        lstMessagesMessage.Items.RemoveAt(lstMessagesMessage.SelectedIndex)
        'CHANGE
        cmdMessageSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Appends a new message, or in edit mode replaces the selected one by inserting the new text
    ''' at its index and removing the old. Because of the group check at the top, the later group
    ''' check always passes, so each add or edit is saved straight away and Save is left disabled.
    ''' </summary>
    Private Sub cmdMessageNewEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessageNewEdit.Click

        'CHECK IF group has been selected
        If lstMessagesGroups.SelectedIndex < 0 Then
            MsgBox("To add a message you must first add a message group.", MsgBoxStyle.Exclamation, "RconMax(MW)")
            Exit Sub
        End If

        'CHECK IF NEW BOX IS EMPTY
        If txtMessagesNewEdit.Text.Trim = "" Then Exit Sub

        'IF flag set to false we are adding a new message
        If bMessageEditMode = False Or lstMessagesMessage.SelectedIndex < 0 Then
            'ADD IT TO THE LIST
            lstMessagesMessage.Items.Add(txtMessagesNewEdit.Text.Trim)
            'CLEAR TEXT BOX
            txtMessagesNewEdit.Text = ""
            'ENABLE SAVE BUTTON
            cmdMessageSave.Enabled = True
        Else
            Dim iEdit As Integer = lstMessagesMessage.SelectedIndex
            'INSERT UPDATED MESSAGE
            lstMessagesMessage.Items.Insert(iEdit, txtMessagesNewEdit.Text.Trim)
            'REMOVE THE ORIGONAL MESSAGE, one place on after the insert (Mono's list box leaves the
            'selection at the old index, so it is not read again)
            lstMessagesMessage.Items.RemoveAt(iEdit + 1)
            'EMPTY BOX
            txtMessagesNewEdit.Text = ""
            'ENABLE SAVE BUTTON
            cmdMessageSave.Enabled = True
        End If
        'RESET TO FALSE
        bMessageEditMode = False

        'CHECK IF A GROUP IS SELECTED
        If lstMessagesGroups.SelectedIndex < 0 Then Exit Sub

        'DISABLE BUTTON
        cmdMessageSave.Enabled = False
        'SAVE MESSAGES
        Call Save_Messages()

    End Sub

    ''' <summary>
    ''' Edit mode makes the next Add/Edit replace the selected message. Selecting a group or
    ''' finishing an add or edit turns it off.
    ''' </summary>
    Private Sub lstMessagesMessage_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstMessagesMessage.MouseDoubleClick

        'SET EDIT FLAG TO TRUE
        bMessageEditMode = True

        'SET VALUE IN BOX
        txtMessagesNewEdit.Text = lstMessagesMessage.SelectedItem

    End Sub

    ''' <summary>
    ''' Puts the ^0 colour code at the caret. Any selected text is kept, since only SelectionStart
    ''' is read. The other colour buttons do the same with their own code.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageBlack.Click

        Dim iSelStart As Integer = 0
        Dim strSelected As String
        Dim strNewMessage As String = ""

        strSelected = "^0"

        'GET POSISTION IN SEND TEXT BOX
        iSelStart = txtMessagesNewEdit.SelectionStart

        'INSERT CODE INTO TEXT
        strNewMessage = Microsoft.VisualBasic.Left(txtMessagesNewEdit.Text, iSelStart)
        ' Left takes the iSelStart characters before the caret. Mid is 1-based, so iSelStart + 1
        ' is the first character after it. "Hello" with the caret at 2 and code ^1 gives
        ' "He^1llo".
        strNewMessage = strNewMessage + strSelected
        If iSelStart < txtMessagesNewEdit.Text.Length Then
            strNewMessage = strNewMessage + Mid(txtMessagesNewEdit.Text, iSelStart + 1)
        End If

        'SAVE NEW TEXT
        txtMessagesNewEdit.Text = strNewMessage
        'SET FOCUS
        txtMessagesNewEdit.Focus()
        'SET CURSOR POSISTION BEFORE NEW CHARATOR
        txtMessagesNewEdit.SelectionStart = iSelStart + 2
        ' The caret ends after the two-character code, at iSelStart + 2, so more text can be typed
        ' straight on. The example above leaves the caret at 4.
        txtMessagesNewEdit.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Same insertion as the black button, with code ^1.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageRed.Click

        Dim iSelStart As Integer = 0
        Dim strSelected As String
        Dim strNewMessage As String = ""

        strSelected = "^1"

        'GET POSISTION IN SEND TEXT BOX
        iSelStart = txtMessagesNewEdit.SelectionStart

        'INSERT CODE INTO TEXT
        strNewMessage = Microsoft.VisualBasic.Left(txtMessagesNewEdit.Text, iSelStart)
        strNewMessage = strNewMessage + strSelected
        If iSelStart < txtMessagesNewEdit.Text.Length Then
            strNewMessage = strNewMessage + Mid(txtMessagesNewEdit.Text, iSelStart + 1)
        End If

        'SAVE NEW TEXT
        txtMessagesNewEdit.Text = strNewMessage
        'SET FOCUS
        txtMessagesNewEdit.Focus()
        'SET CURSOR POSISTION BEFORE NEW CHARATOR
        txtMessagesNewEdit.SelectionStart = iSelStart + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Same insertion as the black button, with code ^2.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageGreen.Click

        Dim iSelStart As Integer = 0
        Dim strSelected As String
        Dim strNewMessage As String = ""

        strSelected = "^2"

        'GET POSISTION IN SEND TEXT BOX
        iSelStart = txtMessagesNewEdit.SelectionStart

        'INSERT CODE INTO TEXT
        strNewMessage = Microsoft.VisualBasic.Left(txtMessagesNewEdit.Text, iSelStart)
        strNewMessage = strNewMessage + strSelected
        If iSelStart < txtMessagesNewEdit.Text.Length Then
            strNewMessage = strNewMessage + Mid(txtMessagesNewEdit.Text, iSelStart + 1)
        End If

        'SAVE NEW TEXT
        txtMessagesNewEdit.Text = strNewMessage
        'SET FOCUS
        txtMessagesNewEdit.Focus()
        'SET CURSOR POSISTION BEFORE NEW CHARATOR
        txtMessagesNewEdit.SelectionStart = iSelStart + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Same insertion as the black button, with code ^3.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageYellow.Click

        Dim iSelStart As Integer = 0
        Dim strSelected As String
        Dim strNewMessage As String = ""

        strSelected = "^3"

        'GET POSISTION IN SEND TEXT BOX
        iSelStart = txtMessagesNewEdit.SelectionStart

        'INSERT CODE INTO TEXT
        strNewMessage = Microsoft.VisualBasic.Left(txtMessagesNewEdit.Text, iSelStart)
        strNewMessage = strNewMessage + strSelected
        If iSelStart < txtMessagesNewEdit.Text.Length Then
            strNewMessage = strNewMessage + Mid(txtMessagesNewEdit.Text, iSelStart + 1)
        End If

        'SAVE NEW TEXT
        txtMessagesNewEdit.Text = strNewMessage
        'SET FOCUS
        txtMessagesNewEdit.Focus()
        'SET CURSOR POSISTION BEFORE NEW CHARATOR
        txtMessagesNewEdit.SelectionStart = iSelStart + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Same insertion as the black button, with code ^4.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageBlue.Click

        Dim iSelStart As Integer = 0
        Dim strSelected As String
        Dim strNewMessage As String = ""

        strSelected = "^4"

        'GET POSISTION IN SEND TEXT BOX
        iSelStart = txtMessagesNewEdit.SelectionStart

        'INSERT CODE INTO TEXT
        strNewMessage = Microsoft.VisualBasic.Left(txtMessagesNewEdit.Text, iSelStart)
        strNewMessage = strNewMessage + strSelected
        If iSelStart < txtMessagesNewEdit.Text.Length Then
            strNewMessage = strNewMessage + Mid(txtMessagesNewEdit.Text, iSelStart + 1)
        End If

        'SAVE NEW TEXT
        txtMessagesNewEdit.Text = strNewMessage
        'SET FOCUS
        txtMessagesNewEdit.Focus()
        'SET CURSOR POSISTION BEFORE NEW CHARATOR
        txtMessagesNewEdit.SelectionStart = iSelStart + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Same insertion as the black button, with code ^5.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageCyan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageCyan.Click

        Dim iSelStart As Integer = 0
        Dim strSelected As String
        Dim strNewMessage As String = ""

        strSelected = "^5"

        'GET POSISTION IN SEND TEXT BOX
        iSelStart = txtMessagesNewEdit.SelectionStart

        'INSERT CODE INTO TEXT
        strNewMessage = Microsoft.VisualBasic.Left(txtMessagesNewEdit.Text, iSelStart)
        strNewMessage = strNewMessage + strSelected
        If iSelStart < txtMessagesNewEdit.Text.Length Then
            strNewMessage = strNewMessage + Mid(txtMessagesNewEdit.Text, iSelStart + 1)
        End If

        'SAVE NEW TEXT
        txtMessagesNewEdit.Text = strNewMessage
        'SET FOCUS
        txtMessagesNewEdit.Focus()
        'SET CURSOR POSISTION BEFORE NEW CHARATOR
        txtMessagesNewEdit.SelectionStart = iSelStart + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Same insertion as the black button, with code ^6.
    ''' </summary>
    Private Sub cmdMessagesAutoMessagePink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessagePink.Click

        Dim iSelStart As Integer = 0
        Dim strSelected As String
        Dim strNewMessage As String = ""

        strSelected = "^6"

        'GET POSISTION IN SEND TEXT BOX
        iSelStart = txtMessagesNewEdit.SelectionStart

        'INSERT CODE INTO TEXT
        strNewMessage = Microsoft.VisualBasic.Left(txtMessagesNewEdit.Text, iSelStart)
        strNewMessage = strNewMessage + strSelected
        If iSelStart < txtMessagesNewEdit.Text.Length Then
            strNewMessage = strNewMessage + Mid(txtMessagesNewEdit.Text, iSelStart + 1)
        End If

        'SAVE NEW TEXT
        txtMessagesNewEdit.Text = strNewMessage
        'SET FOCUS
        txtMessagesNewEdit.Focus()
        'SET CURSOR POSISTION BEFORE NEW CHARATOR
        txtMessagesNewEdit.SelectionStart = iSelStart + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Same insertion as the black button, with code ^7.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageWhite.Click

        Dim iSelStart As Integer = 0
        Dim strSelected As String
        Dim strNewMessage As String = ""

        strSelected = "^7"

        'GET POSISTION IN SEND TEXT BOX
        iSelStart = txtMessagesNewEdit.SelectionStart

        'INSERT CODE INTO TEXT
        strNewMessage = Microsoft.VisualBasic.Left(txtMessagesNewEdit.Text, iSelStart)
        strNewMessage = strNewMessage + strSelected
        If iSelStart < txtMessagesNewEdit.Text.Length Then
            strNewMessage = strNewMessage + Mid(txtMessagesNewEdit.Text, iSelStart + 1)
        End If

        'SAVE NEW TEXT
        txtMessagesNewEdit.Text = strNewMessage
        'SET FOCUS
        txtMessagesNewEdit.Focus()
        'SET CURSOR POSISTION BEFORE NEW CHARATOR
        txtMessagesNewEdit.SelectionStart = iSelStart + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Same insertion as the black button, with code ^8.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageGrey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageGrey.Click

        Dim iSelStart As Integer = 0
        Dim strSelected As String
        Dim strNewMessage As String = ""

        strSelected = "^8"

        'GET POSISTION IN SEND TEXT BOX
        iSelStart = txtMessagesNewEdit.SelectionStart

        'INSERT CODE INTO TEXT
        strNewMessage = Microsoft.VisualBasic.Left(txtMessagesNewEdit.Text, iSelStart)
        strNewMessage = strNewMessage + strSelected
        If iSelStart < txtMessagesNewEdit.Text.Length Then
            strNewMessage = strNewMessage + Mid(txtMessagesNewEdit.Text, iSelStart + 1)
        End If

        'SAVE NEW TEXT
        txtMessagesNewEdit.Text = strNewMessage
        'SET FOCUS
        txtMessagesNewEdit.Focus()
        'SET CURSOR POSISTION BEFORE NEW CHARATOR
        txtMessagesNewEdit.SelectionStart = iSelStart + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Same insertion as the black button, with code ^9.
    ''' </summary>
    Private Sub cmdMessagesAutoMessageOdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesAutoMessageOdd.Click

        Dim iSelStart As Integer = 0
        Dim strSelected As String
        Dim strNewMessage As String = ""

        strSelected = "^9"

        'GET POSISTION IN SEND TEXT BOX
        iSelStart = txtMessagesNewEdit.SelectionStart

        'INSERT CODE INTO TEXT
        strNewMessage = Microsoft.VisualBasic.Left(txtMessagesNewEdit.Text, iSelStart)
        strNewMessage = strNewMessage + strSelected
        If iSelStart < txtMessagesNewEdit.Text.Length Then
            strNewMessage = strNewMessage + Mid(txtMessagesNewEdit.Text, iSelStart + 1)
        End If

        'SAVE NEW TEXT
        txtMessagesNewEdit.Text = strNewMessage
        'SET FOCUS
        txtMessagesNewEdit.Focus()
        'SET CURSOR POSISTION BEFORE NEW CHARATOR
        txtMessagesNewEdit.SelectionStart = iSelStart + 2
        txtMessagesNewEdit.SelectionLength = 0

    End Sub

    Private Sub tbAutoMessage_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAutoMessage.Scroll

        Call Reg_Auto_Message_Set()

    End Sub

    ''' <summary>
    ''' Stores the setting first, then starts or stops the rotation. An empty message list unticks
    ''' the box, so the timer never starts with nothing to send.
    ''' </summary>
    Private Sub chkMessagesAutoSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMessagesAutoSend.CheckedChanged

        Call Reg_Auto_Message_Set()

        'CHECK IF ANY MSGS
        If lstMessagesMessage.Items.Count = 0 And chkMessagesAutoSend.Checked = True Then
            'CHECK
            chkMessagesAutoSend.Checked = False
        End If

        'SET STATE OF TIMER
        If chkMessagesAutoSend.Checked = True Then
            'DISABLE BUTTONS
            tbAutoMessage.Enabled = False
            ' While sending, group and message editing is locked, so the list and selection the
            ' timer walks cannot be changed by hand.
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
            ' The frequency box is in seconds, so "2.5" gives 2500 ms. Non-numeric text makes CDbl
            ' throw, and a result below 1 ms is rejected by Timer.Interval.
            tmrAutoMessage.Interval = CInt(CDbl(txtMessageAutoFrequency.Text) * 1000)
            tmrAutoMessage.Enabled = True
        Else
            'ENABLE BUTTONS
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
            tmrAutoMessage.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Sends the selected message, then selects the next one, wrapping from the last back to the
    ''' first. The selection is the only position kept between ticks.
    ''' </summary>
    Private Sub tmrAutoMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAutoMessage.Tick

        Dim iCurrentID, iTotalMsgs As Integer
        Dim strCommand As String = ""

        iCurrentID = 0
        iTotalMsgs = 0

        'GET NUMBER OF MSG IN LIST
        iTotalMsgs = lstMessagesMessage.Items.Count

        'GET CURRENT ID
        iCurrentID = lstMessagesMessage.SelectedIndex
        If iCurrentID < 0 Then
            iCurrentID = 0
            lstMessagesMessage.SelectedIndex = 0
        End If

        'CHECK IF ADMIN PREFIXS IS SET IN SETTINGS
        If chkSettingsUseAdminNameAsPrefix.Checked = True And txtSettingsAdminName.Text <> "" Then
            ' With the prefix on, the line reads "say <admin name>:- <message>".
            strCommand = "say " + txtSettingsAdminName.Text + ":- " & lstMessagesMessage.SelectedItem
        Else
            strCommand = "say " & lstMessagesMessage.SelectedItem
        End If

        'SEND MESSAGE
        Call Socket_Send_Message(strCommand)

        'SELECT NEXT MESSAGE ID
        If iCurrentID = iTotalMsgs - 1 Then
            'SET TO FIRST MSG
            lstMessagesMessage.SelectedIndex = 0
        Else
            'SET TO NEXT MSG
            lstMessagesMessage.SelectedIndex = iCurrentID + 1
        End If

    End Sub

#End Region


#Region "ADVERT"

    ''' <summary>
    ''' iUseAdvert 0, or any value other than 1 and 2, sends nothing.
    ''' </summary>
    Private Sub tmrAdvert_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAdvert.Tick

        Dim strMessageText As String = ""

        Select Case iUseAdvert
            Case 0 : Exit Sub
            Case 1 : Socket_Send_Message("say ^7 This server is using ^1RconMax(MW)")
            Case 2 : Socket_Send_Message("say ^7 This server is using ^1RconMax(MW)^7 from www.servertools.example")
        End Select

    End Sub

#End Region


#Region "SPONSOR"

    ''' <summary>
    ''' Opens the sponsor address in Internet Explorer by name rather than in the default browser.
    ''' </summary>
    Private Sub ssSponsor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ssSponsor1.Click

        'RUN URL
        Process.Start("IExplore.exe", sSponsor1WebAddress)

    End Sub

    Private Sub ssSponsor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ssSponsor2.Click

        'RUN URL
        Process.Start("IExplore.exe", sSponsor2WebAddress)

    End Sub

    Private Sub ssSponsor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ssSponsor3.Click

        'RUN URL
        Process.Start("IExplore.exe", sSponsor3WebAddress)

    End Sub

    ''' <summary>
    ''' Each time the box is ticked a new file name is made, stamped to the second with
    ''' yyyyMMddHHmmss, so each run of logging gets its own file. sMyDocMaxFolder is joined without
    ''' a separator, so it must end in one. The first-time flag makes the output routine open the
    ''' file on its first write.
    ''' </summary>
    Private Sub chkSystemOutPutToFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSystemOutPutToFile.CheckedChanged

        'CHECK
        If chkSystemOutPutToFile.Checked = True Then
            'FOR SPEED, SET THE A FLAG IN THE MECHANISM UPDATE TO INDICATE ITS THE FIRST TIME CALLED
            'THAT WAY WHEN FIRST CALLED THE FILE IS OPENED AND WRITTEN TO, IF THE FILE IS ALREADY OPEN
            'THE UPDATE WILL JUST WRITE TO IT VIA THE WRITE LINE
            bAdminOutputToFileFirstTime = True

            'SET FLAG TO ALLOW MECH TO WRITE ITS OUTPUT TO FILE
            bAdminOutputToFile = True
            'CREATE FILE NAME AND PATH
            sAdminOutputFileName = sMyDocMaxFolder + "RconMax(MW)_log_" + Format(Now, "yyyyMMddHHmmss") + ".txt"
        Else
            'SET FLAG TO FALSE
            bAdminOutputToFile = False
        End If

    End Sub

#End Region


    ''' <summary>
    ''' Builds 10, 20 or 30 "gametype X map Y" lines from random picks. The same map and game type
    ''' can come up more than once. Needs at least one map in lstMaps whose code is not "xx",
    ''' otherwise the retry loop never ends.
    ''' </summary>
    Private Sub cmdMapsLuckDip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapsLuckDip.Click

        Dim iMapListMapCount As Integer = 0
        Dim strRandomGameType As String = ""
        Dim strMapCode As String = ""
        Dim iBracOpen As Integer = 0
        Dim iLoopCount As Integer = 0
        Dim iNoOfMaps As Integer = 0
        Dim iMapListID As Integer = 0
        Dim iRandomGame As Integer = 0


        'CHECK IF ATLEAST 1 GAME TYPE IS SELECTED
        If chkMapsLuckDipWar.Checked = False And chkMapsLuckyDipDomination.Checked = False And chkMapsLuckyDipFreeForAll.Checked = False And chkMapsLuckyDipHeadQuaters.Checked = False And chkMapsLuckyDipSabotage.Checked = False And chkMapsLuckyDipSearchAndDestroy.Checked = False Then
            MsgBox("You need to select at lease 1 game type.", MsgBoxStyle.Information, "RconMax(MW)")
            Exit Sub
        End If

        'CLEAR THE MAPROTATION TEXT BOX
        txtMapRotation.Text = ""

        'GET THE NO. OF MAPS IN THE LIST TO MAKE THE RANDOM SELECTON
        iMapListMapCount = lstMaps.Items.Count

        'GET NO OF SELECTED MAPS
        If rbMapsLuckyDip10.Checked = True Then
            iNoOfMaps = 10
        ElseIf rbMapsLuckyDip20.Checked = True Then
            iNoOfMaps = 20
        Else
            iNoOfMaps = 30
        End If

        'LOOP
        For iLoopCount = 1 To iNoOfMaps

' A rejected pick jumps back here without advancing iLoopCount, so every requested line is filled
' with an accepted game type and map.
skip_map:
            'PICK GAMETYPE ID
            iRandomGame = Int((6 * Rnd()) + 1)
            'PICK DAIL LIST MAP ID
            iMapListID = Int((iMapListMapCount * Rnd()) + 1)

            'SELECT GAMETYPE
            Select Case iRandomGame
                Case 1 : If chkMapsLuckyDipSabotage.Checked = False Then GoTo skip_map
                    strRandomGameType = "sab"
                Case 2 : If chkMapsLuckyDipDomination.Checked = False Then GoTo skip_map
                    strRandomGameType = "dom"
                Case 3 : If chkMapsLuckyDipHeadQuaters.Checked = False Then GoTo skip_map
                    strRandomGameType = "koth"
                Case 4 : If chkMapsLuckyDipSearchAndDestroy.Checked = False Then GoTo skip_map
                    strRandomGameType = "sd"
                Case 5 : If chkMapsLuckyDipFreeForAll.Checked = False Then GoTo skip_map
                    strRandomGameType = "dm"
                Case 6 : If chkMapsLuckDipWar.Checked = False Then GoTo skip_map
                    strRandomGameType = "war"
            End Select

            'SELECT MAP FROM LIST
            lstMaps.SelectedIndex = iMapListID - 1
            'GET MAP NAME
            strMapCode = lstMaps.SelectedItem
            'EXTRACT
            iBracOpen = InStr(strMapCode, "(") + 1
            'REMOVE FINAL BROACKET
            strMapCode = Microsoft.VisualBasic.Left(strMapCode, strMapCode.Length - 1)
            strMapCode = Mid(strMapCode, iBracOpen)

            'CHECK TO SEE IF ITEM IS XX
            If strMapCode = "xx" Then GoTo skip_map

            'ADD MAP TO TEXT BOX
            If txtMapRotation.Text.Trim <> "" Then
                ' A line break goes only between entries, so the box has no leading or trailing
                ' blank line.
                txtMapRotation.Text += ChrW(13) & ChrW(10)
            End If
            txtMapRotation.Text = txtMapRotation.Text + "gametype " + strRandomGameType + " map " + strMapCode

        Next iLoopCount

    End Sub

    Private Sub cmdSettingsUpdateCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettingsUpdateCheck.Click

        Call Updates_Check()

    End Sub

    Private Sub chkPlayerAutoKickHighPing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerAutoKickHighPing.CheckedChanged

        If chkPlayerAutoKickHighPing.Checked = True Then
            bPlayerAvgPingFirstRun = True
        Else
            bPlayerAvgPingFirstRun = False
        End If

    End Sub

    Private Sub cmdSetPlayerMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetPlayerMessages.Click
        'SHOW SET PLAYER JOIN MESSAGE
        My.Forms.frmSetMessages.Show(Me.Parent)
    End Sub

#Region "GAMETYPE AND MAP SETTINGS"

    ''' <summary>
    ''' Only digits, minus and backspace get through, and any other key is swallowed by e.Handled.
    ''' Each accepted key marks the spawn delay as changed in Dc and colours the box.
    ''' </summary>
    Private Sub txtGameModeSdSpawnDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdSpawnDelay.KeyPress

        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                Dc.GameTypeSdSpawnDelay = True : txtGameModeSdSpawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Same filter without the minus sign, so the number of lives cannot be typed as negative.
    ''' </summary>
    Private Sub txtGameModeSdNumberLives_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSdNumberLives.KeyPress

        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                Dc.GameTypeSdNumberLives = True : txtGameModeSdNumberLives.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Same filter as the search and destroy spawn delay, with the minus sign allowed.
    ''' </summary>
    Private Sub txtGameModeSabSpawnDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabSpawnDelay.KeyPress

        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack
                Dc.GameTypeSabSpawnDelay = True : txtGameModeSabSpawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select

    End Sub

#End Region

End Class
