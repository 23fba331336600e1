' Event handlers on the main form cover three areas. Numeric text boxes for game-mode and
' helicopter settings, with the helicopter Get and Send buttons. The process-priority menu. The
' FTP host tree. The key filters and the combo-box handler set boolean flags on Dc and recolour
' the box; cmdHeliSend_Click later reads those flags, sends one rcon command per set flag through
' Socket_Send_Message, then clears each flag and restores the colour. The priority items apply the
' same class to this process and to the one in iPBuconProcessID. The FTP handlers rebuild the tree
' from the host address and reset the editor view on every selection.
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Windows
Imports System.Windows.Forms
Imports System.Drawing
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "Events"


    ''' <summary>
    ''' Only the digits 0 to 9 and backspace (Chr(8)) pass; any other key is marked Handled so the
    ''' box never receives it. An accepted key, backspace included, flags the field as changed on Dc
    ''' and tints the box, even when the text ends up unchanged.
    ''' </summary>
    Private Sub txtGameModeSabWaveRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeSabWaveRespawnDelay.KeyPress
        Select Case e.KeyChar
            Case Is = "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
                Dc.GameTypeSabWaveReSpawnDelay = True
                txtGameModeSabWaveRespawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same digit-and-backspace filter, feeding its own Dc flag; the handlers that follow differ
    ''' only in the box and flag they touch.
    ''' </summary>
    Private Sub txtGameModeKothPlayerRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothPlayerRespawnDelay.KeyPress
        Select Case e.KeyChar
            Case Is = "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
                Dc.GameTypeKothPlayerRespawnDelay = True
                txtGameModeKothPlayerRespawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtGameModeKothRoundSwitch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothRoundSwitch.KeyPress
        Select Case e.KeyChar
            Case Is = "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
                Dc.GameTypeKothRoundSwitch = True
                txtGameModeKothRoundSwitch.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtGameModeKothNumberLives_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothNumberLives.KeyPress
        Select Case e.KeyChar
            Case Is = "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
                Dc.GameTypeKothNumberLives = True
                txtGameModeKothNumberLives.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtGameModeKothRoundLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothRoundLimit.KeyPress
        Select Case e.KeyChar
            Case Is = "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
                Dc.GameTypeKothRoundLimit = True
                txtGameModeKothRoundLimit.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtGameModeKothWaveRespawnDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGameModeKothWaveRespawnDelay.KeyPress
        Select Case e.KeyChar
            Case Is = "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
                Dc.GameTypeKothWaveRespawnDelay = True
                txtGameModeKothWaveRespawnDelay.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The bar is sized for three steps and advances once before each query. The three values are
    ''' queried in a fixed order: turret clip size, target recognition, max health.
    ''' </summary>
    Private Sub cmdHeliGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHeliGet.Click
        Dim sResponse As String = ""
        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 3
        ssProgress.Value += 1
        sResponse = Socket_Send_Message("scr_heli_turretclipsize")
        ' Only an exact "OK" reply to the first query lets the other two run. Their replies are
        ' not checked, and the bar turns green and full either way.
        If sResponse = "OK" Then
            ssProgress.Value += 1
            sResponse = Socket_Send_Message("scr_heli_target_recognition")

            ssProgress.Value += 1
            sResponse = Socket_Send_Message("scr_heli_maxhealth")
        End If

        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub
    ''' <summary>
    ''' The bar is sized by counting the pending Dc flags. Each loop pass sends one pending setting
    ''' in fixed priority order. For example, with max health and turret size flagged, iCount is 2:
    ''' pass one sends max health, pass two sends turret size, and pass three finds no flag and
    ''' exits.
    ''' </summary>
    Private Sub cmdHeliSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHeliSend.Click
        Dim sResponse As String = ""
        Dim sCommand As String = ""
        Dim iCount As Integer = 0

        If Dc.HeliMaxHealth = True Then iCount += 1
        If Dc.HeliTargetRecognition = True Then iCount += 1
        If Dc.HeliTurretSize = True Then iCount += 1

        ssProgress.ForeColor = Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' With no pending flags, iCount is 0, so Maximum becomes 0 and the first pass exits
        ' through Else without sending.
        ssProgress.Maximum = iCount
        Do
            If Dc.HeliMaxHealth = True Then
                ssProgress.Value += 1
                sCommand = "scr_heli_maxhealth " & txtHeliMaxHealth.Text
                ' The flag is cleared before the reply arrives, so this setting is no longer
                ' pending whatever the server answers.
                Dc.HeliMaxHealth = False
                txtHeliMaxHealth.BackColor = MyBackColour
            ElseIf Dc.HeliTargetRecognition = True Then
                ssProgress.Value += 1
                ' The combo box's own handler never tints it, so there is no colour to reset here.
                sCommand = "scr_heli_target_recognition " & cmbHeliTargetRecognition.Text
                Dc.HeliTargetRecognition = False
            ElseIf Dc.HeliTurretSize = True Then
                ssProgress.Value += 1
                sCommand = "scr_heli_turretclipsize " & txtHeliTurretSize.Text
                Dc.HeliTurretSize = False
                txtHeliTurretSize.BackColor = MyBackColour
            Else
                Exit Do
            End If

            ' Any reply other than "OK" ends the loop; flags not yet reached stay set for the next
            ' click.
            sResponse = Socket_Send_Message(sCommand)
        Loop Until sResponse <> "OK"

        ' Forcing a 1/1 range lets the bar show full even when Maximum was 0 because nothing was
        ' pending.
        ssProgress.Maximum = 1
        ssProgress.Value = 1
        ssProgress.ForeColor = Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum
    End Sub
    Private Sub txtHeliMaxHealth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHeliMaxHealth.KeyPress
        Select Case e.KeyChar
            Case Is = "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
                Dc.HeliMaxHealth = True
                txtHeliMaxHealth.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtHeliTurretSize_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHeliTurretSize.KeyPress
        Select Case e.KeyChar
            Case Is = "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Chr(8)
                Dc.HeliTurretSize = True
                txtHeliTurretSize.BackColor = MyBackColourDataChange
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub cmbHeliTargetRecognition_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHeliTargetRecognition.SelectedIndexChanged
        ' Any change of selected index sets the flag, whether it came from the user or from code.
        Dc.HeliTargetRecognition = True
    End Sub

    ''' <summary>
    ''' The three priority items act as a radio group: each one checks itself and unchecks the other
    ''' two. It stores its keyword in sAppPriority before Reg_Save_System_Settings runs.
    ''' </summary>
    Private Sub menuPriorityNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityNormal.Click
        menuPriorityHigh.Checked = False
        menuPriorityNormal.Checked = True
        menuPriorityLow.Checked = False
        sAppPriority = "normal"
        Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.Normal

        ' An ID of 0 or less means there is no linked process, so only this application's priority
        ' changes.
        If iPBuconProcessID > 0 Then
            Process.GetProcessById(iPBuconProcessID).PriorityClass = ProcessPriorityClass.Normal
        End If
        Reg_Save_System_Settings()
    End Sub
    Private Sub menuPriorityHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityHigh.Click
        menuPriorityHigh.Checked = True
        menuPriorityNormal.Checked = False
        menuPriorityLow.Checked = False
        sAppPriority = "high"
        Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.High
        If iPBuconProcessID > 0 Then
            Process.GetProcessById(iPBuconProcessID).PriorityClass = ProcessPriorityClass.High
        End If
        Reg_Save_System_Settings()
    End Sub
    Private Sub menuPriorityLow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityLow.Click
        menuPriorityHigh.Checked = False
        menuPriorityNormal.Checked = False
        menuPriorityLow.Checked = True
        sAppPriority = "low"
        ' "low" maps to the Idle class, not BelowNormal.
        Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.Idle
        If iPBuconProcessID > 0 Then
            Process.GetProcessById(iPBuconProcessID).PriorityClass = ProcessPriorityClass.Idle
        End If
        Reg_Save_System_Settings()
    End Sub

    ''' <summary>
    ''' Every keystroke rebuilds the tree as a single host node. An empty address shows a
    ''' placeholder title and disables the FTP group box.
    ''' </summary>
    Private Sub txtFtpAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFtpAddress.TextChanged
        Dim sTitle As String = "<<<No Host Defined>>>"
        Dim NewNode As TreeNode
        If txtFtpAddress.Text = "" Then
            sTitle = "<<<No Host Defined>>>"
            gbFTP.Enabled = False
        Else
            sTitle = txtFtpAddress.Text
            gbFTP.Enabled = True
        End If
        NewNode = New TreeNode(sTitle)
        NewNode.Tag = "host"
        NewNode.ImageIndex = 0
        FTPtreeAddNode(NewNode, sTitle, "host")
    End Sub
    ''' <summary>
    ''' The "host" type clears the whole tree and makes MyNode its only root. Any other type adds a
    ''' new child under MyNode, and its Tag keeps sType exactly as passed.
    ''' </summary>
    Private Sub FTPtreeAddNode(ByVal MyNode As TreeNode, ByVal sName As String, ByVal sType As String)
        Select Case sType
            Case "host"
                tvFtpDir.Nodes.Clear()
                tvFtpDir.Nodes.Add(MyNode)
                MyNode.ExpandAll()
            Case Else
                With tvFtpDir
                    Dim pbImageNode As New TreeNode(sName)
                    pbImageNode.Tag = sType
                    ' The icon is chosen by the lowercased type. A type other than xfile, file or
                    ' dir keeps the default ImageIndex.
                    Select Case LCase(sType)
                        Case "xfile"
                            pbImageNode.ImageIndex = 2
                        Case "file"
                            pbImageNode.ImageIndex = 5
                        Case "dir"
                            pbImageNode.ImageIndex = 1
                    End Select
                    MyNode.Nodes.Add(pbImageNode)
                    MyNode.ExpandAll()
                End With
        End Select
    End Sub
    Private Sub tvFtpDir_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvFtpDir.AfterSelect
        ' Routing AfterSelect through the click handler means a selection made with the keys
        ' resets the view the same way a mouse click does.
        tvFtpDir_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Any click in the tree, even if the selection does not change, and any new selection, such
    ''' as one made with the keys, hides the editor and the screenshot and disables saving, so Save
    ''' writes only to the file that was opened.
    ''' </summary>
    Private Sub tvFtpDir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvFtpDir.Click
        txtFtpFileEdit.Visible = False
        pbFtpScreenShot.Visible = False
        cmdFtpSaveFile.Enabled = False

    End Sub
#End Region
End Class
