' Sends class loadouts to a game server and queries them back, driven by per-class Get and Set
' buttons and by combo boxes that constrain each other. Set buttons read the combo box text, stop
' with a message if any box is empty, convert each value through the Weapon_Code_* and Perk_Code
' helpers, and send one command per item through Socket_Send_Message. Get buttons send the same
' command names with no value. In both, only the reply to the primary command is checked, and the
' other commands go out only when it is exactly "OK". The shared ssProgress bar is turned red,
' stepped once per command, then left full and green. SelectedIndexChanged handlers adjust perk1
' and the secondary attachment as selections change, so Set reads already adjusted values.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Loadout Form"
''' <summary>
''' Sends the spec ops loadout held in the cmbLoSpecOps boxes. Only the primary weapon and its
''' attachment converters receive the class name; the secondary converters take no class, and
''' Perk_Code takes the slot name instead.
''' </summary>
Private Sub cmdLoSpecOpsSet_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoSpecOpsSet.Click
    Dim loc_string_01 As String
    Dim send_ok_from_server As String
    Dim loc_prim As String = ""
    Dim loc_prim_attch As String = ""
    Dim loc_sec As String = ""
    Dim loc_sec_attch As String = ""

    Dim loc_perk1 As String = ""
    Dim loc_perk2 As String = ""
    Dim loc_perk3 As String = ""

    send_ok_from_server = ""
    loc_string_01 = ""

    Dim loc_x, loc_y As Int32
    loc_x = 0 : loc_y = 0

    ' Reads Text rather than an index, so the checks below test exactly what each box shows, and
    ' an empty box fails them.
    loc_prim = cmbLoSpecOpsPrim.Text
    loc_prim_attch = cmbLoSpecOpsPrimAttach.Text
    loc_sec = cmbLoSpecOpsSec.Text
    loc_sec_attch = cmbLoSpecOpsSecAttch.Text

    loc_perk1 = cmbLoSpecOpsPerk1.Text
    loc_perk2 = cmbLoSpecOpsPerk2.Text
    loc_perk3 = cmbLoSpecOpsPerk3.Text

    ' Both checks show the same message and leave before any conversion or socket traffic, so
    ' nothing reaches the server unless all seven boxes hold text.
    If (loc_prim = "" Or loc_prim_attch = "" Or loc_sec = "" Or loc_sec_attch = "") Then
        MsgBox("You must select a value for each item.", vbExclamation, "RconMax(MW)")
        Exit Sub
    End If

    If (loc_perk1 = "" Or loc_perk2 = "" Or loc_perk3 = "") Then
        MsgBox("You must select a value for each item.", vbExclamation, "RconMax(MW)")
        Exit Sub
    End If

    ' Each display value is replaced by the helper's return value, and that value is appended
    ' after a space to the matching class_specops_ command.
    loc_prim = Weapon_Code_Prim("specops", loc_prim)
    loc_prim_attch = Weapon_Code_Prim_Attach("specops", loc_prim_attch)
    loc_sec = Weapon_Code_Sec(loc_sec)
    loc_sec_attch = Weapon_Code_Sec_Attach(loc_sec_attch)

    'Get perk values
    loc_perk1 = Perk_Code("perk1", loc_perk1)
    loc_perk2 = Perk_Code("perk2", loc_perk2)
    loc_perk3 = Perk_Code("perk3", loc_perk3)

    ' Maximum 7 covers six follow-up commands plus the optional fast_restart. The primary send
    ' does not step the bar, so a run ends at 6, or at 7 with restart checked.
    ssProgress.ForeColor = System.Drawing.Color.Red
    ssProgress.Value = 0
    ssProgress.Minimum = 0
    ssProgress.Maximum = 7

    'Socket message to set the spec ops items
    send_ok_from_server = Socket_Send_Message("class_specops_primary " & loc_prim)

    'Check for "OK"
    If send_ok_from_server = "OK" Then
        ' Reached only when the primary reply is exactly "OK". Any other reply skips every
        ' remaining command without a message, and the bar is still finished in green below.
        ssProgress.Value += 1
        ' The replies to these follow-up commands are not read, so each command is sent in turn
        ' whatever the server answered to the one before.
        Socket_Send_Message("class_specops_primary_attachment " & loc_prim_attch)

        ssProgress.Value += 1
        Socket_Send_Message("class_specops_secondary " & loc_sec)

        ssProgress.Value += 1
        Socket_Send_Message("class_specops_secondary_attachment " & loc_sec_attch)

        ssProgress.Value += 1
        Socket_Send_Message("class_specops_perk1 " & loc_perk1)
        ssProgress.Value += 1
        Socket_Send_Message("class_specops_perk2 " & loc_perk2)
        ssProgress.Value += 1
        Socket_Send_Message("class_specops_perk3 " & loc_perk3)
        'Check if we need to enable fast restart
        If chkLoRestartMap.Checked = True Then
            ' fast_restart is sent last, after all seven class commands. It is only sent inside
            ' this block, so a rejected primary never triggers a restart.
            ssProgress.Value += 1
            Socket_Send_Message("fast_restart")
        End If
    End If

    ' Setting Maximum and Value to 1 leaves the bar full whatever count was reached, including 0
    ' after a rejected primary. Minimum stays 0.
    ssProgress.Maximum = 1
    ssProgress.Value = 1
    ssProgress.ForeColor = System.Drawing.Color.LawnGreen
    ssProgress.Value = ssProgress.Maximum

End Sub

''' <summary>
''' Queries the current spec ops loadout by sending each class_specops_ command with no value. Only
''' the first reply is compared, and this handler writes no reply into the combo boxes.
''' </summary>
Private Sub cmdLoSpecOpsGet_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoSpecOpsGet.Click
    'Get our current loadout for spec-ops
    Dim loc_string_01 As String = ""

    ssProgress.ForeColor = System.Drawing.Color.Red
    ssProgress.Value = 0
    ssProgress.Minimum = 0
    ssProgress.Maximum = 7

    ' Unlike the Set handlers, the bar is stepped before the primary request. One step here plus
    ' six inside the If reaches the Maximum of 7 exactly.
    ssProgress.Value += 1
    loc_string_01 = Socket_Send_Message("class_specops_primary")

    'Check for "OK"
    If loc_string_01 = "OK" Then
        ' A reply other than "OK" stops after the first request, leaving the bar at 1 until the
        ' reset below.
        ssProgress.Value += 1
        Socket_Send_Message("class_specops_primary_attachment")
        ssProgress.Value += 1
        Socket_Send_Message("class_specops_secondary")
        ssProgress.Value += 1
        Socket_Send_Message("class_specops_secondary_attachment")
        ssProgress.Value += 1
        Socket_Send_Message("class_specops_perk1")
        ssProgress.Value += 1
        Socket_Send_Message("class_specops_perk2")
        ssProgress.Value += 1
        Socket_Send_Message("class_specops_perk3")
    End If

    ' The reset and fill run whether or not the requests went out, so the bar always ends green at
    ' 7 of 7, also after a rejected primary.
    ssProgress.Value = 0
    ssProgress.ForeColor = System.Drawing.Color.LawnGreen
    ssProgress.Value = ssProgress.Maximum
End Sub

''' <summary>
''' Same sequence as cmdLoSpecOpsGet_Click, using the class_assault_ prefix and the same seven-step
''' progress count.
''' </summary>
Private Sub cmdLoAssaultGet_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoAssaultGet.Click
    'Get our current loadout for assault
    Dim loc_string_01 As String = ""

    ssProgress.ForeColor = System.Drawing.Color.Red
    ssProgress.Value = 0
    ssProgress.Minimum = 0
    ssProgress.Maximum = 7

    ' First of seven steps; the remaining six happen only after an "OK" primary reply.
    ssProgress.Value += 1
    loc_string_01 = Socket_Send_Message("class_assault_primary")
    'Check for "OK"
    If loc_string_01 = "OK" Then
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_primary_attachment")
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_secondary")
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_secondary_attachment")
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_perk1")
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_perk2")
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_perk3")
    End If

    ' Ends green at 7 of 7, the same as the other Get handlers.
    ssProgress.Value = 0
    ssProgress.ForeColor = System.Drawing.Color.LawnGreen
    ssProgress.Value = ssProgress.Maximum

End Sub

Private Sub cmbLoAssaultPrimAttach_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLoAssaultPrimAttach.SelectedIndexChanged
    'If the user selects launcher, then locked in the last item, because the underbarrel launcher takes up all perks.
    If cmbLoAssaultPrimAttach.Text = "Launcher" Then
        ' Count - 1 picks the last entry. With an empty list this gives -1, which clears the
        ' selection, and cmdLoAssaultSet_Click then refuses to send because perk1 is empty.
        cmbLoAssaultPerk1.SelectedIndex = cmbLoAssaultPerk1.Items.Count() - 1
        cmbLoAssaultPerk1.Enabled = False
    Else
        cmbLoAssaultPerk1.Enabled = True
        ' Index 0 requires at least one perk1 item. Choosing any attachment other than "Launcher",
        ' even switching between two others, resets perk1 to the first entry and discards an
        ' earlier choice.
        cmbLoAssaultPerk1.SelectedIndex = 0
    End If
End Sub

''' <summary>
''' Sends the assault loadout with the same steps as cmdLoSpecOpsSet_Click, using the cmbLoAssault
''' boxes, the "assault" class for the primary converters and the class_assault_ prefix. While the
''' attachment is "Launcher", perk1 is locked, so the last perk1 entry is always sent.
''' </summary>
Private Sub cmdLoAssaultSet_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoAssaultSet.Click
    Dim loc_string_01 As String
    Dim send_ok_from_server As String
    Dim loc_prim As String = ""
    Dim loc_prim_attch As String = ""
    Dim loc_sec As String = ""
    Dim loc_sec_attch As String = ""

    Dim loc_perk1 As String = ""
    Dim loc_perk2 As String = ""
    Dim loc_perk3 As String = ""

    send_ok_from_server = ""
    loc_string_01 = ""

    Dim loc_x, loc_y As Int32
    loc_x = 0 : loc_y = 0

    ' Perk1 may be disabled here, but a disabled combo box still reports its Text, so the locked
    ' value is read and sent like the others.
    loc_prim = cmbLoAssaultPrim.Text
    loc_prim_attch = cmbLoAssaultPrimAttach.Text
    loc_sec = cmbLoAssaultSec.Text
    loc_sec_attch = cmbLoAssaultSecAttch.Text

    loc_perk1 = cmbLoAssaultPerk1.Text
    loc_perk2 = cmbLoAssaultPerk2.Text
    loc_perk3 = cmbLoAssaultPerk3.Text

    ' Same all-or-nothing check as the other Set handlers; an empty box stops the handler before
    ' the server is contacted.
    If (loc_prim = "" Or loc_prim_attch = "" Or loc_sec = "" Or loc_sec_attch = "") Then
        MsgBox("You must select a value for each item.", vbExclamation, "RconMax(MW)")
        Exit Sub
    End If

    If (loc_perk1 = "" Or loc_perk2 = "" Or loc_perk3 = "") Then
        MsgBox("You must select a value for each item.", vbExclamation, "RconMax(MW)")
        Exit Sub
    End If

    ' "assault" selects the class for the primary conversions only; the secondary and perk
    ' conversions are shared by all classes.
    loc_prim = Weapon_Code_Prim("assault", loc_prim)
    loc_prim_attch = Weapon_Code_Prim_Attach("assault", loc_prim_attch)
    loc_sec = Weapon_Code_Sec(loc_sec)
    loc_sec_attch = Weapon_Code_Sec_Attach(loc_sec_attch)

    'Get perk values
    loc_perk1 = Perk_Code("perk1", loc_perk1)
    loc_perk2 = Perk_Code("perk2", loc_perk2)
    loc_perk3 = Perk_Code("perk3", loc_perk3)

    ' The bar reaches 6 after a full run, or 7 when the restart box is checked.
    ssProgress.ForeColor = System.Drawing.Color.Red
    ssProgress.Value = 0
    ssProgress.Minimum = 0
    ssProgress.Maximum = 7

    'Socket message to set assault
    send_ok_from_server = Socket_Send_Message("class_assault_primary " & loc_prim)

    'Check for "OK"
    If send_ok_from_server = "OK" Then
        ' Runs only on an exact "OK" to the primary; the later replies are ignored.
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_primary_attachment " & loc_prim_attch)
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_secondary " & loc_sec)
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_secondary_attachment " & loc_sec_attch)
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_perk1 " & loc_perk1)
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_perk2 " & loc_perk2)
        ssProgress.Value += 1
        Socket_Send_Message("class_assault_perk3 " & loc_perk3)
        'Check if we need to enable fast restart
        If chkLoRestartMap.Checked = True Then
            ' The restart checkbox is shared by every class's Set button, so this command follows
            ' the assault items in the same way it follows the others.
            ssProgress.Value += 1
            Socket_Send_Message("fast_restart")
        End If
    End If

    ' The bar is forced full and green even when the block above was skipped.
    ssProgress.Maximum = 1
    ssProgress.Value = 1
    ssProgress.ForeColor = System.Drawing.Color.LawnGreen
    ssProgress.Value = ssProgress.Maximum

