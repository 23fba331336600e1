Imports System.Data.OleDb
Imports System.Net.Sockets

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'gbServerGeneralMisc
        '
        Me.gbServerGeneralMisc.Controls.Add(Me.cbServerVoiceQuallity)
        Me.gbServerGeneralMisc.Controls.Add(Me.Label13)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerTeamBalance)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerVoice)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerDissableClientConsole)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerFloodProtect)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerCompassShowenEmies)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerKillCam)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerVotingAllow)
        Me.gbServerGeneralMisc.Location = New System.Drawing.Point(544, 35)
        Me.gbServerGeneralMisc.Name = "gbServerGeneralMisc"
        Me.gbServerGeneralMisc.Size = New System.Drawing.Size(212, 352)
        Me.gbServerGeneralMisc.TabIndex = 69
        Me.gbServerGeneralMisc.TabStop = False
        Me.gbServerGeneralMisc.Text = "Miscellaneous"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(56, 328)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(107, 13)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "Connection Time Out"
        '
        'chkServerPure
        '
        Me.chkServerPure.AutoSize = True
        Me.chkServerPure.Location = New System.Drawing.Point(6, 19)
        Me.chkServerPure.Name = "chkServerPure"
        Me.chkServerPure.Size = New System.Drawing.Size(48, 17)
        Me.chkServerPure.TabIndex = 55
        Me.chkServerPure.Text = "Pure"
        Me.chkServerPure.UseVisualStyleBackColor = True
        '
        'txtServerConnectionTimeOut
        '
        Me.txtServerConnectionTimeOut.Location = New System.Drawing.Point(6, 325)
        Me.txtServerConnectionTimeOut.Name = "txtServerConnectionTimeOut"
        Me.txtServerConnectionTimeOut.Size = New System.Drawing.Size(44, 20)
        Me.txtServerConnectionTimeOut.TabIndex = 63
        '
        'chkServerPunkBuster
        '
        Me.chkServerPunkBuster.AutoSize = True
        Me.chkServerPunkBuster.Enabled = False
        Me.chkServerPunkBuster.Location = New System.Drawing.Point(6, 65)
        Me.chkServerPunkBuster.Name = "chkServerPunkBuster"
        Me.chkServerPunkBuster.Size = New System.Drawing.Size(81, 17)
        Me.chkServerPunkBuster.TabIndex = 56
        Me.chkServerPunkBuster.Text = "PunkBuster"
        Me.chkServerPunkBuster.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(56, 302)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 13)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = "Time Out"
        '
        'chkServerAntilag
        '
        Me.chkServerAntilag.AutoSize = True
        Me.chkServerAntilag.Location = New System.Drawing.Point(6, 42)
        Me.chkServerAntilag.Name = "chkServerAntilag"
        Me.chkServerAntilag.Size = New System.Drawing.Size(58, 17)
        Me.chkServerAntilag.TabIndex = 59
        Me.chkServerAntilag.Text = "Antilag"
        Me.chkServerAntilag.UseVisualStyleBackColor = True
        '
        'txtServerTimeOut
        '
        Me.txtServerTimeOut.Location = New System.Drawing.Point(6, 299)
        Me.txtServerTimeOut.Name = "txtServerTimeOut"
        Me.txtServerTimeOut.Size = New System.Drawing.Size(44, 20)
        Me.txtServerTimeOut.TabIndex = 61
        '
        'chkServerAllowAnonymous
        '
        Me.chkServerAllowAnonymous.AutoSize = True
        Me.chkServerAllowAnonymous.Location = New System.Drawing.Point(6, 111)
        Me.chkServerAllowAnonymous.Name = "chkServerAllowAnonymous"
        Me.chkServerAllowAnonymous.Size = New System.Drawing.Size(109, 17)
        Me.chkServerAllowAnonymous.TabIndex = 60
        Me.chkServerAllowAnonymous.Text = "Allow Anonymous"
        Me.chkServerAllowAnonymous.UseVisualStyleBackColor = True
        '
        'cbServerVoiceQuallity
        '
        Me.cbServerVoiceQuallity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbServerVoiceQuallity.FormattingEnabled = True
        Me.cbServerVoiceQuallity.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbServerVoiceQuallity.Location = New System.Drawing.Point(6, 272)
        Me.cbServerVoiceQuallity.MaxDropDownItems = 10
        Me.cbServerVoiceQuallity.Name = "cbServerVoiceQuallity"
        Me.cbServerVoiceQuallity.Size = New System.Drawing.Size(44, 21)
        Me.cbServerVoiceQuallity.TabIndex = 59
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(56, 275)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Voice Quality"
        '
        'chkServerTeamBalance
        '
        Me.chkServerTeamBalance.AutoSize = True
        Me.chkServerTeamBalance.Location = New System.Drawing.Point(6, 226)
        Me.chkServerTeamBalance.Name = "chkServerTeamBalance"
        Me.chkServerTeamBalance.Size = New System.Drawing.Size(95, 17)
        Me.chkServerTeamBalance.TabIndex = 60
        Me.chkServerTeamBalance.Text = "Team Balance"
        Me.chkServerTeamBalance.UseVisualStyleBackColor = True
        '
        'chkServerVoice
        '
        Me.chkServerVoice.AutoSize = True
        Me.chkServerVoice.Location = New System.Drawing.Point(6, 249)
        Me.chkServerVoice.Name = "chkServerVoice"
        Me.chkServerVoice.Size = New System.Drawing.Size(53, 17)
        Me.chkServerVoice.TabIndex = 58
        Me.chkServerVoice.Text = "Voice"
        Me.chkServerVoice.UseVisualStyleBackColor = True
        '
        'chkServerDissableClientConsole
        '
        Me.chkServerDissableClientConsole.AutoSize = True
        Me.chkServerDissableClientConsole.Location = New System.Drawing.Point(6, 134)
        Me.chkServerDissableClientConsole.Name = "chkServerDissableClientConsole"
        Me.chkServerDissableClientConsole.Size = New System.Drawing.Size(131, 17)
        Me.chkServerDissableClientConsole.TabIndex = 62
        Me.chkServerDissableClientConsole.Text = "Disable Client Console"
        Me.chkServerDissableClientConsole.UseVisualStyleBackColor = True
        '
        'chkServerFloodProtect
        '
        Me.chkServerFloodProtect.AutoSize = True
        Me.chkServerFloodProtect.Location = New System.Drawing.Point(6, 88)
        Me.chkServerFloodProtect.Name = "chkServerFloodProtect"
        Me.chkServerFloodProtect.Size = New System.Drawing.Size(89, 17)
        Me.chkServerFloodProtect.TabIndex = 58
        Me.chkServerFloodProtect.Text = "Flood Protect"
        Me.chkServerFloodProtect.UseVisualStyleBackColor = True
        '
        'chkServerCompassShowenEmies
        '
        Me.chkServerCompassShowenEmies.AutoSize = True
        Me.chkServerCompassShowenEmies.Enabled = False
        Me.chkServerCompassShowenEmies.Location = New System.Drawing.Point(6, 157)
        Me.chkServerCompassShowenEmies.Name = "chkServerCompassShowenEmies"
        Me.chkServerCompassShowenEmies.Size = New System.Drawing.Size(142, 17)
        Me.chkServerCompassShowenEmies.TabIndex = 61
        Me.chkServerCompassShowenEmies.Text = "Compass Show Enemies"
        Me.chkServerCompassShowenEmies.UseVisualStyleBackColor = True
        '
        'chkServerKillCam
        '
        Me.chkServerKillCam.AutoSize = True
        Me.chkServerKillCam.Location = New System.Drawing.Point(6, 203)
        Me.chkServerKillCam.Name = "chkServerKillCam"
        Me.chkServerKillCam.Size = New System.Drawing.Size(63, 17)
        Me.chkServerKillCam.TabIndex = 10
        Me.chkServerKillCam.Text = "Kill Cam"
        Me.chkServerKillCam.UseVisualStyleBackColor = True
        '
        'chkServerVotingAllow
        '
        Me.chkServerVotingAllow.AutoSize = True
        Me.chkServerVotingAllow.Location = New System.Drawing.Point(6, 180)
        Me.chkServerVotingAllow.Name = "chkServerVotingAllow"
        Me.chkServerVotingAllow.Size = New System.Drawing.Size(106, 17)
        Me.chkServerVotingAllow.TabIndex = 9
        Me.chkServerVotingAllow.Text = "Voting ON / OFF"
        Me.chkServerVotingAllow.UseVisualStyleBackColor = True
        '
        'gbFriendlyFire
        '
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyFireShared)
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyFireReflective)
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyNormal)
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyFireOff)
        Me.gbFriendlyFire.Location = New System.Drawing.Point(200, 290)
        Me.gbFriendlyFire.Name = "gbFriendlyFire"
        Me.gbFriendlyFire.Size = New System.Drawing.Size(258, 43)
        Me.gbFriendlyFire.TabIndex = 18
        Me.gbFriendlyFire.TabStop = False
        Me.gbFriendlyFire.Text = "Friendly Fire"
        '
        'rbServerFriendlyFireShared
        '
        Me.rbServerFriendlyFireShared.AutoSize = True
        Me.rbServerFriendlyFireShared.Location = New System.Drawing.Point(194, 19)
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
        Me.rbServerFriendlyFireReflective.Location = New System.Drawing.Point(115, 19)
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
        Me.rbServerFriendlyNormal.Location = New System.Drawing.Point(51, 19)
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
        Me.rbServerFriendlyFireOff.Location = New System.Drawing.Point(6, 19)
        Me.rbServerFriendlyFireOff.Name = "rbServerFriendlyFireOff"
        Me.rbServerFriendlyFireOff.Size = New System.Drawing.Size(39, 17)
        Me.rbServerFriendlyFireOff.TabIndex = 0
        Me.rbServerFriendlyFireOff.TabStop = True
        Me.rbServerFriendlyFireOff.Text = "Off"
        Me.rbServerFriendlyFireOff.UseVisualStyleBackColor = True
        '
        'gbServerPassword
        '
        Me.gbServerPassword.Controls.Add(Me.cmdServerPasswordClear)
        Me.gbServerPassword.Controls.Add(Me.cmdServerPasswordSet)
        Me.gbServerPassword.Controls.Add(Me.txtServerPassword)
        Me.gbServerPassword.Location = New System.Drawing.Point(235, 339)
        Me.gbServerPassword.Name = "gbServerPassword"
        Me.gbServerPassword.Size = New System.Drawing.Size(223, 79)
        Me.gbServerPassword.TabIndex = 70
        Me.gbServerPassword.TabStop = False
        Me.gbServerPassword.Text = "Server Password"
        '
        'cmdServerPasswordClear
        '
        Me.cmdServerPasswordClear.Location = New System.Drawing.Point(114, 45)
        Me.cmdServerPasswordClear.Name = "cmdServerPasswordClear"
        Me.cmdServerPasswordClear.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerPasswordClear.TabIndex = 65
        Me.cmdServerPasswordClear.Text = "Clear"
        Me.cmdServerPasswordClear.UseVisualStyleBackColor = True
        '
        'cmdServerPasswordSet
        '
        Me.cmdServerPasswordSet.Location = New System.Drawing.Point(5, 45)
        Me.cmdServerPasswordSet.Name = "cmdServerPasswordSet"
        Me.cmdServerPasswordSet.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerPasswordSet.TabIndex = 64
        Me.cmdServerPasswordSet.Text = "Set"
        Me.cmdServerPasswordSet.UseVisualStyleBackColor = True
        '
        'txtServerPassword
        '
        Me.txtServerPassword.Location = New System.Drawing.Point(6, 19)
        Me.txtServerPassword.Name = "txtServerPassword"
        Me.txtServerPassword.Size = New System.Drawing.Size(208, 20)
        Me.txtServerPassword.TabIndex = 63
        '
        'gbPrivateClientPassword
        '
        Me.gbPrivateClientPassword.Controls.Add(Me.txtServerPrivateClientPassword)
        Me.gbPrivateClientPassword.Controls.Add(Me.cmdServerPrivateClientPasswordClear)
        Me.gbPrivateClientPassword.Controls.Add(Me.cmdServerPrivateClientPasswordSet)
        Me.gbPrivateClientPassword.Location = New System.Drawing.Point(6, 339)
        Me.gbPrivateClientPassword.Name = "gbPrivateClientPassword"
        Me.gbPrivateClientPassword.Size = New System.Drawing.Size(223, 79)
        Me.gbPrivateClientPassword.TabIndex = 72
        Me.gbPrivateClientPassword.TabStop = False
        Me.gbPrivateClientPassword.Text = "Private Client Password"
        '
        'txtServerPrivateClientPassword
        '
        Me.txtServerPrivateClientPassword.Location = New System.Drawing.Point(6, 19)
        Me.txtServerPrivateClientPassword.Name = "txtServerPrivateClientPassword"
        Me.txtServerPrivateClientPassword.Size = New System.Drawing.Size(208, 20)
        Me.txtServerPrivateClientPassword.TabIndex = 51
        '
        'cmdServerPrivateClientPasswordClear
        '
        Me.cmdServerPrivateClientPasswordClear.Location = New System.Drawing.Point(114, 45)
        Me.cmdServerPrivateClientPasswordClear.Name = "cmdServerPrivateClientPasswordClear"
        Me.cmdServerPrivateClientPasswordClear.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerPrivateClientPasswordClear.TabIndex = 67
        Me.cmdServerPrivateClientPasswordClear.Text = "Clear"
        Me.cmdServerPrivateClientPasswordClear.UseVisualStyleBackColor = True
        '
        'cmdServerPrivateClientPasswordSet
        '
        Me.cmdServerPrivateClientPasswordSet.Location = New System.Drawing.Point(6, 45)
        Me.cmdServerPrivateClientPasswordSet.Name = "cmdServerPrivateClientPasswordSet"
        Me.cmdServerPrivateClientPasswordSet.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerPrivateClientPasswordSet.TabIndex = 66
        Me.cmdServerPrivateClientPasswordSet.Text = "Set"
        Me.cmdServerPrivateClientPasswordSet.UseVisualStyleBackColor = True
        '
        'gbServerSpectate
        '
        Me.gbServerSpectate.Controls.Add(Me.rbServerSpectateFree)
        Me.gbServerSpectate.Controls.Add(Me.rbServerSpectateTeam)
        Me.gbServerSpectate.Controls.Add(Me.rbServerSpectateOff)
        Me.gbServerSpectate.Location = New System.Drawing.Point(6, 290)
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
        'gbShutDownServer
        '
        Me.gbShutDownServer.Controls.Add(Me.cmdServerShutDown)
        Me.gbShutDownServer.Location = New System.Drawing.Point(631, 439)
        Me.gbShutDownServer.Name = "gbShutDownServer"
        Me.gbShutDownServer.Size = New System.Drawing.Size(125, 52)
        Me.gbShutDownServer.TabIndex = 71
        Me.gbShutDownServer.TabStop = False
        Me.gbShutDownServer.Text = "Restart Server"
        '
        'cmdServerShutDown
        '
        Me.cmdServerShutDown.Location = New System.Drawing.Point(12, 19)
        Me.cmdServerShutDown.Name = "cmdServerShutDown"
        Me.cmdServerShutDown.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerShutDown.TabIndex = 0
        Me.cmdServerShutDown.Text = "Restart"
        Me.cmdServerShutDown.UseVisualStyleBackColor = True
        '
        'cmdServerGeneralSend
        '
        Me.cmdServerGeneralSend.Location = New System.Drawing.Point(653, 6)
        Me.cmdServerGeneralSend.Name = "cmdServerGeneralSend"
        Me.cmdServerGeneralSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerGeneralSend.TabIndex = 13
        Me.cmdServerGeneralSend.Text = "Send"
        Me.cmdServerGeneralSend.UseVisualStyleBackColor = True
        '
        'gbServerGeneralInfo
        '
        Me.gbServerGeneralInfo.Controls.Add(Me.Label12)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerReconnectLimit)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerTempBanDuration)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label3)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label31)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerPublicClients)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label2)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerMaps)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label26)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerPrivateClients)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label25)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerMinPing)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label24)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerMaxRate)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label23)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerMaxPing)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label22)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerMaxClients)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label18)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerShortVersion)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label17)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerProtocol)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label16)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerMapName)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label15)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerGameName)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label14)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerGameType)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label11)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerWebsite)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label10)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerLocation)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label9)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerEmail)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label8)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerAdmin)
        Me.gbServerGeneralInfo.Controls.Add(Me.txtServerHostName)
        Me.gbServerGeneralInfo.Controls.Add(Me.Label1)
        Me.gbServerGeneralInfo.Location = New System.Drawing.Point(6, 6)
        Me.gbServerGeneralInfo.Name = "gbServerGeneralInfo"
        Me.gbServerGeneralInfo.Size = New System.Drawing.Size(452, 278)
        Me.gbServerGeneralInfo.TabIndex = 7
        Me.gbServerGeneralInfo.TabStop = False
        Me.gbServerGeneralInfo.Text = "General Info"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(142, 251)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 13)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "Reconnect Limit:"
        '
        'txtServerReconnectLimit
        '
        Me.txtServerReconnectLimit.Location = New System.Drawing.Point(235, 248)
        Me.txtServerReconnectLimit.Name = "txtServerReconnectLimit"
        Me.txtServerReconnectLimit.Size = New System.Drawing.Size(36, 20)
        Me.txtServerReconnectLimit.TabIndex = 69
        '
        'txtServerTempBanDuration
        '
        Me.txtServerTempBanDuration.Location = New System.Drawing.Point(385, 248)
        Me.txtServerTempBanDuration.Name = "txtServerTempBanDuration"
        Me.txtServerTempBanDuration.Size = New System.Drawing.Size(55, 20)
        Me.txtServerTempBanDuration.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(277, 252)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Temp Ban Duration:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(306, 226)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(73, 13)
        Me.Label31.TabIndex = 54
        Me.Label31.Text = "Public Clients:"
        '
        'txtServerPublicClients
        '
        Me.txtServerPublicClients.Enabled = False
        Me.txtServerPublicClients.Location = New System.Drawing.Point(385, 222)
        Me.txtServerPublicClients.Name = "txtServerPublicClients"
        Me.txtServerPublicClients.Size = New System.Drawing.Size(55, 20)
        Me.txtServerPublicClients.TabIndex = 53
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Maps:"
        '
        'txtServerMaps
        '
        Me.txtServerMaps.Location = New System.Drawing.Point(83, 41)
        Me.txtServerMaps.Name = "txtServerMaps"
        Me.txtServerMaps.Size = New System.Drawing.Size(140, 20)
        Me.txtServerMaps.TabIndex = 49
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(152, 226)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 13)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "Private Clients:"
        '
        'txtServerPrivateClients
        '
        Me.txtServerPrivateClients.Location = New System.Drawing.Point(235, 223)
        Me.txtServerPrivateClients.Name = "txtServerPrivateClients"
        Me.txtServerPrivateClients.Size = New System.Drawing.Size(55, 20)
        Me.txtServerPrivateClients.TabIndex = 41
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(26, 200)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(51, 13)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "Min Ping:"
        '
        'txtServerMinPing
        '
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
        'cmdServerGeneralGet
        '
        Me.cmdServerGeneralGet.Location = New System.Drawing.Point(544, 6)
        Me.cmdServerGeneralGet.Name = "cmdServerGeneralGet"
        Me.cmdServerGeneralGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerGeneralGet.TabIndex = 12
        Me.cmdServerGeneralGet.Text = "Get"
        Me.cmdServerGeneralGet.UseVisualStyleBackColor = True
        '
        'tpMaps
        '
        Me.tpMaps.Controls.Add(Me.gbMapRotation)
        Me.tpMaps.Controls.Add(Me.gbMap)
        Me.tpMaps.Location = New System.Drawing.Point(4, 22)
        Me.tpMaps.Name = "tpMaps"
        Me.tpMaps.Size = New System.Drawing.Size(762, 497)
        Me.tpMaps.TabIndex = 6
        Me.tpMaps.Text = "Maps"
        Me.tpMaps.UseVisualStyleBackColor = True
        '
        'gbMapRotation
        '
        Me.gbMapRotation.Controls.Add(Me.gbMapsBuildRotation)
        Me.gbMapRotation.Controls.Add(Me.gbMapsLuckDip)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationSend)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationClear)
        Me.gbMapRotation.Controls.Add(Me.cmdMapRotationget)
        Me.gbMapRotation.Controls.Add(Me.txtMapRotation)
        Me.gbMapRotation.Location = New System.Drawing.Point(266, 3)
        Me.gbMapRotation.Name = "gbMapRotation"
        Me.gbMapRotation.Size = New System.Drawing.Size(493, 491)
        Me.gbMapRotation.TabIndex = 6
        Me.gbMapRotation.TabStop = False
        Me.gbMapRotation.Text = "Map rotation"
        '
        'gbMapsBuildRotation
        '
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationDom)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationKoth)
        Me.gbMapsBuildRotation.Controls.Add(Me.cmdMapRotationAddAll)
        Me.gbMapsBuildRotation.Controls.Add(Me.cmdMapRotationAddMap)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationSd)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationSab)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationDm)
        Me.gbMapsBuildRotation.Controls.Add(Me.rbMapRotationWar)
        Me.gbMapsBuildRotation.Location = New System.Drawing.Point(40, 389)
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
        Me.rbMapRotationDm.Size = New System.Drawing.Size(44, 17)
        Me.rbMapRotationDm.TabIndex = 15
        Me.rbMapRotationDm.TabStop = True
        Me.rbMapRotationDm.Text = "FFA"
        Me.rbMapRotationDm.UseVisualStyleBackColor = True
        '
        'rbMapRotationWar
        '
        Me.rbMapRotationWar.AutoSize = True
        Me.rbMapRotationWar.Location = New System.Drawing.Point(112, 42)
        Me.rbMapRotationWar.Name = "rbMapRotationWar"
        Me.rbMapRotationWar.Size = New System.Drawing.Size(51, 17)
        Me.rbMapRotationWar.TabIndex = 14
        Me.rbMapRotationWar.TabStop = True
        Me.rbMapRotationWar.Text = "WAR"
        Me.rbMapRotationWar.UseVisualStyleBackColor = True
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
        Me.gbMapsLuckDip.Location = New System.Drawing.Point(272, 389)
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
        Me.chkMapsLuckDipWar.Size = New System.Drawing.Size(52, 17)
        Me.chkMapsLuckDipWar.TabIndex = 5
        Me.chkMapsLuckDipWar.Text = "WAR"
        Me.chkMapsLuckDipWar.UseVisualStyleBackColor = True
        '
        'chkMapsLuckyDipFreeForAll
        '
        Me.chkMapsLuckyDipFreeForAll.AutoSize = True
        Me.chkMapsLuckyDipFreeForAll.Location = New System.Drawing.Point(109, 21)
        Me.chkMapsLuckyDipFreeForAll.Name = "chkMapsLuckyDipFreeForAll"
        Me.chkMapsLuckyDipFreeForAll.Size = New System.Drawing.Size(45, 17)
        Me.chkMapsLuckyDipFreeForAll.TabIndex = 4
        Me.chkMapsLuckyDipFreeForAll.Text = "FFA"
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
        Me.cmdMapRotationSend.Location = New System.Drawing.Point(384, 360)
        Me.cmdMapRotationSend.Name = "cmdMapRotationSend"
        Me.cmdMapRotationSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapRotationSend.TabIndex = 3
        Me.cmdMapRotationSend.Text = "Send"
        Me.cmdMapRotationSend.UseVisualStyleBackColor = True
        '
        'cmdMapRotationClear
        '
        Me.cmdMapRotationClear.Location = New System.Drawing.Point(166, 360)
        Me.cmdMapRotationClear.Name = "cmdMapRotationClear"
        Me.cmdMapRotationClear.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapRotationClear.TabIndex = 2
        Me.cmdMapRotationClear.Text = "Clear"
        Me.cmdMapRotationClear.UseVisualStyleBackColor = True
        '
        'cmdMapRotationget
        '
        Me.cmdMapRotationget.Location = New System.Drawing.Point(275, 360)
        Me.cmdMapRotationget.Name = "cmdMapRotationget"
        Me.cmdMapRotationget.Size = New System.Drawing.Size(103, 23)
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
        Me.txtMapRotation.Size = New System.Drawing.Size(481, 335)
        Me.txtMapRotation.TabIndex = 0
        '
        'gbMap
        '
        Me.gbMap.Controls.Add(Me.cmdMapsWhatMap)
        Me.gbMap.Controls.Add(Me.pbMap)
        Me.gbMap.Controls.Add(Me.cmdMapLoadMap)
        Me.gbMap.Controls.Add(Me.cmdMapListLoadServer)
        Me.gbMap.Controls.Add(Me.cmdMapListLoadLocal)
        Me.gbMap.Controls.Add(Me.lstMaps)
        Me.gbMap.Controls.Add(Me.cmdMapNextMap)
        Me.gbMap.Controls.Add(Me.cmdMapRestart)
        Me.gbMap.Controls.Add(Me.cmdMapFastRestart)
        Me.gbMap.Location = New System.Drawing.Point(3, 3)
        Me.gbMap.Name = "gbMap"
        Me.gbMap.Size = New System.Drawing.Size(257, 491)
        Me.gbMap.TabIndex = 5
        Me.gbMap.TabStop = False
        Me.gbMap.Text = "Map"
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
        Me.pbMap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbMap.Image = Global.RconMaxMW.My.Resources.Resources.unknownmap
        Me.pbMap.Location = New System.Drawing.Point(6, 16)
        Me.pbMap.Name = "pbMap"
        Me.pbMap.Size = New System.Drawing.Size(206, 109)
        Me.pbMap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbMap.TabIndex = 7
        Me.pbMap.TabStop = False
        '
        'cmdMapLoadMap
        '
        Me.cmdMapLoadMap.Location = New System.Drawing.Point(132, 433)
        Me.cmdMapLoadMap.Name = "cmdMapLoadMap"
        Me.cmdMapLoadMap.Size = New System.Drawing.Size(103, 23)
        Me.cmdMapLoadMap.TabIndex = 6
        Me.cmdMapLoadMap.Text = "Load Map"
        Me.cmdMapLoadMap.UseVisualStyleBackColor = True
        '
        'cmdMapListLoadServer
        '
        Me.cmdMapListLoadServer.Location = New System.Drawing.Point(132, 402)
        Me.cmdMapListLoadServer.Name = "cmdMapListLoadServer"
        Me.cmdMapListLoadServer.Size = New System.Drawing.Size(103, 23)
    End Sub

End Class
