' Handles the form's in-game player, chat and remote-admin controls. The chat grid and the player
' grid share the highlighted name in sPBHighLightPlayer: double-click and context-menu handlers
' set it, and RowPrePaint reads it when the grids are refreshed. Kick, ban, screenshot and
' approval actions read the selected player grid row, stop when its GUID is empty, ask for
' confirmation and then pass a console command string to Socket_Send_Message. The approved
' remote-admin list is kept in the two-dimensional PBuconApprovedPlayers array, which grid events
' edit and Reg_Save_Aproved_Players writes back, while option checkboxes are saved through the
' other Reg_Save routines.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Main Events"

#Region "PLAYERS"

#Region "GLOBAL FUNCTIONS"
    ''' <summary>
    ''' Ticking the box starts tmrPBUCON and runs the join/leave menu handler straight away, so that
    ''' view is set up as soon as monitoring begins; unticking only stops the timer and leaves the
    ''' view as it is.
    ''' </summary>
    Private Sub chkMonitorReadChat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMonitorReadChat.Click

        If chkMonitorReadChat.Checked Then
            tmrPBUCON.Enabled = True
            menuPbuconShowJoinLeave_Click(Me, e)

        Else
            tmrPBUCON.Enabled = False

        End If
    End Sub

    Private Sub cmdPBuconBannedWords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPBuconBannedWords.Click

        frmBannedWords.ShowDialog()

    End Sub

#End Region

#Region "Commands Available during game"

    Private Sub chkWeaponsAK74U_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWeaponsAK74U.CheckedChanged
        Dc.WeaponsAK74U = True
    End Sub

    ''' <summary>
    ''' Stores the double-clicked chat row's player name as the highlight, then refreshes both grids
    ''' so their RowPrePaint handlers repaint every visible row against the new name.
    ''' </summary>
    Private Sub dgPBUCON_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPBUCON.DoubleClick
        If dgPBUCON.RowCount = 0 Then Return

        sPBHighLightPlayer = dgPBUCON.Item("Player", dgPBUCON.CurrentRow.Index).Value
        dgPBUCON.Refresh()
        dgvPBuconPlayers.Refresh()
    End Sub

    ''' <summary>
    ''' Colours each chat row before it is drawn, using the text in its "Bad" column, and marks the
    ''' player cell green when it matches the highlighted name.
    ''' </summary>
    Private Sub dgPBUCON_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgPBUCON.RowPrePaint
        ' ok highlight player when double clicked of other things


        Dim sBad As String = ""


        ' ************************************************
        sBad = dgPBUCON.Item("Bad", e.RowIndex).Value

        ' Any text containing "X" is reduced to a single key so the Select Case below can match
        ' it. "(X" is tested first because it also contains "X"; for example, "(X2)" becomes "(X"
        ' and "aXb" becomes "X", and both turn the chat cell orange.
        If sBad <> "" Then
            If InStr(sBad, "(X") <> 0 Then
                sBad = "(X"
            ElseIf InStr(sBad, "X") <> 0 Then
                sBad = "X"
            End If
        End If

        ' A value that is empty or matches no listed code falls to Case Else and resets the cell
        ' to white, so colours left over from a reused row are cleared.
        Select Case sBad
            Case "(OW)", "OW"
                dgPBUCON.Item("Chat", e.RowIndex).Style.BackColor = Color.Yellow
            Case "(X", "X"
                dgPBUCON.Item("Chat", e.RowIndex).Style.BackColor = Color.Orange
            Case "(BI)", "BI", "(KI)", "KI"
                dgPBUCON.Item("Chat", e.RowIndex).Style.BackColor = Color.Red
            Case Else
                dgPBUCON.Item("Chat", e.RowIndex).Style.BackColor = Color.White
        End Select
        ' ************************************************


        If sPBHighLightPlayer <> "" Then
            ' Player cells are recoloured only while a highlight name is set; with an empty name
            ' this block is skipped and the cells keep whatever colour they had.
            If dgPBUCON.Item("Player", e.RowIndex).Value = sPBHighLightPlayer Then
                dgPBUCON.Item("Player", e.RowIndex).Style.BackColor = Color.LightGreen
            Else
                dgPBUCON.Item("Player", e.RowIndex).Style.BackColor = Color.White
            End If

        End If

    End Sub

    Private Sub chkPBuconWelcome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' *REG
        Reg_Set_PBUCON_Info("WelcomePlayer")

    End Sub
    ''' <summary>
    ''' Mirrors the trackbar position into the frequency text box on every move, so the box always
    ''' shows the trackbar's current value.
    ''' </summary>
    Private Sub tbAutoMessage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAutoMessage.ValueChanged
        txtMessageAutoFrequency.Text = tbAutoMessage.Value
    End Sub
    Private Sub txtMessagesQuickMessage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMessagesQuickMessage.KeyDown
        ' send key press
        Select Case e.KeyCode
            Case Keys.Enter
                ' Pressing Enter reuses the send button's handler, so the key and the button send
                ' the message the same way.
                cmdMessagesQuickmessageSend_Click(Me, e)
        End Select
    End Sub
    Private Sub txtMessagesQuickMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessagesQuickMessage.TextChanged
    End Sub

    ''' <summary>
    ''' Showing the quick-message group shrinks the chat grid from 404 to 319 pixels high, which
    ''' leaves 85 pixels for the group, and moves focus into the message box; hiding the group
    ''' restores the full height.
    ''' </summary>
    Private Sub cmdPBuconShowHideQuickMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If gbQuickMessage.Visible = False Then
            gbQuickMessage.Visible = True
            dgPBUCON.Height = 319
            txtMessagesQuickMessage.Focus()
        Else
            gbQuickMessage.Visible = False
            dgPBUCON.Height = 404
        End If


    End Sub

    ' REMOTE ADMIN
    Private Sub dgvRemoteAdminApprovedPlayers_CellValueChanged(ByVal sender As Object,
    ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRemoteAdminApprovedPlayers.CellValueChanged

        'Save Approved Players()

        Dim bEnable As Boolean

        Dim iNo As Integer
        Dim sTest As String
        Dim iRow As Integer

        ' The edited row's "No" column is the second index into PBuconApprovedPlayers, so each
        ' grid row maps to one column of the array.
        iRow = e.RowIndex

        iNo = dgvRemoteAdminApprovedPlayers.Item("No", iRow).Value
        sTest = dgvRemoteAdminApprovedPlayers.Item("Player", iRow).Value
        bEnable = dgvRemoteAdminApprovedPlayers.Item("Enable", iRow).Value

        ' Slot 0 holds the number, 2 the name and 3 the enabled flag stored as the text "1" or
        ' "0". Slot 1 holds the GUID and is not written here, so editing a row keeps the player's
        ' GUID.
        PBuconApprovedPlayers(0, iNo) = iNo
        PBuconApprovedPlayers(2, iNo) = sTest
        If bEnable = True Then
            PBuconApprovedPlayers(3, iNo) = "1"
        Else
            PBuconApprovedPlayers(3, iNo) = "0"
        End If


        ' save player settings
        Reg_Save_Aproved_Players()

    End Sub

    Private Sub cmdRemoteAdminDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoteAdminDelete.Click
        Dim iRow As Integer = 0
        Dim iNo As Integer = 0

        ' With no selected row there is nothing to delete, so the handler returns before any index
        ' is read.
        If dgvRemoteAdminApprovedPlayers.CurrentRow Is Nothing Then Return
        iRow = dgvRemoteAdminApprovedPlayers.CurrentRow.Index

        ' Makes column 0 the current cell so that CurrentCell.Value gives the row's "No" index
        ' into the array.
        dgvRemoteAdminApprovedPlayers.CurrentCell = dgvRemoteAdminApprovedPlayers.Item(0, iRow)

        iNo = dgvRemoteAdminApprovedPlayers.CurrentCell.Value
        ' Clearing the GUID in slot 1 frees this entry, because the approval handler treats any
        ' entry with an empty GUID as free. Slot 0 keeps its old number until the entry is reused.
        PBuconApprovedPlayers(1, iNo) = ""
        PBuconApprovedPlayers(2, iNo) = ""
        PBuconApprovedPlayers(3, iNo) = ""

        ' Saves the cleared entry first and then reloads the grid from the array, so the grid
        ' shows what was stored.
        Reg_Save_Aproved_Players()
        PBucon_Admin_Playes_Load()
    End Sub

    ''' <summary>
    ''' Each permission checkbox saves the whole remote-admin setting group, not just its own value,
    ''' so the order in which boxes are clicked does not matter.
    ''' </summary>
    Private Sub chkRemoteAdminAllow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteAdminAllow.Click
        'Save to registry
        Reg_Save_Remote_Admin()
    End Sub
    Private Sub chkRemoteAdminAllowNextmap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteAdminAllowNextmap.Click
        'Save to registry
        Reg_Save_Remote_Admin()
    End Sub
    Private Sub chkRemoteAdminAllowFastRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteAdminAllowFastRestart.Click
        'Save to registry
        Reg_Save_Remote_Admin()
    End Sub
    Private Sub chkRemoteAdminAllowChangeGameType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteAdminAllowChangeGameType.Click
        'Save to registry
        Reg_Save_Remote_Admin()
    End Sub
    Private Sub chkRemoteAdminAllowChangeKillCam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteAdminAllowChangeKillCam.Click
        'Save to registry
        Reg_Save_Remote_Admin()
    End Sub
    Private Sub chkRemoteAdminAllowKick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteAdminAllowKick.Click
        'Save to registry
        Reg_Save_Remote_Admin()
    End Sub
    Private Sub chkRemoteAdminAllowTempBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteAdminAllowTempBan.Click
        'Save to registry
        Reg_Save_Remote_Admin()
    End Sub
    Private Sub chkRemoteAdminAllowBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteAdminAllowBan.Click
        'Save to registry
        Reg_Save_Remote_Admin()
    End Sub
    ''' <summary>
    ''' This box uses CheckedChanged rather than Click, so the save also runs when Checked is
    ''' changed from code, not only by the user.
    ''' </summary>
    Private Sub chkRemoteAdminAllowCallMap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteAdminAllowCallMap.CheckedChanged
        ' call vote allowed
        'Save to registry
        Reg_Save_Remote_Admin()

    End Sub

    ''' <summary>
    ''' Finds a player from a partial name by a case-insensitive substring search of the player
    ''' grid, and returns the last matching name. When more than one row matches it returns an error
    ''' sentence instead, so callers get a string either way; for example, "bob" matching both
    ''' "Bobby" and "xBOBx" gives the "too many names match" text. No match returns "". An empty
    ''' name skips the search and reads the row at iPlaterSlot - 1, so slot 1 is grid row 0.
    ''' </summary>
    Private Function Match_Player_Name(ByVal sPlayerName As String, ByVal iPlaterSlot As Integer)


        ' find player name to kick
        Dim i As Integer
        Dim sReturn As String = ""
        Dim iCount As Integer = 0
        If sPlayerName <> "" Then
            For i = 0 To dgvPBuconPlayers.Rows.Count - 1
                If InStr(LCase(dgvPBuconPlayers.Item("Player", i).Value), LCase(sPlayerName)) > 0 Then
                    iCount = iCount + 1

                    sReturn = dgvPBuconPlayers.Item("Player", i).Value
                End If
            Next

            If iCount > 1 Then sReturn = "Can not kick player '" & sPlayerName & "' too many names match"

        Else
            sReturn = dgvPBuconPlayers.Item("Player", iPlaterSlot - 1).Value

        End If

        Match_Player_Name = sReturn

    End Function

    Private Sub cmdPBuconKick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPBuconKick.Click

        Dim iPlaterSlot As Integer = 0
        Dim sPlayerName As String = ""
        Dim sPlayerGuid As String = ""
        Dim AnswerKick As String = CStr(0)

        Dim dataGridRow As DataGridViewRow = dgvPBuconPlayers.CurrentRow
        If dataGridRow Is Nothing Then Return


        ' The grid shows slots counted from 1, and the clientkick command is sent one lower; grid
        ' slot 5 sends "clientkick 4".
        iPlaterSlot = dataGridRow.Cells("Slot").Value - 1
        sPlayerName = dataGridRow.Cells("Player").Value
        sPlayerGuid = dataGridRow.Cells("GUID").Value

        If sPlayerGuid = "" Then Exit Sub
        ' MsgBox returns a MsgBoxResult, which is stored here as text and then compared with
        ' vbYes.
        AnswerKick = MsgBox("Kick player" & vbCrLf & sPlayerName, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RconMax(MW) - Kick Player")

        If AnswerKick = vbYes Then
            Call Socket_Send_Message("clientkick " & iPlaterSlot)
        End If

    End Sub

    ''' <summary>
    ''' Offers to add the selected player to the approved remote-admin list and then reloads and
    ''' saves the list. The reload and save run even when the user answers No or the row has no
    ''' GUID.
    ''' </summary>
    Private Sub dgvPBuconPlayers_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvPBuconPlayers.DoubleClick

        Dim AnswerRA As String = ""
        Dim sPlayerName As String = ""
        Dim sPlayerGuid As String = ""
        Dim iRow As Integer = 0
        Dim i As Integer = 0
        Dim iUpperBound As Integer

        If dgvPBuconPlayers.CurrentRow Is Nothing Then Return
        iRow = dgvPBuconPlayers.CurrentRow.Index

        If dgvPBuconPlayers.Item("GUID", iRow).Value <> "" Then

            sPlayerName = dgvPBuconPlayers.Item("Player", iRow).Value
            sPlayerGuid = dgvPBuconPlayers.Item("GUID", iRow).Value

            If sPlayerGuid <> "" Then

                AnswerRA = MsgBox("Do you wish to add player" & vbCrLf & sPlayerName & vbCrLf & "to the approved user list" & vbCrLf & "for remote admin access?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RconMax(MW) - Approve Player")

            End If

        End If

        ' "6" is the text of MsgBoxResult.Yes; AnswerRA stays "" when no prompt was shown, so
        ' nothing is added in that case.
        If AnswerRA = "6" Then

            ' Both loops start at 1, so column 0 of the array's second dimension is never used as
            ' an entry.
            iUpperBound = PBuconApprovedPlayers.GetUpperBound(1)
            ' player already approved
            For i = 1 To iUpperBound
                ' A GUID that is already in the list jumps straight to the reload, so a player can
                ' never appear twice.
                If PBuconApprovedPlayers(1, i) = sPlayerGuid Then GoTo LOAD_PLAYERS
            Next

            ' find next available row
            For i = 1 To iUpperBound
                ' Takes the first entry whose GUID is empty, including entries freed by the delete
                ' button. When the list is full the loop ends without adding anything and gives no
                ' message.
                If PBuconApprovedPlayers(1, i) = "" Then

                    PBuconApprovedPlayers(0, i) = i
                    PBuconApprovedPlayers(1, i) = sPlayerGuid
                    PBuconApprovedPlayers(2, i) = sPlayerName
                    PBuconApprovedPlayers(3, i) = "1"
                    Exit For

                End If
            Next

        End If

LOAD_PLAYERS:
        PBucon_Admin_Playes_Load()
        Reg_Save_Aproved_Players()
    End Sub
    Private Sub cmdPBuconTempBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPBuconTempBan.Click

        Dim iPlaterSlot As Integer = 0
        Dim sPlayerName As String = ""
        Dim sPlayerGuid As String = ""
        Dim AnswerKick As String = CStr(0)

        Dim dataGridRow As DataGridViewRow = dgvPBuconPlayers.CurrentRow
        If dataGridRow Is Nothing Then Return


        ' Slot is lowered by one, as for the kick command; grid slot 3 sends "tempbanclient 2".
        iPlaterSlot = dataGridRow.Cells("Slot").Value - 1
        sPlayerName = dataGridRow.Cells("Player").Value
        sPlayerGuid = dataGridRow.Cells("GUID").Value


        If sPlayerGuid = "" Then Exit Sub
        AnswerKick = MsgBox("Temp Ban player" & vbCrLf & sPlayerName, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RconMax(MW) - Temp Ban Player")

        If AnswerKick = vbYes Then
            Call Socket_Send_Message("tempbanclient " & iPlaterSlot)
        End If

    End Sub
    Private Sub cmdPBuconBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPBuconBan.Click


        Dim iPlaterSlot As Integer = 0
        Dim sPlayerName As String = ""
        Dim sPlayerGuid As String = ""
        Dim AnswerKick As String = CStr(0)

        Dim dataGridRow As DataGridViewRow = dgvPBuconPlayers.CurrentRow
        If dataGridRow Is Nothing Then Return


        ' Slot is lowered by one, as for the kick command; grid slot 3 sends "banclient 2".
        iPlaterSlot = dataGridRow.Cells("Slot").Value - 1
        sPlayerName = dataGridRow.Cells("Player").Value
        sPlayerGuid = dataGridRow.Cells("GUID").Value


        If sPlayerGuid = "" Then Exit Sub
        AnswerKick = MsgBox("Ban player" & vbCrLf & sPlayerName, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RconMax(MW) - Ban Player")

        If AnswerKick = vbYes Then
            Call Socket_Send_Message("banclient " & iPlaterSlot)
        End If

    End Sub

    Private Sub cmdPBuconScreenShot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPBuconScreenShot.Click

        Dim iPlaterSlot As Integer = 0
        Dim sPlayerName As String = ""
        Dim sPlayerGuid As String = ""
        Dim AnswerKick As String = CStr(0)

        Dim dataGridRow As DataGridViewRow = dgvPBuconPlayers.CurrentRow
        If dataGridRow Is Nothing Then Return

        ' Unlike the kick and ban commands, the slot number here is sent exactly as the grid shows
        ' it, with nothing subtracted.
        iPlaterSlot = dataGridRow.Cells("Slot").Value
        sPlayerName = dataGridRow.Cells("Player").Value
        sPlayerGuid = dataGridRow.Cells("GUID").Value

        If sPlayerGuid = "" Then Return
        AnswerKick = MsgBox("Take screen shot of player " & vbCrLf & sPlayerName, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RconMax(MW) - PB Screen Shot")

        If AnswerKick = vbYes Then
            'pb_sv_getss <slot # | all>
            Call Socket_Send_Message("PB_SV_GetSs " & iPlaterSlot)
            ' A public chat notice naming the player is sent only when bPbUconScreenshotMessage is
            ' set; the screenshot request itself is sent either way.
            If bPbUconScreenshotMessage = True Then
                Call Socket_Send_Message("say Screen shot taken of " & sPlayerName & "...!")
            End If
        End If

    End Sub

    Private Sub PBScreenShotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBScreenShotToolStripMenuItem.Click
        ' The context-menu items pass their events to the matching button handlers, so each action
        ' has one body of code.
        cmdPBuconScreenShot_Click(Me, e)

    End Sub

    Private Sub KickToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KickToolStripMenuItem.Click
        cmdPBuconKick_Click(Me, e)
    End Sub

    Private Sub TempBanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TempBanToolStripMenuItem.Click
        cmdPBuconTempBan_Click(Me, e)
    End Sub

    Private Sub BanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BanToolStripMenuItem.Click
        cmdPBuconBan_Click(Me, e)
    End Sub

    Private Sub dgvPBuconPlayers_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPBuconPlayers.CellContentClick

    End Sub

    Private Sub ApproveForRAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApproveForRAToolStripMenuItem.Click
        dgvPBuconPlayers_DoubleClick(Me, e)
    End Sub

#End Region

#Region "PB UCON"

#Region "RCON MAX TAB"

    Private Sub cmdPBupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPBupdate.Click

        Socket_Send_Message("pb_sv_update")
    End Sub

    Private Sub cmdPBgetVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPBgetVer.Click

        ' Clears the version box first and then sends the version query to the server.
        txtPBversion.Text = ""
        Socket_Send_Message("pb_sv_ver")

    End Sub


    Private Sub cmdPBwrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPBwrite.Click
        Socket_Send_Message("pb_sv_writecfg")

    End Sub

#End Region

#Region "CONTECT MENUS"

    Private Sub PBKickToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBKickToolStripMenuItem.Click

        Dim iPlayerDuration As Integer = 0
        Dim sMessage As String
        Dim sReason As String
        Dim iPlayerSlot As Integer
        Dim sPlayerName As String
        Dim sPlayerGUID As String

        Dim sAnswer As String

        ' Closes the context menu first so that it is no longer open behind the confirmation box.
        ContextPBuconPlayers.Close()
        sPlayerGUID = dgvPBuconPlayers.Item("GUID", dgvPBuconPlayers.CurrentRow.Index).Value

        If sPlayerGUID = "" Then
            Exit Sub

        End If
        ' A duration that is not a number is reset to "0" in the menu box, and the duration sent
        ' stays 0.
        If IsNumeric(ToolStriptxtDuration.Text) = False Then
            ToolStriptxtDuration.Text = CStr(0)
        Else
            iPlayerDuration = CInt(ToolStriptxtDuration.Text)
        End If

        sPlayerName = dgvPBuconPlayers.Item("Player", dgvPBuconPlayers.CurrentRow.Index).Value
        ' The slot is used as the grid shows it, with nothing subtracted. With slot 3, duration 5
        ' and reason spam the command becomes: pb_sv_kick 3 5 "spam".
        iPlayerSlot = CInt(dgvPBuconPlayers.Item("Slot", dgvPBuconPlayers.CurrentRow.Index).Value)


        sReason = ToolStriptxtPBkickReason.Text.Trim
        ' The reason box is cleared before the confirmation, so the reason is lost even if the
        ' kick is cancelled.
        ToolStriptxtPBkickReason.Text = ""

        sMessage = "Kick player: " & sPlayerName & vbCrLf
        sMessage = sMessage & "Duration: " & iPlayerDuration & vbCrLf
        sMessage = sMessage & "Reason: " & sReason

        sAnswer = MsgBox(sMessage, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RconMax(MW) - PB Kick Player")
        ' 7 is MsgBoxResult.No, so answering No stops here and nothing is sent.
        If sAnswer = 7 Then Exit Sub

        Dim sKickMessage As String = "pb_sv_kick " & iPlayerSlot & " " & iPlayerDuration & " " & Chr(34) & sReason & Chr(34)
        Socket_Send_Message(sKickMessage)


    End Sub

    Private Sub dgPBUCON_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPBUCON.CellContentClick

    End Sub

    Private Sub HighlightChatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighlightChatToolStripMenuItem.Click


        Dim sPlayerGUID As String


        sPlayerGUID = dgvPBuconPlayers.Item("GUID", dgvPBuconPlayers.CurrentRow.Index).Value


        ' Sets the chat highlight from the player grid instead of the chat grid; refreshing
        ' dgPBUCON repaints its rows through RowPrePaint.
        sPBHighLightPlayer = dgvPBuconPlayers.Item("Player", dgvPBuconPlayers.CurrentRow.Index).Value
        dgPBUCON.Refresh()

    End Sub

#End Region


#End Region

#End Region


    Private Sub chkMapAnnounceNextMap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMapAnnounceNextMap.CheckedChanged


    End Sub

    Private Sub chkMapAnnounceNextMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMapAnnounceNextMap.Click

        ' Copies the checkbox state into bNextMapAnnounce and saves the map settings together.
        bNextMapAnnounce = chkMapAnnounceNextMap.Checked
        Reg_Save_Maps()

    End Sub

    Private Sub cmbNextMapAnnounceFreq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNextMapAnnounceFreq.SelectedIndexChanged
        ' The selected text is multiplied by 60 before it is stored, so choosing 5 gives 300.
        iNextMapAnnounceFreq = CInt(cmbNextMapAnnounceFreq.Text * 60)
        Reg_Save_Maps()

    End Sub


    ''' <summary>
    ''' Reads the game type and then the war-mode settings in turn. The progress bar shows red and
    ''' counts 0 to 6 while the reads run, then ends full and green.
    ''' </summary>
    Private Sub cmdGameModeGetWar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameModeGetWar.Click


        Dim sReturn As String = ""

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 6

        sReturn = Socket_Send_Message("g_gametype")

        ' The six war-mode queries are sent only when the first send returns "OK"; otherwise the
        ' bar jumps straight to full.
        If sReturn = "OK" Then

            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_war_roundlimit")

            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_war_numlives ")

            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_war_waverespawndelay")

            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_war_scorelimit")

            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_war_timelimit")

            ssProgress.Value = ssProgress.Value + 1
            Socket_Send_Message("scr_war_playerrespawndelay")

        End If

        ' The bar is zeroed before it is set to its maximum, so it always ends full whether or not
        ' the queries ran.
        ssProgress.Value = 0
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum


    End Sub
    Private Sub txtGameModeKothTimeLimit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGameModeKothTimeLimit.TextChanged

    End Sub

    Private Sub txtGameModeWarRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarRoundLimit.KeyPress
        Select Case e.KeyChar
            ' Only digits and backspace (Chr(8)) are let through; an accepted key sets the
            ' matching Dc entry to True and tints the box with MyBackColourDataChange.
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeWarRoundLimit = True
                txtGameModeWarRoundLimit.BackColor = MyBackColourDataChange
            Case Else
                ' Setting Handled drops the key, so letters and symbols never reach the box.
                e.Handled = True
        End Select
    End Sub

    Private Sub txtGameModeWarNumberLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeWarNumberLives.KeyPress
        Select Case e.KeyChar
            ' Same digit-and-backspace filter as the round limit box; an accepted key sets this
            ' box's Dc entry and tints the box.
            Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, Chr(8)
                Dc.GameTypeWarNumberLives = True
                txtGameModeWarNumberLives.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

#End Region

End Class
