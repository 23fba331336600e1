Option Strict Off
Option Explicit On

Imports System.Threading

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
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
        Me.txtGameModeDomScoreLimit.MaxLength = 3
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
        Me.txtGameModeDmScoreLimit.MaxLength = 3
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
        Me.txtGameModeWarScoreLimit.MaxLength = 3
        Me.txtGameModeWarScoreLimit.Name = "txtGameModeWarScoreLimit"
        Me.txtGameModeWarScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeWarScoreLimit.TabIndex = 71
        '
        'cmdGameTypeSend
        '
        Me.cmdGameTypeSend.Location = New System.Drawing.Point(525, 16)
        Me.cmdGameTypeSend.Name = "cmdGameTypeSend"
        Me.cmdGameTypeSend.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameTypeSend.TabIndex = 25
        Me.cmdGameTypeSend.Text = "Send"
        Me.cmdGameTypeSend.UseVisualStyleBackColor = True
        '
        'cmdGameTypeGetAll
        '
        Me.cmdGameTypeGetAll.Location = New System.Drawing.Point(606, 16)
        Me.cmdGameTypeGetAll.Name = "cmdGameTypeGetAll"
        Me.cmdGameTypeGetAll.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameTypeGetAll.TabIndex = 24
        Me.cmdGameTypeGetAll.Text = "Get All"
        Me.cmdGameTypeGetAll.UseVisualStyleBackColor = True
        '
        'gbGameTypeSearchAndDestroy
        '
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
        Me.gbGameTypeSearchAndDestroy.Location = New System.Drawing.Point(3, 60)
        Me.gbGameTypeSearchAndDestroy.Name = "gbGameTypeSearchAndDestroy"
        Me.gbGameTypeSearchAndDestroy.Size = New System.Drawing.Size(323, 162)
        Me.gbGameTypeSearchAndDestroy.TabIndex = 5
        Me.gbGameTypeSearchAndDestroy.TabStop = False
        Me.gbGameTypeSearchAndDestroy.Text = "Search and Destroy"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(184, 101)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(54, 13)
        Me.Label62.TabIndex = 108
        Me.Label62.Text = "Qty Lives:"
        '
        'txtGameModeSdNumberLives
        '
        Me.txtGameModeSdNumberLives.Location = New System.Drawing.Point(244, 98)
        Me.txtGameModeSdNumberLives.MaxLength = 3
        Me.txtGameModeSdNumberLives.Name = "txtGameModeSdNumberLives"
        Me.txtGameModeSdNumberLives.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdNumberLives.TabIndex = 107
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(163, 75)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(75, 13)
        Me.Label61.TabIndex = 106
        Me.Label61.Text = "Spawnd Time:"
        '
        'txtGameModeSdSpawnDelay
        '
        Me.txtGameModeSdSpawnDelay.Location = New System.Drawing.Point(244, 72)
        Me.txtGameModeSdSpawnDelay.MaxLength = 3
        Me.txtGameModeSdSpawnDelay.Name = "txtGameModeSdSpawnDelay"
        Me.txtGameModeSdSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdSpawnDelay.TabIndex = 105
        '
        'cmdGameModeGetSd
        '
        Me.cmdGameModeGetSd.Location = New System.Drawing.Point(213, 127)
        Me.cmdGameModeGetSd.Name = "cmdGameModeGetSd"
        Me.cmdGameModeGetSd.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetSd.TabIndex = 102
        Me.cmdGameModeGetSd.Text = "Get"
        Me.cmdGameModeGetSd.UseVisualStyleBackColor = True
        '
        'chkGameModeSdMultiBomb
        '
        Me.chkGameModeSdMultiBomb.AutoSize = True
        Me.chkGameModeSdMultiBomb.Location = New System.Drawing.Point(111, 127)
        Me.chkGameModeSdMultiBomb.Name = "chkGameModeSdMultiBomb"
        Me.chkGameModeSdMultiBomb.Size = New System.Drawing.Size(78, 17)
        Me.chkGameModeSdMultiBomb.TabIndex = 97
        Me.chkGameModeSdMultiBomb.Text = "Multi Bomb"
        Me.chkGameModeSdMultiBomb.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(168, 49)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(70, 13)
        Me.Label49.TabIndex = 94
        Me.Label49.Text = "Defuse Time:"
        '
        'txtGameModeSdDefuseTime
        '
        Me.txtGameModeSdDefuseTime.Location = New System.Drawing.Point(244, 46)
        Me.txtGameModeSdDefuseTime.MaxLength = 3
        Me.txtGameModeSdDefuseTime.Name = "txtGameModeSdDefuseTime"
        Me.txtGameModeSdDefuseTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdDefuseTime.TabIndex = 93
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(178, 25)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 13)
        Me.Label50.TabIndex = 92
        Me.Label50.Text = "Plant Time:"
        '
        'txtGameModeSdPlantTime
        '
        Me.txtGameModeSdPlantTime.Location = New System.Drawing.Point(244, 20)
        Me.txtGameModeSdPlantTime.MaxLength = 3
        Me.txtGameModeSdPlantTime.Name = "txtGameModeSdPlantTime"
        Me.txtGameModeSdPlantTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdPlantTime.TabIndex = 91
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(39, 103)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(66, 13)
        Me.Label51.TabIndex = 90
        Me.Label51.Text = "Bomb Timer:"
        '
        'txtGameModeSdBombTimer
        '
        Me.txtGameModeSdBombTimer.Location = New System.Drawing.Point(111, 100)
        Me.txtGameModeSdBombTimer.MaxLength = 3
        Me.txtGameModeSdBombTimer.Name = "txtGameModeSdBombTimer"
        Me.txtGameModeSdBombTimer.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdBombTimer.TabIndex = 89
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(28, 77)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(77, 13)
        Me.Label52.TabIndex = 88
        Me.Label52.Text = "Round Switch:"
        '
        'txtGameModeSdRoundSwitch
        '
        Me.txtGameModeSdRoundSwitch.Location = New System.Drawing.Point(111, 74)
        Me.txtGameModeSdRoundSwitch.MaxLength = 3
        Me.txtGameModeSdRoundSwitch.Name = "txtGameModeSdRoundSwitch"
        Me.txtGameModeSdRoundSwitch.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdRoundSwitch.TabIndex = 87
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(48, 51)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(57, 13)
        Me.Label53.TabIndex = 86
        Me.Label53.Text = "Time Limit:"
        '
        'txtGameModeSdTimeLimit
        '
        Me.txtGameModeSdTimeLimit.Location = New System.Drawing.Point(111, 48)
        Me.txtGameModeSdTimeLimit.MaxLength = 3
        Me.txtGameModeSdTimeLimit.Name = "txtGameModeSdTimeLimit"
        Me.txtGameModeSdTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdTimeLimit.TabIndex = 85
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(43, 25)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(62, 13)
        Me.Label54.TabIndex = 84
        Me.Label54.Text = "Score Limit:"
        '
        'txtGameModeSdScoreLimit
        '
        Me.txtGameModeSdScoreLimit.Location = New System.Drawing.Point(111, 22)
        Me.txtGameModeSdScoreLimit.MaxLength = 3
        Me.txtGameModeSdScoreLimit.Name = "txtGameModeSdScoreLimit"
        Me.txtGameModeSdScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSdScoreLimit.TabIndex = 83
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
        Me.gbGameTypeSabotage.Location = New System.Drawing.Point(332, 60)
        Me.gbGameTypeSabotage.Name = "gbGameTypeSabotage"
        Me.gbGameTypeSabotage.Size = New System.Drawing.Size(322, 162)
        Me.gbGameTypeSabotage.TabIndex = 4
        Me.gbGameTypeSabotage.TabStop = False
        Me.gbGameTypeSabotage.Text = "Sabotage"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(178, 103)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(75, 13)
        Me.Label60.TabIndex = 104
        Me.Label60.Text = "Spawnd Time:"
        '
        'txtGameModeSabSpawnDelay
        '
        Me.txtGameModeSabSpawnDelay.Location = New System.Drawing.Point(259, 100)
        Me.txtGameModeSabSpawnDelay.MaxLength = 3
        Me.txtGameModeSabSpawnDelay.Name = "txtGameModeSabSpawnDelay"
        Me.txtGameModeSabSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabSpawnDelay.TabIndex = 103
        '
        'cmdGameModeGetSab
        '
        Me.cmdGameModeGetSab.Location = New System.Drawing.Point(228, 127)
        Me.cmdGameModeGetSab.Name = "cmdGameModeGetSab"
        Me.cmdGameModeGetSab.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetSab.TabIndex = 102
        Me.cmdGameModeGetSab.Text = "Get"
        Me.cmdGameModeGetSab.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(163, 77)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(90, 13)
        Me.Label40.TabIndex = 82
        Me.Label40.Text = "Hot Potato Timer:"
        '
        'txtGameModeSabHotPotato
        '
        Me.txtGameModeSabHotPotato.Location = New System.Drawing.Point(259, 74)
        Me.txtGameModeSabHotPotato.MaxLength = 3
        Me.txtGameModeSabHotPotato.Name = "txtGameModeSabHotPotato"
        Me.txtGameModeSabHotPotato.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabHotPotato.TabIndex = 81
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(183, 51)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(70, 13)
        Me.Label39.TabIndex = 80
        Me.Label39.Text = "Defuse Time:"
        '
        'txtGameModeSabDefuseTime
        '
        Me.txtGameModeSabDefuseTime.Location = New System.Drawing.Point(259, 48)
        Me.txtGameModeSabDefuseTime.MaxLength = 3
        Me.txtGameModeSabDefuseTime.Name = "txtGameModeSabDefuseTime"
        Me.txtGameModeSabDefuseTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabDefuseTime.TabIndex = 79
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(193, 27)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(60, 13)
        Me.Label38.TabIndex = 78
        Me.Label38.Text = "Plant Time:"
        '
        'txtGameModeSabPlantTime
        '
        Me.txtGameModeSabPlantTime.Location = New System.Drawing.Point(259, 22)
        Me.txtGameModeSabPlantTime.MaxLength = 3
        Me.txtGameModeSabPlantTime.Name = "txtGameModeSabPlantTime"
        Me.txtGameModeSabPlantTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabPlantTime.TabIndex = 77
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(41, 103)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 13)
        Me.Label37.TabIndex = 76
        Me.Label37.Text = "Bomb Timer:"
        '
        'txtGameModeSabBombTimer
        '
        Me.txtGameModeSabBombTimer.Location = New System.Drawing.Point(113, 100)
        Me.txtGameModeSabBombTimer.MaxLength = 3
        Me.txtGameModeSabBombTimer.Name = "txtGameModeSabBombTimer"
        Me.txtGameModeSabBombTimer.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabBombTimer.TabIndex = 75
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(30, 77)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 13)
        Me.Label36.TabIndex = 74
        Me.Label36.Text = "Round Switch:"
        '
        'txtGameModeSabRoundSwitch
        '
        Me.txtGameModeSabRoundSwitch.Location = New System.Drawing.Point(113, 74)
        Me.txtGameModeSabRoundSwitch.MaxLength = 3
        Me.txtGameModeSabRoundSwitch.Name = "txtGameModeSabRoundSwitch"
        Me.txtGameModeSabRoundSwitch.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabRoundSwitch.TabIndex = 73
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(50, 51)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 13)
        Me.Label35.TabIndex = 72
        Me.Label35.Text = "Time Limit:"
        '
        'txtGameModeSabTimeLimit
        '
        Me.txtGameModeSabTimeLimit.Location = New System.Drawing.Point(113, 48)
        Me.txtGameModeSabTimeLimit.MaxLength = 3
        Me.txtGameModeSabTimeLimit.Name = "txtGameModeSabTimeLimit"
        Me.txtGameModeSabTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeSabTimeLimit.TabIndex = 71
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(45, 25)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(62, 13)
        Me.Label34.TabIndex = 70
        Me.Label34.Text = "Score Limit:"
        '
        'txtGameModeSabScoreLimit
        '
        Me.txtGameModeSabScoreLimit.Location = New System.Drawing.Point(113, 22)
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
        Me.gbGameTpye.Location = New System.Drawing.Point(3, 3)
        Me.gbGameTpye.Name = "gbGameTpye"
        Me.gbGameTpye.Size = New System.Drawing.Size(485, 51)
        Me.gbGameTpye.TabIndex = 0
        Me.gbGameTpye.TabStop = False
        Me.gbGameTpye.Text = "Game Type"
        '
        'cmdGameModeGetGameType
        '
        Me.cmdGameModeGetGameType.Location = New System.Drawing.Point(395, 16)
        Me.cmdGameModeGetGameType.Name = "cmdGameModeGetGameType"
        Me.cmdGameModeGetGameType.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetGameType.TabIndex = 23
        Me.cmdGameModeGetGameType.Text = "Get"
        Me.cmdGameModeGetGameType.UseVisualStyleBackColor = True
        '
        'rbGameModeSearchAndDestroy
        '
        Me.rbGameModeSearchAndDestroy.AutoSize = True
        Me.rbGameModeSearchAndDestroy.Location = New System.Drawing.Point(298, 19)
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
        Me.rbGameModeFreeForAll.Location = New System.Drawing.Point(90, 19)
        Me.rbGameModeFreeForAll.Name = "rbGameModeFreeForAll"
        Me.rbGameModeFreeForAll.Size = New System.Drawing.Size(78, 17)
        Me.rbGameModeFreeForAll.TabIndex = 21
        Me.rbGameModeFreeForAll.TabStop = True
        Me.rbGameModeFreeForAll.Text = "Free For All"
        Me.rbGameModeFreeForAll.UseVisualStyleBackColor = True
        '
        'rbGameModeWar
        '
        Me.rbGameModeWar.AutoSize = True
        Me.rbGameModeWar.Location = New System.Drawing.Point(344, 19)
        Me.rbGameModeWar.Name = "rbGameModeWar"
        Me.rbGameModeWar.Size = New System.Drawing.Size(45, 17)
        Me.rbGameModeWar.TabIndex = 20
        Me.rbGameModeWar.TabStop = True
        Me.rbGameModeWar.Text = "War"
        Me.rbGameModeWar.UseVisualStyleBackColor = True
        '
        'rbGameModeSabotage
        '
        Me.rbGameModeSabotage.AutoSize = True
        Me.rbGameModeSabotage.Location = New System.Drawing.Point(221, 19)
        Me.rbGameModeSabotage.Name = "rbGameModeSabotage"
        Me.rbGameModeSabotage.Size = New System.Drawing.Size(71, 17)
        Me.rbGameModeSabotage.TabIndex = 19
        Me.rbGameModeSabotage.TabStop = True
        Me.rbGameModeSabotage.Text = "Sabotage"
        Me.rbGameModeSabotage.UseVisualStyleBackColor = True
        '
        'rbGameModeDomination
        '
        Me.rbGameModeDomination.AutoSize = True
        Me.rbGameModeDomination.Location = New System.Drawing.Point(6, 19)
        Me.rbGameModeDomination.Name = "rbGameModeDomination"
        Me.rbGameModeDomination.Size = New System.Drawing.Size(78, 17)
        Me.rbGameModeDomination.TabIndex = 18
        Me.rbGameModeDomination.TabStop = True
        Me.rbGameModeDomination.Text = "Domination"
        Me.rbGameModeDomination.UseVisualStyleBackColor = True
        '
        'rbGameModeHeadQuarters
        '
        Me.rbGameModeHeadQuarters.AutoSize = True
        Me.rbGameModeHeadQuarters.Location = New System.Drawing.Point(174, 19)
        Me.rbGameModeHeadQuarters.Name = "rbGameModeHeadQuarters"
        Me.rbGameModeHeadQuarters.Size = New System.Drawing.Size(41, 17)
        Me.rbGameModeHeadQuarters.TabIndex = 17
        Me.rbGameModeHeadQuarters.TabStop = True
        Me.rbGameModeHeadQuarters.Text = "HQ"
        Me.rbGameModeHeadQuarters.UseVisualStyleBackColor = True
        '
        'tpWeapons
        '
        Me.tpWeapons.Controls.Add(Me.Label41)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsAssaultRifles)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsGrenades)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsPistols)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsSniperRifles)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsLMG)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsShotguns)
        Me.tpWeapons.Controls.Add(Me.cmdWeaponsSend)
        Me.tpWeapons.Controls.Add(Me.cmdWeaponsGetAll)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsSMG)
        Me.tpWeapons.Location = New System.Drawing.Point(4, 22)
        Me.tpWeapons.Name = "tpWeapons"
        Me.tpWeapons.Size = New System.Drawing.Size(684, 452)
        Me.tpWeapons.TabIndex = 8
        Me.tpWeapons.Text = "Weapons"
        Me.tpWeapons.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(514, 47)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(156, 94)
        Me.Label41.TabIndex = 9
        Me.Label41.Text = "This feature requires the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "modwarfare mod to be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "installed on your server." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Information on this mod" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and be found on the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RconMax(MW) website."
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbWeaponsAssaultRifles
        '
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.cmdWeaponsGetAssultRifles)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsMP44)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsM14)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsG36C)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsG3)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsM4)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsAK47)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsM16)
        Me.gbWeaponsAssaultRifles.Location = New System.Drawing.Point(3, 3)
        Me.gbWeaponsAssaultRifles.Name = "gbWeaponsAssaultRifles"
        Me.gbWeaponsAssaultRifles.Size = New System.Drawing.Size(121, 212)
        Me.gbWeaponsAssaultRifles.TabIndex = 8
        Me.gbWeaponsAssaultRifles.TabStop = False
        Me.gbWeaponsAssaultRifles.Text = "Assault Rifles"
        '
        'cmdWeaponsGetAssultRifles
        '
        Me.cmdWeaponsGetAssultRifles.Location = New System.Drawing.Point(40, 180)
        Me.cmdWeaponsGetAssultRifles.Name = "cmdWeaponsGetAssultRifles"
        Me.cmdWeaponsGetAssultRifles.Size = New System.Drawing.Size(75, 23)
        Me.cmdWeaponsGetAssultRifles.TabIndex = 12
        Me.cmdWeaponsGetAssultRifles.Text = "Get"
        Me.cmdWeaponsGetAssultRifles.UseVisualStyleBackColor = True
        '
        'chkWeaponsMP44
        '
        Me.chkWeaponsMP44.AutoSize = True
        Me.chkWeaponsMP44.Location = New System.Drawing.Point(6, 157)
        Me.chkWeaponsMP44.Name = "chkWeaponsMP44"
        Me.chkWeaponsMP44.Size = New System.Drawing.Size(54, 17)
        Me.chkWeaponsMP44.TabIndex = 11
        Me.chkWeaponsMP44.Text = "MP44"
        Me.chkWeaponsMP44.UseVisualStyleBackColor = True
        '
        'chkWeaponsM14
        '
        Me.chkWeaponsM14.AutoSize = True
        Me.chkWeaponsM14.Location = New System.Drawing.Point(6, 134)
        Me.chkWeaponsM14.Name = "chkWeaponsM14"
        Me.chkWeaponsM14.Size = New System.Drawing.Size(47, 17)
        Me.chkWeaponsM14.TabIndex = 10
        Me.chkWeaponsM14.Text = "M14"
        Me.chkWeaponsM14.UseVisualStyleBackColor = True
        '
        'chkWeaponsG36C
        '
        Me.chkWeaponsG36C.AutoSize = True
        Me.chkWeaponsG36C.Location = New System.Drawing.Point(6, 111)
        Me.chkWeaponsG36C.Name = "chkWeaponsG36C"
        Me.chkWeaponsG36C.Size = New System.Drawing.Size(53, 17)
        Me.chkWeaponsG36C.TabIndex = 9
        Me.chkWeaponsG36C.Text = "G36C"
        Me.chkWeaponsG36C.UseVisualStyleBackColor = True
        '
        'chkWeaponsG3
        '
        Me.chkWeaponsG3.AutoSize = True
        Me.chkWeaponsG3.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsG3.Name = "chkWeaponsG3"
        Me.chkWeaponsG3.Size = New System.Drawing.Size(40, 17)
        Me.chkWeaponsG3.TabIndex = 8
        Me.chkWeaponsG3.Text = "G3"
        Me.chkWeaponsG3.UseVisualStyleBackColor = True
        '
        'chkWeaponsM4
        '
        Me.chkWeaponsM4.AutoSize = True
        Me.chkWeaponsM4.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsM4.Name = "chkWeaponsM4"
        Me.chkWeaponsM4.Size = New System.Drawing.Size(41, 17)
        Me.chkWeaponsM4.TabIndex = 7
        Me.chkWeaponsM4.Text = "M4"
        Me.chkWeaponsM4.UseVisualStyleBackColor = True
        '
        'chkWeaponsAK47
        '
        Me.chkWeaponsAK47.AutoSize = True
        Me.chkWeaponsAK47.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsAK47.Name = "chkWeaponsAK47"
        Me.chkWeaponsAK47.Size = New System.Drawing.Size(52, 17)
        Me.chkWeaponsAK47.TabIndex = 6
        Me.chkWeaponsAK47.Text = "AK47"
        Me.chkWeaponsAK47.UseVisualStyleBackColor = True
        '
        'chkWeaponsM16
        '
        Me.chkWeaponsM16.AutoSize = True
        Me.chkWeaponsM16.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsM16.Name = "chkWeaponsM16"
        Me.chkWeaponsM16.Size = New System.Drawing.Size(47, 17)
        Me.chkWeaponsM16.TabIndex = 5
        Me.chkWeaponsM16.Text = "M16"
        Me.chkWeaponsM16.UseVisualStyleBackColor = True
        '
        'gbWeaponsGrenades
        '
        Me.gbWeaponsGrenades.Controls.Add(Me.cmdWeaponsGetGrenades)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsSmoke)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsFlash)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsConcussion)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsFrag)
        Me.gbWeaponsGrenades.Location = New System.Drawing.Point(257, 174)
        Me.gbWeaponsGrenades.Name = "gbWeaponsGrenades"
        Me.gbWeaponsGrenades.Size = New System.Drawing.Size(124, 141)
        Me.gbWeaponsGrenades.TabIndex = 7
        Me.gbWeaponsGrenades.TabStop = False
        Me.gbWeaponsGrenades.Text = "Grenades"
        '
        'cmdWeaponsGetGrenades
        '
        Me.cmdWeaponsGetGrenades.Location = New System.Drawing.Point(43, 111)
        Me.cmdWeaponsGetGrenades.Name = "cmdWeaponsGetGrenades"
        Me.cmdWeaponsGetGrenades.Size = New System.Drawing.Size(75, 23)
        Me.cmdWeaponsGetGrenades.TabIndex = 5
        Me.cmdWeaponsGetGrenades.Text = "Get"
        Me.cmdWeaponsGetGrenades.UseVisualStyleBackColor = True
        '
        'chkWeaponsSmoke
        '
        Me.chkWeaponsSmoke.AutoSize = True
        Me.chkWeaponsSmoke.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsSmoke.Name = "chkWeaponsSmoke"
        Me.chkWeaponsSmoke.Size = New System.Drawing.Size(59, 17)
        Me.chkWeaponsSmoke.TabIndex = 4
        Me.chkWeaponsSmoke.Text = "Smoke"
        Me.chkWeaponsSmoke.UseVisualStyleBackColor = True
        '
        'chkWeaponsFlash
        '
        Me.chkWeaponsFlash.AutoSize = True
        Me.chkWeaponsFlash.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsFlash.Name = "chkWeaponsFlash"
        Me.chkWeaponsFlash.Size = New System.Drawing.Size(51, 17)
        Me.chkWeaponsFlash.TabIndex = 3
        Me.chkWeaponsFlash.Text = "Flash"
        Me.chkWeaponsFlash.UseVisualStyleBackColor = True
        '
        'chkWeaponsConcussion
        '
        Me.chkWeaponsConcussion.AutoSize = True
        Me.chkWeaponsConcussion.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsConcussion.Name = "chkWeaponsConcussion"
        Me.chkWeaponsConcussion.Size = New System.Drawing.Size(81, 17)
        Me.chkWeaponsConcussion.TabIndex = 2
        Me.chkWeaponsConcussion.Text = "Concussion"
        Me.chkWeaponsConcussion.UseVisualStyleBackColor = True
        '
        'chkWeaponsFrag
        '
        Me.chkWeaponsFrag.AutoSize = True
        Me.chkWeaponsFrag.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsFrag.Name = "chkWeaponsFrag"
        Me.chkWeaponsFrag.Size = New System.Drawing.Size(47, 17)
        Me.chkWeaponsFrag.TabIndex = 1
        Me.chkWeaponsFrag.Text = "Frag"
        Me.chkWeaponsFrag.UseVisualStyleBackColor = True
        '
        'gbWeaponsPistols
        '
        Me.gbWeaponsPistols.Controls.Add(Me.cmdWeaponsGetPistols)
        Me.gbWeaponsPistols.Controls.Add(Me.chkWeaponsDesertEagleGold)
        Me.gbWeaponsPistols.Controls.Add(Me.chkWeaponsDesertEagle)
        Me.gbWeaponsPistols.Controls.Add(Me.chkWeaponsUSP)
        Me.gbWeaponsPistols.Controls.Add(Me.chkWeaponsColt45)
        Me.gbWeaponsPistols.Controls.Add(Me.chkWeaponsBeretta)
        Me.gbWeaponsPistols.Location = New System.Drawing.Point(257, 3)
        Me.gbWeaponsPistols.Name = "gbWeaponsPistols"
        Me.gbWeaponsPistols.Size = New System.Drawing.Size(121, 165)
        Me.gbWeaponsPistols.TabIndex = 6
        Me.gbWeaponsPistols.TabStop = False
        Me.gbWeaponsPistols.Text = "Pistols"
        '
        'cmdWeaponsGetPistols
        '
        Me.cmdWeaponsGetPistols.Location = New System.Drawing.Point(40, 134)
        Me.cmdWeaponsGetPistols.Name = "cmdWeaponsGetPistols"
        Me.cmdWeaponsGetPistols.Size = New System.Drawing.Size(75, 23)
        Me.cmdWeaponsGetPistols.TabIndex = 10
        Me.cmdWeaponsGetPistols.Text = "Get"
        Me.cmdWeaponsGetPistols.UseVisualStyleBackColor = True
        '
        'chkWeaponsDesertEagleGold
        '
        Me.chkWeaponsDesertEagleGold.AutoSize = True
        Me.chkWeaponsDesertEagleGold.Location = New System.Drawing.Point(6, 111)
        Me.chkWeaponsDesertEagleGold.Name = "chkWeaponsDesertEagleGold"
        Me.chkWeaponsDesertEagleGold.Size = New System.Drawing.Size(112, 17)
        Me.chkWeaponsDesertEagleGold.TabIndex = 9
        Me.chkWeaponsDesertEagleGold.Text = "Desert Eagle Gold"
        Me.chkWeaponsDesertEagleGold.UseVisualStyleBackColor = True
        '
        'chkWeaponsDesertEagle
        '
        Me.chkWeaponsDesertEagle.AutoSize = True
        Me.chkWeaponsDesertEagle.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsDesertEagle.Name = "chkWeaponsDesertEagle"
        Me.chkWeaponsDesertEagle.Size = New System.Drawing.Size(87, 17)
        Me.chkWeaponsDesertEagle.TabIndex = 8
        Me.chkWeaponsDesertEagle.Text = "Desert Eagle"
        Me.chkWeaponsDesertEagle.UseVisualStyleBackColor = True
        '
        'chkWeaponsUSP
        '
        Me.chkWeaponsUSP.AutoSize = True
        Me.chkWeaponsUSP.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsUSP.Name = "chkWeaponsUSP"
        Me.chkWeaponsUSP.Size = New System.Drawing.Size(48, 17)
        Me.chkWeaponsUSP.TabIndex = 7
        Me.chkWeaponsUSP.Text = "USP"
        Me.chkWeaponsUSP.UseVisualStyleBackColor = True
        '
        'chkWeaponsColt45
        '
        Me.chkWeaponsColt45.AutoSize = True
        Me.chkWeaponsColt45.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsColt45.Name = "chkWeaponsColt45"
        Me.chkWeaponsColt45.Size = New System.Drawing.Size(56, 17)
        Me.chkWeaponsColt45.TabIndex = 6
        Me.chkWeaponsColt45.Text = "Colt45"
        Me.chkWeaponsColt45.UseVisualStyleBackColor = True
        '
        'chkWeaponsBeretta
        '
        Me.chkWeaponsBeretta.AutoSize = True
        Me.chkWeaponsBeretta.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsBeretta.Name = "chkWeaponsBeretta"
        Me.chkWeaponsBeretta.Size = New System.Drawing.Size(60, 17)
        Me.chkWeaponsBeretta.TabIndex = 5
        Me.chkWeaponsBeretta.Text = "Beretta"
        Me.chkWeaponsBeretta.UseVisualStyleBackColor = True
        '
        'gbWeaponsSniperRifles
        '
        Me.gbWeaponsSniperRifles.Controls.Add(Me.cmdWeaponsGetSniperRifles)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkWeaponsM21)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkWeaponsRemington700)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkWeaponsBarrett)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkWeaponsM40A3)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkWeaponsDragunov)
        Me.gbWeaponsSniperRifles.Location = New System.Drawing.Point(3, 221)
        Me.gbWeaponsSniperRifles.Name = "gbWeaponsSniperRifles"
        Me.gbWeaponsSniperRifles.Size = New System.Drawing.Size(121, 166)
        Me.gbWeaponsSniperRifles.TabIndex = 5
        Me.gbWeaponsSniperRifles.TabStop = False
        Me.gbWeaponsSniperRifles.Text = "Sniper Rifles"
        '
        'cmdWeaponsGetSniperRifles
        '
        Me.cmdWeaponsGetSniperRifles.Location = New System.Drawing.Point(40, 134)
        Me.cmdWeaponsGetSniperRifles.Name = "cmdWeaponsGetSniperRifles"
        Me.cmdWeaponsGetSniperRifles.Size = New System.Drawing.Size(75, 23)
        Me.cmdWeaponsGetSniperRifles.TabIndex = 10
        Me.cmdWeaponsGetSniperRifles.Text = "Get"
        Me.cmdWeaponsGetSniperRifles.UseVisualStyleBackColor = True
        '
        'chkWeaponsM21
        '
        Me.chkWeaponsM21.AutoSize = True
        Me.chkWeaponsM21.Location = New System.Drawing.Point(6, 111)
        Me.chkWeaponsM21.Name = "chkWeaponsM21"
        Me.chkWeaponsM21.Size = New System.Drawing.Size(47, 17)
        Me.chkWeaponsM21.TabIndex = 9
        Me.chkWeaponsM21.Text = "M21"
        Me.chkWeaponsM21.UseVisualStyleBackColor = True
        '
        'chkWeaponsRemington700
        '
        Me.chkWeaponsRemington700.AutoSize = True
        Me.chkWeaponsRemington700.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsRemington700.Name = "chkWeaponsRemington700"
        Me.chkWeaponsRemington700.Size = New System.Drawing.Size(98, 17)
        Me.chkWeaponsRemington700.TabIndex = 8
        Me.chkWeaponsRemington700.Text = "Ramington 700"
        Me.chkWeaponsRemington700.UseVisualStyleBackColor = True
        '
        'chkWeaponsBarrett
        '
        Me.chkWeaponsBarrett.AutoSize = True
        Me.chkWeaponsBarrett.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsBarrett.Name = "chkWeaponsBarrett"
        Me.chkWeaponsBarrett.Size = New System.Drawing.Size(57, 17)
        Me.chkWeaponsBarrett.TabIndex = 7
        Me.chkWeaponsBarrett.Text = "Barrett"
        Me.chkWeaponsBarrett.UseVisualStyleBackColor = True
        '
        'chkWeaponsM40A3
        '
        Me.chkWeaponsM40A3.AutoSize = True
        Me.chkWeaponsM40A3.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsM40A3.Name = "chkWeaponsM40A3"
        Me.chkWeaponsM40A3.Size = New System.Drawing.Size(60, 17)
        Me.chkWeaponsM40A3.TabIndex = 6
        Me.chkWeaponsM40A3.Text = "M40A3"
        Me.chkWeaponsM40A3.UseVisualStyleBackColor = True
        '
        'chkWeaponsDragunov
        '
        Me.chkWeaponsDragunov.AutoSize = True
        Me.chkWeaponsDragunov.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsDragunov.Name = "chkWeaponsDragunov"
        Me.chkWeaponsDragunov.Size = New System.Drawing.Size(73, 17)
        Me.chkWeaponsDragunov.TabIndex = 5
        Me.chkWeaponsDragunov.Text = "Dragunov"
        Me.chkWeaponsDragunov.UseVisualStyleBackColor = True
        '
        'gbWeaponsLMG
        '
        Me.gbWeaponsLMG.Controls.Add(Me.cmdWeaponsGetLMG)
        Me.gbWeaponsLMG.Controls.Add(Me.chkWeaponsM60E4)
        Me.gbWeaponsLMG.Controls.Add(Me.chkWeaponsRPD)
        Me.gbWeaponsLMG.Controls.Add(Me.chkWeaponsSAW)
        Me.gbWeaponsLMG.Location = New System.Drawing.Point(130, 174)
        Me.gbWeaponsLMG.Name = "gbWeaponsLMG"
        Me.gbWeaponsLMG.Size = New System.Drawing.Size(121, 141)
        Me.gbWeaponsLMG.TabIndex = 4
        Me.gbWeaponsLMG.TabStop = False
        Me.gbWeaponsLMG.Text = "LMG"
        '
        'cmdWeaponsGetLMG
        '
        Me.cmdWeaponsGetLMG.Location = New System.Drawing.Point(40, 111)
        Me.cmdWeaponsGetLMG.Name = "cmdWeaponsGetLMG"
        Me.cmdWeaponsGetLMG.Size = New System.Drawing.Size(75, 23)
        Me.cmdWeaponsGetLMG.TabIndex = 6
        Me.cmdWeaponsGetLMG.Text = "Get"
        Me.cmdWeaponsGetLMG.UseVisualStyleBackColor = True
        '
        'chkWeaponsM60E4
        '
        Me.chkWeaponsM60E4.AutoSize = True
        Me.chkWeaponsM60E4.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsM60E4.Name = "chkWeaponsM60E4"
        Me.chkWeaponsM60E4.Size = New System.Drawing.Size(60, 17)
        Me.chkWeaponsM60E4.TabIndex = 5
        Me.chkWeaponsM60E4.Text = "M60E4"
        Me.chkWeaponsM60E4.UseVisualStyleBackColor = True
        '
        'chkWeaponsRPD
        '
        Me.chkWeaponsRPD.AutoSize = True
        Me.chkWeaponsRPD.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsRPD.Name = "chkWeaponsRPD"
        Me.chkWeaponsRPD.Size = New System.Drawing.Size(49, 17)
        Me.chkWeaponsRPD.TabIndex = 4
        Me.chkWeaponsRPD.Text = "RPD"
        Me.chkWeaponsRPD.UseVisualStyleBackColor = True
        '
        'chkWeaponsSAW
        '
        Me.chkWeaponsSAW.AutoSize = True
        Me.chkWeaponsSAW.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsSAW.Name = "chkWeaponsSAW"
        Me.chkWeaponsSAW.Size = New System.Drawing.Size(51, 17)
        Me.chkWeaponsSAW.TabIndex = 3
        Me.chkWeaponsSAW.Text = "SAW"
        Me.chkWeaponsSAW.UseVisualStyleBackColor = True
        '
        'gbWeaponsShotguns
        '
        Me.gbWeaponsShotguns.Controls.Add(Me.cmdWeaponsGetShotguns)
        Me.gbWeaponsShotguns.Controls.Add(Me.chkWeaponsWinchester1200)
        Me.gbWeaponsShotguns.Controls.Add(Me.chkWeaponsM1014)
        Me.gbWeaponsShotguns.Location = New System.Drawing.Point(130, 322)
        Me.gbWeaponsShotguns.Name = "gbWeaponsShotguns"
        Me.gbWeaponsShotguns.Size = New System.Drawing.Size(251, 74)
        Me.gbWeaponsShotguns.TabIndex = 3
        Me.gbWeaponsShotguns.TabStop = False
        Me.gbWeaponsShotguns.Text = "Shotguns"
        '
        'cmdWeaponsGetShotguns
        '
        Me.cmdWeaponsGetShotguns.Location = New System.Drawing.Point(170, 42)
        Me.cmdWeaponsGetShotguns.Name = "cmdWeaponsGetShotguns"
        Me.cmdWeaponsGetShotguns.Size = New System.Drawing.Size(75, 23)
        Me.cmdWeaponsGetShotguns.TabIndex = 8
        Me.cmdWeaponsGetShotguns.Text = "Get"
        Me.cmdWeaponsGetShotguns.UseVisualStyleBackColor = True
        '
        'chkWeaponsWinchester1200
        '
        Me.chkWeaponsWinchester1200.AutoSize = True
        Me.chkWeaponsWinchester1200.Location = New System.Drawing.Point(133, 19)
        Me.chkWeaponsWinchester1200.Name = "chkWeaponsWinchester1200"
        Me.chkWeaponsWinchester1200.Size = New System.Drawing.Size(107, 17)
        Me.chkWeaponsWinchester1200.TabIndex = 7
        Me.chkWeaponsWinchester1200.Text = "Winchester 1200"
        Me.chkWeaponsWinchester1200.UseVisualStyleBackColor = True
        '
        'chkWeaponsM1014
        '
        Me.chkWeaponsM1014.AutoSize = True
        Me.chkWeaponsM1014.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsM1014.Name = "chkWeaponsM1014"
        Me.chkWeaponsM1014.Size = New System.Drawing.Size(59, 17)
        Me.chkWeaponsM1014.TabIndex = 6
        Me.chkWeaponsM1014.Text = "M1014"
        Me.chkWeaponsM1014.UseVisualStyleBackColor = True
        '
        'cmdWeaponsSend
        '
        Me.cmdWeaponsSend.Location = New System.Drawing.Point(595, 21)
        Me.cmdWeaponsSend.Name = "cmdWeaponsSend"
        Me.cmdWeaponsSend.Size = New System.Drawing.Size(75, 23)
        Me.cmdWeaponsSend.TabIndex = 2
        Me.cmdWeaponsSend.Text = "Send"
        Me.cmdWeaponsSend.UseVisualStyleBackColor = True
        '
        'cmdWeaponsGetAll
        '
        Me.cmdWeaponsGetAll.Location = New System.Drawing.Point(514, 21)
        Me.cmdWeaponsGetAll.Name = "cmdWeaponsGetAll"
        Me.cmdWeaponsGetAll.Size = New System.Drawing.Size(75, 23)
        Me.cmdWeaponsGetAll.TabIndex = 1
        Me.cmdWeaponsGetAll.Text = "Get All"
        Me.cmdWeaponsGetAll.UseVisualStyleBackColor = True
        '
        'gbWeaponsSMG
        '
        Me.gbWeaponsSMG.Controls.Add(Me.cmdWeaponsGetSMG)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsP90)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsAK47U)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsUZI)
    End Sub
End Class
