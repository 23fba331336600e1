Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRconMax))
        Me.tbMAX.Controls.Add(Me.tpWeapons)
        Me.tbMAX.Controls.Add(Me.tpPBucon)
        Me.tbMAX.Controls.Add(Me.tpRemoteAdmin)
        Me.tbMAX.Controls.Add(Me.tpFtp)
        Me.tbMAX.Controls.Add(Me.tpSettings)
        Me.tbMAX.Controls.Add(Me.tpMyCP)
        Me.tbMAX.Controls.Add(Me.tpSystem)
        Me.tbMAX.Location = New System.Drawing.Point(12, 27)
        Me.tbMAX.Multiline = True
        Me.tbMAX.Name = "tbMAX"
        Me.tbMAX.SelectedIndex = 0
        Me.tbMAX.Size = New System.Drawing.Size(776, 588)
        Me.tbMAX.TabIndex = 0
        '
        'tpConnect
        '
        Me.tpConnect.Controls.Add(Me.gbConnect)
        Me.tpConnect.Location = New System.Drawing.Point(4, 49)
        Me.tpConnect.Name = "tpConnect"
        Me.tpConnect.Padding = New System.Windows.Forms.Padding(3)
        Me.tpConnect.Size = New System.Drawing.Size(768, 535)
        Me.tpConnect.TabIndex = 0
        Me.tpConnect.Text = "Connect"
        Me.tpConnect.UseVisualStyleBackColor = True
        '
        'gbConnect
        '
        Me.gbConnect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbConnect.Controls.Add(Me.gbMyServers)
        Me.gbConnect.Controls.Add(Me.gbSendCommand)
        Me.gbConnect.Controls.Add(Me.gbServerConnect)
        Me.gbConnect.Location = New System.Drawing.Point(0, 0)
        Me.gbConnect.Name = "gbConnect"
        Me.gbConnect.Size = New System.Drawing.Size(768, 535)
        Me.gbConnect.TabIndex = 76
        Me.gbConnect.TabStop = False
        Me.gbConnect.Text = "Connect"
        '
        'gbMyServers
        '
        Me.gbMyServers.Controls.Add(Me.lstConnectServers)
        Me.gbMyServers.Controls.Add(Me.cmdDeleteServer)
        Me.gbMyServers.Controls.Add(Me.cmdAddServer)
        Me.gbMyServers.Location = New System.Drawing.Point(6, 19)
        Me.gbMyServers.Name = "gbMyServers"
        Me.gbMyServers.Size = New System.Drawing.Size(370, 243)
        Me.gbMyServers.TabIndex = 75
        Me.gbMyServers.TabStop = False
        Me.gbMyServers.Text = "My Servers"
        '
        'lstConnectServers
        '
        Me.lstConnectServers.FormattingEnabled = True
        Me.lstConnectServers.Location = New System.Drawing.Point(6, 19)
        Me.lstConnectServers.Name = "lstConnectServers"
        Me.lstConnectServers.Size = New System.Drawing.Size(249, 212)
        Me.lstConnectServers.TabIndex = 27
        '
        'cmdDeleteServer
        '
        Me.cmdDeleteServer.Location = New System.Drawing.Point(261, 48)
        Me.cmdDeleteServer.Name = "cmdDeleteServer"
        Me.cmdDeleteServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdDeleteServer.TabIndex = 38
        Me.cmdDeleteServer.Text = "Delete"
        Me.cmdDeleteServer.UseVisualStyleBackColor = True
        '
        'cmdAddServer
        '
        Me.cmdAddServer.Location = New System.Drawing.Point(261, 19)
        Me.cmdAddServer.Name = "cmdAddServer"
        Me.cmdAddServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdAddServer.TabIndex = 37
        Me.cmdAddServer.Text = "Add"
        Me.cmdAddServer.UseVisualStyleBackColor = True
        '
        'gbSendCommand
        '
        Me.gbSendCommand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbSendCommand.Controls.Add(Me.lblServerResponse)
        Me.gbSendCommand.Controls.Add(Me.txtManualMessageResponse)
        Me.gbSendCommand.Controls.Add(Me.cmdSendCommand)
        Me.gbSendCommand.Controls.Add(Me.txtSendCommand)
        Me.gbSendCommand.Location = New System.Drawing.Point(6, 268)
        Me.gbSendCommand.Name = "gbSendCommand"
        Me.gbSendCommand.Size = New System.Drawing.Size(750, 261)
        Me.gbSendCommand.TabIndex = 74
        Me.gbSendCommand.TabStop = False
        Me.gbSendCommand.Text = "Send Command"
        '
        'lblServerResponse
        '
        Me.lblServerResponse.AutoSize = True
        Me.lblServerResponse.Location = New System.Drawing.Point(6, 42)
        Me.lblServerResponse.Name = "lblServerResponse"
        Me.lblServerResponse.Size = New System.Drawing.Size(92, 13)
        Me.lblServerResponse.TabIndex = 36
        Me.lblServerResponse.Text = "Server Response:"
        '
        'txtManualMessageResponse
        '
        Me.txtManualMessageResponse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtManualMessageResponse.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManualMessageResponse.Location = New System.Drawing.Point(6, 58)
        Me.txtManualMessageResponse.Multiline = True
        Me.txtManualMessageResponse.Name = "txtManualMessageResponse"
        Me.txtManualMessageResponse.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtManualMessageResponse.Size = New System.Drawing.Size(738, 197)
        Me.txtManualMessageResponse.TabIndex = 5
        Me.txtManualMessageResponse.WordWrap = False
        '
        'cmdSendCommand
        '
        Me.cmdSendCommand.Location = New System.Drawing.Point(641, 17)
        Me.cmdSendCommand.Name = "cmdSendCommand"
        Me.cmdSendCommand.Size = New System.Drawing.Size(103, 23)
        Me.cmdSendCommand.TabIndex = 4
        Me.cmdSendCommand.Text = "Send"
        Me.cmdSendCommand.UseVisualStyleBackColor = True
        '
        'txtSendCommand
        '
        Me.txtSendCommand.Location = New System.Drawing.Point(10, 19)
        Me.txtSendCommand.Name = "txtSendCommand"
        Me.txtSendCommand.Size = New System.Drawing.Size(625, 20)
        Me.txtSendCommand.TabIndex = 3
        '
        'gbServerConnect
        '
        Me.gbServerConnect.Controls.Add(Me.gbConnectFtp)
        Me.gbServerConnect.Controls.Add(Me.lblConnectRconPassword)
        Me.gbServerConnect.Controls.Add(Me.pbConnected)
        Me.gbServerConnect.Controls.Add(Me.txtConnectServerName)
        Me.gbServerConnect.Controls.Add(Me.cmdServerSave)
        Me.gbServerConnect.Controls.Add(Me.txtConnectServerPort)
        Me.gbServerConnect.Controls.Add(Me.txtConnectServerIP)
        Me.gbServerConnect.Controls.Add(Me.txtConnectRconPassword)
        Me.gbServerConnect.Controls.Add(Me.cmdConnect)
        Me.gbServerConnect.Controls.Add(Me.lblConnectServerName)
        Me.gbServerConnect.Controls.Add(Me.Label5)
        Me.gbServerConnect.Controls.Add(Me.Label6)
        Me.gbServerConnect.Location = New System.Drawing.Point(382, 19)
        Me.gbServerConnect.Name = "gbServerConnect"
        Me.gbServerConnect.Size = New System.Drawing.Size(374, 243)
        Me.gbServerConnect.TabIndex = 40
        Me.gbServerConnect.TabStop = False
        Me.gbServerConnect.Text = "Connection Information"
        '
        'gbConnectFtp
        '
        Me.gbConnectFtp.Controls.Add(Me.Label135)
        Me.gbConnectFtp.Controls.Add(Me.cmbFtpServerType)
        Me.gbConnectFtp.Controls.Add(Me.Label132)
        Me.gbConnectFtp.Controls.Add(Me.Label134)
        Me.gbConnectFtp.Controls.Add(Me.txtFtpAddress)
        Me.gbConnectFtp.Controls.Add(Me.txtFtpPassword)
        Me.gbConnectFtp.Controls.Add(Me.txtFtpUserName)
        Me.gbConnectFtp.Controls.Add(Me.Label133)
        Me.gbConnectFtp.Location = New System.Drawing.Point(6, 97)
        Me.gbConnectFtp.Name = "gbConnectFtp"
        Me.gbConnectFtp.Size = New System.Drawing.Size(362, 100)
        Me.gbConnectFtp.TabIndex = 47
        Me.gbConnectFtp.TabStop = False
        Me.gbConnectFtp.Text = "FTP Settings"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(277, 55)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(68, 13)
        Me.Label135.TabIndex = 48
        Me.Label135.Text = "Server Type:"
        '
        'cmbFtpServerType
        '
        Me.cmbFtpServerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFtpServerType.FormattingEnabled = True
        Me.cmbFtpServerType.Items.AddRange(New Object() {"Windows", "UNIX"})
        Me.cmbFtpServerType.Location = New System.Drawing.Point(280, 71)
        Me.cmbFtpServerType.Name = "cmbFtpServerType"
        Me.cmbFtpServerType.Size = New System.Drawing.Size(76, 21)
        Me.cmbFtpServerType.TabIndex = 47
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(28, 22)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(48, 13)
        Me.Label132.TabIndex = 42
        Me.Label132.Text = "Address:"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(20, 74)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(56, 13)
        Me.Label134.TabIndex = 46
        Me.Label134.Text = "Password:"
        '
        'txtFtpAddress
        '
        Me.txtFtpAddress.Location = New System.Drawing.Point(82, 19)
        Me.txtFtpAddress.Name = "txtFtpAddress"
        Me.txtFtpAddress.Size = New System.Drawing.Size(274, 20)
        Me.txtFtpAddress.TabIndex = 41
        '
        'txtFtpPassword
        '
        Me.txtFtpPassword.Location = New System.Drawing.Point(82, 71)
        Me.txtFtpPassword.Name = "txtFtpPassword"
        Me.txtFtpPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtFtpPassword.Size = New System.Drawing.Size(134, 20)
        Me.txtFtpPassword.TabIndex = 45
        '
        'txtFtpUserName
        '
        Me.txtFtpUserName.Location = New System.Drawing.Point(82, 45)
        Me.txtFtpUserName.Name = "txtFtpUserName"
        Me.txtFtpUserName.Size = New System.Drawing.Size(134, 20)
        Me.txtFtpUserName.TabIndex = 43
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(13, 48)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(63, 13)
        Me.Label133.TabIndex = 44
        Me.Label133.Text = "User Name:"
        '
        'lblConnectRconPassword
        '
        Me.lblConnectRconPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblConnectRconPassword.Location = New System.Drawing.Point(6, 74)
        Me.lblConnectRconPassword.Name = "lblConnectRconPassword"
        Me.lblConnectRconPassword.Size = New System.Drawing.Size(110, 13)
        Me.lblConnectRconPassword.TabIndex = 35
        Me.lblConnectRconPassword.Text = "Rcon Password:"
        Me.lblConnectRconPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbConnected
        '
        Me.pbConnected.Image = CType(resources.GetObject("pbConnected.Image"), System.Drawing.Image)
        Me.pbConnected.Location = New System.Drawing.Point(56, 203)
        Me.pbConnected.Name = "pbConnected"
        Me.pbConnected.Size = New System.Drawing.Size(94, 34)
        Me.pbConnected.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbConnected.TabIndex = 40
        Me.pbConnected.TabStop = False
        '
        'txtConnectServerName
        '
        Me.txtConnectServerName.Enabled = False
        Me.txtConnectServerName.Location = New System.Drawing.Point(122, 19)
        Me.txtConnectServerName.Name = "txtConnectServerName"
        Me.txtConnectServerName.Size = New System.Drawing.Size(196, 20)
        Me.txtConnectServerName.TabIndex = 31
        '
        'cmdServerSave
        '
        Me.cmdServerSave.Location = New System.Drawing.Point(265, 214)
        Me.cmdServerSave.Name = "cmdServerSave"
        Me.cmdServerSave.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerSave.TabIndex = 39
        Me.cmdServerSave.Text = "Save"
        Me.cmdServerSave.UseVisualStyleBackColor = True
        '
        'txtConnectServerPort
        '
        Me.txtConnectServerPort.Location = New System.Drawing.Point(263, 45)
        Me.txtConnectServerPort.Name = "txtConnectServerPort"
        Me.txtConnectServerPort.Size = New System.Drawing.Size(55, 20)
        Me.txtConnectServerPort.TabIndex = 29
        '
        'txtConnectServerIP
        '
        Me.txtConnectServerIP.Location = New System.Drawing.Point(122, 45)
        Me.txtConnectServerIP.Name = "txtConnectServerIP"
        Me.txtConnectServerIP.Size = New System.Drawing.Size(100, 20)
        Me.txtConnectServerIP.TabIndex = 28
        '
        'txtConnectRconPassword
        '
        Me.txtConnectRconPassword.Location = New System.Drawing.Point(122, 71)
        Me.txtConnectRconPassword.Name = "txtConnectRconPassword"
        Me.txtConnectRconPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConnectRconPassword.Size = New System.Drawing.Size(161, 20)
        Me.txtConnectRconPassword.TabIndex = 30
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(156, 214)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(103, 23)
        Me.cmdConnect.TabIndex = 36
        Me.cmdConnect.Text = "Connect"
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'lblConnectServerName
        '
        Me.lblConnectServerName.Location = New System.Drawing.Point(9, 22)
        Me.lblConnectServerName.Name = "lblConnectServerName"
        Me.lblConnectServerName.Size = New System.Drawing.Size(107, 13)
        Me.lblConnectServerName.TabIndex = 32
        Me.lblConnectServerName.Text = "Name:"
        Me.lblConnectServerName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "IP:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(228, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Port:"
        '
        'tpServerGeneral
        '
        Me.tpServerGeneral.Controls.Add(Me.gbServerGeneral)
        Me.tpServerGeneral.Location = New System.Drawing.Point(4, 49)
        Me.tpServerGeneral.Name = "tpServerGeneral"
        Me.tpServerGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpServerGeneral.Size = New System.Drawing.Size(768, 535)
        Me.tpServerGeneral.TabIndex = 1
        Me.tpServerGeneral.Text = "Server General"
        Me.tpServerGeneral.UseVisualStyleBackColor = True
        '
        'gbServerGeneral
        '
        Me.gbServerGeneral.Controls.Add(Me.gbServerGeneralInfo)
        Me.gbServerGeneral.Controls.Add(Me.gbShutDownServer)
        Me.gbServerGeneral.Controls.Add(Me.gbFriendlyFire)
        Me.gbServerGeneral.Controls.Add(Me.gbServerGeneralMisc)
        Me.gbServerGeneral.Controls.Add(Me.gbServerPassword)
        Me.gbServerGeneral.Controls.Add(Me.cmdServerGeneralGet)
        Me.gbServerGeneral.Controls.Add(Me.gbPrivateClientPassword)
        Me.gbServerGeneral.Controls.Add(Me.cmdServerGeneralSend)
        Me.gbServerGeneral.Controls.Add(Me.gbServerSpectate)
        Me.gbServerGeneral.Location = New System.Drawing.Point(0, 0)
        Me.gbServerGeneral.Name = "gbServerGeneral"
        Me.gbServerGeneral.Size = New System.Drawing.Size(683, 467)
        Me.gbServerGeneral.TabIndex = 73
        Me.gbServerGeneral.TabStop = False
        Me.gbServerGeneral.Text = "Server General"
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
        Me.gbServerGeneralInfo.Location = New System.Drawing.Point(6, 19)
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
        'gbShutDownServer
        '
        Me.gbShutDownServer.Controls.Add(Me.cmdServerShutDown)
        Me.gbShutDownServer.Location = New System.Drawing.Point(551, 406)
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
        'gbFriendlyFire
        '
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyFireShared)
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyFireReflective)
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyNormal)
        Me.gbFriendlyFire.Controls.Add(Me.rbServerFriendlyFireOff)
        Me.gbFriendlyFire.Location = New System.Drawing.Point(200, 303)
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
        'gbServerGeneralMisc
        '
        Me.gbServerGeneralMisc.Controls.Add(Me.Label20)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerPure)
        Me.gbServerGeneralMisc.Controls.Add(Me.txtServerConnectionTimeOut)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerPunkBuster)
        Me.gbServerGeneralMisc.Controls.Add(Me.Label19)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerAntilag)
        Me.gbServerGeneralMisc.Controls.Add(Me.txtServerTimeOut)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerAllowAnonymous)
        Me.gbServerGeneralMisc.Controls.Add(Me.cbServerVoiceQuallity)
        Me.gbServerGeneralMisc.Controls.Add(Me.Label13)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerTeamBalance)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerVoice)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerDissableClientConsole)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerFloodProtect)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerCompassShowenEmies)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerKillCam)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerVotingAllow)
        Me.gbServerGeneralMisc.Location = New System.Drawing.Point(464, 48)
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
        'gbServerPassword
        '
        Me.gbServerPassword.Controls.Add(Me.cmdServerPasswordClear)
        Me.gbServerPassword.Controls.Add(Me.cmdServerPasswordSet)
        Me.gbServerPassword.Controls.Add(Me.txtServerPassword)
        Me.gbServerPassword.Location = New System.Drawing.Point(235, 352)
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
        'cmdServerGeneralGet
        '
        Me.cmdServerGeneralGet.Location = New System.Drawing.Point(464, 19)
        Me.cmdServerGeneralGet.Name = "cmdServerGeneralGet"
        Me.cmdServerGeneralGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerGeneralGet.TabIndex = 12
        Me.cmdServerGeneralGet.Text = "Get"
        Me.cmdServerGeneralGet.UseVisualStyleBackColor = True
        '
        'gbPrivateClientPassword
        '
        Me.gbPrivateClientPassword.Controls.Add(Me.txtServerPrivateClientPassword)
        Me.gbPrivateClientPassword.Controls.Add(Me.cmdServerPrivateClientPasswordClear)
        Me.gbPrivateClientPassword.Controls.Add(Me.cmdServerPrivateClientPasswordSet)
        Me.gbPrivateClientPassword.Location = New System.Drawing.Point(6, 352)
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
        'cmdServerGeneralSend
        '
        Me.cmdServerGeneralSend.Location = New System.Drawing.Point(573, 19)
        Me.cmdServerGeneralSend.Name = "cmdServerGeneralSend"
        Me.cmdServerGeneralSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerGeneralSend.TabIndex = 13
        Me.cmdServerGeneralSend.Text = "Send"
        Me.cmdServerGeneralSend.UseVisualStyleBackColor = True
        '
        'gbServerSpectate
        '
        Me.gbServerSpectate.Controls.Add(Me.rbServerSpectateFree)
    End Sub

End Class
