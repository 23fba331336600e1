' Filters keyboard input for the numeric game-mode and class-limit boxes, records which settings
' were edited, switches the interface language and handles the tray icon for the main window. Each
' numeric box's KeyPress handler accepts digits, minus and backspace. For those keys it sets the
' box's own module-level flag to True and paints the box with MyBackColourDataChange; any other
' key is swallowed through e.Handled. Weapon and attachment checkboxes raise their own flags on
' every state change, and the select-all and deselect-all buttons reach those same handlers by
' assigning Checked. Flags are only raised here, never cleared, and the tray icon and its menu
' either restore the window or forward to the form's existing menu handlers.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Game Modes Textbox"
    ' ################# START OF DM SPAWN DELAY ###############################
    Private Sub txtGameModeDmSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmSpawnDelay.KeyPress
        ' With Option Strict Off, the one-character string from KeyChar.ToString can be compared
        ' with the integer cases 0 to 9 through implicit conversion, while "-" and vbBack are
        ' matched as strings. For example, pressing 7 matches Case 7 and pressing backspace
        ' matches vbBack.
        Select Case e.KeyChar.ToString

            'Make sure only numbers can be entered into txtGameModeDmSpawnDelay
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack ' allow minus and backspace
                ' KeyPress fires before the character is inserted, so the flag goes up for any
                ' accepted key even when the text ends up unchanged. Backspace in an empty box
                ' still marks the field as edited.
                bGameTypeDmSpawnDelay = True
                ' The colour is the visible marker that this field was touched; no handler here
                ' sets the colour or the flag back.
                txtGameModeDmSpawnDelay.BackColor = MyBackColourDataChange
            Case Else
                ' Setting Handled before the handler returns stops the text box from inserting the
                ' key, so rejected characters never appear.
                e.Handled = True ' stops char to be added to txt
        End Select

    End Sub

    ''' <summary>
    ''' Left empty: filtering and change tracking for this box happen only in KeyPress, so text
    ''' assigned from code does not raise bGameTypeDmSpawnDelay.
    ''' </summary>
    Private Sub txtGameModeDmSpawnDelay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGameModeDmSpawnDelay.TextChanged


    End Sub
    ' ################# END OF DM SPAWN DELAY ###############################
    ' ################# START OF WAR SPAWN DELAY ###############################
    Private Sub txtGameModeWarSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarSpawnDelay.KeyPress
        ' Same filter as the deathmatch spawn-delay box, but tied to its own flag so the two
        ' fields are tracked separately.
        Select Case e.KeyChar.ToString

            'Make sure only numbers can be entered into txtGameModeWarSpawnDelay
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack ' allow minus and backspace
                ' Only this box's flag is raised; editing it leaves bGameTypeDmSpawnDelay
                ' untouched.
                bGameTypeWarSpawnDelay = True
                txtGameModeWarSpawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True ' stops char to be added to txt
        End Select

    End Sub

    ''' <summary>
    ''' Empty, like the other TextChanged handlers; all work for this box is done in its KeyPress
    ''' handler.
    ''' </summary>
    Private Sub txtGameModeWarSpawnDelay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGameModeWarSpawnDelay.TextChanged

    End Sub
    ' ################# END OF WAR SPAWN DELAY ###############################
