' Sends server-setting and chat commands over the RCON socket when buttons on the admin form are
' clicked. Each weapon-group button pushes a fixed list of allow commands through
' Socket_Send_Message. The reply to the first command decides whether the rest are sent, and the
' shared ssProgress bar steps once per command. The quick-message send button builds a "say"
' command from txtMessagesQuickMessage, adds the outgoing line as a row to dtPBucon and, when
' bPBuconArchiveChat is set, appends a delimited copy to sArchiveFile. The colour buttons edit
' that same text box in place, inserting a caret-digit marker at the cursor before the message is
' sent.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Enables every attachment and then every weapon, with two gates. The reply to the first
    ''' attachment command must be exactly "OK", or the handler leaves at once. The reply to
    ''' weap_allow_mp5 gates only the weapon list, so when it fails the attachment commands have
    ''' already gone out and the bar still finishes green. Replies to all other commands are
    ''' discarded.
    ''' </summary>
    Private Sub cmdWeaponsGetAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetAll.Click

        ' Holds only the replies of the two gate commands; anything other than exactly "OK" counts
        ' as failure.
        Dim strReply As String = ""

        'Progress Bar settings
        ssProgress.ForeColor = System.Drawing.Color.Red
        ' Value is zeroed before the range is set so that every run starts from the bottom. A
        ' ProgressBar throws when Value is set above Maximum, so Maximum must equal the number of
        ' "+= 1" steps that follow. Adding a command without raising Maximum would stop the
        ' handler partway through.
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' One step for the first gate, 23 for the attachment lines that follow it, one for the mp5
        ' gate and 30 for the weapons after it: 1 + 23 + 1 + 30 = 55.
        ssProgress.Maximum = 55
        'Progress Bar settings ###########################################################

        ssProgress.Value += 1
        ' This first attachment command also serves as the gate for the whole handler.
        strReply = Socket_Send_Message("attach_allow_assault_none")
        If strReply = "OK" Then
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_assault_gl")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_assault_reflex")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_assault_silencer")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_assault_acog")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_sniper_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_sniper_acog")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_smg_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_smg_reflex")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_smg_silencer")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_smg_acog")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_reflex")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_grip")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_acog")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_shotgun_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_shotgun_reflex")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_shotgun_grip")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_pistol_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_pistol_silencer")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_reflex")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_grip")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_acog")

            ssProgress.Value += 1
            ' Second gate: only an "OK" reply here sends the remaining 30 weapon commands. Any
            ' other reply jumps straight to the green finish.
            strReply = Socket_Send_Message("weap_allow_mp5")
            If strReply = "OK" Then
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_skorpion")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_uzi")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_ak74u")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_p90")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_saw")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_rpd")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_m60e4")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_m1014")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_winchester1200")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_dragunov")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_m40a3")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_barrett")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_remington700")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_m21")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_beretta")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_colt45")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_usp")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_deserteagle")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_deserteaglegold")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_frag_grenade")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_concussion_grenade")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_flash_grenade")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_smoke_grenade")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_m16")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_ak47")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_m4")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_g3")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_g36c")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_m14")
                ssProgress.Value += 1
                Call Socket_Send_Message("weap_allow_mp44")


            End If

        Else
            ' This path skips the closing lines, so the bar is left red with Value 1 out of 55.
            Exit Sub
        End If

        ' Reached after a full run or after the mp5 gate fails. The bar drops to 0, turns green,
        ' then fills to Maximum as the completion display.
        ssProgress.Value = 0
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Enables seven assault rifles and then the five assault attachments. The reply to
    ''' weap_allow_m16 gates everything after it. Unlike the all-weapons handler, a failed gate does
    ''' not exit early, so the closing lines still paint the bar full and green.
    ''' </summary>
    Private Sub cmdWeaponsGetAssultRifles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetAssultRifles.Click

        Dim strReply As String = ""

        'Progress Bar settings
        ssProgress.ForeColor = System.Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 1 gate step + 6 more rifles + 5 attachments = 12 increments, matching Maximum.
        ssProgress.Maximum = 12
        'Progress Bar settings ###########################################################

        ssProgress.Value += 1
        strReply = Socket_Send_Message("weap_allow_m16")
        ' Replies to the eleven commands inside this block are not read; only the gate reply is
        ' tested.
        If strReply = "OK" Then
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_ak47")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_m4")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_g3")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_g36c")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_m14")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_mp44")

            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_assault_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_assault_gl")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_assault_reflex")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_assault_silencer")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_assault_acog")
        End If

        ' Runs whether or not the gate passed, so a full green bar does not by itself mean the
        ' commands were accepted.
        ssProgress.Value = 0
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Enables five sniper rifles and two sniper attachments, gated on the reply to
    ''' weap_allow_dragunov.
    ''' </summary>
    Private Sub cmdWeaponsGetSniperRifles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetSniperRifles.Click

        Dim strReply As String = ""

        'Progress Bar settings
        ssProgress.ForeColor = System.Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 1 gate step + 4 rifles + 2 attachments = 7 increments.
        ssProgress.Maximum = 7
        'Progress Bar settings ###########################################################

        ssProgress.Value += 1
        strReply = Socket_Send_Message("weap_allow_dragunov")
        If strReply = "OK" Then
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_m40a3")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_barrett")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_remington700")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_m21")

            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_sniper_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_sniper_acog")
        End If

        ' Runs on both outcomes of the gate, the same as the other group handlers.
        ssProgress.Value = 0
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Enables five submachine guns and four SMG attachments, gated on the reply to weap_allow_mp5.
    ''' </summary>
    Private Sub cmdWeaponsGetSMG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetSMG.Click

        Dim strReply As String = ""

        'Progress Bar settings
        ssProgress.ForeColor = System.Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 1 gate step + 4 weapons + 4 attachments = 9 increments.
        ssProgress.Maximum = 9
        'Progress Bar settings ###########################################################

        ssProgress.Value += 1
        strReply = Socket_Send_Message("weap_allow_mp5")
        If strReply = "OK" Then
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_skorpion")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_uzi")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_ak74u")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_p90")

            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_smg_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_smg_reflex")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_smg_silencer")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_smg_acog")
        End If

        ' Reached on both outcomes of the mp5 gate.
        ssProgress.Value = 0
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Enables three light machine guns and four LMG attachments, gated on the reply to
    ''' weap_allow_saw.
    ''' </summary>
    Private Sub cmdWeaponsGetLMG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetLMG.Click

        Dim strReply As String = ""

        'Progress Bar settings
        ssProgress.ForeColor = System.Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 1 gate step + 2 weapons + 4 attachments = 7 increments.
        ssProgress.Maximum = 7
        'Progress Bar settings ###########################################################

        ssProgress.Value += 1
        strReply = Socket_Send_Message("weap_allow_saw")
        If strReply = "OK" Then
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_rpd")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_m60e4")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_reflex")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_grip")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_lmg_acog")
        End If

        ' Reached on both outcomes of the saw gate.
        ssProgress.Value = 0
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Enables two shotguns and three shotgun attachments, gated on the reply to weap_allow_m1014.
    ''' </summary>
    Private Sub cmdWeaponsGetShotguns_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetShotguns.Click

        Dim strReply As String = ""

        'Progress Bar settings
        ssProgress.ForeColor = System.Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 1 gate step + 1 weapon + 3 attachments = 5 increments.
        ssProgress.Maximum = 5
        'Progress Bar settings ###########################################################

        ssProgress.Value += 1
        strReply = Socket_Send_Message("weap_allow_m1014")
        If strReply = "OK" Then
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_winchester1200")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_shotgun_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_shotgun_reflex")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_shotgun_grip")
        End If

        ' Reached on both outcomes of the m1014 gate.
        ssProgress.Value = 0
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Enables five pistols and two pistol attachments, gated on the reply to weap_allow_beretta.
    ''' </summary>
    Private Sub cmdWeaponsGetPistols_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetPistols.Click

        Dim strReply As String = ""

        'Progress Bar settings
        ssProgress.ForeColor = System.Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 1 gate step + 4 pistols + 2 attachments = 7 increments.
        ssProgress.Maximum = 7
        'Progress Bar settings ###########################################################

        ssProgress.Value += 1
        strReply = Socket_Send_Message("weap_allow_beretta")
        If strReply = "OK" Then
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_colt45")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_usp")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_deserteagle")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_deserteaglegold")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_pistol_none")
            ssProgress.Value += 1
            Call Socket_Send_Message("attach_allow_pistol_silencer")
        End If

        ' Reached on both outcomes of the beretta gate.
        ssProgress.Value = 0
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Enables four grenade types, gated on the reply to weap_allow_frag_grenade. No attachment
    ''' commands are sent here.
    ''' </summary>
    Private Sub cmdWeaponsGetGrenades_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetGrenades.Click

        Dim strReply As String = ""

        'Progress Bar settings
        ssProgress.ForeColor = System.Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 1 gate step + 3 grenades = 4 increments.
        ssProgress.Maximum = 4
        'Progress Bar settings ###########################################################

        ssProgress.Value += 1
        strReply = Socket_Send_Message("weap_allow_frag_grenade")
        If strReply = "OK" Then
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_concussion_grenade")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_flash_grenade")
            ssProgress.Value += 1
            Call Socket_Send_Message("weap_allow_smoke_grenade")
        End If

        ' Reached on both outcomes of the grenade gate.
        ssProgress.Value = 0
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''' <summary>
    ''' Sends the typed text to the server as a "say" command and records it locally. The order is:
    ''' timestamp, trim, drop if empty, pick prefix, send, add a row to dtPBucon, optionally
    ''' archive, then clear and refocus the box.
    ''' </summary>
    Private Sub cmdMessagesQuickmessageSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickmessageSend.Click

        Dim strData As String = ""
        ' Defaults to "ADMIN", so a ticked prefix box with a blank admin name still produces an
        ' "ADMIN" prefix.
        Dim strTemp As String = "ADMIN"
        Dim strLine As String = ""
        Dim strSendString As String = ""
        Dim datNewLineData As System.Data.DataRow
        Dim strNowDate As String = ""

        strNowDate = ""
        strLine = ""
        ' Taken at click time, before the send, with a 24-hour clock. This year-first layout sorts
        ' correctly as plain text.
        strNowDate = Format(Now, "yyyy-MM-dd HH:mm:ss")

        'Get Dialog
        strData = txtMessagesQuickMessage.Text.Trim

        ' Empty or whitespace-only input is dropped. Nothing is sent or logged, and the text box
        ' is left as it was.
        If strData = "" Then Exit Sub

        ' The blank test uses the trimmed name, but the untrimmed name is copied, so leading or
        ' trailing spaces in the name reach the server.
        If chkSettingsUseAdminNameAsPrefix.Checked And Not txtSettingsAdminName.Text.Trim = "" Then
            strTemp = txtSettingsAdminName.Text
        End If

        ' Check to see if admin name checkbox checked
        If chkSettingsUseAdminNameAsPrefix.Checked And Not strTemp = "" Then
            strSendString = "say " & strTemp & ":- " & strData
        Else
            strSendString = "say " & strData
        End If

        ' The reply is ignored, so the row below is added even if the server did not accept the
        ' command.
        Call Socket_Send_Message(strSendString)

        ' The new row always names the player "ADMIN" and stores the message without its prefix,
        ' whatever name was actually sent to the server.
        datNewLineData = dtPBucon.NewRow()
        datNewLineData("Date") = strNowDate
        datNewLineData("Rec") = "C"
        datNewLineData("Slot") = ""
        datNewLineData("Player") = "ADMIN"
        datNewLineData("Bad") = ""
        datNewLineData("Chat") = strData
        datNewLineData("GUID") = ""
        dtPBucon.Rows.Add(datNewLineData)

        'save message to archive if enabled
        If bPBuconArchiveChat Then
            ' The archive line reads the row by position 0 to 6, so it follows dtPBucon's column
            ' order rather than the names assigned above. The Player and Bad fields each get a
            ' leading space. If sPBuconDelim were "|" and the message "hello", the line would be
            ' the timestamp followed by "|C|| ADMIN| |hello|".
            strLine = datNewLineData(0)
            strLine = strLine & sPBuconDelim
            strLine = strLine & datNewLineData(1)
            strLine = strLine & sPBuconDelim
            strLine = strLine & datNewLineData(2)
            strLine = strLine & sPBuconDelim
            strLine = strLine & " " & datNewLineData(3)
            strLine = strLine & sPBuconDelim
            strLine = strLine & " " & datNewLineData(4)
            strLine = strLine & sPBuconDelim
            strLine = strLine & datNewLineData(5)
            strLine = strLine & sPBuconDelim
            strLine = strLine & datNewLineData(6)

            ' OutPut_To_Text_File is called only for lines longer than 8 characters.
            If strLine.Length > 8 Then
                Call OutPut_To_Text_File(strLine, sArchiveFile)
            End If
            ' Clearing strLine keeps no archive text around after the write.
            strLine = ""
        End If

        'Clear quick message
        txtMessagesQuickMessage.Text = ""

        ' Returns focus to the box so the next message can be typed straight away.
        txtMessagesQuickMessage.Focus()

    End Sub

    ''' <summary>
    ''' Inserts the two-character marker "^3" at the caret. Any selected text is kept and the marker
    ''' goes in front of it. Example: text "abc" with the caret at 1 gives "a" + "^3" + "bc" =
    ''' "a^3bc", and the caret ends at 3, just after the marker.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageYellow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageYellow.Click
        Dim sStartPos As Integer = 0
        Dim sColorMarker As String
        Dim sLeft As String = ""

        sColorMarker = "^3"
        sStartPos = txtMessagesQuickMessage.SelectionStart
        ' The caret index counts characters before it, so Left takes exactly that prefix. A caret
        ' at 0 yields an empty prefix and the marker goes first.
        sLeft = Strings.Left(txtMessagesQuickMessage.Text, sStartPos)
        sLeft = sLeft & sColorMarker
        ' Mid is 1-based, so starting at sStartPos + 1 takes the text from the caret onward. With
        ' the caret at the end there is nothing left to append.
        If sStartPos < txtMessagesQuickMessage.Text.Length Then
            sLeft = sLeft & Mid(txtMessagesQuickMessage.Text, sStartPos + 1)
        End If
        ' Assigning Text moves the caret to the start, so focus and caret are restored afterwards.
        ' The +2 steps over the inserted marker.
        txtMessagesQuickMessage.Text = sLeft
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = sStartPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion as the yellow handler, using the marker "^0".
    ''' </summary>
    Private Sub cmdMessagesQuickMessageBlack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageBlack.Click
        Dim sStartPos As Integer = 0
        Dim sColorMarker As String
        Dim sLeft As String = ""

        ' Only this marker differs from the other colour handlers; the caret arithmetic below
        ' assumes a two-character marker.
        sColorMarker = "^0"
        sStartPos = txtMessagesQuickMessage.SelectionStart
        sLeft = Strings.Left(txtMessagesQuickMessage.Text, sStartPos)
        sLeft = sLeft & sColorMarker
        If sStartPos < txtMessagesQuickMessage.Text.Length Then
            sLeft = sLeft & Mid(txtMessagesQuickMessage.Text, sStartPos + 1)
        End If
        txtMessagesQuickMessage.Text = sLeft
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = sStartPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion as the yellow handler, using "^1".
    ''' </summary>
    Private Sub cmdMessagesQuickMessageRed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageRed.Click
        Dim sStartPos As Integer = 0
        Dim sColorMarker As String
        Dim sLeft As String = ""

        ' A longer marker would also need the +2 caret offset changed.
        sColorMarker = "^1"
        sStartPos = txtMessagesQuickMessage.SelectionStart
        sLeft = Strings.Left(txtMessagesQuickMessage.Text, sStartPos)
        sLeft = sLeft & sColorMarker
        If sStartPos < txtMessagesQuickMessage.Text.Length Then
            sLeft = sLeft & Mid(txtMessagesQuickMessage.Text, sStartPos + 1)
        End If
        txtMessagesQuickMessage.Text = sLeft
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = sStartPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion as the yellow handler, using "^2".
    ''' </summary>
    Private Sub cmdMessagesQuickMessageGreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageGreen.Click
        Dim sStartPos As Integer = 0
        Dim sColorMarker As String
        Dim sLeft As String = ""

        sColorMarker = "^2"
        sStartPos = txtMessagesQuickMessage.SelectionStart
        sLeft = Strings.Left(txtMessagesQuickMessage.Text, sStartPos)
        sLeft = sLeft & sColorMarker
        If sStartPos < txtMessagesQuickMessage.Text.Length Then
            sLeft = sLeft & Mid(txtMessagesQuickMessage.Text, sStartPos + 1)
        End If
        txtMessagesQuickMessage.Text = sLeft
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = sStartPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion as the yellow handler, using "^4".
    ''' </summary>
    Private Sub cmdMessagesQuickMessageBlue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageBlue.Click
        Dim sStartPos As Integer = 0
        Dim sColorMarker As String
        Dim sLeft As String = ""

        sColorMarker = "^4"
        sStartPos = txtMessagesQuickMessage.SelectionStart
        sLeft = Strings.Left(txtMessagesQuickMessage.Text, sStartPos)
        sLeft = sLeft & sColorMarker
        If sStartPos < txtMessagesQuickMessage.Text.Length Then
            sLeft = sLeft & Mid(txtMessagesQuickMessage.Text, sStartPos + 1)
        End If
        txtMessagesQuickMessage.Text = sLeft
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = sStartPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion as the yellow handler, using "^5".
    ''' </summary>
    Private Sub cmdMessagesQuickMessageCyan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageCyan.Click
        Dim sStartPos As Integer = 0
        Dim sColorMarker As String
        Dim sLeft As String = ""

        sColorMarker = "^5"
        sStartPos = txtMessagesQuickMessage.SelectionStart
        sLeft = Strings.Left(txtMessagesQuickMessage.Text, sStartPos)
        sLeft = sLeft & sColorMarker
        If sStartPos < txtMessagesQuickMessage.Text.Length Then
            sLeft = sLeft & Mid(txtMessagesQuickMessage.Text, sStartPos + 1)
        End If
        txtMessagesQuickMessage.Text = sLeft
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = sStartPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion as the yellow handler, using "^6".
    ''' </summary>
    Private Sub cmdMessagesQuickMessagePink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagePink.Click
        Dim sStartPos As Integer = 0
        Dim sColorMarker As String
        Dim sLeft As String = ""

        sColorMarker = "^6"
        sStartPos = txtMessagesQuickMessage.SelectionStart
        sLeft = Strings.Left(txtMessagesQuickMessage.Text, sStartPos)
        sLeft = sLeft & sColorMarker
        If sStartPos < txtMessagesQuickMessage.Text.Length Then
            sLeft = sLeft & Mid(txtMessagesQuickMessage.Text, sStartPos + 1)
        End If
        txtMessagesQuickMessage.Text = sLeft
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = sStartPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion as the yellow handler, using "^7".
    ''' </summary>
    Private Sub cmdMessagesQuickMessagWhite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagWhite.Click
        Dim sStartPos As Integer = 0
        Dim sColorMarker As String
        Dim sLeft As String = ""

        sColorMarker = "^7"
        sStartPos = txtMessagesQuickMessage.SelectionStart
        sLeft = Strings.Left(txtMessagesQuickMessage.Text, sStartPos)
        sLeft = sLeft & sColorMarker
        If sStartPos < txtMessagesQuickMessage.Text.Length Then
            sLeft = sLeft & Mid(txtMessagesQuickMessage.Text, sStartPos + 1)
        End If
        txtMessagesQuickMessage.Text = sLeft
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = sStartPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion as the yellow handler, using "^8".
    ''' </summary>
    Private Sub cmdMessagesQuickMessagGrey_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagGrey.Click
        Dim sStartPos As Integer = 0
        Dim sColorMarker As String
        Dim sLeft As String = ""

        sColorMarker = "^8"
        sStartPos = txtMessagesQuickMessage.SelectionStart
        sLeft = Strings.Left(txtMessagesQuickMessage.Text, sStartPos)
        sLeft = sLeft & sColorMarker
        If sStartPos < txtMessagesQuickMessage.Text.Length Then
            sLeft = sLeft & Mid(txtMessagesQuickMessage.Text, sStartPos + 1)
        End If
        txtMessagesQuickMessage.Text = sLeft
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = sStartPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion as the yellow handler, using "^9".
    ''' </summary>
    Private Sub cmdMessagesQuickMessagOdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagOdd.Click
        Dim sStartPos As Integer = 0
        Dim sColorMarker As String
        Dim sLeft As String = ""

        sColorMarker = "^9"
        sStartPos = txtMessagesQuickMessage.SelectionStart
        sLeft = Strings.Left(txtMessagesQuickMessage.Text, sStartPos)
        sLeft = sLeft & sColorMarker
        If sStartPos < txtMessagesQuickMessage.Text.Length Then
            sLeft = sLeft & Mid(txtMessagesQuickMessage.Text, sStartPos + 1)
        End If
        txtMessagesQuickMessage.Text = sLeft
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = sStartPos + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Empties the message box without sending or logging anything. Unlike the send handler, it
    ''' does not move focus back to the box.
    ''' </summary>
    Private Sub cmdMessagesQuickmessageClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickmessageClear.Click

        txtMessagesQuickMessage.Text = ""

    End Sub

End Class
