Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'cmdMapListLoadServer
        '
        Me.cmdMapListLoadServer.TabIndex = 5
        Me.cmdMapListLoadServer.Text = "Custom List"
        Me.cmdMapListLoadServer.UseVisualStyleBackColor = True
        '
        'cmdMapListLoadLocal
        '
        Me.cmdMapListLoadLocal.Location = New System.Drawing.Point(18, 402)
        Me.cmdMapListLoadLocal.Name = "cmdMapListLoadLocal"
        Me.cmdMapListLoadLocal.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapListLoadLocal.TabIndex = 4
        Me.cmdMapListLoadLocal.Text = "Local List"
        Me.cmdMapListLoadLocal.UseVisualStyleBackColor = True
        '
        'lstMaps
        '
        Me.lstMaps.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMaps.FormattingEnabled = True
        Me.lstMaps.ItemHeight = 14
        Me.lstMaps.Location = New System.Drawing.Point(6, 131)
        Me.lstMaps.Name = "lstMaps"
        Me.lstMaps.Size = New System.Drawing.Size(245, 256)
        Me.lstMaps.TabIndex = 3
        '
        'cmdMapNextMap
        '
        Me.cmdMapNextMap.Location = New System.Drawing.Point(18, 433)
        Me.cmdMapNextMap.Name = "cmdMapNextMap"
        Me.cmdMapNextMap.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapNextMap.TabIndex = 0
        Me.cmdMapNextMap.Text = "Next Map"
        Me.cmdMapNextMap.UseVisualStyleBackColor = True
        '
        'cmdMapRestart
        '
        Me.cmdMapRestart.Location = New System.Drawing.Point(18, 462)
        Me.cmdMapRestart.Name = "cmdMapRestart"
        Me.cmdMapRestart.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapRestart.TabIndex = 1
        Me.cmdMapRestart.Text = "Restart"
        Me.cmdMapRestart.UseVisualStyleBackColor = True
        '
        'cmdMapFastRestart
        '
        Me.cmdMapFastRestart.Location = New System.Drawing.Point(132, 462)
        Me.cmdMapFastRestart.Name = "cmdMapFastRestart"
        Me.cmdMapFastRestart.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapFastRestart.TabIndex = 2
        Me.cmdMapFastRestart.Text = "Fast Restart"
        Me.cmdMapFastRestart.UseVisualStyleBackColor = True
        '
        'tpGameMode
        '
        Me.tpGameMode.Controls.Add(Me.gbGameTypeSearchAndDestroy)
        Me.tpGameMode.Controls.Add(Me.gbGameTypeHeadQuarters)
        Me.tpGameMode.Controls.Add(Me.gbGameTypeDomFfaWar)
        Me.tpGameMode.Controls.Add(Me.cmdGameTypeSend)
        Me.tpGameMode.Controls.Add(Me.cmdGameTypeGetAll)
        Me.tpGameMode.Controls.Add(Me.gbGameTypeSabotage)
        Me.tpGameMode.Controls.Add(Me.gbGameTpye)
        Me.tpGameMode.Location = New System.Drawing.Point(4, 22)
        Me.tpGameMode.Name = "tpGameMode"
        Me.tpGameMode.Size = New System.Drawing.Size(762, 497)
        Me.tpGameMode.TabIndex = 7
        Me.tpGameMode.Text = "Game Mode"
        Me.tpGameMode.UseVisualStyleBackColor = True
        '
        'gbGameTypeSearchAndDestroy
        '
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label4)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label62)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdNumberLives)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label61)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdSpawnDelay)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.cmdGameModeGetSd)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.chkGameModeSdMultiBomb)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label49)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdDefuseTime)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label50)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdPlantTime)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label51)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdBombTimer)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label52)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdRoundSwitch)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label53)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdTimeLimit)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.Label54)
        Me.gbGameTypeSearchAndDestroy.Controls.Add(Me.txtGameModeSdScoreLimit)
        Me.gbGameTypeSearchAndDestroy.Location = New System.Drawing.Point(3, 63)
        Me.gbGameTypeSearchAndDestroy.Name = "gbGameTypeSearchAndDestroy"
        Me.gbGameTypeSearchAndDestroy.Size = New System.Drawing.Size(178, 288)
        Me.gbGameTypeSearchAndDestroy.TabIndex = 5
        Me.gbGameTypeSearchAndDestroy.TabStop = False
        Me.gbGameTypeSearchAndDestroy.Text = "Search and Destroy"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 109
        Me.Label4.Text = "Multi Bomb:"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(36, 224)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(54, 13)
        Me.Label62.TabIndex = 108
        Me.Label62.Text = "Qty Lives:"
        '
        'txtGameModeSdNumberLives
        '
        Me.txtGameModeSdNumberLives.Location = New System.Drawing.Point(96, 221)
        Me.txtGameModeSdNumberLives.MaxLength = 3
        Me.txtGameModeSdNumberLives.Name = "txtGameModeSdNumberLives"
        Me.txtGameModeSdNumberLives.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdNumberLives.TabIndex = 107
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(15, 172)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(75, 13)
        Me.Label61.TabIndex = 106
        Me.Label61.Text = "Spawnd Time:"
        '
        'txtGameModeSdSpawnDelay
        '
        Me.txtGameModeSdSpawnDelay.Location = New System.Drawing.Point(96, 169)
        Me.txtGameModeSdSpawnDelay.MaxLength = 3
        Me.txtGameModeSdSpawnDelay.Name = "txtGameModeSdSpawnDelay"
        Me.txtGameModeSdSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdSpawnDelay.TabIndex = 105
        '
        'cmdGameModeGetSd
        '
        Me.cmdGameModeGetSd.Location = New System.Drawing.Point(37, 254)
        Me.cmdGameModeGetSd.Name = "cmdGameModeGetSd"
        Me.cmdGameModeGetSd.Size = New System.Drawing.Size(103, 23)
        Me.cmdGameModeGetSd.TabIndex = 102
        Me.cmdGameModeGetSd.Text = "Get"
        Me.cmdGameModeGetSd.UseVisualStyleBackColor = True
        '
        'chkGameModeSdMultiBomb
        '
        Me.chkGameModeSdMultiBomb.AutoSize = True
        Me.chkGameModeSdMultiBomb.Location = New System.Drawing.Point(96, 71)
        Me.chkGameModeSdMultiBomb.Name = "chkGameModeSdMultiBomb"
        Me.chkGameModeSdMultiBomb.Size = New System.Drawing.Size(15, 14)
        Me.chkGameModeSdMultiBomb.TabIndex = 97
        Me.chkGameModeSdMultiBomb.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(20, 48)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(70, 13)
        Me.Label49.TabIndex = 94
        Me.Label49.Text = "Defuse Time:"
        '
        'txtGameModeSdDefuseTime
        '
        Me.txtGameModeSdDefuseTime.Location = New System.Drawing.Point(96, 45)
        Me.txtGameModeSdDefuseTime.MaxLength = 3
        Me.txtGameModeSdDefuseTime.Name = "txtGameModeSdDefuseTime"
        Me.txtGameModeSdDefuseTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdDefuseTime.TabIndex = 93
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(30, 96)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 13)
        Me.Label50.TabIndex = 92
        Me.Label50.Text = "Plant Time:"
        '
        'txtGameModeSdPlantTime
        '
        Me.txtGameModeSdPlantTime.Location = New System.Drawing.Point(96, 91)
        Me.txtGameModeSdPlantTime.MaxLength = 3
        Me.txtGameModeSdPlantTime.Name = "txtGameModeSdPlantTime"
        Me.txtGameModeSdPlantTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdPlantTime.TabIndex = 91
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(24, 22)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(66, 13)
        Me.Label51.TabIndex = 90
        Me.Label51.Text = "Bomb Timer:"
        '
        'txtGameModeSdBombTimer
        '
        Me.txtGameModeSdBombTimer.Location = New System.Drawing.Point(96, 19)
        Me.txtGameModeSdBombTimer.MaxLength = 3
        Me.txtGameModeSdBombTimer.Name = "txtGameModeSdBombTimer"
        Me.txtGameModeSdBombTimer.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdBombTimer.TabIndex = 89
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(13, 120)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(77, 13)
        Me.Label52.TabIndex = 88
        Me.Label52.Text = "Round Switch:"
        '
        'txtGameModeSdRoundSwitch
        '
        Me.txtGameModeSdRoundSwitch.Location = New System.Drawing.Point(96, 117)
        Me.txtGameModeSdRoundSwitch.MaxLength = 3
        Me.txtGameModeSdRoundSwitch.Name = "txtGameModeSdRoundSwitch"
        Me.txtGameModeSdRoundSwitch.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdRoundSwitch.TabIndex = 87
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(33, 198)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(57, 13)
        Me.Label53.TabIndex = 86
        Me.Label53.Text = "Time Limit:"
        '
        'txtGameModeSdTimeLimit
        '
        Me.txtGameModeSdTimeLimit.Location = New System.Drawing.Point(96, 195)
        Me.txtGameModeSdTimeLimit.MaxLength = 3
        Me.txtGameModeSdTimeLimit.Name = "txtGameModeSdTimeLimit"
        Me.txtGameModeSdTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdTimeLimit.TabIndex = 85
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(28, 146)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(62, 13)
        Me.Label54.TabIndex = 84
        Me.Label54.Text = "Score Limit:"
        '
        'txtGameModeSdScoreLimit
        '
        Me.txtGameModeSdScoreLimit.Location = New System.Drawing.Point(96, 143)
        Me.txtGameModeSdScoreLimit.MaxLength = 3
        Me.txtGameModeSdScoreLimit.Name = "txtGameModeSdScoreLimit"
        Me.txtGameModeSdScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdScoreLimit.TabIndex = 83
        '
        'gbGameTypeHeadQuarters
        '
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label65)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.cmdGameModeGetKoth)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label66)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothAutoDestroyTime)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothDelayPlayer)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothSpawnDelay)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label45)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothTimeLimit)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label46)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.cbGameTypeKothKothMode)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label43)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothCaptureTime)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label64)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothSpawnTime)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label63)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothDestroyTime)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label44)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothScoreLimit)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label47)
        Me.gbGameTypeHeadQuarters.Location = New System.Drawing.Point(351, 63)
        Me.gbGameTypeHeadQuarters.Name = "gbGameTypeHeadQuarters"
        Me.gbGameTypeHeadQuarters.Size = New System.Drawing.Size(184, 288)
        Me.gbGameTypeHeadQuarters.TabIndex = 2
        Me.gbGameTypeHeadQuarters.TabStop = False
        Me.gbGameTypeHeadQuarters.Text = "Head Quarters"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(42, 74)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(69, 13)
        Me.Label65.TabIndex = 109
        Me.Label65.Text = "Delay Player:"
        '
        'cmdGameModeGetKoth
        '
        Me.cmdGameModeGetKoth.Location = New System.Drawing.Point(58, 254)
        Me.cmdGameModeGetKoth.Name = "cmdGameModeGetKoth"
        Me.cmdGameModeGetKoth.Size = New System.Drawing.Size(103, 23)
        Me.cmdGameModeGetKoth.TabIndex = 101
        Me.cmdGameModeGetKoth.Text = "Get"
        Me.cmdGameModeGetKoth.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(38, 177)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(73, 13)
        Me.Label66.TabIndex = 107
        Me.Label66.Text = "Spawn Delay:"
        '
        'txtGameModeKothAutoDestroyTime
        '
        Me.txtGameModeKothAutoDestroyTime.Location = New System.Drawing.Point(117, 19)
        Me.txtGameModeKothAutoDestroyTime.MaxLength = 3
        Me.txtGameModeKothAutoDestroyTime.Name = "txtGameModeKothAutoDestroyTime"
        Me.txtGameModeKothAutoDestroyTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothAutoDestroyTime.TabIndex = 87
        '
        'txtGameModeKothDelayPlayer
        '
        Me.txtGameModeKothDelayPlayer.Location = New System.Drawing.Point(117, 71)
        Me.txtGameModeKothDelayPlayer.MaxLength = 3
        Me.txtGameModeKothDelayPlayer.Name = "txtGameModeKothDelayPlayer"
        Me.txtGameModeKothDelayPlayer.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothDelayPlayer.TabIndex = 108
        '
        'txtGameModeKothSpawnDelay
        '
        Me.txtGameModeKothSpawnDelay.Location = New System.Drawing.Point(117, 176)
        Me.txtGameModeKothSpawnDelay.MaxLength = 3
        Me.txtGameModeKothSpawnDelay.Name = "txtGameModeKothSpawnDelay"
        Me.txtGameModeKothSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothSpawnDelay.TabIndex = 106
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(14, 22)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(97, 13)
        Me.Label45.TabIndex = 88
        Me.Label45.Text = "Auto Destroy Time:"
        '
        'txtGameModeKothTimeLimit
        '
        Me.txtGameModeKothTimeLimit.Location = New System.Drawing.Point(117, 228)
        Me.txtGameModeKothTimeLimit.MaxLength = 3
        Me.txtGameModeKothTimeLimit.Name = "txtGameModeKothTimeLimit"
        Me.txtGameModeKothTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothTimeLimit.TabIndex = 85
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(54, 231)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(57, 13)
        Me.Label46.TabIndex = 86
        Me.Label46.Text = "Time Limit:"
        '
        'cbGameTypeKothKothMode
        '
        Me.cbGameTypeKothKothMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGameTypeKothKothMode.FormattingEnabled = True
        Me.cbGameTypeKothKothMode.Items.AddRange(New Object() {"Classic", "Modern"})
        Me.cbGameTypeKothKothMode.Location = New System.Drawing.Point(117, 123)
        Me.cbGameTypeKothKothMode.Name = "cbGameTypeKothKothMode"
        Me.cbGameTypeKothKothMode.Size = New System.Drawing.Size(61, 21)
        Me.cbGameTypeKothKothMode.TabIndex = 100
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(42, 207)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 13)
        Me.Label43.TabIndex = 92
        Me.Label43.Text = "Spawn Time:"
        '
        'txtGameModeKothCaptureTime
        '
        Me.txtGameModeKothCaptureTime.Location = New System.Drawing.Point(117, 45)
        Me.txtGameModeKothCaptureTime.MaxLength = 3
        Me.txtGameModeKothCaptureTime.Name = "txtGameModeKothCaptureTime"
        Me.txtGameModeKothCaptureTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothCaptureTime.TabIndex = 102
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(39, 102)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(72, 13)
        Me.Label64.TabIndex = 105
        Me.Label64.Text = "Destroy Time:"
        '
        'txtGameModeKothSpawnTime
        '
        Me.txtGameModeKothSpawnTime.Location = New System.Drawing.Point(117, 202)
        Me.txtGameModeKothSpawnTime.MaxLength = 3
        Me.txtGameModeKothSpawnTime.Name = "txtGameModeKothSpawnTime"
        Me.txtGameModeKothSpawnTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothSpawnTime.TabIndex = 91
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(38, 50)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(73, 13)
        Me.Label63.TabIndex = 103
        Me.Label63.Text = "Capture Time:"
        '
        'txtGameModeKothDestroyTime
        '
        Me.txtGameModeKothDestroyTime.Location = New System.Drawing.Point(117, 97)
        Me.txtGameModeKothDestroyTime.MaxLength = 3
        Me.txtGameModeKothDestroyTime.Name = "txtGameModeKothDestroyTime"
        Me.txtGameModeKothDestroyTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothDestroyTime.TabIndex = 104
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(55, 126)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 13)
        Me.Label44.TabIndex = 90
        Me.Label44.Text = "HQ Mode:"
        '
        'txtGameModeKothScoreLimit
        '
        Me.txtGameModeKothScoreLimit.Location = New System.Drawing.Point(117, 150)
        Me.txtGameModeKothScoreLimit.MaxLength = 4
        Me.txtGameModeKothScoreLimit.Name = "txtGameModeKothScoreLimit"
        Me.txtGameModeKothScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothScoreLimit.TabIndex = 83
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(49, 153)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(62, 13)
        Me.Label47.TabIndex = 84
        Me.Label47.Text = "Score Limit:"
        '
        'gbGameTypeDomFfaWar
        '
        Me.gbGameTypeDomFfaWar.Controls.Add(Me.cmdGameModeGetDomFfaWar)
        Me.gbGameTypeDomFfaWar.Controls.Add(Me.gbGameTypeDomination)
        Me.gbGameTypeDomFfaWar.Controls.Add(Me.gbGameTypeHeadQuaters)
        Me.gbGameTypeDomFfaWar.Controls.Add(Me.gbGameTypeWar)
        Me.gbGameTypeDomFfaWar.Location = New System.Drawing.Point(3, 357)
        Me.gbGameTypeDomFfaWar.Name = "gbGameTypeDomFfaWar"
        Me.gbGameTypeDomFfaWar.Size = New System.Drawing.Size(641, 116)
        Me.gbGameTypeDomFfaWar.TabIndex = 26
        Me.gbGameTypeDomFfaWar.TabStop = False
        '
        'cmdGameModeGetDomFfaWar
        '
        Me.cmdGameModeGetDomFfaWar.Location = New System.Drawing.Point(532, 87)
        Me.cmdGameModeGetDomFfaWar.Name = "cmdGameModeGetDomFfaWar"
        Me.cmdGameModeGetDomFfaWar.Size = New System.Drawing.Size(103, 23)
        Me.cmdGameModeGetDomFfaWar.TabIndex = 24
        Me.cmdGameModeGetDomFfaWar.Text = "Get"
        Me.cmdGameModeGetDomFfaWar.UseVisualStyleBackColor = True
        '
        'gbGameTypeDomination
        '
        Me.gbGameTypeDomination.Controls.Add(Me.Label57)
        Me.gbGameTypeDomination.Controls.Add(Me.txtGameModeDomSpawnDelay)
        Me.gbGameTypeDomination.Controls.Add(Me.Label29)
        Me.gbGameTypeDomination.Controls.Add(Me.txtGameModeDomTimeLimit)
        Me.gbGameTypeDomination.Controls.Add(Me.Label30)
        Me.gbGameTypeDomination.Controls.Add(Me.txtGameModeDomScoreLimit)
        Me.gbGameTypeDomination.Location = New System.Drawing.Point(6, 8)
        Me.gbGameTypeDomination.Name = "gbGameTypeDomination"
        Me.gbGameTypeDomination.Size = New System.Drawing.Size(169, 102)
        Me.gbGameTypeDomination.TabIndex = 1
        Me.gbGameTypeDomination.TabStop = False
        Me.gbGameTypeDomination.Text = "Domination"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(33, 74)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(75, 13)
        Me.Label57.TabIndex = 72
        Me.Label57.Text = "Spawnd Time:"
        '
        'txtGameModeDomSpawnDelay
        '
        Me.txtGameModeDomSpawnDelay.Location = New System.Drawing.Point(114, 71)
        Me.txtGameModeDomSpawnDelay.MaxLength = 3
        Me.txtGameModeDomSpawnDelay.Name = "txtGameModeDomSpawnDelay"
        Me.txtGameModeDomSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDomSpawnDelay.TabIndex = 71
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(51, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(57, 13)
        Me.Label29.TabIndex = 70
        Me.Label29.Text = "Time Limit:"
        '
        'txtGameModeDomTimeLimit
        '
        Me.txtGameModeDomTimeLimit.Location = New System.Drawing.Point(114, 45)
        Me.txtGameModeDomTimeLimit.MaxLength = 3
        Me.txtGameModeDomTimeLimit.Name = "txtGameModeDomTimeLimit"
        Me.txtGameModeDomTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDomTimeLimit.TabIndex = 69
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(46, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(62, 13)
        Me.Label30.TabIndex = 68
        Me.Label30.Text = "Score Limit:"
        '
        'txtGameModeDomScoreLimit
        '
        Me.txtGameModeDomScoreLimit.Location = New System.Drawing.Point(114, 19)
        Me.txtGameModeDomScoreLimit.MaxLength = 4
        Me.txtGameModeDomScoreLimit.Name = "txtGameModeDomScoreLimit"
        Me.txtGameModeDomScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDomScoreLimit.TabIndex = 67
        '
        'gbGameTypeHeadQuaters
        '
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.Label58)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.txtGameModeDmSpawnDelay)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.Label28)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.txtGameModeDmTimeLimit)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.Label27)
        Me.gbGameTypeHeadQuaters.Controls.Add(Me.txtGameModeDmScoreLimit)
        Me.gbGameTypeHeadQuaters.Location = New System.Drawing.Point(181, 8)
        Me.gbGameTypeHeadQuaters.Name = "gbGameTypeHeadQuaters"
        Me.gbGameTypeHeadQuaters.Size = New System.Drawing.Size(169, 102)
        Me.gbGameTypeHeadQuaters.TabIndex = 3
        Me.gbGameTypeHeadQuaters.TabStop = False
        Me.gbGameTypeHeadQuaters.Text = "Free For All"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(33, 74)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(75, 13)
        Me.Label58.TabIndex = 73
        Me.Label58.Text = "Spawnd Time:"
        '
        'txtGameModeDmSpawnDelay
        '
        Me.txtGameModeDmSpawnDelay.Location = New System.Drawing.Point(114, 71)
        Me.txtGameModeDmSpawnDelay.MaxLength = 3
        Me.txtGameModeDmSpawnDelay.Name = "txtGameModeDmSpawnDelay"
        Me.txtGameModeDmSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDmSpawnDelay.TabIndex = 67
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(51, 48)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 13)
        Me.Label28.TabIndex = 66
        Me.Label28.Text = "Time Limit:"
        '
        'txtGameModeDmTimeLimit
        '
        Me.txtGameModeDmTimeLimit.Location = New System.Drawing.Point(114, 45)
        Me.txtGameModeDmTimeLimit.MaxLength = 3
        Me.txtGameModeDmTimeLimit.Name = "txtGameModeDmTimeLimit"
        Me.txtGameModeDmTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDmTimeLimit.TabIndex = 65
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(46, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(62, 13)
        Me.Label27.TabIndex = 64
        Me.Label27.Text = "Score Limit:"
        '
        'txtGameModeDmScoreLimit
        '
        Me.txtGameModeDmScoreLimit.Location = New System.Drawing.Point(114, 19)
        Me.txtGameModeDmScoreLimit.MaxLength = 4
        Me.txtGameModeDmScoreLimit.Name = "txtGameModeDmScoreLimit"
        Me.txtGameModeDmScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDmScoreLimit.TabIndex = 63
        '
        'gbGameTypeWar
        '
        Me.gbGameTypeWar.Controls.Add(Me.Label59)
        Me.gbGameTypeWar.Controls.Add(Me.txtGameModeWarSpawnDelay)
        Me.gbGameTypeWar.Controls.Add(Me.Label32)
        Me.gbGameTypeWar.Controls.Add(Me.txtGameModeWarTimeLimit)
        Me.gbGameTypeWar.Controls.Add(Me.Label33)
        Me.gbGameTypeWar.Controls.Add(Me.txtGameModeWarScoreLimit)
        Me.gbGameTypeWar.Location = New System.Drawing.Point(356, 8)
        Me.gbGameTypeWar.Name = "gbGameTypeWar"
        Me.gbGameTypeWar.Size = New System.Drawing.Size(169, 102)
        Me.gbGameTypeWar.TabIndex = 6
        Me.gbGameTypeWar.TabStop = False
        Me.gbGameTypeWar.Text = "War"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(33, 74)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(75, 13)
        Me.Label59.TabIndex = 76
        Me.Label59.Text = "Spawnd Time:"
        '
        'txtGameModeWarSpawnDelay
        '
        Me.txtGameModeWarSpawnDelay.Location = New System.Drawing.Point(114, 71)
        Me.txtGameModeWarSpawnDelay.MaxLength = 3
        Me.txtGameModeWarSpawnDelay.Name = "txtGameModeWarSpawnDelay"
        Me.txtGameModeWarSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeWarSpawnDelay.TabIndex = 75
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(51, 48)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(57, 13)
        Me.Label32.TabIndex = 74
        Me.Label32.Text = "Time Limit:"
        '
        'txtGameModeWarTimeLimit
        '
        Me.txtGameModeWarTimeLimit.Location = New System.Drawing.Point(114, 45)
        Me.txtGameModeWarTimeLimit.MaxLength = 3
        Me.txtGameModeWarTimeLimit.Name = "txtGameModeWarTimeLimit"
        Me.txtGameModeWarTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeWarTimeLimit.TabIndex = 73
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(46, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(62, 13)
        Me.Label33.TabIndex = 72
        Me.Label33.Text = "Score Limit:"
        '
        'txtGameModeWarScoreLimit
        '
        Me.txtGameModeWarScoreLimit.Location = New System.Drawing.Point(114, 19)
        Me.txtGameModeWarScoreLimit.MaxLength = 4
        Me.txtGameModeWarScoreLimit.Name = "txtGameModeWarScoreLimit"
        Me.txtGameModeWarScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeWarScoreLimit.TabIndex = 71
        '
        'cmdGameTypeSend
        '
        Me.cmdGameTypeSend.Location = New System.Drawing.Point(656, 6)
        Me.cmdGameTypeSend.Name = "cmdGameTypeSend"
        Me.cmdGameTypeSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdGameTypeSend.TabIndex = 25
        Me.cmdGameTypeSend.Text = "Send"
        Me.cmdGameTypeSend.UseVisualStyleBackColor = True
        '
        'cmdGameTypeGetAll
        '
        Me.cmdGameTypeGetAll.Location = New System.Drawing.Point(547, 6)
        Me.cmdGameTypeGetAll.Name = "cmdGameTypeGetAll"
        Me.cmdGameTypeGetAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdGameTypeGetAll.TabIndex = 24
        Me.cmdGameTypeGetAll.Text = "Get All"
        Me.cmdGameTypeGetAll.UseVisualStyleBackColor = True
        '
        'gbGameTypeSabotage
        '
        Me.gbGameTypeSabotage.Controls.Add(Me.Label60)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabSpawnDelay)
        Me.gbGameTypeSabotage.Controls.Add(Me.cmdGameModeGetSab)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label40)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabHotPotato)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label39)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabDefuseTime)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label38)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabPlantTime)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label37)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabBombTimer)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label36)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabRoundSwitch)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label35)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabTimeLimit)
        Me.gbGameTypeSabotage.Controls.Add(Me.Label34)
        Me.gbGameTypeSabotage.Controls.Add(Me.txtGameModeSabScoreLimit)
        Me.gbGameTypeSabotage.Location = New System.Drawing.Point(187, 63)
        Me.gbGameTypeSabotage.Name = "gbGameTypeSabotage"
        Me.gbGameTypeSabotage.Size = New System.Drawing.Size(158, 288)
        Me.gbGameTypeSabotage.TabIndex = 4
        Me.gbGameTypeSabotage.TabStop = False
        Me.gbGameTypeSabotage.Text = "Sabotage"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(22, 152)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(75, 13)
        Me.Label60.TabIndex = 104
        Me.Label60.Text = "Spawnd Time:"
        '
        'txtGameModeSabSpawnDelay
        '
        Me.txtGameModeSabSpawnDelay.Location = New System.Drawing.Point(103, 149)
        Me.txtGameModeSabSpawnDelay.MaxLength = 3
        Me.txtGameModeSabSpawnDelay.Name = "txtGameModeSabSpawnDelay"
        Me.txtGameModeSabSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabSpawnDelay.TabIndex = 103
        '
        'cmdGameModeGetSab
        '
        Me.cmdGameModeGetSab.Location = New System.Drawing.Point(44, 254)
        Me.cmdGameModeGetSab.Name = "cmdGameModeGetSab"
        Me.cmdGameModeGetSab.Size = New System.Drawing.Size(103, 23)
        Me.cmdGameModeGetSab.TabIndex = 102
        Me.cmdGameModeGetSab.Text = "Get"
        Me.cmdGameModeGetSab.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 74)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(90, 13)
        Me.Label40.TabIndex = 82
        Me.Label40.Text = "Hot Potato Timer:"
        '
        'txtGameModeSabHotPotato
        '
        Me.txtGameModeSabHotPotato.Location = New System.Drawing.Point(104, 71)
        Me.txtGameModeSabHotPotato.MaxLength = 3
        Me.txtGameModeSabHotPotato.Name = "txtGameModeSabHotPotato"
        Me.txtGameModeSabHotPotato.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabHotPotato.TabIndex = 81
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(28, 48)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(70, 13)
        Me.Label39.TabIndex = 80
        Me.Label39.Text = "Defuse Time:"
        '
        'txtGameModeSabDefuseTime
        '
        Me.txtGameModeSabDefuseTime.Location = New System.Drawing.Point(104, 45)
        Me.txtGameModeSabDefuseTime.MaxLength = 3
        Me.txtGameModeSabDefuseTime.Name = "txtGameModeSabDefuseTime"
        Me.txtGameModeSabDefuseTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabDefuseTime.TabIndex = 79
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(37, 102)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(60, 13)
        Me.Label38.TabIndex = 78
        Me.Label38.Text = "Plant Time:"
        '
        'txtGameModeSabPlantTime
        '
        Me.txtGameModeSabPlantTime.Location = New System.Drawing.Point(103, 97)
        Me.txtGameModeSabPlantTime.MaxLength = 3
        Me.txtGameModeSabPlantTime.Name = "txtGameModeSabPlantTime"
        Me.txtGameModeSabPlantTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabPlantTime.TabIndex = 77
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(31, 22)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 13)
        Me.Label37.TabIndex = 76
        Me.Label37.Text = "Bomb Timer:"
        '
        'txtGameModeSabBombTimer
        '
        Me.txtGameModeSabBombTimer.Location = New System.Drawing.Point(103, 19)
        Me.txtGameModeSabBombTimer.MaxLength = 3
        Me.txtGameModeSabBombTimer.Name = "txtGameModeSabBombTimer"
        Me.txtGameModeSabBombTimer.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabBombTimer.TabIndex = 75
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(20, 178)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 13)
        Me.Label36.TabIndex = 74
        Me.Label36.Text = "Round Switch:"
        '
        'txtGameModeSabRoundSwitch
        '
        Me.txtGameModeSabRoundSwitch.Location = New System.Drawing.Point(103, 175)
        Me.txtGameModeSabRoundSwitch.MaxLength = 3
        Me.txtGameModeSabRoundSwitch.Name = "txtGameModeSabRoundSwitch"
        Me.txtGameModeSabRoundSwitch.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabRoundSwitch.TabIndex = 73
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(40, 204)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 13)
        Me.Label35.TabIndex = 72
        Me.Label35.Text = "Time Limit:"
        '
        'txtGameModeSabTimeLimit
        '
        Me.txtGameModeSabTimeLimit.Location = New System.Drawing.Point(103, 201)
        Me.txtGameModeSabTimeLimit.MaxLength = 3
        Me.txtGameModeSabTimeLimit.Name = "txtGameModeSabTimeLimit"
        Me.txtGameModeSabTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabTimeLimit.TabIndex = 71
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(36, 126)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(62, 13)
        Me.Label34.TabIndex = 70
        Me.Label34.Text = "Score Limit:"
        '
        'txtGameModeSabScoreLimit
        '
        Me.txtGameModeSabScoreLimit.Location = New System.Drawing.Point(104, 123)
        Me.txtGameModeSabScoreLimit.MaxLength = 3
        Me.txtGameModeSabScoreLimit.Name = "txtGameModeSabScoreLimit"
        Me.txtGameModeSabScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabScoreLimit.TabIndex = 69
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
        Me.gbGameTpye.Location = New System.Drawing.Point(3, 6)
        Me.gbGameTpye.Name = "gbGameTpye"
        Me.gbGameTpye.Size = New System.Drawing.Size(429, 51)
        Me.gbGameTpye.TabIndex = 0
        Me.gbGameTpye.TabStop = False
        Me.gbGameTpye.Text = "Game Type"
        '
        'cmdGameModeGetGameType
        '
        Me.cmdGameModeGetGameType.Location = New System.Drawing.Point(314, 16)
        Me.cmdGameModeGetGameType.Name = "cmdGameModeGetGameType"
        Me.cmdGameModeGetGameType.Size = New System.Drawing.Size(103, 23)
        Me.cmdGameModeGetGameType.TabIndex = 23
        Me.cmdGameModeGetGameType.Text = "Get"
        Me.cmdGameModeGetGameType.UseVisualStyleBackColor = True
        '
        'rbGameModeSearchAndDestroy
        '
        Me.rbGameModeSearchAndDestroy.AutoSize = True
        Me.rbGameModeSearchAndDestroy.Location = New System.Drawing.Point(211, 19)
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
        Me.rbGameModeFreeForAll.Size = New System.Drawing.Size(44, 17)
        Me.rbGameModeFreeForAll.TabIndex = 21
        Me.rbGameModeFreeForAll.TabStop = True
        Me.rbGameModeFreeForAll.Text = "FFA"
        Me.rbGameModeFreeForAll.UseVisualStyleBackColor = True
        '
        'rbGameModeWar
        '
        Me.rbGameModeWar.AutoSize = True
        Me.rbGameModeWar.Location = New System.Drawing.Point(257, 19)
        Me.rbGameModeWar.Name = "rbGameModeWar"
        Me.rbGameModeWar.Size = New System.Drawing.Size(51, 17)
        Me.rbGameModeWar.TabIndex = 20
        Me.rbGameModeWar.TabStop = True
        Me.rbGameModeWar.Text = "WAR"
        Me.rbGameModeWar.UseVisualStyleBackColor = True
        '
        'rbGameModeSabotage
        '
        Me.rbGameModeSabotage.AutoSize = True
        Me.rbGameModeSabotage.Location = New System.Drawing.Point(159, 19)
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
        'tpPlayers
        '
        Me.tpPlayers.Controls.Add(Me.gbPlayers)
        Me.tpPlayers.Location = New System.Drawing.Point(4, 22)
        Me.tpPlayers.Name = "tpPlayers"
        Me.tpPlayers.Size = New System.Drawing.Size(762, 497)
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
        Me.gbPlayers.Size = New System.Drawing.Size(756, 491)
        Me.gbPlayers.TabIndex = 1
        Me.gbPlayers.TabStop = False
        Me.gbPlayers.Text = "Players"
        '
        'cmdPlayerUnBanPlayer
        '
        Me.cmdPlayerUnBanPlayer.Location = New System.Drawing.Point(647, 262)
        Me.cmdPlayerUnBanPlayer.Name = "cmdPlayerUnBanPlayer"
        Me.cmdPlayerUnBanPlayer.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerUnBanPlayer.TabIndex = 15
        Me.cmdPlayerUnBanPlayer.Text = "UnBan Player"
        Me.cmdPlayerUnBanPlayer.UseVisualStyleBackColor = True
        '
        'cmdPlayerSave
        '
        Me.cmdPlayerSave.Location = New System.Drawing.Point(647, 164)
        Me.cmdPlayerSave.Name = "cmdPlayerSave"
        Me.cmdPlayerSave.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerSave.TabIndex = 14
        Me.cmdPlayerSave.Text = "Save"
        Me.cmdPlayerSave.UseVisualStyleBackColor = True
        '
        'chkPlayerFullDataRow
        '
        Me.chkPlayerFullDataRow.AutoSize = True
        Me.chkPlayerFullDataRow.Location = New System.Drawing.Point(649, 239)
        Me.chkPlayerFullDataRow.Name = "chkPlayerFullDataRow"
        Me.chkPlayerFullDataRow.Size = New System.Drawing.Size(68, 17)
        Me.chkPlayerFullDataRow.TabIndex = 10
        Me.chkPlayerFullDataRow.Text = "Full Data"
        Me.chkPlayerFullDataRow.UseVisualStyleBackColor = True
        '
        'chkPlayersGUID
        '
        Me.chkPlayersGUID.AutoSize = True
        Me.chkPlayersGUID.Location = New System.Drawing.Point(649, 216)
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
        Me.chkPlayerNameNoColour.Location = New System.Drawing.Point(649, 193)
        Me.chkPlayerNameNoColour.Name = "chkPlayerNameNoColour"
        Me.chkPlayerNameNoColour.Size = New System.Drawing.Size(73, 17)
        Me.chkPlayerNameNoColour.TabIndex = 8
        Me.chkPlayerNameNoColour.Text = "No Colour"
        Me.chkPlayerNameNoColour.UseVisualStyleBackColor = True
        '
        'cmdPlayerKickAll
        '
        Me.cmdPlayerKickAll.Location = New System.Drawing.Point(647, 77)
        Me.cmdPlayerKickAll.Name = "cmdPlayerKickAll"
        Me.cmdPlayerKickAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerKickAll.TabIndex = 7
        Me.cmdPlayerKickAll.Text = "Kick All"
        Me.cmdPlayerKickAll.UseVisualStyleBackColor = True
        '
        'cmdPlayerBan
        '
        Me.cmdPlayerBan.Location = New System.Drawing.Point(647, 135)
        Me.cmdPlayerBan.Name = "cmdPlayerBan"
        Me.cmdPlayerBan.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerBan.TabIndex = 6
        Me.cmdPlayerBan.Text = "Ban"
        Me.cmdPlayerBan.UseVisualStyleBackColor = True
        '
        'cmdPlayerTempBan
        '
        Me.cmdPlayerTempBan.Location = New System.Drawing.Point(647, 106)
        Me.cmdPlayerTempBan.Name = "cmdPlayerTempBan"
        Me.cmdPlayerTempBan.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerTempBan.TabIndex = 5
        Me.cmdPlayerTempBan.Text = "Temp Ban"
        Me.cmdPlayerTempBan.UseVisualStyleBackColor = True
        '
        'cmdPlayerKick
        '
        Me.cmdPlayerKick.Location = New System.Drawing.Point(647, 48)
        Me.cmdPlayerKick.Name = "cmdPlayerKick"
        Me.cmdPlayerKick.Size = New System.Drawing.Size(103, 23)
        Me.cmdPlayerKick.TabIndex = 4
        Me.cmdPlayerKick.Text = "Kick"
        Me.cmdPlayerKick.UseVisualStyleBackColor = True
        '
        'cmdPlayerGetList
        '
        Me.cmdPlayerGetList.Location = New System.Drawing.Point(647, 19)
        Me.cmdPlayerGetList.Name = "cmdPlayerGetList"
        Me.cmdPlayerGetList.Size = New System.Drawing.Size(103, 23)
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
        Me.gpPlayerMessage.Location = New System.Drawing.Point(6, 376)
        Me.gpPlayerMessage.Name = "gpPlayerMessage"
        Me.gpPlayerMessage.Size = New System.Drawing.Size(556, 109)
        Me.gpPlayerMessage.TabIndex = 2
        Me.gpPlayerMessage.TabStop = False
        Me.gpPlayerMessage.Text = "Send Message To Player"
    End Sub

End Class