#End Region

    ''' <summary>
    ''' Enter arrives as the carriage-return character vbCr. The handler reuses the Send button's
    ''' click handler, passing Me as sender and the key event arguments as its EventArgs, so
    ''' pressing Enter takes the same path as clicking the button.
    ''' </summary>
    Private Sub txtSendCommand_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case e.KeyChar.ToString
            Case vbCr 'HAS PRESSED ENTER Send command
                ' Other keys fall through the Select Case untouched and are typed into the box
                ' normally, with no digit filtering here.
                cmdSendCommand_Click(Me, e)
        End Select
    End Sub

    Private Sub txtSendCommand_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ' ########## CHANGE LANGUAGE ##########
    ' ########## CHANGE LANGUAGE ##########
    ' ########## CHANGE LANGUAGE ##########
    ' ########## CHANGE LANGUAGE ##########
    Private Sub cbLanguageSelect_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLanguageSelect.SelectedIndexChanged
        ' Reg_Set_Language runs before any text is loaded; the loads that follow fill control
        ' captions and tooltips in separate calls per category.
        Call Reg_Set_Language()
        ' English is always loaded first for both control text and tooltips, so the selected
        ' language is applied on top of a complete English set.
        Call Get_Language_Data("English", "frmRconMax", "control") ' Added for Language 26/08/2010
        Call Get_Language_Data("English", "frmRconMax", "tooltip") ' Added for Language 26/08/2010
        ' The test is against the literal "English": when sUserLanguage is "English" the second
        ' pass is skipped and each category is loaded once, otherwise twice.
        If sUserLanguage <> "English" Then ' Added for Language 26/08/2010
            Call Get_Language_Data(sUserLanguage, "frmRconMax", "control") ' Added for Language 26/08/2010
            Call Get_Language_Data(sUserLanguage, "frmRconMax", "tooltip") ' Added for Language 26/08/2010
        End If ' Added for Language 26/08/2010
    End Sub

#Region "AutoSaveTextBoxCheck"
    ' ################# START OF KOTH CAPTURE TIME ###############################
    Private Sub txtGameModeKothCaptureTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothCaptureTime.KeyPress
        ' Same digit, minus and backspace filter as the game-mode boxes above. Capture time has
        ' its own flag, bGameTypeKothCaptureTime.
        Select Case e.KeyChar.ToString


            'Make sure only numbers can be entered into txtGameModeKothCaptureTime
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack ' allow minus and backspace
                ' Typing "30" runs this branch twice and sets the flag to True twice; repeated
                ' setting is harmless because the value only ever moves to True.
                bGameTypeKothCaptureTime = True
                txtGameModeKothCaptureTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True ' stops char to be added to txt
        End Select

    End Sub
    ' ################# END OF KOTH CAPTURE TIME ###############################

    ' ################# START OF KOTH SPAWN DELAY ###############################
    Private Sub txtGameModeKothSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothSpawnDelay.KeyPress
        ' Separate from the deathmatch and war spawn-delay boxes; this KeyPress handler raises
        ' only bGameTypeKothSpawnDelay.
        Select Case e.KeyChar.ToString


            'Make sure only numbers can be entered into txtGameModeKothSpawnDelay
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack ' allow minus and backspace
                bGameTypeKothSpawnDelay = True
                txtGameModeKothSpawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True ' stops char to be added to txt
        End Select

    End Sub
    ' ################# END OF KOTH SPAWN DELAY ###############################

    ' ################# START OF KOTH DESTROY TIME ###############################
    Private Sub txtGameModeKothDestroyTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothDestroyTime.KeyPress
        ' Same filter pattern; destroy time is tracked by bGameTypeKothDestroyTime and highlighted
        ' independently of the other king-of-the-hill boxes.
        Select Case e.KeyChar.ToString


            'Make sure only numbers can be entered into txtGameModeKothDestroyTime
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack ' allow minus and backspace
                bGameTypeKothDestroyTime = True
                txtGameModeKothDestroyTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True ' stops char to be added to txt
        End Select

    End Sub
    ' ################# END OF KOTH DESTROY TIME ###############################


    ' ################# START OF KOTH Delay Player ###############################
    Private Sub txtGameModeKothDelayPlayer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothDelayPlayer.KeyPress
        ' Last of the four king-of-the-hill boxes, with the identical accept-or-swallow rule and
        ' its own flag.
        Select Case e.KeyChar.ToString


            'Make sure only numbers can be entered into txtGameModeKothDelayPlayer
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, "-", vbBack ' allow minus and backspace
                bGameTypeKothDelayPlayer = True
                txtGameModeKothDelayPlayer.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True ' stops char to be added to txt
        End Select

    End Sub

    ''' <summary>
    ''' Empty; keys in this box are neither filtered nor tracked.
    ''' </summary>
    Private Sub txtMessagesNewEdit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub
#End Region

