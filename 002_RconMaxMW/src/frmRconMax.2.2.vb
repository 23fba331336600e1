Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'cmdPlayerMsg8
        '
        Me.cmdPlayerMsg8.Location = New System.Drawing.Point(324, 74)
        Me.cmdPlayerMsg8.Name = "cmdPlayerMsg8"
        Me.cmdPlayerMsg8.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg8.TabIndex = 10
        Me.cmdPlayerMsg8.Text = "Msg8"
        Me.cmdPlayerMsg8.UseVisualStyleBackColor = True

        '
        'cmdPlayerMsg7
        '
        Me.cmdPlayerMsg7.Location = New System.Drawing.Point(218, 74)
        Me.cmdPlayerMsg7.Name = "cmdPlayerMsg7"
        Me.cmdPlayerMsg7.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg7.TabIndex = 9
        Me.cmdPlayerMsg7.Text = "Msg7"
        Me.cmdPlayerMsg7.UseVisualStyleBackColor = True

        '
        'cmdPlayerMsg6
        '
        Me.cmdPlayerMsg6.Location = New System.Drawing.Point(112, 74)
        Me.cmdPlayerMsg6.Name = "cmdPlayerMsg6"
        Me.cmdPlayerMsg6.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg6.TabIndex = 8
        Me.cmdPlayerMsg6.Text = "Msg6"
        Me.cmdPlayerMsg6.UseVisualStyleBackColor = True

        '
        'cmdPlayerMsg5
        '
        Me.cmdPlayerMsg5.Location = New System.Drawing.Point(6, 74)
        Me.cmdPlayerMsg5.Name = "cmdPlayerMsg5"
        Me.cmdPlayerMsg5.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg5.TabIndex = 7
        Me.cmdPlayerMsg5.Text = "Msg5"
        Me.cmdPlayerMsg5.UseVisualStyleBackColor = True

        '
        'cmdPlayerMsg4
        '
        Me.cmdPlayerMsg4.Location = New System.Drawing.Point(324, 45)
        Me.cmdPlayerMsg4.Name = "cmdPlayerMsg4"
        Me.cmdPlayerMsg4.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg4.TabIndex = 6
        Me.cmdPlayerMsg4.Text = "Msg4"
        Me.cmdPlayerMsg4.UseVisualStyleBackColor = True

        '
        'cmdPlayerMsg3
        '
        Me.cmdPlayerMsg3.Location = New System.Drawing.Point(218, 45)
        Me.cmdPlayerMsg3.Name = "cmdPlayerMsg3"
        Me.cmdPlayerMsg3.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg3.TabIndex = 5
        Me.cmdPlayerMsg3.Text = "Msg3"
        Me.cmdPlayerMsg3.UseVisualStyleBackColor = True

        '
        'cmdPlayerMsg2
        '
        Me.cmdPlayerMsg2.Location = New System.Drawing.Point(112, 45)
        Me.cmdPlayerMsg2.Name = "cmdPlayerMsg2"
        Me.cmdPlayerMsg2.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg2.TabIndex = 4
        Me.cmdPlayerMsg2.Text = "Msg2"
        Me.cmdPlayerMsg2.UseVisualStyleBackColor = True

        '
        'cmdPlayerMsg1
        '
        Me.cmdPlayerMsg1.Location = New System.Drawing.Point(6, 45)
        Me.cmdPlayerMsg1.Name = "cmdPlayerMsg1"
        Me.cmdPlayerMsg1.Size = New System.Drawing.Size(100, 23)
        Me.cmdPlayerMsg1.TabIndex = 3
        Me.cmdPlayerMsg1.Text = "Msg1"
        Me.cmdPlayerMsg1.UseVisualStyleBackColor = True

        '
        'cmdSetPlayerMessages
        '
        Me.cmdSetPlayerMessages.Location = New System.Drawing.Point(449, 74)
        Me.cmdSetPlayerMessages.Name = "cmdSetPlayerMessages"
        Me.cmdSetPlayerMessages.Size = New System.Drawing.Size(101, 23)
        Me.cmdSetPlayerMessages.TabIndex = 2
        Me.cmdSetPlayerMessages.Text = "Set"
        Me.cmdSetPlayerMessages.UseVisualStyleBackColor = True

        '
        'cmdPlayerSendMessage
        '
        Me.cmdPlayerSendMessage.Location = New System.Drawing.Point(449, 45)
        Me.cmdPlayerSendMessage.Name = "cmdPlayerSendMessage"
        Me.cmdPlayerSendMessage.Size = New System.Drawing.Size(101, 23)
        Me.cmdPlayerSendMessage.TabIndex = 1
        Me.cmdPlayerSendMessage.Text = "Send"
        Me.cmdPlayerSendMessage.UseVisualStyleBackColor = True

        '
        'txtPlayerMessageText
        '
        Me.txtPlayerMessageText.Location = New System.Drawing.Point(6, 19)
        Me.txtPlayerMessageText.Name = "txtPlayerMessageText"
        Me.txtPlayerMessageText.Size = New System.Drawing.Size(544, 20)
        Me.txtPlayerMessageText.TabIndex = 0
        '
        'gbAutoPlayers
        '
        Me.gbAutoPlayers.Controls.Add(Me.nudPlayerHighPing)
        Me.gbAutoPlayers.Controls.Add(Me.nudplayerAutoKickHighPingTrys)
        Me.gbAutoPlayers.Controls.Add(Me.chkPlayerAutoKickHighPing)
        Me.gbAutoPlayers.Controls.Add(Me.nudPlayerAutoKick999Trys)
        Me.gbAutoPlayers.Controls.Add(Me.chkPlayerAutoKick999)
        Me.gbAutoPlayers.Controls.Add(Me.chkAutoUpdatePlayerList)
        Me.gbAutoPlayers.Controls.Add(Me.nudAutoUpdatePlayerListFreq)
        Me.gbAutoPlayers.Location = New System.Drawing.Point(568, 385)
        Me.gbAutoPlayers.Name = "gbAutoPlayers"
        Me.gbAutoPlayers.Size = New System.Drawing.Size(182, 100)
        Me.gbAutoPlayers.TabIndex = 1
        Me.gbAutoPlayers.TabStop = False
        Me.gbAutoPlayers.Text = "Auto"

        '
        'nudPlayerHighPing
        '
        Me.nudPlayerHighPing.Enabled = False
        Me.nudPlayerHighPing.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPlayerHighPing.Location = New System.Drawing.Point(125, 61)
        Me.nudPlayerHighPing.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudPlayerHighPing.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudPlayerHighPing.Name = "nudPlayerHighPing"
        Me.nudPlayerHighPing.Size = New System.Drawing.Size(50, 20)
        Me.nudPlayerHighPing.TabIndex = 6
        Me.nudPlayerHighPing.Value = New Decimal(New Integer() {150, 0, 0, 0})

        '
        'nudplayerAutoKickHighPingTrys
        '
        Me.nudplayerAutoKickHighPingTrys.Enabled = False
        Me.nudplayerAutoKickHighPingTrys.Location = New System.Drawing.Point(78, 61)
        Me.nudplayerAutoKickHighPingTrys.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudplayerAutoKickHighPingTrys.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudplayerAutoKickHighPingTrys.Name = "nudplayerAutoKickHighPingTrys"
        Me.nudplayerAutoKickHighPingTrys.Size = New System.Drawing.Size(41, 20)
        Me.nudplayerAutoKickHighPingTrys.TabIndex = 5
        Me.nudplayerAutoKickHighPingTrys.Value = New Decimal(New Integer() {10, 0, 0, 0})

        '
        'chkPlayerAutoKickHighPing
        '
        Me.chkPlayerAutoKickHighPing.AutoSize = True
        Me.chkPlayerAutoKickHighPing.Enabled = False
        Me.chkPlayerAutoKickHighPing.Location = New System.Drawing.Point(6, 64)
        Me.chkPlayerAutoKickHighPing.Name = "chkPlayerAutoKickHighPing"
        Me.chkPlayerAutoKickHighPing.Size = New System.Drawing.Size(72, 17)
        Me.chkPlayerAutoKickHighPing.TabIndex = 4
        Me.chkPlayerAutoKickHighPing.Text = "High Ping"
        Me.chkPlayerAutoKickHighPing.UseVisualStyleBackColor = True

        '
        'nudPlayerAutoKick999Trys
        '
        Me.nudPlayerAutoKick999Trys.Enabled = False
        Me.nudPlayerAutoKick999Trys.Location = New System.Drawing.Point(78, 38)
        Me.nudPlayerAutoKick999Trys.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPlayerAutoKick999Trys.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudPlayerAutoKick999Trys.Name = "nudPlayerAutoKick999Trys"
        Me.nudPlayerAutoKick999Trys.Size = New System.Drawing.Size(41, 20)
        Me.nudPlayerAutoKick999Trys.TabIndex = 3
        Me.nudPlayerAutoKick999Trys.Value = New Decimal(New Integer() {10, 0, 0, 0})

        '
        'chkPlayerAutoKick999
        '
        Me.chkPlayerAutoKick999.AutoSize = True
        Me.chkPlayerAutoKick999.Enabled = False
        Me.chkPlayerAutoKick999.Location = New System.Drawing.Point(6, 41)
        Me.chkPlayerAutoKick999.Name = "chkPlayerAutoKick999"
        Me.chkPlayerAutoKick999.Size = New System.Drawing.Size(68, 17)
        Me.chkPlayerAutoKick999.TabIndex = 2
        Me.chkPlayerAutoKick999.Text = "Kick 999"
        Me.chkPlayerAutoKick999.UseVisualStyleBackColor = True

        '
        'chkAutoUpdatePlayerList
        '
        Me.chkAutoUpdatePlayerList.AutoSize = True
        Me.chkAutoUpdatePlayerList.Location = New System.Drawing.Point(6, 20)
        Me.chkAutoUpdatePlayerList.Name = "chkAutoUpdatePlayerList"
        Me.chkAutoUpdatePlayerList.Size = New System.Drawing.Size(61, 17)
        Me.chkAutoUpdatePlayerList.TabIndex = 1
        Me.chkAutoUpdatePlayerList.Text = "Update"
        Me.chkAutoUpdatePlayerList.UseVisualStyleBackColor = True

        '
        'nudAutoUpdatePlayerListFreq
        '
        Me.nudAutoUpdatePlayerListFreq.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudAutoUpdatePlayerListFreq.Location = New System.Drawing.Point(78, 15)
        Me.nudAutoUpdatePlayerListFreq.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudAutoUpdatePlayerListFreq.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudAutoUpdatePlayerListFreq.Name = "nudAutoUpdatePlayerListFreq"
        Me.nudAutoUpdatePlayerListFreq.Size = New System.Drawing.Size(41, 20)
        Me.nudAutoUpdatePlayerListFreq.TabIndex = 0
        Me.nudAutoUpdatePlayerListFreq.Value = New Decimal(New Integer() {30, 0, 0, 0})

        '
        'dgPlayers
        '
        Me.dgPlayers.AllowUserToAddRows = False
        Me.dgPlayers.AllowUserToDeleteRows = False
        Me.dgPlayers.AllowUserToOrderColumns = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPlayers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgPlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPlayers.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgPlayers.Location = New System.Drawing.Point(6, 19)
        Me.dgPlayers.Name = "dgPlayers"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPlayers.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgPlayers.Size = New System.Drawing.Size(635, 351)
        Me.dgPlayers.TabIndex = 0
        '
        'tpMessages
        '
        Me.tpMessages.Controls.Add(Me.gbMessagesAuto)
        Me.tpMessages.Controls.Add(Me.gbQuickMessage)
        Me.tpMessages.Location = New System.Drawing.Point(4, 22)
        Me.tpMessages.Name = "tpMessages"
        Me.tpMessages.Size = New System.Drawing.Size(762, 497)
        Me.tpMessages.TabIndex = 9
        Me.tpMessages.Text = "Messages"
        Me.tpMessages.UseVisualStyleBackColor = True
        '
        'gbMessagesAuto
        '
        Me.gbMessagesAuto.Controls.Add(Me.chkMessagesAutoSend)
        Me.gbMessagesAuto.Controls.Add(Me.lblMessageSendFreq)
        Me.gbMessagesAuto.Controls.Add(Me.txtMessageAutoFrequency)
        Me.gbMessagesAuto.Controls.Add(Me.tbAutoMessage)
        Me.gbMessagesAuto.Controls.Add(Me.lstMessagesMessage)
        Me.gbMessagesAuto.Controls.Add(Me.lstMessagesGroups)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageGroupDelete)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageDelete)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageSave)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageMoveDown)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageMoveUP)
        Me.gbMessagesAuto.Controls.Add(Me.lblMessagesNewEdit)
        Me.gbMessagesAuto.Controls.Add(Me.lblMessagesNewGroup)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessagesAutoMessageOdd)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessagesAutoMessageWhite)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessagesAutoMessageGrey)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessagesAutoMessageCyan)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessagesAutoMessagePink)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessagesAutoMessageBlue)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessagesAutoMessageGreen)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessagesAutoMessageYellow)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessagesAutoMessageBlack)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessagesAutoMessageRed)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageNewEdit)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageGroupAdd)
        Me.gbMessagesAuto.Controls.Add(Me.txtMessagesGroupNew)
        Me.gbMessagesAuto.Controls.Add(Me.txtMessagesNewEdit)
        Me.gbMessagesAuto.Location = New System.Drawing.Point(3, 3)
        Me.gbMessagesAuto.Name = "gbMessagesAuto"
        Me.gbMessagesAuto.Size = New System.Drawing.Size(756, 406)
        Me.gbMessagesAuto.TabIndex = 5
        Me.gbMessagesAuto.TabStop = False
        Me.gbMessagesAuto.Text = "Auto Messages"
        '
        'chkMessagesAutoSend
        '
        Me.chkMessagesAutoSend.Location = New System.Drawing.Point(647, 259)
        Me.chkMessagesAutoSend.Name = "chkMessagesAutoSend"
        Me.chkMessagesAutoSend.Size = New System.Drawing.Size(103, 37)
        Me.chkMessagesAutoSend.TabIndex = 48
        Me.chkMessagesAutoSend.Text = "Auto Send"
        Me.chkMessagesAutoSend.UseVisualStyleBackColor = True
        '
        'lblMessageSendFreq
        '
        Me.lblMessageSendFreq.Location = New System.Drawing.Point(644, 162)
        Me.lblMessageSendFreq.Name = "lblMessageSendFreq"
        Me.lblMessageSendFreq.Size = New System.Drawing.Size(103, 33)
        Me.lblMessageSendFreq.TabIndex = 47
        Me.lblMessageSendFreq.Text = "Send Freq:"
        Me.lblMessageSendFreq.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtMessageAutoFrequency
        '
        Me.txtMessageAutoFrequency.Enabled = False
        Me.txtMessageAutoFrequency.Location = New System.Drawing.Point(680, 233)
        Me.txtMessageAutoFrequency.Name = "txtMessageAutoFrequency"
        Me.txtMessageAutoFrequency.Size = New System.Drawing.Size(32, 20)
        Me.txtMessageAutoFrequency.TabIndex = 46
        Me.txtMessageAutoFrequency.Text = "60"
        Me.txtMessageAutoFrequency.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbAutoMessage
        '
        Me.tbAutoMessage.LargeChange = 10
        Me.tbAutoMessage.Location = New System.Drawing.Point(644, 198)
        Me.tbAutoMessage.Maximum = 120
        Me.tbAutoMessage.Minimum = 10
        Me.tbAutoMessage.Name = "tbAutoMessage"
        Me.tbAutoMessage.Size = New System.Drawing.Size(103, 42)
        Me.tbAutoMessage.TabIndex = 45
        Me.tbAutoMessage.TickFrequency = 10
        Me.tbAutoMessage.Value = 60
        '
        'lstMessagesMessage
        '
        Me.lstMessagesMessage.FormattingEnabled = True
        Me.lstMessagesMessage.Location = New System.Drawing.Point(168, 19)
        Me.lstMessagesMessage.Name = "lstMessagesMessage"
        Me.lstMessagesMessage.Size = New System.Drawing.Size(473, 277)
        Me.lstMessagesMessage.TabIndex = 44
        '
        'lstMessagesGroups
        '
        Me.lstMessagesGroups.FormattingEnabled = True
        Me.lstMessagesGroups.Location = New System.Drawing.Point(6, 19)
        Me.lstMessagesGroups.Name = "lstMessagesGroups"
        Me.lstMessagesGroups.Size = New System.Drawing.Size(156, 277)
        Me.lstMessagesGroups.TabIndex = 43
        '
        'cmdMessageGroupDelete
        '
        Me.cmdMessageGroupDelete.Location = New System.Drawing.Point(33, 344)
        Me.cmdMessageGroupDelete.Name = "cmdMessageGroupDelete"
        Me.cmdMessageGroupDelete.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageGroupDelete.TabIndex = 42
        Me.cmdMessageGroupDelete.Text = "Delete Grp"
        Me.cmdMessageGroupDelete.UseVisualStyleBackColor = True
        '
        'cmdMessageDelete
        '
        Me.cmdMessageDelete.Location = New System.Drawing.Point(647, 106)
        Me.cmdMessageDelete.Name = "cmdMessageDelete"
        Me.cmdMessageDelete.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageDelete.TabIndex = 41
        Me.cmdMessageDelete.Text = "Delete Msg"
        Me.cmdMessageDelete.UseVisualStyleBackColor = True
        '
        'cmdMessageSave
        '
        Me.cmdMessageSave.Enabled = False
        Me.cmdMessageSave.Location = New System.Drawing.Point(647, 77)
        Me.cmdMessageSave.Name = "cmdMessageSave"
        Me.cmdMessageSave.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageSave.TabIndex = 40
        Me.cmdMessageSave.Text = "Save"
        Me.cmdMessageSave.UseVisualStyleBackColor = True
        '
        'cmdMessageMoveDown
        '
        Me.cmdMessageMoveDown.Location = New System.Drawing.Point(647, 48)
        Me.cmdMessageMoveDown.Name = "cmdMessageMoveDown"
        Me.cmdMessageMoveDown.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageMoveDown.TabIndex = 39
        Me.cmdMessageMoveDown.Text = "Move Down"
        Me.cmdMessageMoveDown.UseVisualStyleBackColor = True
        '
        'cmdMessageMoveUP
        '
        Me.cmdMessageMoveUP.Location = New System.Drawing.Point(647, 19)
        Me.cmdMessageMoveUP.Name = "cmdMessageMoveUP"
        Me.cmdMessageMoveUP.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageMoveUP.TabIndex = 38
        Me.cmdMessageMoveUP.Text = "Move Up"
        Me.cmdMessageMoveUP.UseVisualStyleBackColor = True
        '
        'lblMessagesNewEdit
        '
        Me.lblMessagesNewEdit.AutoSize = True
        Me.lblMessagesNewEdit.Location = New System.Drawing.Point(174, 302)
        Me.lblMessagesNewEdit.Name = "lblMessagesNewEdit"
        Me.lblMessagesNewEdit.Size = New System.Drawing.Size(107, 13)
        Me.lblMessagesNewEdit.TabIndex = 37
        Me.lblMessagesNewEdit.Text = "New / Edit Message:"
        '
        'lblMessagesNewGroup
        '
        Me.lblMessagesNewGroup.AutoSize = True
        Me.lblMessagesNewGroup.Location = New System.Drawing.Point(6, 302)
        Me.lblMessagesNewGroup.Name = "lblMessagesNewGroup"
        Me.lblMessagesNewGroup.Size = New System.Drawing.Size(64, 13)
        Me.lblMessagesNewGroup.TabIndex = 36
        Me.lblMessagesNewGroup.Text = "New Group:"
        '
        'cmdMessagesAutoMessageOdd
        '
        Me.cmdMessagesAutoMessageOdd.BackColor = System.Drawing.Color.RosyBrown
        Me.cmdMessagesAutoMessageOdd.Location = New System.Drawing.Point(519, 373)
        Me.cmdMessagesAutoMessageOdd.Name = "cmdMessagesAutoMessageOdd"
        Me.cmdMessagesAutoMessageOdd.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageOdd.TabIndex = 21
        Me.cmdMessagesAutoMessageOdd.Text = "^9"
        Me.cmdMessagesAutoMessageOdd.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageWhite
        '
        Me.cmdMessagesAutoMessageWhite.BackColor = System.Drawing.Color.White
        Me.cmdMessagesAutoMessageWhite.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesAutoMessageWhite.Location = New System.Drawing.Point(443, 374)
        Me.cmdMessagesAutoMessageWhite.Name = "cmdMessagesAutoMessageWhite"
        Me.cmdMessagesAutoMessageWhite.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageWhite.TabIndex = 20
        Me.cmdMessagesAutoMessageWhite.Text = "^7"
        Me.cmdMessagesAutoMessageWhite.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageGrey
        '
        Me.cmdMessagesAutoMessageGrey.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMessagesAutoMessageGrey.Location = New System.Drawing.Point(481, 373)
        Me.cmdMessagesAutoMessageGrey.Name = "cmdMessagesAutoMessageGrey"
        Me.cmdMessagesAutoMessageGrey.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageGrey.TabIndex = 19
        Me.cmdMessagesAutoMessageGrey.Text = "^8"
        Me.cmdMessagesAutoMessageGrey.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageCyan
        '
        Me.cmdMessagesAutoMessageCyan.BackColor = System.Drawing.Color.Cyan
        Me.cmdMessagesAutoMessageCyan.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesAutoMessageCyan.Location = New System.Drawing.Point(367, 374)
        Me.cmdMessagesAutoMessageCyan.Name = "cmdMessagesAutoMessageCyan"
        Me.cmdMessagesAutoMessageCyan.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageCyan.TabIndex = 18
        Me.cmdMessagesAutoMessageCyan.Text = "^5"
        Me.cmdMessagesAutoMessageCyan.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessagePink
        '
        Me.cmdMessagesAutoMessagePink.BackColor = System.Drawing.Color.Fuchsia
        Me.cmdMessagesAutoMessagePink.Location = New System.Drawing.Point(405, 373)
        Me.cmdMessagesAutoMessagePink.Name = "cmdMessagesAutoMessagePink"
        Me.cmdMessagesAutoMessagePink.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessagePink.TabIndex = 17
        Me.cmdMessagesAutoMessagePink.Text = "^6"
        Me.cmdMessagesAutoMessagePink.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageBlue
        '
        Me.cmdMessagesAutoMessageBlue.BackColor = System.Drawing.Color.Blue
        Me.cmdMessagesAutoMessageBlue.Location = New System.Drawing.Point(329, 373)
        Me.cmdMessagesAutoMessageBlue.Name = "cmdMessagesAutoMessageBlue"
        Me.cmdMessagesAutoMessageBlue.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageBlue.TabIndex = 16
        Me.cmdMessagesAutoMessageBlue.Text = "^4"
        Me.cmdMessagesAutoMessageBlue.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageGreen
        '
        Me.cmdMessagesAutoMessageGreen.BackColor = System.Drawing.Color.Lime
        Me.cmdMessagesAutoMessageGreen.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesAutoMessageGreen.Location = New System.Drawing.Point(253, 373)
        Me.cmdMessagesAutoMessageGreen.Name = "cmdMessagesAutoMessageGreen"
        Me.cmdMessagesAutoMessageGreen.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageGreen.TabIndex = 15
        Me.cmdMessagesAutoMessageGreen.Text = "^2"
        Me.cmdMessagesAutoMessageGreen.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageYellow
        '
        Me.cmdMessagesAutoMessageYellow.BackColor = System.Drawing.Color.Yellow
        Me.cmdMessagesAutoMessageYellow.Location = New System.Drawing.Point(291, 373)
        Me.cmdMessagesAutoMessageYellow.Name = "cmdMessagesAutoMessageYellow"
        Me.cmdMessagesAutoMessageYellow.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageYellow.TabIndex = 14
        Me.cmdMessagesAutoMessageYellow.Text = "^3"
        Me.cmdMessagesAutoMessageYellow.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageBlack
        '
        Me.cmdMessagesAutoMessageBlack.BackColor = System.Drawing.Color.Black
        Me.cmdMessagesAutoMessageBlack.ForeColor = System.Drawing.Color.White
        Me.cmdMessagesAutoMessageBlack.Location = New System.Drawing.Point(177, 373)
        Me.cmdMessagesAutoMessageBlack.Name = "cmdMessagesAutoMessageBlack"
        Me.cmdMessagesAutoMessageBlack.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageBlack.TabIndex = 13
        Me.cmdMessagesAutoMessageBlack.Text = "^0"
        Me.cmdMessagesAutoMessageBlack.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageRed
        '
        Me.cmdMessagesAutoMessageRed.BackColor = System.Drawing.Color.Red
        Me.cmdMessagesAutoMessageRed.Location = New System.Drawing.Point(215, 373)
        Me.cmdMessagesAutoMessageRed.Name = "cmdMessagesAutoMessageRed"
        Me.cmdMessagesAutoMessageRed.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageRed.TabIndex = 12
        Me.cmdMessagesAutoMessageRed.Text = "^1"
        Me.cmdMessagesAutoMessageRed.UseVisualStyleBackColor = False
        '
        'cmdMessageNewEdit
        '
        Me.cmdMessageNewEdit.Location = New System.Drawing.Point(647, 331)
        Me.cmdMessageNewEdit.Name = "cmdMessageNewEdit"
        Me.cmdMessageNewEdit.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageNewEdit.TabIndex = 6
        Me.cmdMessageNewEdit.Text = "Add"
        Me.cmdMessageNewEdit.UseVisualStyleBackColor = True
        '
        'cmdMessageGroupAdd
        '
        Me.cmdMessageGroupAdd.Location = New System.Drawing.Point(33, 373)
        Me.cmdMessageGroupAdd.Name = "cmdMessageGroupAdd"
        Me.cmdMessageGroupAdd.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageGroupAdd.TabIndex = 5
        Me.cmdMessageGroupAdd.Text = "Add"
        Me.cmdMessageGroupAdd.UseVisualStyleBackColor = True
        '
        'txtMessagesGroupNew
        '
        Me.txtMessagesGroupNew.Location = New System.Drawing.Point(6, 318)
        Me.txtMessagesGroupNew.Name = "txtMessagesGroupNew"
        Me.txtMessagesGroupNew.Size = New System.Drawing.Size(156, 20)
        Me.txtMessagesGroupNew.TabIndex = 4
        '
        'txtMessagesNewEdit
        '
        Me.txtMessagesNewEdit.Location = New System.Drawing.Point(168, 318)
        Me.txtMessagesNewEdit.MaxLength = 128
        Me.txtMessagesNewEdit.Multiline = True
        Me.txtMessagesNewEdit.Name = "txtMessagesNewEdit"
        Me.txtMessagesNewEdit.Size = New System.Drawing.Size(473, 49)
        Me.txtMessagesNewEdit.TabIndex = 3
        '
        'gbQuickMessage
        '
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickmessageClear)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickMessagOdd)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickMessagWhite)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickMessagGrey)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageCyan)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickMessagePink)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageBlue)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageGreen)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageYellow)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageBlack)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickMessageRed)
        Me.gbQuickMessage.Controls.Add(Me.txtMessagesQuickMessage)
        Me.gbQuickMessage.Controls.Add(Me.cmdMessagesQuickmessageSend)
        Me.gbQuickMessage.Location = New System.Drawing.Point(3, 415)
        Me.gbQuickMessage.Name = "gbQuickMessage"
        Me.gbQuickMessage.Size = New System.Drawing.Size(756, 79)
        Me.gbQuickMessage.TabIndex = 0
        Me.gbQuickMessage.TabStop = False
        Me.gbQuickMessage.Text = "Quick Message"
        '
        'cmdMessagesQuickmessageClear
        '
        Me.cmdMessagesQuickmessageClear.Location = New System.Drawing.Point(647, 47)
        Me.cmdMessagesQuickmessageClear.Name = "cmdMessagesQuickmessageClear"
        Me.cmdMessagesQuickmessageClear.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessagesQuickmessageClear.TabIndex = 12
        Me.cmdMessagesQuickmessageClear.Text = "Clear"
        Me.cmdMessagesQuickmessageClear.UseVisualStyleBackColor = True
        '
        'cmdMessagesQuickMessagOdd
        '
        Me.cmdMessagesQuickMessagOdd.BackColor = System.Drawing.Color.RosyBrown
        Me.cmdMessagesQuickMessagOdd.Location = New System.Drawing.Point(348, 47)
        Me.cmdMessagesQuickMessagOdd.Name = "cmdMessagesQuickMessagOdd"
        Me.cmdMessagesQuickMessagOdd.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessagOdd.TabIndex = 11
        Me.cmdMessagesQuickMessagOdd.Text = "^9"
        Me.cmdMessagesQuickMessagOdd.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessagWhite
        '
        Me.cmdMessagesQuickMessagWhite.BackColor = System.Drawing.Color.White
        Me.cmdMessagesQuickMessagWhite.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesQuickMessagWhite.Location = New System.Drawing.Point(272, 48)
        Me.cmdMessagesQuickMessagWhite.Name = "cmdMessagesQuickMessagWhite"
        Me.cmdMessagesQuickMessagWhite.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessagWhite.TabIndex = 10
        Me.cmdMessagesQuickMessagWhite.Text = "^7"
        Me.cmdMessagesQuickMessagWhite.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessagGrey
        '
        Me.cmdMessagesQuickMessagGrey.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMessagesQuickMessagGrey.Location = New System.Drawing.Point(310, 47)
        Me.cmdMessagesQuickMessagGrey.Name = "cmdMessagesQuickMessagGrey"
        Me.cmdMessagesQuickMessagGrey.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessagGrey.TabIndex = 9
        Me.cmdMessagesQuickMessagGrey.Text = "^8"
        Me.cmdMessagesQuickMessagGrey.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageCyan
        '
        Me.cmdMessagesQuickMessageCyan.BackColor = System.Drawing.Color.Cyan
        Me.cmdMessagesQuickMessageCyan.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesQuickMessageCyan.Location = New System.Drawing.Point(196, 48)
        Me.cmdMessagesQuickMessageCyan.Name = "cmdMessagesQuickMessageCyan"
        Me.cmdMessagesQuickMessageCyan.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageCyan.TabIndex = 8
        Me.cmdMessagesQuickMessageCyan.Text = "^5"
        Me.cmdMessagesQuickMessageCyan.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessagePink
        '
        Me.cmdMessagesQuickMessagePink.BackColor = System.Drawing.Color.Fuchsia
        Me.cmdMessagesQuickMessagePink.Location = New System.Drawing.Point(234, 47)
        Me.cmdMessagesQuickMessagePink.Name = "cmdMessagesQuickMessagePink"
        Me.cmdMessagesQuickMessagePink.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessagePink.TabIndex = 7
        Me.cmdMessagesQuickMessagePink.Text = "^6"
        Me.cmdMessagesQuickMessagePink.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageBlue
        '
        Me.cmdMessagesQuickMessageBlue.BackColor = System.Drawing.Color.Blue
        Me.cmdMessagesQuickMessageBlue.Location = New System.Drawing.Point(158, 47)
        Me.cmdMessagesQuickMessageBlue.Name = "cmdMessagesQuickMessageBlue"
        Me.cmdMessagesQuickMessageBlue.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageBlue.TabIndex = 6
        Me.cmdMessagesQuickMessageBlue.Text = "^4"
        Me.cmdMessagesQuickMessageBlue.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageGreen
        '
        Me.cmdMessagesQuickMessageGreen.BackColor = System.Drawing.Color.Lime
        Me.cmdMessagesQuickMessageGreen.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesQuickMessageGreen.Location = New System.Drawing.Point(82, 47)
        Me.cmdMessagesQuickMessageGreen.Name = "cmdMessagesQuickMessageGreen"
        Me.cmdMessagesQuickMessageGreen.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageGreen.TabIndex = 5
        Me.cmdMessagesQuickMessageGreen.Text = "^2"
        Me.cmdMessagesQuickMessageGreen.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageYellow
        '
        Me.cmdMessagesQuickMessageYellow.BackColor = System.Drawing.Color.Yellow
        Me.cmdMessagesQuickMessageYellow.Location = New System.Drawing.Point(120, 47)
        Me.cmdMessagesQuickMessageYellow.Name = "cmdMessagesQuickMessageYellow"
        Me.cmdMessagesQuickMessageYellow.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageYellow.TabIndex = 4
        Me.cmdMessagesQuickMessageYellow.Text = "^3"
        Me.cmdMessagesQuickMessageYellow.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageBlack
        '
        Me.cmdMessagesQuickMessageBlack.BackColor = System.Drawing.Color.Black
        Me.cmdMessagesQuickMessageBlack.ForeColor = System.Drawing.Color.White
        Me.cmdMessagesQuickMessageBlack.Location = New System.Drawing.Point(6, 47)
        Me.cmdMessagesQuickMessageBlack.Name = "cmdMessagesQuickMessageBlack"
        Me.cmdMessagesQuickMessageBlack.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageBlack.TabIndex = 3
        Me.cmdMessagesQuickMessageBlack.Text = "^0"
        Me.cmdMessagesQuickMessageBlack.UseVisualStyleBackColor = False
        '
        'cmdMessagesQuickMessageRed
        '
        Me.cmdMessagesQuickMessageRed.BackColor = System.Drawing.Color.Red
        Me.cmdMessagesQuickMessageRed.Location = New System.Drawing.Point(44, 47)
        Me.cmdMessagesQuickMessageRed.Name = "cmdMessagesQuickMessageRed"
        Me.cmdMessagesQuickMessageRed.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesQuickMessageRed.TabIndex = 2
        Me.cmdMessagesQuickMessageRed.Text = "^1"
        Me.cmdMessagesQuickMessageRed.UseVisualStyleBackColor = False
        '
        'txtMessagesQuickMessage
        '
        Me.txtMessagesQuickMessage.Location = New System.Drawing.Point(6, 21)
        Me.txtMessagesQuickMessage.Name = "txtMessagesQuickMessage"
        Me.txtMessagesQuickMessage.Size = New System.Drawing.Size(635, 20)
        Me.txtMessagesQuickMessage.TabIndex = 1
        '
        'cmdMessagesQuickmessageSend
        '
        Me.cmdMessagesQuickmessageSend.Location = New System.Drawing.Point(647, 18)
        Me.cmdMessagesQuickmessageSend.Name = "cmdMessagesQuickmessageSend"
        Me.cmdMessagesQuickmessageSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessagesQuickmessageSend.TabIndex = 0
        Me.cmdMessagesQuickmessageSend.Text = "Send"
        Me.cmdMessagesQuickmessageSend.UseVisualStyleBackColor = True
        '
        'tpServerOther
        '
        Me.tpServerOther.Controls.Add(Me.gbGravityControl)
        Me.tpServerOther.Controls.Add(Me.gbGamePlayOptions)
        Me.tpServerOther.Controls.Add(Me.gbPunkBuster)
        Me.tpServerOther.Controls.Add(Me.cmdServerOtherSend)
        Me.tpServerOther.Controls.Add(Me.cmdServerOtherGet)
        Me.tpServerOther.Location = New System.Drawing.Point(4, 22)
        Me.tpServerOther.Name = "tpServerOther"
        Me.tpServerOther.Size = New System.Drawing.Size(762, 497)
        Me.tpServerOther.TabIndex = 4
        Me.tpServerOther.Text = "Server Other"
        Me.tpServerOther.UseVisualStyleBackColor = True
        '
        'gbGravityControl
        '
        Me.gbGravityControl.Controls.Add(Me.Label56)
        Me.gbGravityControl.Controls.Add(Me.cmdServerOtheSetGravity)
        Me.gbGravityControl.Controls.Add(Me.txtServerOtherGravity)
        Me.gbGravityControl.Location = New System.Drawing.Point(3, 121)
        Me.gbGravityControl.Name = "gbGravityControl"
        Me.gbGravityControl.Size = New System.Drawing.Size(225, 50)
        Me.gbGravityControl.TabIndex = 78
        Me.gbGravityControl.TabStop = False
        Me.gbGravityControl.Text = "Gravity Control"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 22)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(43, 13)
        Me.Label56.TabIndex = 77
        Me.Label56.Text = "Gravity:"
        '
        'cmdServerOtheSetGravity
        '
        Me.cmdServerOtheSetGravity.Location = New System.Drawing.Point(116, 17)
        Me.cmdServerOtheSetGravity.Name = "cmdServerOtheSetGravity"
        Me.cmdServerOtheSetGravity.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerOtheSetGravity.TabIndex = 76
        Me.cmdServerOtheSetGravity.Text = "Set Gravity"
        Me.cmdServerOtheSetGravity.UseVisualStyleBackColor = True
        '
        'txtServerOtherGravity
        '
        Me.txtServerOtherGravity.Location = New System.Drawing.Point(55, 19)
        Me.txtServerOtherGravity.MaxLength = 4
        Me.txtServerOtherGravity.Name = "txtServerOtherGravity"
        Me.txtServerOtherGravity.Size = New System.Drawing.Size(46, 20)
        Me.txtServerOtherGravity.TabIndex = 76
        '
        'gbGamePlayOptions
        '
        Me.gbGamePlayOptions.Controls.Add(Me.chkGamePlayOptionsRestartMap)
        Me.gbGamePlayOptions.Controls.Add(Me.cmdGamePlayOptions)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerHardcore)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerOldSchool)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerHardPoints)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerAllowHelicopter)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerPerks)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerHeadShotsOnly)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerAllowArtillery)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerForceUav)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerAllowUav)
        Me.gbGamePlayOptions.Location = New System.Drawing.Point(3, 3)
        Me.gbGamePlayOptions.Name = "gbGamePlayOptions"
        Me.gbGamePlayOptions.Size = New System.Drawing.Size(538, 112)
        Me.gbGamePlayOptions.TabIndex = 74
        Me.gbGamePlayOptions.TabStop = False
        Me.gbGamePlayOptions.Text = "Game Play Options"
        '
        'chkGamePlayOptionsRestartMap
        '
        Me.chkGamePlayOptionsRestartMap.AutoSize = True
        Me.chkGamePlayOptionsRestartMap.Checked = True
        Me.chkGamePlayOptionsRestartMap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGamePlayOptionsRestartMap.Location = New System.Drawing.Point(424, 19)
        Me.chkGamePlayOptionsRestartMap.Name = "chkGamePlayOptionsRestartMap"
        Me.chkGamePlayOptionsRestartMap.Size = New System.Drawing.Size(84, 17)
        Me.chkGamePlayOptionsRestartMap.TabIndex = 75
        Me.chkGamePlayOptionsRestartMap.Text = "Restart Map"
        Me.chkGamePlayOptionsRestartMap.UseVisualStyleBackColor = True
        '
        'cmdGamePlayOptions
        '
        Me.cmdGamePlayOptions.Location = New System.Drawing.Point(429, 80)
        Me.cmdGamePlayOptions.Name = "cmdGamePlayOptions"
        Me.cmdGamePlayOptions.Size = New System.Drawing.Size(103, 23)
        Me.cmdGamePlayOptions.TabIndex = 74
        Me.cmdGamePlayOptions.Text = "Get"
        Me.cmdGamePlayOptions.UseVisualStyleBackColor = True
        '
        'chkServerHardcore
        '
        Me.chkServerHardcore.AutoSize = True
        Me.chkServerHardcore.Location = New System.Drawing.Point(6, 19)
        Me.chkServerHardcore.Name = "chkServerHardcore"
        Me.chkServerHardcore.Size = New System.Drawing.Size(70, 17)
        Me.chkServerHardcore.TabIndex = 65
        Me.chkServerHardcore.Text = "Hardcore"
        Me.chkServerHardcore.UseVisualStyleBackColor = True
        '
        'chkServerOldSchool
        '
        Me.chkServerOldSchool.AutoSize = True
        Me.chkServerOldSchool.Location = New System.Drawing.Point(82, 19)
        Me.chkServerOldSchool.Name = "chkServerOldSchool"
        Me.chkServerOldSchool.Size = New System.Drawing.Size(78, 17)
        Me.chkServerOldSchool.TabIndex = 66
        Me.chkServerOldSchool.Text = "Old School"
        Me.chkServerOldSchool.UseVisualStyleBackColor = True
        '
        'chkServerHardPoints
        '
        Me.chkServerHardPoints.AutoSize = True
        Me.chkServerHardPoints.Location = New System.Drawing.Point(278, 19)
        Me.chkServerHardPoints.Name = "chkServerHardPoints"
        Me.chkServerHardPoints.Size = New System.Drawing.Size(81, 17)
        Me.chkServerHardPoints.TabIndex = 70
        Me.chkServerHardPoints.Text = "Hard Points"
        Me.chkServerHardPoints.UseVisualStyleBackColor = True
        '
        'chkServerAllowHelicopter
        '
        Me.chkServerAllowHelicopter.AutoSize = True
        Me.chkServerAllowHelicopter.Location = New System.Drawing.Point(293, 88)
        Me.chkServerAllowHelicopter.Name = "chkServerAllowHelicopter"
        Me.chkServerAllowHelicopter.Size = New System.Drawing.Size(74, 17)
        Me.chkServerAllowHelicopter.TabIndex = 73
        Me.chkServerAllowHelicopter.Text = "Helicopter"
        Me.chkServerAllowHelicopter.UseVisualStyleBackColor = True
        '
        'chkServerPerks
        '
        Me.chkServerPerks.AutoSize = True
        Me.chkServerPerks.Location = New System.Drawing.Point(98, 42)
        Me.chkServerPerks.Name = "chkServerPerks"
        Me.chkServerPerks.Size = New System.Drawing.Size(53, 17)
        Me.chkServerPerks.TabIndex = 67
        Me.chkServerPerks.Text = "Perks"
        Me.chkServerPerks.UseVisualStyleBackColor = True
        '
        'chkServerHeadShotsOnly
        '
        Me.chkServerHeadShotsOnly.AutoSize = True
        Me.chkServerHeadShotsOnly.Location = New System.Drawing.Point(166, 19)
        Me.chkServerHeadShotsOnly.Name = "chkServerHeadShotsOnly"
        Me.chkServerHeadShotsOnly.Size = New System.Drawing.Size(106, 17)
        Me.chkServerHeadShotsOnly.TabIndex = 68
        Me.chkServerHeadShotsOnly.Text = "Head Shots Only"
        Me.chkServerHeadShotsOnly.UseVisualStyleBackColor = True
        '
        'chkServerAllowArtillery
        '
        Me.chkServerAllowArtillery.AutoSize = True
        Me.chkServerAllowArtillery.Location = New System.Drawing.Point(293, 42)
        Me.chkServerAllowArtillery.Name = "chkServerAllowArtillery"
        Me.chkServerAllowArtillery.Size = New System.Drawing.Size(68, 17)
        Me.chkServerAllowArtillery.TabIndex = 71
        Me.chkServerAllowArtillery.Text = "Air Strike"
        Me.chkServerAllowArtillery.UseVisualStyleBackColor = True
        '
        'chkServerForceUav
        '
        Me.chkServerForceUav.AutoSize = True
        Me.chkServerForceUav.Location = New System.Drawing.Point(166, 42)
        Me.chkServerForceUav.Name = "chkServerForceUav"
        Me.chkServerForceUav.Size = New System.Drawing.Size(78, 17)
        Me.chkServerForceUav.TabIndex = 69
        Me.chkServerForceUav.Text = "Force UAV"
        Me.chkServerForceUav.UseVisualStyleBackColor = True
        '
        'chkServerAllowUav
        '
        Me.chkServerAllowUav.AutoSize = True
        Me.chkServerAllowUav.Location = New System.Drawing.Point(293, 65)
        Me.chkServerAllowUav.Name = "chkServerAllowUav"
        Me.chkServerAllowUav.Size = New System.Drawing.Size(48, 17)
        Me.chkServerAllowUav.TabIndex = 72
        Me.chkServerAllowUav.Text = "UAV"
        Me.chkServerAllowUav.UseVisualStyleBackColor = True
        '
        'gbPunkBuster
        '
        Me.gbPunkBuster.Controls.Add(Me.cmdPBrestart)
        Me.gbPunkBuster.Location = New System.Drawing.Point(547, 64)
        Me.gbPunkBuster.Name = "gbPunkBuster"
        Me.gbPunkBuster.Size = New System.Drawing.Size(115, 51)
        Me.gbPunkBuster.TabIndex = 75
        Me.gbPunkBuster.TabStop = False
        Me.gbPunkBuster.Text = "PunkBuster"
        '
        'cmdPBrestart
        '
        Me.cmdPBrestart.Location = New System.Drawing.Point(6, 19)
        Me.cmdPBrestart.Name = "cmdPBrestart"
        Me.cmdPBrestart.Size = New System.Drawing.Size(103, 23)
        Me.cmdPBrestart.TabIndex = 0
        Me.cmdPBrestart.Text = "Restart"
        Me.cmdPBrestart.UseVisualStyleBackColor = True
        '
        'cmdServerOtherSend
        '
        Me.cmdServerOtherSend.Location = New System.Drawing.Point(656, 6)
        Me.cmdServerOtherSend.Name = "cmdServerOtherSend"
        Me.cmdServerOtherSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerOtherSend.TabIndex = 20
        Me.cmdServerOtherSend.Text = "Send"
        Me.cmdServerOtherSend.UseVisualStyleBackColor = True
        '
        'cmdServerOtherGet
        '
        Me.cmdServerOtherGet.Location = New System.Drawing.Point(547, 6)
        Me.cmdServerOtherGet.Name = "cmdServerOtherGet"
        Me.cmdServerOtherGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerOtherGet.TabIndex = 19
        Me.cmdServerOtherGet.Text = "Get All"
        Me.cmdServerOtherGet.UseVisualStyleBackColor = True
        '
        'tpClassPerk
        '
        Me.tpClassPerk.Controls.Add(Me.cmdClassPerksSend)
        Me.tpClassPerk.Controls.Add(Me.cmdClassPerksGetAll)
        Me.tpClassPerk.Controls.Add(Me.lblModWareFare2)
        Me.tpClassPerk.Controls.Add(Me.gbPerks3)
        Me.tpClassPerk.Controls.Add(Me.gbPerks2)
        Me.tpClassPerk.Controls.Add(Me.gbPerks1)
        Me.tpClassPerk.Controls.Add(Me.gbClassLimits)
        Me.tpClassPerk.Controls.Add(Me.gbClassDropWeapons)
        Me.tpClassPerk.Location = New System.Drawing.Point(4, 22)
        Me.tpClassPerk.Name = "tpClassPerk"
        Me.tpClassPerk.Size = New System.Drawing.Size(762, 497)
        Me.tpClassPerk.TabIndex = 11
        Me.tpClassPerk.Text = "Classes / Perks"
        Me.tpClassPerk.UseVisualStyleBackColor = True
        '
        'cmdClassPerksSend
        '
        Me.cmdClassPerksSend.Location = New System.Drawing.Point(656, 6)
        Me.cmdClassPerksSend.Name = "cmdClassPerksSend"
        Me.cmdClassPerksSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdClassPerksSend.TabIndex = 82
        Me.cmdClassPerksSend.Text = "Send"
        Me.cmdClassPerksSend.UseVisualStyleBackColor = True
        '
        'cmdClassPerksGetAll
        '
        Me.cmdClassPerksGetAll.Location = New System.Drawing.Point(547, 6)
        Me.cmdClassPerksGetAll.Name = "cmdClassPerksGetAll"
        Me.cmdClassPerksGetAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdClassPerksGetAll.TabIndex = 81
        Me.cmdClassPerksGetAll.Text = "Get All"
        Me.cmdClassPerksGetAll.UseVisualStyleBackColor = True
        '
        'lblModWareFare2
        '
        Me.lblModWareFare2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModWareFare2.Location = New System.Drawing.Point(547, 32)
        Me.lblModWareFare2.Name = "lblModWareFare2"
        Me.lblModWareFare2.Size = New System.Drawing.Size(212, 119)
        Me.lblModWareFare2.TabIndex = 80
        Me.lblModWareFare2.Text = "This feature requires the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "modwarfare mod to be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "installed on your server." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information on this mod" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and be found on the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RconMax(MW) website."
        Me.lblModWareFare2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'gbPerks3
        '
        Me.gbPerks3.Controls.Add(Me.cmdPerks3Get)
        Me.gbPerks3.Controls.Add(Me.chkPerksPistolDeath)
        Me.gbPerks3.Controls.Add(Me.chkPerksQuieter)
        Me.gbPerks3.Controls.Add(Me.chkPerksHoldBreath)
        Me.gbPerks3.Controls.Add(Me.chkPerksBulletAccuracy)
        Me.gbPerks3.Controls.Add(Me.chkPerksLongerSprint)
        Me.gbPerks3.Controls.Add(Me.chkPerksParabolic)
        Me.gbPerks3.Controls.Add(Me.chkPerksGrenadePullDeath)
        Me.gbPerks3.Controls.Add(Me.chkPerksBulletPenetration)
        Me.gbPerks3.Location = New System.Drawing.Point(299, 192)
        Me.gbPerks3.Name = "gbPerks3"
        Me.gbPerks3.Size = New System.Drawing.Size(142, 233)
        Me.gbPerks3.TabIndex = 79
        Me.gbPerks3.TabStop = False
        Me.gbPerks3.Text = "Perks 3"
        '
        'cmdPerks3Get
        '
        Me.cmdPerks3Get.Location = New System.Drawing.Point(6, 204)
        Me.cmdPerks3Get.Name = "cmdPerks3Get"
        Me.cmdPerks3Get.Size = New System.Drawing.Size(103, 23)
        Me.cmdPerks3Get.TabIndex = 22
        Me.cmdPerks3Get.Text = "Get"
        Me.cmdPerks3Get.UseVisualStyleBackColor = True
        '
        'chkPerksPistolDeath
        '
        Me.chkPerksPistolDeath.AutoSize = True
    End Sub

End Class
