Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.txtServerMinPing.Location = New System.Drawing.Point(83, 197)
        Me.txtServerMinPing.Name = "txtServerMinPing"
        Me.txtServerMinPing.Size = New System.Drawing.Size(55, 20)
        Me.txtServerMinPing.TabIndex = 39
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(323, 200)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 13)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "Max Rate:"
        '
        'txtServerMaxRate
        '
        Me.txtServerMaxRate.Location = New System.Drawing.Point(385, 197)
        Me.txtServerMaxRate.Name = "txtServerMaxRate"
        Me.txtServerMaxRate.Size = New System.Drawing.Size(55, 20)
        Me.txtServerMaxRate.TabIndex = 37
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(169, 200)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 13)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "Max Ping:"
        '
        'txtServerMaxPing
        '
        Me.txtServerMaxPing.Location = New System.Drawing.Point(235, 197)
        Me.txtServerMaxPing.Name = "txtServerMaxPing"
        Me.txtServerMaxPing.Size = New System.Drawing.Size(44, 20)
        Me.txtServerMaxPing.TabIndex = 35
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 226)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 13)
        Me.Label22.TabIndex = 34
        Me.Label22.Text = "Max Clients:"
        '
        'txtServerMaxClients
        '
        Me.txtServerMaxClients.Location = New System.Drawing.Point(83, 223)
        Me.txtServerMaxClients.Name = "txtServerMaxClients"
        Me.txtServerMaxClients.Size = New System.Drawing.Size(44, 20)
        Me.txtServerMaxClients.TabIndex = 33
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(232, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 13)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Short Version:"
        '
        'txtServerShortVersion
        '
        Me.txtServerShortVersion.Enabled = False
        Me.txtServerShortVersion.Location = New System.Drawing.Point(311, 15)
        Me.txtServerShortVersion.Name = "txtServerShortVersion"
        Me.txtServerShortVersion.Size = New System.Drawing.Size(40, 20)
        Me.txtServerShortVersion.TabIndex = 25
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(28, 252)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 13)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Protocol:"
        '
        'txtServerProtocol
        '
        Me.txtServerProtocol.Enabled = False
        Me.txtServerProtocol.Location = New System.Drawing.Point(83, 249)
        Me.txtServerProtocol.Name = "txtServerProtocol"
        Me.txtServerProtocol.Size = New System.Drawing.Size(20, 20)
        Me.txtServerProtocol.TabIndex = 23
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(232, 175)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Map Name:"
        '
        'txtServerMapName
        '
        Me.txtServerMapName.Enabled = False
        Me.txtServerMapName.Location = New System.Drawing.Point(300, 171)
        Me.txtServerMapName.Name = "txtServerMapName"
        Me.txtServerMapName.Size = New System.Drawing.Size(140, 20)
        Me.txtServerMapName.TabIndex = 21
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Game Name:"
        '
        'txtServerGameName
        '
        Me.txtServerGameName.Enabled = False
        Me.txtServerGameName.Location = New System.Drawing.Point(83, 15)
        Me.txtServerGameName.Name = "txtServerGameName"
        Me.txtServerGameName.Size = New System.Drawing.Size(140, 20)
        Me.txtServerGameName.TabIndex = 19
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 174)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Game Type:"
        '
        'txtServerGameType
        '
        Me.txtServerGameType.Enabled = False
        Me.txtServerGameType.Location = New System.Drawing.Point(83, 171)
        Me.txtServerGameType.Name = "txtServerGameType"
        Me.txtServerGameType.Size = New System.Drawing.Size(140, 20)
        Me.txtServerGameType.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(29, 122)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Website:"
        '
        'txtServerWebsite
        '
        Me.txtServerWebsite.Location = New System.Drawing.Point(83, 119)
        Me.txtServerWebsite.Name = "txtServerWebsite"
        Me.txtServerWebsite.Size = New System.Drawing.Size(357, 20)
        Me.txtServerWebsite.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(254, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Location:"
        '
        'txtServerLocation
        '
        Me.txtServerLocation.Location = New System.Drawing.Point(311, 41)
        Me.txtServerLocation.Name = "txtServerLocation"
        Me.txtServerLocation.Size = New System.Drawing.Size(129, 20)
        Me.txtServerLocation.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(43, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Email:"
        '
        'txtServerEmail
        '
        Me.txtServerEmail.Location = New System.Drawing.Point(83, 145)
        Me.txtServerEmail.Name = "txtServerEmail"
        Me.txtServerEmail.Size = New System.Drawing.Size(357, 20)
        Me.txtServerEmail.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(39, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Admin:"
        '
        'txtServerAdmin
        '
        Me.txtServerAdmin.Location = New System.Drawing.Point(83, 93)
        Me.txtServerAdmin.Name = "txtServerAdmin"
        Me.txtServerAdmin.Size = New System.Drawing.Size(357, 20)
        Me.txtServerAdmin.TabIndex = 5
        '
        'txtServerHostName
        '
        Me.txtServerHostName.Location = New System.Drawing.Point(84, 67)
        Me.txtServerHostName.Name = "txtServerHostName"
        Me.txtServerHostName.Size = New System.Drawing.Size(356, 20)
        Me.txtServerHostName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Host Name:"
        '
        'tpServerOther
        '
        Me.tpServerOther.Controls.Add(Me.gbPunkBuster)
        Me.tpServerOther.Controls.Add(Me.gbGamePlayOptions)
        Me.tpServerOther.Controls.Add(Me.gbServerSpectate)
        Me.tpServerOther.Controls.Add(Me.gbFriendlyFire)
        Me.tpServerOther.Controls.Add(Me.cmdServerOtherSend)
        Me.tpServerOther.Controls.Add(Me.cmdServerOtherGet)
        Me.tpServerOther.Controls.Add(Me.gbServerMisc)
        Me.tpServerOther.Location = New System.Drawing.Point(4, 22)
        Me.tpServerOther.Name = "tpServerOther"
        Me.tpServerOther.Size = New System.Drawing.Size(684, 452)
        Me.tpServerOther.TabIndex = 4
        Me.tpServerOther.Text = "Server Other"
        Me.tpServerOther.UseVisualStyleBackColor = True
        '
        'gbPunkBuster
        '
        Me.gbPunkBuster.Controls.Add(Me.cmdPBrestart)
        Me.gbPunkBuster.Location = New System.Drawing.Point(3, 203)
        Me.gbPunkBuster.Name = "gbPunkBuster"
        Me.gbPunkBuster.Size = New System.Drawing.Size(194, 56)
        Me.gbPunkBuster.TabIndex = 75
        Me.gbPunkBuster.TabStop = False
        Me.gbPunkBuster.Text = "PunkBuster"
        '
        'cmdPBrestart
        '
        Me.cmdPBrestart.Location = New System.Drawing.Point(66, 19)
        Me.cmdPBrestart.Name = "cmdPBrestart"
        Me.cmdPBrestart.Size = New System.Drawing.Size(75, 23)
        Me.cmdPBrestart.TabIndex = 0
        Me.cmdPBrestart.Text = "Restart"
        Me.cmdPBrestart.UseVisualStyleBackColor = True
        '
        'gbGamePlayOptions
        '
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerHardcore)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerOldSchool)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerHardPoints)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerAllowHelicopter)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerPerks)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerHeadShotsOnly)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerAllowArtillery)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerForceUav)
        Me.gbGamePlayOptions.Controls.Add(Me.chkServerAllowUav)
        Me.gbGamePlayOptions.Location = New System.Drawing.Point(203, 124)
        Me.gbGamePlayOptions.Name = "gbGamePlayOptions"
        Me.gbGamePlayOptions.Size = New System.Drawing.Size(117, 228)
        Me.gbGamePlayOptions.TabIndex = 74
        Me.gbGamePlayOptions.TabStop = False
        Me.gbGamePlayOptions.Text = "Game Play Options"
        '
        'chkServerHardcore
        '
        Me.chkServerHardcore.AutoSize = True
        Me.chkServerHardcore.Location = New System.Drawing.Point(6, 65)
        Me.chkServerHardcore.Name = "chkServerHardcore"
        Me.chkServerHardcore.Size = New System.Drawing.Size(70, 17)
        Me.chkServerHardcore.TabIndex = 65
        Me.chkServerHardcore.Text = "Hardcore"
        Me.chkServerHardcore.UseVisualStyleBackColor = True
        '
        'chkServerOldSchool
        '
        Me.chkServerOldSchool.AutoSize = True
        Me.chkServerOldSchool.Location = New System.Drawing.Point(6, 19)
        Me.chkServerOldSchool.Name = "chkServerOldSchool"
        Me.chkServerOldSchool.Size = New System.Drawing.Size(78, 17)
        Me.chkServerOldSchool.TabIndex = 66
        Me.chkServerOldSchool.Text = "Old School"
        Me.chkServerOldSchool.UseVisualStyleBackColor = True
        '
        'chkServerHardPoints
        '
        Me.chkServerHardPoints.AutoSize = True
        Me.chkServerHardPoints.Location = New System.Drawing.Point(6, 134)
        Me.chkServerHardPoints.Name = "chkServerHardPoints"
        Me.chkServerHardPoints.Size = New System.Drawing.Size(81, 17)
        Me.chkServerHardPoints.TabIndex = 70
        Me.chkServerHardPoints.Text = "Hard Points"
        Me.chkServerHardPoints.UseVisualStyleBackColor = True
        '
        'chkServerAllowHelicopter
        '
        Me.chkServerAllowHelicopter.AutoSize = True
        Me.chkServerAllowHelicopter.Location = New System.Drawing.Point(21, 203)
        Me.chkServerAllowHelicopter.Name = "chkServerAllowHelicopter"
        Me.chkServerAllowHelicopter.Size = New System.Drawing.Size(74, 17)
        Me.chkServerAllowHelicopter.TabIndex = 73
        Me.chkServerAllowHelicopter.Text = "Helicopter"
        Me.chkServerAllowHelicopter.UseVisualStyleBackColor = True
        '
        'chkServerPerks
        '
        Me.chkServerPerks.AutoSize = True
        Me.chkServerPerks.Location = New System.Drawing.Point(21, 42)
        Me.chkServerPerks.Name = "chkServerPerks"
        Me.chkServerPerks.Size = New System.Drawing.Size(53, 17)
        Me.chkServerPerks.TabIndex = 67
        Me.chkServerPerks.Text = "Perks"
        Me.chkServerPerks.UseVisualStyleBackColor = True
        '
        'chkServerHeadShotsOnly
        '
        Me.chkServerHeadShotsOnly.AutoSize = True
        Me.chkServerHeadShotsOnly.Location = New System.Drawing.Point(6, 88)
        Me.chkServerHeadShotsOnly.Name = "chkServerHeadShotsOnly"
        Me.chkServerHeadShotsOnly.Size = New System.Drawing.Size(106, 17)
        Me.chkServerHeadShotsOnly.TabIndex = 68
        Me.chkServerHeadShotsOnly.Text = "Head Shots Only"
        Me.chkServerHeadShotsOnly.UseVisualStyleBackColor = True
        '
        'chkServerAllowArtillery
        '
        Me.chkServerAllowArtillery.AutoSize = True
        Me.chkServerAllowArtillery.Location = New System.Drawing.Point(21, 157)
        Me.chkServerAllowArtillery.Name = "chkServerAllowArtillery"
        Me.chkServerAllowArtillery.Size = New System.Drawing.Size(59, 17)
        Me.chkServerAllowArtillery.TabIndex = 71
        Me.chkServerAllowArtillery.Text = "Artillery"
        Me.chkServerAllowArtillery.UseVisualStyleBackColor = True
        '
        'chkServerForceUav
        '
        Me.chkServerForceUav.AutoSize = True
        Me.chkServerForceUav.Location = New System.Drawing.Point(6, 111)
        Me.chkServerForceUav.Name = "chkServerForceUav"
        Me.chkServerForceUav.Size = New System.Drawing.Size(78, 17)
        Me.chkServerForceUav.TabIndex = 69
        Me.chkServerForceUav.Text = "Force UAV"
        Me.chkServerForceUav.UseVisualStyleBackColor = True
        '
        'chkServerAllowUav
        '
        Me.chkServerAllowUav.AutoSize = True
        Me.chkServerAllowUav.Location = New System.Drawing.Point(21, 180)
        Me.chkServerAllowUav.Name = "chkServerAllowUav"
        Me.chkServerAllowUav.Size = New System.Drawing.Size(48, 17)
        Me.chkServerAllowUav.TabIndex = 72
        Me.chkServerAllowUav.Text = "UAV"
        Me.chkServerAllowUav.UseVisualStyleBackColor = True
        '
        'gbServerSpectate
        '
        Me.gbServerSpectate.Controls.Add(Me.rbServerSpectateFree)
        Me.gbServerSpectate.Controls.Add(Me.rbServerSpectateTeam)
        Me.gbServerSpectate.Controls.Add(Me.rbServerSpectateOff)
        Me.gbServerSpectate.Location = New System.Drawing.Point(302, 4)
        Me.gbServerSpectate.Name = "gbServerSpectate"
        Me.gbServerSpectate.Size = New System.Drawing.Size(93, 114)
        Me.gbServerSpectate.TabIndex = 19
        Me.gbServerSpectate.TabStop = False
        Me.gbServerSpectate.Text = "Spectate"
        '
        'rbServerSpectateFree
        '
        Me.rbServerSpectateFree.AutoSize = True
        Me.rbServerSpectateFree.Location = New System.Drawing.Point(14, 65)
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
        Me.rbServerSpectateTeam.Location = New System.Drawing.Point(14, 42)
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
        Me.rbServerSpectateOff.Location = New System.Drawing.Point(14, 19)
        Me.rbServerSpectateOff.Name = "rbServerSpectateOff"
        Me.rbServerSpectateOff.Size = New System.Drawing.Size(39, 17)
        Me.rbServerSpectateOff.TabIndex = 0
        Me.rbServerSpectateOff.TabStop = True
        Me.rbServerSpectateOff.Text = "Off"
        Me.rbServerSpectateOff.UseVisualStyleBackColor = True
        '
        'gbFriendlyFire
        '
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyFireShared)
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyFireReflective)
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyNormal)
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyFireOff)
        Me.gbFriendlyFire.Location = New System.Drawing.Point(203, 3)
        Me.gbFriendlyFire.Name = "gbFriendlyFire"
        Me.gbFriendlyFire.Size = New System.Drawing.Size(93, 115)
        Me.gbFriendlyFire.TabIndex = 18
        Me.gbFriendlyFire.TabStop = False
        Me.gbFriendlyFire.Text = "Friendly Fire"
        '
        'rbServerFriendlyFireShared
        '
        Me.rbServerFriendlyFireShared.AutoSize = True
        Me.rbServerFriendlyFireShared.Location = New System.Drawing.Point(14, 87)
        Me.rbServerFriendlyFireShared.Name = "rbServerFriendlyFireShared"
        Me.rbServerFriendlyFireShared.Size = New System.Drawing.Size(59, 17)
        Me.rbServerFriendlyFireShared.TabIndex = 3
        Me.rbServerFriendlyFireShared.TabStop = True
        Me.rbServerFriendlyFireShared.Text = "Shared"
        Me.rbServerFriendlyFireShared.UseVisualStyleBackColor = True
        '
        'rbServerFriendlyFireReflective
        '
        Me.rbServerFriendlyFireReflective.AutoSize = True
        Me.rbServerFriendlyFireReflective.Location = New System.Drawing.Point(14, 65)
        Me.rbServerFriendlyFireReflective.Name = "rbServerFriendlyFireReflective"
        Me.rbServerFriendlyFireReflective.Size = New System.Drawing.Size(73, 17)
        Me.rbServerFriendlyFireReflective.TabIndex = 2
        Me.rbServerFriendlyFireReflective.TabStop = True
        Me.rbServerFriendlyFireReflective.Text = "Reflective"
        Me.rbServerFriendlyFireReflective.UseVisualStyleBackColor = True
        '
        'rbServerFriendlyNormal
        '
        Me.rbServerFriendlyNormal.AutoSize = True
        Me.rbServerFriendlyNormal.Location = New System.Drawing.Point(14, 42)
        Me.rbServerFriendlyNormal.Name = "rbServerFriendlyNormal"
        Me.rbServerFriendlyNormal.Size = New System.Drawing.Size(58, 17)
        Me.rbServerFriendlyNormal.TabIndex = 1
        Me.rbServerFriendlyNormal.TabStop = True
        Me.rbServerFriendlyNormal.Text = "Normal"
        Me.rbServerFriendlyNormal.UseVisualStyleBackColor = True
        '
        'rbServerFriendlyFireOff
        '
        Me.rbServerFriendlyFireOff.AutoSize = True
        Me.rbServerFriendlyFireOff.Location = New System.Drawing.Point(14, 19)
        Me.rbServerFriendlyFireOff.Name = "rbServerFriendlyFireOff"
        Me.rbServerFriendlyFireOff.Size = New System.Drawing.Size(39, 17)
        Me.rbServerFriendlyFireOff.TabIndex = 0
        Me.rbServerFriendlyFireOff.TabStop = True
        Me.rbServerFriendlyFireOff.Text = "Off"
        Me.rbServerFriendlyFireOff.UseVisualStyleBackColor = True
        '
        'cmdServerOtherSend
        '
        Me.cmdServerOtherSend.Location = New System.Drawing.Point(606, 16)
        Me.cmdServerOtherSend.Name = "cmdServerOtherSend"
        Me.cmdServerOtherSend.Size = New System.Drawing.Size(75, 23)
        Me.cmdServerOtherSend.TabIndex = 20
        Me.cmdServerOtherSend.Text = "Send"
        Me.cmdServerOtherSend.UseVisualStyleBackColor = True
        '
        'cmdServerOtherGet
        '
        Me.cmdServerOtherGet.Location = New System.Drawing.Point(525, 17)
        Me.cmdServerOtherGet.Name = "cmdServerOtherGet"
        Me.cmdServerOtherGet.Size = New System.Drawing.Size(75, 23)
        Me.cmdServerOtherGet.TabIndex = 19
        Me.cmdServerOtherGet.Text = "Get"
        Me.cmdServerOtherGet.UseVisualStyleBackColor = True
        '
        'gbServerMisc
        '
        Me.gbServerMisc.Controls.Add(Me.Label20)
        Me.gbServerMisc.Controls.Add(Me.txtServerConnectionTimeOut)
        Me.gbServerMisc.Controls.Add(Me.Label19)
        Me.gbServerMisc.Controls.Add(Me.txtServerTimeOut)
        Me.gbServerMisc.Controls.Add(Me.chkServerTeamBalance)
        Me.gbServerMisc.Controls.Add(Me.cbServerVoiceQuallity)
        Me.gbServerMisc.Controls.Add(Me.chkServerVoice)
        Me.gbServerMisc.Controls.Add(Me.chkServerKillCam)
        Me.gbServerMisc.Controls.Add(Me.chkServerVotingAllow)
        Me.gbServerMisc.Controls.Add(Me.Label13)
        Me.gbServerMisc.Location = New System.Drawing.Point(3, 3)
        Me.gbServerMisc.Name = "gbServerMisc"
        Me.gbServerMisc.Size = New System.Drawing.Size(194, 194)
        Me.gbServerMisc.TabIndex = 17
        Me.gbServerMisc.TabStop = False
        Me.gbServerMisc.Text = "Misc"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 167)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 13)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "Connection Time Out:"
        '
        'txtServerConnectionTimeOut
        '
        Me.txtServerConnectionTimeOut.Location = New System.Drawing.Point(122, 164)
        Me.txtServerConnectionTimeOut.Name = "txtServerConnectionTimeOut"
        Me.txtServerConnectionTimeOut.Size = New System.Drawing.Size(44, 20)
        Me.txtServerConnectionTimeOut.TabIndex = 63
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(63, 142)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 13)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = "Time Out:"
        '
        'txtServerTimeOut
        '
        Me.txtServerTimeOut.Location = New System.Drawing.Point(122, 139)
        Me.txtServerTimeOut.Name = "txtServerTimeOut"
        Me.txtServerTimeOut.Size = New System.Drawing.Size(44, 20)
        Me.txtServerTimeOut.TabIndex = 61
        '
        'chkServerTeamBalance
        '
        Me.chkServerTeamBalance.AutoSize = True
        Me.chkServerTeamBalance.Location = New System.Drawing.Point(6, 65)
        Me.chkServerTeamBalance.Name = "chkServerTeamBalance"
        Me.chkServerTeamBalance.Size = New System.Drawing.Size(95, 17)
        Me.chkServerTeamBalance.TabIndex = 60
        Me.chkServerTeamBalance.Text = "Team Balance"
        Me.chkServerTeamBalance.UseVisualStyleBackColor = True
        '
        'cbServerVoiceQuallity
        '
        Me.cbServerVoiceQuallity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbServerVoiceQuallity.FormattingEnabled = True
        Me.cbServerVoiceQuallity.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbServerVoiceQuallity.Location = New System.Drawing.Point(122, 112)
        Me.cbServerVoiceQuallity.MaxDropDownItems = 10
        Me.cbServerVoiceQuallity.Name = "cbServerVoiceQuallity"
        Me.cbServerVoiceQuallity.Size = New System.Drawing.Size(42, 21)
        Me.cbServerVoiceQuallity.TabIndex = 59
        '
        'chkServerVoice
        '
        Me.chkServerVoice.AutoSize = True
        Me.chkServerVoice.Location = New System.Drawing.Point(6, 88)
        Me.chkServerVoice.Name = "chkServerVoice"
        Me.chkServerVoice.Size = New System.Drawing.Size(53, 17)
        Me.chkServerVoice.TabIndex = 58
        Me.chkServerVoice.Text = "Voice"
        Me.chkServerVoice.UseVisualStyleBackColor = True
        '
        'chkServerKillCam
        '
        Me.chkServerKillCam.AutoSize = True
        Me.chkServerKillCam.Location = New System.Drawing.Point(6, 42)
        Me.chkServerKillCam.Name = "chkServerKillCam"
        Me.chkServerKillCam.Size = New System.Drawing.Size(63, 17)
        Me.chkServerKillCam.TabIndex = 10
        Me.chkServerKillCam.Text = "Kill Cam"
        Me.chkServerKillCam.UseVisualStyleBackColor = True
        '
        'chkServerVotingAllow
        '
        Me.chkServerVotingAllow.AutoSize = True
        Me.chkServerVotingAllow.Location = New System.Drawing.Point(6, 19)
        Me.chkServerVotingAllow.Name = "chkServerVotingAllow"
        Me.chkServerVotingAllow.Size = New System.Drawing.Size(106, 17)
        Me.chkServerVotingAllow.TabIndex = 9
        Me.chkServerVotingAllow.Text = "Voting ON / OFF"
        Me.chkServerVotingAllow.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(44, 115)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 13)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Voice Quality:"
        '
        'tpMaps
        '
        Me.tpMaps.Controls.Add(Me.gbMapRotation)
        Me.tpMaps.Controls.Add(Me.gbMap)
        Me.tpMaps.Location = New System.Drawing.Point(4, 22)
        Me.tpMaps.Name = "tpMaps"
        Me.tpMaps.Size = New System.Drawing.Size(684, 452)
        Me.tpMaps.TabIndex = 6
        Me.tpMaps.Text = "Maps"
        Me.tpMaps.UseVisualStyleBackColor = True
        '
        'gbMapRotation
        '
        Me.gbMapRotation.Controls.Add(Me.gbMapsLuckDip)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationAddAll)
        Me.gbMapRotation.Controls.Add(Me.rbMapRotationSd)
        Me.gbMapRotation.Controls.Add(Me.rbMapRotationDm)
        Me.gbMapRotation.Controls.Add(Me.rbMapRotationWar)
        Me.gbMapRotation.Controls.Add(Me.rbMapRotationSab)
        Me.gbMapRotation.Controls.Add(Me.rbMapRotationDom)
        Me.gbMapRotation.Controls.Add(Me.rbMapRotationKoth)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationAddMap)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationSend)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationClear)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationget)
        Me.gbMapRotation.Controls.Add(Me.txtMapRotation)
        Me.gbMapRotation.Location = New System.Drawing.Point(238, 3)
        Me.gbMapRotation.Name = "gbMapRotation"
        Me.gbMapRotation.Size = New System.Drawing.Size(443, 440)
        Me.gbMapRotation.TabIndex = 6
        Me.gbMapRotation.TabStop = False
        Me.gbMapRotation.Text = "Map rotation"
        '
        'gbMapsLuckDip
        '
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
        Me.gbMapsLuckDip.Location = New System.Drawing.Point(6, 344)
        Me.gbMapsLuckDip.Name = "gbMapsLuckDip"
        Me.gbMapsLuckDip.Size = New System.Drawing.Size(431, 90)
        Me.gbMapsLuckDip.TabIndex = 18
        Me.gbMapsLuckDip.TabStop = False
        Me.gbMapsLuckDip.Text = "Lucky Dip"
        '
        'cmdMapsLuckDip
        '
        Me.cmdMapsLuckDip.Location = New System.Drawing.Point(345, 59)
        Me.cmdMapsLuckDip.Name = "cmdMapsLuckDip"
        Me.cmdMapsLuckDip.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapsLuckDip.TabIndex = 17
        Me.cmdMapsLuckDip.Text = "Lucky Dip"
        Me.cmdMapsLuckDip.UseVisualStyleBackColor = True
        '
        'rbMapsLuckyDip30
        '
        Me.rbMapsLuckyDip30.AutoSize = True
        Me.rbMapsLuckyDip30.Location = New System.Drawing.Point(260, 65)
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
        Me.rbMapsLuckyDip20.Location = New System.Drawing.Point(260, 41)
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
        Me.rbMapsLuckyDip10.Location = New System.Drawing.Point(260, 19)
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
        Me.chkMapsLuckDipWar.Location = New System.Drawing.Point(104, 65)
        Me.chkMapsLuckDipWar.Name = "chkMapsLuckDipWar"
        Me.chkMapsLuckDipWar.Size = New System.Drawing.Size(147, 17)
        Me.chkMapsLuckDipWar.TabIndex = 5
        Me.chkMapsLuckDipWar.Text = "War (Team Death Match)"
        Me.chkMapsLuckDipWar.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipFreeForAll
        '
        Me.chkMapsLuckyDipFreeForAll.AutoSize = True
        Me.chkMapsLuckyDipFreeForAll.Location = New System.Drawing.Point(104, 42)
        Me.chkMapsLuckyDipFreeForAll.Name = "chkMapsLuckyDipFreeForAll"
        Me.chkMapsLuckyDipFreeForAll.Size = New System.Drawing.Size(150, 17)
        Me.chkMapsLuckyDipFreeForAll.TabIndex = 4
        Me.chkMapsLuckyDipFreeForAll.Text = "Free For All (Death Match)"
        Me.chkMapsLuckyDipFreeForAll.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipSearchAndDestroy
        '
        Me.chkMapsLuckyDipSearchAndDestroy.AutoSize = True
        Me.chkMapsLuckyDipSearchAndDestroy.Location = New System.Drawing.Point(104, 19)
        Me.chkMapsLuckyDipSearchAndDestroy.Name = "chkMapsLuckyDipSearchAndDestroy"
        Me.chkMapsLuckyDipSearchAndDestroy.Size = New System.Drawing.Size(120, 17)
        Me.chkMapsLuckyDipSearchAndDestroy.TabIndex = 3
        Me.chkMapsLuckyDipSearchAndDestroy.Text = "Search and Destroy"
        Me.chkMapsLuckyDipSearchAndDestroy.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipHeadQuaters
        '
        Me.chkMapsLuckyDipHeadQuaters.AutoSize = True
        Me.chkMapsLuckyDipHeadQuaters.Location = New System.Drawing.Point(6, 65)
        Me.chkMapsLuckyDipHeadQuaters.Name = "chkMapsLuckyDipHeadQuaters"
        Me.chkMapsLuckyDipHeadQuaters.Size = New System.Drawing.Size(92, 17)
        Me.chkMapsLuckyDipHeadQuaters.TabIndex = 2
        Me.chkMapsLuckyDipHeadQuaters.Text = "Head Quaters"
        Me.chkMapsLuckyDipHeadQuaters.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipDomination
        '
        Me.chkMapsLuckyDipDomination.AutoSize = True
        Me.chkMapsLuckyDipDomination.Location = New System.Drawing.Point(6, 42)
        Me.chkMapsLuckyDipDomination.Name = "chkMapsLuckyDipDomination"
        Me.chkMapsLuckyDipDomination.Size = New System.Drawing.Size(79, 17)
        Me.chkMapsLuckyDipDomination.TabIndex = 1
        Me.chkMapsLuckyDipDomination.Text = "Domination"
        Me.chkMapsLuckyDipDomination.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipSabotage
        '
        Me.chkMapsLuckyDipSabotage.AutoSize = True
        Me.chkMapsLuckyDipSabotage.Location = New System.Drawing.Point(6, 19)
        Me.chkMapsLuckyDipSabotage.Name = "chkMapsLuckyDipSabotage"
        Me.chkMapsLuckyDipSabotage.Size = New System.Drawing.Size(72, 17)
        Me.chkMapsLuckyDipSabotage.TabIndex = 0
        Me.chkMapsLuckyDipSabotage.Text = "Sabotage"
        Me.chkMapsLuckyDipSabotage.UseVisualStyleBackColor = True
        '
        'cmdMapRotationAddAll
        '
        Me.cmdMapRotationAddAll.Location = New System.Drawing.Point(281, 315)
        Me.cmdMapRotationAddAll.Name = "cmdMapRotationAddAll"
        Me.cmdMapRotationAddAll.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapRotationAddAll.TabIndex = 17
        Me.cmdMapRotationAddAll.Text = "Add All"
        Me.cmdMapRotationAddAll.UseVisualStyleBackColor = True
        '
        'rbMapRotationSd
        '
        Me.rbMapRotationSd.AutoSize = True
        Me.rbMapRotationSd.Location = New System.Drawing.Point(103, 275)
        Me.rbMapRotationSd.Name = "rbMapRotationSd"
        Me.rbMapRotationSd.Size = New System.Drawing.Size(119, 17)
        Me.rbMapRotationSd.TabIndex = 16
        Me.rbMapRotationSd.TabStop = True
        Me.rbMapRotationSd.Text = "Search and Destroy"
        Me.rbMapRotationSd.UseVisualStyleBackColor = True
        '
        'rbMapRotationDm
        '
        Me.rbMapRotationDm.AutoSize = True
        Me.rbMapRotationDm.Location = New System.Drawing.Point(103, 298)
        Me.rbMapRotationDm.Name = "rbMapRotationDm"
        Me.rbMapRotationDm.Size = New System.Drawing.Size(149, 17)
        Me.rbMapRotationDm.TabIndex = 15
        Me.rbMapRotationDm.TabStop = True
        Me.rbMapRotationDm.Text = "Free For All (Death Match)"
        Me.rbMapRotationDm.UseVisualStyleBackColor = True
        '
        'rbMapRotationWar
        '
        Me.rbMapRotationWar.AutoSize = True
        Me.rbMapRotationWar.Location = New System.Drawing.Point(103, 321)
        Me.rbMapRotationWar.Name = "rbMapRotationWar"
        Me.rbMapRotationWar.Size = New System.Drawing.Size(146, 17)
        Me.rbMapRotationWar.TabIndex = 14
        Me.rbMapRotationWar.TabStop = True
        Me.rbMapRotationWar.Text = "War (Team Death Match)"
        Me.rbMapRotationWar.UseVisualStyleBackColor = True
        '
        'rbMapRotationSab
        '
        Me.rbMapRotationSab.AutoSize = True
        Me.rbMapRotationSab.Location = New System.Drawing.Point(6, 275)
        Me.rbMapRotationSab.Name = "rbMapRotationSab"
        Me.rbMapRotationSab.Size = New System.Drawing.Size(71, 17)
        Me.rbMapRotationSab.TabIndex = 13
        Me.rbMapRotationSab.TabStop = True
        Me.rbMapRotationSab.Text = "Sabotage"
        Me.rbMapRotationSab.UseVisualStyleBackColor = True
        '
        'rbMapRotationDom
        '
        Me.rbMapRotationDom.AutoSize = True
        Me.rbMapRotationDom.Location = New System.Drawing.Point(6, 298)
        Me.rbMapRotationDom.Name = "rbMapRotationDom"
        Me.rbMapRotationDom.Size = New System.Drawing.Size(78, 17)
        Me.rbMapRotationDom.TabIndex = 12
        Me.rbMapRotationDom.TabStop = True
        Me.rbMapRotationDom.Text = "Domination"
        Me.rbMapRotationDom.UseVisualStyleBackColor = True
        '
        'rbMapRotationKoth
        '
        Me.rbMapRotationKoth.AutoSize = True
        Me.rbMapRotationKoth.Location = New System.Drawing.Point(6, 321)
        Me.rbMapRotationKoth.Name = "rbMapRotationKoth"
        Me.rbMapRotationKoth.Size = New System.Drawing.Size(91, 17)
        Me.rbMapRotationKoth.TabIndex = 11
        Me.rbMapRotationKoth.TabStop = True
        Me.rbMapRotationKoth.Text = "Head Quaters"
        Me.rbMapRotationKoth.UseVisualStyleBackColor = True
        '
        'cmdMapRotationAddMap
        '
        Me.cmdMapRotationAddMap.Location = New System.Drawing.Point(281, 286)
        Me.cmdMapRotationAddMap.Name = "cmdMapRotationAddMap"
        Me.cmdMapRotationAddMap.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapRotationAddMap.TabIndex = 10
        Me.cmdMapRotationAddMap.Text = "Add Map"
        Me.cmdMapRotationAddMap.UseVisualStyleBackColor = True
        '
        'cmdMapRotationSend
        '
        Me.cmdMapRotationSend.Location = New System.Drawing.Point(362, 315)
        Me.cmdMapRotationSend.Name = "cmdMapRotationSend"
        Me.cmdMapRotationSend.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapRotationSend.TabIndex = 3
        Me.cmdMapRotationSend.Text = "Send"
        Me.cmdMapRotationSend.UseVisualStyleBackColor = True
        '
        'cmdMapRotationClear
        '
        Me.cmdMapRotationClear.Location = New System.Drawing.Point(362, 286)
        Me.cmdMapRotationClear.Name = "cmdMapRotationClear"
        Me.cmdMapRotationClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapRotationClear.TabIndex = 2
        Me.cmdMapRotationClear.Text = "Clear"
        Me.cmdMapRotationClear.UseVisualStyleBackColor = True
        '
        'cmdMapRotationget
        '
        Me.cmdMapRotationget.Location = New System.Drawing.Point(362, 257)
        Me.cmdMapRotationget.Name = "cmdMapRotationget"
        Me.cmdMapRotationget.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapRotationget.TabIndex = 1
        Me.cmdMapRotationget.Text = "Get"
        Me.cmdMapRotationget.UseVisualStyleBackColor = True
        '
        'txtMapRotation
        '
        Me.txtMapRotation.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMapRotation.Location = New System.Drawing.Point(6, 19)
        Me.txtMapRotation.Multiline = True
        Me.txtMapRotation.Name = "txtMapRotation"
        Me.txtMapRotation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMapRotation.Size = New System.Drawing.Size(431, 232)
        Me.txtMapRotation.TabIndex = 0
        '
        'gbMap
        '
        Me.gbMap.Controls.Add(Me.cmdMapLoadMap)
        Me.gbMap.Controls.Add(Me.cmdMapListLoadServer)
        Me.gbMap.Controls.Add(Me.cmdMapListLoadLocal)
        Me.gbMap.Controls.Add(Me.lstMaps)
        Me.gbMap.Controls.Add(Me.cmdMapNextMap)
        Me.gbMap.Controls.Add(Me.cmdMapRestart)
        Me.gbMap.Controls.Add(Me.cmdMapFastRestart)
        Me.gbMap.Location = New System.Drawing.Point(3, 3)
        Me.gbMap.Name = "gbMap"
        Me.gbMap.Size = New System.Drawing.Size(229, 440)
        Me.gbMap.TabIndex = 5
        Me.gbMap.TabStop = False
        Me.gbMap.Text = "Map"
        '
        'cmdMapLoadMap
        '
        Me.cmdMapLoadMap.Location = New System.Drawing.Point(120, 382)
        Me.cmdMapLoadMap.Name = "cmdMapLoadMap"
        Me.cmdMapLoadMap.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapLoadMap.TabIndex = 6
        Me.cmdMapLoadMap.Text = "Load Map"
        Me.cmdMapLoadMap.UseVisualStyleBackColor = True
        '
        'cmdMapListLoadServer
        '
        Me.cmdMapListLoadServer.Enabled = False
        Me.cmdMapListLoadServer.Location = New System.Drawing.Point(120, 351)
        Me.cmdMapListLoadServer.Name = "cmdMapListLoadServer"
        Me.cmdMapListLoadServer.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapListLoadServer.TabIndex = 5
        Me.cmdMapListLoadServer.Text = "Server List"
        Me.cmdMapListLoadServer.UseVisualStyleBackColor = True
        '
        'cmdMapListLoadLocal
        '
        Me.cmdMapListLoadLocal.Location = New System.Drawing.Point(30, 351)
        Me.cmdMapListLoadLocal.Name = "cmdMapListLoadLocal"
        Me.cmdMapListLoadLocal.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapListLoadLocal.TabIndex = 4
        Me.cmdMapListLoadLocal.Text = "Local List"
        Me.cmdMapListLoadLocal.UseVisualStyleBackColor = True
        '
        'lstMaps
        '
        Me.lstMaps.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMaps.FormattingEnabled = True
        Me.lstMaps.ItemHeight = 14
        Me.lstMaps.Location = New System.Drawing.Point(6, 19)
        Me.lstMaps.Name = "lstMaps"
        Me.lstMaps.Size = New System.Drawing.Size(217, 326)
        Me.lstMaps.Sorted = True
        Me.lstMaps.TabIndex = 3
        '
        'cmdMapNextMap
        '
        Me.cmdMapNextMap.Location = New System.Drawing.Point(30, 382)
        Me.cmdMapNextMap.Name = "cmdMapNextMap"
        Me.cmdMapNextMap.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapNextMap.TabIndex = 0
        Me.cmdMapNextMap.Text = "Next Map"
        Me.cmdMapNextMap.UseVisualStyleBackColor = True
        '
        'cmdMapRestart
        '
        Me.cmdMapRestart.Location = New System.Drawing.Point(30, 411)
        Me.cmdMapRestart.Name = "cmdMapRestart"
        Me.cmdMapRestart.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapRestart.TabIndex = 1
        Me.cmdMapRestart.Text = "Restart"
        Me.cmdMapRestart.UseVisualStyleBackColor = True
        '
        'cmdMapFastRestart
        '
        Me.cmdMapFastRestart.Location = New System.Drawing.Point(120, 411)
        Me.cmdMapFastRestart.Name = "cmdMapFastRestart"
        Me.cmdMapFastRestart.Size = New System.Drawing.Size(75, 23)
        Me.cmdMapFastRestart.TabIndex = 2
        Me.cmdMapFastRestart.Text = "Fast Restart"
        Me.cmdMapFastRestart.UseVisualStyleBackColor = True
        '
        'tpGameMode
        '
        Me.tpGameMode.Controls.Add(Me.gbGameTypeHeadQuarters)
        Me.tpGameMode.Controls.Add(Me.gbGameTypeDomFfaWar)
        Me.tpGameMode.Controls.Add(Me.cmdGameTypeSend)
        Me.tpGameMode.Controls.Add(Me.cmdGameTypeGetAll)
        Me.tpGameMode.Controls.Add(Me.gbGameTypeSearchAndDestroy)
        Me.tpGameMode.Controls.Add(Me.gbGameTypeSabotage)
        Me.tpGameMode.Controls.Add(Me.gbGameTpye)
        Me.tpGameMode.Location = New System.Drawing.Point(4, 22)
        Me.tpGameMode.Name = "tpGameMode"
        Me.tpGameMode.Size = New System.Drawing.Size(684, 452)
        Me.tpGameMode.TabIndex = 7
        Me.tpGameMode.Text = "Game Mode"
        Me.tpGameMode.UseVisualStyleBackColor = True
        '
        'gbGameTypeHeadQuarters
        '
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.cmdGameModeGetKoth)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.cbGameTypeKothKothMode)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label43)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothSpawnTime)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label44)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label45)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothAutoDestroyTime)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label46)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothTimeLimit)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.Label47)
        Me.gbGameTypeHeadQuarters.Controls.Add(Me.txtGameModeKothScoreLimit)
        Me.gbGameTypeHeadQuarters.Location = New System.Drawing.Point(3, 228)
        Me.gbGameTypeHeadQuarters.Name = "gbGameTypeHeadQuarters"
        Me.gbGameTypeHeadQuarters.Size = New System.Drawing.Size(455, 81)
        Me.gbGameTypeHeadQuarters.TabIndex = 2
        Me.gbGameTypeHeadQuarters.TabStop = False
        Me.gbGameTypeHeadQuarters.Text = "Head Quaters"
        '
        'cmdGameModeGetKoth
        '
        Me.cmdGameModeGetKoth.Location = New System.Drawing.Point(368, 49)
        Me.cmdGameModeGetKoth.Name = "cmdGameModeGetKoth"
        Me.cmdGameModeGetKoth.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetKoth.TabIndex = 101
        Me.cmdGameModeGetKoth.Text = "Get"
        Me.cmdGameModeGetKoth.UseVisualStyleBackColor = True
        '
        'cbGameTypeKothKothMode
        '
        Me.cbGameTypeKothKothMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGameTypeKothKothMode.FormattingEnabled = True
        Me.cbGameTypeKothKothMode.Items.AddRange(New Object() {"Clasic", "Modern"})
        Me.cbGameTypeKothKothMode.Location = New System.Drawing.Point(382, 22)
        Me.cbGameTypeKothKothMode.Name = "cbGameTypeKothKothMode"
        Me.cbGameTypeKothKothMode.Size = New System.Drawing.Size(61, 21)
        Me.cbGameTypeKothKothMode.TabIndex = 100
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(192, 53)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 13)
        Me.Label43.TabIndex = 92
        Me.Label43.Text = "Spawn Time:"
        '
        'txtGameModeKothSpawnTime
        '
        Me.txtGameModeKothSpawnTime.Location = New System.Drawing.Point(267, 48)
        Me.txtGameModeKothSpawnTime.MaxLength = 3
        Me.txtGameModeKothSpawnTime.Name = "txtGameModeKothSpawnTime"
        Me.txtGameModeKothSpawnTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothSpawnTime.TabIndex = 91
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(320, 26)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 13)
        Me.Label44.TabIndex = 90
        Me.Label44.Text = "HQ Mode:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(164, 25)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(97, 13)
        Me.Label45.TabIndex = 88
        Me.Label45.Text = "Auto Destroy Time:"
        '
        'txtGameModeKothAutoDestroyTime
        '
        Me.txtGameModeKothAutoDestroyTime.Location = New System.Drawing.Point(267, 22)
        Me.txtGameModeKothAutoDestroyTime.MaxLength = 3
        Me.txtGameModeKothAutoDestroyTime.Name = "txtGameModeKothAutoDestroyTime"
        Me.txtGameModeKothAutoDestroyTime.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothAutoDestroyTime.TabIndex = 87
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(51, 51)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(57, 13)
        Me.Label46.TabIndex = 86
        Me.Label46.Text = "Time Limit:"
        '
        'txtGameModeKothTimeLimit
        '
        Me.txtGameModeKothTimeLimit.Location = New System.Drawing.Point(114, 48)
        Me.txtGameModeKothTimeLimit.MaxLength = 3
        Me.txtGameModeKothTimeLimit.Name = "txtGameModeKothTimeLimit"
        Me.txtGameModeKothTimeLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothTimeLimit.TabIndex = 85
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(46, 25)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(62, 13)
        Me.Label47.TabIndex = 84
        Me.Label47.Text = "Score Limit:"
        '
        'txtGameModeKothScoreLimit
        '
        Me.txtGameModeKothScoreLimit.Location = New System.Drawing.Point(114, 22)
        Me.txtGameModeKothScoreLimit.MaxLength = 3
        Me.txtGameModeKothScoreLimit.Name = "txtGameModeKothScoreLimit"
        Me.txtGameModeKothScoreLimit.Size = New System.Drawing.Size(44, 20)
        Me.txtGameModeKothScoreLimit.TabIndex = 83
        '
        'gbGameTypeDomFfaWar
        '
        Me.gbGameTypeDomFfaWar.Controls.Add(Me.cmdGameModeGetDomFfaWar)
        Me.gbGameTypeDomFfaWar.Controls.Add(Me.gbGameTypeDomination)
        Me.gbGameTypeDomFfaWar.Controls.Add(Me.gbGameTypeHeadQuaters)
        Me.gbGameTypeDomFfaWar.Controls.Add(Me.gbGameTypeWar)
        Me.gbGameTypeDomFfaWar.Location = New System.Drawing.Point(3, 322)
        Me.gbGameTypeDomFfaWar.Name = "gbGameTypeDomFfaWar"
        Me.gbGameTypeDomFfaWar.Size = New System.Drawing.Size(613, 116)
        Me.gbGameTypeDomFfaWar.TabIndex = 26
        Me.gbGameTypeDomFfaWar.TabStop = False
        '
        'cmdGameModeGetDomFfaWar
        '
        Me.cmdGameModeGetDomFfaWar.Location = New System.Drawing.Point(531, 19)
        Me.cmdGameModeGetDomFfaWar.Name = "cmdGameModeGetDomFfaWar"
        Me.cmdGameModeGetDomFfaWar.Size = New System.Drawing.Size(75, 23)
        Me.cmdGameModeGetDomFfaWar.TabIndex = 24
        Me.cmdGameModeGetDomFfaWar.Text = "Get"
        Me.cmdGameModeGetDomFfaWar.UseVisualStyleBackColor = True
        '
        'gbGameTypeDomination
        '
        Me.gbGameTypeDomination.Controls.Add(Me.Label57)
        Me.gbGameTypeDomination.Controls.Add(Me.txtGameModeDomSpawnDelay)
        Me.gbGameTypeDomination.Controls.Add(Me.Label29)
    End Sub
End Class
