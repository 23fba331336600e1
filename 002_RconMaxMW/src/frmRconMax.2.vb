Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'txtGameModeSabSpawnDelay
        '
        Me.txtGameModeSabSpawnDelay.Location = New System.Drawing.Point(130, 201)
        Me.txtGameModeSabSpawnDelay.MaxLength = 3
        Me.txtGameModeSabSpawnDelay.Name = "txtGameModeSabSpawnDelay"
        Me.txtGameModeSabSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabSpawnDelay.TabIndex = 103
        '
        'txtGameModeSabRoundSwitch
        '
        Me.txtGameModeSabRoundSwitch.Location = New System.Drawing.Point(131, 149)
        Me.txtGameModeSabRoundSwitch.MaxLength = 3
        Me.txtGameModeSabRoundSwitch.Name = "txtGameModeSabRoundSwitch"
        Me.txtGameModeSabRoundSwitch.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabRoundSwitch.TabIndex = 73
        '
        'txtGameModeSabHotPotato
        '
        Me.txtGameModeSabHotPotato.Location = New System.Drawing.Point(132, 71)
        Me.txtGameModeSabHotPotato.MaxLength = 3
        Me.txtGameModeSabHotPotato.Name = "txtGameModeSabHotPotato"
        Me.txtGameModeSabHotPotato.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabHotPotato.TabIndex = 81
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(48, 152)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 13)
        Me.Label36.TabIndex = 74
        Me.Label36.Text = "Round Switch:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(56, 48)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(70, 13)
        Me.Label39.TabIndex = 80
        Me.Label39.Text = "Defuse Time:"
        '
        'txtGameModeSabDefuseTime
        '
        Me.txtGameModeSabDefuseTime.Location = New System.Drawing.Point(132, 45)
        Me.txtGameModeSabDefuseTime.MaxLength = 3
        Me.txtGameModeSabDefuseTime.Name = "txtGameModeSabDefuseTime"
        Me.txtGameModeSabDefuseTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabDefuseTime.TabIndex = 79
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(65, 102)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(60, 13)
        Me.Label38.TabIndex = 78
        Me.Label38.Text = "Plant Time:"
        '
        'txtGameModeSabPlantTime
        '
        Me.txtGameModeSabPlantTime.Location = New System.Drawing.Point(131, 97)
        Me.txtGameModeSabPlantTime.MaxLength = 3
        Me.txtGameModeSabPlantTime.Name = "txtGameModeSabPlantTime"
        Me.txtGameModeSabPlantTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabPlantTime.TabIndex = 77
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(59, 22)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 13)
        Me.Label37.TabIndex = 76
        Me.Label37.Text = "Bomb Timer:"
        '
        'txtGameModeSabBombTimer
        '
        Me.txtGameModeSabBombTimer.Location = New System.Drawing.Point(131, 19)
        Me.txtGameModeSabBombTimer.MaxLength = 3
        Me.txtGameModeSabBombTimer.Name = "txtGameModeSabBombTimer"
        Me.txtGameModeSabBombTimer.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabBombTimer.TabIndex = 75
        '
        'tpPlayers
        '
        Me.tpPlayers.Controls.Add(Me.gbPlayers)
        Me.tpPlayers.Location = New System.Drawing.Point(4, 49)
        Me.tpPlayers.Name = "tpPlayers"
        Me.tpPlayers.Size = New System.Drawing.Size(768, 535)
        Me.tpPlayers.TabIndex = 2
        Me.tpPlayers.Text = "Players"
        Me.tpPlayers.UseVisualStyleBackColor = True
        '
        'gbPlayers
        '
        Me.gbPlayers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerUnBanPlayer)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerSave)
        Me.gbPlayers.Controls.Add(Me.chkPlayerFullDataRow)
        Me.gbPlayers.Controls.Add(Me.chkPlayersGUID)
        Me.gbPlayers.Controls.Add(Me.chkPlayerNameNoColour)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerKickAll)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerBan)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerTempBan)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerKick)
        Me.gbPlayers.Controls.Add(Me.cmdPlayerGetList)
        Me.gbPlayers.Controls.Add(Me.gpPlayerMessage)
        Me.gbPlayers.Controls.Add(Me.gbAutoPlayers)
        Me.gbPlayers.Controls.Add(Me.dgPlayers)
        Me.gbPlayers.Location = New System.Drawing.Point(0, 0)
        Me.gbPlayers.Name = "gbPlayers"
        Me.gbPlayers.Size = New System.Drawing.Size(762, 535)
        Me.gbPlayers.TabIndex = 1
        Me.gbPlayers.TabStop = False
        Me.gbPlayers.Text = "Players"
        '
        'cmdPlayerUnBanPlayer
        '
        Me.cmdPlayerUnBanPlayer.Location = New System.Drawing.Point(653, 262)
        Me.cmdPlayerUnBanPlayer.Name = "cmdPlayerUnBanPlayer"
        Me.cmdPlayerUnBanPlayer.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerUnBanPlayer.TabIndex = 15
        Me.cmdPlayerUnBanPlayer.Text = "UnBan Player"
        Me.cmdPlayerUnBanPlayer.UseVisualStyleBackColor = True
        '
        'cmdPlayerSave
        '
        Me.cmdPlayerSave.Location = New System.Drawing.Point(653, 164)
        Me.cmdPlayerSave.Name = "cmdPlayerSave"
        Me.cmdPlayerSave.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerSave.TabIndex = 14
        Me.cmdPlayerSave.Text = "Save"
        Me.cmdPlayerSave.UseVisualStyleBackColor = True
        '
        'chkPlayerFullDataRow
        '
        Me.chkPlayerFullDataRow.AutoSize = True
        Me.chkPlayerFullDataRow.Location = New System.Drawing.Point(655, 239)
        Me.chkPlayerFullDataRow.Name = "chkPlayerFullDataRow"
        Me.chkPlayerFullDataRow.Size = New System.Drawing.Size(68, 17)
        Me.chkPlayerFullDataRow.TabIndex = 10
        Me.chkPlayerFullDataRow.Text = "Full Data"
        Me.chkPlayerFullDataRow.UseVisualStyleBackColor = True
        '
        'chkPlayersGUID
        '
        Me.chkPlayersGUID.AutoSize = True
        Me.chkPlayersGUID.Location = New System.Drawing.Point(655, 216)
        Me.chkPlayersGUID.Name = "chkPlayersGUID"
        Me.chkPlayersGUID.Size = New System.Drawing.Size(53, 17)
        Me.chkPlayersGUID.TabIndex = 9
        Me.chkPlayersGUID.Text = "GUID"
        Me.chkPlayersGUID.UseVisualStyleBackColor = True
        '
        'chkPlayerNameNoColour
        '
        Me.chkPlayerNameNoColour.AutoSize = True
        Me.chkPlayerNameNoColour.Checked = True
        Me.chkPlayerNameNoColour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPlayerNameNoColour.Location = New System.Drawing.Point(655, 193)
        Me.chkPlayerNameNoColour.Name = "chkPlayerNameNoColour"
        Me.chkPlayerNameNoColour.Size = New System.Drawing.Size(73, 17)
        Me.chkPlayerNameNoColour.TabIndex = 8
        Me.chkPlayerNameNoColour.Text = "No Colour"
        Me.chkPlayerNameNoColour.UseVisualStyleBackColor = True
        '
        'cmdPlayerKickAll
        '
        Me.cmdPlayerKickAll.Location = New System.Drawing.Point(653, 77)
        Me.cmdPlayerKickAll.Name = "cmdPlayerKickAll"
        Me.cmdPlayerKickAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerKickAll.TabIndex = 7
        Me.cmdPlayerKickAll.Text = "Kick All"
        Me.cmdPlayerKickAll.UseVisualStyleBackColor = True
        '
        'cmdPlayerBan
        '
        Me.cmdPlayerBan.Location = New System.Drawing.Point(653, 135)
        Me.cmdPlayerBan.Name = "cmdPlayerBan"
        Me.cmdPlayerBan.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerBan.TabIndex = 6
        Me.cmdPlayerBan.Text = "Ban"
        Me.cmdPlayerBan.UseVisualStyleBackColor = True
        '
        'cmdPlayerTempBan
        '
        Me.cmdPlayerTempBan.Location = New System.Drawing.Point(653, 106)
        Me.cmdPlayerTempBan.Name = "cmdPlayerTempBan"
        Me.cmdPlayerTempBan.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerTempBan.TabIndex = 5
        Me.cmdPlayerTempBan.Text = "Temp Ban"
        Me.cmdPlayerTempBan.UseVisualStyleBackColor = True
        '
        'cmdPlayerKick
        '
        Me.cmdPlayerKick.Location = New System.Drawing.Point(653, 48)
        Me.cmdPlayerKick.Name = "cmdPlayerKick"
        Me.cmdPlayerKick.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerKick.TabIndex = 4
        Me.cmdPlayerKick.Text = "Kick"
        Me.cmdPlayerKick.UseVisualStyleBackColor = True
        '
        'cmdPlayerGetList
        '
        Me.cmdPlayerGetList.Location = New System.Drawing.Point(653, 19)
        Me.cmdPlayerGetList.Name = "cmdPlayerGetList"
        Me.cmdPlayerGetList.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerGetList.TabIndex = 3
        Me.cmdPlayerGetList.Text = "Get"
        Me.cmdPlayerGetList.UseVisualStyleBackColor = True
        '
        'gpPlayerMessage
        '
        Me.gpPlayerMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gpPlayerMessage.Controls.Add(Me.cmdPlayerMsg8)
        Me.gpPlayerMessage.Controls.Add(Me.cmdPlayerMsg7)
        Me.gpPlayerMessage.Controls.Add(Me.cmdPlayerMsg6)
        Me.gpPlayerMessage.Controls.Add(Me.cmdPlayerMsg5)
        Me.gpPlayerMessage.Controls.Add(Me.cmdPlayerMsg4)
        Me.gpPlayerMessage.Controls.Add(Me.cmdPlayerMsg3)
        Me.gpPlayerMessage.Controls.Add(Me.cmdPlayerMsg2)
        Me.gpPlayerMessage.Controls.Add(Me.cmdPlayerMsg1)
        Me.gpPlayerMessage.Controls.Add(Me.cmdSetPlayerMessages)
        Me.gpPlayerMessage.Controls.Add(Me.cmdPlayerSendMessage)
        Me.gpPlayerMessage.Controls.Add(Me.txtPlayerMessageText)
        Me.gpPlayerMessage.Location = New System.Drawing.Point(6, 420)
        Me.gpPlayerMessage.Name = "gpPlayerMessage"
        Me.gpPlayerMessage.Size = New System.Drawing.Size(562, 109)
        Me.gpPlayerMessage.TabIndex = 2
        Me.gpPlayerMessage.TabStop = False
        Me.gpPlayerMessage.Text = "Send Message To Player"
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
        Me.cmdSetPlayerMessages.Location = New System.Drawing.Point(455, 74)
        Me.cmdSetPlayerMessages.Name = "cmdSetPlayerMessages"
        Me.cmdSetPlayerMessages.Size = New System.Drawing.Size(101, 23)
        Me.cmdSetPlayerMessages.TabIndex = 2
        Me.cmdSetPlayerMessages.Text = "Set"
        Me.cmdSetPlayerMessages.UseVisualStyleBackColor = True
        '
        'cmdPlayerSendMessage
        '
        Me.cmdPlayerSendMessage.Location = New System.Drawing.Point(455, 45)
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
        Me.txtPlayerMessageText.Size = New System.Drawing.Size(550, 20)
        Me.txtPlayerMessageText.TabIndex = 0
        '
        'gbAutoPlayers
        '
        Me.gbAutoPlayers.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbAutoPlayers.Controls.Add(Me.nudPlayerHighPing)
        Me.gbAutoPlayers.Controls.Add(Me.nudplayerAutoKickHighPingTrys)
        Me.gbAutoPlayers.Controls.Add(Me.chkPlayerAutoKickHighPing)
        Me.gbAutoPlayers.Controls.Add(Me.nudPlayerAutoKick999Trys)
        Me.gbAutoPlayers.Controls.Add(Me.chkPlayerAutoKick999)
        Me.gbAutoPlayers.Controls.Add(Me.chkAutoUpdatePlayerList)
        Me.gbAutoPlayers.Controls.Add(Me.nudAutoUpdatePlayerListFreq)
        Me.gbAutoPlayers.Location = New System.Drawing.Point(574, 429)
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
        Me.dgPlayers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPlayers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgPlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPlayers.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgPlayers.Location = New System.Drawing.Point(6, 19)
        Me.dgPlayers.Name = "dgPlayers"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPlayers.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgPlayers.Size = New System.Drawing.Size(641, 395)
        Me.dgPlayers.TabIndex = 0
        '
        'tpMessages
        '
        Me.tpMessages.Controls.Add(Me.gbMessagesAuto)
        Me.tpMessages.Location = New System.Drawing.Point(4, 49)
        Me.tpMessages.Name = "tpMessages"
        Me.tpMessages.Size = New System.Drawing.Size(768, 535)
        Me.tpMessages.TabIndex = 9
        Me.tpMessages.Text = "Messages"
        Me.tpMessages.UseVisualStyleBackColor = True
        '
        'gbMessagesAuto
        '
        Me.gbMessagesAuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMessagesAuto.Controls.Add(Me.gbMessagesControls)
        Me.gbMessagesAuto.Controls.Add(Me.lstMessagesMessage)
        Me.gbMessagesAuto.Controls.Add(Me.lstMessagesGroups)
        Me.gbMessagesAuto.Location = New System.Drawing.Point(3, 3)
        Me.gbMessagesAuto.Name = "gbMessagesAuto"
        Me.gbMessagesAuto.Size = New System.Drawing.Size(762, 532)
        Me.gbMessagesAuto.TabIndex = 5
        Me.gbMessagesAuto.TabStop = False
        Me.gbMessagesAuto.Text = "Auto Messages"
        '
        'gbMessagesControls
        '
        Me.gbMessagesControls.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMessagesControls.Controls.Add(Me.txtMessagesGroupNew)
        Me.gbMessagesControls.Controls.Add(Me.chkMessagesAutoSend)
        Me.gbMessagesControls.Controls.Add(Me.txtMessagesNewEdit)
        Me.gbMessagesControls.Controls.Add(Me.lblMessageSendFreq)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessageGroupAdd)
        Me.gbMessagesControls.Controls.Add(Me.txtMessageAutoFrequency)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessageNewEdit)
        Me.gbMessagesControls.Controls.Add(Me.tbAutoMessage)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessagesAutoMessageRed)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessagesAutoMessageBlack)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessagesAutoMessageYellow)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessageGroupDelete)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessagesAutoMessageGreen)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessageDelete)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessagesAutoMessageBlue)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessageSave)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessagesAutoMessagePink)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessageMoveDown)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessagesAutoMessageCyan)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessageMoveUP)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessagesAutoMessageGrey)
        Me.gbMessagesControls.Controls.Add(Me.lblMessagesNewEdit)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessagesAutoMessageWhite)
        Me.gbMessagesControls.Controls.Add(Me.lblMessagesNewGroup)
        Me.gbMessagesControls.Controls.Add(Me.cmdMessagesAutoMessageOdd)
        Me.gbMessagesControls.Location = New System.Drawing.Point(6, 347)
        Me.gbMessagesControls.Name = "gbMessagesControls"
        Me.gbMessagesControls.Size = New System.Drawing.Size(744, 179)
        Me.gbMessagesControls.TabIndex = 49
        Me.gbMessagesControls.TabStop = False
        '
        'txtMessagesGroupNew
        '
        Me.txtMessagesGroupNew.Location = New System.Drawing.Point(6, 48)
        Me.txtMessagesGroupNew.Name = "txtMessagesGroupNew"
        Me.txtMessagesGroupNew.Size = New System.Drawing.Size(150, 20)
        Me.txtMessagesGroupNew.TabIndex = 4
        '
        'chkMessagesAutoSend
        '
        Me.chkMessagesAutoSend.Location = New System.Drawing.Point(628, 132)
        Me.chkMessagesAutoSend.Name = "chkMessagesAutoSend"
        Me.chkMessagesAutoSend.Size = New System.Drawing.Size(103, 37)
        Me.chkMessagesAutoSend.TabIndex = 48
        Me.chkMessagesAutoSend.Text = "Auto Send"
        Me.chkMessagesAutoSend.UseVisualStyleBackColor = True
        '
        'txtMessagesNewEdit
        '
        Me.txtMessagesNewEdit.Location = New System.Drawing.Point(162, 48)
        Me.txtMessagesNewEdit.MaxLength = 128
        Me.txtMessagesNewEdit.Multiline = True
        Me.txtMessagesNewEdit.Name = "txtMessagesNewEdit"
        Me.txtMessagesNewEdit.Size = New System.Drawing.Size(576, 49)
        Me.txtMessagesNewEdit.TabIndex = 3
        '
        'lblMessageSendFreq
        '
        Me.lblMessageSendFreq.Location = New System.Drawing.Point(372, 140)
        Me.lblMessageSendFreq.Name = "lblMessageSendFreq"
        Me.lblMessageSendFreq.Size = New System.Drawing.Size(103, 33)
        Me.lblMessageSendFreq.TabIndex = 47
        Me.lblMessageSendFreq.Text = "Send Freq:"
        Me.lblMessageSendFreq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdMessageGroupAdd
        '
        Me.cmdMessageGroupAdd.Location = New System.Drawing.Point(32, 74)
        Me.cmdMessageGroupAdd.Name = "cmdMessageGroupAdd"
        Me.cmdMessageGroupAdd.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageGroupAdd.TabIndex = 5
        Me.cmdMessageGroupAdd.Text = "Add"
        Me.cmdMessageGroupAdd.UseVisualStyleBackColor = True
        '
        'txtMessageAutoFrequency
        '
        Me.txtMessageAutoFrequency.Enabled = False
        Me.txtMessageAutoFrequency.Location = New System.Drawing.Point(590, 140)
        Me.txtMessageAutoFrequency.Name = "txtMessageAutoFrequency"
        Me.txtMessageAutoFrequency.Size = New System.Drawing.Size(32, 20)
        Me.txtMessageAutoFrequency.TabIndex = 46
        Me.txtMessageAutoFrequency.Text = "60"
        Me.txtMessageAutoFrequency.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdMessageNewEdit
        '
        Me.cmdMessageNewEdit.Location = New System.Drawing.Point(635, 103)
        Me.cmdMessageNewEdit.Name = "cmdMessageNewEdit"
        Me.cmdMessageNewEdit.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageNewEdit.TabIndex = 6
        Me.cmdMessageNewEdit.Text = "Add"
        Me.cmdMessageNewEdit.UseVisualStyleBackColor = True
        '
        'tbAutoMessage
        '
        Me.tbAutoMessage.LargeChange = 1
        Me.tbAutoMessage.Location = New System.Drawing.Point(481, 133)
        Me.tbAutoMessage.Maximum = 300
        Me.tbAutoMessage.Minimum = 10
        Me.tbAutoMessage.Name = "tbAutoMessage"
        Me.tbAutoMessage.Size = New System.Drawing.Size(103, 42)
        Me.tbAutoMessage.TabIndex = 45
        Me.tbAutoMessage.TickFrequency = 10
        Me.tbAutoMessage.Value = 60
        '
        'cmdMessagesAutoMessageRed
        '
        Me.cmdMessagesAutoMessageRed.BackColor = System.Drawing.Color.Red
        Me.cmdMessagesAutoMessageRed.Location = New System.Drawing.Point(200, 103)
        Me.cmdMessagesAutoMessageRed.Name = "cmdMessagesAutoMessageRed"
        Me.cmdMessagesAutoMessageRed.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageRed.TabIndex = 12
        Me.cmdMessagesAutoMessageRed.Text = "^1"
        Me.cmdMessagesAutoMessageRed.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageBlack
        '
        Me.cmdMessagesAutoMessageBlack.BackColor = System.Drawing.Color.Black
        Me.cmdMessagesAutoMessageBlack.ForeColor = System.Drawing.Color.White
        Me.cmdMessagesAutoMessageBlack.Location = New System.Drawing.Point(162, 103)
        Me.cmdMessagesAutoMessageBlack.Name = "cmdMessagesAutoMessageBlack"
        Me.cmdMessagesAutoMessageBlack.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageBlack.TabIndex = 13
        Me.cmdMessagesAutoMessageBlack.Text = "^0"
        Me.cmdMessagesAutoMessageBlack.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageYellow
        '
        Me.cmdMessagesAutoMessageYellow.BackColor = System.Drawing.Color.Yellow
        Me.cmdMessagesAutoMessageYellow.Location = New System.Drawing.Point(276, 103)
        Me.cmdMessagesAutoMessageYellow.Name = "cmdMessagesAutoMessageYellow"
        Me.cmdMessagesAutoMessageYellow.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageYellow.TabIndex = 14
        Me.cmdMessagesAutoMessageYellow.Text = "^3"
        Me.cmdMessagesAutoMessageYellow.UseVisualStyleBackColor = False
        '
        'cmdMessageGroupDelete
        '
        Me.cmdMessageGroupDelete.Location = New System.Drawing.Point(32, 103)
        Me.cmdMessageGroupDelete.Name = "cmdMessageGroupDelete"
        Me.cmdMessageGroupDelete.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageGroupDelete.TabIndex = 42
        Me.cmdMessageGroupDelete.Text = "Delete Grp"
        Me.cmdMessageGroupDelete.UseVisualStyleBackColor = True
        '
        'cmdMessagesAutoMessageGreen
        '
        Me.cmdMessagesAutoMessageGreen.BackColor = System.Drawing.Color.Lime
        Me.cmdMessagesAutoMessageGreen.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesAutoMessageGreen.Location = New System.Drawing.Point(238, 103)
        Me.cmdMessagesAutoMessageGreen.Name = "cmdMessagesAutoMessageGreen"
        Me.cmdMessagesAutoMessageGreen.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageGreen.TabIndex = 15
        Me.cmdMessagesAutoMessageGreen.Text = "^2"
        Me.cmdMessagesAutoMessageGreen.UseVisualStyleBackColor = False
        '
        'cmdMessageDelete
        '
        Me.cmdMessageDelete.Location = New System.Drawing.Point(635, 19)
        Me.cmdMessageDelete.Name = "cmdMessageDelete"
        Me.cmdMessageDelete.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageDelete.TabIndex = 41
        Me.cmdMessageDelete.Text = "Delete Msg"
        Me.cmdMessageDelete.UseVisualStyleBackColor = True
        '
        'cmdMessagesAutoMessageBlue
        '
        Me.cmdMessagesAutoMessageBlue.BackColor = System.Drawing.Color.Blue
        Me.cmdMessagesAutoMessageBlue.Location = New System.Drawing.Point(314, 103)
        Me.cmdMessagesAutoMessageBlue.Name = "cmdMessagesAutoMessageBlue"
        Me.cmdMessagesAutoMessageBlue.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageBlue.TabIndex = 16
        Me.cmdMessagesAutoMessageBlue.Text = "^4"
        Me.cmdMessagesAutoMessageBlue.UseVisualStyleBackColor = False
        '
        'cmdMessageSave
        '
        Me.cmdMessageSave.Enabled = False
        Me.cmdMessageSave.Location = New System.Drawing.Point(526, 19)
        Me.cmdMessageSave.Name = "cmdMessageSave"
        Me.cmdMessageSave.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageSave.TabIndex = 40
        Me.cmdMessageSave.Text = "Save"
        Me.cmdMessageSave.UseVisualStyleBackColor = True
        '
        'cmdMessagesAutoMessagePink
        '
        Me.cmdMessagesAutoMessagePink.BackColor = System.Drawing.Color.Fuchsia
        Me.cmdMessagesAutoMessagePink.Location = New System.Drawing.Point(390, 103)
        Me.cmdMessagesAutoMessagePink.Name = "cmdMessagesAutoMessagePink"
        Me.cmdMessagesAutoMessagePink.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessagePink.TabIndex = 17
        Me.cmdMessagesAutoMessagePink.Text = "^6"
        Me.cmdMessagesAutoMessagePink.UseVisualStyleBackColor = False
        '
        'cmdMessageMoveDown
        '
        Me.cmdMessageMoveDown.Location = New System.Drawing.Point(417, 19)
        Me.cmdMessageMoveDown.Name = "cmdMessageMoveDown"
        Me.cmdMessageMoveDown.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageMoveDown.TabIndex = 39
        Me.cmdMessageMoveDown.Text = "Move Down"
        Me.cmdMessageMoveDown.UseVisualStyleBackColor = True
        '
        'cmdMessagesAutoMessageCyan
        '
        Me.cmdMessagesAutoMessageCyan.BackColor = System.Drawing.Color.Cyan
        Me.cmdMessagesAutoMessageCyan.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesAutoMessageCyan.Location = New System.Drawing.Point(352, 104)
        Me.cmdMessagesAutoMessageCyan.Name = "cmdMessagesAutoMessageCyan"
        Me.cmdMessagesAutoMessageCyan.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageCyan.TabIndex = 18
        Me.cmdMessagesAutoMessageCyan.Text = "^5"
        Me.cmdMessagesAutoMessageCyan.UseVisualStyleBackColor = False
        '
        'cmdMessageMoveUP
        '
        Me.cmdMessageMoveUP.Location = New System.Drawing.Point(308, 19)
        Me.cmdMessageMoveUP.Name = "cmdMessageMoveUP"
        Me.cmdMessageMoveUP.Size = New System.Drawing.Size(103, 23)
        Me.cmdMessageMoveUP.TabIndex = 38
        Me.cmdMessageMoveUP.Text = "Move Up"
        Me.cmdMessageMoveUP.UseVisualStyleBackColor = True
        '
        'cmdMessagesAutoMessageGrey
        '
        Me.cmdMessagesAutoMessageGrey.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMessagesAutoMessageGrey.Location = New System.Drawing.Point(466, 103)
        Me.cmdMessagesAutoMessageGrey.Name = "cmdMessagesAutoMessageGrey"
        Me.cmdMessagesAutoMessageGrey.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageGrey.TabIndex = 19
        Me.cmdMessagesAutoMessageGrey.Text = "^8"
        Me.cmdMessagesAutoMessageGrey.UseVisualStyleBackColor = False
        '
        'lblMessagesNewEdit
        '
        Me.lblMessagesNewEdit.AutoSize = True
        Me.lblMessagesNewEdit.Location = New System.Drawing.Point(162, 32)
        Me.lblMessagesNewEdit.Name = "lblMessagesNewEdit"
        Me.lblMessagesNewEdit.Size = New System.Drawing.Size(107, 13)
        Me.lblMessagesNewEdit.TabIndex = 37
        Me.lblMessagesNewEdit.Text = "New / Edit Message:"
        '
        'cmdMessagesAutoMessageWhite
        '
        Me.cmdMessagesAutoMessageWhite.BackColor = System.Drawing.Color.White
        Me.cmdMessagesAutoMessageWhite.ForeColor = System.Drawing.Color.Black
        Me.cmdMessagesAutoMessageWhite.Location = New System.Drawing.Point(428, 104)
        Me.cmdMessagesAutoMessageWhite.Name = "cmdMessagesAutoMessageWhite"
        Me.cmdMessagesAutoMessageWhite.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageWhite.TabIndex = 20
        Me.cmdMessagesAutoMessageWhite.Text = "^7"
        Me.cmdMessagesAutoMessageWhite.UseVisualStyleBackColor = False
        '
        'lblMessagesNewGroup
        '
        Me.lblMessagesNewGroup.AutoSize = True
        Me.lblMessagesNewGroup.Location = New System.Drawing.Point(6, 32)
        Me.lblMessagesNewGroup.Name = "lblMessagesNewGroup"
        Me.lblMessagesNewGroup.Size = New System.Drawing.Size(64, 13)
        Me.lblMessagesNewGroup.TabIndex = 36
        Me.lblMessagesNewGroup.Text = "New Group:"
        '
        'cmdMessagesAutoMessageOdd
        '
        Me.cmdMessagesAutoMessageOdd.BackColor = System.Drawing.Color.RosyBrown
        Me.cmdMessagesAutoMessageOdd.Location = New System.Drawing.Point(504, 103)
        Me.cmdMessagesAutoMessageOdd.Name = "cmdMessagesAutoMessageOdd"
        Me.cmdMessagesAutoMessageOdd.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageOdd.TabIndex = 21
        Me.cmdMessagesAutoMessageOdd.Text = "^9"
        Me.cmdMessagesAutoMessageOdd.UseVisualStyleBackColor = False
        '
        'lstMessagesMessage
        '
        Me.lstMessagesMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstMessagesMessage.FormattingEnabled = True
        Me.lstMessagesMessage.Location = New System.Drawing.Point(168, 19)
        Me.lstMessagesMessage.Name = "lstMessagesMessage"
        Me.lstMessagesMessage.Size = New System.Drawing.Size(582, 329)
        Me.lstMessagesMessage.TabIndex = 44
        '
        'lstMessagesGroups
        '
        Me.lstMessagesGroups.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstMessagesGroups.FormattingEnabled = True
        Me.lstMessagesGroups.Location = New System.Drawing.Point(6, 19)
        Me.lstMessagesGroups.Name = "lstMessagesGroups"
        Me.lstMessagesGroups.Size = New System.Drawing.Size(156, 329)
        Me.lstMessagesGroups.TabIndex = 43
        '
        'tpClassPerk
        '
        Me.tpClassPerk.Controls.Add(Me.gbClassesPerks)
        Me.tpClassPerk.Location = New System.Drawing.Point(4, 49)
        Me.tpClassPerk.Name = "tpClassPerk"
        Me.tpClassPerk.Size = New System.Drawing.Size(768, 535)
        Me.tpClassPerk.TabIndex = 11
        Me.tpClassPerk.Text = "Classes / Perks"
        Me.tpClassPerk.UseVisualStyleBackColor = True
        '
        'gbClassesPerks
        '
        Me.gbClassesPerks.Controls.Add(Me.gbClassLimits)
        Me.gbClassesPerks.Controls.Add(Me.cmdClassPerksSend)
        Me.gbClassesPerks.Controls.Add(Me.gbClassDropWeapons)
        Me.gbClassesPerks.Controls.Add(Me.cmdClassPerksGetAll)
        Me.gbClassesPerks.Controls.Add(Me.gbPerks1)
        Me.gbClassesPerks.Controls.Add(Me.lblModWareFare2)
        Me.gbClassesPerks.Controls.Add(Me.gbPerks2)
        Me.gbClassesPerks.Controls.Add(Me.gbPerks3)
        Me.gbClassesPerks.Location = New System.Drawing.Point(0, 0)
        Me.gbClassesPerks.Name = "gbClassesPerks"
        Me.gbClassesPerks.Size = New System.Drawing.Size(523, 449)
        Me.gbClassesPerks.TabIndex = 83
        Me.gbClassesPerks.TabStop = False
        Me.gbClassesPerks.Text = "Classes / Perks"
        '
        'gbClassLimits
        '
        Me.gbClassLimits.Controls.Add(Me.cmdClassLimitsGet)
        Me.gbClassLimits.Controls.Add(Me.Label55)
        Me.gbClassLimits.Controls.Add(Me.txtClassLimitSniper)
        Me.gbClassLimits.Controls.Add(Me.Label48)
        Me.gbClassLimits.Controls.Add(Me.txtClassLimitDemolitions)
        Me.gbClassLimits.Controls.Add(Me.Label42)
        Me.gbClassLimits.Controls.Add(Me.txtClassLimitHeavyGunner)
        Me.gbClassLimits.Controls.Add(Me.Label41)
        Me.gbClassLimits.Controls.Add(Me.txtClassLimitSpecOps)
        Me.gbClassLimits.Controls.Add(Me.Label7)
        Me.gbClassLimits.Controls.Add(Me.txtClassLimitAssault)
        Me.gbClassLimits.Location = New System.Drawing.Point(6, 19)
        Me.gbClassLimits.Name = "gbClassLimits"
        Me.gbClassLimits.Size = New System.Drawing.Size(134, 183)
        Me.gbClassLimits.TabIndex = 76
        Me.gbClassLimits.TabStop = False
        Me.gbClassLimits.Text = "Class Limits"
        '
        'cmdClassLimitsGet
        '
        Me.cmdClassLimitsGet.Location = New System.Drawing.Point(6, 154)
        Me.cmdClassLimitsGet.Name = "cmdClassLimitsGet"
        Me.cmdClassLimitsGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdClassLimitsGet.TabIndex = 20
        Me.cmdClassLimitsGet.Text = "Get"
        Me.cmdClassLimitsGet.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(48, 126)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 13)
        Me.Label55.TabIndex = 9
        Me.Label55.Text = "Sniper:"
        '
        'txtClassLimitSniper
        '
        Me.txtClassLimitSniper.Location = New System.Drawing.Point(94, 123)
        Me.txtClassLimitSniper.MaxLength = 2
        Me.txtClassLimitSniper.Name = "txtClassLimitSniper"
        Me.txtClassLimitSniper.Size = New System.Drawing.Size(27, 20)
        Me.txtClassLimitSniper.TabIndex = 8
        Me.txtClassLimitSniper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(24, 100)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(64, 13)
        Me.Label48.TabIndex = 7
        Me.Label48.Text = "Demolitions:"
        '
        'txtClassLimitDemolitions
        '
        Me.txtClassLimitDemolitions.Location = New System.Drawing.Point(94, 97)
        Me.txtClassLimitDemolitions.MaxLength = 2
        Me.txtClassLimitDemolitions.Name = "txtClassLimitDemolitions"
        Me.txtClassLimitDemolitions.Size = New System.Drawing.Size(27, 20)
        Me.txtClassLimitDemolitions.TabIndex = 6
        Me.txtClassLimitDemolitions.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(9, 74)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(79, 13)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Heavy Gunner:"
        '
        'txtClassLimitHeavyGunner
        '
        Me.txtClassLimitHeavyGunner.Location = New System.Drawing.Point(94, 71)
        Me.txtClassLimitHeavyGunner.MaxLength = 2
        Me.txtClassLimitHeavyGunner.Name = "txtClassLimitHeavyGunner"
        Me.txtClassLimitHeavyGunner.Size = New System.Drawing.Size(27, 20)
        Me.txtClassLimitHeavyGunner.TabIndex = 4
        Me.txtClassLimitHeavyGunner.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(31, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 13)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Spec Ops:"
        '
        'txtClassLimitSpecOps
        '
        Me.txtClassLimitSpecOps.Location = New System.Drawing.Point(94, 45)
        Me.txtClassLimitSpecOps.MaxLength = 2
        Me.txtClassLimitSpecOps.Name = "txtClassLimitSpecOps"
        Me.txtClassLimitSpecOps.Size = New System.Drawing.Size(27, 20)
        Me.txtClassLimitSpecOps.TabIndex = 2
        Me.txtClassLimitSpecOps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(44, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Assault:"
        '
        'txtClassLimitAssault
        '
        Me.txtClassLimitAssault.Location = New System.Drawing.Point(94, 19)
        Me.txtClassLimitAssault.MaxLength = 2
        Me.txtClassLimitAssault.Name = "txtClassLimitAssault"
        Me.txtClassLimitAssault.Size = New System.Drawing.Size(27, 20)
        Me.txtClassLimitAssault.TabIndex = 0
        Me.txtClassLimitAssault.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdClassPerksSend
        '
        Me.cmdClassPerksSend.Location = New System.Drawing.Point(411, 19)
        Me.cmdClassPerksSend.Name = "cmdClassPerksSend"
        Me.cmdClassPerksSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdClassPerksSend.TabIndex = 82
        Me.cmdClassPerksSend.Text = "Send"
        Me.cmdClassPerksSend.UseVisualStyleBackColor = True
        '
        'gbClassDropWeapons
        '
        Me.gbClassDropWeapons.Controls.Add(Me.cmdClassDropWeaponsGet)
        Me.gbClassDropWeapons.Controls.Add(Me.chkClassDropWeaponSniper)
        Me.gbClassDropWeapons.Controls.Add(Me.chkClassDropWeaponDemolitions)
        Me.gbClassDropWeapons.Controls.Add(Me.chkClassDropWeaponHeavyGunner)
        Me.gbClassDropWeapons.Controls.Add(Me.chkClassDropWeaponSpecOps)
        Me.gbClassDropWeapons.Controls.Add(Me.chkClassDropWeaponAssault)
        Me.gbClassDropWeapons.Location = New System.Drawing.Point(146, 19)
        Me.gbClassDropWeapons.Name = "gbClassDropWeapons"
        Me.gbClassDropWeapons.Size = New System.Drawing.Size(150, 183)
        Me.gbClassDropWeapons.TabIndex = 10
        Me.gbClassDropWeapons.TabStop = False
        Me.gbClassDropWeapons.Text = "Class Drop Weapons"
        '
        'cmdClassDropWeaponsGet
        '
        Me.cmdClassDropWeaponsGet.Location = New System.Drawing.Point(6, 154)
        Me.cmdClassDropWeaponsGet.Name = "cmdClassDropWeaponsGet"
        Me.cmdClassDropWeaponsGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdClassDropWeaponsGet.TabIndex = 20
        Me.cmdClassDropWeaponsGet.Text = "Get"
        Me.cmdClassDropWeaponsGet.UseVisualStyleBackColor = True
        '
        'chkClassDropWeaponSniper
        '
        Me.chkClassDropWeaponSniper.AutoSize = True
        Me.chkClassDropWeaponSniper.Location = New System.Drawing.Point(6, 111)
        Me.chkClassDropWeaponSniper.Name = "chkClassDropWeaponSniper"
        Me.chkClassDropWeaponSniper.Size = New System.Drawing.Size(56, 17)
        Me.chkClassDropWeaponSniper.TabIndex = 14
        Me.chkClassDropWeaponSniper.Text = "Sniper"
        Me.chkClassDropWeaponSniper.UseVisualStyleBackColor = True
        '
        'chkClassDropWeaponDemolitions
        '
        Me.chkClassDropWeaponDemolitions.AutoSize = True
        Me.chkClassDropWeaponDemolitions.Location = New System.Drawing.Point(6, 88)
        Me.chkClassDropWeaponDemolitions.Name = "chkClassDropWeaponDemolitions"
        Me.chkClassDropWeaponDemolitions.Size = New System.Drawing.Size(80, 17)
        Me.chkClassDropWeaponDemolitions.TabIndex = 13
        Me.chkClassDropWeaponDemolitions.Text = "Demolitions"
        Me.chkClassDropWeaponDemolitions.UseVisualStyleBackColor = True
        '
        'chkClassDropWeaponHeavyGunner
        '
        Me.chkClassDropWeaponHeavyGunner.AutoSize = True
        Me.chkClassDropWeaponHeavyGunner.Location = New System.Drawing.Point(6, 65)
        Me.chkClassDropWeaponHeavyGunner.Name = "chkClassDropWeaponHeavyGunner"
        Me.chkClassDropWeaponHeavyGunner.Size = New System.Drawing.Size(95, 17)
        Me.chkClassDropWeaponHeavyGunner.TabIndex = 12
        Me.chkClassDropWeaponHeavyGunner.Text = "Heavy Gunner"
        Me.chkClassDropWeaponHeavyGunner.UseVisualStyleBackColor = True
        '
        'chkClassDropWeaponSpecOps
        '
        Me.chkClassDropWeaponSpecOps.AutoSize = True
    End Sub

#End Region

End Class