#Region "NotifyIcon"
    Private Sub NotifyMax_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyMax.MouseDoubleClick
        ' Restores only from the minimized state; a double-click on the icon while the window is
        ' normal or maximized does nothing.
        If Me.WindowState = FormWindowState.Minimized Then
            ' Visible is set back first because the Resize handler hides the form on minimize.
            ' WindowState changes last, so the form is shown before it leaves the minimized state.
            Me.Visible = True
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
    Private Sub frmRconMax_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Hiding on minimize takes the window off screen and off the taskbar. The tray icon's
        ' double-click and Restore item then bring it back.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Visible = False
        End If
    End Sub

#Region "NotifyContextMenu"

    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        ' Same sequence and same minimized-only check as the tray icon double-click, so both ways
        ' back behave alike.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Visible = True
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Tray menu items forward to the main menu handlers with Me as sender and the original
        ' EventArgs, so both menus share one implementation and behave identically.
        Call Me.menuExit_Click(Me, e)
    End Sub


    Private Sub COD4RunToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COD4RunToolStripMenuItem.Click
        ' Forwards to the main menu's run handler; any change to how the game is launched belongs
        ' in that handler.
        Call Me.menuRunCOD4_Click(Me, e)
    End Sub


    Private Sub COD4ConnectToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COD4ConnectToolStripMenuItem.Click
        ' Forwards to the connect handler, so tray and menu connect use the same code.
        Call Me.menuRunCOD4Connect_Click(Me, e)
    End Sub


    Private Sub COD4ConnectPrivateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COD4ConnectPrivateToolStripMenuItem.Click
        ' Targets menuRunCOD4ConnectPriate_Click, the name as declared; the call must keep that
        ' exact spelling to resolve.
        Call Me.menuRunCOD4ConnectPriate_Click(Me, e)
    End Sub


    Private Sub COD4ConnectPasswordToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COD4ConnectPasswordToolStripMenuItem.Click
        ' Forwards to the password-connect menu handler with the same sender and arguments as the
        ' other tray items.
        Call Me.menuRunCOD4ConnectPassword_Click(Me, e)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Opens the same About handler as the main menu.
        Call Me.menuAbout_Click(Me, e)
    End Sub


#End Region

    Private Sub tcMax_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcMax.SelectedIndexChanged

    End Sub
#End Region


