Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRconMax))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("<<<No Host Defined>>>")
        '
        'PBKickToolStripMenuItem
        '
        Me.PBKickToolStripMenuItem.Name = "PBKickToolStripMenuItem"
        Me.PBKickToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.PBKickToolStripMenuItem.Text = "PB Kick"
        '
        'DurationToolStripMenuItem
        '
        Me.DurationToolStripMenuItem.Name = "DurationToolStripMenuItem"
        Me.DurationToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.DurationToolStripMenuItem.Text = "Duration:"
        '
        'ToolStriptxtDuration
        '
        Me.ToolStriptxtDuration.Name = "ToolStriptxtDuration"
        Me.ToolStriptxtDuration.Size = New System.Drawing.Size(100, 20)
        Me.ToolStriptxtDuration.Text = "30"
        '
        'ReasonToolStripMenuItem
        '
        Me.ReasonToolStripMenuItem.Name = "ReasonToolStripMenuItem"
        Me.ReasonToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ReasonToolStripMenuItem.Text = "Reason:"
        '
        'ToolStriptxtPBkickReason
        '
        Me.ToolStriptxtPBkickReason.Name = "ToolStriptxtPBkickReason"
        Me.ToolStriptxtPBkickReason.Size = New System.Drawing.Size(100, 20)
        '
        'PBKickAltToolStripMenuItem
        '
        Me.PBKickAltToolStripMenuItem.Name = "PBKickAltToolStripMenuItem"
        Me.PBKickAltToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.PBKickAltToolStripMenuItem.Text = "PB Kick"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(147, 6)
        '
        'KickToolStripMenuItem
        '
        Me.KickToolStripMenuItem.Name = "KickToolStripMenuItem"
        Me.KickToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.KickToolStripMenuItem.Text = "Kick"
        '
        'TempBanToolStripMenuItem
        '
        Me.TempBanToolStripMenuItem.Name = "TempBanToolStripMenuItem"
        Me.TempBanToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.TempBanToolStripMenuItem.Text = "Temp Ban"
        '
        'BanToolStripMenuItem
        '
        Me.BanToolStripMenuItem.Name = "BanToolStripMenuItem"
        Me.BanToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.BanToolStripMenuItem.Text = "Ban"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(147, 6)
        '
        'ApproveForRAToolStripMenuItem
        '
        Me.ApproveForRAToolStripMenuItem.Name = "ApproveForRAToolStripMenuItem"
        Me.ApproveForRAToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ApproveForRAToolStripMenuItem.Text = "Approve For RA"
        '
        'cmdStartPBucon
        '
        Me.cmdStartPBucon.Location = New System.Drawing.Point(303, 19)
        Me.cmdStartPBucon.Name = "cmdStartPBucon"
        Me.cmdStartPBucon.Size = New System.Drawing.Size(103, 23)
        Me.cmdStartPBucon.TabIndex = 77
        Me.cmdStartPBucon.Text = "Start PBUCON"
        Me.cmdStartPBucon.UseVisualStyleBackColor = True
        '
        'cmdPBuconScreenShot
        '
        Me.cmdPBuconScreenShot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPBuconScreenShot.Location = New System.Drawing.Point(594, 48)
        Me.cmdPBuconScreenShot.Name = "cmdPBuconScreenShot"
        Me.cmdPBuconScreenShot.Size = New System.Drawing.Size(75, 23)
        Me.cmdPBuconScreenShot.TabIndex = 106
        Me.cmdPBuconScreenShot.Text = "PB SS"
        Me.cmdPBuconScreenShot.UseVisualStyleBackColor = True
        '
        'cmdPBuconBan
        '
        Me.cmdPBuconBan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPBuconBan.Location = New System.Drawing.Point(594, 19)
        Me.cmdPBuconBan.Name = "cmdPBuconBan"
        Me.cmdPBuconBan.Size = New System.Drawing.Size(75, 23)
        Me.cmdPBuconBan.TabIndex = 105
        Me.cmdPBuconBan.Text = "Ban"
        Me.cmdPBuconBan.UseVisualStyleBackColor = True
        '
        'cmdPBuconTempBan
        '
        Me.cmdPBuconTempBan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPBuconTempBan.Location = New System.Drawing.Point(513, 48)
        Me.cmdPBuconTempBan.Name = "cmdPBuconTempBan"
        Me.cmdPBuconTempBan.Size = New System.Drawing.Size(75, 23)
        Me.cmdPBuconTempBan.TabIndex = 104
        Me.cmdPBuconTempBan.Text = "Temp Ban"
        Me.cmdPBuconTempBan.UseVisualStyleBackColor = True
        '
        'cmdPBuconKick
        '
        Me.cmdPBuconKick.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPBuconKick.Location = New System.Drawing.Point(513, 19)
        Me.cmdPBuconKick.Name = "cmdPBuconKick"
        Me.cmdPBuconKick.Size = New System.Drawing.Size(75, 23)
        Me.cmdPBuconKick.TabIndex = 103
        Me.cmdPBuconKick.Text = "Kick"
        Me.cmdPBuconKick.UseVisualStyleBackColor = True
        '
        'lblPBuconKicks
        '
        Me.lblPBuconKicks.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPBuconKicks.Location = New System.Drawing.Point(665, 45)
        Me.lblPBuconKicks.Name = "lblPBuconKicks"
        Me.lblPBuconKicks.Size = New System.Drawing.Size(32, 20)
        Me.lblPBuconKicks.TabIndex = 101
        Me.lblPBuconKicks.Text = "K:"
        Me.lblPBuconKicks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPBuconWarns
        '
        Me.lblPBuconWarns.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPBuconWarns.Location = New System.Drawing.Point(668, 19)
        Me.lblPBuconWarns.Name = "lblPBuconWarns"
        Me.lblPBuconWarns.Size = New System.Drawing.Size(29, 20)
        Me.lblPBuconWarns.TabIndex = 87
        Me.lblPBuconWarns.Text = "W:"
        Me.lblPBuconWarns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPBuconQtyKick
        '
        Me.txtPBuconQtyKick.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPBuconQtyKick.Enabled = False
        Me.txtPBuconQtyKick.Location = New System.Drawing.Point(703, 45)
        Me.txtPBuconQtyKick.Name = "txtPBuconQtyKick"
        Me.txtPBuconQtyKick.Size = New System.Drawing.Size(59, 20)
        Me.txtPBuconQtyKick.TabIndex = 100
        Me.txtPBuconQtyKick.Text = "0"
        Me.txtPBuconQtyKick.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPBuconQtyWarn
        '
        Me.txtPBuconQtyWarn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPBuconQtyWarn.Enabled = False
        Me.txtPBuconQtyWarn.Location = New System.Drawing.Point(703, 19)
        Me.txtPBuconQtyWarn.Name = "txtPBuconQtyWarn"
        Me.txtPBuconQtyWarn.Size = New System.Drawing.Size(59, 20)
        Me.txtPBuconQtyWarn.TabIndex = 87
        Me.txtPBuconQtyWarn.Text = "0"
        Me.txtPBuconQtyWarn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbMyIP
        '
        Me.gbMyIP.Controls.Add(Me.Label104)
        Me.gbMyIP.Controls.Add(Me.txtMyPort)
        Me.gbMyIP.Controls.Add(Me.Label103)
        Me.gbMyIP.Controls.Add(Me.txtMyIP)
        Me.gbMyIP.Controls.Add(Me.cmdGetMyIP)
        Me.gbMyIP.Location = New System.Drawing.Point(6, 19)
        Me.gbMyIP.Name = "gbMyIP"
        Me.gbMyIP.Size = New System.Drawing.Size(291, 52)
        Me.gbMyIP.TabIndex = 76
        Me.gbMyIP.TabStop = False
        Me.gbMyIP.Text = "My IP and Port"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(6, 24)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(20, 13)
        Me.Label104.TabIndex = 79
        Me.Label104.Text = "IP:"
        '
        'txtMyPort
        '
        Me.txtMyPort.Location = New System.Drawing.Point(218, 21)
        Me.txtMyPort.Name = "txtMyPort"
        Me.txtMyPort.Size = New System.Drawing.Size(55, 20)
        Me.txtMyPort.TabIndex = 77
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(183, 24)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(29, 13)
        Me.Label103.TabIndex = 78
        Me.Label103.Text = "Port:"
        '
        'txtMyIP
        '
        Me.txtMyIP.Location = New System.Drawing.Point(32, 21)
        Me.txtMyIP.Name = "txtMyIP"
        Me.txtMyIP.Size = New System.Drawing.Size(100, 20)
        Me.txtMyIP.TabIndex = 38
        '
        'cmdGetMyIP
        '
        Me.cmdGetMyIP.Location = New System.Drawing.Point(138, 19)
        Me.cmdGetMyIP.Name = "cmdGetMyIP"
        Me.cmdGetMyIP.Size = New System.Drawing.Size(39, 23)
        Me.cmdGetMyIP.TabIndex = 37
        Me.cmdGetMyIP.Text = "Get My IP"
        Me.cmdGetMyIP.UseVisualStyleBackColor = True
        '
        'gbQuickMessage
        '
        Me.gbQuickMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.gbQuickMessage.Location = New System.Drawing.Point(6, 450)
        Me.gbQuickMessage.Name = "gbQuickMessage"
        Me.gbQuickMessage.Size = New System.Drawing.Size(497, 79)
        Me.gbQuickMessage.TabIndex = 0
        Me.gbQuickMessage.TabStop = False
        Me.gbQuickMessage.Text = "Quick Message"
        '
        'cmdMessagesQuickmessageClear
        '
        Me.cmdMessagesQuickmessageClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMessagesQuickmessageClear.Location = New System.Drawing.Point(388, 47)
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
        Me.txtMessagesQuickMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessagesQuickMessage.Location = New System.Drawing.Point(6, 20)
        Me.txtMessagesQuickMessage.Name = "txtMessagesQuickMessage"
        Me.txtMessagesQuickMessage.Size = New System.Drawing.Size(376, 20)
        Me.txtMessagesQuickMessage.TabIndex = 1
        '
        'cmdMessagesQuickmessageSend
        '
        Me.cmdMessagesQuickmessageSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMessagesQuickmessageSend.Location = New System.Drawing.Point(388, 18)
        Me.cmdMessagesQuickmessageSend.Name = "cmdMessagesQuickmessageSend"
        Me.cmdMessagesQuickmessageSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessagesQuickmessageSend.TabIndex = 0
        Me.cmdMessagesQuickmessageSend.Text = "Send"
        Me.cmdMessagesQuickmessageSend.UseVisualStyleBackColor = True
        '
        'cmdPBuconBannedWords
        '
        Me.cmdPBuconBannedWords.Location = New System.Drawing.Point(303, 48)
        Me.cmdPBuconBannedWords.Name = "cmdPBuconBannedWords"
        Me.cmdPBuconBannedWords.Size = New System.Drawing.Size(103, 23)
        Me.cmdPBuconBannedWords.TabIndex = 93
        Me.cmdPBuconBannedWords.Text = "Words / Settings"
        Me.cmdPBuconBannedWords.UseVisualStyleBackColor = True
        '
        'chkMonitorReadChat
        '
        Me.chkMonitorReadChat.AutoSize = True
        Me.chkMonitorReadChat.Checked = True
        Me.chkMonitorReadChat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonitorReadChat.Location = New System.Drawing.Point(412, 23)
        Me.chkMonitorReadChat.Name = "chkMonitorReadChat"
        Me.chkMonitorReadChat.Size = New System.Drawing.Size(61, 17)
        Me.chkMonitorReadChat.TabIndex = 79
        Me.chkMonitorReadChat.Text = "Monitor"
        Me.chkMonitorReadChat.UseVisualStyleBackColor = True
        '
        'txtPbuconResize
        '
        Me.txtPbuconResize.BackColor = System.Drawing.Color.Red
        Me.txtPbuconResize.Location = New System.Drawing.Point(412, 48)
        Me.txtPbuconResize.Name = "txtPbuconResize"
        Me.txtPbuconResize.Size = New System.Drawing.Size(30, 20)
        Me.txtPbuconResize.TabIndex = 88
        Me.txtPbuconResize.Text = "260"
        Me.txtPbuconResize.Visible = False
        '
        'tpRemoteAdmin
        '
        Me.tpRemoteAdmin.Controls.Add(Me.gbRemoteAdmin)
        Me.tpRemoteAdmin.Location = New System.Drawing.Point(4, 49)
        Me.tpRemoteAdmin.Name = "tpRemoteAdmin"
        Me.tpRemoteAdmin.Size = New System.Drawing.Size(768, 535)
        Me.tpRemoteAdmin.TabIndex = 14
        Me.tpRemoteAdmin.Text = "Remote Admin"
        Me.tpRemoteAdmin.UseVisualStyleBackColor = True
        '
        'gbRemoteAdmin
        '
        Me.gbRemoteAdmin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbRemoteAdmin.Controls.Add(Me.gbRemothAdminAprovedPlayers)
        Me.gbRemoteAdmin.Controls.Add(Me.gnRemothAdminAllowedCommands)
        Me.gbRemoteAdmin.Controls.Add(Me.chkRemoteAdminAllow)
        Me.gbRemoteAdmin.Location = New System.Drawing.Point(3, 3)
        Me.gbRemoteAdmin.Name = "gbRemoteAdmin"
        Me.gbRemoteAdmin.Size = New System.Drawing.Size(762, 529)
        Me.gbRemoteAdmin.TabIndex = 0
        Me.gbRemoteAdmin.TabStop = False
        Me.gbRemoteAdmin.Text = "Remote Admin"
        '
        'gbRemothAdminAprovedPlayers
        '
        Me.gbRemothAdminAprovedPlayers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbRemothAdminAprovedPlayers.Controls.Add(Me.dgvRemoteAdminApprovedPlayers)
        Me.gbRemothAdminAprovedPlayers.Controls.Add(Me.cmdRemoteAdminDelete)
        Me.gbRemothAdminAprovedPlayers.Controls.Add(Me.cmdRemoteAdminApply)
        Me.gbRemothAdminAprovedPlayers.Location = New System.Drawing.Point(6, 19)
        Me.gbRemothAdminAprovedPlayers.Name = "gbRemothAdminAprovedPlayers"
        Me.gbRemothAdminAprovedPlayers.Size = New System.Drawing.Size(577, 504)
        Me.gbRemothAdminAprovedPlayers.TabIndex = 29
        Me.gbRemothAdminAprovedPlayers.TabStop = False
        Me.gbRemothAdminAprovedPlayers.Text = "Approved Players"
        '
        'dgvRemoteAdminApprovedPlayers
        '
        Me.dgvRemoteAdminApprovedPlayers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvRemoteAdminApprovedPlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRemoteAdminApprovedPlayers.Location = New System.Drawing.Point(6, 19)
        Me.dgvRemoteAdminApprovedPlayers.Name = "dgvRemoteAdminApprovedPlayers"
        Me.dgvRemoteAdminApprovedPlayers.Size = New System.Drawing.Size(456, 479)
        Me.dgvRemoteAdminApprovedPlayers.TabIndex = 0
        '
        'cmdRemoteAdminDelete
        '
        Me.cmdRemoteAdminDelete.Location = New System.Drawing.Point(468, 19)
        Me.cmdRemoteAdminDelete.Name = "cmdRemoteAdminDelete"
        Me.cmdRemoteAdminDelete.Size = New System.Drawing.Size(103, 23)
        Me.cmdRemoteAdminDelete.TabIndex = 20
        Me.cmdRemoteAdminDelete.Text = "Delete Player"
        Me.cmdRemoteAdminDelete.UseVisualStyleBackColor = True
        '
        'cmdRemoteAdminApply
        '
        Me.cmdRemoteAdminApply.Location = New System.Drawing.Point(468, 48)
        Me.cmdRemoteAdminApply.Name = "cmdRemoteAdminApply"
        Me.cmdRemoteAdminApply.Size = New System.Drawing.Size(103, 23)
        Me.cmdRemoteAdminApply.TabIndex = 2
        Me.cmdRemoteAdminApply.Text = "Apply Changes"
        Me.cmdRemoteAdminApply.UseVisualStyleBackColor = True
        '
        'gnRemothAdminAllowedCommands
        '
        Me.gnRemothAdminAllowedCommands.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gnRemothAdminAllowedCommands.Controls.Add(Me.Label108)
        Me.gnRemothAdminAllowedCommands.Controls.Add(Me.txtRemoteAdminCommandList)
        Me.gnRemothAdminAllowedCommands.Controls.Add(Me.chkRemoteAdminAllowCallMap)
        Me.gnRemothAdminAllowedCommands.Controls.Add(Me.chkRemoteAdminAllowNextmap)
        Me.gnRemothAdminAllowedCommands.Controls.Add(Me.chkRemoteAdminAllowBan)
        Me.gnRemothAdminAllowedCommands.Controls.Add(Me.chkRemoteAdminAllowFastRestart)
        Me.gnRemothAdminAllowedCommands.Controls.Add(Me.chkRemoteAdminAllowTempBan)
        Me.gnRemothAdminAllowedCommands.Controls.Add(Me.chkRemoteAdminAllowChangeGameType)
        Me.gnRemothAdminAllowedCommands.Controls.Add(Me.chkRemoteAdminAllowKick)
        Me.gnRemothAdminAllowedCommands.Controls.Add(Me.chkRemoteAdminAllowChangeKillCam)
        Me.gnRemothAdminAllowedCommands.Location = New System.Drawing.Point(589, 42)
        Me.gnRemothAdminAllowedCommands.Name = "gnRemothAdminAllowedCommands"
        Me.gnRemothAdminAllowedCommands.Size = New System.Drawing.Size(161, 481)
        Me.gnRemothAdminAllowedCommands.TabIndex = 28
        Me.gnRemothAdminAllowedCommands.TabStop = False
        Me.gnRemothAdminAllowedCommands.Text = "Allowed Commands"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(3, 200)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(102, 13)
        Me.Label108.TabIndex = 30
        Me.Label108.Text = "Remote Commands:"
        '
        'txtRemoteAdminCommandList
        '
        Me.txtRemoteAdminCommandList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRemoteAdminCommandList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemoteAdminCommandList.Location = New System.Drawing.Point(6, 216)
        Me.txtRemoteAdminCommandList.Multiline = True
        Me.txtRemoteAdminCommandList.Name = "txtRemoteAdminCommandList"
        Me.txtRemoteAdminCommandList.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemoteAdminCommandList.Size = New System.Drawing.Size(149, 259)
        Me.txtRemoteAdminCommandList.TabIndex = 29
        Me.txtRemoteAdminCommandList.WordWrap = False
        '
        'chkRemoteAdminAllowCallMap
        '
        Me.chkRemoteAdminAllowCallMap.AutoSize = True
        Me.chkRemoteAdminAllowCallMap.Location = New System.Drawing.Point(6, 65)
        Me.chkRemoteAdminAllowCallMap.Name = "chkRemoteAdminAllowCallMap"
        Me.chkRemoteAdminAllowCallMap.Size = New System.Drawing.Size(95, 17)
        Me.chkRemoteAdminAllowCallMap.TabIndex = 28
        Me.chkRemoteAdminAllowCallMap.Text = "Allow Call Map"
        Me.chkRemoteAdminAllowCallMap.UseVisualStyleBackColor = True
        '
        'chkRemoteAdminAllowNextmap
        '
        Me.chkRemoteAdminAllowNextmap.AutoSize = True
        Me.chkRemoteAdminAllowNextmap.Location = New System.Drawing.Point(6, 42)
        Me.chkRemoteAdminAllowNextmap.Name = "chkRemoteAdminAllowNextmap"
        Me.chkRemoteAdminAllowNextmap.Size = New System.Drawing.Size(100, 17)
        Me.chkRemoteAdminAllowNextmap.TabIndex = 21
        Me.chkRemoteAdminAllowNextmap.Text = "Allow Next Map"
        Me.chkRemoteAdminAllowNextmap.UseVisualStyleBackColor = True
        '
        'chkRemoteAdminAllowBan
        '
        Me.chkRemoteAdminAllowBan.AutoSize = True
        Me.chkRemoteAdminAllowBan.Location = New System.Drawing.Point(6, 180)
        Me.chkRemoteAdminAllowBan.Name = "chkRemoteAdminAllowBan"
        Me.chkRemoteAdminAllowBan.Size = New System.Drawing.Size(105, 17)
        Me.chkRemoteAdminAllowBan.TabIndex = 27
        Me.chkRemoteAdminAllowBan.Text = "Allow Ban Player"
        Me.chkRemoteAdminAllowBan.UseVisualStyleBackColor = True
        '
        'chkRemoteAdminAllowFastRestart
        '
        Me.chkRemoteAdminAllowFastRestart.AutoSize = True
        Me.chkRemoteAdminAllowFastRestart.Location = New System.Drawing.Point(6, 19)
        Me.chkRemoteAdminAllowFastRestart.Name = "chkRemoteAdminAllowFastRestart"
        Me.chkRemoteAdminAllowFastRestart.Size = New System.Drawing.Size(111, 17)
        Me.chkRemoteAdminAllowFastRestart.TabIndex = 22
        Me.chkRemoteAdminAllowFastRestart.Text = "Allow Fast Restart"
        Me.chkRemoteAdminAllowFastRestart.UseVisualStyleBackColor = True
        '
        'chkRemoteAdminAllowTempBan
        '
        Me.chkRemoteAdminAllowTempBan.AutoSize = True
        Me.chkRemoteAdminAllowTempBan.Location = New System.Drawing.Point(6, 157)
        Me.chkRemoteAdminAllowTempBan.Name = "chkRemoteAdminAllowTempBan"
        Me.chkRemoteAdminAllowTempBan.Size = New System.Drawing.Size(135, 17)
        Me.chkRemoteAdminAllowTempBan.TabIndex = 26
        Me.chkRemoteAdminAllowTempBan.Text = "Allow Temp Ban Player"
        Me.chkRemoteAdminAllowTempBan.UseVisualStyleBackColor = True
        '
        'chkRemoteAdminAllowChangeGameType
        '
        Me.chkRemoteAdminAllowChangeGameType.AutoSize = True
        Me.chkRemoteAdminAllowChangeGameType.Location = New System.Drawing.Point(6, 88)
        Me.chkRemoteAdminAllowChangeGameType.Name = "chkRemoteAdminAllowChangeGameType"
        Me.chkRemoteAdminAllowChangeGameType.Size = New System.Drawing.Size(146, 17)
        Me.chkRemoteAdminAllowChangeGameType.TabIndex = 23
        Me.chkRemoteAdminAllowChangeGameType.Text = "Allow Change GameType"
        Me.chkRemoteAdminAllowChangeGameType.UseVisualStyleBackColor = True
        '
        'chkRemoteAdminAllowKick
        '
        Me.chkRemoteAdminAllowKick.AutoSize = True
        Me.chkRemoteAdminAllowKick.Location = New System.Drawing.Point(6, 134)
        Me.chkRemoteAdminAllowKick.Name = "chkRemoteAdminAllowKick"
        Me.chkRemoteAdminAllowKick.Size = New System.Drawing.Size(107, 17)
        Me.chkRemoteAdminAllowKick.TabIndex = 25
        Me.chkRemoteAdminAllowKick.Text = "Allow Kick Player"
        Me.chkRemoteAdminAllowKick.UseVisualStyleBackColor = True
        '
        'chkRemoteAdminAllowChangeKillCam
        '
        Me.chkRemoteAdminAllowChangeKillCam.AutoSize = True
        Me.chkRemoteAdminAllowChangeKillCam.Location = New System.Drawing.Point(6, 111)
        Me.chkRemoteAdminAllowChangeKillCam.Name = "chkRemoteAdminAllowChangeKillCam"
        Me.chkRemoteAdminAllowChangeKillCam.Size = New System.Drawing.Size(131, 17)
        Me.chkRemoteAdminAllowChangeKillCam.TabIndex = 24
        Me.chkRemoteAdminAllowChangeKillCam.Text = "Allow Change Kill Cam"
        Me.chkRemoteAdminAllowChangeKillCam.UseVisualStyleBackColor = True
        '
        'chkRemoteAdminAllow
        '
        Me.chkRemoteAdminAllow.AutoSize = True
        Me.chkRemoteAdminAllow.Location = New System.Drawing.Point(595, 19)
        Me.chkRemoteAdminAllow.Name = "chkRemoteAdminAllow"
        Me.chkRemoteAdminAllow.Size = New System.Drawing.Size(123, 17)
        Me.chkRemoteAdminAllow.TabIndex = 1
        Me.chkRemoteAdminAllow.Text = "Allow Remote Admin"
        Me.chkRemoteAdminAllow.UseVisualStyleBackColor = True
        '
        'tpFtp
        '
        Me.tpFtp.Controls.Add(Me.gbFTP)
        Me.tpFtp.Location = New System.Drawing.Point(4, 49)
        Me.tpFtp.Name = "tpFtp"
        Me.tpFtp.Size = New System.Drawing.Size(768, 535)
        Me.tpFtp.TabIndex = 15
        Me.tpFtp.Text = "FTP"
        Me.tpFtp.UseVisualStyleBackColor = True
        '
        'gbFTP
        '
        Me.gbFTP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFTP.Controls.Add(Me.SplitContFTP)
        Me.gbFTP.Enabled = False
        Me.gbFTP.Location = New System.Drawing.Point(4, 4)
        Me.gbFTP.Name = "gbFTP"
        Me.gbFTP.Size = New System.Drawing.Size(761, 528)
        Me.gbFTP.TabIndex = 0
        Me.gbFTP.TabStop = False
        Me.gbFTP.Text = "FTP"
        '
        'SplitContFTP
        '
        Me.SplitContFTP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContFTP.Location = New System.Drawing.Point(9, 19)
        Me.SplitContFTP.Name = "SplitContFTP"
        '
        'SplitContFTP.Panel1
        '
        Me.SplitContFTP.Panel1.Controls.Add(Me.tvFtpDir)
        '
        'SplitContFTP.Panel2
        '
        Me.SplitContFTP.Panel2.Controls.Add(Me.gbFtpFileDisplay)
        Me.SplitContFTP.Size = New System.Drawing.Size(746, 503)
        Me.SplitContFTP.SplitterDistance = 200
        Me.SplitContFTP.TabIndex = 6
        '
        'tvFtpDir
        '
        Me.tvFtpDir.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvFtpDir.ImageIndex = 1
        Me.tvFtpDir.ImageList = Me.iLftp
        Me.tvFtpDir.Location = New System.Drawing.Point(3, 3)
        Me.tvFtpDir.Name = "tvFtpDir"
        TreeNode1.Name = "Node0"
        TreeNode1.Text = "<<<No Host Defined>>>"
        Me.tvFtpDir.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.tvFtpDir.PathSeparator = "/"
        Me.tvFtpDir.SelectedImageIndex = 4
        Me.tvFtpDir.Size = New System.Drawing.Size(194, 497)
        Me.tvFtpDir.TabIndex = 5
        '
        'iLftp
        '
        Me.iLftp.ImageStream = CType(resources.GetObject("iLftp.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iLftp.TransparentColor = System.Drawing.Color.Transparent
        Me.iLftp.Images.SetKeyName(0, "")
        Me.iLftp.Images.SetKeyName(1, "")
        Me.iLftp.Images.SetKeyName(2, "")
        Me.iLftp.Images.SetKeyName(3, "")
        Me.iLftp.Images.SetKeyName(4, "")
        Me.iLftp.Images.SetKeyName(5, "propertiesORoptions.ico")
        '
        'gbFtpFileDisplay
        '
        Me.gbFtpFileDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFtpFileDisplay.Controls.Add(Me.chkFtpHideFiles)
        Me.gbFtpFileDisplay.Controls.Add(Me.cmdFtpSaveFile)
        Me.gbFtpFileDisplay.Controls.Add(Me.txtFtpFileEdit)
        Me.gbFtpFileDisplay.Controls.Add(Me.pbFtpScreenShot)
        Me.gbFtpFileDisplay.Location = New System.Drawing.Point(3, 3)
        Me.gbFtpFileDisplay.Name = "gbFtpFileDisplay"
        Me.gbFtpFileDisplay.Size = New System.Drawing.Size(536, 497)
        Me.gbFtpFileDisplay.TabIndex = 6
        Me.gbFtpFileDisplay.TabStop = False
        Me.gbFtpFileDisplay.Text = "View File"
        '
        'chkFtpHideFiles
        '
        Me.chkFtpHideFiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkFtpHideFiles.AutoSize = True
        Me.chkFtpHideFiles.Location = New System.Drawing.Point(6, 474)
        Me.chkFtpHideFiles.Name = "chkFtpHideFiles"
        Me.chkFtpHideFiles.Size = New System.Drawing.Size(146, 17)
        Me.chkFtpHideFiles.TabIndex = 5
        Me.chkFtpHideFiles.Text = "Hide Files I Can Not View"
        Me.chkFtpHideFiles.UseVisualStyleBackColor = True
        '
        'cmdFtpSaveFile
        '
        Me.cmdFtpSaveFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFtpSaveFile.Enabled = False
        Me.cmdFtpSaveFile.Location = New System.Drawing.Point(427, 468)
        Me.cmdFtpSaveFile.Name = "cmdFtpSaveFile"
        Me.cmdFtpSaveFile.Size = New System.Drawing.Size(103, 23)
        Me.cmdFtpSaveFile.TabIndex = 4
        Me.cmdFtpSaveFile.Text = "Save File"
        Me.cmdFtpSaveFile.UseVisualStyleBackColor = True
        '
        'txtFtpFileEdit
        '
        Me.txtFtpFileEdit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFtpFileEdit.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFtpFileEdit.Location = New System.Drawing.Point(6, 19)
        Me.txtFtpFileEdit.MaxLength = 0
        Me.txtFtpFileEdit.Multiline = True
        Me.txtFtpFileEdit.Name = "txtFtpFileEdit"
        Me.txtFtpFileEdit.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFtpFileEdit.Size = New System.Drawing.Size(524, 443)
        Me.txtFtpFileEdit.TabIndex = 0
        Me.txtFtpFileEdit.Visible = False
        Me.txtFtpFileEdit.WordWrap = False
        '
        'pbFtpScreenShot
        '
        Me.pbFtpScreenShot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbFtpScreenShot.Location = New System.Drawing.Point(6, 19)
        Me.pbFtpScreenShot.Name = "pbFtpScreenShot"
        Me.pbFtpScreenShot.Size = New System.Drawing.Size(524, 443)
        Me.pbFtpScreenShot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFtpScreenShot.TabIndex = 3
        Me.pbFtpScreenShot.TabStop = False
        Me.pbFtpScreenShot.Visible = False
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.gbSettings)
        Me.tpSettings.Location = New System.Drawing.Point(4, 49)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Size = New System.Drawing.Size(768, 535)
        Me.tpSettings.TabIndex = 5
        Me.tpSettings.Text = "Settings"
        Me.tpSettings.UseVisualStyleBackColor = True
        '
        'gbSettings
        '
        Me.gbSettings.Controls.Add(Me.gbAutoRestart)
        Me.gbSettings.Controls.Add(Me.gbRegistration)
        Me.gbSettings.Controls.Add(Me.gbUpdates)
        Me.gbSettings.Controls.Add(Me.gbCreatConfigFiles)
        Me.gbSettings.Controls.Add(Me.gbDatabase)
        Me.gbSettings.Controls.Add(Me.gbAdminName)
        Me.gbSettings.Controls.Add(Me.gbLanguage)
        Me.gbSettings.Controls.Add(Me.gbImport)
        Me.gbSettings.Controls.Add(Me.gbUpdateCheck)
        Me.gbSettings.Location = New System.Drawing.Point(0, 0)
        Me.gbSettings.Name = "gbSettings"
        Me.gbSettings.Size = New System.Drawing.Size(768, 432)
        Me.gbSettings.TabIndex = 14
        Me.gbSettings.TabStop = False
        Me.gbSettings.Text = "Settings"
        '
        'gbAutoRestart
        '
        Me.gbAutoRestart.Controls.Add(Me.nudAutoRestartSeconds)
        Me.gbAutoRestart.Controls.Add(Me.nudAutoRestartMinutes)
        Me.gbAutoRestart.Controls.Add(Me.nudAutoRestartHours)
        Me.gbAutoRestart.Controls.Add(Me.chkAutoRestart)
        Me.gbAutoRestart.Controls.Add(Me.Label138)
        Me.gbAutoRestart.Enabled = False
        Me.gbAutoRestart.Location = New System.Drawing.Point(463, 224)
        Me.gbAutoRestart.Name = "gbAutoRestart"
        Me.gbAutoRestart.Size = New System.Drawing.Size(223, 70)
        Me.gbAutoRestart.TabIndex = 17
        Me.gbAutoRestart.TabStop = False
        Me.gbAutoRestart.Text = "Auto Restart"
        '
        'nudAutoRestartSeconds
        '
        Me.nudAutoRestartSeconds.Location = New System.Drawing.Point(170, 16)
        Me.nudAutoRestartSeconds.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudAutoRestartSeconds.Name = "nudAutoRestartSeconds"
        Me.nudAutoRestartSeconds.Size = New System.Drawing.Size(42, 20)
        Me.nudAutoRestartSeconds.TabIndex = 21
        '
        'nudAutoRestartMinutes
        '
        Me.nudAutoRestartMinutes.Location = New System.Drawing.Point(122, 16)
        Me.nudAutoRestartMinutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudAutoRestartMinutes.Name = "nudAutoRestartMinutes"
        Me.nudAutoRestartMinutes.Size = New System.Drawing.Size(42, 20)
        Me.nudAutoRestartMinutes.TabIndex = 20
        '
        'nudAutoRestartHours
        '
        Me.nudAutoRestartHours.Location = New System.Drawing.Point(74, 16)
        Me.nudAutoRestartHours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudAutoRestartHours.Name = "nudAutoRestartHours"
        Me.nudAutoRestartHours.Size = New System.Drawing.Size(42, 20)
        Me.nudAutoRestartHours.TabIndex = 19
        '
        'chkAutoRestart
        '
        Me.chkAutoRestart.AutoSize = True
        Me.chkAutoRestart.Location = New System.Drawing.Point(74, 47)
        Me.chkAutoRestart.Name = "chkAutoRestart"
        Me.chkAutoRestart.Size = New System.Drawing.Size(59, 17)
        Me.chkAutoRestart.TabIndex = 18
        Me.chkAutoRestart.Text = "Enable"
        Me.chkAutoRestart.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(11, 20)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(57, 13)
        Me.Label138.TabIndex = 17
        Me.Label138.Text = "Restart At:"
        '
        'gbRegistration
        '
        Me.gbRegistration.Controls.Add(Me.cmdRegKeyRegister)
        Me.gbRegistration.Controls.Add(Me.cmdRegKeyClear)
        Me.gbRegistration.Controls.Add(Me.cmdRegKeySet)
        Me.gbRegistration.Controls.Add(Me.Label137)
        Me.gbRegistration.Controls.Add(Me.txtSystemKey)
        Me.gbRegistration.Controls.Add(Me.Label136)
        Me.gbRegistration.Controls.Add(Me.txtSystemID)
        Me.gbRegistration.Location = New System.Drawing.Point(300, 327)
        Me.gbRegistration.Name = "gbRegistration"
        Me.gbRegistration.Size = New System.Drawing.Size(462, 99)
        Me.gbRegistration.TabIndex = 15
        Me.gbRegistration.TabStop = False
        Me.gbRegistration.Text = "Registration"
        '
        'cmdRegKeyRegister
        '
        Me.cmdRegKeyRegister.Location = New System.Drawing.Point(219, 71)
        Me.cmdRegKeyRegister.Name = "cmdRegKeyRegister"
        Me.cmdRegKeyRegister.Size = New System.Drawing.Size(75, 23)
        Me.cmdRegKeyRegister.TabIndex = 20
        Me.cmdRegKeyRegister.Text = "Register"
        Me.cmdRegKeyRegister.UseVisualStyleBackColor = True
        '
        'cmdRegKeyClear
        '
        Me.cmdRegKeyClear.Location = New System.Drawing.Point(300, 71)
        Me.cmdRegKeyClear.Name = "cmdRegKeyClear"
        Me.cmdRegKeyClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdRegKeyClear.TabIndex = 19
        Me.cmdRegKeyClear.Text = "Clear"
        Me.cmdRegKeyClear.UseVisualStyleBackColor = True
        '
        'cmdRegKeySet
        '
        Me.cmdRegKeySet.Location = New System.Drawing.Point(381, 71)
        Me.cmdRegKeySet.Name = "cmdRegKeySet"
        Me.cmdRegKeySet.Size = New System.Drawing.Size(75, 23)
        Me.cmdRegKeySet.TabIndex = 18
        Me.cmdRegKeySet.Text = "Set Key"
        Me.cmdRegKeySet.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(39, 48)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(28, 13)
        Me.Label137.TabIndex = 17
        Me.Label137.Text = "Key:"
        '
        'txtSystemKey
        '
        Me.txtSystemKey.Location = New System.Drawing.Point(73, 45)
        Me.txtSystemKey.Name = "txtSystemKey"
        Me.txtSystemKey.Size = New System.Drawing.Size(383, 20)
        Me.txtSystemKey.TabIndex = 16
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(9, 22)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(58, 13)
        Me.Label136.TabIndex = 15
        Me.Label136.Text = "System ID:"
        '
        'txtSystemID
        '
        Me.txtSystemID.Location = New System.Drawing.Point(73, 19)
        Me.txtSystemID.Name = "txtSystemID"
        Me.txtSystemID.ReadOnly = True
        Me.txtSystemID.Size = New System.Drawing.Size(383, 20)
        Me.txtSystemID.TabIndex = 14
        '
        'gbUpdates
        '
        Me.gbUpdates.Controls.Add(Me.cmdSettingsUpdatesGet)
        Me.gbUpdates.Controls.Add(Me.cmdSettingsUpdateCheck)
        Me.gbUpdates.Controls.Add(Me.txtUpdates)
        Me.gbUpdates.Location = New System.Drawing.Point(6, 19)
        Me.gbUpdates.Name = "gbUpdates"
        Me.gbUpdates.Size = New System.Drawing.Size(288, 337)
        Me.gbUpdates.TabIndex = 0
        Me.gbUpdates.TabStop = False
        Me.gbUpdates.Text = "Updates"
        '
        'cmdSettingsUpdatesGet
        '
        Me.cmdSettingsUpdatesGet.Location = New System.Drawing.Point(179, 308)
        Me.cmdSettingsUpdatesGet.Name = "cmdSettingsUpdatesGet"
        Me.cmdSettingsUpdatesGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdSettingsUpdatesGet.TabIndex = 2
        Me.cmdSettingsUpdatesGet.Text = "Get Updates"
        Me.cmdSettingsUpdatesGet.UseVisualStyleBackColor = True
        '
        'cmdSettingsUpdateCheck
        '
        Me.cmdSettingsUpdateCheck.Location = New System.Drawing.Point(70, 308)
        Me.cmdSettingsUpdateCheck.Name = "cmdSettingsUpdateCheck"
        Me.cmdSettingsUpdateCheck.Size = New System.Drawing.Size(103, 23)
        Me.cmdSettingsUpdateCheck.TabIndex = 1
        Me.cmdSettingsUpdateCheck.Text = "Check"
        Me.cmdSettingsUpdateCheck.UseVisualStyleBackColor = True
        '
        'txtUpdates
        '
        Me.txtUpdates.Location = New System.Drawing.Point(6, 19)
        Me.txtUpdates.Multiline = True
        Me.txtUpdates.Name = "txtUpdates"
        Me.txtUpdates.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtUpdates.Size = New System.Drawing.Size(272, 283)
        Me.txtUpdates.TabIndex = 0
        '
        'gbCreatConfigFiles
        '
        Me.gbCreatConfigFiles.Controls.Add(Me.cmdCreateConfigWeapons)
        Me.gbCreatConfigFiles.Controls.Add(Me.cmdCreateConfigPlayers)
        Me.gbCreatConfigFiles.Controls.Add(Me.cmdCreateConfigServer)
        Me.gbCreatConfigFiles.Location = New System.Drawing.Point(463, 98)
        Me.gbCreatConfigFiles.Name = "gbCreatConfigFiles"
        Me.gbCreatConfigFiles.Size = New System.Drawing.Size(157, 120)
        Me.gbCreatConfigFiles.TabIndex = 13
        Me.gbCreatConfigFiles.TabStop = False
        Me.gbCreatConfigFiles.Text = "Create Config Files"
        '
        'cmdCreateConfigWeapons
        '
        Me.cmdCreateConfigWeapons.Location = New System.Drawing.Point(28, 77)
        Me.cmdCreateConfigWeapons.Name = "cmdCreateConfigWeapons"
        Me.cmdCreateConfigWeapons.Size = New System.Drawing.Size(103, 23)
        Me.cmdCreateConfigWeapons.TabIndex = 5
        Me.cmdCreateConfigWeapons.Text = "Weapon"
        Me.cmdCreateConfigWeapons.UseVisualStyleBackColor = True
        '
        'cmdCreateConfigPlayers
        '
        Me.cmdCreateConfigPlayers.Location = New System.Drawing.Point(28, 48)
        Me.cmdCreateConfigPlayers.Name = "cmdCreateConfigPlayers"
        Me.cmdCreateConfigPlayers.Size = New System.Drawing.Size(103, 23)
        Me.cmdCreateConfigPlayers.TabIndex = 4
        Me.cmdCreateConfigPlayers.Text = "Player"
        Me.cmdCreateConfigPlayers.UseVisualStyleBackColor = True
        '
        'cmdCreateConfigServer
        '
        Me.cmdCreateConfigServer.Location = New System.Drawing.Point(28, 19)
        Me.cmdCreateConfigServer.Name = "cmdCreateConfigServer"
        Me.cmdCreateConfigServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdCreateConfigServer.TabIndex = 3
        Me.cmdCreateConfigServer.Text = "Server"
        Me.cmdCreateConfigServer.UseVisualStyleBackColor = True
        '
        'gbDatabase
        '
        Me.gbDatabase.Controls.Add(Me.cmdCompactDB)
        Me.gbDatabase.Location = New System.Drawing.Point(300, 161)
        Me.gbDatabase.Name = "gbDatabase"
        Me.gbDatabase.Size = New System.Drawing.Size(157, 57)
        Me.gbDatabase.TabIndex = 4
        Me.gbDatabase.TabStop = False
        Me.gbDatabase.Text = "Data File"
        '
        'cmdCompactDB
        '
        Me.cmdCompactDB.Location = New System.Drawing.Point(28, 19)
        Me.cmdCompactDB.Name = "cmdCompactDB"
        Me.cmdCompactDB.Size = New System.Drawing.Size(103, 23)
        Me.cmdCompactDB.TabIndex = 2
        Me.cmdCompactDB.Text = "Compact"
        Me.cmdCompactDB.UseVisualStyleBackColor = True
        '
        'gbAdminName
        '
        Me.gbAdminName.Controls.Add(Me.chkSettingsUseAdminNameAsPrefix)
        Me.gbAdminName.Controls.Add(Me.Label74)
        Me.gbAdminName.Controls.Add(Me.txtSettingsAdminName)
        Me.gbAdminName.Location = New System.Drawing.Point(300, 19)
        Me.gbAdminName.Name = "gbAdminName"
        Me.gbAdminName.Size = New System.Drawing.Size(223, 73)
        Me.gbAdminName.TabIndex = 12
        Me.gbAdminName.TabStop = False
        Me.gbAdminName.Text = "Admin Name"
        '
        'chkSettingsUseAdminNameAsPrefix
        '
        Me.chkSettingsUseAdminNameAsPrefix.AutoSize = True
        Me.chkSettingsUseAdminNameAsPrefix.Location = New System.Drawing.Point(9, 45)
        Me.chkSettingsUseAdminNameAsPrefix.Name = "chkSettingsUseAdminNameAsPrefix"
        Me.chkSettingsUseAdminNameAsPrefix.Size = New System.Drawing.Size(135, 17)
        Me.chkSettingsUseAdminNameAsPrefix.TabIndex = 2
        Me.chkSettingsUseAdminNameAsPrefix.Text = "Use As Message Prefix"
        Me.chkSettingsUseAdminNameAsPrefix.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 22)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(70, 13)
        Me.Label74.TabIndex = 1
        Me.Label74.Text = "Admin Name:"
        '
        'txtSettingsAdminName
        '
        Me.txtSettingsAdminName.Location = New System.Drawing.Point(82, 19)
        Me.txtSettingsAdminName.Name = "txtSettingsAdminName"
        Me.txtSettingsAdminName.Size = New System.Drawing.Size(132, 20)
        Me.txtSettingsAdminName.TabIndex = 0
        '
        'gbLanguage
        '
        Me.gbLanguage.Controls.Add(Me.cbLanguageSelect)
        Me.gbLanguage.Location = New System.Drawing.Point(300, 98)
        Me.gbLanguage.Name = "gbLanguage"
        Me.gbLanguage.Size = New System.Drawing.Size(157, 57)
        Me.gbLanguage.TabIndex = 6
        Me.gbLanguage.TabStop = False
        Me.gbLanguage.Text = "Language"
    End Sub
End Class
