''' <summary>
''' Lets the user edit eight player-message buttons, each with a short caption and a longer message.
''' The values live in modGlobal.sPlayerMsg: row n-1 is button n, column 0 is the caption and column
''' 1 is the message. On load the boxes are filled from that array after
''' modDatabase.Get_Player_Message runs, and the change tracking is then reset, because filling the
''' boxes fires their TextChanged handlers. Each handler marks its pair as changed, highlights the
''' box and enables Save, and Close uses the enabled state of Save to decide whether to warn. Saving
''' copies the changed pairs back with apostrophes removed, calls modDatabase.Save_Player_Message
''' and modGlobal.Set_Up_Player_Messages, and resets the tracking.
''' </summary>
Public Class frmSetMessages
    ''' <summary>
    ''' Set by the matching caption box's TextChanged handler and read only by the Save handler. The
    ''' Save handler ORs it with the same button's message flag, so a change to either box copies
    ''' both boxes of that button.
    ''' </summary>
    Dim bBut1TextChange As Boolean = False
    Dim bBut2TextChange As Boolean = False
    Dim bBut3TextChange As Boolean = False
    Dim bBut4TextChange As Boolean = False
    Dim bBut5TextChange As Boolean = False
    Dim bBut6TextChange As Boolean = False
    Dim bBut7TextChange As Boolean = False
    Dim bBut8TextChange As Boolean = False
    ''' <summary>
    ''' Message-box counterparts of the caption flags above. Set_Up_Form clears all sixteen flags
    ''' together.
    ''' </summary>
    Dim bBut1MessageChange As Boolean = False
    Dim bBut2MessageChange As Boolean = False
    Dim bBut3MessageChange As Boolean = False
    Dim bBut4MessageChange As Boolean = False
    Dim bBut5MessageChange As Boolean = False
    Dim bBut6MessageChange As Boolean = False
    Dim bBut7MessageChange As Boolean = False
    Dim bBut8MessageChange As Boolean = False
    ''' <summary>
    ''' Created on first use in Set_Up_Form, so the repeated calls after each save reuse one ToolTip
    ''' instead of making a new one every time.
    ''' </summary>
    Private oToolTip As System.Windows.Forms.ToolTip
    Private Sub frmSetMessages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "RconMax(MW) - Set player messages"
        ' Order matters here. Assigning Text raises the TextChanged handlers, which set flags,
        ' enable Save and recolour boxes, so the two steps below must follow to undo that and
        ' leave the form showing no edits.
        Call Get_Message_Data()
        ' Without this, Save would stay enabled after load and Close would warn about changes the
        ' user never made.
        Me.cmdSetMessageSave.Enabled = False
        ' Clears the flags and colours that the load just set. A box whose text already equalled
        ' the stored value raises no TextChanged, and resetting all of them covers both cases.
        Call Set_Up_Form()

    End Sub
    ''' <summary>
    ''' Resets every field to the normal colour and clears all sixteen change flags. It runs at load
    ''' and again after each save, and the ToolTip is created on the first call only.
    ''' </summary>
    Private Sub Set_Up_Form()
        If oToolTip Is Nothing Then
            oToolTip = New System.Windows.Forms.ToolTip()
        End If

        ' Both delays are in milliseconds: a tip appears after one second of hovering and
        ' disappears after three. ShowAlways lets tips show even when the form is not the active
        ' window.
        oToolTip.AutoPopDelay = 3000
        oToolTip.InitialDelay = 1000
        oToolTip.ShowAlways = True

        oToolTip.SetToolTip(Me.cmdSetMessageClose, "Close the set message window.")
        oToolTip.SetToolTip(Me.cmdSetMessageSave, "Save the messages.")

        oToolTip.SetToolTip(Me.txtSetDefMsgButton1Text, "The text to appear on button 1 (Maximum 10 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton2Text, "The text to appear on button 2 (Maximum 10 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton3Text, "The text to appear on button 3 (Maximum 10 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton4Text, "The text to appear on button 4 (Maximum 10 characters).")

        oToolTip.SetToolTip(Me.txtSetDefMsgButton5Text, "The text to appear on button 5 (Maximum 10 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton6Text, "The text to appear on button 6 (Maximum 10 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton7Text, "The text to appear on button 7 (Maximum 10 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton8Text, "The text to appear on button 8 (Maximum 10 characters).")

        oToolTip.SetToolTip(Me.txtSetDefMsgButton1Message, "The message assigned to button 1 (Maximum 80 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton2Message, "The message assigned to button 2 (Maximum 80 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton3Message, "The message assigned to button 3 (Maximum 80 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton4Message, "The message assigned to button 4 (Maximum 80 characters).")

        oToolTip.SetToolTip(Me.txtSetDefMsgButton5Message, "The message assigned to button 5 (Maximum 80 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton6Message, "The message assigned to button 6 (Maximum 80 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton7Message, "The message assigned to button 7 (Maximum 80 characters).")
        oToolTip.SetToolTip(Me.txtSetDefMsgButton8Message, "The message assigned to button 8 (Maximum 80 characters).")

        ' MyBackColour is the normal background. The TextChanged handlers switch a box to
        ' MyBackColourDataChange, so these lines remove that highlight.
        Me.txtSetDefMsgButton1Text.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton1Message.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton2Text.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton2Message.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton3Text.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton3Message.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton4Text.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton4Message.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton5Text.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton5Message.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton6Text.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton6Message.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton7Text.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton7Message.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton8Text.BackColor = modGlobal.MyBackColour
        Me.txtSetDefMsgButton8Message.BackColor = modGlobal.MyBackColour

        ' With the flags cleared, the next save copies only the pairs edited after this point.
        bBut1MessageChange = False
        bBut1TextChange = False
        bBut2MessageChange = False
        bBut2TextChange = False
        bBut3MessageChange = False
        bBut3TextChange = False
        bBut4MessageChange = False
        bBut4TextChange = False
        bBut5MessageChange = False
        bBut5TextChange = False
        bBut6MessageChange = False
        bBut6TextChange = False
        bBut7MessageChange = False
        bBut7TextChange = False
        bBut8MessageChange = False
        bBut8TextChange = False
    End Sub
    ''' <summary>
    ''' Copies the stored captions and messages into the sixteen boxes. The row index is the button
    ''' number minus one, column 0 is the caption and column 1 is the message; for example, button
    ''' 4's message is sPlayerMsg(3, 1).
    ''' </summary>
    Private Sub Get_Message_Data()
        ' Called first so the array is read only after the database module has run.
        Call modDatabase.Get_Player_Message()
        Me.txtSetDefMsgButton1Text.Text = modGlobal.sPlayerMsg(0, 0)
        Me.txtSetDefMsgButton1Message.Text = modGlobal.sPlayerMsg(0, 1)
        Me.txtSetDefMsgButton2Text.Text = modGlobal.sPlayerMsg(1, 0)
        Me.txtSetDefMsgButton2Message.Text = modGlobal.sPlayerMsg(1, 1)
        Me.txtSetDefMsgButton3Text.Text = modGlobal.sPlayerMsg(2, 0)
        Me.txtSetDefMsgButton3Message.Text = modGlobal.sPlayerMsg(2, 1)
        Me.txtSetDefMsgButton4Text.Text = modGlobal.sPlayerMsg(3, 0)
        Me.txtSetDefMsgButton4Message.Text = modGlobal.sPlayerMsg(3, 1)
        Me.txtSetDefMsgButton5Text.Text = modGlobal.sPlayerMsg(4, 0)
        Me.txtSetDefMsgButton5Message.Text = modGlobal.sPlayerMsg(4, 1)
        Me.txtSetDefMsgButton6Text.Text = modGlobal.sPlayerMsg(5, 0)
        Me.txtSetDefMsgButton6Message.Text = modGlobal.sPlayerMsg(5, 1)
        Me.txtSetDefMsgButton7Text.Text = modGlobal.sPlayerMsg(6, 0)
        Me.txtSetDefMsgButton7Message.Text = modGlobal.sPlayerMsg(6, 1)
        Me.txtSetDefMsgButton8Text.Text = modGlobal.sPlayerMsg(7, 0)
        Me.txtSetDefMsgButton8Message.Text = modGlobal.sPlayerMsg(7, 1)
    End Sub
    ''' <summary>
    ''' Fires for user typing and also for code that assigns Text, including Get_Message_Data and
    ''' the apostrophe stripping in the Save handler. Those callers reset its effects afterwards.
    ''' </summary>
    Private Sub txtSetDefMsgButton1Text_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton1Text.TextChanged

        bBut1TextChange = True
        Me.cmdSetMessageSave.Enabled = True
        ' The highlight stays until Set_Up_Form runs after a save, even if the user types the
        ' original text back.
        Me.txtSetDefMsgButton1Text.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton2Text_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton2Text.TextChanged

        bBut2TextChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton2Text.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton3Text_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton3Text.TextChanged

        bBut3TextChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton3Text.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton4Text_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton4Text.TextChanged

        bBut4TextChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton4Text.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton5Text_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton5Text.TextChanged

        bBut5TextChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton5Text.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton6Text_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton6Text.TextChanged

        bBut6TextChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton6Text.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton7Text_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton7Text.TextChanged

        bBut7TextChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton7Text.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton8Text_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton8Text.TextChanged

        bBut8TextChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton8Text.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    ''' <summary>
    ''' Same pattern as the caption handlers. Setting the message flag only adds this button to the
    ''' pairs the Save handler copies, and the caption box is copied along with it.
    ''' </summary>
    Private Sub txtSetDefMsgButton1Message_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton1Message.TextChanged

        bBut1MessageChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton1Message.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton2Message_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton2Message.TextChanged

        bBut2MessageChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton2Message.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton3Message_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton3Message.TextChanged

        bBut3MessageChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton3Message.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton4Message_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton4Message.TextChanged

        bBut4MessageChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton4Message.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton5Message_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton5Message.TextChanged

        bBut5MessageChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton5Message.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton6Message_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton6Message.TextChanged

        bBut6MessageChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton6Message.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton7Message_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton7Message.TextChanged

        bBut7MessageChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton7Message.BackColor = modGlobal.MyBackColourDataChange

    End Sub
    Private Sub txtSetDefMsgButton8Message_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetDefMsgButton8Message.TextChanged

        bBut8MessageChange = True
        Me.cmdSetMessageSave.Enabled = True
        Me.txtSetDefMsgButton8Message.BackColor = modGlobal.MyBackColourDataChange

    End Sub

    ''' <summary>
    ''' Warns only when Save is enabled, since that is the form's one record of unsaved edits. With
    ''' Save disabled, result stays empty and the form closes at once.
    ''' </summary>
    Private Sub cmdSetMessageClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetMessageClose.Click
        Dim result As String = ""

        If Me.cmdSetMessageSave.Enabled Then
            ' DefaultButton2 makes Cancel the default, so pressing Enter keeps the form open. The
            ' MsgBoxResult is converted to its numeric string, giving "1" for OK and "2" for
            ' Cancel.
            result = MsgBox("There are changes that you have not saved." + vbCrLf + vbCrLf + "Click OK to discard the changes?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.OkCancel + vbCritical + vbQuestion, "RconMax(MW)")
        End If
        ' Only Cancel stops the close. OK, or no prompt at all, falls through to Me.Close, and the
        ' edits are dropped because nothing has been written to sPlayerMsg yet.
        If result = "2" Then
            Exit Sub
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes back only the pairs whose flags are set. For example, if only button 3's message was
    ''' edited to "Don't wait", both button 3 boxes are stripped: sPlayerMsg(2, 1) becomes "Dont
    ''' wait", sPlayerMsg(2, 0) takes the current caption, and the rows for the other seven buttons
    ''' keep their existing values.
    ''' </summary>
    Private Sub cmdSetMessageSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetMessageSave.Click
        If bBut1MessageChange Or bBut1TextChange Then
            ' The stripped text is written back into the boxes so they show exactly what is
            ' stored. These assignments raise TextChanged again, which is why the tracking is
            ' reset at the end.
            Me.txtSetDefMsgButton1Text.Text = Me.txtSetDefMsgButton1Text.Text.Replace("'", "")
            Me.txtSetDefMsgButton1Message.Text = Me.txtSetDefMsgButton1Message.Text.Replace("'", "")
            ' The array values are read from the boxes after stripping, so the stored text carries
            ' no apostrophes from this edit.
            modGlobal.sPlayerMsg(0, 0) = Me.txtSetDefMsgButton1Text.Text
            modGlobal.sPlayerMsg(0, 1) = Me.txtSetDefMsgButton1Message.Text
        End If
        If bBut2MessageChange Or bBut2TextChange Then
            Me.txtSetDefMsgButton2Text.Text = Me.txtSetDefMsgButton2Text.Text.Replace("'", "")
            Me.txtSetDefMsgButton2Message.Text = Me.txtSetDefMsgButton2Message.Text.Replace("'", "")
            modGlobal.sPlayerMsg(1, 0) = Me.txtSetDefMsgButton2Text.Text
            modGlobal.sPlayerMsg(1, 1) = Me.txtSetDefMsgButton2Message.Text
        End If
        If bBut3MessageChange Or bBut3TextChange Then
            Me.txtSetDefMsgButton3Text.Text = Me.txtSetDefMsgButton3Text.Text.Replace("'", "")
            Me.txtSetDefMsgButton3Message.Text = Me.txtSetDefMsgButton3Message.Text.Replace("'", "")
            modGlobal.sPlayerMsg(2, 0) = Me.txtSetDefMsgButton3Text.Text
            modGlobal.sPlayerMsg(2, 1) = Me.txtSetDefMsgButton3Message.Text
        End If
        If bBut4MessageChange Or bBut4TextChange Then
            Me.txtSetDefMsgButton4Text.Text = Me.txtSetDefMsgButton4Text.Text.Replace("'", "")
            Me.txtSetDefMsgButton4Message.Text = Me.txtSetDefMsgButton4Message.Text.Replace("'", "")
            modGlobal.sPlayerMsg(3, 0) = Me.txtSetDefMsgButton4Text.Text
            modGlobal.sPlayerMsg(3, 1) = Me.txtSetDefMsgButton4Message.Text
        End If
        If bBut5MessageChange Or bBut5TextChange Then
            Me.txtSetDefMsgButton5Text.Text = Me.txtSetDefMsgButton5Text.Text.Replace("'", "")
            Me.txtSetDefMsgButton5Message.Text = Me.txtSetDefMsgButton5Message.Text.Replace("'", "")
            modGlobal.sPlayerMsg(4, 0) = Me.txtSetDefMsgButton5Text.Text
            modGlobal.sPlayerMsg(4, 1) = Me.txtSetDefMsgButton5Message.Text
        End If
        If bBut6MessageChange Or bBut6TextChange Then
            Me.txtSetDefMsgButton6Text.Text = Me.txtSetDefMsgButton6Text.Text.Replace("'", "")
            Me.txtSetDefMsgButton6Message.Text = Me.txtSetDefMsgButton6Message.Text.Replace("'", "")
            modGlobal.sPlayerMsg(5, 0) = Me.txtSetDefMsgButton6Text.Text
            modGlobal.sPlayerMsg(5, 1) = Me.txtSetDefMsgButton6Message.Text
        End If
        If bBut7MessageChange Or bBut7TextChange Then
            Me.txtSetDefMsgButton7Text.Text = Me.txtSetDefMsgButton7Text.Text.Replace("'", "")
            Me.txtSetDefMsgButton7Message.Text = Me.txtSetDefMsgButton7Message.Text.Replace("'", "")
            modGlobal.sPlayerMsg(6, 0) = Me.txtSetDefMsgButton7Text.Text
            modGlobal.sPlayerMsg(6, 1) = Me.txtSetDefMsgButton7Message.Text
        End If
        If bBut8MessageChange Or bBut8TextChange Then
            Me.txtSetDefMsgButton8Text.Text = Me.txtSetDefMsgButton8Text.Text.Replace("'", "")
            Me.txtSetDefMsgButton8Message.Text = Me.txtSetDefMsgButton8Message.Text.Replace("'", "")
            modGlobal.sPlayerMsg(7, 0) = Me.txtSetDefMsgButton8Text.Text
            modGlobal.sPlayerMsg(7, 1) = Me.txtSetDefMsgButton8Message.Text
        End If

        ' Called once for all buttons, after every changed pair is in the array.
        Call modDatabase.Save_Player_Message()
        ' Must come after the copy steps above, because it clears the flags and colours that the
        ' stripping assignments just set again.
        Call Set_Up_Form()
        ' Runs only after the array and the database save hold the new values.
        Call modGlobal.Set_Up_Player_Messages()
        ' Disabled last because the apostrophe assignments re-enabled it. With Save off, Close
        ' will not prompt until the next edit.
        Me.cmdSetMessageSave.Enabled = False
    End Sub
End Class
