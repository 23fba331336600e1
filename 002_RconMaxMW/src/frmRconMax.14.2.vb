' Pushes weapon and attachment permission changes from the form's check boxes to a remote server,
' one text command per change, and shows progress on a bar. Each CheckedChanged handler only
' raises a form-level Boolean flag that marks its item as pending. cmdWeaponsSend_Click later
' counts the raised flags. It then keeps taking the first still-raised flag in a fixed order,
' builds a command ending in 1 or 0 from that box's current Checked state, clears the flag and
' sends the command through Socket_Send_Message. Sending goes on while each reply equals "OK", and
' the flags are the only state shared between the handlers and the send routine.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends one command per pending flag, in the order of the If blocks below, not the order in
    ''' which the boxes were changed. Example: with MP5 and Frag both flagged, iCounter is 2. The
    ''' first pass sends the frag command because its block comes earlier, the second pass sends the
    ''' MP5 command, and the third pass finds no flag and leaves through Exit Do, so the bar ends at
    ''' 2 of 2 in green.
    ''' </summary>
    Private Sub cmdWeaponsSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'dim the variables for use in our process
        Dim sReply As String = ""
        ' Only the branch taken in a pass assigns this, and every path to setp assigns it first,
        ' so at the send it holds the command for the flag just cleared.
        Dim sCommand As String = ""
        'set the counter for how many controls are checked
        Dim iCounter As Integer = 0
        'first check how many controls are populated on this tab
        If bWeaponsMP5 = True Then iCounter += 1
        If bWeaponsSKORPION = True Then iCounter += 1
        If bWeaponsUZI = True Then iCounter += 1
        If bWeaponsAK47U = True Then iCounter += 1
        If bWeaponsP90 = True Then iCounter += 1

        If bWeaponsBERETTA = True Then iCounter += 1
        If bWeaponsCOLT45 = True Then iCounter += 1
        If bWeaponsUSP = True Then iCounter += 1
        If bWeaponsDESERTEAGLE = True Then iCounter += 1
        If bWeaponsDESERTEAGLEGOLD = True Then iCounter += 1

        ' Grenade flags are counted in this group, but in the loop they are tested before every
        ' gun, so their commands go out first.
        If bWeaponsFRAG = True Then iCounter += 1
        If bWeaponsSMOKE = True Then iCounter += 1
        If bWeaponsCONCUSSION = True Then iCounter += 1
        If bWeaponsFLASH = True Then iCounter += 1

        If bWeaponsDRAGUNOV = True Then iCounter += 1
        If bWeaponsM40A3 = True Then iCounter += 1
        If bWeaponsBARRETT = True Then iCounter += 1
        If bWeaponsREMINGTON700 = True Then iCounter += 1
        If bWeaponsM21 = True Then iCounter += 1

        If bWeaponsSAW = True Then iCounter += 1
        If bWeaponsRPD = True Then iCounter += 1
        If bWeaponsM60E4 = True Then iCounter += 1
        'sh
        If bWeaponsM1014 = True Then iCounter += 1
        If bWeaponsWINCHESTER1200 = True Then iCounter += 1
        'ar
        If bWeaponsM16 = True Then iCounter += 1
        If bWeaponsAK47 = True Then iCounter += 1
        If bWeaponsM4 = True Then iCounter += 1
        If bWeaponsG3 = True Then iCounter += 1
        If bWeaponsG36C = True Then iCounter += 1
        If bWeaponsM14 = True Then iCounter += 1
        If bWeaponsMP44 = True Then iCounter += 1

        ' Attachment flags are counted the same way; their commands use the attach_allow_ prefix
        ' instead of weap_allow_.
        If bAttachmentsSMGNone = True Then iCounter += 1
        If bAttachmentsSMGRedDot = True Then iCounter += 1
        If bAttachmentsSMGScope = True Then iCounter += 1
        If bAttachmentsSMGSilencer = True Then iCounter += 1

        If bAttachmentsAssaultLauncher = True Then iCounter += 1
        If bAttachmentsAssaultNone = True Then iCounter += 1
        If bAttachmentsAssaultRedDot = True Then iCounter += 1
        If bAttachmentsAssaultScope = True Then iCounter += 1
        If bAttachmentsAssaultSilencer = True Then iCounter += 1

        If bAttachmentsShotgunNone = True Then iCounter += 1
        If bAttachmentsShotgunGrip = True Then iCounter += 1
        If bAttachmentsShotgunRedDot = True Then iCounter += 1

        If bAttachmentsLMGGrip = True Then iCounter += 1
        If bAttachmentsLMGNone = True Then iCounter += 1
        If bAttachmentsLMGRedDot = True Then iCounter += 1
        If bAttachmentsLMGScope = True Then iCounter += 1

        If bAttachmentsSniperNone = True Then iCounter += 1
        If bAttachmentsSniperScope = True Then iCounter += 1

        If bAttachmentsPistolNone = True Then iCounter += 1
        If bAttachmentsPistolSilencer = True Then iCounter += 1
        'set the color of the status bar
        ssProgress.ForeColor = Color.Red
        'set the low value to zero
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        'max will be the counter
        ssProgress.Maximum = iCounter
        'we have the max now for the loop so lets process
        Do
            If bWeaponsCONCUSSION = True Then
                ' The bar moves before the send, so it counts commands attempted, not commands the
                ' server confirmed.
                ssProgress.Value += 1
                ' The value sent comes from the box's state at send time, not from the change that
                ' raised the flag. A box ticked and then unticked before sending sends 0.
                If Not chkWeaponsConcussion.Checked = True Then
                    sCommand = "weap_allow_concussion_grenade 0"
                Else
                    sCommand = "weap_allow_concussion_grenade 1"
                End If
                'change the bool flag to false
                bWeaponsCONCUSSION = False
                ' setp sits just before the send, so every branch shares one send-and-test step.
                GoTo setp
            End If
            If bWeaponsFLASH = True Then
                ssProgress.Value += 1
                If Not chkWeaponsFlash.Checked = True Then
                    sCommand = "weap_allow_flash_grenade 0"
                Else
                    sCommand = "weap_allow_flash_grenade 1"
                End If
                'change the bool flag to false
                bWeaponsFLASH = False
                GoTo setp
            End If
            ' Frag is tested after concussion and flash, so with all three raised the sends go
            ' concussion, flash, frag on three successive passes.
            If bWeaponsFRAG = True Then
                ssProgress.Value += 1
                If Not chkWeaponsFrag.Checked = True Then
                    sCommand = "weap_allow_frag_grenade 0"
                Else
                    sCommand = "weap_allow_frag_grenade 1"
                End If
                'change the bool flag to false
                bWeaponsFRAG = False
                GoTo setp
            End If
            If bWeaponsSMOKE = True Then
                ssProgress.Value += 1
                If Not chkWeaponsSmoke.Checked = True Then
                    sCommand = "weap_allow_smoke_grenade 0"
                Else
                    sCommand = "weap_allow_smoke_grenade 1"
                End If
                'change the bool flag to false
                bWeaponsSMOKE = False
                GoTo setp
            End If
            ' After the grenades, guns are tested in an order that differs from the counting
            ' groups above; only the order of sends within a batch depends on this sequence.
            If bWeaponsAK47 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsAK47.Checked = True Then
                    sCommand = "weap_allow_ak47 0"
                Else
                    sCommand = "weap_allow_ak47 1"
                End If
                'change the bool flag to false
                bWeaponsAK47 = False
                GoTo setp
            End If
            ' The command token here is ak74u; only this string reaches the server, so renaming
            ' the flag or box does not change what is sent.
            If bWeaponsAK47U = True Then
                ssProgress.Value += 1
                If Not chkWeaponsAK47U.Checked = True Then
                    sCommand = "weap_allow_ak74u 0"
                Else
                    sCommand = "weap_allow_ak74u 1"
                End If
                'change the bool flag to false
                bWeaponsAK47U = False
                GoTo setp
            End If
            If bWeaponsBARRETT = True Then
                ssProgress.Value += 1
                If Not chkWeaponsBarrett.Checked = True Then
                    sCommand = "weap_allow_barrett 0"
                Else
                    sCommand = "weap_allow_barrett 1"
                End If
                'change the bool flag to false
                bWeaponsBARRETT = False
                GoTo setp
            End If
            If bWeaponsBERETTA = True Then
                ssProgress.Value += 1
                If Not chkWeaponsBeretta.Checked = True Then
                    sCommand = "weap_allow_beretta 0"
                Else
                    sCommand = "weap_allow_beretta 1"
                End If
                'change the bool flag to false
                bWeaponsBERETTA = False
                GoTo setp
            End If
            If bWeaponsCOLT45 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsColt45.Checked = True Then
                    sCommand = "weap_allow_colt45 0"
                Else
                    sCommand = "weap_allow_colt45 1"
                End If
                'change the bool flag to false
                bWeaponsCOLT45 = False
                GoTo setp
            End If
            ' The gold Desert Eagle is tested before the plain one; the two are independent flags,
            ' so either or both may go out in one batch.
            If bWeaponsDESERTEAGLEGOLD = True Then
                ssProgress.Value += 1
                If Not chkWeaponsDesertEagleGold.Checked = True Then
                    sCommand = "weap_allow_deserteaglegold 0"
                Else
                    sCommand = "weap_allow_deserteaglegold 1"
                End If
                'change the bool flag to false
                bWeaponsDESERTEAGLEGOLD = False
                GoTo setp
            End If
            If bWeaponsDESERTEAGLE = True Then
                ssProgress.Value += 1
                If Not chkWeaponsDesertEagle.Checked = True Then
                    sCommand = "weap_allow_deserteagle 0"
                Else
                    sCommand = "weap_allow_deserteagle 1"
                End If
                'change the bool flag to false
                bWeaponsDESERTEAGLE = False
                GoTo setp
            End If
            If bWeaponsDRAGUNOV = True Then
                ssProgress.Value += 1
                If Not chkWeaponsDragunov.Checked = True Then
                    sCommand = "weap_allow_dragunov 0"
                Else
                    sCommand = "weap_allow_dragunov 1"
                End If
                'change the bool flag to false
                bWeaponsDRAGUNOV = False
                GoTo setp
            End If
            If bWeaponsG3 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsG3.Checked = True Then
                    sCommand = "weap_allow_g3 0"
                Else
                    sCommand = "weap_allow_g3 1"
                End If
                'change the bool flag to false
                bWeaponsG3 = False
                GoTo setp
            End If
            If bWeaponsG36C = True Then
                ssProgress.Value += 1
                If Not chkWeaponsG36C.Checked = True Then
                    sCommand = "weap_allow_g36c 0"
                Else
                    sCommand = "weap_allow_g36c 1"
                End If
                'change the bool flag to false
                bWeaponsG36C = False
                GoTo setp
            End If
            If bWeaponsM1014 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsM1014.Checked = True Then
                    sCommand = "weap_allow_m1014 0"
                Else
                    sCommand = "weap_allow_m1014 1"
                End If
                'change the bool flag to false
                bWeaponsM1014 = False
                GoTo setp
            End If
            If bWeaponsM14 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsM14.Checked = True Then
                    sCommand = "weap_allow_m14 0"
                Else
                    sCommand = "weap_allow_m14 1"
                End If
                'change the bool flag to false
                bWeaponsM14 = False
                GoTo setp
            End If
            If bWeaponsM16 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsM16.Checked = True Then
                    sCommand = "weap_allow_m16 0"
                Else
                    sCommand = "weap_allow_m16 1"
                End If
                'change the bool flag to false
                bWeaponsM16 = False
                GoTo setp
            End If
            If bWeaponsM21 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsM21.Checked = True Then
                    sCommand = "weap_allow_m21 0"
                Else
                    sCommand = "weap_allow_m21 1"
                End If
                'change the bool flag to false
                bWeaponsM21 = False
                GoTo setp
            End If
            If bWeaponsSAW = True Then
                ssProgress.Value += 1
                If Not chkWeaponsSAW.Checked = True Then
                    sCommand = "weap_allow_saw 0"
                Else
                    sCommand = "weap_allow_saw 1"
                End If
                'change the bool flag to false
                bWeaponsSAW = False
                GoTo setp
            End If
            If bWeaponsM4 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsM4.Checked = True Then
                    sCommand = "weap_allow_m4 0"
                Else
                    sCommand = "weap_allow_m4 1"
                End If
                'change the bool flag to false
                bWeaponsM4 = False
                GoTo setp
            End If
            If bWeaponsM40A3 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsM40A3.Checked = True Then
                    sCommand = "weap_allow_m40a3 0"
                Else
                    sCommand = "weap_allow_m40a3 1"
                End If
                'change the bool flag to false
                bWeaponsM40A3 = False
                GoTo setp
            End If
            If bWeaponsM60E4 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsM60E4.Checked = True Then
                    sCommand = "weap_allow_m60e4 0"
                Else
                    sCommand = "weap_allow_m60e4 1"
                End If
                'change the bool flag to false
                bWeaponsM60E4 = False
                GoTo setp
            End If
            ' Every weapon block has the same shape: move the bar, choose 0 or 1 from the box,
            ' clear the flag, jump to the send.
            If bWeaponsUZI = True Then
                ssProgress.Value += 1
                If Not chkWeaponsUZI.Checked = True Then
                    sCommand = "weap_allow_uzi 0"
                Else
                    sCommand = "weap_allow_uzi 1"
                End If
                'change the bool flag to false
                bWeaponsUZI = False
                GoTo setp
            End If
            If bWeaponsMP44 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsMP44.Checked = True Then
                    sCommand = "weap_allow_mp44 0"
                Else
                    sCommand = "weap_allow_mp44 1"
                End If
                'change the bool flag to false
                bWeaponsMP44 = False
                GoTo setp
            End If
            If bWeaponsMP5 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsMP5.Checked = True Then
                    sCommand = "weap_allow_mp5 0"
                Else
                    sCommand = "weap_allow_mp5 1"
                End If
                'change the bool flag to false
                bWeaponsMP5 = False
                GoTo setp
            End If
            If bWeaponsP90 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsP90.Checked = True Then
                    sCommand = "weap_allow_p90 0"
                Else
                    sCommand = "weap_allow_p90 1"
                End If
                'change the bool flag to false
                bWeaponsP90 = False
                GoTo setp
            End If
            If bWeaponsREMINGTON700 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsRemington700.Checked = True Then
                    sCommand = "weap_allow_remington700 0"
                Else
                    sCommand = "weap_allow_remington700 1"
                End If
                'change the bool flag to false
                bWeaponsREMINGTON700 = False
                GoTo setp
            End If
            If bWeaponsRPD = True Then
                ssProgress.Value += 1
                If Not chkWeaponsRPD.Checked = True Then
                    sCommand = "weap_allow_rpd 0"
                Else
                    sCommand = "weap_allow_rpd 1"
                End If
                'change the bool flag to false
                bWeaponsRPD = False
                GoTo setp
            End If
            If bWeaponsSKORPION = True Then
                ssProgress.Value += 1
                If Not chkWeaponsSKORPION.Checked = True Then
                    sCommand = "weap_allow_skorpion 0"
                Else
                    sCommand = "weap_allow_skorpion 1"
                End If
                'change the bool flag to false
                bWeaponsSKORPION = False
                GoTo setp
            End If
            If bWeaponsUSP = True Then
                ssProgress.Value += 1
                If Not chkWeaponsUSP.Checked = True Then
                    sCommand = "weap_allow_usp 0"
                Else
                    sCommand = "weap_allow_usp 1"
                End If
                'change the bool flag to false
                bWeaponsUSP = False
                GoTo setp
            End If

            ' Winchester 1200 is the last gun tested; once its flag is clear, only attachment
            ' flags can still be raised.
            If bWeaponsWINCHESTER1200 = True Then
                ssProgress.Value += 1
                If Not chkWeaponsWinchester1200.Checked = True Then
                    sCommand = "weap_allow_winchester1200 0"
                Else
                    sCommand = "weap_allow_winchester1200 1"
                End If
                'change the bool flag to false
                bWeaponsWINCHESTER1200 = False
                GoTo setp
            End If


            ' Attachment blocks are reached only after every weapon flag is clear, so in a mixed
            ' batch all weapon commands go out before any attachment command.
            If bAttachmentsSMGNone = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsSMGNone.Checked = True Then
                    sCommand = "attach_allow_smg_none 0"
                Else
                    sCommand = "attach_allow_smg_none 1"
                End If
                'change the bool flag to false
                bAttachmentsSMGNone = False
                GoTo setp
            End If
            ' The form's RedDot and Scope boxes map to the reflex and acog command tokens, here
            ' and in the other attachment groups.
            If bAttachmentsSMGRedDot = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsSMGRedDot.Checked = True Then
                    sCommand = "attach_allow_smg_reflex 0"
                Else
                    sCommand = "attach_allow_smg_reflex 1"
                End If
                'change the bool flag to false
                bAttachmentsSMGRedDot = False
                GoTo setp
            End If
            If bAttachmentsSMGScope = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsSMGScope.Checked = True Then
                    sCommand = "attach_allow_smg_acog 0"
                Else
                    sCommand = "attach_allow_smg_acog 1"
                End If
                'change the bool flag to false
                bAttachmentsSMGScope = False
                GoTo setp
            End If
            If bAttachmentsSMGSilencer = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsSMGSilencer.Checked = True Then
                    sCommand = "attach_allow_smg_silencer 0"
                Else
                    sCommand = "attach_allow_smg_silencer 1"
                End If
                'change the bool flag to false
                bAttachmentsSMGSilencer = False
                GoTo setp
            End If
            ' The assault Launcher box maps to the assault_gl token.
            If bAttachmentsAssaultLauncher = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsAssaultLauncher.Checked = True Then
                    sCommand = "attach_allow_assault_gl 0"
                Else
                    sCommand = "attach_allow_assault_gl 1"
                End If
                'change the bool flag to false
                bAttachmentsAssaultLauncher = False
                GoTo setp
            End If
            If bAttachmentsAssaultNone = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsAssaultNone.Checked = True Then
                    sCommand = "attach_allow_assault_none 0"
                Else
                    sCommand = "attach_allow_assault_none 1"
                End If
                'change the bool flag to false
                bAttachmentsAssaultNone = False
                GoTo setp
            End If
            If bAttachmentsAssaultRedDot = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsAssaultRedDot.Checked = True Then
                    sCommand = "attach_allow_assault_reflex 0"
                Else
                    sCommand = "attach_allow_assault_reflex 1"
                End If
                'change the bool flag to false
                bAttachmentsAssaultRedDot = False
                GoTo setp
            End If
            If bAttachmentsAssaultScope = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsAssaultScope.Checked = True Then
                    sCommand = "attach_allow_assault_acog 0"
                Else
                    sCommand = "attach_allow_assault_acog 1"
                End If
                'change the bool flag to false
                bAttachmentsAssaultScope = False
                GoTo setp
            End If
            If bAttachmentsAssaultSilencer = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsAssaultSilencer.Checked = True Then
                    sCommand = "attach_allow_assault_silencer 0"
                Else
                    sCommand = "attach_allow_assault_silencer 1"
                End If
                'change the bool flag to false
                bAttachmentsAssaultSilencer = False
                GoTo setp
            End If

            ' Shotgun Grip is tested before Shotgun None, the reverse of the counting order; the
            ' counting order has no effect on the order of sends.
            If bAttachmentsShotgunGrip = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsShotgunGrip.Checked = True Then
                    sCommand = "attach_allow_shotgun_grip 0"
                Else
                    sCommand = "attach_allow_shotgun_grip 1"
                End If
                'change the bool flag to false
                bAttachmentsShotgunGrip = False
                GoTo setp
            End If
            If bAttachmentsShotgunNone = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsShotgunNone.Checked = True Then
                    sCommand = "attach_allow_shotgun_none 0"
                Else
                    sCommand = "attach_allow_shotgun_none 1"
                End If
                'change the bool flag to false
                bAttachmentsShotgunNone = False
                GoTo setp
            End If
            If bAttachmentsShotgunRedDot = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsShotgunRedDot.Checked = True Then
                    sCommand = "attach_allow_shotgun_reflex 0"
                Else
                    sCommand = "attach_allow_shotgun_reflex 1"
                End If
                'change the bool flag to false
                bAttachmentsShotgunRedDot = False
                GoTo setp
            End If


            ' LMG attachments are sent after the shotgun ones, with the same RedDot-to-reflex and
            ' Scope-to-acog mapping.
            If bAttachmentsLMGGrip = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsLMGGrip.Checked = True Then
                    sCommand = "attach_allow_lmg_grip 0"
                Else
                    sCommand = "attach_allow_lmg_grip 1"
                End If
                'change the bool flag to false
                bAttachmentsLMGGrip = False
                GoTo setp
            End If
            If bAttachmentsLMGNone = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsLMGNone.Checked = True Then
                    sCommand = "attach_allow_lmg_none 0"
                Else
                    sCommand = "attach_allow_lmg_none 1"
                End If
                'change the bool flag to false
                bAttachmentsLMGNone = False
                GoTo setp
            End If
            If bAttachmentsLMGRedDot = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsLMGRedDot.Checked = True Then
                    sCommand = "attach_allow_lmg_reflex 0"
                Else
                    sCommand = "attach_allow_lmg_reflex 1"
                End If
                'change the bool flag to false
                bAttachmentsLMGRedDot = False
                GoTo setp
            End If

            If bAttachmentsLMGScope = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsLMGScope.Checked = True Then
                    sCommand = "attach_allow_lmg_acog 0"
                Else
                    sCommand = "attach_allow_lmg_acog 1"
                End If
                'change the bool flag to false
                bAttachmentsLMGScope = False
                GoTo setp
            End If


            ' Sniper attachments have only the none and acog tokens, matching the two sniper flags
            ' counted above.
            If bAttachmentsSniperNone = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsSniperNone.Checked = True Then
                    sCommand = "attach_allow_sniper_none 0"
                Else
                    sCommand = "attach_allow_sniper_none 1"
                End If
                'change the bool flag to false
                bAttachmentsSniperNone = False
                GoTo setp
            End If
            If bAttachmentsSniperScope = True Then
                ssProgress.Value += 1
                If Not chkAttachmentsSniperScope.Checked = True Then
                    sCommand = "attach_allow_sniper_acog 0"
                Else
                    sCommand = "attach_allow_sniper_acog 1"
                End If
                'change the bool flag to false
                bAttachmentsSniperScope = False
                GoTo setp
            End If


            ' The pistol boxes are named chkattacmentsPistolNone and chkattacmentsPistolSilencer,
            ' while the flags they feed follow the bAttachments pattern.
            If bAttachmentsPistolNone = True Then
                ssProgress.Value += 1
                If Not chkattacmentsPistolNone.Checked = True Then
                    sCommand = "attach_allow_pistol_none 0"
                Else
                    sCommand = "attach_allow_pistol_none 1"
                End If
                'change the bool flag to false
                bAttachmentsPistolNone = False
                GoTo setp
            End If
            ' Pistol Silencer is the last block; when its flag is clear too, control falls through
            ' to Exit Do.
            If bAttachmentsPistolSilencer = True Then
                ssProgress.Value += 1
                If Not chkattacmentsPistolSilencer.Checked = True Then
                    sCommand = "attach_allow_pistol_silencer 0"
                Else
                    sCommand = "attach_allow_pistol_silencer 1"
                End If
                'change the bool flag to false
                bAttachmentsPistolSilencer = False
                GoTo setp
            End If

            ' Reached only when no flag is raised, which ends the batch without a send; this is
            ' the normal exit once every pending command has been answered with "OK".
            Exit Do
' Every branch jumps to this label, so the send below runs once for each pass that found a raised
' flag.
setp:
            'send the command and wait for a reply
            sReply = Socket_Send_Message(sCommand)
            'keep going only while the server confirms the command
        Loop While sReply = "OK"
        'drop the status bar value to zero
        ssProgress.Value = 0
        'chaange the color to a finished look
        ssProgress.ForeColor = Color.LawnGreen
        'set the value to full
        ssProgress.Value = ssProgress.Maximum
    End Sub


    ''' <summary>
    ''' Only marks MP5 as pending. cmdWeaponsSend_Click reads the box's value later, when it builds
    ''' the command, and clears this flag after sending.
    ''' </summary>
    Private Sub chkWeaponsMP5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bWeaponsMP5 = True
    End Sub

    ''' <summary>
    ''' Raising the Skorpion flag adds one to the next batch's count and queues the
    ''' weap_allow_skorpion command.
    ''' </summary>
    Private Sub chkWeaponsSKORPION_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bWeaponsSKORPION = True
    End Sub

    ''' <summary>
    ''' A CheckBox raises CheckedChanged for values set in code as well as for clicks, so assigning
    ''' Checked in code also queues the Uzi command whenever this handler is attached.
    ''' </summary>
    Private Sub chkWeaponsUZI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bWeaponsUZI = True
    End Sub


    ''' <summary>
    ''' Raises the AK47U flag, which the send routine turns into the weap_allow_ak74u command.
    ''' </summary>
    Private Sub chkWeaponsAK47U_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bWeaponsAK47U = True
    End Sub

    ''' <summary>
    ''' The flag is a Boolean, not a counter, so one change or many to the P90 box queue one
    ''' command.
    ''' </summary>
    Private Sub chkWeaponsP90_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bWeaponsP90 = True
    End Sub

    Private Sub tpWeapons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
