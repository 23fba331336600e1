' Sends weapon and attachment permission commands to the game server through Socket_Send_Message,
' and prepares, sends and organises chat messages. Each weapon handler turns ssProgress red and
' sets its range to the number of commands it will send. It then sends the first command and goes
' on to the rest only if that reply is "OK", before finally showing the bar full in green. The
' message handlers insert two-character caret codes at the caret of txtMessagesQuickMessage and
' send its text as a say command. They also add and delete message groups and reorder
' lstMessagesMessage, which enables cmdMessageSave.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Weapons"
    Private Sub cmdWeaponsGetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Holds only the replies that decide what is sent next: the first attachment command and
        ' weap_allow_mp5. Replies to every other send in this method are discarded.
        Dim sResult As String = ""

        ' Red marks the run as in progress; the finish at the end of the method turns the bar
        ' green.
        ssProgress.ForeColor = Color.Red


        ' Value is zeroed before the range is set, so the bar starts empty on each run even if a
        ' previous run left it full at a larger Maximum.
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 55 equals the number of Value += 1 steps below: 1 for the first command, 23 more
        ' attachment commands, 1 for weap_allow_mp5 and 30 further weapon commands.
        ' ProgressBar.Value raises ArgumentOutOfRangeException above Maximum, so adding a send
        ' without raising this number makes the last step fail.
        ssProgress.Maximum = 55


        ssProgress.Value += 1
        ' Socket_Send_Message returns "OK" on success and other text otherwise; only this first
        ' reply decides whether the attachment commands are sent at all.
        sResult = Socket_Send_Message("attach_allow_assault_none")
        ' On a non-OK reply the method returns at once, leaving the bar red at 1 of 55 and
        ' skipping the green finish that the per-category handlers still reach.
        If sResult <> "OK" Then
            'error string pass back from socket comms
            Exit Sub
        End If

        ' From here each attachment command is sent in order whatever its reply, each preceded by
        ' one progress step.
        With ssProgress

            .Value += 1
            Socket_Send_Message("attach_allow_assault_gl")

            .Value += 1
            Socket_Send_Message("attach_allow_assault_reflex")

            .Value += 1
            Socket_Send_Message("attach_allow_assault_silencer")

            .Value += 1
            Socket_Send_Message("attach_allow_assault_acog")

            .Value += 1
            Socket_Send_Message("attach_allow_sniper_none")

            .Value += 1
            Socket_Send_Message("attach_allow_sniper_acog")

            .Value += 1
            Socket_Send_Message("attach_allow_smg_none")

            .Value += 1
            Socket_Send_Message("attach_allow_smg_reflex")

            .Value += 1
            Socket_Send_Message("attach_allow_smg_silencer")

            .Value += 1
            Socket_Send_Message("attach_allow_smg_acog")

            .Value += 1
            Socket_Send_Message("attach_allow_lmg_none")

            .Value += 1
            Socket_Send_Message("attach_allow_lmg_reflex")

            .Value += 1
            Socket_Send_Message("attach_allow_lmg_grip")

            .Value += 1
            Socket_Send_Message("attach_allow_lmg_acog")

            .Value += 1
            Socket_Send_Message("attach_allow_shotgun_none")

            .Value += 1
            Socket_Send_Message("attach_allow_shotgun_reflex")

            .Value += 1
            Socket_Send_Message("attach_allow_shotgun_grip")

            .Value += 1
            Socket_Send_Message("attach_allow_pistol_none")

            .Value += 1
            Socket_Send_Message("attach_allow_pistol_silencer")

            .Value += 1
            Socket_Send_Message("attach_allow_lmg_none")

            .Value += 1
            Socket_Send_Message("attach_allow_lmg_reflex")

            .Value += 1
            Socket_Send_Message("attach_allow_lmg_grip")

            .Value += 1
            Socket_Send_Message("attach_allow_lmg_acog")

            .Value += 1
            ' Second gate: the 30 weapon commands inside the If run only when this reply is "OK";
            ' otherwise the bar stops at 25 and control drops straight to the green finish.
            sResult = Socket_Send_Message("weap_allow_mp5")
            If sResult = "OK" Then

                .Value += 1
                Socket_Send_Message("weap_allow_skorpion")

                .Value += 1
                Socket_Send_Message("weap_allow_uzi")

                .Value += 1
                Socket_Send_Message("weap_allow_ak74u")

                .Value += 1
                Socket_Send_Message("weap_allow_p90")

                .Value += 1
                Socket_Send_Message("weap_allow_saw")

                .Value += 1
                Socket_Send_Message("weap_allow_rpd")

                .Value += 1
                Socket_Send_Message("weap_allow_m60e4")

                .Value += 1
                Socket_Send_Message("weap_allow_m1014")

                .Value += 1
                Socket_Send_Message("weap_allow_winchester1200")

                .Value += 1
                Socket_Send_Message("weap_allow_dragunov")

                .Value += 1
                Socket_Send_Message("weap_allow_m40a3")

                .Value += 1
                Socket_Send_Message("weap_allow_barrett")

                .Value += 1
                Socket_Send_Message("weap_allow_remington700")

                .Value += 1
                Socket_Send_Message("weap_allow_m21")

                .Value += 1
                Socket_Send_Message("weap_allow_beretta")

                .Value += 1
                Socket_Send_Message("weap_allow_colt45")

                .Value += 1
                Socket_Send_Message("weap_allow_usp")

                .Value += 1
                Socket_Send_Message("weap_allow_deserteagle")

                .Value += 1
                Socket_Send_Message("weap_allow_deserteaglegold")

                .Value += 1
                Socket_Send_Message("weap_allow_frag_grenade")

                .Value += 1
                Socket_Send_Message("weap_allow_concussion_grenade")

                .Value += 1
                Socket_Send_Message("weap_allow_flash_grenade")

                .Value += 1
                Socket_Send_Message("weap_allow_smoke_grenade")

                .Value += 1
                Socket_Send_Message("weap_allow_m16")

                .Value += 1
                Socket_Send_Message("weap_allow_ak47")

                .Value += 1
                Socket_Send_Message("weap_allow_m4")

                .Value += 1
                Socket_Send_Message("weap_allow_g3")

                .Value += 1
                Socket_Send_Message("weap_allow_g36c")

                .Value += 1
                Socket_Send_Message("weap_allow_m14")

                .Value += 1
                Socket_Send_Message("weap_allow_mp44")
            End If
        End With

        ' Value drops to 0 and is then set to Maximum, so the bar ends full and green whether all
        ' 55 steps ran or the mp5 gate skipped the weapons.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Sends the seven assault-rifle weapon commands and then the five assault attachment commands.
    ''' </summary>
    Private Sub cmdWeaponsGetAssultRifles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetAssultRifles.Click
        Dim sResult As String = ""

        ssProgress.ForeColor = Color.Red


        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 12 steps: m16, six more rifles and five attachment commands; keep this in step with the
        ' sends below or the last Value += 1 exceeds Maximum.
        ssProgress.Maximum = 12

        With ssProgress
            .Value += 1
            ' The m16 reply gates the other eleven sends; unlike the all-weapons handler a failure
            ' does not return, so the green full bar is still shown afterwards.
            sResult = Socket_Send_Message("weap_allow_m16")
            If sResult <> "OK" Then
                'error string pass back from socket comms
            Else

                .Value += 1
                Socket_Send_Message("weap_allow_ak47")

                .Value += 1
                Socket_Send_Message("weap_allow_m4")

                .Value += 1
                Socket_Send_Message("weap_allow_g3")

                .Value += 1
                Socket_Send_Message("weap_allow_g36c")

                .Value += 1
                Socket_Send_Message("weap_allow_m14")

                .Value += 1
                Socket_Send_Message("weap_allow_mp44")

                .Value += 1
                Socket_Send_Message("attach_allow_assault_none")

                .Value += 1
                Socket_Send_Message("attach_allow_assault_gl")

                .Value += 1
                Socket_Send_Message("attach_allow_assault_reflex")

                .Value += 1
                Socket_Send_Message("attach_allow_assault_silencer")

                .Value += 1
                Socket_Send_Message("attach_allow_assault_acog")
            End If
        End With

        ' Runs on success and failure alike, so a full green bar does not by itself mean the
        ' server accepted the commands.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Sends the five sniper-rifle weapon commands and the two sniper attachment commands.
    ''' </summary>
    Private Sub cmdWeaponsGetSniperRifles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetSniperRifles.Click
        Dim sResult As String = ""

        ssProgress.ForeColor = Color.Red


        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 7 steps: five rifles plus two attachment commands.
        ssProgress.Maximum = 7

        With ssProgress
            .Value += 1
            ' Gate for the remaining six sends; a non-OK reply skips them and falls through to the
            ' green finish with the bar at 1.
            sResult = Socket_Send_Message("weap_allow_dragunov")
            If sResult <> "OK" Then
                'error string pass back from socket comms
            Else

                .Value += 1
                Socket_Send_Message("weap_allow_m40a3")

                .Value += 1
                Socket_Send_Message("weap_allow_barrett")

                .Value += 1
                Socket_Send_Message("weap_allow_remington700")

                .Value += 1
                Socket_Send_Message("weap_allow_m21")

                .Value += 1
                Socket_Send_Message("attach_allow_sniper_none")

                .Value += 1
                Socket_Send_Message("attach_allow_sniper_acog")
            End If

        End With

        ' Same finish as every weapon handler: the bar is shown full whatever the gate decided.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Sends the five SMG weapon commands and the four SMG attachment commands.
    ''' </summary>
    Private Sub cmdWeaponsGetSMG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetSMG.Click
        Dim sResult As String = ""

        ssProgress.ForeColor = Color.Red


        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 9 steps: five SMGs plus four attachment commands.
        ssProgress.Maximum = 9

        With ssProgress
            .Value += 1
            ' The weap_allow_mp5 reply gates the other eight sends.
            sResult = Socket_Send_Message("weap_allow_mp5")
            If sResult <> "OK" Then
                'error string pass back from socket comms
            Else

                .Value += 1
                Socket_Send_Message("weap_allow_skorpion")

                .Value += 1
                Socket_Send_Message("weap_allow_uzi")

                .Value += 1
                Socket_Send_Message("weap_allow_ak74u")

                .Value += 1
                Socket_Send_Message("weap_allow_p90")

                .Value += 1
                Socket_Send_Message("attach_allow_smg_none")

                .Value += 1
                Socket_Send_Message("attach_allow_smg_reflex")

                .Value += 1
                Socket_Send_Message("attach_allow_smg_silencer")

                .Value += 1
                Socket_Send_Message("attach_allow_smg_acog")
            End If

        End With

        ' Full green bar on both paths, as in the other handlers.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Sends the three LMG weapon commands and the four LMG attachment commands.
    ''' </summary>
    Private Sub cmdWeaponsGetLMG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetLMG.Click
        Dim sResult As String = ""

        ssProgress.ForeColor = Color.Red


        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 7 steps: three LMGs plus four attachment commands.
        ssProgress.Maximum = 7

        With ssProgress
            .Value += 1
            ' The weap_allow_saw reply gates the other six sends.
            sResult = Socket_Send_Message("weap_allow_saw")
            If sResult <> "OK" Then
                'error string pass back from socket comms
            Else

                .Value += 1
                Socket_Send_Message("weap_allow_rpd")

                .Value += 1
                Socket_Send_Message("weap_allow_m60e4")

                .Value += 1
                Socket_Send_Message("attach_allow_lmg_none")

                .Value += 1
                Socket_Send_Message("attach_allow_lmg_reflex")

                .Value += 1
                Socket_Send_Message("attach_allow_lmg_grip")

                .Value += 1
                Socket_Send_Message("attach_allow_lmg_acog")
            End If

        End With

        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Sends the two shotgun weapon commands and the three shotgun attachment commands.
    ''' </summary>
    Private Sub cmdWeaponsGetShotguns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetShotguns.Click
        Dim sResult As String = ""

        ssProgress.ForeColor = Color.Red


        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 5 steps: two shotguns plus three attachment commands.
        ssProgress.Maximum = 5

        With ssProgress
            .Value += 1
            ' The weap_allow_m1014 reply gates the other four sends.
            sResult = Socket_Send_Message("weap_allow_m1014")
            If sResult <> "OK" Then
                'error string pass back from socket comms
            Else

                .Value += 1
                Socket_Send_Message("weap_allow_winchester1200")

                .Value += 1
                Socket_Send_Message("attach_allow_shotgun_none")

                .Value += 1
                Socket_Send_Message("attach_allow_shotgun_reflex")

                .Value += 1
                Socket_Send_Message("attach_allow_shotgun_grip")
            End If

        End With

        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Sends the five pistol weapon commands and the two pistol attachment commands.
    ''' </summary>
    Private Sub cmdWeaponsGetPistols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetPistols.Click
        Dim sResult As String = ""

        ssProgress.ForeColor = Color.Red


        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 7 steps: five pistols plus two attachment commands.
        ssProgress.Maximum = 7

        With ssProgress
            .Value += 1
            ' The weap_allow_beretta reply gates the other six sends.
            sResult = Socket_Send_Message("weap_allow_beretta")
            If sResult <> "OK" Then
                'error string pass back from socket comms
            Else

                .Value += 1
                Socket_Send_Message("weap_allow_colt45")

                .Value += 1
                Socket_Send_Message("weap_allow_usp")

                .Value += 1
                Socket_Send_Message("weap_allow_deserteagle")

                .Value += 1
                Socket_Send_Message("weap_allow_deserteaglegold")

                .Value += 1
                Socket_Send_Message("attach_allow_pistol_none")

                .Value += 1
                Socket_Send_Message("attach_allow_pistol_silencer")
            End If

        End With

        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Sends the four grenade commands; this group has no attachment commands.
    ''' </summary>
    Private Sub cmdWeaponsGetGrenades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWeaponsGetGrenades.Click
        Dim sResult As String = ""

        ssProgress.ForeColor = Color.Red


        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' 4 steps, one per grenade command.
        ssProgress.Maximum = 4

        With ssProgress
            .Value += 1
            ' The frag grenade reply gates the other three sends.
            sResult = Socket_Send_Message("weap_allow_frag_grenade")
            If sResult <> "OK" Then
                'error string pass back from socket comms
            Else

                .Value += 1
                Socket_Send_Message("weap_allow_concussion_grenade")

                .Value += 1
                Socket_Send_Message("weap_allow_flash_grenade")

                .Value += 1
                Socket_Send_Message("weap_allow_smoke_grenade")
            End If

        End With

        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

#End Region

#Region "Messages"

    ''' <summary>
    ''' Sends the quick message as a say command, optionally prefixed with the admin name; for admin
    ''' name Admin and text hello the command is "say Admin:- hello".
    ''' </summary>
    Private Sub cmdMessagesQuickmessageSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickmessageSend.Click
        ' Blank or whitespace-only text sends nothing. The check trims, but the text is sent
        ' untrimmed, including any caret codes inserted by the buttons below.
        If txtMessagesQuickMessage.Text.Trim = "" Then
            Exit Sub
        End If

        ' Both conditions are needed for the prefix: a ticked box with an empty admin name falls
        ' back to the plain say.
        If chkSettingsUseAdminNameAsPrefix.Checked = True And txtSettingsAdminName.Text <> "" Then
            Socket_Send_Message("say " & txtSettingsAdminName.Text & ":- " & txtMessagesQuickMessage.Text)
        Else
            Socket_Send_Message("say " & txtMessagesQuickMessage.Text)
        End If
    End Sub

    Private Sub tpMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpMessages.Click

    End Sub

    ''' <summary>
    ''' Inserts the two-character code at the caret without replacing any selected text, then leaves
    ''' the caret just after the code with nothing selected.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageYellow.Click
        Dim lStartSelection As Integer = 0
        Dim sCharCode As String
        Dim sNewText As String = ""

        sCharCode = "^3"

        ' SelectionStart is a zero-based index, which also equals the number of characters before
        ' the caret (or before the start of a selection).
        lStartSelection = txtMessagesQuickMessage.SelectionStart

        ' Strings.Left takes a character count, so this keeps exactly the text before the caret.
        sNewText = Strings.Left(txtMessagesQuickMessage.Text, lStartSelection)

        sNewText &= sCharCode
        ' Mid is one-based, so lStartSelection + 1 is the character at the caret; with the caret
        ' at the end there is no tail and the code is simply appended. Example: "hello" with the
        ' caret at 2 becomes "he" & "^3" & "llo" = "he^3llo".
        If lStartSelection < txtMessagesQuickMessage.Text.Length Then
            sNewText &= Mid(txtMessagesQuickMessage.Text, lStartSelection + 1)
        End If

        ' Replacing the whole Text loses the caret position, which is why it is set again below.
        txtMessagesQuickMessage.Text = sNewText

        'reset the selected start and length back to nothing
        txtMessagesQuickMessage.Focus()
        ' +2 skips the two inserted characters; in the example the caret lands at 4, just before
        ' "llo".
        txtMessagesQuickMessage.SelectionStart = lStartSelection + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion as the yellow button, using ^0.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageBlack.Click
        Dim lStartSelection As Integer = 0
        Dim sCharCode As String
        Dim sNewText As String = ""

        sCharCode = "^0"

        lStartSelection = txtMessagesQuickMessage.SelectionStart

        sNewText = Strings.Left(txtMessagesQuickMessage.Text, lStartSelection)

        sNewText &= sCharCode
        If lStartSelection < txtMessagesQuickMessage.Text.Length Then
            sNewText &= Mid(txtMessagesQuickMessage.Text, lStartSelection + 1)
        End If

        txtMessagesQuickMessage.Text = sNewText

        'reset the selected start and length back to nothing
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = lStartSelection + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion with ^1; in an empty box the result is just "^1" and the caret ends at 2.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageRed.Click
        Dim lStartSelection As Integer = 0
        Dim sCharCode As String
        Dim sNewText As String = ""

        sCharCode = "^1"

        lStartSelection = txtMessagesQuickMessage.SelectionStart

        sNewText = Strings.Left(txtMessagesQuickMessage.Text, lStartSelection)

        sNewText &= sCharCode
        If lStartSelection < txtMessagesQuickMessage.Text.Length Then
            sNewText &= Mid(txtMessagesQuickMessage.Text, lStartSelection + 1)
        End If

        txtMessagesQuickMessage.Text = sNewText

        'reset the selected start and length back to nothing
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = lStartSelection + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Same insertion with ^2; with the caret at 0 in "hi", Left returns "" and the text becomes
    ''' "^2hi".
    ''' </summary>
    Private Sub cmdMessagesQuickMessageGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageGreen.Click
        Dim lStartSelection As Integer = 0
        Dim sCharCode As String
        Dim sNewText As String = ""

        sCharCode = "^2"

        lStartSelection = txtMessagesQuickMessage.SelectionStart

        sNewText = Strings.Left(txtMessagesQuickMessage.Text, lStartSelection)

        sNewText &= sCharCode
        If lStartSelection < txtMessagesQuickMessage.Text.Length Then
            sNewText &= Mid(txtMessagesQuickMessage.Text, lStartSelection + 1)
        End If

        txtMessagesQuickMessage.Text = sNewText

        'reset the selected start and length back to nothing
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = lStartSelection + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' ^4 form of the same insertion; a selected run of text is kept and ends up after the code.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageBlue.Click
        Dim lStartSelection As Integer = 0
        Dim sCharCode As String
        Dim sNewText As String = ""

        sCharCode = "^4"

        lStartSelection = txtMessagesQuickMessage.SelectionStart

        sNewText = Strings.Left(txtMessagesQuickMessage.Text, lStartSelection)

        sNewText &= sCharCode
        If lStartSelection < txtMessagesQuickMessage.Text.Length Then
            sNewText &= Mid(txtMessagesQuickMessage.Text, lStartSelection + 1)
        End If

        txtMessagesQuickMessage.Text = sNewText

        'reset the selected start and length back to nothing
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = lStartSelection + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' ^5 form of the same insertion; only the selection start, not its length, decides where the
    ''' code goes.
    ''' </summary>
    Private Sub cmdMessagesQuickMessageCyan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessageCyan.Click
        Dim lStartSelection As Integer = 0
        Dim sCharCode As String
        Dim sNewText As String = ""

        sCharCode = "^5"

        lStartSelection = txtMessagesQuickMessage.SelectionStart

        sNewText = Strings.Left(txtMessagesQuickMessage.Text, lStartSelection)

        sNewText &= sCharCode
        If lStartSelection < txtMessagesQuickMessage.Text.Length Then
            sNewText &= Mid(txtMessagesQuickMessage.Text, lStartSelection + 1)
        End If

        txtMessagesQuickMessage.Text = sNewText

        'reset the selected start and length back to nothing
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = lStartSelection + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' ^6 form of the same insertion.
    ''' </summary>
    Private Sub cmdMessagesQuickMessagePink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagePink.Click
        Dim lStartSelection As Integer = 0
        Dim sCharCode As String
        Dim sNewText As String = ""

        sCharCode = "^6"

        lStartSelection = txtMessagesQuickMessage.SelectionStart

        sNewText = Strings.Left(txtMessagesQuickMessage.Text, lStartSelection)

        sNewText &= sCharCode
        If lStartSelection < txtMessagesQuickMessage.Text.Length Then
            sNewText &= Mid(txtMessagesQuickMessage.Text, lStartSelection + 1)
        End If

        txtMessagesQuickMessage.Text = sNewText

        'reset the selected start and length back to nothing
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = lStartSelection + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' ^7 form of the same insertion.
    ''' </summary>
    Private Sub cmdMessagesQuickMessagWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagWhite.Click
        Dim lStartSelection As Integer = 0
        Dim sCharCode As String
        Dim sNewText As String = ""

        sCharCode = "^7"

        lStartSelection = txtMessagesQuickMessage.SelectionStart

        sNewText = Strings.Left(txtMessagesQuickMessage.Text, lStartSelection)

        sNewText &= sCharCode
        If lStartSelection < txtMessagesQuickMessage.Text.Length Then
            sNewText &= Mid(txtMessagesQuickMessage.Text, lStartSelection + 1)
        End If

        txtMessagesQuickMessage.Text = sNewText

        'reset the selected start and length back to nothing
        txtMessagesQuickMessage.Focus()
        ' The +2 here and in every sibling handler relies on each code being exactly two
        ' characters long.
        txtMessagesQuickMessage.SelectionStart = lStartSelection + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' ^8 form of the same insertion.
    ''' </summary>
    Private Sub cmdMessagesQuickMessagGrey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagGrey.Click
        Dim lStartSelection As Integer = 0
        Dim sCharCode As String
        Dim sNewText As String = ""

        sCharCode = "^8"

        lStartSelection = txtMessagesQuickMessage.SelectionStart

        sNewText = Strings.Left(txtMessagesQuickMessage.Text, lStartSelection)

        sNewText &= sCharCode
        If lStartSelection < txtMessagesQuickMessage.Text.Length Then
            sNewText &= Mid(txtMessagesQuickMessage.Text, lStartSelection + 1)
        End If

        txtMessagesQuickMessage.Text = sNewText

        'reset the selected start and length back to nothing
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = lStartSelection + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' ^9 form of the same insertion.
    ''' </summary>
    Private Sub cmdMessagesQuickMessagOdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickMessagOdd.Click
        Dim lStartSelection As Integer = 0
        Dim sCharCode As String
        Dim sNewText As String = ""

        sCharCode = "^9"

        lStartSelection = txtMessagesQuickMessage.SelectionStart

        sNewText = Strings.Left(txtMessagesQuickMessage.Text, lStartSelection)

        sNewText &= sCharCode
        If lStartSelection < txtMessagesQuickMessage.Text.Length Then
            sNewText &= Mid(txtMessagesQuickMessage.Text, lStartSelection + 1)
        End If

        txtMessagesQuickMessage.Text = sNewText

        'reset the selected start and length back to nothing
        txtMessagesQuickMessage.Focus()
        txtMessagesQuickMessage.SelectionStart = lStartSelection + 2
        txtMessagesQuickMessage.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Empties the quick message box only; nothing is sent to the server.
    ''' </summary>
    Private Sub cmdMessagesQuickmessageClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessagesQuickmessageClear.Click
        txtMessagesQuickMessage.Text = ""
    End Sub

    Private Sub lstMessagesGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'make sure we disable editing results as we change from one group to another
        bMessageEditMode = False

        ' The selected entry, an Object, is passed straight to Get_Messages as the group to load.
        Get_Messages(lstMessagesGroups.SelectedItem)

    End Sub

    ''' <summary>
    ''' Creates a group from the trimmed text box value, adds it to the list and selects it.
    ''' </summary>
    Private Sub cmdMessageGroupAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sGroupName As String
        Dim sResult As String = ""
        sGroupName = ""

        sGroupName = txtMessagesGroupNew.Text.Trim

        ' An empty or whitespace-only name does nothing.
        If sGroupName = "" Then Exit Sub

        sResult = Save_New_Message_Group(sGroupName)
        ' Any reply from Save_New_Message_Group other than "OK" is reported to the user as a
        ' duplicate group name.
        If sResult = "OK" Then
            lstMessagesGroups.Items.Add(sGroupName)
            txtMessagesGroupNew.Text = ""
            ' The name was just appended, so Count - 1 is its index; selecting it raises the
            ' list's SelectedIndexChanged event.
            lstMessagesGroups.SelectedIndex = lstMessagesGroups.Items.Count - 1
        Else
            MsgBox("Message group already exists.", MsgBoxStyle.Exclamation, "RconMax(MW)")
        End If

    End Sub

    Private Sub cmdMessageGroupDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Deletes the group named by the current selection and then calls Get_Message_Groups; the
        ' list control is not edited directly here.
        Delete_Message_Group(lstMessagesGroups.SelectedItem)
        Get_Message_Groups()
    End Sub

    ''' <summary>
    ''' Moves the selected message one place up; the change lives only in the list until it is
    ''' saved.
    ''' </summary>
    Private Sub cmdMessageMoveUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lThisIndex As Integer
        Dim sItemCopy As String = ""

        lThisIndex = lstMessagesMessage.SelectedIndex
        ' Covers both no selection (-1) and the top item, which cannot move up.
        If lThisIndex <= 0 Then Exit Sub

        sItemCopy = lstMessagesMessage.SelectedItem

        ' Inserting the copy one place higher pushes the original down to lThisIndex + 1, the
        ' index removed next. Example: A,B,C with C (2) selected becomes A,C,B,C, then A,C,B, and
        ' index 1 is selected. Removal is by index, so duplicate texts are handled.
        lstMessagesMessage.Items.Insert(lThisIndex - 1, sItemCopy)
        lstMessagesMessage.Items.RemoveAt(lThisIndex + 1)
        lstMessagesMessage.SelectedIndex = lThisIndex - 1

        ' Enables saving because the list order now differs from the one that was loaded.
        cmdMessageSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Moves the selected message one place down, keeping it selected.
    ''' </summary>
    Private Sub cmdMessageMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lThisIndex As Integer
        Dim lMaxItems As Integer
        Dim sItemCopy As String = ""

        lMaxItems = lstMessagesMessage.Items.Count
        lThisIndex = lstMessagesMessage.SelectedIndex
        ' Nothing selected, so nothing to move.
        If lThisIndex < 0 Then Exit Sub
        ' A single item cannot move.
        If lMaxItems = 1 Then Exit Sub

        If lThisIndex = lstMessagesMessage.Items.Count - 1 Then
            'at the bottom last one in the list so cant move down
            Exit Sub
        End If

        sItemCopy = lstMessagesMessage.SelectedItem

        ' On the second-last item the copy is appended with Add. Example: A,B,C with B (1)
        ' selected becomes A,B,C,B, removing index 1 gives A,C,B, and index 2 is selected.
        If (lThisIndex + 1) = lMaxItems - 1 Then
            'if on second last one
            'go to the bottom of the list then...
            lstMessagesMessage.Items.Add(sItemCopy)
            lstMessagesMessage.Items.RemoveAt(lThisIndex)
            lstMessagesMessage.SelectedIndex = lThisIndex + 1
        Else
            ' Inserting two places down puts the copy after the next item, and removing the
            ' original shifts it back to lThisIndex + 1. Example: A,B,C,D with A selected gives
            ' A,B,A,C,D, then B,A,C,D, and index 1 is selected.
            lstMessagesMessage.Items.Insert(lThisIndex + 2, sItemCopy)
            lstMessagesMessage.Items.RemoveAt(lThisIndex)
            lstMessagesMessage.SelectedIndex = lThisIndex + 1
        End If

        ' As when moving up, the reordered list is unsaved, so the save button is enabled.
        cmdMessageSave.Enabled = True

    End Sub

#End Region

End Class
