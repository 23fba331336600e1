Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'cmdGameModeGetDomFfaWar
        '
        Me.cmdGameModeGetDomFfaWar.UseVisualStyleBackColor = True
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(269, 50)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(117, 13)
        Me.Label115.TabIndex = 85
        Me.Label115.Text = "Wave Respawn Delay:"
        '
        'txtGameModeDomWaveRespawnDelay
        '
        Me.txtGameModeDomWaveRespawnDelay.Location = New System.Drawing.Point(392, 47)
        Me.txtGameModeDomWaveRespawnDelay.MaxLength = 3
        Me.txtGameModeDomWaveRespawnDelay.Name = "txtGameModeDomWaveRespawnDelay"
        Me.txtGameModeDomWaveRespawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDomWaveRespawnDelay.TabIndex = 84
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(20, 22)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(54, 13)
        Me.Label116.TabIndex = 83
        Me.Label116.Text = "Qty Lives:"
        '
        'txtGameModeDomNumberLives
        '
        Me.txtGameModeDomNumberLives.Location = New System.Drawing.Point(80, 19)
        Me.txtGameModeDomNumberLives.MaxLength = 3
        Me.txtGameModeDomNumberLives.Name = "txtGameModeDomNumberLives"
        Me.txtGameModeDomNumberLives.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDomNumberLives.TabIndex = 82
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(8, 48)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(66, 13)
        Me.Label117.TabIndex = 81
        Me.Label117.Text = "Round Limit:"
        '
        'txtGameModeDomRoundLimit
        '
        Me.txtGameModeDomRoundLimit.Location = New System.Drawing.Point(80, 45)
        Me.txtGameModeDomRoundLimit.MaxLength = 4
        Me.txtGameModeDomRoundLimit.Name = "txtGameModeDomRoundLimit"
        Me.txtGameModeDomRoundLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDomRoundLimit.TabIndex = 80
        '
        'gbGameTpye
        '
        Me.gbGameTpye.Controls.Add(Me.cmdGameModeGetGameType)
        Me.gbGameTpye.Controls.Add(Me.rbGameModeSearchAndDestroy)
        Me.gbGameTpye.Controls.Add(Me.rbGameModeFreeForAll)
        Me.gbGameTpye.Controls.Add(Me.rbGameModeWar)
        Me.gbGameTpye.Controls.Add(Me.rbGameModeSabotage)
        Me.gbGameTpye.Controls.Add(Me.rbGameModeDomination)
        Me.gbGameTpye.Controls.Add(Me.rbGameModeHeadQuarters)
        Me.gbGameTpye.Location = New System.Drawing.Point(568, 48)
        Me.gbGameTpye.Name = "gbGameTpye"
        Me.gbGameTpye.Size = New System.Drawing.Size(184, 96)
        Me.gbGameTpye.TabIndex = 0
        Me.gbGameTpye.TabStop = False
        Me.gbGameTpye.Text = "Game Type"
        '
        'cmdGameModeGetGameType
        '
        Me.cmdGameModeGetGameType.Location = New System.Drawing.Point(103, 65)
        Me.cmdGameModeGetGameType.Name = "cmdGameModeGetGameType"
        Me.cmdGameModeGetGameType.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetGameType.TabIndex = 23
        Me.cmdGameModeGetGameType.Text = "Get"
        Me.cmdGameModeGetGameType.UseVisualStyleBackColor = True
        '
        'rbGameModeSearchAndDestroy
        '
        Me.rbGameModeSearchAndDestroy.AutoSize = True
        Me.rbGameModeSearchAndDestroy.Location = New System.Drawing.Point(62, 42)
        Me.rbGameModeSearchAndDestroy.Name = "rbGameModeSearchAndDestroy"
        Me.rbGameModeSearchAndDestroy.Size = New System.Drawing.Size(40, 17)
        Me.rbGameModeSearchAndDestroy.TabIndex = 22
        Me.rbGameModeSearchAndDestroy.TabStop = True
        Me.rbGameModeSearchAndDestroy.Text = "SD"
        Me.rbGameModeSearchAndDestroy.UseVisualStyleBackColor = True
        '
        'rbGameModeFreeForAll
        '
        Me.rbGameModeFreeForAll.AutoSize = True
        Me.rbGameModeFreeForAll.Location = New System.Drawing.Point(62, 19)
        Me.rbGameModeFreeForAll.Name = "rbGameModeFreeForAll"
        Me.rbGameModeFreeForAll.Size = New System.Drawing.Size(42, 17)
        Me.rbGameModeFreeForAll.TabIndex = 21
        Me.rbGameModeFreeForAll.TabStop = True
        Me.rbGameModeFreeForAll.Text = "DM"
        Me.rbGameModeFreeForAll.UseVisualStyleBackColor = True
        '
        'rbGameModeWar
        '
        Me.rbGameModeWar.AutoSize = True
        Me.rbGameModeWar.Location = New System.Drawing.Point(112, 42)
        Me.rbGameModeWar.Name = "rbGameModeWar"
        Me.rbGameModeWar.Size = New System.Drawing.Size(49, 17)
        Me.rbGameModeWar.TabIndex = 20
        Me.rbGameModeWar.TabStop = True
        Me.rbGameModeWar.Text = "TDM"
        Me.rbGameModeWar.UseVisualStyleBackColor = True
        '
        'rbGameModeSabotage
        '
        Me.rbGameModeSabotage.AutoSize = True
        Me.rbGameModeSabotage.Location = New System.Drawing.Point(6, 42)
        Me.rbGameModeSabotage.Name = "rbGameModeSabotage"
        Me.rbGameModeSabotage.Size = New System.Drawing.Size(46, 17)
        Me.rbGameModeSabotage.TabIndex = 19
        Me.rbGameModeSabotage.TabStop = True
        Me.rbGameModeSabotage.Text = "SAB"
        Me.rbGameModeSabotage.UseVisualStyleBackColor = True
        '
        'rbGameModeDomination
        '
        Me.rbGameModeDomination.AutoSize = True
        Me.rbGameModeDomination.Location = New System.Drawing.Point(6, 19)
        Me.rbGameModeDomination.Name = "rbGameModeDomination"
        Me.rbGameModeDomination.Size = New System.Drawing.Size(50, 17)
        Me.rbGameModeDomination.TabIndex = 18
        Me.rbGameModeDomination.TabStop = True
        Me.rbGameModeDomination.Text = "DOM"
        Me.rbGameModeDomination.UseVisualStyleBackColor = True
        '
        'rbGameModeHeadQuarters
        '
        Me.rbGameModeHeadQuarters.AutoSize = True
        Me.rbGameModeHeadQuarters.Location = New System.Drawing.Point(112, 19)
        Me.rbGameModeHeadQuarters.Name = "rbGameModeHeadQuarters"
        Me.rbGameModeHeadQuarters.Size = New System.Drawing.Size(41, 17)
        Me.rbGameModeHeadQuarters.TabIndex = 17
        Me.rbGameModeHeadQuarters.TabStop = True
        Me.rbGameModeHeadQuarters.Text = "HQ"
        Me.rbGameModeHeadQuarters.UseVisualStyleBackColor = True
        '
        'gbGameTypeHeadQuarters
        '
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothTimeLimit)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label127)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label66)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothWaveRespawnDelay)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothSpawnDelay)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothNumberLives)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label125)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label123)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label46)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothPlayerRespawnDelay)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label47)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label126)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label124)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label65)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothRoundSwitch)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.cmdGameModeGetKoth)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label43)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothAutoDestroyTime)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothScoreLimit)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothDelayPlayer)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothRoundLimit)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothSpawnTime)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label45)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.cbGameTypeKothKothMode)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothCaptureTime)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label64)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label63)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothDestroyTime)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label44)
        Me.gbGameTypeHeadQuarters.Location = New System.Drawing.Point(6, 19)
        Me.gbGameTypeHeadQuarters.Name = "gbGameTypeHeadQuarters"
        Me.gbGameTypeHeadQuarters.Size = New System.Drawing.Size(180, 415)
        Me.gbGameTypeHeadQuarters.TabIndex = 2
        Me.gbGameTypeHeadQuarters.TabStop = False
        Me.gbGameTypeHeadQuarters.Text = "Head Quarters"
        '
        'txtGameModeKothTimeLimit
        '
        Me.txtGameModeKothTimeLimit.Location = New System.Drawing.Point(130, 331)
        Me.txtGameModeKothTimeLimit.MaxLength = 3
        Me.txtGameModeKothTimeLimit.Name = "txtGameModeKothTimeLimit"
        Me.txtGameModeKothTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothTimeLimit.TabIndex = 85
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.Location = New System.Drawing.Point(70, 179)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(54, 13)
        Me.Label127.TabIndex = 119
        Me.Label127.Text = "Qty Lives:"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(51, 282)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(73, 13)
        Me.Label66.TabIndex = 107
        Me.Label66.Text = "Spawn Delay:"
        '
        'txtGameModeKothWaveRespawnDelay
        '
        Me.txtGameModeKothWaveRespawnDelay.Location = New System.Drawing.Point(130, 355)
        Me.txtGameModeKothWaveRespawnDelay.MaxLength = 3
        Me.txtGameModeKothWaveRespawnDelay.Name = "txtGameModeKothWaveRespawnDelay"
        Me.txtGameModeKothWaveRespawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothWaveRespawnDelay.TabIndex = 118
        '
        'txtGameModeKothSpawnDelay
        '
        Me.txtGameModeKothSpawnDelay.Location = New System.Drawing.Point(130, 279)
        Me.txtGameModeKothSpawnDelay.MaxLength = 3
        Me.txtGameModeKothSpawnDelay.Name = "txtGameModeKothSpawnDelay"
        Me.txtGameModeKothSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothSpawnDelay.TabIndex = 106
        '
        'txtGameModeKothNumberLives
        '
        Me.txtGameModeKothNumberLives.Location = New System.Drawing.Point(130, 175)
        Me.txtGameModeKothNumberLives.MaxLength = 3
        Me.txtGameModeKothNumberLives.Name = "txtGameModeKothNumberLives"
        Me.txtGameModeKothNumberLives.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothNumberLives.TabIndex = 114
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label125.Location = New System.Drawing.Point(58, 204)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(66, 13)
        Me.Label125.TabIndex = 115
        Me.Label125.Text = "Round Limit:"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label123.Location = New System.Drawing.Point(7, 358)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(117, 13)
        Me.Label123.TabIndex = 117
        Me.Label123.Text = "Wave Respawn Delay:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(67, 334)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(57, 13)
        Me.Label46.TabIndex = 86
        Me.Label46.Text = "Time Limit:"
        '
        'txtGameModeKothPlayerRespawnDelay
        '
        Me.txtGameModeKothPlayerRespawnDelay.Location = New System.Drawing.Point(130, 149)
        Me.txtGameModeKothPlayerRespawnDelay.MaxLength = 4
        Me.txtGameModeKothPlayerRespawnDelay.Name = "txtGameModeKothPlayerRespawnDelay"
        Me.txtGameModeKothPlayerRespawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothPlayerRespawnDelay.TabIndex = 110
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(62, 256)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(62, 13)
        Me.Label47.TabIndex = 84
        Me.Label47.Text = "Score Limit:"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label126.Location = New System.Drawing.Point(7, 152)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(117, 13)
        Me.Label126.TabIndex = 111
        Me.Label126.Text = "Player Respawn Delay:"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label124.Location = New System.Drawing.Point(47, 231)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(77, 13)
        Me.Label124.TabIndex = 113
        Me.Label124.Text = "Round Switch:"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(55, 73)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(69, 13)
        Me.Label65.TabIndex = 109
        Me.Label65.Text = "Delay Player:"
        '
        'txtGameModeKothRoundSwitch
        '
        Me.txtGameModeKothRoundSwitch.Location = New System.Drawing.Point(130, 227)
        Me.txtGameModeKothRoundSwitch.MaxLength = 3
        Me.txtGameModeKothRoundSwitch.Name = "txtGameModeKothRoundSwitch"
        Me.txtGameModeKothRoundSwitch.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothRoundSwitch.TabIndex = 116
        '
        'cmdGameModeGetKoth
        '
        Me.cmdGameModeGetKoth.Location = New System.Drawing.Point(99, 381)
        Me.cmdGameModeGetKoth.Name = "cmdGameModeGetKoth"
        Me.cmdGameModeGetKoth.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetKoth.TabIndex = 101
        Me.cmdGameModeGetKoth.Text = "Get"
        Me.cmdGameModeGetKoth.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(55, 308)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 13)
        Me.Label43.TabIndex = 92
        Me.Label43.Text = "Spawn Time:"
        '
        'txtGameModeKothAutoDestroyTime
        '
        Me.txtGameModeKothAutoDestroyTime.Location = New System.Drawing.Point(130, 18)
        Me.txtGameModeKothAutoDestroyTime.MaxLength = 3
        Me.txtGameModeKothAutoDestroyTime.Name = "txtGameModeKothAutoDestroyTime"
        Me.txtGameModeKothAutoDestroyTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothAutoDestroyTime.TabIndex = 87
        '
        'txtGameModeKothScoreLimit
        '
        Me.txtGameModeKothScoreLimit.Location = New System.Drawing.Point(130, 253)
        Me.txtGameModeKothScoreLimit.MaxLength = 4
        Me.txtGameModeKothScoreLimit.Name = "txtGameModeKothScoreLimit"
        Me.txtGameModeKothScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothScoreLimit.TabIndex = 83
        '
        'txtGameModeKothDelayPlayer
        '
        Me.txtGameModeKothDelayPlayer.Location = New System.Drawing.Point(130, 70)
        Me.txtGameModeKothDelayPlayer.MaxLength = 3
        Me.txtGameModeKothDelayPlayer.Name = "txtGameModeKothDelayPlayer"
        Me.txtGameModeKothDelayPlayer.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothDelayPlayer.TabIndex = 108
        '
        'txtGameModeKothRoundLimit
        '
        Me.txtGameModeKothRoundLimit.Location = New System.Drawing.Point(130, 201)
        Me.txtGameModeKothRoundLimit.MaxLength = 3
        Me.txtGameModeKothRoundLimit.Name = "txtGameModeKothRoundLimit"
        Me.txtGameModeKothRoundLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothRoundLimit.TabIndex = 112
        '
        'txtGameModeKothSpawnTime
        '
        Me.txtGameModeKothSpawnTime.Location = New System.Drawing.Point(130, 305)
        Me.txtGameModeKothSpawnTime.MaxLength = 3
        Me.txtGameModeKothSpawnTime.Name = "txtGameModeKothSpawnTime"
        Me.txtGameModeKothSpawnTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothSpawnTime.TabIndex = 91
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(27, 21)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(97, 13)
        Me.Label45.TabIndex = 88
        Me.Label45.Text = "Auto Destroy Time:"
        '
        'cbGameTypeKothKothMode
        '
        Me.cbGameTypeKothKothMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGameTypeKothKothMode.FormattingEnabled = True
        Me.cbGameTypeKothKothMode.Items.AddRange(New Object() {"Classic", "Modern"})
        Me.cbGameTypeKothKothMode.Location = New System.Drawing.Point(113, 122)
        Me.cbGameTypeKothKothMode.Name = "cbGameTypeKothKothMode"
        Me.cbGameTypeKothKothMode.Size = New System.Drawing.Size(61, 21)
        Me.cbGameTypeKothKothMode.TabIndex = 100
        '
        'txtGameModeKothCaptureTime
        '
        Me.txtGameModeKothCaptureTime.Location = New System.Drawing.Point(130, 44)
        Me.txtGameModeKothCaptureTime.MaxLength = 3
        Me.txtGameModeKothCaptureTime.Name = "txtGameModeKothCaptureTime"
        Me.txtGameModeKothCaptureTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothCaptureTime.TabIndex = 102
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(52, 101)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(72, 13)
        Me.Label64.TabIndex = 105
        Me.Label64.Text = "Destroy Time:"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(51, 49)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(73, 13)
        Me.Label63.TabIndex = 103
        Me.Label63.Text = "Capture Time:"
        '
        'txtGameModeKothDestroyTime
        '
        Me.txtGameModeKothDestroyTime.Location = New System.Drawing.Point(130, 96)
        Me.txtGameModeKothDestroyTime.MaxLength = 3
        Me.txtGameModeKothDestroyTime.Name = "txtGameModeKothDestroyTime"
        Me.txtGameModeKothDestroyTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothDestroyTime.TabIndex = 104
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(43, 125)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 13)
        Me.Label44.TabIndex = 90
        Me.Label44.Text = "HQ Mode:"
        '
        'cmdGameTypeSend
        '
        Me.cmdGameTypeSend.Location = New System.Drawing.Point(659, 19)
        Me.cmdGameTypeSend.Name = "cmdGameTypeSend"
        Me.cmdGameTypeSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdGameTypeSend.TabIndex = 25
        Me.cmdGameTypeSend.Text = "Send"
        Me.cmdGameTypeSend.UseVisualStyleBackColor = True
        '
        'gbGameTypeHeadQuaters
        '
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.txtGameModeDmTimeLimit)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.Label28)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.cmdGameModeGetDm)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.Label112)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.txtGameModeDmSpawnDelay)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.txtGameModeDmWaveRespawnDelay)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.Label58)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.Label113)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.Label27)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.txtGameModeDmRoundLimit)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.txtGameModeDmScoreLimit)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.txtGameModeDmNumberLives)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.Label114)
        Me.gbGameTypeHeadQuaters.Location = New System.Drawing.Point(379, 229)
        Me.gbGameTypeHeadQuaters.Name = "gbGameTypeHeadQuaters"
        Me.gbGameTypeHeadQuaters.Size = New System.Drawing.Size(183, 207)
        Me.gbGameTypeHeadQuaters.TabIndex = 3
        Me.gbGameTypeHeadQuaters.TabStop = False
        Me.gbGameTypeHeadQuaters.Text = "Death Match"
        '
        'txtGameModeDmTimeLimit
        '
        Me.txtGameModeDmTimeLimit.Location = New System.Drawing.Point(133, 123)
        Me.txtGameModeDmTimeLimit.MaxLength = 3
        Me.txtGameModeDmTimeLimit.Name = "txtGameModeDmTimeLimit"
        Me.txtGameModeDmTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDmTimeLimit.TabIndex = 65
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(70, 126)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 13)
        Me.Label28.TabIndex = 66
        Me.Label28.Text = "Time Limit:"
        '
        'cmdGameModeGetDm
        '
        Me.cmdGameModeGetDm.Location = New System.Drawing.Point(102, 175)
        Me.cmdGameModeGetDm.Name = "cmdGameModeGetDm"
        Me.cmdGameModeGetDm.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetDm.TabIndex = 80
        Me.cmdGameModeGetDm.Text = "Get"
        Me.cmdGameModeGetDm.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(10, 152)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(117, 13)
        Me.Label112.TabIndex = 79
        Me.Label112.Text = "Wave Respawn Delay:"
        '
        'txtGameModeDmSpawnDelay
        '
        Me.txtGameModeDmSpawnDelay.Location = New System.Drawing.Point(133, 97)
        Me.txtGameModeDmSpawnDelay.MaxLength = 3
        Me.txtGameModeDmSpawnDelay.Name = "txtGameModeDmSpawnDelay"
        Me.txtGameModeDmSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDmSpawnDelay.TabIndex = 67
        '
        'txtGameModeDmWaveRespawnDelay
        '
        Me.txtGameModeDmWaveRespawnDelay.Location = New System.Drawing.Point(133, 149)
        Me.txtGameModeDmWaveRespawnDelay.MaxLength = 3
        Me.txtGameModeDmWaveRespawnDelay.Name = "txtGameModeDmWaveRespawnDelay"
        Me.txtGameModeDmWaveRespawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDmWaveRespawnDelay.TabIndex = 78
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(52, 100)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(75, 13)
        Me.Label58.TabIndex = 73
        Me.Label58.Text = "Spawnd Time:"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(73, 22)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(54, 13)
        Me.Label113.TabIndex = 77
        Me.Label113.Text = "Qty Lives:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(65, 74)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(62, 13)
        Me.Label27.TabIndex = 64
        Me.Label27.Text = "Score Limit:"
        '
        'txtGameModeDmRoundLimit
        '
        Me.txtGameModeDmRoundLimit.Location = New System.Drawing.Point(133, 45)
        Me.txtGameModeDmRoundLimit.MaxLength = 4
        Me.txtGameModeDmRoundLimit.Name = "txtGameModeDmRoundLimit"
        Me.txtGameModeDmRoundLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDmRoundLimit.TabIndex = 74
        '
        'txtGameModeDmScoreLimit
        '
        Me.txtGameModeDmScoreLimit.Location = New System.Drawing.Point(133, 71)
        Me.txtGameModeDmScoreLimit.MaxLength = 4
        Me.txtGameModeDmScoreLimit.Name = "txtGameModeDmScoreLimit"
        Me.txtGameModeDmScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDmScoreLimit.TabIndex = 63
        '
        'txtGameModeDmNumberLives
        '
        Me.txtGameModeDmNumberLives.Location = New System.Drawing.Point(133, 19)
        Me.txtGameModeDmNumberLives.MaxLength = 3
        Me.txtGameModeDmNumberLives.Name = "txtGameModeDmNumberLives"
        Me.txtGameModeDmNumberLives.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDmNumberLives.TabIndex = 76
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(61, 48)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(66, 13)
        Me.Label114.TabIndex = 75
        Me.Label114.Text = "Round Limit:"
        '
        'gbGameTypeSearchAndDestroy
        '
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdScoreLimit)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label54)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdRoundLimit)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdTimeLimit)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label118)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label53)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label119)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label61)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdWaveRespawnDelay)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdSpawnDelay)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label62)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label4)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdNumberLives)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdRoundSwitch)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.cmdGameModeGetSd)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label52)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.chkGameModeSdMultiBomb)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label49)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdDefuseTime)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label50)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdPlantTime)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label51)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdBombTimer)
        Me.gbGameTypeSearchAndDestroy.Location = New System.Drawing.Point(568, 150)
        Me.gbGameTypeSearchAndDestroy.Name = "gbGameTypeSearchAndDestroy"
        Me.gbGameTypeSearchAndDestroy.Size = New System.Drawing.Size(184, 334)
        Me.gbGameTypeSearchAndDestroy.TabIndex = 5
        Me.gbGameTypeSearchAndDestroy.TabStop = False
        Me.gbGameTypeSearchAndDestroy.Text = "Search and Destroy"
        '
        'txtGameModeSdScoreLimit
        '
        Me.txtGameModeSdScoreLimit.Location = New System.Drawing.Point(134, 201)
        Me.txtGameModeSdScoreLimit.MaxLength = 3
        Me.txtGameModeSdScoreLimit.Name = "txtGameModeSdScoreLimit"
        Me.txtGameModeSdScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdScoreLimit.TabIndex = 83
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(66, 204)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(62, 13)
        Me.Label54.TabIndex = 84
        Me.Label54.Text = "Score Limit:"
        '
        'txtGameModeSdRoundLimit
        '
        Me.txtGameModeSdRoundLimit.Location = New System.Drawing.Point(134, 149)
        Me.txtGameModeSdRoundLimit.MaxLength = 4
        Me.txtGameModeSdRoundLimit.Name = "txtGameModeSdRoundLimit"
        Me.txtGameModeSdRoundLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdRoundLimit.TabIndex = 110
        '
        'txtGameModeSdTimeLimit
        '
        Me.txtGameModeSdTimeLimit.Location = New System.Drawing.Point(134, 253)
        Me.txtGameModeSdTimeLimit.MaxLength = 3
        Me.txtGameModeSdTimeLimit.Name = "txtGameModeSdTimeLimit"
        Me.txtGameModeSdTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdTimeLimit.TabIndex = 85
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label118.Location = New System.Drawing.Point(11, 282)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(117, 13)
        Me.Label118.TabIndex = 113
        Me.Label118.Text = "Wave Respawn Delay:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(71, 256)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(57, 13)
        Me.Label53.TabIndex = 86
        Me.Label53.Text = "Time Limit:"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label119.Location = New System.Drawing.Point(62, 154)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(66, 13)
        Me.Label119.TabIndex = 111
        Me.Label119.Text = "Round Limit:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(59, 230)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(69, 13)
        Me.Label61.TabIndex = 106
        Me.Label61.Text = "Spawn Time:"
        '
        'txtGameModeSdWaveRespawnDelay
        '
        Me.txtGameModeSdWaveRespawnDelay.Location = New System.Drawing.Point(134, 279)
        Me.txtGameModeSdWaveRespawnDelay.MaxLength = 3
        Me.txtGameModeSdWaveRespawnDelay.Name = "txtGameModeSdWaveRespawnDelay"
        Me.txtGameModeSdWaveRespawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdWaveRespawnDelay.TabIndex = 112
        '
        'txtGameModeSdSpawnDelay
        '
        Me.txtGameModeSdSpawnDelay.Location = New System.Drawing.Point(134, 227)
        Me.txtGameModeSdSpawnDelay.MaxLength = 3
        Me.txtGameModeSdSpawnDelay.Name = "txtGameModeSdSpawnDelay"
        Me.txtGameModeSdSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdSpawnDelay.TabIndex = 105
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(74, 126)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(54, 13)
        Me.Label62.TabIndex = 108
        Me.Label62.Text = "Qty Lives:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(66, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 109
        Me.Label4.Text = "Multi Bomb:"
        '
        'txtGameModeSdNumberLives
        '
        Me.txtGameModeSdNumberLives.Location = New System.Drawing.Point(134, 123)
        Me.txtGameModeSdNumberLives.MaxLength = 3
        Me.txtGameModeSdNumberLives.Name = "txtGameModeSdNumberLives"
        Me.txtGameModeSdNumberLives.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdNumberLives.TabIndex = 107
        '
        'txtGameModeSdRoundSwitch
        '
        Me.txtGameModeSdRoundSwitch.Location = New System.Drawing.Point(134, 175)
        Me.txtGameModeSdRoundSwitch.MaxLength = 3
        Me.txtGameModeSdRoundSwitch.Name = "txtGameModeSdRoundSwitch"
        Me.txtGameModeSdRoundSwitch.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdRoundSwitch.TabIndex = 87
        '
        'cmdGameModeGetSd
        '
        Me.cmdGameModeGetSd.Location = New System.Drawing.Point(103, 305)
        Me.cmdGameModeGetSd.Name = "cmdGameModeGetSd"
        Me.cmdGameModeGetSd.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetSd.TabIndex = 102
        Me.cmdGameModeGetSd.Text = "Get"
        Me.cmdGameModeGetSd.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(51, 178)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(77, 13)
        Me.Label52.TabIndex = 88
        Me.Label52.Text = "Round Switch:"
        '
        'chkGameModeSdMultiBomb
        '
        Me.chkGameModeSdMultiBomb.AutoSize = True
        Me.chkGameModeSdMultiBomb.Location = New System.Drawing.Point(134, 71)
        Me.chkGameModeSdMultiBomb.Name = "chkGameModeSdMultiBomb"
        Me.chkGameModeSdMultiBomb.Size = New System.Drawing.Size(15, 14)
        Me.chkGameModeSdMultiBomb.TabIndex = 97
        Me.chkGameModeSdMultiBomb.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(58, 48)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(70, 13)
        Me.Label49.TabIndex = 94
        Me.Label49.Text = "Defuse Time:"
        '
        'txtGameModeSdDefuseTime
        '
        Me.txtGameModeSdDefuseTime.Location = New System.Drawing.Point(134, 45)
        Me.txtGameModeSdDefuseTime.MaxLength = 3
        Me.txtGameModeSdDefuseTime.Name = "txtGameModeSdDefuseTime"
        Me.txtGameModeSdDefuseTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdDefuseTime.TabIndex = 93
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(68, 102)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 13)
        Me.Label50.TabIndex = 92
        Me.Label50.Text = "Plant Time:"
        '
        'txtGameModeSdPlantTime
        '
        Me.txtGameModeSdPlantTime.Location = New System.Drawing.Point(134, 97)
        Me.txtGameModeSdPlantTime.MaxLength = 3
        Me.txtGameModeSdPlantTime.Name = "txtGameModeSdPlantTime"
        Me.txtGameModeSdPlantTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdPlantTime.TabIndex = 91
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(62, 22)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(66, 13)
        Me.Label51.TabIndex = 90
        Me.Label51.Text = "Bomb Timer:"
        '
        'txtGameModeSdBombTimer
        '
        Me.txtGameModeSdBombTimer.Location = New System.Drawing.Point(134, 19)
        Me.txtGameModeSdBombTimer.MaxLength = 3
        Me.txtGameModeSdBombTimer.Name = "txtGameModeSdBombTimer"
        Me.txtGameModeSdBombTimer.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdBombTimer.TabIndex = 89
        '
        'gbGameTypeWar
        '
        Me.gbGameTypeWar.Controls.Add(Me.txtGameModeWarTimeLimit)
        Me.gbGameTypeWar.Controls.Add(Me.Label32)
        Me.gbGameTypeWar.Controls.Add(Me.Label59)
        Me.gbGameTypeWar.Controls.Add(Me.txtGameModeWarRoundLimit)
        Me.gbGameTypeWar.Controls.Add(Me.txtGameModeWarSpawnDelay)
        Me.gbGameTypeWar.Controls.Add(Me.txtGameModeWarNumberLives)
        Me.gbGameTypeWar.Controls.Add(Me.Label111)
        Me.gbGameTypeWar.Controls.Add(Me.Label33)
        Me.gbGameTypeWar.Controls.Add(Me.Label106)
        Me.gbGameTypeWar.Controls.Add(Me.txtGameModeWarScoreLimit)
        Me.gbGameTypeWar.Controls.Add(Me.Label107)
        Me.gbGameTypeWar.Controls.Add(Me.txtGameModeWarWaveRespawnDelay)
        Me.gbGameTypeWar.Controls.Add(Me.cmdGameModeGetWar)
        Me.gbGameTypeWar.Location = New System.Drawing.Point(379, 19)
        Me.gbGameTypeWar.Name = "gbGameTypeWar"
        Me.gbGameTypeWar.Size = New System.Drawing.Size(183, 204)
        Me.gbGameTypeWar.TabIndex = 6
        Me.gbGameTypeWar.TabStop = False
        Me.gbGameTypeWar.Text = "Team Death Match"
        '
        'txtGameModeWarTimeLimit
        '
        Me.txtGameModeWarTimeLimit.Location = New System.Drawing.Point(133, 123)
        Me.txtGameModeWarTimeLimit.MaxLength = 3
        Me.txtGameModeWarTimeLimit.Name = "txtGameModeWarTimeLimit"
        Me.txtGameModeWarTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeWarTimeLimit.TabIndex = 73
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(70, 126)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(57, 13)
        Me.Label32.TabIndex = 74
        Me.Label32.Text = "Time Limit:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(58, 100)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(69, 13)
        Me.Label59.TabIndex = 76
        Me.Label59.Text = "Spawn Time:"
        '
        'txtGameModeWarRoundLimit
        '
        Me.txtGameModeWarRoundLimit.Location = New System.Drawing.Point(133, 45)
        Me.txtGameModeWarRoundLimit.MaxLength = 4
        Me.txtGameModeWarRoundLimit.Name = "txtGameModeWarRoundLimit"
        Me.txtGameModeWarRoundLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeWarRoundLimit.TabIndex = 77
        '
        'txtGameModeWarSpawnDelay
        '
        Me.txtGameModeWarSpawnDelay.Location = New System.Drawing.Point(133, 97)
        Me.txtGameModeWarSpawnDelay.MaxLength = 3
        Me.txtGameModeWarSpawnDelay.Name = "txtGameModeWarSpawnDelay"
        Me.txtGameModeWarSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeWarSpawnDelay.TabIndex = 75
        '
        'txtGameModeWarNumberLives
        '
        Me.txtGameModeWarNumberLives.Location = New System.Drawing.Point(133, 19)
        Me.txtGameModeWarNumberLives.MaxLength = 3
        Me.txtGameModeWarNumberLives.Name = "txtGameModeWarNumberLives"
        Me.txtGameModeWarNumberLives.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeWarNumberLives.TabIndex = 79
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(61, 50)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(66, 13)
        Me.Label111.TabIndex = 78
        Me.Label111.Text = "Round Limit:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(65, 74)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(62, 13)
        Me.Label33.TabIndex = 72
        Me.Label33.Text = "Score Limit:"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(10, 152)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(117, 13)
        Me.Label106.TabIndex = 82
        Me.Label106.Text = "Wave Respawn Delay:"
        '
        'txtGameModeWarScoreLimit
        '
        Me.txtGameModeWarScoreLimit.Location = New System.Drawing.Point(133, 71)
        Me.txtGameModeWarScoreLimit.MaxLength = 4
        Me.txtGameModeWarScoreLimit.Name = "txtGameModeWarScoreLimit"
        Me.txtGameModeWarScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeWarScoreLimit.TabIndex = 71
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(73, 22)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(54, 13)
        Me.Label107.TabIndex = 80
        Me.Label107.Text = "Qty Lives:"
        '
        'txtGameModeWarWaveRespawnDelay
        '
        Me.txtGameModeWarWaveRespawnDelay.Location = New System.Drawing.Point(133, 149)
        Me.txtGameModeWarWaveRespawnDelay.MaxLength = 3
        Me.txtGameModeWarWaveRespawnDelay.Name = "txtGameModeWarWaveRespawnDelay"
        Me.txtGameModeWarWaveRespawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeWarWaveRespawnDelay.TabIndex = 81
        '
        'cmdGameModeGetWar
        '
        Me.cmdGameModeGetWar.Location = New System.Drawing.Point(102, 175)
        Me.cmdGameModeGetWar.Name = "cmdGameModeGetWar"
        Me.cmdGameModeGetWar.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetWar.TabIndex = 25
        Me.cmdGameModeGetWar.Text = "Get"
        Me.cmdGameModeGetWar.UseVisualStyleBackColor = True
        '
        'gbGameTypeSabotage
        '
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabTimeLimit)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label122)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabScoreLimit)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label35)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label34)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabNumberLives)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabRoundLimit)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label120)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label121)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabWaveRespawnDelay)
        Me.gbGameTypeSabotage.Controls.Add(Me.cmdGameModeGetSab)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label60)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label40)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabSpawnDelay)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabRoundSwitch)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabHotPotato)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label36)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label39)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabDefuseTime)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label38)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabPlantTime)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label37)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabBombTimer)
        Me.gbGameTypeSabotage.Location = New System.Drawing.Point(192, 19)
        Me.gbGameTypeSabotage.Name = "gbGameTypeSabotage"
        Me.gbGameTypeSabotage.Size = New System.Drawing.Size(181, 334)
        Me.gbGameTypeSabotage.TabIndex = 4
        Me.gbGameTypeSabotage.TabStop = False
        Me.gbGameTypeSabotage.Text = "Sabotage"
        '
        'txtGameModeSabTimeLimit
        '
        Me.txtGameModeSabTimeLimit.Location = New System.Drawing.Point(131, 227)
        Me.txtGameModeSabTimeLimit.MaxLength = 3
        Me.txtGameModeSabTimeLimit.Name = "txtGameModeSabTimeLimit"
        Me.txtGameModeSabTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabTimeLimit.TabIndex = 71
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label122.Location = New System.Drawing.Point(71, 256)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(54, 13)
        Me.Label122.TabIndex = 115
        Me.Label122.Text = "Qty Lives:"
        '
        'txtGameModeSabScoreLimit
        '
        Me.txtGameModeSabScoreLimit.Location = New System.Drawing.Point(131, 175)
        Me.txtGameModeSabScoreLimit.MaxLength = 3
        Me.txtGameModeSabScoreLimit.Name = "txtGameModeSabScoreLimit"
        Me.txtGameModeSabScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabScoreLimit.TabIndex = 69
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(68, 230)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 13)
        Me.Label35.TabIndex = 72
        Me.Label35.Text = "Time Limit:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(63, 178)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(62, 13)
        Me.Label34.TabIndex = 70
        Me.Label34.Text = "Score Limit:"
        '
        'txtGameModeSabNumberLives
        '
        Me.txtGameModeSabNumberLives.AcceptsReturn = True
        Me.txtGameModeSabNumberLives.Location = New System.Drawing.Point(131, 253)
        Me.txtGameModeSabNumberLives.MaxLength = 3
        Me.txtGameModeSabNumberLives.Name = "txtGameModeSabNumberLives"
        Me.txtGameModeSabNumberLives.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabNumberLives.TabIndex = 114
        '
        'txtGameModeSabRoundLimit
        '
        Me.txtGameModeSabRoundLimit.Location = New System.Drawing.Point(131, 123)
        Me.txtGameModeSabRoundLimit.MaxLength = 4
        Me.txtGameModeSabRoundLimit.Name = "txtGameModeSabRoundLimit"
        Me.txtGameModeSabRoundLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabRoundLimit.TabIndex = 116
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label120.Location = New System.Drawing.Point(8, 282)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(117, 13)
        Me.Label120.TabIndex = 119
        Me.Label120.Text = "Wave Respawn Delay:"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label121.Location = New System.Drawing.Point(59, 128)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(66, 13)
        Me.Label121.TabIndex = 117
        Me.Label121.Text = "Round Limit:"
        '
        'txtGameModeSabWaveRespawnDelay
        '
        Me.txtGameModeSabWaveRespawnDelay.Location = New System.Drawing.Point(131, 279)
        Me.txtGameModeSabWaveRespawnDelay.MaxLength = 3
        Me.txtGameModeSabWaveRespawnDelay.Name = "txtGameModeSabWaveRespawnDelay"
        Me.txtGameModeSabWaveRespawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabWaveRespawnDelay.TabIndex = 118
        '
        'cmdGameModeGetSab
        '
        Me.cmdGameModeGetSab.Location = New System.Drawing.Point(100, 305)
        Me.cmdGameModeGetSab.Name = "cmdGameModeGetSab"
        Me.cmdGameModeGetSab.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetSab.TabIndex = 102
        Me.cmdGameModeGetSab.Text = "Get"
        Me.cmdGameModeGetSab.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(55, 204)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(69, 13)
        Me.Label60.TabIndex = 104
        Me.Label60.Text = "Spawn Time:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(36, 74)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(90, 13)
        Me.Label40.TabIndex = 82
        Me.Label40.Text = "Hot Potato Timer:"
    End Sub


End Class
