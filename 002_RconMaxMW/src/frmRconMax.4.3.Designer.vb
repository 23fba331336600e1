Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsSKORPION)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsMP5)
        Me.gbWeaponsSMG.Location = New System.Drawing.Point(130, 3)
        Me.gbWeaponsSMG.Name = "gbWeaponsSMG"
        Me.gbWeaponsSMG.Size = New System.Drawing.Size(121, 165)
        Me.gbWeaponsSMG.TabIndex = 0
        Me.gbWeaponsSMG.TabStop = False
        Me.gbWeaponsSMG.Text = "SMG"
        '
        'cmdWeaponsGetSMG
        '
        Me.cmdWeaponsGetSMG.Location = New System.Drawing.Point(40, 134)
        Me.cmdWeaponsGetSMG.Name = "cmdWeaponsGetSMG"
        Me.cmdWeaponsGetSMG.Size = New System.Drawing.Size(75, 23)
        Me.cmdWeaponsGetSMG.TabIndex = 5
        Me.cmdWeaponsGetSMG.Text = "Get"
        Me.cmdWeaponsGetSMG.UseVisualStyleBackColor = True
        '
        'chkWeaponsP90
        '
        Me.chkWeaponsP90.AutoSize = True
        Me.chkWeaponsP90.Location = New System.Drawing.Point(6, 111)
        Me.chkWeaponsP90.Name = "chkWeaponsP90"
        Me.chkWeaponsP90.Size = New System.Drawing.Size(45, 17)
        Me.chkWeaponsP90.TabIndex = 4
        Me.chkWeaponsP90.Text = "P90"
        Me.chkWeaponsP90.UseVisualStyleBackColor = True
        '
        'chkWeaponsAK47U
        '
        Me.chkWeaponsAK47U.AutoSize = True
        Me.chkWeaponsAK47U.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsAK47U.Name = "chkWeaponsAK47U"
        Me.chkWeaponsAK47U.Size = New System.Drawing.Size(60, 17)
        Me.chkWeaponsAK47U.TabIndex = 3
        Me.chkWeaponsAK47U.Text = "AK47U"
        Me.chkWeaponsAK47U.UseVisualStyleBackColor = True
        '
        'chkWeaponsUZI
        '
        Me.chkWeaponsUZI.AutoSize = True
        Me.chkWeaponsUZI.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsUZI.Name = "chkWeaponsUZI"
        Me.chkWeaponsUZI.Size = New System.Drawing.Size(41, 17)
        Me.chkWeaponsUZI.TabIndex = 2
        Me.chkWeaponsUZI.Text = "Uzi"
        Me.chkWeaponsUZI.UseVisualStyleBackColor = True
        '
        'chkWeaponsSKORPION
        '
        Me.chkWeaponsSKORPION.AutoSize = True
        Me.chkWeaponsSKORPION.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsSKORPION.Name = "chkWeaponsSKORPION"
        Me.chkWeaponsSKORPION.Size = New System.Drawing.Size(68, 17)
        Me.chkWeaponsSKORPION.TabIndex = 1
        Me.chkWeaponsSKORPION.Text = "Skorpion"
        Me.chkWeaponsSKORPION.UseVisualStyleBackColor = True
        '
        'chkWeaponsMP5
        '
        Me.chkWeaponsMP5.AutoSize = True
        Me.chkWeaponsMP5.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsMP5.Name = "chkWeaponsMP5"
        Me.chkWeaponsMP5.Size = New System.Drawing.Size(48, 17)
        Me.chkWeaponsMP5.TabIndex = 0
        Me.chkWeaponsMP5.Text = "MP5"
        Me.chkWeaponsMP5.UseVisualStyleBackColor = True
        '
        'tpPlayers
        '
        Me.tpPlayers.Controls.Add(Me.gbPlayers)
        Me.tpPlayers.Location = New System.Drawing.Point(4, 22)
        Me.tpPlayers.Name = "tpPlayers"
        Me.tpPlayers.Size = New System.Drawing.Size(684, 452)
        Me.tpPlayers.TabIndex = 2
        Me.tpPlayers.Text = "Players"
        Me.tpPlayers.UseVisualStyleBackColor = True
        '
        'gbPlayers
        '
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
        Me.gbPlayers.Location = New System.Drawing.Point(3, 3)
        Me.gbPlayers.Name = "gbPlayers"
        Me.gbPlayers.Size = New System.Drawing.Size(678, 440)
        Me.gbPlayers.TabIndex = 1
        Me.gbPlayers.TabStop = False
        Me.gbPlayers.Text = "Players"
        '
        'cmdPlayerUnBanPlayer
        '
        Me.cmdPlayerUnBanPlayer.Location = New System.Drawing.Point(512, 217)
        Me.cmdPlayerUnBanPlayer.Name = "cmdPlayerUnBanPlayer"
        Me.cmdPlayerUnBanPlayer.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerUnBanPlayer.TabIndex = 15
        Me.cmdPlayerUnBanPlayer.Text = "Ban"
        Me.cmdPlayerUnBanPlayer.UseVisualStyleBackColor = True
        '
        'cmdPlayerSave
        '
        Me.cmdPlayerSave.Location = New System.Drawing.Point(512, 106)
        Me.cmdPlayerSave.Name = "cmdPlayerSave"
        Me.cmdPlayerSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerSave.TabIndex = 14
        Me.cmdPlayerSave.Text = "Save"
        Me.cmdPlayerSave.UseVisualStyleBackColor = True
        '
        'chkPlayerFullDataRow
        '
        Me.chkPlayerFullDataRow.AutoSize = True
        Me.chkPlayerFullDataRow.Location = New System.Drawing.Point(512, 181)
        Me.chkPlayerFullDataRow.Name = "chkPlayerFullDataRow"
        Me.chkPlayerFullDataRow.Size = New System.Drawing.Size(68, 17)
        Me.chkPlayerFullDataRow.TabIndex = 10
        Me.chkPlayerFullDataRow.Text = "Full Data"
        Me.chkPlayerFullDataRow.UseVisualStyleBackColor = True
        '
        'chkPlayersGUID
        '
        Me.chkPlayersGUID.AutoSize = True
        Me.chkPlayersGUID.Location = New System.Drawing.Point(512, 158)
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
        Me.chkPlayerNameNoColour.Location = New System.Drawing.Point(512, 135)
        Me.chkPlayerNameNoColour.Name = "chkPlayerNameNoColour"
        Me.chkPlayerNameNoColour.Size = New System.Drawing.Size(73, 17)
        Me.chkPlayerNameNoColour.TabIndex = 8
        Me.chkPlayerNameNoColour.Text = "No Colour"
        Me.chkPlayerNameNoColour.UseVisualStyleBackColor = True
        '
        'cmdPlayerKickAll
        '
        Me.cmdPlayerKickAll.Location = New System.Drawing.Point(593, 48)
        Me.cmdPlayerKickAll.Name = "cmdPlayerKickAll"
        Me.cmdPlayerKickAll.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerKickAll.TabIndex = 7
        Me.cmdPlayerKickAll.Text = "Kick All"
        Me.cmdPlayerKickAll.UseVisualStyleBackColor = True
        '
        'cmdPlayerBan
        '
        Me.cmdPlayerBan.Location = New System.Drawing.Point(593, 77)
        Me.cmdPlayerBan.Name = "cmdPlayerBan"
        Me.cmdPlayerBan.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerBan.TabIndex = 6
        Me.cmdPlayerBan.Text = "Ban"
        Me.cmdPlayerBan.UseVisualStyleBackColor = True
        '
        'cmdPlayerTempBan
        '
        Me.cmdPlayerTempBan.Location = New System.Drawing.Point(512, 77)
        Me.cmdPlayerTempBan.Name = "cmdPlayerTempBan"
        Me.cmdPlayerTempBan.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerTempBan.TabIndex = 5
        Me.cmdPlayerTempBan.Text = "Temp Ban"
        Me.cmdPlayerTempBan.UseVisualStyleBackColor = True
        '
        'cmdPlayerKick
        '
        Me.cmdPlayerKick.Location = New System.Drawing.Point(512, 48)
        Me.cmdPlayerKick.Name = "cmdPlayerKick"
        Me.cmdPlayerKick.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerKick.TabIndex = 4
        Me.cmdPlayerKick.Text = "Kick"
        Me.cmdPlayerKick.UseVisualStyleBackColor = True
        '
        'cmdPlayerGetList
        '
        Me.cmdPlayerGetList.Location = New System.Drawing.Point(512, 19)
        Me.cmdPlayerGetList.Name = "cmdPlayerGetList"
        Me.cmdPlayerGetList.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerGetList.TabIndex = 3
        Me.cmdPlayerGetList.Text = "Get"
        Me.cmdPlayerGetList.UseVisualStyleBackColor = True
        '
        'gpPlayerMessage
        '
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
        Me.gpPlayerMessage.Location = New System.Drawing.Point(7, 334)
        Me.gpPlayerMessage.Name = "gpPlayerMessage"
        Me.gpPlayerMessage.Size = New System.Drawing.Size(474, 100)
        Me.gpPlayerMessage.TabIndex = 2
        Me.gpPlayerMessage.TabStop = False
        Me.gpPlayerMessage.Text = "Send Message To Player"
        '
        'cmdPlayerMsg8
        '
        Me.cmdPlayerMsg8.Location = New System.Drawing.Point(249, 71)
        Me.cmdPlayerMsg8.Name = "cmdPlayerMsg8"
        Me.cmdPlayerMsg8.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerMsg8.TabIndex = 10
        Me.cmdPlayerMsg8.Text = "Msg8"
        Me.cmdPlayerMsg8.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg7
        '
        Me.cmdPlayerMsg7.Location = New System.Drawing.Point(168, 71)
        Me.cmdPlayerMsg7.Name = "cmdPlayerMsg7"
        Me.cmdPlayerMsg7.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerMsg7.TabIndex = 9
        Me.cmdPlayerMsg7.Text = "Msg7"
        Me.cmdPlayerMsg7.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg6
        '
        Me.cmdPlayerMsg6.Location = New System.Drawing.Point(87, 71)
        Me.cmdPlayerMsg6.Name = "cmdPlayerMsg6"
        Me.cmdPlayerMsg6.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerMsg6.TabIndex = 8
        Me.cmdPlayerMsg6.Text = "Msg6"
        Me.cmdPlayerMsg6.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg5
        '
        Me.cmdPlayerMsg5.Location = New System.Drawing.Point(6, 71)
        Me.cmdPlayerMsg5.Name = "cmdPlayerMsg5"
        Me.cmdPlayerMsg5.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerMsg5.TabIndex = 7
        Me.cmdPlayerMsg5.Text = "Msg5"
        Me.cmdPlayerMsg5.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg4
        '
        Me.cmdPlayerMsg4.Location = New System.Drawing.Point(249, 45)
        Me.cmdPlayerMsg4.Name = "cmdPlayerMsg4"
        Me.cmdPlayerMsg4.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerMsg4.TabIndex = 6
        Me.cmdPlayerMsg4.Text = "Msg4"
        Me.cmdPlayerMsg4.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg3
        '
        Me.cmdPlayerMsg3.Location = New System.Drawing.Point(168, 45)
        Me.cmdPlayerMsg3.Name = "cmdPlayerMsg3"
        Me.cmdPlayerMsg3.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerMsg3.TabIndex = 5
        Me.cmdPlayerMsg3.Text = "Msg3"
        Me.cmdPlayerMsg3.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg2
        '
        Me.cmdPlayerMsg2.Location = New System.Drawing.Point(87, 45)
        Me.cmdPlayerMsg2.Name = "cmdPlayerMsg2"
        Me.cmdPlayerMsg2.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerMsg2.TabIndex = 4
        Me.cmdPlayerMsg2.Text = "Msg2"
        Me.cmdPlayerMsg2.UseVisualStyleBackColor = True
        '
        'cmdPlayerMsg1
        '
        Me.cmdPlayerMsg1.Location = New System.Drawing.Point(6, 45)
        Me.cmdPlayerMsg1.Name = "cmdPlayerMsg1"
        Me.cmdPlayerMsg1.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerMsg1.TabIndex = 3
        Me.cmdPlayerMsg1.Text = "Msg1"
        Me.cmdPlayerMsg1.UseVisualStyleBackColor = True
        '
        'cmdSetPlayerMessages
        '
        Me.cmdSetPlayerMessages.Location = New System.Drawing.Point(393, 71)
        Me.cmdSetPlayerMessages.Name = "cmdSetPlayerMessages"
        Me.cmdSetPlayerMessages.Size = New System.Drawing.Size(75, 23)
        Me.cmdSetPlayerMessages.TabIndex = 2
        Me.cmdSetPlayerMessages.Text = "Set"
        Me.cmdSetPlayerMessages.UseVisualStyleBackColor = True
        '
        'cmdPlayerSendMessage
        '
        Me.cmdPlayerSendMessage.Location = New System.Drawing.Point(393, 45)
        Me.cmdPlayerSendMessage.Name = "cmdPlayerSendMessage"
        Me.cmdPlayerSendMessage.Size = New System.Drawing.Size(75, 23)
        Me.cmdPlayerSendMessage.TabIndex = 1
        Me.cmdPlayerSendMessage.Text = "Send"
        Me.cmdPlayerSendMessage.UseVisualStyleBackColor = True
        '
        'txtPlayerMessageText
        '
        Me.txtPlayerMessageText.Location = New System.Drawing.Point(6, 19)
        Me.txtPlayerMessageText.Name = "txtPlayerMessageText"
        Me.txtPlayerMessageText.Size = New System.Drawing.Size(462, 20)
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
        Me.gbAutoPlayers.Location = New System.Drawing.Point(487, 334)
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPlayers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgPlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPlayers.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgPlayers.Location = New System.Drawing.Point(6, 19)
        Me.dgPlayers.Name = "dgPlayers"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPlayers.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgPlayers.Size = New System.Drawing.Size(500, 309)
        Me.dgPlayers.TabIndex = 0
        '
        'tpMessages
        '
        Me.tpMessages.Controls.Add(Me.gbMessagesAuto)
        Me.tpMessages.Controls.Add(Me.gbQuickMessage)
        Me.tpMessages.Location = New System.Drawing.Point(4, 22)
        Me.tpMessages.Name = "tpMessages"
        Me.tpMessages.Size = New System.Drawing.Size(684, 452)
        Me.tpMessages.TabIndex = 9
        Me.tpMessages.Text = "Messages"
        Me.tpMessages.UseVisualStyleBackColor = True
        '
        'gbMessagesAuto
        '
        Me.gbMessagesAuto.Controls.Add(Me.chkMessagesAutoSend)
        Me.gbMessagesAuto.Controls.Add(Me.Label55)
        Me.gbMessagesAuto.Controls.Add(Me.txtMessageAutoFrequency)
        Me.gbMessagesAuto.Controls.Add(Me.tbAutoMessage)
        Me.gbMessagesAuto.Controls.Add(Me.lstMessagesMessage)
        Me.gbMessagesAuto.Controls.Add(Me.lstMessagesGroups)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageGroupDelete)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageDelete)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageSave)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageMoveDown)
        Me.gbMessagesAuto.Controls.Add(Me.cmdMessageMoveUP)
        Me.gbMessagesAuto.Controls.Add(Me.Label48)
        Me.gbMessagesAuto.Controls.Add(Me.Label42)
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
        Me.gbMessagesAuto.Size = New System.Drawing.Size(678, 361)
        Me.gbMessagesAuto.TabIndex = 5
        Me.gbMessagesAuto.TabStop = False
        Me.gbMessagesAuto.Text = "Auto Messages"
        '
        'chkMessagesAutoSend
        '
        Me.chkMessagesAutoSend.AutoSize = True
        Me.chkMessagesAutoSend.Location = New System.Drawing.Point(596, 281)
        Me.chkMessagesAutoSend.Name = "chkMessagesAutoSend"
        Me.chkMessagesAutoSend.Size = New System.Drawing.Size(76, 17)
        Me.chkMessagesAutoSend.TabIndex = 48
        Me.chkMessagesAutoSend.Text = "Auto Send"
        Me.chkMessagesAutoSend.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(604, 135)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(59, 13)
        Me.Label55.TabIndex = 47
        Me.Label55.Text = "Send Freq:"
        '
        'txtMessageAutoFrequency
        '
        Me.txtMessageAutoFrequency.Enabled = False
        Me.txtMessageAutoFrequency.Location = New System.Drawing.Point(631, 208)
        Me.txtMessageAutoFrequency.Name = "txtMessageAutoFrequency"
        Me.txtMessageAutoFrequency.Size = New System.Drawing.Size(32, 20)
        Me.txtMessageAutoFrequency.TabIndex = 46
        Me.txtMessageAutoFrequency.Text = "60"
        Me.txtMessageAutoFrequency.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbAutoMessage
        '
        Me.tbAutoMessage.LargeChange = 10
        Me.tbAutoMessage.Location = New System.Drawing.Point(597, 151)
        Me.tbAutoMessage.Maximum = 120
        Me.tbAutoMessage.Minimum = 10
        Me.tbAutoMessage.Name = "tbAutoMessage"
        Me.tbAutoMessage.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbAutoMessage.Size = New System.Drawing.Size(42, 132)
        Me.tbAutoMessage.TabIndex = 45
        Me.tbAutoMessage.TickFrequency = 10
        Me.tbAutoMessage.Value = 60
        '
        'lstMessagesMessage
        '
        Me.lstMessagesMessage.FormattingEnabled = True
        Me.lstMessagesMessage.Location = New System.Drawing.Point(168, 19)
        Me.lstMessagesMessage.Name = "lstMessagesMessage"
        Me.lstMessagesMessage.Size = New System.Drawing.Size(423, 264)
        Me.lstMessagesMessage.TabIndex = 44
        '
        'lstMessagesGroups
        '
        Me.lstMessagesGroups.FormattingEnabled = True
        Me.lstMessagesGroups.Location = New System.Drawing.Point(6, 19)
        Me.lstMessagesGroups.Name = "lstMessagesGroups"
        Me.lstMessagesGroups.Size = New System.Drawing.Size(156, 264)
        Me.lstMessagesGroups.TabIndex = 43
        '
        'cmdMessageGroupDelete
        '
        Me.cmdMessageGroupDelete.Location = New System.Drawing.Point(6, 332)
        Me.cmdMessageGroupDelete.Name = "cmdMessageGroupDelete"
        Me.cmdMessageGroupDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdMessageGroupDelete.TabIndex = 42
        Me.cmdMessageGroupDelete.Text = "Delete Grp"
        Me.cmdMessageGroupDelete.UseVisualStyleBackColor = True
        '
        'cmdMessageDelete
        '
        Me.cmdMessageDelete.Location = New System.Drawing.Point(597, 106)
        Me.cmdMessageDelete.Name = "cmdMessageDelete"
        Me.cmdMessageDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdMessageDelete.TabIndex = 41
        Me.cmdMessageDelete.Text = "Delete Msg"
        Me.cmdMessageDelete.UseVisualStyleBackColor = True
        '
        'cmdMessageSave
        '
        Me.cmdMessageSave.Enabled = False
        Me.cmdMessageSave.Location = New System.Drawing.Point(597, 77)
        Me.cmdMessageSave.Name = "cmdMessageSave"
        Me.cmdMessageSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdMessageSave.TabIndex = 40
        Me.cmdMessageSave.Text = "Save"
        Me.cmdMessageSave.UseVisualStyleBackColor = True
        '
        'cmdMessageMoveDown
        '
        Me.cmdMessageMoveDown.Location = New System.Drawing.Point(597, 48)
        Me.cmdMessageMoveDown.Name = "cmdMessageMoveDown"
        Me.cmdMessageMoveDown.Size = New System.Drawing.Size(75, 23)
        Me.cmdMessageMoveDown.TabIndex = 39
        Me.cmdMessageMoveDown.Text = "Move Down"
        Me.cmdMessageMoveDown.UseVisualStyleBackColor = True
        '
        'cmdMessageMoveUP
        '
        Me.cmdMessageMoveUP.Location = New System.Drawing.Point(597, 19)
        Me.cmdMessageMoveUP.Name = "cmdMessageMoveUP"
        Me.cmdMessageMoveUP.Size = New System.Drawing.Size(75, 23)
        Me.cmdMessageMoveUP.TabIndex = 38
        Me.cmdMessageMoveUP.Text = "Move Up"
        Me.cmdMessageMoveUP.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(174, 290)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(107, 13)
        Me.Label48.TabIndex = 37
        Me.Label48.Text = "New / Edit Message:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 290)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(64, 13)
        Me.Label42.TabIndex = 36
        Me.Label42.Text = "New Group:"
        '
        'cmdMessagesAutoMessageOdd
        '
        Me.cmdMessagesAutoMessageOdd.BackColor = System.Drawing.Color.RosyBrown
        Me.cmdMessagesAutoMessageOdd.Location = New System.Drawing.Point(519, 332)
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
        Me.cmdMessagesAutoMessageWhite.Location = New System.Drawing.Point(443, 333)
        Me.cmdMessagesAutoMessageWhite.Name = "cmdMessagesAutoMessageWhite"
        Me.cmdMessagesAutoMessageWhite.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageWhite.TabIndex = 20
        Me.cmdMessagesAutoMessageWhite.Text = "^7"
        Me.cmdMessagesAutoMessageWhite.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageGrey
        '
        Me.cmdMessagesAutoMessageGrey.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMessagesAutoMessageGrey.Location = New System.Drawing.Point(481, 332)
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
        Me.cmdMessagesAutoMessageCyan.Location = New System.Drawing.Point(367, 333)
        Me.cmdMessagesAutoMessageCyan.Name = "cmdMessagesAutoMessageCyan"
        Me.cmdMessagesAutoMessageCyan.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageCyan.TabIndex = 18
        Me.cmdMessagesAutoMessageCyan.Text = "^5"
        Me.cmdMessagesAutoMessageCyan.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessagePink
        '
        Me.cmdMessagesAutoMessagePink.BackColor = System.Drawing.Color.Fuchsia
        Me.cmdMessagesAutoMessagePink.Location = New System.Drawing.Point(405, 332)
        Me.cmdMessagesAutoMessagePink.Name = "cmdMessagesAutoMessagePink"
        Me.cmdMessagesAutoMessagePink.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessagePink.TabIndex = 17
        Me.cmdMessagesAutoMessagePink.Text = "^6"
        Me.cmdMessagesAutoMessagePink.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageBlue
        '
        Me.cmdMessagesAutoMessageBlue.BackColor = System.Drawing.Color.Blue
        Me.cmdMessagesAutoMessageBlue.Location = New System.Drawing.Point(329, 332)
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
        Me.cmdMessagesAutoMessageGreen.Location = New System.Drawing.Point(253, 332)
        Me.cmdMessagesAutoMessageGreen.Name = "cmdMessagesAutoMessageGreen"
        Me.cmdMessagesAutoMessageGreen.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageGreen.TabIndex = 15
        Me.cmdMessagesAutoMessageGreen.Text = "^2"
        Me.cmdMessagesAutoMessageGreen.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageYellow
        '
        Me.cmdMessagesAutoMessageYellow.BackColor = System.Drawing.Color.Yellow
        Me.cmdMessagesAutoMessageYellow.Location = New System.Drawing.Point(291, 332)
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
        Me.cmdMessagesAutoMessageBlack.Location = New System.Drawing.Point(177, 332)
        Me.cmdMessagesAutoMessageBlack.Name = "cmdMessagesAutoMessageBlack"
        Me.cmdMessagesAutoMessageBlack.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageBlack.TabIndex = 13
        Me.cmdMessagesAutoMessageBlack.Text = "^0"
        Me.cmdMessagesAutoMessageBlack.UseVisualStyleBackColor = False
        '
        'cmdMessagesAutoMessageRed
        '
        Me.cmdMessagesAutoMessageRed.BackColor = System.Drawing.Color.Red
        Me.cmdMessagesAutoMessageRed.Location = New System.Drawing.Point(215, 332)
        Me.cmdMessagesAutoMessageRed.Name = "cmdMessagesAutoMessageRed"
        Me.cmdMessagesAutoMessageRed.Size = New System.Drawing.Size(32, 23)
        Me.cmdMessagesAutoMessageRed.TabIndex = 12
        Me.cmdMessagesAutoMessageRed.Text = "^1"
        Me.cmdMessagesAutoMessageRed.UseVisualStyleBackColor = False
        '
        'cmdMessageNewEdit
        '
        Me.cmdMessageNewEdit.Location = New System.Drawing.Point(597, 304)
        Me.cmdMessageNewEdit.Name = "cmdMessageNewEdit"
        Me.cmdMessageNewEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdMessageNewEdit.TabIndex = 6
        Me.cmdMessageNewEdit.Text = "Add"
        Me.cmdMessageNewEdit.UseVisualStyleBackColor = True
        '
        'cmdMessageGroupAdd
        '
        Me.cmdMessageGroupAdd.Location = New System.Drawing.Point(87, 332)
        Me.cmdMessageGroupAdd.Name = "cmdMessageGroupAdd"
        Me.cmdMessageGroupAdd.Size = New System.Drawing.Size(75, 23)
        Me.cmdMessageGroupAdd.TabIndex = 5
        Me.cmdMessageGroupAdd.Text = "Add"
        Me.cmdMessageGroupAdd.UseVisualStyleBackColor = True
        '
        'txtMessagesGroupNew
        '
        Me.txtMessagesGroupNew.Location = New System.Drawing.Point(9, 306)
        Me.txtMessagesGroupNew.Name = "txtMessagesGroupNew"
        Me.txtMessagesGroupNew.Size = New System.Drawing.Size(153, 20)
        Me.txtMessagesGroupNew.TabIndex = 4
        '
        'txtMessagesNewEdit
        '
        Me.txtMessagesNewEdit.Location = New System.Drawing.Point(168, 306)
        Me.txtMessagesNewEdit.MaxLength = 100
        Me.txtMessagesNewEdit.Name = "txtMessagesNewEdit"
        Me.txtMessagesNewEdit.Size = New System.Drawing.Size(423, 20)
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
        Me.gbQuickMessage.Location = New System.Drawing.Point(3, 370)
        Me.gbQuickMessage.Name = "gbQuickMessage"
        Me.gbQuickMessage.Size = New System.Drawing.Size(678, 79)
        Me.gbQuickMessage.TabIndex = 0
        Me.gbQuickMessage.TabStop = False
        Me.gbQuickMessage.Text = "Quick Message"
        '
        'cmdMessagesQuickmessageClear
        '
        Me.cmdMessagesQuickmessageClear.Location = New System.Drawing.Point(597, 48)
        Me.cmdMessagesQuickmessageClear.Name = "cmdMessagesQuickmessageClear"
        Me.cmdMessagesQuickmessageClear.Size = New System.Drawing.Size(75, 23)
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
        Me.txtMessagesQuickMessage.Size = New System.Drawing.Size(585, 20)
        Me.txtMessagesQuickMessage.TabIndex = 1
        '
        'cmdMessagesQuickmessageSend
        '
        Me.cmdMessagesQuickmessageSend.Location = New System.Drawing.Point(597, 19)
        Me.cmdMessagesQuickmessageSend.Name = "cmdMessagesQuickmessageSend"
        Me.cmdMessagesQuickmessageSend.Size = New System.Drawing.Size(75, 23)
        Me.cmdMessagesQuickmessageSend.TabIndex = 0
        Me.cmdMessagesQuickmessageSend.Text = "Send"
        Me.cmdMessagesQuickmessageSend.UseVisualStyleBackColor = True
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.gbDatabase)
        Me.tpSettings.Controls.Add(Me.gbUpdates)
        Me.tpSettings.Location = New System.Drawing.Point(4, 22)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Size = New System.Drawing.Size(684, 452)
        Me.tpSettings.TabIndex = 5
        Me.tpSettings.Text = "Settings"
        Me.tpSettings.UseVisualStyleBackColor = True
        '
        'gbDatabase
        '
        Me.gbDatabase.Controls.Add(Me.cmdCompactDB)
        Me.gbDatabase.Location = New System.Drawing.Point(297, 3)
        Me.gbDatabase.Name = "gbDatabase"
        Me.gbDatabase.Size = New System.Drawing.Size(91, 52)
        Me.gbDatabase.TabIndex = 4
        Me.gbDatabase.TabStop = False
        Me.gbDatabase.Text = "Data File"
        '
        'cmdCompactDB
        '
        Me.cmdCompactDB.Location = New System.Drawing.Point(6, 19)
        Me.cmdCompactDB.Name = "cmdCompactDB"
        Me.cmdCompactDB.Size = New System.Drawing.Size(75, 23)
        Me.cmdCompactDB.TabIndex = 2
        Me.cmdCompactDB.Text = "Compact"
        Me.cmdCompactDB.UseVisualStyleBackColor = True
        '
        'gbUpdates
        '
        Me.gbUpdates.Controls.Add(Me.cmdSettingsUpdatesGet)
        Me.gbUpdates.Controls.Add(Me.cmdSettingsUpdateCheck)
        Me.gbUpdates.Controls.Add(Me.txtUpdates)
        Me.gbUpdates.Location = New System.Drawing.Point(3, 3)
        Me.gbUpdates.Name = "gbUpdates"
        Me.gbUpdates.Size = New System.Drawing.Size(288, 337)
        Me.gbUpdates.TabIndex = 0
        Me.gbUpdates.TabStop = False
        Me.gbUpdates.Text = "Updates"
        '
        'cmdSettingsUpdatesGet
        '
        Me.cmdSettingsUpdatesGet.Location = New System.Drawing.Point(203, 308)
        Me.cmdSettingsUpdatesGet.Name = "cmdSettingsUpdatesGet"
        Me.cmdSettingsUpdatesGet.Size = New System.Drawing.Size(75, 23)
        Me.cmdSettingsUpdatesGet.TabIndex = 2
        Me.cmdSettingsUpdatesGet.Text = "Get Updates"
        Me.cmdSettingsUpdatesGet.UseVisualStyleBackColor = True
        '
        'cmdSettingsUpdateCheck
        '
        Me.cmdSettingsUpdateCheck.Location = New System.Drawing.Point(122, 308)
        Me.cmdSettingsUpdateCheck.Name = "cmdSettingsUpdateCheck"
        Me.cmdSettingsUpdateCheck.Size = New System.Drawing.Size(75, 23)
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
        'tpSystem
        '
        Me.tpSystem.Controls.Add(Me.chkSystemOutPutToFile)
        Me.tpSystem.Controls.Add(Me.chkSystemAdminMessagesUse)
        Me.tpSystem.Controls.Add(Me.Label21)
        Me.tpSystem.Controls.Add(Me.txtSystemPassword)
        Me.tpSystem.Controls.Add(Me.lstMessageQ)
        Me.tpSystem.Controls.Add(Me.lstAdminMessages)
        Me.tpSystem.Controls.Add(Me.cmdAdminClearMessages)
        Me.tpSystem.Location = New System.Drawing.Point(4, 22)
        Me.tpSystem.Name = "tpSystem"
        Me.tpSystem.Size = New System.Drawing.Size(684, 452)
        Me.tpSystem.TabIndex = 3
        Me.tpSystem.Text = "System"
        Me.tpSystem.UseVisualStyleBackColor = True
        '
        'chkSystemOutPutToFile
        '
        Me.chkSystemOutPutToFile.AutoSize = True
        Me.chkSystemOutPutToFile.Location = New System.Drawing.Point(238, 6)
        Me.chkSystemOutPutToFile.Name = "chkSystemOutPutToFile"
        Me.chkSystemOutPutToFile.Size = New System.Drawing.Size(93, 17)
        Me.chkSystemOutPutToFile.TabIndex = 11
        Me.chkSystemOutPutToFile.Text = "Output To File"
        Me.chkSystemOutPutToFile.UseVisualStyleBackColor = True
        Me.chkSystemOutPutToFile.Visible = False
        '
        'chkSystemAdminMessagesUse
        '
        Me.chkSystemAdminMessagesUse.AutoSize = True
        Me.chkSystemAdminMessagesUse.Location = New System.Drawing.Point(337, 6)
        Me.chkSystemAdminMessagesUse.Name = "chkSystemAdminMessagesUse"
        Me.chkSystemAdminMessagesUse.Size = New System.Drawing.Size(127, 17)
        Me.chkSystemAdminMessagesUse.TabIndex = 10
    End Sub

End Class
