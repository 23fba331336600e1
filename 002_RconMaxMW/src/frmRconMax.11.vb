' Handles the server-settings controls of the form. It provides digit-only key filters for the
' numeric boxes, change handlers that mark a setting as edited, a confirmed quit command, and one
' send button that turns edited settings into text commands for Socket_Send_Message. Each change
' handler sets the matching Dc member to True, and the two client-count boxes also tint themselves
' with MyBackColourDataChange. cmdServerGeneralSend_Click later reads those members in a fixed
' order, sends one command for each True member, sets it back to False and restores MyBackColour
' on text boxes. The max and private client boxes also keep txtServerPublicClients equal to their
' difference.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts only the digits 0 to 9 and Chr(8), which is backspace. Setting e.Handled to True for
    ''' any other character stops it from reaching the box, so letters, minus signs and decimal
    ''' points cannot be typed.
    ''' </summary>
    Private Sub txtServerMinPing_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerMinPing.KeyPress
        Select Case e.KeyChar
            ' The empty case body means listed characters fall through with e.Handled still False,
            ' so the box accepts them.
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
            Case Else
                e.Handled = True
        End Select
    End Sub


    ''' <summary>
    ''' Same digit-and-backspace filter; the send handler puts this text in quotes after sv_maxping.
    ''' </summary>
    Private Sub txtServerMaxPing_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerMaxPing.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter. The public-slot subtraction also checks that its CDbl input
    ''' is numeric.
    ''' </summary>
    Private Sub txtServerMaxClients_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerMaxClients.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtServerMaxClients_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerMaxClients.TextChanged
        ' Marks max clients as edited. While this member is True, the send handler sends
        ' sv_maxclients and then fast_restart.
        Dc.ServerMaxClients = True
        txtServerMaxClients.BackColor = MyBackColourDataChange
        ' CDbl throws on empty or non-numeric text, so the subtraction waits until both boxes hold
        ' numbers. The digit-only KeyPress filter keeps typed input to whole numbers.
        If IsNumeric(txtServerMaxClients.Text) And IsNumeric(txtServerPrivateClients.Text) Then
            txtServerPublicClients.Text = CStr(CDbl(txtServerMaxClients.Text) - CDbl(txtServerPrivateClients.Text))
            txtServerPublicClients.BackColor = MyBackColour
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter. The public-slot subtraction also checks that its CDbl input
    ''' is numeric.
    ''' </summary>
    Private Sub txtServerPrivateClients_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerPrivateClients.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtServerPrivateClients_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerPrivateClients.TextChanged
        ' Marks private clients as edited; sending this setting adds no restart command.
        Dc.ServerPrivateClients = True
        txtServerPrivateClients.BackColor = MyBackColourDataChange
        ' Mirrors the max-clients handler, so the public count refreshes whichever box is edited.
        ' For example, 24 max and 4 private gives "20"; 4 max and 10 private gives "-6", because
        ' nothing here compares the two values.
        If IsNumeric(txtServerMaxClients.Text) And IsNumeric(txtServerPrivateClients.Text) Then
            txtServerPublicClients.Text = CStr(CDbl(txtServerMaxClients.Text) - CDbl(txtServerPrivateClients.Text))
            txtServerPublicClients.BackColor = MyBackColour
            Dc.ServerPrivateClients = True
        End If
    End Sub

    Private Sub txtServerReconnectLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerReconnectLimit.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Digit filter for the temp-ban time, which the send handler appends unquoted after
    ''' sv_kickBanTime.
    ''' </summary>
    Private Sub txtServerTempBanDuration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerTempBanDuration.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Asks for confirmation before sending quit. DefaultButton2 makes No the default button, so
    ''' pressing Enter cancels.
    ''' </summary>
    Private Sub cmdServerShutDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerShutDown.Click
        Dim msgText As String
        Dim msgBoxAnswer As String = ""
        msgText = ""
        msgText = "Sending a QUIT command to the server will close it down."
        msgText = msgText & vbCrLf & vbCrLf
        msgText = msgText & "If your server is set to auto restart"
        msgText = msgText & vbCrLf
        msgText = msgText & "then it should restart after a short time."
        msgText = msgText & vbCrLf & vbCrLf
        msgText = msgText & "Are you sure you want to continue?"
        ' MsgBox returns a MsgBoxResult. Converting it to Integer and then to String turns Yes
        ' into "6" and No into "7", which the next line compares as text.
        msgBoxAnswer = CStr(CInt(MsgBox(msgText, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "RconMax(MW)")))
        If msgBoxAnswer = "6" Then
            ' Only the Yes answer sends the bare quit command; closing or answering No sends
            ' nothing.
            Call Socket_Send_Message("quit")
        End If
    End Sub

    ''' <summary>
    ''' Checkbox handlers only set the Dc member, and nothing is sent until the send button is
    ''' clicked. Toggling twice still leaves the member True, so the box's current checked state is
    ''' what gets sent.
    ''' </summary>
    Private Sub chkServerPure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServerPure.CheckedChanged
        Dc.ServerPure = True
    End Sub

    Private Sub chkServerFloodProtect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServerFloodProtect.CheckedChanged
        Dc.ServerFloodProtect = True
    End Sub

    Private Sub chkServerAllowAnonymous_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServerAllowAnonymous.CheckedChanged
        Dc.ServerAllowAnonymous = True
    End Sub

    Private Sub chkServerDissableClientConsole_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServerDissableClientConsole.CheckedChanged
        Dc.ServerDissableClientConsole = True
    End Sub

    ''' <summary>
    ''' Walks a fixed list of settings and, for each one whose Dc member is True, sends one command
    ''' built from the control's value at click time. It then clears that member, so a second click
    ''' sends nothing for unchanged settings. Text values are wrapped in double quotes; for example,
    ''' a host name of My Server becomes sv_hostname "My Server".
    ''' </summary>
    Private Sub cmdServerGeneralSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerGeneralSend.Click
        If Dc.ServerHostName = True Then
            ' Chr(Keys.Space) gives a space and Chr(34) a double quote, so spaces inside the host
            ' name stay within one quoted argument.
            Call Socket_Send_Message("sv_hostname" & Chr(Keys.Space) & Chr(34) & txtServerHostName.Text & Chr(34))
            Dc.ServerHostName = False
            txtServerHostName.BackColor = MyBackColour
        End If

        If Dc.ServerReconnectLimit = True Then
            Call Socket_Send_Message("sv_reconnectlimit" & Chr(Keys.Space) & Chr(34) & txtServerReconnectLimit.Text & Chr(34))
            Dc.ServerReconnectLimit = False
            txtServerReconnectLimit.BackColor = MyBackColour
        End If

        If Dc.ServerAdmins = True Then
            ' The _admin, _maps, _website, _email and _location settings follow the same quoted
            ' pattern and pass the box text through unchanged.
            Call Socket_Send_Message("_admin" & Chr(Keys.Space) & Chr(34) & txtServerAdmin.Text & Chr(34))
            Dc.ServerAdmins = False
            txtServerAdmin.BackColor = MyBackColour
        End If

        If Dc.ServerMaps = True Then
            Call Socket_Send_Message("_maps" & Chr(Keys.Space) & Chr(34) & txtServerMaps.Text & Chr(34))
            Dc.ServerMaps = False
            txtServerMaps.BackColor = MyBackColour
        End If

        If Dc.ServerWebsite = True Then
            Call Socket_Send_Message("_website" & Chr(Keys.Space) & Chr(34) & txtServerWebsite.Text & Chr(34))
            Dc.ServerWebsite = False
            txtServerWebsite.BackColor = MyBackColour
        End If

        If Dc.ServerEmail = True Then
            Call Socket_Send_Message("_email" & Chr(Keys.Space) & Chr(34) & txtServerEmail.Text & Chr(34))
            Dc.ServerEmail = False
            txtServerEmail.BackColor = MyBackColour
        End If

        If Dc.ServerLocation = True Then
            Call Socket_Send_Message("_location" & Chr(Keys.Space) & Chr(34) & txtServerLocation.Text & Chr(34))
            Dc.ServerLocation = False
            txtServerLocation.BackColor = MyBackColour
        End If

        If Dc.ServerMinPing = True Then
            ' Ping and rate values are quoted too, even though their boxes accept only typed
            ' digits.
            Call Socket_Send_Message("sv_minping" & Chr(Keys.Space) & Chr(34) & txtServerMinPing.Text & Chr(34))
            Dc.ServerMinPing = False
            txtServerMinPing.BackColor = MyBackColour
        End If

        If Dc.ServerMaxPing = True Then
            Call Socket_Send_Message("sv_maxping" & Chr(Keys.Space) & Chr(34) & txtServerMaxPing.Text & Chr(34))
            Dc.ServerMaxPing = False
            txtServerMaxPing.BackColor = MyBackColour
        End If

        If Dc.ServerMaxRate = True Then
            Call Socket_Send_Message("sv_maxrate" & Chr(Keys.Space) & Chr(34) & txtServerMaxRate.Text & Chr(34))
            Dc.ServerMaxRate = False
            txtServerMaxRate.BackColor = MyBackColour
        End If

        If Dc.ServerMaxClients = True Then
            Call Socket_Send_Message("sv_maxclients" & Chr(Keys.Space) & Chr(34) & txtServerMaxClients.Text & Chr(34))
            Dc.ServerMaxClients = False
            txtServerMaxClients.BackColor = MyBackColour
            ' fast_restart is sent inside this block, right after sv_maxclients and before
            ' sv_privateclients, so only a change to max clients triggers it.
            Call Socket_Send_Message("fast_restart")
        End If

        If Dc.ServerPrivateClients = True Then
            Call Socket_Send_Message("sv_privateclients" & Chr(Keys.Space) & Chr(34) & txtServerPrivateClients.Text & Chr(34))
            Dc.ServerPrivateClients = False
            txtServerPrivateClients.BackColor = MyBackColour
        End If

        ' Checkbox settings send 1 for checked and 0 for unchecked, without quotes. The member is
        ' cleared, but no colour is reset because these checkbox handlers never recolour their
        ' control.
        If Dc.ServerPure = True Then
            If chkServerPure.Checked = True Then
                Call Socket_Send_Message("sv_pure 1")
            Else
                Call Socket_Send_Message("sv_pure 0")
            End If
            Dc.ServerPure = False
        End If

        If Dc.ServerVoice = True Then
            If chkServerVoice.Checked = True Then
                Call Socket_Send_Message("sv_voice 1")
            Else
                Call Socket_Send_Message("sv_voice 0")
            End If
            Dc.ServerVoice = False
        End If

        If Dc.ServerAllowAnonymous = True Then
            If chkServerAllowAnonymous.Checked = True Then
                Call Socket_Send_Message("sv_allowanonymous 1")
            Else
                Call Socket_Send_Message("sv_allowanonymous 0")
            End If
            Dc.ServerAllowAnonymous = False
        End If

        If Dc.ServerDissableClientConsole = True Then
            If chkServerDissableClientConsole.Checked = True Then
                Call Socket_Send_Message("sv_disableClientConsole 1")
            Else
                Call Socket_Send_Message("sv_disableClientConsole 0")
            End If
            Dc.ServerDissableClientConsole = False
        End If

        If Dc.ServerFloodProtect = True Then
            If chkServerFloodProtect.Checked = True Then
                Call Socket_Send_Message("sv_floodProtect 1")
            Else
                Call Socket_Send_Message("sv_floodProtect 0")
            End If
            Dc.ServerFloodProtect = False
        End If

        If Dc.ServerTempBanDuration = True Then
            ' Unlike the quoted settings above, sv_kickBanTime, sv_connectTimeout and sv_timeout
            ' append the raw text after a plain space.
            Call Socket_Send_Message("sv_kickBanTime" & " " & txtServerTempBanDuration.Text)
            Dc.ServerTempBanDuration = False
            txtServerTempBanDuration.BackColor = MyBackColour
        End If

        ' The radio choice maps to a number: Off sends 0, Normal 1 and Reflective 2. If none of
        ' those three is checked, the final Else sends 3.
        If Dc.ServerFriendlyFire = True Then
            If rbServerFriendlyFireOff.Checked = True Then
                Call Socket_Send_Message("scr_team_fftype 0")
            Else
                If rbServerFriendlyNormal.Checked = True Then
                    Call Socket_Send_Message("scr_team_fftype 1")
                Else
                    If rbServerFriendlyFireReflective.Checked = True Then
                        Call Socket_Send_Message("scr_team_fftype 2")
                    Else
                        Call Socket_Send_Message("scr_team_fftype 3")
                    End If
                End If
            End If
            Dc.ServerFriendlyFire = False
        End If

        ' Off sends 0 and Team sends 1; any other radio state falls to the Else and sends 2.
        If Dc.ServerSpectate = True Then
            If rbServerSpectateOff.Checked = True Then
                Call Socket_Send_Message("scr_game_spectatetype 0")
            Else
                If rbServerSpectateTeam.Checked = True Then
                    Call Socket_Send_Message("scr_game_spectatetype 1")
                Else
                    Call Socket_Send_Message("scr_game_spectatetype 2")
                End If
            End If
            Dc.ServerSpectate = False
        End If

        If Dc.ServerTeamBalance = True Then
            If chkServerTeamBalance.Checked = True Then
                Call Socket_Send_Message("scr_teambalance 1")
            Else
                Call Socket_Send_Message("scr_teambalance 0")
            End If
            Dc.ServerTeamBalance = False
        End If

        If Dc.ServerVotingAllow = True Then
            If chkServerVotingAllow.Checked = True Then
                Call Socket_Send_Message("g_allowvote 1")
            Else
                Call Socket_Send_Message("g_allowvote 0")
            End If
            Dc.ServerVotingAllow = False
        End If

        If Dc.ServerKillCam = True Then
            If chkServerKillCam.Checked = True Then
                Call Socket_Send_Message("scr_game_allowkillcam 1")
            Else
                Call Socket_Send_Message("scr_game_allowkillcam 0")
            End If
            Dc.ServerKillCam = False
        End If

        If Dc.ServerVoice = True Then
            If chkServerVoice.Checked = True Then
                Call Socket_Send_Message("sv_voice 1")
            Else
                Call Socket_Send_Message("sv_voice 0")
            End If
            Dc.ServerVoice = False
        End If

        If Dc.ServerVoiceQuality = True Then
            ' Sends the combo box's displayed text after a space, unquoted. An empty selection
            ' therefore sends the command name followed only by a trailing space.
            Call Socket_Send_Message("sv_voicequality" & Chr(Keys.Space) & cbServerVoiceQuallity.Text)
            Dc.ServerVoiceQuality = False
        End If

        If Dc.ServerConnectionTimeOut = True Then
            Call Socket_Send_Message("sv_connectTimeout" & " " & txtServerConnectionTimeOut.Text)
            txtServerConnectionTimeOut.BackColor = MyBackColour
            Dc.ServerConnectionTimeOut = False
        End If

        If Dc.ServerTimeOut = True Then
            Call Socket_Send_Message("sv_timeout" & " " & txtServerTimeOut.Text)
            txtServerTimeOut.BackColor = MyBackColour
            Dc.ServerTimeOut = False
        End If

    End Sub

    ''' <summary>
    ''' Digit filter for the max rate box, whose text the send handler wraps in quotes after
    ''' sv_maxrate.
    ''' </summary>
    Private Sub txtServerMaxRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerMaxRate.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Like the other checkbox handlers, this only marks the setting; g_allowvote goes out on the
    ''' next click of the send button.
    ''' </summary>
    Private Sub chkServerVotingAllow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServerVotingAllow.CheckedChanged
        Dc.ServerVotingAllow = True
    End Sub

    Private Sub chkServerKillCam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServerKillCam.CheckedChanged
        Dc.ServerKillCam = True
    End Sub

    Private Sub chkServerTeamBalance_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServerTeamBalance.CheckedChanged
        Dc.ServerTeamBalance = True
    End Sub

    Private Sub chkServerVoice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServerVoice.CheckedChanged
        Dc.ServerVoice = True
    End Sub

    ''' <summary>
    ''' Fires on every selection change, including one made from code. The send handler then sends
    ''' whatever text the combo shows at that time.
    ''' </summary>
    Private Sub cbServerVoiceQuallity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbServerVoiceQuallity.SelectedIndexChanged
        Dc.ServerVoiceQuality = True
    End Sub

End Class
