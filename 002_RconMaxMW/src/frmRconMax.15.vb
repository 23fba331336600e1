' Sends game settings from the form to a game server through Socket_Send_Message and shows
' progress in ssProgress. The Sabotage button sends a fixed run of setting names, and stops early
' only if the first send does not come back as "OK". The manual send box adds each command to its
' autocomplete history and calls Reg_Save_Commands before sending it, then sets bManualMessage.
' For weapons and attachments, each checkbox handler only marks its setting as changed by setting
' a flag on Dc. The send button later counts the marked flags, sends one "name 0" or "name 1"
' command per flag in a fixed order, and clears each flag as it goes.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports ChartFX
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "CoD4 Settings"
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Add Sab specified modes and send them out.                                         '
    'They are in this order in modes_GameModes and themselves in mdlGlobal              '
    '#41                                                                                '
    'Start of the Game Modes tab - Here we are sending out the game modes for modes.vb  '
    '#206                                                                               '
    'Incline #48                                                                        '
    '#254                                                                               '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub cmdGameModeGetSab_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGameModeGetSab.Click
        'send to vps
        Dim sReturn As String
        ' sReturn only ever holds the reply to the first send. The later sends throw their return
        ' values away, so a failure after the first message does not stop the run.
        sReturn = ""

        ''sets the progress bar
        ssProgress.ForeColor = System.Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' A Maximum of 10 matches the ten increments made between the eleven sends, so the bar is
        ' full just before the last setting goes out.
        ssProgress.Maximum = 10

        ' The first send works as a gate: any reply other than "OK" skips every remaining setting,
        ' and control drops straight to the finishing block below.
        sReturn = Socket_Send_Message("scr_sab_scorelimit")
        If sReturn <> "OK" Then
            'just leave
        Else
            ' Each increment follows one send. Ten sends come before the last one, so Value climbs
            ' from 1 to 10 and never goes past Maximum.
            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_sab_timelimit")
            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_sab_roundswitch")
            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_sab_bombtimer")
            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_sab_planttime ")
            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_sab_defusetime")
            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_sab_hotpotato")
            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_sab_playerrespawndelay")
            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_sab_waverespawndelay")
            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_sab_numlives")
            ssProgress.Value = ssProgress.Value + 1
            ' No increment follows this last send, which is why the range is 10 rather than 11.
            Socket_Send_Message("scr_sab_roundlimit")
        End If
        'done

        ssProgress.Value = 0
        ' The bar ends full and green on both paths, whether all eleven sends ran or only the
        ' first, so its final look is the same either way.
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Send Command to VPS directly                                                       '
    'Setup with AutoComplete and List Back (Up and Down Arrow for last inputted        '
    '#861                                                                               '
    '''''''''''''''''''''''''
    'VPS Send Message
    '#2253
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub cmdSendCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendCommand.Click

        ' Only the empty string is turned away here. Text made only of spaces still passes: its
        ' trimmed, empty form goes into the history, and the untrimmed text is what gets sent.
        If txtSendCommand.Text <> "" Then
            'add to AutoCompelte History
            AutoCompleteForSendCommand.Add(txtSendCommand.Text.Trim())
            'save message history
            Reg_Save_Commands()
            'send message to server
            Socket_Send_Message(txtSendCommand.Text)
            'clear Response window (depreconate)
            txtManualMessageResponse.Text = ""
            ' Refresh repaints the emptied box at once rather than waiting for the next paint.
            ' bManualMessage is set only after Socket_Send_Message has returned.
            txtManualMessageResponse.Refresh()
            'set manual message to true so that socket will redirect
            bManualMessage = True
        End If

    End Sub

