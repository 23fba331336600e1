' Tracks edits on the main form and manages its tray behaviour. Key filters on the game-mode
' number boxes set a matching flag on Dc to True and tint the box with MyBackColourDataChange.
' Change handlers on the weapon and attachment check boxes set their own Dc flags in the same way.
' Nothing here resets a flag, so each one stays set once raised. Minimizing hides the form, and
' the tray icon or its Restore item brings it back through a sequence that waits for the window
' state to change. Tray menu items and the Enter key in the command box reuse existing click
' handlers instead of repeating their work.
Imports System.Net.Mail
Imports Microsoft.Win32
Imports System.Data.OleDb
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "MAPS DatabaseInServerTab"
    ''' <summary>
    ''' Filters keys before they reach the box. Digits, the minus sign and Backspace are let through
    ''' and count as an edit. Any other character is dropped by setting e.Handled. The test looks
    ''' only at the key, not at the resulting text, so Backspace in an empty box still sets
    ''' Dc.GameTypeDomSpawnDelay and the tint.
    ''' </summary>
    Private Sub txtGameModeDomSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDomSpawnDelay.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                ' The flag records that the value was edited, not that it now differs. Typing a
                ' digit and deleting it again leaves the flag True.
                Dc.GameTypeDomSpawnDelay = True
                txtGameModeDomSpawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same key filter as the Dom spawn delay box; an accepted key raises
    ''' Dc.GameTypeDmSpawnDelay.
    ''' </summary>
    Private Sub txtGameModeDmSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeDmSpawnDelay.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                Dc.GameTypeDmSpawnDelay = True
                txtGameModeDmSpawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same key filter again; an accepted key raises Dc.GameTypeWarSpawnDelay and tints
    ''' only this box.
    ''' </summary>
    Private Sub txtGameModeWarSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarSpawnDelay.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                Dc.GameTypeWarSpawnDelay = True
                txtGameModeWarSpawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Enter sends the typed command through the Send button's handler, passing the form as sender
    ''' and the key arguments as its EventArgs. Text that is empty or only spaces is ignored, since
    ''' Trim reduces "   " to "" before the test. Other keys fall through the Select with no effect.
    ''' </summary>
    Private Sub txtSendCommand_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendCommand.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If txtSendCommand.Text.Trim = "" Then Exit Sub
                cmdSendCommand_Click(Me, e)
        End Select
    End Sub
    ''' <summary>
    ''' Applies a new language choice at once. The test on sUserLanguage comes after
    ''' Reg_Set_Language, so it sees whatever that call leaves in it. English control and tooltip
    ''' texts are always loaded first. The chosen language is then loaded for the same two sets, so
    ''' any text it supplies replaces the English one. When the choice is English, the second pair
    ''' of loads is skipped.
    ''' </summary>
    Private Sub cbLanguageSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLanguageSelect.SelectedIndexChanged
        Reg_Set_Language()
        Get_Language_Data("English", "frmRconMax", "control")
        Get_Language_Data("English", "frmRconMax", "tooltip")
        If sUserLanguage <> "English" Then
            Get_Language_Data(sUserLanguage, "frmRconMax", "control")
            Get_Language_Data(sUserLanguage, "frmRconMax", "tooltip")
        End If
    End Sub
    ''' <summary>
    ''' The Koth boxes use the same filter, and each accepted key raises only its own Dc flag. This
    ''' means the four Koth values are tracked separately, and editing one does not mark the others.
    ''' </summary>
    Private Sub txtGameModeKothCaptureTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothCaptureTime.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                Dc.GameTypeKothCaptureTime = True
                txtGameModeKothCaptureTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same filter for the Koth spawn delay and raises Dc.GameTypeKothSpawnDelay.
    ''' </summary>
    Private Sub txtGameModeKothSpawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothSpawnDelay.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                Dc.GameTypeKothSpawnDelay = True
                txtGameModeKothSpawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same filter for the Koth destroy time; only Dc.GameTypeKothDestroyTime is raised.
    ''' </summary>
    Private Sub txtGameModeKothDestroyTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothDestroyTime.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                Dc.GameTypeKothDestroyTime = True
                txtGameModeKothDestroyTime.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same filter for the Koth player delay; only Dc.GameTypeKothDelayPlayer is raised.
    ''' </summary>
    Private Sub txtGameModeKothDelayPlayer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothDelayPlayer.KeyPress
        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "-", vbBack
                Dc.GameTypeKothDelayPlayer = True
                txtGameModeKothDelayPlayer.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
#End Region

#Region "Form Notify System Tray"
    Private Sub NotifyMax_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyMax.MouseDoubleClick
        If Me.WindowState = FormWindowState.Minimized Then
            ' The state is restored before the form is shown, or Resize would hide the still
            ' minimized form again; under Mono the window manager restores it a moment later.
            ' Setting WindowState to Normal raises Resize, which takes the splitter branch, so
            ' txtPbuconResize must hold a number here as well.
            Me.WindowState = FormWindowState.Normal
            ' The state can still read Minimized right after the assignment. DoEvents pumps
            ' pending window messages until it changes. Where the change applies at once, the loop
            ' body never runs.
            Do While Me.WindowState = FormWindowState.Minimized
                Application.DoEvents()
            Loop
            ' Undoes the Visible = False that Resize set when the form was minimized.
            Me.Visible = True
            Me.Show()
        End If
    End Sub
    Private Sub frmRconMax_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Minimizing hides the form, which also takes it off the taskbar. It can then be brought
        ' back only through the tray icon or its Restore item.
        If WindowState = FormWindowState.Minimized Then
            Me.Visible = False
        Else
            ' In any other state, the splitter is placed against the container's width: the
            ' distance is Width minus the number in txtPbuconResize. For a width of 900 and text
            ' "250.5", 900 - 250.5 = 649.5, which CInt rounds to the even value 650. The result
            ' must fall inside the range the SplitContainer allows for its panels, or the
            ' assignment raises an exception.
            SplitContPBUCON.SplitterDistance = CInt(SplitContPBUCON.Width - CDbl(txtPbuconResize.Text))
        End If
    End Sub
    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        ' This runs the restore sequence of the tray icon double-click. A form that is hidden but
        ' not minimized is left as it is.
        NotifyMax_MouseDoubleClick(sender, Nothing)
    End Sub
    ''' <summary>
    ''' The tray menu entries here forward to the main menu's handlers with the form as sender. Each
    ''' action therefore behaves the same from either menu, and only the main handler needs
    ''' changing.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        menuExit_Click(Me, e)
    End Sub
    ''' <summary>
    ''' Launching the game from the tray goes through the same handler as the main menu entry.
    ''' </summary>
    Private Sub COD4RunToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COD4RunToolStripMenuItem.Click
        menuRunCOD4_Click(Me, e)
    End Sub
    ''' <summary>
    ''' The connect variants forward to their main menu handlers unchanged.
    ''' </summary>
    Private Sub COD4ConnectToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COD4ConnectToolStripMenuItem.Click
        menuRunCOD4Connect_Click(Me, e)
    End Sub
    Private Sub COD4ConnectPrivateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COD4ConnectPrivateToolStripMenuItem.Click
        menuRunCOD4ConnectPriate_Click(Me, e)
    End Sub
    Private Sub COD4ConnectPasswordToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COD4ConnectPasswordToolStripMenuItem.Click
        menuRunCOD4ConnectPassword_Click(Me, e)
    End Sub
    ''' <summary>
    ''' Shows the About dialog through the main menu's handler.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        menuAbout_Click(Me, e)
    End Sub
#End Region

#Region "Weapons"
    ''' <summary>
    ''' Each weapon box raises its Dc flag whenever its state changes, in either direction.
    ''' Unchecking sets the flag to True just as checking does, so the flag means edited, not
    ''' allowed.
    ''' </summary>
    Private Sub chkWeaponsBeretta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsBeretta.CheckedChanged
        Dc.WeaponsBERETTA = True
    End Sub
    Private Sub chkWeaponsColt45_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsColt45.CheckedChanged
        Dc.WeaponsCOLT45 = True
    End Sub
    Private Sub chkWeaponsUSP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsUSP.CheckedChanged
        Dc.WeaponsUSP = True
    End Sub
    Private Sub chkWeaponsDesertEagle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsDesertEagle.CheckedChanged
        Dc.WeaponsDESERTEAGLE = True
    End Sub
    Private Sub chkWeaponsDesertEagleGold_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsDesertEagleGold.CheckedChanged
        Dc.WeaponsDESERTEAGLEGOLD = True
    End Sub
    Private Sub chkWeaponsM16_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM16.CheckedChanged
        Dc.WeaponsM16 = True
    End Sub
    Private Sub chkWeaponsAK47_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsAK47.CheckedChanged
        Dc.WeaponsAK47 = True
    End Sub
    Private Sub chkWeaponsM4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM4.CheckedChanged
        Dc.WeaponsM4 = True
    End Sub
    Private Sub chkWeaponsG3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsG3.CheckedChanged
        Dc.WeaponsG3 = True
    End Sub
    Private Sub chkWeaponsG36C_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsG36C.CheckedChanged
        Dc.WeaponsG36C = True
    End Sub
    Private Sub chkWeaponsM14_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM14.CheckedChanged
        Dc.WeaponsM14 = True
    End Sub
    Private Sub chkWeaponsMP44_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsMP44.CheckedChanged
        Dc.WeaponsMP44 = True
    End Sub
    Private Sub chkWeaponsDragunov_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsDragunov.CheckedChanged
        Dc.WeaponsDRAGUNOV = True
    End Sub
    Private Sub chkWeaponsM40A3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM40A3.CheckedChanged
        Dc.WeaponsM40A3 = True
    End Sub
    Private Sub chkWeaponsBarrett_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsBarrett.CheckedChanged
        Dc.WeaponsBARRETT = True
    End Sub
    Private Sub chkWeaponsRemington700_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsRemington700.CheckedChanged
        Dc.WeaponsREMINGTON700 = True
    End Sub
    Private Sub chkWeaponsM21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM21.CheckedChanged
        Dc.WeaponsM21 = True
    End Sub
    Private Sub chkWeaponsSAW_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsSAW.CheckedChanged
        Dc.WeaponsSAW = True
    End Sub
    Private Sub chkWeaponsRPD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsRPD.CheckedChanged
        Dc.WeaponsRPD = True
    End Sub
    Private Sub chkWeaponsM60E4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM60E4.CheckedChanged
        Dc.WeaponsM60E4 = True
    End Sub
    Private Sub chkWeaponsM1014_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsM1014.CheckedChanged
        Dc.WeaponsM1014 = True
    End Sub
    Private Sub chkWeaponsWinchester1200_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsWinchester1200.CheckedChanged
        Dc.WeaponsWINCHESTER1200 = True
    End Sub
    Private Sub chkWeaponsFrag_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsFrag.CheckedChanged
        Dc.WeaponsFRAG = True
    End Sub
    Private Sub chkWeaponsConcussion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsConcussion.CheckedChanged
        Dc.WeaponsCONCUSSION = True
    End Sub
    Private Sub chkWeaponsFlash_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsFlash.CheckedChanged
        Dc.WeaponsFLASH = True
    End Sub
    Private Sub chkWeaponsSmoke_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWeaponsSmoke.CheckedChanged
        Dc.WeaponsSMOKE = True
    End Sub
    ''' <summary>
    ''' Clears the 31 weapon boxes in one pass. WinForms raises CheckedChanged only for a box whose
    ''' value actually changes, so boxes that were already clear do nothing. Each box that does
    ''' change raises its event and so sets whatever flag its handler sets.
    ''' </summary>
    Private Sub cmdWeaponsDeSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsDeSelectAll.Click
        ' The order of these assignments does not matter; each box is independent, and no handler
        ' here reads another box.
        chkWeaponsAK47.Checked = False
        chkWeaponsAK74U.Checked = False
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
    ''' <summary>
    ''' Ticks all 31 boxes, mirroring the clear pass. If 28 are already ticked, only the other 3
    ''' raise CheckedChanged. A second click straight after changes no box and sets nothing on Dc.
    ''' </summary>
    Private Sub cmdWeaponsSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWeaponsSelectAll.Click
        chkWeaponsAK47.Checked = True
        chkWeaponsAK74U.Checked = True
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
#End Region
#Region "Attachments"
    ''' <summary>
    ''' Attachment boxes follow the weapon pattern: any change, on or off, raises the matching Dc
    ''' flag.
    ''' </summary>
    Private Sub chkAttachmentsSMGScope_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsSMGScope.CheckedChanged
        Dc.AttachmentsSMGScope = True
    End Sub
    ''' <summary>
    ''' The None boxes are plain check boxes. Nothing here unticks the other choices of their group
    ''' when None is ticked, so their flags are raised independently.
    ''' </summary>
    Private Sub chkAttachmentsAssaultNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsAssaultNone.CheckedChanged
        Dc.AttachmentsAssaultNone = True
    End Sub
    Private Sub chkAttachmentsAssaultLauncher_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsAssaultLauncher.CheckedChanged
        Dc.AttachmentsAssaultLauncher = True
    End Sub
    Private Sub chkAttachmentsAssaultRedDot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsAssaultRedDot.CheckedChanged
        Dc.AttachmentsAssaultRedDot = True
    End Sub
    Private Sub chkAttachmentsAssaultScope_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsAssaultScope.CheckedChanged
        Dc.AttachmentsAssaultScope = True
    End Sub
    Private Sub chkAttachmentsAssaultSilencer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsAssaultSilencer.CheckedChanged
        Dc.AttachmentsAssaultSilencer = True
    End Sub
    ''' <summary>
    ''' Shotgun, LMG and sniper groups each have a None box with its own flag, separate from the
    ''' flags of the real attachments.
    ''' </summary>
    Private Sub chkAttachmentsShotgunNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsShotgunNone.CheckedChanged
        Dc.AttachmentsShotgunNone = True
    End Sub
    Private Sub chkAttachmentsShotgunGrip_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsShotgunGrip.CheckedChanged
        Dc.AttachmentsShotgunGrip = True
    End Sub
    Private Sub chkAttachmentsLMGNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsLMGNone.CheckedChanged
        Dc.AttachmentsLMGNone = True
    End Sub
    Private Sub chkAttachmentsLMGGrip_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsLMGGrip.CheckedChanged
        Dc.AttachmentsLMGGrip = True
    End Sub
    Private Sub chkAttachmentsLMGRedDot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsLMGRedDot.CheckedChanged
        Dc.AttachmentsLMGRedDot = True
    End Sub
    Private Sub chkAttachmentsLMGScope_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsLMGScope.CheckedChanged
        Dc.AttachmentsLMGScope = True
    End Sub
    Private Sub chkAttachmentsSniperNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsSniperNone.CheckedChanged
        Dc.AttachmentsSniperNone = True
    End Sub
    Private Sub chkAttachmentsSniperScope_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachmentsSniperScope.CheckedChanged
        Dc.AttachmentsSniperScope = True
    End Sub
    ''' <summary>
    ''' Raises Dc.AttachmentsPistolNone, the only pistol attachment flag set in this region.
    ''' </summary>
    Private Sub chkattacmentsPistolNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkattacmentsPistolNone.CheckedChanged
        Dc.AttachmentsPistolNone = True
    End Sub
#End Region

End Class
