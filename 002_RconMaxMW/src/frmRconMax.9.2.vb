' Event handlers for a server-settings page of a remote console form. They track which settings
' the user has edited and push only those to the game server as console commands. Numeric text
' boxes accept digits and backspace: an accepted key sets a matching form-level dirty flag and
' tints the box with MyBackColourDataChange. Checkbox, radio button and combo box change events
' set flags the same way, and these events also fire when a value is set from code. The general
' send button walks the flags in a fixed order and sends one command per dirty setting through
' Socket_Send_Message. It then clears each flag and restores MyBackColour, so the same change is
' not sent twice.
Option Strict Off
Option Explicit On

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' This runs before the character reaches the box. A digit or backspace marks the private
    ''' client count as edited and tints the box. A key that falls to Case Else gets e.Handled set,
    ''' so the box does not insert it. Option Strict Off is what lets the string key be compared
    ''' with the integer case values. The numeric boxes below repeat this pattern.
    ''' </summary>
    Private Sub txtServerPrivateClients_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerPrivateClients.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bServerPrivateClients = True
                txtServerPrivateClients.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtServerPrivateClients_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServerPrivateClients.TextChanged

        ' Both boxes must be non-empty, because CDbl on an empty string fails. While either box is
        ' blank, the public count keeps its previous text.
        If txtServerMaxClients.Text <> "" And txtServerPrivateClients.Text <> "" Then
            ' Public slots are derived as max minus private. For example, max 18 and private 2
            ' give "16". A private count above the max gives a negative result: 10 and 12 give
            ' "-2".
            txtServerPublicClients.Text = CStr(CDbl(txtServerMaxClients.Text) - CDbl(txtServerPrivateClients.Text))
            ' The derived box gets the normal colour, not the edit colour, because the general
            ' send never transmits a public count.
            txtServerPublicClients.BackColor = MyBackColour
            ' The flag is set here as well as in KeyPress. So any change to this text, including
            ' one made from code, queues sv_privateclients for the next send.
            bServerPrivateClients = True
        End If

    End Sub

    ''' <summary>
    ''' This uses the same digit filter as the private clients box. An accepted key queues
    ''' sv_reconnectlimit.
    ''' </summary>
    Private Sub txtServerReconnectLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerReconnectLimit.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bServerReconnectLimit = True
                txtServerReconnectLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' An accepted key queues sv_kickBanTime, which the general send appends without quotes.
    ''' </summary>
    Private Sub txtServerTempBanDuration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerTempBanDuration.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bServerTempBanDuration = True
                txtServerTempBanDuration.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Asks for confirmation first, because quit closes the server rather than changing a setting.
    ''' </summary>
    Private Sub cmdServerShutDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdServerShutDown.Click


        Dim sAnswer As String = ""
        Dim sMsg As String = ""

        sMsg = ("Sending a QUIT command to the server will close it down.")
        sMsg = sMsg & vbCrLf & vbCrLf
        sMsg = sMsg & ("If your server is set to auto restart")
        sMsg = sMsg & vbCrLf
        sMsg = sMsg & ("then it should restart after a short time.")
        sMsg = sMsg & vbCrLf & vbCrLf
        sMsg = sMsg & ("Are you sure you want to continue?")

        ' DefaultButton2 makes No the default, so pressing Enter declines. The MsgBoxResult is
        ' held in a string and compared with vbYes, relying on Option Strict Off to convert
        ' between the two.
        sAnswer = MsgBox(sMsg, MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2 Or vbYesNo, ("RconMax(MW)"))

        If sAnswer = vbYes Then
            ' Only a Yes answer sends anything. Any other answer leaves the server untouched.
            Socket_Send_Message(("quit"))
        End If

    End Sub

    ''' <summary>
    ''' This only records that the setting changed. The flag carries no value, so the general send
    ''' reads chkServerPure.Checked at the moment it runs.
    ''' </summary>
    Private Sub chkServerPure_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerPure.CheckedChanged
        bServerPure = True
    End Sub

    Private Sub chkServerAntilag_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerAntilag.CheckedChanged
        bServerAntiLag = True
    End Sub

    Private Sub chkServerFloodProtect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerFloodProtect.CheckedChanged
        bServerFloodProtect = True
    End Sub

    Private Sub chkServerAllowAnonymous_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerAllowAnonymous.CheckedChanged
        bServerAllowAnonymous = True
    End Sub

    Private Sub chkServerDissableClientConsole_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerDissableClientConsole.CheckedChanged
        bServerDissableClientConsole = True
    End Sub

    ''' <summary>
    ''' Each block below tests its dirty flag, sends one command, then clears the flag and restores
    ''' the normal colour. A second click therefore sends only what was edited since the first, and
    ''' unedited settings are never sent. Commands go out in the order written here.
    ''' </summary>
    Private Sub cmdServerGeneralSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdServerGeneralSend.Click

        If bServerHostName = True Then
            ' Text settings are wrapped in double quotes (Chr(34)), so a value with spaces goes
            ' out as one quoted string. For example, a host name of My Server becomes sv_hostname
            ' "My Server".
            Socket_Send_Message(("sv_hostname ") & Chr(34) & txtServerHostName.Text & Chr(34))
            bServerHostName = False
            txtServerHostName.BackColor = MyBackColour
        End If

        If bServerReconnectLimit = True Then
            Socket_Send_Message(("sv_reconnectlimit ") & Chr(34) & txtServerReconnectLimit.Text & Chr(34))
            bServerReconnectLimit = False
            txtServerReconnectLimit.BackColor = MyBackColour
        End If

        If bServerAdmins = True Then
            ' _admin, _maps, _website, _email and _location are sent the same way as the host
            ' name, each with its own flag and text box.
            Socket_Send_Message(("_admin ") & Chr(34) & txtServerAdmin.Text & Chr(34))
            bServerAdmins = False
            txtServerAdmin.BackColor = MyBackColour
        End If

        If bServerMaps = True Then
            Socket_Send_Message(("_maps ") & Chr(34) & txtServerMaps.Text & Chr(34))
            bServerMaps = False
            txtServerMaps.BackColor = MyBackColour
        End If

        If bServerWebsite = True Then
            Socket_Send_Message(("_website ") & Chr(34) & txtServerWebsite.Text & Chr(34))
            bServerWebsite = False
            txtServerWebsite.BackColor = MyBackColour
        End If

        If bServerEmail = True Then
            Socket_Send_Message(("_email ") & Chr(34) & txtServerEmail.Text & Chr(34))
            bServerEmail = False
            txtServerEmail.BackColor = MyBackColour
        End If

        If bServerLocation = True Then
            Socket_Send_Message(("_location ") & Chr(34) & txtServerLocation.Text & Chr(34))
            bServerLocation = False
            txtServerLocation.BackColor = MyBackColour
        End If

        If bServerMinPing = True Then
            Socket_Send_Message(("sv_minping ") & Chr(34) & txtServerMinPing.Text & Chr(34))
            bServerMinPing = False
            txtServerMinPing.BackColor = MyBackColour
        End If

        If bServerMaxPing = True Then
            Socket_Send_Message(("sv_maxping ") & Chr(34) & txtServerMaxPing.Text & Chr(34))
            bServerMaxPing = False
            txtServerMaxPing.BackColor = MyBackColour
        End If

        If bServerMaxRate = True Then
            Socket_Send_Message(("sv_maxrate ") & Chr(34) & txtServerMaxRate.Text & Chr(34))
            bServerMaxRate = False
            txtServerMaxRate.BackColor = MyBackColour
        End If

        ' Max clients is the only setting here that triggers an extra command after it is sent.
        If bServerMaxClients = True Then
            Socket_Send_Message(("sv_maxclients ") & Chr(34) & txtServerMaxClients.Text & Chr(34))
            bServerMaxClients = False
            txtServerMaxClients.BackColor = MyBackColour
            ' fast_restart goes out immediately after sv_maxclients. It precedes any private
            ' clients change further down, so that change reaches the server after the restart.
            Socket_Send_Message(("fast_restart"))
        End If

        If bServerPrivateClients = True Then
            Socket_Send_Message(("sv_privateclients ") & Chr(34) & txtServerPrivateClients.Text & Chr(34))
            bServerPrivateClients = False
            txtServerPrivateClients.BackColor = MyBackColour
        End If

        ' Checkbox settings send 1 when checked and 0 when not. The value is taken from the
        ' control at send time, not from when the flag was set.
        If bServerPure = True Then
            If chkServerPure.Checked Then
                Socket_Send_Message(("sv_pure 1"))
            Else
                Socket_Send_Message(("sv_pure 0"))
            End If
            bServerPure = False
        End If

        If bServerVoice = True Then
            If chkServerVoice.Checked Then
                Socket_Send_Message(("sv_voice 1"))
            Else
                Socket_Send_Message(("sv_voice 0"))
            End If
            bServerVoice = False
        End If

        If bServerAntiLag = True Then
            If chkServerAntilag.Checked Then
                Socket_Send_Message(("g_antilag 1"))
            Else
                Socket_Send_Message(("g_antilag 0"))
            End If
            bServerAntiLag = False
        End If

        If bServerAllowAnonymous = True Then
            If chkServerAllowAnonymous.Checked Then
                Socket_Send_Message(("sv_allowanonymous 1"))
            Else
                Socket_Send_Message(("sv_allowanonymous 0"))
            End If
            bServerAllowAnonymous = False
        End If

        If bServerDissableClientConsole = True Then
            If chkServerDissableClientConsole.Checked Then
                Socket_Send_Message(("sv_disableClientConsole 1"))
            Else
                Socket_Send_Message(("sv_disableClientConsole 0"))
            End If
            bServerDissableClientConsole = False
        End If

        If bServerFloodProtect = True Then
            If chkServerFloodProtect.Checked Then
                Socket_Send_Message(("sv_floodProtect 1"))
            Else
                Socket_Send_Message(("sv_floodProtect 0"))
            End If
            bServerFloodProtect = False
        End If

        If bServerTempBanDuration = True Then
            ' Unlike the quoted text settings above, the ban time is appended bare. An empty box
            ' sends the command name followed only by a space.
            Socket_Send_Message(("sv_kickBanTime ") & txtServerTempBanDuration.Text)
            bServerTempBanDuration = False
            txtServerTempBanDuration.BackColor = MyBackColour
        End If


        ' Friendly fire is chosen from a radio group: off sends 0, normal sends 1 and reflective
        ' sends 2. When none of those three is checked, the final Else sends 3, which is the case
        ' when the shared button is selected.
        If bServerFriendlyFire = True Then
            If rbServerFriendlyFireOff.Checked = True Then
                Socket_Send_Message("scr_team_fftype 0")
            Else
                If rbServerFriendlyNormal.Checked = True Then
                    Socket_Send_Message("scr_team_fftype 1")
                Else
                    If rbServerFriendlyFireReflective.Checked = True Then
                        Socket_Send_Message("scr_team_fftype 2")
                    Else
                        Socket_Send_Message("scr_team_fftype 3")
                    End If
                End If
            End If
            bServerFriendlyFire = False
        End If

        If bServerSpectate = True Then
            ' Spectate maps off to 0 and team to 1. Anything else, including the free button,
            ' falls through to 2.
            If rbServerSpectateOff.Checked = True Then
                Socket_Send_Message("scr_game_spectatetype 0")
            Else
                If rbServerSpectateTeam.Checked = True Then
                    Socket_Send_Message("scr_game_spectatetype 1")
                Else
                    Socket_Send_Message("scr_game_spectatetype 2")
                End If
            End If
            bServerSpectate = False
        End If

        ' Team balance, voting and kill cam follow the same 1/0 checkbox pattern as the server
        ' options above.
        If bServerTeamBalance = True Then
            If chkServerTeamBalance.Checked Then
                Socket_Send_Message(("scr_teambalance 1"))
            Else
                Socket_Send_Message(("scr_teambalance 0"))
            End If
            bServerTeamBalance = False
        End If

        If bServerVotingAllow = True Then
            If chkServerVotingAllow.Checked Then
                Socket_Send_Message(("g_allowvote 1"))
            Else
                Socket_Send_Message(("g_allowvote 0"))
            End If
            bServerVotingAllow = False
        End If

        If bServerKillCam = True Then
            If chkServerKillCam.Checked Then
                Socket_Send_Message(("scr_game_allowkillcam 1"))
            Else
                Socket_Send_Message(("scr_game_allowkillcam 0"))
            End If
            bServerKillCam = False
        End If

        If bServerVoice = True Then
            If chkServerVoice.Checked Then
                Socket_Send_Message(("sv_voice 1"))
            Else
                Socket_Send_Message(("sv_voice 0"))
            End If
            bServerVoice = False
        End If

        ' Voice quality is the combo box's current text, appended without quotes.
        If bServerVoiceQuality = True Then
            Socket_Send_Message(("sv_voicequality ") & cbServerVoiceQuallity.Text)
            bServerVoiceQuality = False
        End If

        ' Both timeouts come from digit-filtered boxes and are appended bare like the ban time.
        ' Each reset restores the colour that KeyPress changed.
        If bServerConnectionTimeOut = True Then
            Socket_Send_Message(("sv_connectTimeout ") & txtServerConnectionTimeOut.Text)
            txtServerConnectionTimeOut.BackColor = MyBackColour
            bServerConnectionTimeOut = False
        End If

        If bServerTimeOut = True Then
            Socket_Send_Message(("sv_timeout ") & txtServerTimeOut.Text)
            txtServerTimeOut.BackColor = MyBackColour
            bServerTimeOut = False
        End If

    End Sub


    ''' <summary>
    ''' An accepted key queues sv_maxrate, which the general send wraps in quotes.
    ''' </summary>
    Private Sub txtServerMaxRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerMaxRate.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bServerMaxRate = True
                txtServerMaxRate.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' These handlers only raise flags. The general send turns them into g_allowvote,
    ''' scr_game_allowkillcam and scr_teambalance with 1 or 0.
    ''' </summary>
    Private Sub chkServerVotingAllow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerVotingAllow.CheckedChanged
        bServerVotingAllow = True
    End Sub

    Private Sub chkServerKillCam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerKillCam.CheckedChanged
        bServerKillCam = True
    End Sub

    Private Sub chkServerTeamBalance_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerTeamBalance.CheckedChanged
        bServerTeamBalance = True
    End Sub

    ''' <summary>
    ''' The voice flag makes the general send emit sv_voice 1 or 0, based on the checkbox at send
    ''' time.
    ''' </summary>
    Private Sub chkServerVoice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerVoice.CheckedChanged
        bServerVoice = True
    End Sub

    ''' <summary>
    ''' Queues sv_voicequality whenever the selected item changes, including a selection made from
    ''' code.
    ''' </summary>
    Private Sub cbServerVoiceQuallity_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbServerVoiceQuallity.SelectedIndexChanged
        bServerVoiceQuality = True
    End Sub

    ''' <summary>
    ''' An accepted key queues sv_timeout. sv_connectTimeout below is handled the same way.
    ''' </summary>
    Private Sub txtServerTimeOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerTimeOut.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bServerTimeOut = True
                txtServerTimeOut.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtServerConnectionTimeOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServerConnectionTimeOut.KeyPress
        Select Case e.KeyChar.ToString
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack
                bServerConnectionTimeOut = True
                txtServerConnectionTimeOut.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Every button in the friendly fire group sets this one flag. CheckedChanged fires for the
    ''' button being cleared as well as the one being checked, so one click sets the flag twice.
    ''' That is harmless, because the send reads whichever button is checked.
    ''' </summary>
    Private Sub rbServerFriendlyFireOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerFriendlyFireOff.CheckedChanged
        bServerFriendlyFire = True
    End Sub

    Private Sub rbServerFriendlyNormal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerFriendlyNormal.CheckedChanged
        bServerFriendlyFire = True
    End Sub

    Private Sub rbServerFriendlyFireReflective_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerFriendlyFireReflective.CheckedChanged
        bServerFriendlyFire = True
    End Sub

    Private Sub rbServerFriendlyFireShared_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerFriendlyFireShared.CheckedChanged
        bServerFriendlyFire = True
    End Sub

    ''' <summary>
    ''' The spectate group works the same way with its own flag. The free button only needs to raise
    ''' the flag, since the send's final Else covers it.
    ''' </summary>
    Private Sub rbServerSpectateOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerSpectateOff.CheckedChanged
        bServerSpectate = True
    End Sub

    Private Sub rbServerSpectateTeam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerSpectateTeam.CheckedChanged
        bServerSpectate = True
    End Sub

    Private Sub rbServerSpectateFree_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbServerSpectateFree.CheckedChanged
        bServerSpectate = True
    End Sub

    ''' <summary>
    ''' Like the other checkbox handlers, this only records that the option changed. Any code acting
    ''' on the flag must read chkServerHardPoints.Checked itself to learn the new value.
    ''' </summary>
    Private Sub chkServerHardPoints_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerHardPoints.CheckedChanged
        bServerHardPoints = True
    End Sub

    Private Sub chkServerAllowArtillery_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerAllowArtillery.CheckedChanged
        bServerAllowArtillery = True
    End Sub

    Private Sub chkServerAllowUav_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerAllowUav.CheckedChanged
        bServerAllowUav = True
    End Sub

    Private Sub chkServerAllowHelicopter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerAllowHelicopter.CheckedChanged
        bServerAllowHelicopter = True
    End Sub

    ''' <summary>
    ''' Hardcore, old school, perks and head-shots-only flags follow the same pattern. Each has its
    ''' own flag, so toggling one does not queue the others.
    ''' </summary>
    Private Sub chkServerHardcore_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerHardcore.CheckedChanged
        bServerHardcore = True
    End Sub

    Private Sub chkServerOldSchool_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerOldSchool.CheckedChanged
        bServerOldSchool = True
    End Sub

    Private Sub chkServerPerks_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerPerks.CheckedChanged
        bServerPerks = True
    End Sub

    Private Sub chkServerHeadShotsOnly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerHeadShotsOnly.CheckedChanged
        bServerHeadShotsOnly = True
    End Sub

    ''' <summary>
    ''' This is the last game-option flag. Like the rest, it is set again on every change and stays
    ''' set until something clears it.
    ''' </summary>
    Private Sub chkServerForceUav_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServerForceUav.CheckedChanged
        bServerForceUav = True
    End Sub
End Class