End Sub

''' <summary>
''' Same locking rule as the assault launcher handler, applied to the demolitions perk1 box when the
''' attachment text is exactly "Grip".
''' </summary>
Private Sub cmbLoDemolitionsPrimAttach_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLoDemolitionsPrimAttach.SelectedIndexChanged
    'If the user selects grip, then locked the last item, because the underbarrel grip takes up all perks.
    If cmbLoDemolitionsPrimAttach.Text = "Grip" Then
        ' Last perk1 entry; an empty list gives -1 and clears the selection, which the Set
        ' validation then rejects.
        cmbLoDemolitionsPerk1.SelectedIndex = cmbLoDemolitionsPerk1.Items.Count() - 1
        cmbLoDemolitionsPerk1.Enabled = False
    Else
        cmbLoDemolitionsPerk1.Enabled = True
        ' Requires a non-empty perk1 list. Any non-"Grip" attachment resets perk1 to its first
        ' entry.
        cmbLoDemolitionsPerk1.SelectedIndex = 0
    End If
End Sub

''' <summary>
''' Same query sequence as the other Get handlers, with the class_demolitions_ prefix.
''' </summary>
Private Sub cmdLoDemolitionsGet_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoDemolitionsGet.Click
    'Get our current loadout for demolitions
    Dim loc_string_01 As String = ""

    ssProgress.ForeColor = System.Drawing.Color.Red
    ssProgress.Value = 0
    ssProgress.Minimum = 0
    ssProgress.Maximum = 7

    ' Seven steps in total if the primary reply is "OK", ending at the Maximum of 7.
    ssProgress.Value += 1
    loc_string_01 = Socket_Send_Message("class_demolitions_primary")
    'Check for "OK"
    If loc_string_01 = "OK" Then
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_primary_attachment")
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_secondary")
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_secondary_attachment")
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_perk1")
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_perk2")
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_perk3")
    End If

    ' Final state is 7 of 7 in green, whatever the server replied.
    ssProgress.Value = 0
    ssProgress.ForeColor = System.Drawing.Color.LawnGreen
    ssProgress.Value = ssProgress.Maximum

End Sub

''' <summary>
''' Sends the demolitions loadout through the shared sequence: validate, convert, send primary, then
''' the other six items and an optional restart if the first reply is "OK".
''' </summary>
Private Sub cmdLoDemolitionsSet_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoDemolitionsSet.Click
    Dim loc_string_01 As String
    Dim send_ok_from_server As String
    Dim loc_prim As String = ""
    Dim loc_prim_attch As String = ""
    Dim loc_sec As String = ""
    Dim loc_sec_attch As String = ""

    Dim loc_perk1 As String = ""
    Dim loc_perk2 As String = ""
    Dim loc_perk3 As String = ""

    send_ok_from_server = ""
    loc_string_01 = ""

    Dim loc_x, loc_y As Int32
    loc_x = 0 : loc_y = 0

    ' While the primary attachment is "Grip", perk1 is disabled, so the value read here is its
    ' last entry.
    loc_prim = cmbLoDemolitionsPrim.Text
    loc_prim_attch = cmbLoDemolitionsPrimAttach.Text
    loc_sec = cmbLoDemolitionsSec.Text
    loc_sec_attch = cmbLoDemolitionsSecAttch.Text

    loc_perk1 = cmbLoDemolitionsPerk1.Text
    loc_perk2 = cmbLoDemolitionsPerk2.Text
    loc_perk3 = cmbLoDemolitionsPerk3.Text

    ' Stops with a message before any server traffic if a weapon box is empty.
    If (loc_prim = "" Or loc_prim_attch = "" Or loc_sec = "" Or loc_sec_attch = "") Then
        MsgBox("You must select a value for each item.", vbExclamation, "RconMax(MW)")
        Exit Sub
    End If

    If (loc_perk1 = "" Or loc_perk2 = "" Or loc_perk3 = "") Then
        MsgBox("You must select a value for each item.", vbExclamation, "RconMax(MW)")
        Exit Sub
    End If

    ' "demolitions" selects the class for the primary conversions; the rest are converted the same
    ' for every class.
    loc_prim = Weapon_Code_Prim("demolitions", loc_prim)
    loc_prim_attch = Weapon_Code_Prim_Attach("demolitions", loc_prim_attch)
    loc_sec = Weapon_Code_Sec(loc_sec)
    loc_sec_attch = Weapon_Code_Sec_Attach(loc_sec_attch)

    'Get perk values
    loc_perk1 = Perk_Code("perk1", loc_perk1)
    loc_perk2 = Perk_Code("perk2", loc_perk2)
    loc_perk3 = Perk_Code("perk3", loc_perk3)

    ' Six steps for a full run, seven with restart.
    ssProgress.ForeColor = System.Drawing.Color.Red
    ssProgress.Value = 0
    ssProgress.Minimum = 0
    ssProgress.Maximum = 7

    'Socket message to set demolitions
    send_ok_from_server = Socket_Send_Message("class_demolitions_primary " & loc_prim)

    'Check for "OK"
    If send_ok_from_server = "OK" Then
        ' Only an exact "OK" to the primary command reaches this block.
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_primary_attachment " & loc_prim_attch)
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_secondary " & loc_sec)
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_secondary_attachment " & loc_sec_attch)
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_perk1 " & loc_perk1)
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_perk2 " & loc_perk2)
        ssProgress.Value += 1
        Socket_Send_Message("class_demolitions_perk3 " & loc_perk3)
        'Check if we need to enable fast restart
        If chkLoRestartMap.Checked = True Then
            ' The restart goes last, after all demolitions items.
            ssProgress.Value += 1
            Socket_Send_Message("fast_restart")
        End If
    End If

    ' The bar is left full and green whether or not the items were sent.
    ssProgress.Maximum = 1
    ssProgress.Value = 1
    ssProgress.ForeColor = System.Drawing.Color.LawnGreen
    ssProgress.Value = ssProgress.Maximum

End Sub

''' <summary>
''' Queries the sniper loadout with the class_sniper_ prefix, in the same order and with the same
''' progress steps as the other Get handlers.
''' </summary>
Private Sub cmdLoSniperGet_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoSniperGet.Click
    'Get our current loadout for sniper
    Dim loc_string_01 As String = ""

    ssProgress.ForeColor = System.Drawing.Color.Red
    ssProgress.Value = 0
    ssProgress.Minimum = 0
    ssProgress.Maximum = 7

    ' Step 1 of 7; the remaining steps depend on an "OK" primary reply.
    ssProgress.Value += 1
    loc_string_01 = Socket_Send_Message("class_sniper_primary")
    'Check for "OK"
    If loc_string_01 = "OK" Then
        ' Follow-up replies are not compared or stored.
        ssProgress.Value += 1
        Socket_Send_Message("class_sniper_primary_attachment")
        ssProgress.Value += 1
        Socket_Send_Message("class_sniper_secondary")
        ssProgress.Value += 1
        Socket_Send_Message("class_sniper_secondary_attachment")
        ssProgress.Value += 1
        Socket_Send_Message("class_sniper_perk1")
        ssProgress.Value += 1
        Socket_Send_Message("class_sniper_perk2")
        ssProgress.Value += 1
        Socket_Send_Message("class_sniper_perk3")
    End If

    ' Ends green at 7 of 7 even when the primary was rejected.
    ssProgress.Value = 0
    ssProgress.ForeColor = System.Drawing.Color.LawnGreen
    ssProgress.Value = ssProgress.Maximum

End Sub

''' <summary>
''' Queries the heavy gunner loadout with the class_heavygunner_ prefix, in the same order as the
''' other Get handlers.
''' </summary>
Private Sub cmdLoHeavyGunnerGet_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoHeavyGunnerGet.Click
    'Get our current loadout for heavy gunner
    Dim loc_string_01 As String = ""

    ssProgress.ForeColor = System.Drawing.Color.Red
    ssProgress.Value = 0
    ssProgress.Minimum = 0
    ssProgress.Maximum = 7

    ' Step 1 of 7; six more follow an "OK" primary reply.
    ssProgress.Value += 1
    loc_string_01 = Socket_Send_Message("class_heavygunner_primary")
    'Check for "OK"
    If loc_string_01 = "OK" Then
        ' The replies to these requests are discarded.
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_primary_attachment")
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_secondary")
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_secondary_attachment")
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_perk1")
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_perk2")
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_perk3")
    End If

    ' Ends green at 7 of 7 whatever the server replied.
    ssProgress.Value = 0
    ssProgress.ForeColor = System.Drawing.Color.LawnGreen
    ssProgress.Value = ssProgress.Maximum

End Sub

''' <summary>
''' Both branches set the attachment text to "None" and differ only in Enabled. Any change of
''' secondary therefore clears an earlier attachment, and for the two exact Desert Eagle names the
''' box stays locked at "None". "None" is not empty, so the Set handler's attachment check passes in
''' either case.
''' </summary>
Private Sub cmbLoAssaultSec_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLoAssaultSec.SelectedIndexChanged
    'If the we have the desert eagle or the golden desert eagle, then disable the sec attach
    If cmbLoAssaultSec.Text = "Desert Eagle" Or cmbLoAssaultSec.Text = "Golden Desert Eagle" Then
        ' The text is set before the box is disabled; the disabled box still reports "None" to
        ' cmdLoAssaultSet_Click.
        cmbLoAssaultSecAttch.Text = "None"
        cmbLoAssaultSecAttch.Enabled = False
    Else
        ' Reset even when the box is enabled, so the user must choose an attachment again after
        ' each secondary change.
        cmbLoAssaultSecAttch.Text = "None"
        cmbLoAssaultSecAttch.Enabled = True
    End If
End Sub

''' <summary>
''' Same rule for the spec ops boxes. Matching is on the exact display text, so any other spelling
''' leaves the attachment enabled.
''' </summary>
Private Sub cmbLoSpecOpsSec_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLoSpecOpsSec.SelectedIndexChanged
    'If the we have the desert eagle or the golden desert eagle, then disable the sec attach
    If cmbLoSpecOpsSec.Text = "Desert Eagle" Or cmbLoSpecOpsSec.Text = "Golden Desert Eagle" Then
        cmbLoSpecOpsSecAttch.Text = "None"
        cmbLoSpecOpsSecAttch.Enabled = False
    Else
        cmbLoSpecOpsSecAttch.Text = "None"
        cmbLoSpecOpsSecAttch.Enabled = True
    End If
End Sub

''' <summary>
''' Same rule for the demolitions boxes: any secondary change resets the attachment to "None", and
''' the two Desert Eagle entries lock it.
''' </summary>
Private Sub cmbLoDemolitionsSec_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLoDemolitionsSec.SelectedIndexChanged
    'If the we have the desert eagle or the golden desert eagle, then disable the sec attach
    If cmbLoDemolitionsSec.Text = "Desert Eagle" Or cmbLoDemolitionsSec.Text = "Golden Desert Eagle" Then
        cmbLoDemolitionsSecAttch.Text = "None"
        cmbLoDemolitionsSecAttch.Enabled = False
    Else
        cmbLoDemolitionsSecAttch.Text = "None"
        cmbLoDemolitionsSecAttch.Enabled = True
    End If
End Sub

''' <summary>
''' Same rule for the sniper boxes. Only enabling and the "None" reset happen here; no command is
''' sent.
''' </summary>
Private Sub cmbLoSniperSec_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLoSniperSec.SelectedIndexChanged
    'If the we have the desert eagle or the golden desert eagle, then disable the sec attach
    If cmbLoSniperSec.Text = "Desert Eagle" Or cmbLoSniperSec.Text = "Golden Desert Eagle" Then
        cmbLoSniperSecAttch.Text = "None"
        cmbLoSniperSecAttch.Enabled = False
    Else
        cmbLoSniperSecAttch.Text = "None"
        cmbLoSniperSecAttch.Enabled = True
    End If
End Sub

''' <summary>
''' Same rule for the heavy gunner boxes; the locked "None" is what cmdLoHeavyGunnerSet_Click reads
''' and converts.
''' </summary>
Private Sub cmbLoHeavyGunnerSec_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLoHeavyGunnerSec.SelectedIndexChanged
    'If the we have the desert eagle or the golden desert eagle, then disable the sec attach
    If cmbLoHeavyGunnerSec.Text = "Desert Eagle" Or cmbLoHeavyGunnerSec.Text = "Golden Desert Eagle" Then
        cmbLoHeavyGunnerSecAttch.Text = "None"
        cmbLoHeavyGunnerSecAttch.Enabled = False
    Else
        cmbLoHeavyGunnerSecAttch.Text = "None"
        cmbLoHeavyGunnerSecAttch.Enabled = True
    End If
End Sub

''' <summary>
''' Sends the heavy gunner loadout through the shared Set sequence with the cmbLoHeavyGunner boxes
''' and the class_heavygunner_ prefix.
''' </summary>
Private Sub cmdLoHeavyGunnerSet_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoHeavyGunnerSet.Click
    Dim loc_string_01 As String
    Dim send_ok_from_server As String
    Dim loc_prim As String = ""
    Dim loc_prim_attch As String = ""
    Dim loc_sec As String = ""
    Dim loc_sec_attch As String = ""

    Dim loc_perk1 As String = ""
    Dim loc_perk2 As String = ""
    Dim loc_perk3 As String = ""

    send_ok_from_server = ""
    loc_string_01 = ""

    Dim loc_x, loc_y As Int32
    loc_x = 0 : loc_y = 0

    ' A perk1 locked by the "Grip" handler and an attachment locked at "None" are read here like
    ' any other value.
    loc_prim = cmbLoHeavyGunnerPrim.Text
    loc_prim_attch = cmbLoHeavyGunnerPrimAttach.Text
    loc_sec = cmbLoHeavyGunnerSec.Text
    loc_sec_attch = cmbLoHeavyGunnerSecAttch.Text

    loc_perk1 = cmbLoHeavyGunnerPerk1.Text
    loc_perk2 = cmbLoHeavyGunnerPerk2.Text
    loc_perk3 = cmbLoHeavyGunnerPerk3.Text

    ' Any empty box ends the handler with a message before conversion or sending.
    If (loc_prim = "" Or loc_prim_attch = "" Or loc_sec = "" Or loc_sec_attch = "") Then
        MsgBox("You must select a value for each item.", vbExclamation, "RconMax(MW)")
        Exit Sub
    End If

    If (loc_perk1 = "" Or loc_perk2 = "" Or loc_perk3 = "") Then
        MsgBox("You must select a value for each item.", vbExclamation, "RconMax(MW)")
        Exit Sub
    End If

    ' "heavygunner" selects the class for the primary conversions only.
    loc_prim = Weapon_Code_Prim("heavygunner", loc_prim)
    loc_prim_attch = Weapon_Code_Prim_Attach("heavygunner", loc_prim_attch)
    loc_sec = Weapon_Code_Sec(loc_sec)
    loc_sec_attch = Weapon_Code_Sec_Attach(loc_sec_attch)

    'Get perk values
    loc_perk1 = Perk_Code("perk1", loc_perk1)
    loc_perk2 = Perk_Code("perk2", loc_perk2)
    loc_perk3 = Perk_Code("perk3", loc_perk3)

    ' Six steps for a full run, seven when the restart box is checked.
    ssProgress.ForeColor = System.Drawing.Color.Red
    ssProgress.Value = 0
    ssProgress.Minimum = 0
    ssProgress.Maximum = 7

    'Socket message to set heavygunner
    send_ok_from_server = Socket_Send_Message("class_heavygunner_primary " & loc_prim)

    'Check for "OK"
    If send_ok_from_server = "OK" Then
        ' Entered only on an exact "OK" to the primary; later replies are not checked.
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_primary_attachment " & loc_prim_attch)
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_secondary " & loc_sec)
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_secondary_attachment " & loc_sec_attch)
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_perk1 " & loc_perk1)
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_perk2 " & loc_perk2)
        ssProgress.Value += 1
        Socket_Send_Message("class_heavygunner_perk3 " & loc_perk3)
        'Check if we need to enable fast restart
        If chkLoRestartMap.Checked = True Then
            ' The restart follows the last heavy gunner perk and is never sent after a rejected
            ' primary.
            ssProgress.Value += 1
            Socket_Send_Message("fast_restart")
        End If
    End If

    ' The bar is left full and green regardless of the outcome above.
    ssProgress.Maximum = 1
    ssProgress.Value = 1
    ssProgress.ForeColor = System.Drawing.Color.LawnGreen
    ssProgress.Value = ssProgress.Maximum

End Sub

''' <summary>
''' Locks heavy gunner perk1 to its last entry when the primary attachment is exactly "Grip", and
''' unlocks and resets it to the first entry for any other attachment.
''' </summary>
Private Sub cmbLoHeavyGunnerPrimAttach_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLoHeavyGunnerPrimAttach.SelectedIndexChanged
    'If the user selects grip, then locked the last item, because the underbarrel grip takes up all perks.
    If cmbLoHeavyGunnerPrimAttach.Text = "Grip" Then
        ' An empty list gives -1 and clears the selection, so the Set handler rejects the empty
        ' perk1.
        cmbLoHeavyGunnerPerk1.SelectedIndex = cmbLoHeavyGunnerPerk1.Items.Count() - 1
        cmbLoHeavyGunnerPerk1.Enabled = False
    Else
        cmbLoHeavyGunnerPerk1.Enabled = True
        ' Requires at least one perk1 item. Switching between two non-"Grip" attachments also
        ' resets perk1 to its first entry.
        cmbLoHeavyGunnerPerk1.SelectedIndex = 0
    End If
End Sub
#End Region

End Class
