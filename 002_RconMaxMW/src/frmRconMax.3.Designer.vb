Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRconMax))
        'gbServerSpectate
        '
        Me.gbServerSpectate.Controls.Add(Me.rbServerSpectateTeam)
        Me.gbServerSpectate.Controls.Add(Me.rbServerSpectateOff)
        Me.gbServerSpectate.Location = New System.Drawing.Point(6, 303)
        Me.gbServerSpectate.Name = "gbServerSpectate"
        Me.gbServerSpectate.Size = New System.Drawing.Size(188, 43)
        Me.gbServerSpectate.TabIndex = 19
        Me.gbServerSpectate.TabStop = False
        Me.gbServerSpectate.Text = "Spectate"
        '
        'rbServerSpectateFree
        '
        Me.rbServerSpectateFree.AutoSize = True
        Me.rbServerSpectateFree.Location = New System.Drawing.Point(109, 19)
        Me.rbServerSpectateFree.Name = "rbServerSpectateFree"
        Me.rbServerSpectateFree.Size = New System.Drawing.Size(46, 17)
        Me.rbServerSpectateFree.TabIndex = 2
        Me.rbServerSpectateFree.TabStop = True
        Me.rbServerSpectateFree.Text = "Free"
        Me.rbServerSpectateFree.UseVisualStyleBackColor = True
        '
        'rbServerSpectateTeam
        '
        Me.rbServerSpectateTeam.AutoSize = True
        Me.rbServerSpectateTeam.Location = New System.Drawing.Point(51, 19)
        Me.rbServerSpectateTeam.Name = "rbServerSpectateTeam"
        Me.rbServerSpectateTeam.Size = New System.Drawing.Size(52, 17)
        Me.rbServerSpectateTeam.TabIndex = 1
        Me.rbServerSpectateTeam.TabStop = True
        Me.rbServerSpectateTeam.Text = "Team"
        Me.rbServerSpectateTeam.UseVisualStyleBackColor = True
        '
        'rbServerSpectateOff
        '
        Me.rbServerSpectateOff.AutoSize = True
        Me.rbServerSpectateOff.Location = New System.Drawing.Point(6, 19)
        Me.rbServerSpectateOff.Name = "rbServerSpectateOff"
        Me.rbServerSpectateOff.Size = New System.Drawing.Size(39, 17)
        Me.rbServerSpectateOff.TabIndex = 0
        Me.rbServerSpectateOff.TabStop = True
        Me.rbServerSpectateOff.Text = "Off"
        Me.rbServerSpectateOff.UseVisualStyleBackColor = True
        '
        'tpServerOther
        '
        Me.tpServerOther.Controls.Add(Me.gbServerOther)
        Me.tpServerOther.Location = New System.Drawing.Point(4, 49)
        Me.tpServerOther.Name = "tpServerOther"
        Me.tpServerOther.Size = New System.Drawing.Size(768, 535)
        Me.tpServerOther.TabIndex = 4
        Me.tpServerOther.Text = "Server Other"
        Me.tpServerOther.UseVisualStyleBackColor = True
        '
        'gbServerOther
        '
        Me.gbServerOther.Controls.Add(Me.GroupBox1)
        Me.gbServerOther.Controls.Add(Me.gbGamePlayOptions)
        Me.gbServerOther.Controls.Add(Me.gbPunkBuster)
        Me.gbServerOther.Location = New System.Drawing.Point(0, 0)
        Me.gbServerOther.Name = "gbServerOther"
        Me.gbServerOther.Size = New System.Drawing.Size(768, 370)
        Me.gbServerOther.TabIndex = 79
        Me.gbServerOther.TabStop = False
        Me.gbServerOther.Text = "Server Other"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdHeliSend)
        Me.GroupBox1.Controls.Add(Me.Label131)
        Me.GroupBox1.Controls.Add(Me.cmdHeliGet)
        Me.GroupBox1.Controls.Add(Me.txtHeliTurretSize)
        Me.GroupBox1.Controls.Add(Me.Label130)
        Me.GroupBox1.Controls.Add(Me.txtHeliMaxHealth)
        Me.GroupBox1.Controls.Add(Me.Label129)
        Me.GroupBox1.Controls.Add(Me.Label128)
        Me.GroupBox1.Controls.Add(Me.cmbHeliTargetRecognition)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 221)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(333, 140)
        Me.GroupBox1.TabIndex = 78
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Helicopter Settings"
        '
        'cmdHeliSend
        '
        Me.cmdHeliSend.Location = New System.Drawing.Point(115, 111)
        Me.cmdHeliSend.Name = "cmdHeliSend"
        Me.cmdHeliSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdHeliSend.TabIndex = 83
        Me.cmdHeliSend.Text = "Send"
        Me.cmdHeliSend.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(168, 13)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(160, 111)
        Me.Label131.TabIndex = 82
        Me.Label131.Text = "You can change these" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "helicopter settings on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ranked servers due to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a bug in COD4 (1.5)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "InfinityWard may fix this" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "so that it will only work" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on unranked servers."
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdHeliGet
        '
        Me.cmdHeliGet.Location = New System.Drawing.Point(6, 111)
        Me.cmdHeliGet.Name = "cmdHeliGet"
        Me.cmdHeliGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdHeliGet.TabIndex = 76
        Me.cmdHeliGet.Text = "Get"
        Me.cmdHeliGet.UseVisualStyleBackColor = True
        '
        'txtHeliTurretSize
        '
        Me.txtHeliTurretSize.Location = New System.Drawing.Point(113, 72)
        Me.txtHeliTurretSize.MaxLength = 4
        Me.txtHeliTurretSize.Name = "txtHeliTurretSize"
        Me.txtHeliTurretSize.Size = New System.Drawing.Size(46, 20)
        Me.txtHeliTurretSize.TabIndex = 80
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(26, 75)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(81, 13)
        Me.Label130.TabIndex = 81
        Me.Label130.Text = "Turret Clip Size:"
        '
        'txtHeliMaxHealth
        '
        Me.txtHeliMaxHealth.Location = New System.Drawing.Point(113, 46)
        Me.txtHeliMaxHealth.MaxLength = 4
        Me.txtHeliMaxHealth.Name = "txtHeliMaxHealth"
        Me.txtHeliMaxHealth.Size = New System.Drawing.Size(46, 20)
        Me.txtHeliMaxHealth.TabIndex = 78
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(43, 49)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(64, 13)
        Me.Label129.TabIndex = 79
        Me.Label129.Text = "Max Health:"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(6, 22)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(101, 13)
        Me.Label128.TabIndex = 78
        Me.Label128.Text = "Target Recognition:"
        '
        'cmbHeliTargetRecognition
        '
        Me.cmbHeliTargetRecognition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHeliTargetRecognition.FormattingEnabled = True
        Me.cmbHeliTargetRecognition.Items.AddRange(New Object() {"0", "0.1", "0.2", "0.3", "0.4", "0.5", "0.6", "0.7", "0.8", "0.9", "1"})
        Me.cmbHeliTargetRecognition.Location = New System.Drawing.Point(113, 19)
        Me.cmbHeliTargetRecognition.Name = "cmbHeliTargetRecognition"
        Me.cmbHeliTargetRecognition.Size = New System.Drawing.Size(46, 21)
        Me.cmbHeliTargetRecognition.TabIndex = 0
        '
        'gbGamePlayOptions
        '
        Me.gbGamePlayOptions.Controls.Add(Me.chkGamePlayOptionsRestartMap)
        Me.gbGamePlayOptions.Controls.Add(Me.gbGravityControl)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerHardcore)
        Me.gbGamePlayOptions.Controls.Add(Me.cmdServerOtherSend)
        Me.gbGamePlayOptions.Controls.Add(Me.cmdServerOtherGet)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerOldSchool)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerHardPoints)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerAllowHelicopter)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerPerks)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerHeadShotsOnly)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerAllowArtillery)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerForceUav)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerAllowUav)
        Me.gbGamePlayOptions.Location = New System.Drawing.Point(6, 19)
        Me.gbGamePlayOptions.Name = "gbGamePlayOptions"
        Me.gbGamePlayOptions.Size = New System.Drawing.Size(756, 112)
        Me.gbGamePlayOptions.TabIndex = 74
        Me.gbGamePlayOptions.TabStop = False
        Me.gbGamePlayOptions.Text = "Game Play Options"
        '
        'chkGamePlayOptionsRestartMap
        '
        Me.chkGamePlayOptionsRestartMap.AutoSize = True
        Me.chkGamePlayOptionsRestartMap.Checked = True
        Me.chkGamePlayOptionsRestartMap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGamePlayOptionsRestartMap.Location = New System.Drawing.Point(647, 89)
        Me.chkGamePlayOptionsRestartMap.Name = "chkGamePlayOptionsRestartMap"
        Me.chkGamePlayOptionsRestartMap.Size = New System.Drawing.Size(84, 17)
        Me.chkGamePlayOptionsRestartMap.TabIndex = 75
        Me.chkGamePlayOptionsRestartMap.Text = "Restart Map"
        Me.chkGamePlayOptionsRestartMap.UseVisualStyleBackColor = True
        '
        'gbGravityControl
        '
        Me.gbGravityControl.Controls.Add(Me.Label56)
        Me.gbGravityControl.Controls.Add(Me.cmdServerOtheSetGravity)
        Me.gbGravityControl.Controls.Add(Me.txtServerOtherGravity)
        Me.gbGravityControl.Location = New System.Drawing.Point(416, 19)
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
        'cmdServerOtherSend
        '
        Me.cmdServerOtherSend.Location = New System.Drawing.Point(647, 42)
        Me.cmdServerOtherSend.Name = "cmdServerOtherSend"
        Me.cmdServerOtherSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerOtherSend.TabIndex = 20
        Me.cmdServerOtherSend.Text = "Send"
        Me.cmdServerOtherSend.UseVisualStyleBackColor = True
        '
        'cmdServerOtherGet
        '
        Me.cmdServerOtherGet.Location = New System.Drawing.Point(647, 13)
        Me.cmdServerOtherGet.Name = "cmdServerOtherGet"
        Me.cmdServerOtherGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerOtherGet.TabIndex = 19
        Me.cmdServerOtherGet.Text = "Get"
        Me.cmdServerOtherGet.UseVisualStyleBackColor = True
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
        Me.gbPunkBuster.Controls.Add(Me.cmdPBwrite)
        Me.gbPunkBuster.Controls.Add(Me.Label109)
        Me.gbPunkBuster.Controls.Add(Me.txtPBversion)
        Me.gbPunkBuster.Controls.Add(Me.cmdPBgetVer)
        Me.gbPunkBuster.Controls.Add(Me.cmdPBupdate)
        Me.gbPunkBuster.Controls.Add(Me.cmdPBrestart)
        Me.gbPunkBuster.Location = New System.Drawing.Point(6, 137)
        Me.gbPunkBuster.Name = "gbPunkBuster"
        Me.gbPunkBuster.Size = New System.Drawing.Size(440, 78)
        Me.gbPunkBuster.TabIndex = 75
        Me.gbPunkBuster.TabStop = False
        Me.gbPunkBuster.Text = "PunkBuster"
        '
        'cmdPBwrite
        '
        Me.cmdPBwrite.Location = New System.Drawing.Point(224, 47)
        Me.cmdPBwrite.Name = "cmdPBwrite"
        Me.cmdPBwrite.Size = New System.Drawing.Size(103, 23)
        Me.cmdPBwrite.TabIndex = 79
        Me.cmdPBwrite.Text = "Write CFG"
        Me.cmdPBwrite.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(6, 24)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(45, 13)
        Me.Label109.TabIndex = 78
        Me.Label109.Text = "Version:"
        '
        'txtPBversion
        '
        Me.txtPBversion.Location = New System.Drawing.Point(57, 21)
        Me.txtPBversion.Name = "txtPBversion"
        Me.txtPBversion.Size = New System.Drawing.Size(266, 20)
        Me.txtPBversion.TabIndex = 76
        '
        'cmdPBgetVer
        '
        Me.cmdPBgetVer.Location = New System.Drawing.Point(329, 19)
        Me.cmdPBgetVer.Name = "cmdPBgetVer"
        Me.cmdPBgetVer.Size = New System.Drawing.Size(103, 23)
        Me.cmdPBgetVer.TabIndex = 75
        Me.cmdPBgetVer.Text = "Get PB Ver"
        Me.cmdPBgetVer.UseVisualStyleBackColor = True
        '
        'cmdPBupdate
        '
        Me.cmdPBupdate.Location = New System.Drawing.Point(115, 47)
        Me.cmdPBupdate.Name = "cmdPBupdate"
        Me.cmdPBupdate.Size = New System.Drawing.Size(103, 23)
        Me.cmdPBupdate.TabIndex = 1
        Me.cmdPBupdate.Text = "Update"
        Me.cmdPBupdate.UseVisualStyleBackColor = True
        '
        'cmdPBrestart
        '
        Me.cmdPBrestart.Location = New System.Drawing.Point(6, 47)
        Me.cmdPBrestart.Name = "cmdPBrestart"
        Me.cmdPBrestart.Size = New System.Drawing.Size(103, 23)
        Me.cmdPBrestart.TabIndex = 0
        Me.cmdPBrestart.Text = "Restart"
        Me.cmdPBrestart.UseVisualStyleBackColor = True
        '
        'tpMaps
        '
        Me.tpMaps.Controls.Add(Me.gbMaps)
        Me.tpMaps.Location = New System.Drawing.Point(4, 49)
        Me.tpMaps.Name = "tpMaps"
        Me.tpMaps.Size = New System.Drawing.Size(768, 535)
        Me.tpMaps.TabIndex = 6
        Me.tpMaps.Text = "Maps"
        Me.tpMaps.UseVisualStyleBackColor = True
        '
        'gbMaps
        '
        Me.gbMaps.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMaps.Controls.Add(Me.Label110)
        Me.gbMaps.Controls.Add(Me.cmbNextMapAnnounceFreq)
        Me.gbMaps.Controls.Add(Me.chkMapAnnounceNextMap)
        Me.gbMaps.Controls.Add(Me.gbMap)
        Me.gbMaps.Controls.Add(Me.gbMapRotation)
        Me.gbMaps.Location = New System.Drawing.Point(0, 0)
        Me.gbMaps.Name = "gbMaps"
        Me.gbMaps.Size = New System.Drawing.Size(768, 532)
        Me.gbMaps.TabIndex = 7
        Me.gbMaps.TabStop = False
        Me.gbMaps.Text = "Maps"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(588, 22)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(120, 13)
        Me.Label110.TabIndex = 9
        Me.Label110.Text = "Announcement Interval:"
        '
        'cmbNextMapAnnounceFreq
        '
        Me.cmbNextMapAnnounceFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNextMapAnnounceFreq.FormattingEnabled = True
        Me.cmbNextMapAnnounceFreq.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.cmbNextMapAnnounceFreq.Location = New System.Drawing.Point(714, 19)
        Me.cmbNextMapAnnounceFreq.Name = "cmbNextMapAnnounceFreq"
        Me.cmbNextMapAnnounceFreq.Size = New System.Drawing.Size(48, 21)
        Me.cmbNextMapAnnounceFreq.TabIndex = 8
        '
        'chkMapAnnounceNextMap
        '
        Me.chkMapAnnounceNextMap.AutoSize = True
        Me.chkMapAnnounceNextMap.Location = New System.Drawing.Point(429, 21)
        Me.chkMapAnnounceNextMap.Name = "chkMapAnnounceNextMap"
        Me.chkMapAnnounceNextMap.Size = New System.Drawing.Size(124, 17)
        Me.chkMapAnnounceNextMap.TabIndex = 7
        Me.chkMapAnnounceNextMap.Text = "Announce Next Map"
        Me.chkMapAnnounceNextMap.UseVisualStyleBackColor = True
        '
        'gbMap
        '
        Me.gbMap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMap.Controls.Add(Me.cmdMapListCustom)
        Me.gbMap.Controls.Add(Me.cmdMapsWhatMap)
        Me.gbMap.Controls.Add(Me.pbMap)
        Me.gbMap.Controls.Add(Me.cmdMapLoadMap)
        Me.gbMap.Controls.Add(Me.cmdMapListBoth)
        Me.gbMap.Controls.Add(Me.cmdMapListStock)
        Me.gbMap.Controls.Add(Me.lstMaps)
        Me.gbMap.Controls.Add(Me.cmdMapNextMap)
        Me.gbMap.Controls.Add(Me.cmdMapRestart)
        Me.gbMap.Controls.Add(Me.cmdMapFastRestart)
        Me.gbMap.Location = New System.Drawing.Point(6, 19)
        Me.gbMap.Name = "gbMap"
        Me.gbMap.Size = New System.Drawing.Size(257, 507)
        Me.gbMap.TabIndex = 5
        Me.gbMap.TabStop = False
        Me.gbMap.Text = "Map"
        '
        'cmdMapListCustom
        '
        Me.cmdMapListCustom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapListCustom.Location = New System.Drawing.Point(87, 418)
        Me.cmdMapListCustom.Name = "cmdMapListCustom"
        Me.cmdMapListCustom.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapListCustom.TabIndex = 9
        Me.cmdMapListCustom.Text = "Custom"
        Me.cmdMapListCustom.UseVisualStyleBackColor = True
        '
        'cmdMapsWhatMap
        '
        Me.cmdMapsWhatMap.Location = New System.Drawing.Point(218, 16)
        Me.cmdMapsWhatMap.Name = "cmdMapsWhatMap"
        Me.cmdMapsWhatMap.Size = New System.Drawing.Size(33, 23)
        Me.cmdMapsWhatMap.TabIndex = 8
        Me.cmdMapsWhatMap.Text = "?"
        Me.cmdMapsWhatMap.UseVisualStyleBackColor = True
        '
        'pbMap
        '
        Me.pbMap.ContextMenuStrip = Me.ContextMapPic
        Me.pbMap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbMap.ErrorImage = Global.RconMaxMW.My.Resources.Resources.unknownmap
        Me.pbMap.Image = CType(resources.GetObject("pbMap.Image"), System.Drawing.Image)
        Me.pbMap.Location = New System.Drawing.Point(45, 16)
        Me.pbMap.Name = "pbMap"
        Me.pbMap.Size = New System.Drawing.Size(146, 109)
        Me.pbMap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbMap.TabIndex = 7
        Me.pbMap.TabStop = False
        '
        'ContextMapPic
        '
        Me.ContextMapPic.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DominationToolStripMenuItem, Me.DeathMatchToolStripMenuItem, Me.HeadquartersToolStripMenuItem, Me.SabotageToolStripMenuItem, Me.SearchAndDestroyToolStripMenuItem, Me.TeamDeathMatchToolStripMenuItem})
        Me.ContextMapPic.Name = "ContextMapPic"
        Me.ContextMapPic.Size = New System.Drawing.Size(170, 136)
        '
        'DominationToolStripMenuItem
        '
        Me.DominationToolStripMenuItem.Name = "DominationToolStripMenuItem"
        Me.DominationToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.DominationToolStripMenuItem.Text = "Domination"
        '
        'DeathMatchToolStripMenuItem
        '
        Me.DeathMatchToolStripMenuItem.Name = "DeathMatchToolStripMenuItem"
        Me.DeathMatchToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.DeathMatchToolStripMenuItem.Text = "Death Match"
        '
        'HeadquartersToolStripMenuItem
        '
        Me.HeadquartersToolStripMenuItem.Name = "HeadquartersToolStripMenuItem"
        Me.HeadquartersToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.HeadquartersToolStripMenuItem.Text = "Head Quarters"
        '
        'SabotageToolStripMenuItem
        '
        Me.SabotageToolStripMenuItem.Name = "SabotageToolStripMenuItem"
        Me.SabotageToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SabotageToolStripMenuItem.Text = "Sabotage"
        '
        'SearchAndDestroyToolStripMenuItem
        '
        Me.SearchAndDestroyToolStripMenuItem.Name = "SearchAndDestroyToolStripMenuItem"
        Me.SearchAndDestroyToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SearchAndDestroyToolStripMenuItem.Text = "Search And Destroy"
        '
        'TeamDeathMatchToolStripMenuItem
        '
        Me.TeamDeathMatchToolStripMenuItem.Name = "TeamDeathMatchToolStripMenuItem"
        Me.TeamDeathMatchToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.TeamDeathMatchToolStripMenuItem.Text = "Team Death Match"
        '
        'cmdMapLoadMap
        '
        Me.cmdMapLoadMap.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapLoadMap.Location = New System.Drawing.Point(132, 449)
        Me.cmdMapLoadMap.Name = "cmdMapLoadMap"
        Me.cmdMapLoadMap.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapLoadMap.TabIndex = 6
        Me.cmdMapLoadMap.Text = "Load Map"
        Me.cmdMapLoadMap.UseVisualStyleBackColor = True
        '
        'cmdMapListBoth
        '
        Me.cmdMapListBoth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapListBoth.Location = New System.Drawing.Point(168, 419)
        Me.cmdMapListBoth.Name = "cmdMapListBoth"
        Me.cmdMapListBoth.Size = New System.Drawing.Size(83, 23)
        Me.cmdMapListBoth.TabIndex = 5
        Me.cmdMapListBoth.Text = "Both"
        Me.cmdMapListBoth.UseVisualStyleBackColor = True
        '
        'cmdMapListStock
        '
        Me.cmdMapListStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapListStock.Location = New System.Drawing.Point(6, 418)
        Me.cmdMapListStock.Name = "cmdMapListStock"
        Me.cmdMapListStock.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapListStock.TabIndex = 4
        Me.cmdMapListStock.Text = "Stock"
        Me.cmdMapListStock.UseVisualStyleBackColor = True
        '
        'lstMaps
        '
        Me.lstMaps.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstMaps.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMaps.FormattingEnabled = True
        Me.lstMaps.ItemHeight = 14
        Me.lstMaps.Location = New System.Drawing.Point(6, 131)
        Me.lstMaps.Name = "lstMaps"
        Me.lstMaps.Size = New System.Drawing.Size(245, 284)
        Me.lstMaps.TabIndex = 3
        '
        'cmdMapNextMap
        '
        Me.cmdMapNextMap.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapNextMap.Location = New System.Drawing.Point(18, 449)
        Me.cmdMapNextMap.Name = "cmdMapNextMap"
        Me.cmdMapNextMap.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapNextMap.TabIndex = 0
        Me.cmdMapNextMap.Text = "Next Map"
        Me.cmdMapNextMap.UseVisualStyleBackColor = True
        '
        'cmdMapRestart
        '
        Me.cmdMapRestart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapRestart.Location = New System.Drawing.Point(18, 478)
        Me.cmdMapRestart.Name = "cmdMapRestart"
        Me.cmdMapRestart.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapRestart.TabIndex = 1
        Me.cmdMapRestart.Text = "Restart"
        Me.cmdMapRestart.UseVisualStyleBackColor = True
        '
        'cmdMapFastRestart
        '
        Me.cmdMapFastRestart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapFastRestart.Location = New System.Drawing.Point(132, 478)
        Me.cmdMapFastRestart.Name = "cmdMapFastRestart"
        Me.cmdMapFastRestart.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapFastRestart.TabIndex = 2
        Me.cmdMapFastRestart.Text = "Fast Restart"
        Me.cmdMapFastRestart.UseVisualStyleBackColor = True
        '
        'gbMapRotation
        '
        Me.gbMapRotation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMapRotation.Controls.Add(Me.Label105)
        Me.gbMapRotation.Controls.Add(Me.txtMapsRotationLength)
        Me.gbMapRotation.Controls.Add(Me.gbMapsBuildRotation)
        Me.gbMapRotation.Controls.Add(Me.gbMapsLuckDip)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationSend)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationClear)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationget)
        Me.gbMapRotation.Controls.Add(Me.txtMapRotation)
        Me.gbMapRotation.Location = New System.Drawing.Point(269, 42)
        Me.gbMapRotation.Name = "gbMapRotation"
        Me.gbMapRotation.Size = New System.Drawing.Size(487, 484)
        Me.gbMapRotation.TabIndex = 6
        Me.gbMapRotation.TabStop = False
        Me.gbMapRotation.Text = "Map rotation"
        '
        'Label105
        '
        Me.Label105.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(13, 358)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(73, 13)
        Me.Label105.TabIndex = 21
        Me.Label105.Text = "Rotation Size:"
        '
        'txtMapsRotationLength
        '
        Me.txtMapsRotationLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMapsRotationLength.Location = New System.Drawing.Point(92, 355)
        Me.txtMapsRotationLength.Name = "txtMapsRotationLength"
        Me.txtMapsRotationLength.Size = New System.Drawing.Size(40, 20)
        Me.txtMapsRotationLength.TabIndex = 20
        Me.txtMapsRotationLength.Text = "0"
        Me.txtMapsRotationLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbMapsBuildRotation
        '
        Me.gbMapsBuildRotation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationDom)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationKoth)
        Me.gbMapsBuildRotation.Controls.Add(Me.cmdMapRotationAddAll)
        Me.gbMapsBuildRotation.Controls.Add(Me.cmdMapRotationAddMap)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationSd)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationSab)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationDm)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationWar)
        Me.gbMapsBuildRotation.Location = New System.Drawing.Point(34, 382)
        Me.gbMapsBuildRotation.Name = "gbMapsBuildRotation"
        Me.gbMapsBuildRotation.Size = New System.Drawing.Size(226, 96)
        Me.gbMapsBuildRotation.TabIndex = 19
        Me.gbMapsBuildRotation.TabStop = False
        Me.gbMapsBuildRotation.Text = "Build Rotation"
        '
        'rbMapRotationDom
        '
        Me.rbMapRotationDom.AutoSize = True
        Me.rbMapRotationDom.Location = New System.Drawing.Point(6, 19)
        Me.rbMapRotationDom.Name = "rbMapRotationDom"
        Me.rbMapRotationDom.Size = New System.Drawing.Size(50, 17)
        Me.rbMapRotationDom.TabIndex = 12
        Me.rbMapRotationDom.TabStop = True
        Me.rbMapRotationDom.Text = "DOM"
        Me.rbMapRotationDom.UseVisualStyleBackColor = True
        '
        'rbMapRotationKoth
        '
        Me.rbMapRotationKoth.AutoSize = True
        Me.rbMapRotationKoth.Location = New System.Drawing.Point(112, 19)
        Me.rbMapRotationKoth.Name = "rbMapRotationKoth"
        Me.rbMapRotationKoth.Size = New System.Drawing.Size(41, 17)
        Me.rbMapRotationKoth.TabIndex = 11
        Me.rbMapRotationKoth.TabStop = True
        Me.rbMapRotationKoth.Text = "HQ"
        Me.rbMapRotationKoth.UseVisualStyleBackColor = True
        '
        'cmdMapRotationAddAll
        '
        Me.cmdMapRotationAddAll.Location = New System.Drawing.Point(115, 65)
        Me.cmdMapRotationAddAll.Name = "cmdMapRotationAddAll"
        Me.cmdMapRotationAddAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapRotationAddAll.TabIndex = 17
        Me.cmdMapRotationAddAll.Text = "Add All"
        Me.cmdMapRotationAddAll.UseVisualStyleBackColor = True
        '
        'cmdMapRotationAddMap
        '
        Me.cmdMapRotationAddMap.Location = New System.Drawing.Point(6, 65)
        Me.cmdMapRotationAddMap.Name = "cmdMapRotationAddMap"
        Me.cmdMapRotationAddMap.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapRotationAddMap.TabIndex = 10
        Me.cmdMapRotationAddMap.Text = "Add Map"
        Me.cmdMapRotationAddMap.UseVisualStyleBackColor = True
        '
        'rbMapRotationSd
        '
        Me.rbMapRotationSd.AutoSize = True
        Me.rbMapRotationSd.Location = New System.Drawing.Point(62, 42)
        Me.rbMapRotationSd.Name = "rbMapRotationSd"
        Me.rbMapRotationSd.Size = New System.Drawing.Size(40, 17)
        Me.rbMapRotationSd.TabIndex = 16
        Me.rbMapRotationSd.TabStop = True
        Me.rbMapRotationSd.Text = "SD"
        Me.rbMapRotationSd.UseVisualStyleBackColor = True
        '
        'rbMapRotationSab
        '
        Me.rbMapRotationSab.AutoSize = True
        Me.rbMapRotationSab.Location = New System.Drawing.Point(6, 42)
        Me.rbMapRotationSab.Name = "rbMapRotationSab"
        Me.rbMapRotationSab.Size = New System.Drawing.Size(46, 17)
        Me.rbMapRotationSab.TabIndex = 13
        Me.rbMapRotationSab.TabStop = True
        Me.rbMapRotationSab.Text = "SAB"
        Me.rbMapRotationSab.UseVisualStyleBackColor = True
        '
        'rbMapRotationDm
        '
        Me.rbMapRotationDm.AutoSize = True
        Me.rbMapRotationDm.Location = New System.Drawing.Point(62, 19)
        Me.rbMapRotationDm.Name = "rbMapRotationDm"
        Me.rbMapRotationDm.Size = New System.Drawing.Size(42, 17)
        Me.rbMapRotationDm.TabIndex = 15
        Me.rbMapRotationDm.TabStop = True
        Me.rbMapRotationDm.Text = "DM"
        Me.rbMapRotationDm.UseVisualStyleBackColor = True
        '
        'rbMapRotationWar
        '
        Me.rbMapRotationWar.AutoSize = True
        Me.rbMapRotationWar.Location = New System.Drawing.Point(112, 42)
        Me.rbMapRotationWar.Name = "rbMapRotationWar"
        Me.rbMapRotationWar.Size = New System.Drawing.Size(49, 17)
        Me.rbMapRotationWar.TabIndex = 14
        Me.rbMapRotationWar.TabStop = True
        Me.rbMapRotationWar.Text = "TDM"
        Me.rbMapRotationWar.UseVisualStyleBackColor = True
        '
        'gbMapsLuckDip
        '
        Me.gbMapsLuckDip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbMapsLuckDip.Controls.Add(Me.cmdMapsLuckDip)
        Me.gbMapsLuckDip.Controls.Add(Me.rbMapsLuckyDip30)
        Me.gbMapsLuckDip.Controls.Add(Me.rbMapsLuckyDip20)
        Me.gbMapsLuckDip.Controls.Add(Me.rbMapsLuckyDip10)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckDipWar)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckyDipFreeForAll)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckyDipSearchAndDestroy)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckyDipHeadQuaters)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckyDipDomination)
        Me.gbMapsLuckDip.Controls.Add(Me.chkMapsLuckyDipSabotage)
        Me.gbMapsLuckDip.Location = New System.Drawing.Point(266, 382)
        Me.gbMapsLuckDip.Name = "gbMapsLuckDip"
        Me.gbMapsLuckDip.Size = New System.Drawing.Size(215, 96)
        Me.gbMapsLuckDip.TabIndex = 18
        Me.gbMapsLuckDip.TabStop = False
        Me.gbMapsLuckDip.Text = "Lucky Dip"
        '
        'cmdMapsLuckDip
        '
        Me.cmdMapsLuckDip.Location = New System.Drawing.Point(104, 67)
        Me.cmdMapsLuckDip.Name = "cmdMapsLuckDip"
        Me.cmdMapsLuckDip.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapsLuckDip.TabIndex = 17
        Me.cmdMapsLuckDip.Text = "Lucky Dip"
        Me.cmdMapsLuckDip.UseVisualStyleBackColor = True
        '
        'rbMapsLuckyDip30
        '
        Me.rbMapsLuckyDip30.AutoSize = True
        Me.rbMapsLuckyDip30.Location = New System.Drawing.Point(6, 65)
        Me.rbMapsLuckyDip30.Name = "rbMapsLuckyDip30"
        Me.rbMapsLuckyDip30.Size = New System.Drawing.Size(37, 17)
        Me.rbMapsLuckyDip30.TabIndex = 16
        Me.rbMapsLuckyDip30.TabStop = True
        Me.rbMapsLuckyDip30.Text = "30"
        Me.rbMapsLuckyDip30.UseVisualStyleBackColor = True
        '
        'rbMapsLuckyDip20
        '
        Me.rbMapsLuckyDip20.AutoSize = True
        Me.rbMapsLuckyDip20.Location = New System.Drawing.Point(6, 42)
        Me.rbMapsLuckyDip20.Name = "rbMapsLuckyDip20"
        Me.rbMapsLuckyDip20.Size = New System.Drawing.Size(37, 17)
        Me.rbMapsLuckyDip20.TabIndex = 15
        Me.rbMapsLuckyDip20.TabStop = True
        Me.rbMapsLuckyDip20.Text = "20"
        Me.rbMapsLuckyDip20.UseVisualStyleBackColor = True
        '
        'rbMapsLuckyDip10
        '
        Me.rbMapsLuckyDip10.AutoSize = True
        Me.rbMapsLuckyDip10.Location = New System.Drawing.Point(6, 19)
        Me.rbMapsLuckyDip10.Name = "rbMapsLuckyDip10"
        Me.rbMapsLuckyDip10.Size = New System.Drawing.Size(37, 17)
        Me.rbMapsLuckyDip10.TabIndex = 14
        Me.rbMapsLuckyDip10.TabStop = True
        Me.rbMapsLuckyDip10.Text = "10"
        Me.rbMapsLuckyDip10.UseVisualStyleBackColor = True
        '
        'chkMapsLuckDipWar
        '
        Me.chkMapsLuckDipWar.AutoSize = True
        Me.chkMapsLuckDipWar.Location = New System.Drawing.Point(156, 43)
        Me.chkMapsLuckDipWar.Name = "chkMapsLuckDipWar"
        Me.chkMapsLuckDipWar.Size = New System.Drawing.Size(50, 17)
        Me.chkMapsLuckDipWar.TabIndex = 5
        Me.chkMapsLuckDipWar.Text = "TDM"
        Me.chkMapsLuckDipWar.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipFreeForAll
        '
        Me.chkMapsLuckyDipFreeForAll.AutoSize = True
        Me.chkMapsLuckyDipFreeForAll.Location = New System.Drawing.Point(109, 21)
        Me.chkMapsLuckyDipFreeForAll.Name = "chkMapsLuckyDipFreeForAll"
        Me.chkMapsLuckyDipFreeForAll.Size = New System.Drawing.Size(43, 17)
        Me.chkMapsLuckyDipFreeForAll.TabIndex = 4
        Me.chkMapsLuckyDipFreeForAll.Text = "DM"
        Me.chkMapsLuckyDipFreeForAll.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipSearchAndDestroy
        '
        Me.chkMapsLuckyDipSearchAndDestroy.AutoSize = True
        Me.chkMapsLuckyDipSearchAndDestroy.Location = New System.Drawing.Point(109, 44)
        Me.chkMapsLuckyDipSearchAndDestroy.Name = "chkMapsLuckyDipSearchAndDestroy"
        Me.chkMapsLuckyDipSearchAndDestroy.Size = New System.Drawing.Size(41, 17)
        Me.chkMapsLuckyDipSearchAndDestroy.TabIndex = 3
        Me.chkMapsLuckyDipSearchAndDestroy.Text = "SD"
        Me.chkMapsLuckyDipSearchAndDestroy.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipHeadQuaters
        '
        Me.chkMapsLuckyDipHeadQuaters.AutoSize = True
        Me.chkMapsLuckyDipHeadQuaters.Location = New System.Drawing.Point(156, 20)
        Me.chkMapsLuckyDipHeadQuaters.Name = "chkMapsLuckyDipHeadQuaters"
        Me.chkMapsLuckyDipHeadQuaters.Size = New System.Drawing.Size(42, 17)
        Me.chkMapsLuckyDipHeadQuaters.TabIndex = 2
        Me.chkMapsLuckyDipHeadQuaters.Text = "HQ"
        Me.chkMapsLuckyDipHeadQuaters.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipDomination
        '
        Me.chkMapsLuckyDipDomination.AutoSize = True
        Me.chkMapsLuckyDipDomination.Location = New System.Drawing.Point(52, 21)
        Me.chkMapsLuckyDipDomination.Name = "chkMapsLuckyDipDomination"
        Me.chkMapsLuckyDipDomination.Size = New System.Drawing.Size(51, 17)
        Me.chkMapsLuckyDipDomination.TabIndex = 1
        Me.chkMapsLuckyDipDomination.Text = "DOM"
        Me.chkMapsLuckyDipDomination.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipSabotage
        '
        Me.chkMapsLuckyDipSabotage.AutoSize = True
        Me.chkMapsLuckyDipSabotage.Location = New System.Drawing.Point(52, 44)
        Me.chkMapsLuckyDipSabotage.Name = "chkMapsLuckyDipSabotage"
        Me.chkMapsLuckyDipSabotage.Size = New System.Drawing.Size(47, 17)
        Me.chkMapsLuckyDipSabotage.TabIndex = 0
        Me.chkMapsLuckyDipSabotage.Text = "SAB"
        Me.chkMapsLuckyDipSabotage.UseVisualStyleBackColor = True
        '
        'cmdMapRotationSend
        '
        Me.cmdMapRotationSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapRotationSend.Location = New System.Drawing.Point(378, 353)
        Me.cmdMapRotationSend.Name = "cmdMapRotationSend"
        Me.cmdMapRotationSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapRotationSend.TabIndex = 3
        Me.cmdMapRotationSend.Text = "Send"
        Me.cmdMapRotationSend.UseVisualStyleBackColor = True
        '
        'cmdMapRotationClear
        '
        Me.cmdMapRotationClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapRotationClear.Location = New System.Drawing.Point(160, 353)
        Me.cmdMapRotationClear.Name = "cmdMapRotationClear"
        Me.cmdMapRotationClear.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapRotationClear.TabIndex = 2
        Me.cmdMapRotationClear.Text = "Clear"
        Me.cmdMapRotationClear.UseVisualStyleBackColor = True
        '
        'cmdMapRotationget
        '
        Me.cmdMapRotationget.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMapRotationget.Location = New System.Drawing.Point(269, 353)
        Me.cmdMapRotationget.Name = "cmdMapRotationget"
        Me.cmdMapRotationget.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapRotationget.TabIndex = 1
        Me.cmdMapRotationget.Text = "Get"
        Me.cmdMapRotationget.UseVisualStyleBackColor = True
        '
        'txtMapRotation
        '
        Me.txtMapRotation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMapRotation.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMapRotation.Location = New System.Drawing.Point(6, 19)
        Me.txtMapRotation.Multiline = True
        Me.txtMapRotation.Name = "txtMapRotation"
        Me.txtMapRotation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMapRotation.Size = New System.Drawing.Size(475, 328)
        Me.txtMapRotation.TabIndex = 0
        '
        'tpGameMode
        '
        Me.tpGameMode.Controls.Add(Me.gbGameMode)
        Me.tpGameMode.Location = New System.Drawing.Point(4, 49)
        Me.tpGameMode.Name = "tpGameMode"
        Me.tpGameMode.Size = New System.Drawing.Size(768, 535)
        Me.tpGameMode.TabIndex = 7
        Me.tpGameMode.Text = "Game Mode"
        Me.tpGameMode.UseVisualStyleBackColor = True
        '
        'gbGameMode
        '
        Me.gbGameMode.Controls.Add(Me.gbGameTypeDomination)
        Me.gbGameMode.Controls.Add(Me.gbGameTpye)
        Me.gbGameMode.Controls.Add(Me.gbGameTypeHeadQuarters)
        Me.gbGameMode.Controls.Add(Me.cmdGameTypeSend)
        Me.gbGameMode.Controls.Add(Me.gbGameTypeHeadQuaters)
        Me.gbGameMode.Controls.Add(Me.gbGameTypeSearchAndDestroy)
        Me.gbGameMode.Controls.Add(Me.gbGameTypeWar)
        Me.gbGameMode.Controls.Add(Me.gbGameTypeSabotage)
        Me.gbGameMode.Location = New System.Drawing.Point(0, 0)
        Me.gbGameMode.Name = "gbGameMode"
        Me.gbGameMode.Size = New System.Drawing.Size(768, 522)
        Me.gbGameMode.TabIndex = 27
        Me.gbGameMode.TabStop = False
        Me.gbGameMode.Text = "Game Mode"
        '
        'gbGameTypeDomination
        '
        Me.gbGameTypeDomination.Controls.Add(Me.txtGameModeDomTimeLimit)
        Me.gbGameTypeDomination.Controls.Add(Me.Label29)
        Me.gbGameTypeDomination.Controls.Add(Me.txtGameModeDomScoreLimit)
        Me.gbGameTypeDomination.Controls.Add(Me.Label30)
        Me.gbGameTypeDomination.Controls.Add(Me.txtGameModeDomSpawnDelay)
        Me.gbGameTypeDomination.Controls.Add(Me.Label57)
        Me.gbGameTypeDomination.Controls.Add(Me.cmdGameModeGetDomFfaWar)
        Me.gbGameTypeDomination.Controls.Add(Me.Label115)
        Me.gbGameTypeDomination.Controls.Add(Me.txtGameModeDomWaveRespawnDelay)
        Me.gbGameTypeDomination.Controls.Add(Me.Label116)
        Me.gbGameTypeDomination.Controls.Add(Me.txtGameModeDomNumberLives)
        Me.gbGameTypeDomination.Controls.Add(Me.Label117)
        Me.gbGameTypeDomination.Controls.Add(Me.txtGameModeDomRoundLimit)
        Me.gbGameTypeDomination.Location = New System.Drawing.Point(6, 442)
        Me.gbGameTypeDomination.Name = "gbGameTypeDomination"
        Me.gbGameTypeDomination.Size = New System.Drawing.Size(526, 73)
        Me.gbGameTypeDomination.TabIndex = 1
        Me.gbGameTypeDomination.TabStop = False
        Me.gbGameTypeDomination.Text = "Domination"
        '
        'txtGameModeDomTimeLimit
        '
        Me.txtGameModeDomTimeLimit.Location = New System.Drawing.Point(392, 19)
        Me.txtGameModeDomTimeLimit.MaxLength = 3
        Me.txtGameModeDomTimeLimit.Name = "txtGameModeDomTimeLimit"
        Me.txtGameModeDomTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDomTimeLimit.TabIndex = 69
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(329, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(57, 13)
        Me.Label29.TabIndex = 70
        Me.Label29.Text = "Time Limit:"
        '
        'txtGameModeDomScoreLimit
        '
        Me.txtGameModeDomScoreLimit.Location = New System.Drawing.Point(208, 19)
        Me.txtGameModeDomScoreLimit.MaxLength = 4
        Me.txtGameModeDomScoreLimit.Name = "txtGameModeDomScoreLimit"
        Me.txtGameModeDomScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDomScoreLimit.TabIndex = 67
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(140, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(62, 13)
        Me.Label30.TabIndex = 68
        Me.Label30.Text = "Score Limit:"
        '
        'txtGameModeDomSpawnDelay
        '
        Me.txtGameModeDomSpawnDelay.Location = New System.Drawing.Point(208, 45)
        Me.txtGameModeDomSpawnDelay.MaxLength = 3
        Me.txtGameModeDomSpawnDelay.Name = "txtGameModeDomSpawnDelay"
        Me.txtGameModeDomSpawnDelay.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeDomSpawnDelay.TabIndex = 71
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(133, 48)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(69, 13)
        Me.Label57.TabIndex = 72
        Me.Label57.Text = "Spawn Time:"
        '
        'cmdGameModeGetDomFfaWar
        '
        Me.cmdGameModeGetDomFfaWar.Location = New System.Drawing.Point(445, 45)
        Me.cmdGameModeGetDomFfaWar.Name = "cmdGameModeGetDomFfaWar"
        Me.cmdGameModeGetDomFfaWar.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetDomFfaWar.TabIndex = 24
        Me.cmdGameModeGetDomFfaWar.Text = "Get"
    End Sub
End Class
