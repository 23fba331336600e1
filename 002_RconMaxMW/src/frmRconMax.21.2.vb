' Holds event handlers for the main form. The sniper button checks the sniper loadout combo boxes,
' turns each display name into a code through the Weapon_Code_* and Perk_Code helpers, and sends
' one console command per slot through Socket_Send_Message. Progress is shown on ssProgress. Other
' handlers keep attachment combos consistent with weapon and perk choices, pass config buttons
' through to the Create_Config_* routines, and set shared attachment flags.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    Private Sub cmdLoSniperSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoSniperSet.Click
        Dim sPrim As String = ""
        Dim sPrimAttach As String = ""
        Dim sSec As String = ""
        Dim sSecAttach As String = ""
        Dim sPerk1 As String = ""
        Dim sPerk2 As String = ""
        Dim sPerk3 As String = ""
        Dim sReturn As String = ""
        Dim sMessage As String = ""

        Dim iValue As Integer = 0
        Dim iCounter As Integer = 0

        sPrim = Me.cmbLoSniperPrim.Text
        sPrimAttach = Me.cmbLoSniperPrimAttach.Text
        sSec = Me.cmbLoSniperSec.Text
        sSecAttach = Me.cmbLoSniperSecAttch.Text
        sPerk1 = Me.cmbLoSniperPerk1.Text
        sPerk2 = Me.cmbLoSniperPerk2.Text
        sPerk3 = Me.cmbLoSniperPerk3.Text

        ' All seven boxes must be filled before any code is looked up or sent, so a half-filled
        ' form never sends a partial loadout.
        If sPrim = "" Or sPrimAttach = "" Or sSec = "" Or sSecAttach = "" Then
            MsgBox("You must select a value for each item.", MsgBoxStyle.Exclamation, "RconMax(MW)")
            Exit Sub
        End If

        If sPerk1 = "" Or sPerk2 = "" Or sPerk3 = "" Then
            MsgBox("You must select a value for each item.", MsgBoxStyle.Exclamation, "RconMax(MW)")
            Exit Sub
        End If

        ' Only the primary weapon and its attachment lookups take the class name; the secondary
        ' and perk lookups depend on the chosen text alone.
        sPrim = Weapon_Code_Prim("sniper", sPrim)
        sPrimAttach = Weapon_Code_Prim_Attach("sniper", sPrimAttach)
        sSec = Weapon_Code_Sec(sSec)
        sSecAttach = Weapon_Code_Sec_Attach(sSecAttach)
        sPerk1 = Perk_Code("perk1", sPerk1)
        sPerk2 = Perk_Code("perk2", sPerk2)
        sPerk3 = Perk_Code("perk3", sPerk3)

        ' The maximum of 7 matches the increments below: six loadout steps plus one for the
        ' optional restart. Without the restart the bar stops at 6; with it, it reaches 7.
        Me.ssProgress.ForeColor = Color.Red
        Me.ssProgress.Value = 0
        Me.ssProgress.Minimum = 0
        Me.ssProgress.Maximum = 7

        ' Only this first reply is checked. Any reply other than "OK" skips every later command,
        ' and the replies to the later sends are never read.
        sReturn = Socket_Send_Message("class_sniper_primary " & sPrim)
        If sReturn <> "OK" Then
            'Game not hosting
        Else
            ' Each increment comes just before the next send. The value is 1 while the attachment
            ' is sent and 6 while perk3 is sent.
            Me.ssProgress.Value += 1
            Socket_Send_Message("class_sniper_primary_attachment " & sPrimAttach)
            Me.ssProgress.Value += 1
            Socket_Send_Message("class_sniper_secondary " & sSec)
            Me.ssProgress.Value += 1
            Socket_Send_Message("class_sniper_secondary_attachment " & sSecAttach)
            Me.ssProgress.Value += 1
            Socket_Send_Message("class_sniper_perk1 " & sPerk1)
            Me.ssProgress.Value += 1
            Socket_Send_Message("class_sniper_perk2 " & sPerk2)
            Me.ssProgress.Value += 1
            Socket_Send_Message("class_sniper_perk3 " & sPerk3)

            ' The fast_restart command follows the perks so the restarted map picks up the new
            ' loadout.
            If Me.chkLoRestartMap.Checked = True Then
                Me.ssProgress.Value += 1
                Socket_Send_Message("fast_restart")
            End If
        End If

        ' This runs whether or not the server replied "OK", so the bar always ends full and green.
        Me.ssProgress.Maximum = 1
        Me.ssProgress.Value = 1
        Me.ssProgress.ForeColor = Color.LawnGreen
        Me.ssProgress.Value = Me.ssProgress.Maximum

    End Sub

    Private Sub cmbLoAssaultPrim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLoAssaultPrim.SelectedIndexChanged

        ' The MP44 gets no attachment, so the combo is forced to "None" and locked. Any other
        ' weapon unlocks the combo but keeps whatever attachment was shown.
        If Me.cmbLoAssaultPrim.Text = "MP44" Then
            Me.cmbLoAssaultPrimAttach.Text = "None"
            Me.cmbLoAssaultPrimAttach.Enabled = False
        Else
            Me.cmbLoAssaultPrimAttach.Enabled = True
        End If
    End Sub

    Private Sub cmdCreateConfigWeapons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateConfigWeapons.Click
        Create_Config_Weapons()
    End Sub

    ''' <summary>
    ''' Each of these four checkbox handlers sets its shared flag to True on every change event,
    ''' both when the box is checked and when it is cleared.
    ''' </summary>
    Private Sub chkAttachmentsSMGSilencer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachmentsSMGSilencer.CheckedChanged
        bAttachmentsSMGSilencer = True
    End Sub

    Private Sub chkAttachmentsSMGRedDot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachmentsSMGRedDot.CheckedChanged
        bAttachmentsSMGRedDot = True
    End Sub

    Private Sub chkAttachmentsSMGNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachmentsSMGNone.CheckedChanged
        bAttachmentsSMGNone = True
    End Sub

    Private Sub chkAttachmentsShotgunRedDot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachmentsShotgunRedDot.CheckedChanged
        bAttachmentsShotgunRedDot = True
    End Sub


    Private Sub cmdCreateConfigPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateConfigPlayers.Click
        Create_Config_Players()
    End Sub

    Private Sub cmdCreateConfigServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateConfigServer.Click
        Create_Config_Server()
    End Sub

    Private Sub cmbLoAssaultPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLoAssaultPerk1.SelectedIndexChanged
        ' sender is read late-bound as an Object. When perk1 is "<Attachment>", the last
        ' attachment item is selected; for example, with 4 items, index 3 is chosen.
        If sender.text = "<Attachment>" Then
            Me.cmbLoAssaultPrimAttach.SelectedIndex = Me.cmbLoAssaultPrimAttach.Items.Count - 1
        End If
    End Sub

    Private Sub cmbLoDemolitionsPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLoDemolitionsPerk1.SelectedIndexChanged
        ' Uses the same perk-to-attachment rule as the assault class, applied to the demolitions
        ' combos.
        If sender.text = "<Attachment>" Then
            Me.cmbLoDemolitionsPrimAttach.SelectedIndex = Me.cmbLoDemolitionsPrimAttach.Items.Count - 1
        End If
    End Sub

    Private Sub cmbLoHeavyGunnerPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLoHeavyGunnerPerk1.SelectedIndexChanged
        ' Uses the same perk-to-attachment rule, applied to the heavy gunner combos.
        If sender.text = "<Attachment>" Then
            Me.cmbLoHeavyGunnerPrimAttach.SelectedIndex = Me.cmbLoHeavyGunnerPrimAttach.Items.Count - 1
        End If
    End Sub

    Private Sub cmdPlayerUnBanPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ShowDialog opens the form's default instance modally and blocks until that form closes.
        My.Forms.frmUnbanPlayer.ShowDialog()
    End Sub

    Private Sub txtMessagesNewEdit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