#Region "Autosave Checkboxes"
    ''' <summary>
    ''' Each checkbox handler sets its flag on any change, so unchecking counts as an edit just as
    ''' checking does; the flag is never set back to False here.
    ''' </summary>
    Private Sub chkWeaponsBeretta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bWeaponsBERETTA = True
    End Sub

    Private Sub chkWeaponsColt45_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bWeaponsCOLT45 = True
    End Sub

    Private Sub chkWeaponsUSP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bWeaponsUSP = True
    End Sub

    Private Sub chkWeaponsDesertEagle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bWeaponsDESERTEAGLE = True
    End Sub

    Private Sub chkWeaponsDesertEagleGold_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bWeaponsDESERTEAGLEGOLD = True
    End Sub

    ''' <summary>
    ''' Handlers carrying a Handles clause run on every Checked change, including those caused by
    ''' the select-all and deselect-all buttons below.
    ''' </summary>
    Private Sub chkWeaponsM16_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM16.CheckedChanged
        bWeaponsM16 = True
    End Sub

    Private Sub chkWeaponsAK47_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsAK47.CheckedChanged
        bWeaponsAK47 = True
    End Sub

    Private Sub chkWeaponsM4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM4.CheckedChanged
        bWeaponsM4 = True
    End Sub

    Private Sub chkWeaponsG3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsG3.CheckedChanged
        bWeaponsG3 = True
    End Sub

    Private Sub chkWeaponsG36C_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsG36C.CheckedChanged
        bWeaponsG36C = True
    End Sub

    Private Sub chkWeaponsM14_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM14.CheckedChanged
        bWeaponsM14 = True
    End Sub

    Private Sub chkWeaponsMP44_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsMP44.CheckedChanged
        bWeaponsMP44 = True
    End Sub

    Private Sub chkWeaponsDragunov_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsDragunov.CheckedChanged
        bWeaponsDRAGUNOV = True
    End Sub

    Private Sub chkWeaponsM40A3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM40A3.CheckedChanged
        bWeaponsM40A3 = True
    End Sub

    Private Sub chkWeaponsBarrett_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsBarrett.CheckedChanged
        bWeaponsBARRETT = True
    End Sub

    Private Sub chkWeaponsRemington700_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsRemington700.CheckedChanged
        bWeaponsREMINGTON700 = True
    End Sub

    Private Sub chkWeaponsM21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bWeaponsM21 = True
    End Sub

    Private Sub chkWeaponsSAW_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsSAW.CheckedChanged
        bWeaponsSAW = True
    End Sub

    Private Sub chkWeaponsRPD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsRPD.CheckedChanged
        bWeaponsRPD = True
    End Sub

    Private Sub chkWeaponsM60E4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM60E4.CheckedChanged
        bWeaponsM60E4 = True
    End Sub

    Private Sub chkWeaponsM1014_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM1014.CheckedChanged
        bWeaponsM1014 = True
    End Sub

    Private Sub chkWeaponsWinchester1200_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsWinchester1200.CheckedChanged
        bWeaponsWINCHESTER1200 = True
    End Sub

    Private Sub chkWeaponsFrag_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bWeaponsFRAG = True
    End Sub

    Private Sub chkWeaponsConcussion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bWeaponsCONCUSSION = True
    End Sub

    Private Sub chkWeaponsFlash_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bWeaponsFLASH = True
    End Sub

    Private Sub chkWeaponsSmoke_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bWeaponsSMOKE = True
    End Sub

    Private Sub cmdWeaponsDeSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWeaponsDeSelectAll.Click
        ' Assigning Checked raises CheckedChanged only when the value actually changes, so only
        ' boxes that were checked fire their handlers. The 31 boxes are cleared one by one, and
        ' their order has no effect on the result.
        chkWeaponsAK47.Checked = False
        chkWeaponsAK47U.Checked = False
        chkWeaponsBarrett.Checked = False
        chkWeaponsBeretta.Checked = False
        chkWeaponsColt45.Checked = False
        chkWeaponsConcussion.Checked = False
        chkWeaponsDesertEagle.Checked = False
        chkWeaponsDesertEagleGold.Checked = False
        chkWeaponsDragunov.Checked = False
        chkWeaponsFlash.Checked = False
        chkWeaponsFrag.Checked = False
        chkWeaponsG3.Checked = False
        chkWeaponsG36C.Checked = False
        chkWeaponsM1014.Checked = False
        chkWeaponsM14.Checked = False
        chkWeaponsM16.Checked = False
        chkWeaponsM21.Checked = False
        chkWeaponsM4.Checked = False
        chkWeaponsM40A3.Checked = False
        chkWeaponsM60E4.Checked = False
        chkWeaponsMP44.Checked = False
        chkWeaponsMP5.Checked = False
        chkWeaponsP90.Checked = False
        chkWeaponsRemington700.Checked = False
        chkWeaponsRPD.Checked = False
        chkWeaponsSAW.Checked = False
        chkWeaponsSKORPION.Checked = False
        chkWeaponsSmoke.Checked = False
        chkWeaponsUSP.Checked = False
        chkWeaponsUZI.Checked = False
        chkWeaponsWinchester1200.Checked = False
    End Sub

    Private Sub cmdWeaponsSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWeaponsSelectAll.Click
        ' Mirror of deselect all: only boxes that were unchecked change state and fire their
        ' handlers. Clicking it twice raises nothing on the second click because no value changes.
        chkWeaponsAK47.Checked = True
        chkWeaponsAK47U.Checked = True
        chkWeaponsBarrett.Checked = True
        chkWeaponsBeretta.Checked = True
        chkWeaponsColt45.Checked = True
        chkWeaponsConcussion.Checked = True
        chkWeaponsDesertEagle.Checked = True
        chkWeaponsDesertEagleGold.Checked = True
        chkWeaponsDragunov.Checked = True
        chkWeaponsFlash.Checked = True
        chkWeaponsFrag.Checked = True
        chkWeaponsG3.Checked = True
        chkWeaponsG36C.Checked = True
        chkWeaponsM1014.Checked = True
        chkWeaponsM14.Checked = True
        chkWeaponsM16.Checked = True
        chkWeaponsM21.Checked = True
        chkWeaponsM4.Checked = True
        chkWeaponsM40A3.Checked = True
        chkWeaponsM60E4.Checked = True
        chkWeaponsMP44.Checked = True
        chkWeaponsMP5.Checked = True
        chkWeaponsP90.Checked = True
        chkWeaponsRemington700.Checked = True
        chkWeaponsRPD.Checked = True
        chkWeaponsSAW.Checked = True
        chkWeaponsSKORPION.Checked = True
        chkWeaponsSmoke.Checked = True
        chkWeaponsUSP.Checked = True
        chkWeaponsUZI.Checked = True
        chkWeaponsWinchester1200.Checked = True
    End Sub

    ''' <summary>
    ''' Attachment boxes follow the weapon pattern, with one flag per box raised on every change in
    ''' either direction.
    ''' </summary>
    Private Sub chkAttachmentsSMGScope_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsSMGScope.CheckedChanged
        bAttachmentsSMGScope = True
    End Sub
    ''' <summary>
    ''' The None options are tracked like any other choice, so ticking or clearing None marks its
    ''' flag just as an attachment would.
    ''' </summary>
    Private Sub chkAttachmentsAssaultNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsAssaultNone.CheckedChanged
        bAttachmentsAssaultNone = True
    End Sub
    Private Sub chkAttachmentsAssaultLauncher_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsAssaultLauncher.CheckedChanged
        bAttachmentsAssaultLauncher = True
    End Sub
    Private Sub chkAttachmentsAssaultRedDot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsAssaultRedDot.CheckedChanged
        bAttachmentsAssaultRedDot = True
    End Sub
    Private Sub chkAttachmentsAssaultScope_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsAssaultScope.CheckedChanged
        bAttachmentsAssaultScope = True
    End Sub
    Private Sub chkAttachmentsAssaultSilencer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsAssaultSilencer.CheckedChanged
        bAttachmentsAssaultSilencer = True
    End Sub
    Private Sub chkAttachmentsShotgunNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsShotgunNone.CheckedChanged
        bAttachmentsShotgunNone = True
    End Sub
    Private Sub chkAttachmentsShotgunGrip_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsShotgunGrip.CheckedChanged
        bAttachmentsShotgunGrip = True
    End Sub
    Private Sub chkAttachmentsLMGNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsLMGNone.CheckedChanged
        bAttachmentsLMGNone = True
    End Sub
    Private Sub chkAttachmentsLMGGrip_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsLMGGrip.CheckedChanged
        bAttachmentsLMGGrip = True
    End Sub
    Private Sub chkAttachmentsLMGRedDot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsLMGRedDot.CheckedChanged
        bAttachmentsLMGRedDot = True
    End Sub
    Private Sub chkAttachmentsLMGScope_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsLMGScope.CheckedChanged
        bAttachmentsLMGScope = True
    End Sub
    Private Sub chkAttachmentsSniperNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsSniperNone.CheckedChanged
        bAttachmentsSniperNone = True
    End Sub
    Private Sub chkAttachmentsSniperScope_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsSniperScope.CheckedChanged
        bAttachmentsSniperScope = True
    End Sub
    ''' <summary>
    ''' The Handles clause must name the control exactly as declared, chkattacmentsPistolNone, while
    ''' the flag it sets is bAttachmentsPistolNone.
    ''' </summary>
    Private Sub chkattacmentsPistolNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkattacmentsPistolNone.CheckedChanged
        bAttachmentsPistolNone = True
    End Sub
    Private Sub chkattacmentsPistolSilencer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkattacmentsPistolSilencer.CheckedChanged
        bAttachmentsPistolSilencer = True
    End Sub

    Private Sub txtClassLimitAssault_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassLimitAssault.KeyPress
        ' Same filter as the game-mode boxes; listing vbBack before "-" makes no difference
        ' because both sit in the same Case.
        Select Case e.KeyChar.ToString


            'Make sure only numbers can be entered into txtClassLimitAssault
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, vbBack, "-" ' allow backspace and minus
                ' The flag is raised on the keystroke, before the character reaches the text, so
                ' it marks intent to edit rather than a confirmed new value.
                bClassLimitAssault = True
                txtClassLimitAssault.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True ' stops char to be added to txt
        End Select
    End Sub
#End Region

End Class