#Region "Weapons & Attachments"

    ''' <summary>
    ''' Sends only the weapon and attachment settings whose flags on Dc are marked. Each one goes
    ''' out as a "weap_allow_..." or "attach_allow_..." command, ending in 1 when its checkbox is
    ''' ticked and 0 when it is not. A first pass counts the marked flags to size the progress bar.
    ''' The loop then sends one setting per pass and clears that setting's flag, so the next pass
    ''' finds the next one.
    ''' </summary>
    Private Sub cmdWeaponsSend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWeaponsSend.Click
        Dim sFunctions As String
        Dim sReturn As String
        Dim i As Integer

        ' sFunctions holds the single command built for the current pass. i becomes the number of
        ' marked flags and sets the progress range.
        sFunctions = ""
        sReturn = ""
        i = 0

        'loop around checking for tweaks to send
        If Dc.WeaponsMP5 = True Then
            ' Each marked flag adds one. The checks cover 31 weapon flags and 20 attachment flags,
            ' so i ends between 0 and 51. A new setting must be added both here and as a branch in
            ' the loop: this list only sets the count, and the loop decides what is sent and in
            ' what order.
            i = i + 1
        End If
        If Dc.WeaponsSKORPION = True Then
            i = i + 1
        End If
        If Dc.WeaponsUZI = True Then
            i = i + 1
        End If
        If Dc.WeaponsAK74U = True Then
            i = i + 1
        End If
        If Dc.WeaponsP90 = True Then
            i = i + 1
        End If
        If Dc.WeaponsBERETTA = True Then
            i = i + 1
        End If
        If Dc.WeaponsCOLT45 = True Then
            i = i + 1
        End If
        If Dc.WeaponsUSP = True Then
            i = i + 1
        End If
        If Dc.WeaponsDESERTEAGLE = True Then
            i = i + 1
        End If
        If Dc.WeaponsDESERTEAGLEGOLD = True Then
            i = i + 1
        End If
        If Dc.WeaponsFRAG = True Then
            i = i + 1
        End If
        If Dc.WeaponsSMOKE = True Then
            i = i + 1
        End If
        If Dc.WeaponsCONCUSSION = True Then
            i = i + 1
        End If
        If Dc.WeaponsFLASH = True Then
            i = i + 1
        End If
        If Dc.WeaponsDRAGUNOV = True Then
            i = i + 1
        End If
        If Dc.WeaponsM40A3 = True Then
            i = i + 1
        End If
        If Dc.WeaponsBARRETT = True Then
            i = i + 1
        End If
        If Dc.WeaponsREMINGTON700 = True Then
            i = i + 1
        End If
        If Dc.WeaponsM21 = True Then
            i = i + 1
        End If
        If Dc.WeaponsSAW = True Then
            i = i + 1
        End If
        If Dc.WeaponsRPD = True Then
            i = i + 1
        End If
        If Dc.WeaponsM60E4 = True Then
            i = i + 1
        End If
        If Dc.WeaponsM1014 = True Then
            i = i + 1
        End If
        If Dc.WeaponsWINCHESTER1200 = True Then
            i = i + 1
        End If
        If Dc.WeaponsM16 = True Then
            i = i + 1
        End If
        If Dc.WeaponsAK47 = True Then
            i = i + 1
        End If
        If Dc.WeaponsM4 = True Then
            i = i + 1
        End If
        If Dc.WeaponsG3 = True Then
            i = i + 1
        End If
        If Dc.WeaponsG36C = True Then
            i = i + 1
        End If
        If Dc.WeaponsM14 = True Then
            i = i + 1
        End If
        If Dc.WeaponsMP44 = True Then
            i = i + 1
        End If
        '~add attachments
        If Dc.AttachmentsSMGNone = True Then
            ' Attachment flags are counted the same way. They are sent only after every marked
            ' weapon flag has been handled, because the loop checks all weapons first.
            i = i + 1
        End If
        If Dc.AttachmentsSMGRedDot = True Then
            i = i + 1
        End If
        If Dc.AttachmentsSMGScope = True Then
            i = i + 1
        End If
        If Dc.AttachmentsSMGSilencer = True Then
            i = i + 1
        End If
        If Dc.AttachmentsAssaultLauncher = True Then
            i = i + 1
        End If
        If Dc.AttachmentsAssaultNone = True Then
            i = i + 1
        End If
        If Dc.AttachmentsAssaultRedDot = True Then
            i = i + 1
        End If
        If Dc.AttachmentsAssaultScope = True Then
            i = i + 1
        End If
        If Dc.AttachmentsAssaultSilencer = True Then
            i = i + 1
        End If
        If Dc.AttachmentsShotgunNone = True Then
            i = i + 1
        End If
        If Dc.AttachmentsShotgunGrip = True Then
            i = i + 1
        End If
        If Dc.AttachmentsShotgunRedDot = True Then
            i = i + 1
        End If
        If Dc.AttachmentsLMGGrip = True Then
            i = i + 1
        End If
        If Dc.AttachmentsLMGNone = True Then
            i = i + 1
        End If
        If Dc.AttachmentsLMGRedDot = True Then
            i = i + 1
        End If
        If Dc.AttachmentsLMGScope = True Then
            i = i + 1
        End If
        If Dc.AttachmentsSniperNone = True Then
            i = i + 1
        End If
        If Dc.AttachmentsSniperScope = True Then
            i = i + 1
        End If
        If Dc.AttachmentsPistolNone = True Then
            i = i + 1
        End If
        If Dc.AttachmentsPistolSilencer = True Then
            i = i + 1
        End If

        ''sets the progress bar
        ssProgress.ForeColor = System.Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' Maximum equals the number of marked flags. With none marked it is 0, the While condition
        ' is false at once, and nothing is sent.
        ssProgress.Maximum = i

        ' i is never decremented, so this condition only decides whether the loop is entered at
        ' all. Each pass either loops back after a successful send or leaves through Exit While,
        ' which happens when no marked flag is left or a send fails. Example: with Frag and MP5
        ' marked and both boxes ticked, i is 2. Pass one sends "weap_allow_frag_grenade 1" because
        ' grenades are checked first. Pass two sends "weap_allow_mp5 1". Pass three finds nothing
        ' marked and exits.
        While i <> 0
            'went threw tewaks
            If Dc.WeaponsCONCUSSION = True Then
                ' Value rises by one for each flag taken, so after the last marked flag it equals
                ' Maximum.
                ssProgress.Value = ssProgress.Value + 1
                ' The 0 or 1 is read from the checkbox at send time, not when the flag was marked.
                ' Toggling a box on and off again therefore still sends its current state.
                If chkWeaponsConcussion.Checked = False Then
                    sFunctions = "weap_allow_concussion_grenade 0"
                Else
                    sFunctions = "weap_allow_concussion_grenade 1"
                End If
                ' Clearing the flag before the send is what lets the next pass move on to another
                ' setting. It also means that if this send fails, this setting is no longer marked
                ' on the next click.
                Dc.WeaponsCONCUSSION = False
                ' GoTo skips every remaining check, so exactly one command is built per pass.
                GoTo SendCommand
            End If
            If Dc.WeaponsFLASH = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsFlash.Checked = False Then
                    sFunctions = "weap_allow_flash_grenade 0"
                Else
                    sFunctions = "weap_allow_flash_grenade 1"
                End If
                Dc.WeaponsFLASH = False
                GoTo SendCommand
            End If
            If Dc.WeaponsFRAG = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsFrag.Checked = False Then
                    sFunctions = "weap_allow_frag_grenade 0"
                Else
                    sFunctions = "weap_allow_frag_grenade 1"
                End If
                Dc.WeaponsFRAG = False
                GoTo SendCommand
            End If
            If Dc.WeaponsSMOKE = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsSmoke.Checked = False Then
                    sFunctions = "weap_allow_smoke_grenade 0"
                Else
                    sFunctions = "weap_allow_smoke_grenade 1"
                End If
                Dc.WeaponsSMOKE = False
                GoTo SendCommand
            End If
            ' After the four grenades come the weapons. This sequence, not the counting order
            ' above, is the order in which the server receives the commands.
            If Dc.WeaponsAK47 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsAK47.Checked = False Then
                    sFunctions = "weap_allow_ak47 0"
                Else
                    sFunctions = "weap_allow_ak47 1"
                End If
                Dc.WeaponsAK47 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsAK74U = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsAK74U.Checked = False Then
                    sFunctions = "weap_allow_ak74u 0"
                Else
                    sFunctions = "weap_allow_ak74u 1"
                End If
                Dc.WeaponsAK74U = False
                GoTo SendCommand
            End If
            If Dc.WeaponsBARRETT = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsBarrett.Checked = False Then
                    sFunctions = "weap_allow_barrett 0"
                Else
                    sFunctions = "weap_allow_barrett 1"
                End If
                Dc.WeaponsBARRETT = False
                GoTo SendCommand
            End If
            If Dc.WeaponsBERETTA = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsBeretta.Checked = False Then
                    sFunctions = "weap_allow_beretta 0"
                Else
                    sFunctions = "weap_allow_beretta 1"
                End If
                Dc.WeaponsBERETTA = False
                GoTo SendCommand
            End If
            If Dc.WeaponsCOLT45 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsColt45.Checked = False Then
                    sFunctions = "weap_allow_colt45 0"
                Else
                    sFunctions = "weap_allow_colt45 1"
                End If
                Dc.WeaponsCOLT45 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsDESERTEAGLEGOLD = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsDesertEagleGold.Checked = False Then
                    sFunctions = "weap_allow_deserteaglegold 0"
                Else
                    sFunctions = "weap_allow_deserteaglegold 1"
                End If
                Dc.WeaponsDESERTEAGLEGOLD = False
                GoTo SendCommand
            End If
            ' The gold variant is checked just before the plain one. Each has its own flag and
            ' checkbox, so both are sent when both are marked.
            If Dc.WeaponsDESERTEAGLE = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsDesertEagle.Checked = False Then
                    sFunctions = "weap_allow_deserteagle 0"
                Else
                    sFunctions = "weap_allow_deserteagle 1"
                End If
                Dc.WeaponsDESERTEAGLE = False
                GoTo SendCommand
            End If
            If Dc.WeaponsDRAGUNOV = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsDragunov.Checked = False Then
                    sFunctions = "weap_allow_dragunov 0"
                Else
                    sFunctions = "weap_allow_dragunov 1"
                End If
                Dc.WeaponsDRAGUNOV = False
                GoTo SendCommand
            End If
            If Dc.WeaponsG3 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsG3.Checked = False Then
                    sFunctions = "weap_allow_g3 0"
                Else
                    sFunctions = "weap_allow_g3 1"
                End If
                Dc.WeaponsG3 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsG36C = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsG36C.Checked = False Then
                    sFunctions = "weap_allow_g36c 0"
                Else
                    sFunctions = "weap_allow_g36c 1"
                End If
                Dc.WeaponsG36C = False
                GoTo SendCommand
            End If
            If Dc.WeaponsM1014 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsM1014.Checked = False Then
                    sFunctions = "weap_allow_m1014 0"
                Else
                    sFunctions = "weap_allow_m1014 1"
                End If
                Dc.WeaponsM1014 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsM14 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsM14.Checked = False Then
                    sFunctions = "weap_allow_m14 0"
                Else
                    sFunctions = "weap_allow_m14 1"
                End If
                Dc.WeaponsM14 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsM16 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsM16.Checked = False Then
                    sFunctions = "weap_allow_m16 0"
                Else
                    sFunctions = "weap_allow_m16 1"
                End If
                Dc.WeaponsM16 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsM21 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsM21.Checked = False Then
                    sFunctions = "weap_allow_m21 0"
                Else
                    sFunctions = "weap_allow_m21 1"
                End If
                Dc.WeaponsM21 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsSAW = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsSAW.Checked = False Then
                    sFunctions = "weap_allow_saw 0"
                Else
                    sFunctions = "weap_allow_saw 1"
                End If
                Dc.WeaponsSAW = False
                GoTo SendCommand
            End If
            If Dc.WeaponsM4 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsM4.Checked = False Then
                    sFunctions = "weap_allow_m4 0"
                Else
                    sFunctions = "weap_allow_m4 1"
                End If
                Dc.WeaponsM4 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsM40A3 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsM40A3.Checked = False Then
                    sFunctions = "weap_allow_m40a3 0"
                Else
                    sFunctions = "weap_allow_m40a3 1"
                End If
                Dc.WeaponsM40A3 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsM60E4 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsM60E4.Checked = False Then
                    sFunctions = "weap_allow_m60e4 0"
                Else
                    sFunctions = "weap_allow_m60e4 1"
                End If
                Dc.WeaponsM60E4 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsUZI = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsUZI.Checked = False Then
                    sFunctions = "weap_allow_uzi 0"
                Else
                    sFunctions = "weap_allow_uzi 1"
                End If
                Dc.WeaponsUZI = False
                GoTo SendCommand
            End If
            If Dc.WeaponsMP44 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsMP44.Checked = False Then
                    sFunctions = "weap_allow_mp44 0"
                Else
                    sFunctions = "weap_allow_mp44 1"
                End If
                Dc.WeaponsMP44 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsMP5 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsMP5.Checked = False Then
                    sFunctions = "weap_allow_mp5 0"
                Else
                    sFunctions = "weap_allow_mp5 1"
                End If
                Dc.WeaponsMP5 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsP90 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsP90.Checked = False Then
                    sFunctions = "weap_allow_p90 0"
                Else
                    sFunctions = "weap_allow_p90 1"
                End If
                Dc.WeaponsP90 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsREMINGTON700 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsRemington700.Checked = False Then
                    sFunctions = "weap_allow_remington700 0"
                Else
                    sFunctions = "weap_allow_remington700 1"
                End If
                Dc.WeaponsREMINGTON700 = False
                GoTo SendCommand
            End If
            If Dc.WeaponsRPD = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsRPD.Checked = False Then
                    sFunctions = "weap_allow_rpd 0"
                Else
                    sFunctions = "weap_allow_rpd 1"
                End If
                Dc.WeaponsRPD = False
                GoTo SendCommand
            End If
            If Dc.WeaponsSKORPION = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsSKORPION.Checked = False Then
                    sFunctions = "weap_allow_skorpion 0"
                Else
                    sFunctions = "weap_allow_skorpion 1"
                End If
                Dc.WeaponsSKORPION = False
                GoTo SendCommand
            End If
            If Dc.WeaponsUSP = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsUSP.Checked = False Then
                    sFunctions = "weap_allow_usp 0"
                Else
                    sFunctions = "weap_allow_usp 1"
                End If
                Dc.WeaponsUSP = False
                GoTo SendCommand
            End If
            If Dc.WeaponsWINCHESTER1200 = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkWeaponsWinchester1200.Checked = False Then
                    sFunctions = "weap_allow_winchester1200 0"
                Else
                    sFunctions = "weap_allow_winchester1200 1"
                End If
                Dc.WeaponsWINCHESTER1200 = False
                GoTo SendCommand
            End If
            '~Attachments
            If Dc.AttachmentsSMGNone = True Then
                ' Attachment commands take the form attach_allow_<class>_<kind>. The RedDot
                ' checkboxes map to "reflex" and the Scope checkboxes to "acog", so the checkbox
                ' names differ from the names sent.
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsSMGNone.Checked = False Then
                    sFunctions = "attach_allow_smg_none 0"
                Else
                    sFunctions = "attach_allow_smg_none 1"
                End If
                Dc.AttachmentsSMGNone = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsSMGRedDot = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsSMGRedDot.Checked = False Then
                    sFunctions = "attach_allow_smg_reflex 0"
                Else
                    sFunctions = "attach_allow_smg_reflex 1"
                End If
                Dc.AttachmentsSMGRedDot = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsSMGScope = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsSMGScope.Checked = False Then
                    sFunctions = "attach_allow_smg_acog 0"
                Else
                    sFunctions = "attach_allow_smg_acog 1"
                End If
                Dc.AttachmentsSMGScope = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsSMGSilencer = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsSMGSilencer.Checked = False Then
                    sFunctions = "attach_allow_smg_silencer 0"
                Else
                    sFunctions = "attach_allow_smg_silencer 1"
                End If
                Dc.AttachmentsSMGSilencer = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsAssaultLauncher = True Then
                ' The launcher checkbox maps to the "gl" kind in the command sent.
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsAssaultLauncher.Checked = False Then
                    sFunctions = "attach_allow_assault_gl 0"
                Else
                    sFunctions = "attach_allow_assault_gl 1"
                End If
                Dc.AttachmentsAssaultLauncher = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsAssaultNone = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsAssaultNone.Checked = False Then
                    sFunctions = "attach_allow_assault_none 0"
                Else
                    sFunctions = "attach_allow_assault_none 1"
                End If
                Dc.AttachmentsAssaultNone = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsAssaultRedDot = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsAssaultRedDot.Checked = False Then
                    sFunctions = "attach_allow_assault_reflex 0"
                Else
                    sFunctions = "attach_allow_assault_reflex 1"
                End If
                Dc.AttachmentsAssaultRedDot = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsAssaultScope = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsAssaultScope.Checked = False Then
                    sFunctions = "attach_allow_assault_acog 0"
                Else
                    sFunctions = "attach_allow_assault_acog 1"
                End If
                Dc.AttachmentsAssaultScope = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsAssaultSilencer = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsAssaultSilencer.Checked = False Then
                    sFunctions = "attach_allow_assault_silencer 0"
                Else
                    sFunctions = "attach_allow_assault_silencer 1"
                End If
                Dc.AttachmentsAssaultSilencer = False
                GoTo SendCommand
            End If
            ' The shotgun grip is checked before the shotgun none option here, unlike the counting
            ' order. This only changes the send order, not the count.
            If Dc.AttachmentsShotgunGrip = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsShotgunGrip.Checked = False Then
                    sFunctions = "attach_allow_shotgun_grip 0"
                Else
                    sFunctions = "attach_allow_shotgun_grip 1"
                End If
                Dc.AttachmentsShotgunGrip = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsShotgunNone = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsShotgunNone.Checked = False Then
                    sFunctions = "attach_allow_shotgun_none 0"
                Else
                    sFunctions = "attach_allow_shotgun_none 1"
                End If
                Dc.AttachmentsShotgunNone = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsShotgunRedDot = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsShotgunRedDot.Checked = False Then
                    sFunctions = "attach_allow_shotgun_reflex 0"
                Else
                    sFunctions = "attach_allow_shotgun_reflex 1"
                End If
                Dc.AttachmentsShotgunRedDot = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsLMGGrip = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsLMGGrip.Checked = False Then
                    sFunctions = "attach_allow_lmg_grip 0"
                Else
                    sFunctions = "attach_allow_lmg_grip 1"
                End If
                Dc.AttachmentsLMGGrip = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsLMGNone = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsLMGNone.Checked = False Then
                    sFunctions = "attach_allow_lmg_none 0"
                Else
                    sFunctions = "attach_allow_lmg_none 1"
                End If
                Dc.AttachmentsLMGNone = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsLMGRedDot = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsLMGRedDot.Checked = False Then
                    sFunctions = "attach_allow_lmg_reflex 0"
                Else
                    sFunctions = "attach_allow_lmg_reflex 1"
                End If
                Dc.AttachmentsLMGRedDot = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsLMGScope = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsLMGScope.Checked = False Then
                    sFunctions = "attach_allow_lmg_acog 0"
                Else
                    sFunctions = "attach_allow_lmg_acog 1"
                End If
                Dc.AttachmentsLMGScope = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsSniperNone = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsSniperNone.Checked = False Then
                    sFunctions = "attach_allow_sniper_none 0"
                Else
                    sFunctions = "attach_allow_sniper_none 1"
                End If
                Dc.AttachmentsSniperNone = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsSniperScope = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkAttachmentsSniperScope.Checked = False Then
                    sFunctions = "attach_allow_sniper_acog 0"
                Else
                    sFunctions = "attach_allow_sniper_acog 1"
                End If
                Dc.AttachmentsSniperScope = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsPistolNone = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkattacmentsPistolNone.Checked = False Then
                    sFunctions = "attach_allow_pistol_none 0"
                Else
                    sFunctions = "attach_allow_pistol_none 1"
                End If
                Dc.AttachmentsPistolNone = False
                GoTo SendCommand
            End If
            If Dc.AttachmentsPistolSilencer = True Then
                ssProgress.Value = ssProgress.Value + 1
                If chkattacmentsPistolSilencer.Checked = False Then
                    sFunctions = "attach_allow_pistol_silencer 0"
                Else
                    sFunctions = "attach_allow_pistol_silencer 1"
                End If
                Dc.AttachmentsPistolSilencer = False
                GoTo SendCommand
            End If
            'shorting finishs the while 
            Exit While
' Reached only by GoTo from a branch that has just set sFunctions and cleared its flag. The Exit
' While above keeps a pass with no marked flag from falling through to here.
SendCommand:
            'send to vps
            sReturn = Socket_Send_Message(sFunctions)
            ' Any reply other than "OK" ends the run. Flags the loop has not reached yet stay
            ' marked, so they are counted and sent again on the next click.
            If sReturn = "OK" Then
            Else
                'just leave
                Exit While
            End If
        End While
        'reset progress bar
        ssProgress.Value = 0
        ' As in the Sabotage handler, the bar finishes green and at Maximum on both the success
        ' and the failure path. When nothing was marked, Maximum is 0, so the bar ends at 0.
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub

    ''' <summary>
    ''' Any change to the checkbox marks MP5 for the next weapons send, including a change made from
    ''' code. The handler does not look at the new state; the send reads it later.
    ''' </summary>
    Private Sub chkWeaponsMP5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkWeaponsMP5.CheckedChanged
        Dc.WeaponsMP5 = True
    End Sub

    ''' <summary>
    ''' Marks the Skorpion setting for the next weapons send, in the same way as the MP5 handler.
    ''' </summary>
    Private Sub chkWeaponsSKORPION_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkWeaponsSKORPION.CheckedChanged
        Dc.WeaponsSKORPION = True
    End Sub

    ''' <summary>
    ''' Marks the UZI setting for the next weapons send. The 0 or 1 is taken from the checkbox only
    ''' when the send runs.
    ''' </summary>
    Private Sub chkWeaponsUZI_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkWeaponsUZI.CheckedChanged
        Dc.WeaponsUZI = True
    End Sub

    ''' <summary>
    ''' Marks the P90 setting for the next weapons send. Repeated changes before a send still result
    ''' in a single command.
    ''' </summary>
    Private Sub chkWeaponsP90_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkWeaponsP90.CheckedChanged
        Dc.WeaponsP90 = True
    End Sub

#End Region

#End Region


End Class
