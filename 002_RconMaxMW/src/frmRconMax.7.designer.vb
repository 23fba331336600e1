Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRconMax))
        Me.cbLanguageSelect.FormattingEnabled = True
        Me.cbLanguageSelect.Location = New System.Drawing.Point(6, 19)
        Me.cbLanguageSelect.Name = "cbLanguageSelect"
        Me.cbLanguageSelect.Size = New System.Drawing.Size(143, 21)
        Me.cbLanguageSelect.TabIndex = 5
        Me.gbImport.Controls.Add(Me.cmdSettingsImportMessages)
        Me.gbImport.Location = New System.Drawing.Point(300, 224)
        Me.gbImport.Name = "gbImport"
        Me.gbImport.Size = New System.Drawing.Size(157, 70)
        Me.gbImport.TabIndex = 11
        Me.gbImport.TabStop = False
        Me.gbImport.Text = "Import"
        Me.cmdSettingsImportMessages.Location = New System.Drawing.Point(28, 23)
        Me.cmdSettingsImportMessages.Name = "cmdSettingsImportMessages"
        Me.cmdSettingsImportMessages.Size = New System.Drawing.Size(103, 23)
        Me.cmdSettingsImportMessages.TabIndex = 3
        Me.cmdSettingsImportMessages.Text = "Auto Messages"
        Me.cmdSettingsImportMessages.UseVisualStyleBackColor = True
        Me.gbUpdateCheck.Controls.Add(Me.txtUpdateFrequency)
        Me.gbUpdateCheck.Controls.Add(Me.tbUpdateFrequency)
        Me.gbUpdateCheck.Location = New System.Drawing.Point(6, 362)
        Me.gbUpdateCheck.Name = "gbUpdateCheck"
        Me.gbUpdateCheck.Size = New System.Drawing.Size(288, 64)
        Me.gbUpdateCheck.TabIndex = 10
        Me.gbUpdateCheck.TabStop = False
        Me.gbUpdateCheck.Text = "Update Check Frequency (Days)"
        Me.txtUpdateFrequency.Location = New System.Drawing.Point(153, 24)
        Me.txtUpdateFrequency.Name = "txtUpdateFrequency"
        Me.txtUpdateFrequency.ReadOnly = True
        Me.txtUpdateFrequency.Size = New System.Drawing.Size(106, 20)
        Me.txtUpdateFrequency.TabIndex = 10
        Me.txtUpdateFrequency.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbUpdateFrequency.LargeChange = 1
        Me.tbUpdateFrequency.Location = New System.Drawing.Point(24, 16)
        Me.tbUpdateFrequency.Maximum = 3
        Me.tbUpdateFrequency.Minimum = 1
        Me.tbUpdateFrequency.Name = "tbUpdateFrequency"
        Me.tbUpdateFrequency.Size = New System.Drawing.Size(96, 42)
        Me.tbUpdateFrequency.TabIndex = 9
        Me.tbUpdateFrequency.Value = 1
        Me.tpMyCP.Controls.Add(Me.gbCP)
        Me.tpMyCP.Location = New System.Drawing.Point(4, 49)
        Me.tpMyCP.Name = "tpMyCP"
        Me.tpMyCP.Size = New System.Drawing.Size(768, 535)
        Me.tpMyCP.TabIndex = 10
        Me.tpMyCP.Text = "My CP"
        Me.tpMyCP.UseVisualStyleBackColor = True
        Me.gbCP.Controls.Add(Me.cmdCpCreateConfigs)
        Me.gbCP.Controls.Add(Me.cmdCPShutDownServer)
        Me.gbCP.Controls.Add(Me.cmdCPRestartServer)
        Me.gbCP.Controls.Add(Me.gbCPCommandLineParrameters)
        Me.gbCP.Controls.Add(Me.cmdCPStartServer)
        Me.gbCP.Controls.Add(Me.lblCPmessage)
        Me.gbCP.Location = New System.Drawing.Point(0, 0)
        Me.gbCP.Name = "gbCP"
        Me.gbCP.Size = New System.Drawing.Size(768, 363)
        Me.gbCP.TabIndex = 11
        Me.gbCP.TabStop = False
        Me.gbCP.Text = "My CP"
        Me.cmdCpCreateConfigs.Location = New System.Drawing.Point(589, 189)
        Me.cmdCpCreateConfigs.Name = "cmdCpCreateConfigs"
        Me.cmdCpCreateConfigs.Size = New System.Drawing.Size(103, 23)
        Me.cmdCpCreateConfigs.TabIndex = 24
        Me.cmdCpCreateConfigs.Text = "Create Configs"
        Me.cmdCpCreateConfigs.UseVisualStyleBackColor = True
        Me.cmdCPShutDownServer.Location = New System.Drawing.Point(589, 276)
        Me.cmdCPShutDownServer.Name = "cmdCPShutDownServer"
        Me.cmdCPShutDownServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdCPShutDownServer.TabIndex = 23
        Me.cmdCPShutDownServer.Text = "Shut Down Server"
        Me.cmdCPShutDownServer.UseVisualStyleBackColor = True
        Me.cmdCPRestartServer.Location = New System.Drawing.Point(589, 247)
        Me.cmdCPRestartServer.Name = "cmdCPRestartServer"
        Me.cmdCPRestartServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdCPRestartServer.TabIndex = 22
        Me.cmdCPRestartServer.Text = "Restart Server"
        Me.cmdCPRestartServer.UseVisualStyleBackColor = True
        Me.gbCPCommandLineParrameters.Controls.Add(Me.lblCPCommandLine)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.cmdCPUpdateCommandLine)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.cmdCPSaveSettings)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.cmbCPsv_punkbuster)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.cmbCPdedicated)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.txtCPCommandLine)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.txtCPfs_game)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.chkCPfs_game)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.cmdCPfs_SavePath)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.txtCPexec)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.txtCPnet_port)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.txtCPfs_savepath)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.txtCPnet_ip)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.chkCPfs_savepath)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.chkCPmap_rotate)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.chkCPDedicated)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.chkCPexec)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.chkCPNetIP)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.chkCPsv_punkbuster)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.chkCPNetPort)
        Me.gbCPCommandLineParrameters.Location = New System.Drawing.Point(6, 19)
        Me.gbCPCommandLineParrameters.Name = "gbCPCommandLineParrameters"
        Me.gbCPCommandLineParrameters.Size = New System.Drawing.Size(526, 334)
        Me.gbCPCommandLineParrameters.TabIndex = 21
        Me.gbCPCommandLineParrameters.TabStop = False
        Me.gbCPCommandLineParrameters.Text = "Comman Line Parameters"
        Me.lblCPCommandLine.AutoSize = True
        Me.lblCPCommandLine.Location = New System.Drawing.Point(6, 240)
        Me.lblCPCommandLine.Name = "lblCPCommandLine"
        Me.lblCPCommandLine.Size = New System.Drawing.Size(80, 13)
        Me.lblCPCommandLine.TabIndex = 35
        Me.lblCPCommandLine.Text = "Command Line:"
        Me.cmdCPUpdateCommandLine.Location = New System.Drawing.Point(308, 201)
        Me.cmdCPUpdateCommandLine.Name = "cmdCPUpdateCommandLine"
        Me.cmdCPUpdateCommandLine.Size = New System.Drawing.Size(103, 23)
        Me.cmdCPUpdateCommandLine.TabIndex = 34
        Me.cmdCPUpdateCommandLine.Text = "Apply Changes"
        Me.cmdCPUpdateCommandLine.UseVisualStyleBackColor = True
        Me.cmdCPSaveSettings.Location = New System.Drawing.Point(417, 201)
        Me.cmdCPSaveSettings.Name = "cmdCPSaveSettings"
        Me.cmdCPSaveSettings.Size = New System.Drawing.Size(103, 23)
        Me.cmdCPSaveSettings.TabIndex = 24
        Me.cmdCPSaveSettings.Text = "Save Settings"
        Me.cmdCPSaveSettings.UseVisualStyleBackColor = True
        Me.cmbCPsv_punkbuster.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCPsv_punkbuster.FormattingEnabled = True
        Me.cmbCPsv_punkbuster.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cmbCPsv_punkbuster.Location = New System.Drawing.Point(108, 150)
        Me.cmbCPsv_punkbuster.Name = "cmbCPsv_punkbuster"
        Me.cmbCPsv_punkbuster.Size = New System.Drawing.Size(50, 21)
        Me.cmbCPsv_punkbuster.TabIndex = 33
        Me.cmbCPdedicated.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCPdedicated.FormattingEnabled = True
        Me.cmbCPdedicated.Items.AddRange(New Object() {"Internet", "Local"})
        Me.cmbCPdedicated.Location = New System.Drawing.Point(108, 71)
        Me.cmbCPdedicated.Name = "cmbCPdedicated"
        Me.cmbCPdedicated.Size = New System.Drawing.Size(74, 21)
        Me.cmbCPdedicated.Sorted = True
        Me.cmbCPdedicated.TabIndex = 32
        Me.txtCPCommandLine.Location = New System.Drawing.Point(6, 256)
        Me.txtCPCommandLine.Multiline = True
        Me.txtCPCommandLine.Name = "txtCPCommandLine"
        Me.txtCPCommandLine.Size = New System.Drawing.Size(514, 67)
        Me.txtCPCommandLine.TabIndex = 11
        Me.txtCPfs_game.Location = New System.Drawing.Point(108, 45)
        Me.txtCPfs_game.Name = "txtCPfs_game"
        Me.txtCPfs_game.Size = New System.Drawing.Size(376, 20)
        Me.txtCPfs_game.TabIndex = 31
        Me.chkCPfs_game.AutoSize = True
        Me.chkCPfs_game.Location = New System.Drawing.Point(6, 47)
        Me.chkCPfs_game.Name = "chkCPfs_game"
        Me.chkCPfs_game.Size = New System.Drawing.Size(66, 17)
        Me.chkCPfs_game.TabIndex = 30
        Me.chkCPfs_game.Text = "fs_game"
        Me.chkCPfs_game.UseVisualStyleBackColor = True
        Me.cmdCPfs_SavePath.Location = New System.Drawing.Point(490, 17)
        Me.cmdCPfs_SavePath.Name = "cmdCPfs_SavePath"
        Me.cmdCPfs_SavePath.Size = New System.Drawing.Size(30, 23)
        Me.cmdCPfs_SavePath.TabIndex = 29
        Me.cmdCPfs_SavePath.Text = "..."
        Me.cmdCPfs_SavePath.UseVisualStyleBackColor = True
        Me.txtCPexec.AcceptsReturn = True
        Me.txtCPexec.Location = New System.Drawing.Point(108, 177)
        Me.txtCPexec.Name = "txtCPexec"
        Me.txtCPexec.Size = New System.Drawing.Size(159, 20)
        Me.txtCPexec.TabIndex = 27
        Me.txtCPnet_port.Location = New System.Drawing.Point(108, 124)
        Me.txtCPnet_port.Name = "txtCPnet_port"
        Me.txtCPnet_port.Size = New System.Drawing.Size(100, 20)
        Me.txtCPnet_port.TabIndex = 24
        Me.txtCPfs_savepath.Location = New System.Drawing.Point(108, 19)
        Me.txtCPfs_savepath.Name = "txtCPfs_savepath"
        Me.txtCPfs_savepath.Size = New System.Drawing.Size(376, 20)
        Me.txtCPfs_savepath.TabIndex = 23
        Me.txtCPnet_ip.AcceptsReturn = True
        Me.txtCPnet_ip.Location = New System.Drawing.Point(108, 98)
        Me.txtCPnet_ip.Name = "txtCPnet_ip"
        Me.txtCPnet_ip.Size = New System.Drawing.Size(100, 20)
        Me.txtCPnet_ip.TabIndex = 22
        Me.chkCPfs_savepath.AutoSize = True
        Me.chkCPfs_savepath.Location = New System.Drawing.Point(6, 21)
        Me.chkCPfs_savepath.Name = "chkCPfs_savepath"
        Me.chkCPfs_savepath.Size = New System.Drawing.Size(84, 17)
        Me.chkCPfs_savepath.TabIndex = 13
        Me.chkCPfs_savepath.Text = "fs_savepath"
        Me.chkCPfs_savepath.UseVisualStyleBackColor = True
        Me.chkCPmap_rotate.AutoSize = True
        Me.chkCPmap_rotate.Location = New System.Drawing.Point(6, 205)
        Me.chkCPmap_rotate.Name = "chkCPmap_rotate"
        Me.chkCPmap_rotate.Size = New System.Drawing.Size(79, 17)
        Me.chkCPmap_rotate.TabIndex = 20
        Me.chkCPmap_rotate.Text = "map_rotate"
        Me.chkCPmap_rotate.UseVisualStyleBackColor = True
        Me.chkCPDedicated.AutoSize = True
        Me.chkCPDedicated.Location = New System.Drawing.Point(6, 73)
        Me.chkCPDedicated.Name = "chkCPDedicated"
        Me.chkCPDedicated.Size = New System.Drawing.Size(73, 17)
        Me.chkCPDedicated.TabIndex = 14
        Me.chkCPDedicated.Text = "dedicated"
        Me.chkCPDedicated.UseVisualStyleBackColor = True
        Me.chkCPexec.AutoSize = True
        Me.chkCPexec.Location = New System.Drawing.Point(6, 179)
        Me.chkCPexec.Name = "chkCPexec"
        Me.chkCPexec.Size = New System.Drawing.Size(49, 17)
        Me.chkCPexec.TabIndex = 19
        Me.chkCPexec.Text = "exec"
        Me.chkCPexec.UseVisualStyleBackColor = True
        Me.chkCPNetIP.AutoSize = True
        Me.chkCPNetIP.Location = New System.Drawing.Point(6, 100)
        Me.chkCPNetIP.Name = "chkCPNetIP"
        Me.chkCPNetIP.Size = New System.Drawing.Size(55, 17)
        Me.chkCPNetIP.TabIndex = 15
        Me.chkCPNetIP.Text = "net_ip"
        Me.chkCPNetIP.UseVisualStyleBackColor = True
        Me.chkCPsv_punkbuster.AutoSize = True
        Me.chkCPsv_punkbuster.Location = New System.Drawing.Point(6, 152)
        Me.chkCPsv_punkbuster.Name = "chkCPsv_punkbuster"
        Me.chkCPsv_punkbuster.Size = New System.Drawing.Size(96, 17)
        Me.chkCPsv_punkbuster.TabIndex = 18
        Me.chkCPsv_punkbuster.Text = "sv_punkpuster"
        Me.chkCPsv_punkbuster.UseVisualStyleBackColor = True
        Me.chkCPNetPort.AutoSize = True
        Me.chkCPNetPort.Location = New System.Drawing.Point(6, 126)
        Me.chkCPNetPort.Name = "chkCPNetPort"
        Me.chkCPNetPort.Size = New System.Drawing.Size(65, 17)
        Me.chkCPNetPort.TabIndex = 16
        Me.chkCPNetPort.Text = "net_port"
        Me.chkCPNetPort.UseVisualStyleBackColor = True
        Me.cmdCPStartServer.Location = New System.Drawing.Point(589, 218)
        Me.cmdCPStartServer.Name = "cmdCPStartServer"
        Me.cmdCPStartServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdCPStartServer.TabIndex = 12
        Me.cmdCPStartServer.Text = "Start Server"
        Me.cmdCPStartServer.UseVisualStyleBackColor = True
        Me.lblCPmessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPmessage.Location = New System.Drawing.Point(538, 16)
        Me.lblCPmessage.Name = "lblCPmessage"
        Me.lblCPmessage.Size = New System.Drawing.Size(212, 121)
        Me.lblCPmessage.TabIndex = 10
        Me.lblCPmessage.Text = "My CP is a control panel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for launching a dedicated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "COD4 server on the same" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "compuer that RconMax(MW)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is running on."
        Me.lblCPmessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tpSystem.Controls.Add(Me.gbSystem)
        Me.tpSystem.Location = New System.Drawing.Point(4, 49)
        Me.tpSystem.Name = "tpSystem"
        Me.tpSystem.Size = New System.Drawing.Size(768, 535)
        Me.tpSystem.TabIndex = 3
        Me.tpSystem.Text = "System"
        Me.tpSystem.UseVisualStyleBackColor = True
        Me.gbSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbSystem.Controls.Add(Me.chkSystemOutPutFtpToFile)
        Me.gbSystem.Controls.Add(Me.Label21)
        Me.gbSystem.Controls.Add(Me.lblSystemUserCode)
        Me.gbSystem.Controls.Add(Me.cmdAdminClearMessages)
        Me.gbSystem.Controls.Add(Me.chkSystemOutPutToFile)
        Me.gbSystem.Controls.Add(Me.lstAdminMessages)
        Me.gbSystem.Controls.Add(Me.chkSystemAdminMessagesUse)
        Me.gbSystem.Controls.Add(Me.lstMessageQ)
        Me.gbSystem.Controls.Add(Me.txtSystemPassword)
        Me.gbSystem.Location = New System.Drawing.Point(0, 0)
        Me.gbSystem.Name = "gbSystem"
        Me.gbSystem.Size = New System.Drawing.Size(768, 535)
        Me.gbSystem.TabIndex = 13
        Me.gbSystem.TabStop = False
        Me.gbSystem.Text = "System"
        Me.chkSystemOutPutFtpToFile.AutoSize = True
        Me.chkSystemOutPutFtpToFile.Location = New System.Drawing.Point(334, 22)
        Me.chkSystemOutPutFtpToFile.Name = "chkSystemOutPutFtpToFile"
        Me.chkSystemOutPutFtpToFile.Size = New System.Drawing.Size(81, 17)
        Me.chkSystemOutPutFtpToFile.TabIndex = 13
        Me.chkSystemOutPutFtpToFile.Text = "FTP To File"
        Me.chkSystemOutPutFtpToFile.UseVisualStyleBackColor = True
        Me.chkSystemOutPutFtpToFile.Visible = False
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 13)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "System Password:"
        Me.lblSystemUserCode.AutoSize = True
        Me.lblSystemUserCode.Location = New System.Drawing.Point(560, 23)
        Me.lblSystemUserCode.Name = "lblSystemUserCode"
        Me.lblSystemUserCode.Size = New System.Drawing.Size(35, 13)
        Me.lblSystemUserCode.TabIndex = 12
        Me.lblSystemUserCode.Text = "Code:"
        Me.lblSystemUserCode.Visible = False
        Me.cmdAdminClearMessages.Location = New System.Drawing.Point(681, 18)
        Me.cmdAdminClearMessages.Name = "cmdAdminClearMessages"
        Me.cmdAdminClearMessages.Size = New System.Drawing.Size(75, 23)
        Me.cmdAdminClearMessages.TabIndex = 5
        Me.cmdAdminClearMessages.Text = "Clear"
        Me.cmdAdminClearMessages.UseVisualStyleBackColor = True
        Me.cmdAdminClearMessages.Visible = False
        Me.chkSystemOutPutToFile.AutoSize = True
        Me.chkSystemOutPutToFile.Location = New System.Drawing.Point(241, 22)
        Me.chkSystemOutPutToFile.Name = "chkSystemOutPutToFile"
        Me.chkSystemOutPutToFile.Size = New System.Drawing.Size(87, 17)
        Me.chkSystemOutPutToFile.TabIndex = 11
        Me.chkSystemOutPutToFile.Text = "Rcon To File"
        Me.chkSystemOutPutToFile.UseVisualStyleBackColor = True
        Me.chkSystemOutPutToFile.Visible = False
        Me.lstAdminMessages.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstAdminMessages.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAdminMessages.FormattingEnabled = True
        Me.lstAdminMessages.ItemHeight = 14
        Me.lstAdminMessages.Location = New System.Drawing.Point(6, 53)
        Me.lstAdminMessages.Name = "lstAdminMessages"
        Me.lstAdminMessages.Size = New System.Drawing.Size(756, 368)
        Me.lstAdminMessages.TabIndex = 6
        Me.lstAdminMessages.Visible = False
        Me.chkSystemAdminMessagesUse.AutoSize = True
        Me.chkSystemAdminMessagesUse.Location = New System.Drawing.Point(421, 22)
        Me.chkSystemAdminMessagesUse.Name = "chkSystemAdminMessagesUse"
        Me.chkSystemAdminMessagesUse.Size = New System.Drawing.Size(127, 17)
        Me.chkSystemAdminMessagesUse.TabIndex = 10
        Me.chkSystemAdminMessagesUse.Text = "Use admin Messages"
        Me.chkSystemAdminMessagesUse.UseVisualStyleBackColor = True
        Me.chkSystemAdminMessagesUse.Visible = False
        Me.lstMessageQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstMessageQ.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMessageQ.FormattingEnabled = True
        Me.lstMessageQ.ItemHeight = 14
        Me.lstMessageQ.Location = New System.Drawing.Point(6, 427)
        Me.lstMessageQ.Name = "lstMessageQ"
        Me.lstMessageQ.Size = New System.Drawing.Size(756, 102)
        Me.lstMessageQ.TabIndex = 7
        Me.lstMessageQ.Visible = False
        Me.txtSystemPassword.Location = New System.Drawing.Point(105, 19)
        Me.txtSystemPassword.Name = "txtSystemPassword"
        Me.txtSystemPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(43)
        Me.txtSystemPassword.Size = New System.Drawing.Size(130, 20)
        Me.txtSystemPassword.TabIndex = 8
        Me.msRconMAX.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile, Me.menuCOD4, Me.menuPBucon, Me.menuPriority, Me.meneHelp, Me.menuAbout})
        Me.msRconMAX.Location = New System.Drawing.Point(0, 0)
        Me.msRconMAX.Name = "msRconMAX"
        Me.msRconMAX.Size = New System.Drawing.Size(800, 24)
        Me.msRconMAX.TabIndex = 1
        Me.msRconMAX.Text = "MenuStrip1"
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuExit})
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(35, 20)
        Me.menuFile.Text = "File"
        Me.menuExit.Name = "menuExit"
        Me.menuExit.Size = New System.Drawing.Size(91, 22)
        Me.menuExit.Text = "Exit"
        Me.menuCOD4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuRunCOD4, Me.menuRunCOD4Connect, Me.menuRunCOD4ConnectPriate, Me.menuRunCOD4ConnectPassword})
        Me.menuCOD4.Name = "menuCOD4"
        Me.menuCOD4.Size = New System.Drawing.Size(48, 20)
        Me.menuCOD4.Text = "COD4"
        Me.menuRunCOD4.Name = "menuRunCOD4"
        Me.menuRunCOD4.Size = New System.Drawing.Size(195, 22)
        Me.menuRunCOD4.Text = "COD4"
        Me.menuRunCOD4Connect.Name = "menuRunCOD4Connect"
        Me.menuRunCOD4Connect.Size = New System.Drawing.Size(195, 22)
        Me.menuRunCOD4Connect.Text = "COD4 Connect"
        Me.menuRunCOD4ConnectPriate.Name = "menuRunCOD4ConnectPriate"
        Me.menuRunCOD4ConnectPriate.Size = New System.Drawing.Size(195, 22)
        Me.menuRunCOD4ConnectPriate.Text = "COD4  Connect Private"
        Me.menuRunCOD4ConnectPassword.Name = "menuRunCOD4ConnectPassword"
        Me.menuRunCOD4ConnectPassword.Size = New System.Drawing.Size(195, 22)
        Me.menuRunCOD4ConnectPassword.Text = "COD4 Connect Password"
        Me.menuPBucon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuPbuconAutoCheckIP, Me.menuPbuconAutoScrole, Me.menuPbuconShowJoinLeave, Me.menuPbuconShowQuickMsg, Me.ToolStripSeparator5, Me.menuPbuconHideConsole, Me.menuPbuconLicence, Me.ToolStripSeparator6, Me.menuPbuconSaveStats})
        Me.menuPBucon.Name = "menuPBucon"
        Me.menuPBucon.Size = New System.Drawing.Size(41, 20)
        Me.menuPBucon.Text = "LCM"
        Me.menuPbuconAutoCheckIP.Name = "menuPbuconAutoCheckIP"
        Me.menuPbuconAutoCheckIP.Size = New System.Drawing.Size(164, 22)
        Me.menuPbuconAutoCheckIP.Text = "Auto Check IP"
        Me.menuPbuconAutoScrole.Name = "menuPbuconAutoScrole"
        Me.menuPbuconAutoScrole.Size = New System.Drawing.Size(164, 22)
        Me.menuPbuconAutoScrole.Text = "Auto Scrole"
        Me.menuPbuconShowJoinLeave.Name = "menuPbuconShowJoinLeave"
        Me.menuPbuconShowJoinLeave.Size = New System.Drawing.Size(164, 22)
        Me.menuPbuconShowJoinLeave.Text = "Show Join / Leave"
        Me.menuPbuconShowQuickMsg.Name = "menuPbuconShowQuickMsg"
        Me.menuPbuconShowQuickMsg.Size = New System.Drawing.Size(164, 22)
        Me.menuPbuconShowQuickMsg.Text = "Show Quick Msg"
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(161, 6)
        Me.menuPbuconHideConsole.Checked = True
        Me.menuPbuconHideConsole.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuPbuconHideConsole.Name = "menuPbuconHideConsole"
        Me.menuPbuconHideConsole.Size = New System.Drawing.Size(164, 22)
        Me.menuPbuconHideConsole.Text = "Hide Console"
        Me.menuPbuconLicence.Name = "menuPbuconLicence"
        Me.menuPbuconLicence.Size = New System.Drawing.Size(164, 22)
        Me.menuPbuconLicence.Text = "Licence"
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(161, 6)
        Me.menuPbuconSaveStats.Name = "menuPbuconSaveStats"
        Me.menuPbuconSaveStats.Size = New System.Drawing.Size(164, 22)
        Me.menuPbuconSaveStats.Text = "Save Stats"
        Me.menuPriority.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuPriorityHigh, Me.menuPriorityNormal, Me.menuPriorityLow})
        Me.menuPriority.Name = "menuPriority"
        Me.menuPriority.Size = New System.Drawing.Size(50, 20)
        Me.menuPriority.Text = "Priority"
        Me.menuPriorityHigh.Name = "menuPriorityHigh"
        Me.menuPriorityHigh.Size = New System.Drawing.Size(107, 22)
        Me.menuPriorityHigh.Text = "High"
        Me.menuPriorityNormal.Name = "menuPriorityNormal"
        Me.menuPriorityNormal.Size = New System.Drawing.Size(107, 22)
        Me.menuPriorityNormal.Text = "Normal"
        Me.menuPriorityLow.Checked = True
        Me.menuPriorityLow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuPriorityLow.Name = "menuPriorityLow"
        Me.menuPriorityLow.Size = New System.Drawing.Size(107, 22)
        Me.menuPriorityLow.Text = "Low"
        Me.meneHelp.Name = "meneHelp"
        Me.meneHelp.Size = New System.Drawing.Size(41, 20)
        Me.meneHelp.Text = "Help"
        Me.menuAbout.Name = "menuAbout"
        Me.menuAbout.Size = New System.Drawing.Size(47, 20)
        Me.menuAbout.Text = "About"
        Me.ssRconMAX.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssProgress, Me.ssWebAddress, Me.ssSponsor1, Me.ssSponsor2, Me.ssSponsor3, Me.ssVersion, Me.ssDuration, Me.ssTime})
        Me.ssRconMAX.Location = New System.Drawing.Point(0, 618)
        Me.ssRconMAX.Name = "ssRconMAX"
        Me.ssRconMAX.ShowItemToolTips = True
        Me.ssRconMAX.Size = New System.Drawing.Size(800, 22)
        Me.ssRconMAX.TabIndex = 2
        Me.ssRconMAX.Text = "StatusStrip1"
        Me.ssProgress.Name = "ssProgress"
        Me.ssProgress.Size = New System.Drawing.Size(100, 16)
        Me.ssProgress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ssProgress.ToolTipText = "Command sending progress bar"
        Me.ssWebAddress.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssWebAddress.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssWebAddress.IsLink = True
        Me.ssWebAddress.Name = "ssWebAddress"
        Me.ssWebAddress.Size = New System.Drawing.Size(72, 17)
        Me.ssWebAddress.Text = "WebAddress"
        Me.ssWebAddress.ToolTipText = "RconMax website"
        Me.ssSponsor1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssSponsor1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssSponsor1.IsLink = True
        Me.ssSponsor1.Name = "ssSponsor1"
        Me.ssSponsor1.Size = New System.Drawing.Size(154, 17)
        Me.ssSponsor1.Spring = True
        Me.ssSponsor1.Text = "YOUR LINK HERE"
        Me.ssSponsor1.ToolTipText = "Sponsors message"
        Me.ssSponsor2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssSponsor2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssSponsor2.IsLink = True
        Me.ssSponsor2.Name = "ssSponsor2"
        Me.ssSponsor2.Size = New System.Drawing.Size(154, 17)
        Me.ssSponsor2.Spring = True
        Me.ssSponsor2.Text = "YOUR LINK HERE"
        Me.ssSponsor2.ToolTipText = "Sponsors message"
        Me.ssSponsor3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssSponsor3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssSponsor3.IsLink = True
        Me.ssSponsor3.Name = "ssSponsor3"
        Me.ssSponsor3.Size = New System.Drawing.Size(154, 17)
        Me.ssSponsor3.Spring = True
        Me.ssSponsor3.Text = "YOUR LINK HERE"
        Me.ssSponsor3.ToolTipText = "Sponsors message"
        Me.ssVersion.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssVersion.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssVersion.Name = "ssVersion"
        Me.ssVersion.Size = New System.Drawing.Size(46, 17)
        Me.ssVersion.Text = "Version"
        Me.ssVersion.ToolTipText = "Version"
        Me.ssDuration.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssDuration.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssDuration.Name = "ssDuration"
        Me.ssDuration.Size = New System.Drawing.Size(69, 17)
        Me.ssDuration.Text = "0d 0h 0m 0s"
        Me.ssDuration.ToolTipText = "Connection duration"
        Me.ssTime.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssTime.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssTime.Name = "ssTime"
        Me.ssTime.Size = New System.Drawing.Size(34, 17)
        Me.ssTime.Text = "Time"
        Me.ssTime.ToolTipText = "System date / time"
        Me.tmrAdvert.Interval = 180000
        Me.tmrPlayerList.Enabled = True
        Me.tmrPlayerList.Interval = 500
        Me.tmrProcessData.Enabled = True
        Me.tmrProcessData.Interval = 500
        Me.tmrPlayerAutoUpdate.Interval = 1000
        Me.tmrMaxTime.Enabled = True
        Me.tmrMaxTime.Interval = 1000
        Me.tmrAutoMessage.Interval = 1000
        Me.NotifyMax.ContextMenuStrip = Me.ContextMax
        Me.NotifyMax.Icon = CType(resources.GetObject("NotifyMax.Icon"), System.Drawing.Icon)
        Me.NotifyMax.Text = "RconMax(MW)"
        Me.NotifyMax.Visible = True
        Me.ContextMax.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreToolStripMenuItem, Me.COD4ToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMax.Name = "ContextMax"
        Me.ContextMax.Size = New System.Drawing.Size(112, 98)
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.RestoreToolStripMenuItem.Text = "Restore"
        Me.COD4ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.COD4RunToolStripMenuItem, Me.COD4ConnectToolStripMenuItem, Me.COD4ConnectPrivateToolStripMenuItem, Me.COD4ConnectPasswordToolStripMenuItem})
        Me.COD4ToolStripMenuItem.Name = "COD4ToolStripMenuItem"
        Me.COD4ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.COD4ToolStripMenuItem.Text = "COD4"
        Me.COD4RunToolStripMenuItem.Name = "COD4RunToolStripMenuItem"
        Me.COD4RunToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.COD4RunToolStripMenuItem.Text = "COD4"
        Me.COD4ConnectToolStripMenuItem.Name = "COD4ConnectToolStripMenuItem"
        Me.COD4ConnectToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.COD4ConnectToolStripMenuItem.Text = "COD4 Connect"
        Me.COD4ConnectPrivateToolStripMenuItem.Name = "COD4ConnectPrivateToolStripMenuItem"
        Me.COD4ConnectPrivateToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.COD4ConnectPrivateToolStripMenuItem.Text = "COD4 Connect Private"
        Me.COD4ConnectPasswordToolStripMenuItem.Name = "COD4ConnectPasswordToolStripMenuItem"
        Me.COD4ConnectPasswordToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.COD4ConnectPasswordToolStripMenuItem.Text = "COD4 Connect Password"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(108, 6)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        Me.ofdMax.FileName = "OpenFileDialog1"
        Me.tmrPBUCON.Interval = 10000
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 640)
        Me.Controls.Add(Me.ssRconMAX)
        Me.Controls.Add(Me.msRconMAX)
        Me.Controls.Add(Me.tbMAX)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.msRconMAX
        Me.MinimumSize = New System.Drawing.Size(808, 667)
        Me.Name = "frmRconMax"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RconMaxMW"
        Me.tbMAX.ResumeLayout(False)
        Me.tpConnect.ResumeLayout(False)
        Me.gbConnect.ResumeLayout(False)
        Me.gbMyServers.ResumeLayout(False)
        Me.gbSendCommand.ResumeLayout(False)
        Me.gbSendCommand.PerformLayout()
        Me.gbServerConnect.ResumeLayout(False)
        Me.gbServerConnect.PerformLayout()
        Me.gbConnectFtp.ResumeLayout(False)
        Me.gbConnectFtp.PerformLayout()
        CType(Me.pbConnected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpServerGeneral.ResumeLayout(False)
        Me.gbServerGeneral.ResumeLayout(False)
        Me.gbServerGeneralInfo.ResumeLayout(False)
        Me.gbServerGeneralInfo.PerformLayout()
        Me.gbShutDownServer.ResumeLayout(False)
        Me.gbFriendlyFire.ResumeLayout(False)
        Me.gbFriendlyFire.PerformLayout()
        Me.gbServerGeneralMisc.ResumeLayout(False)
        Me.gbServerGeneralMisc.PerformLayout()
        Me.gbServerPassword.ResumeLayout(False)
        Me.gbServerPassword.PerformLayout()
        Me.gbPrivateClientPassword.ResumeLayout(False)
        Me.gbPrivateClientPassword.PerformLayout()
        Me.gbServerSpectate.ResumeLayout(False)
        Me.gbServerSpectate.PerformLayout()
        Me.tpServerOther.ResumeLayout(False)
        Me.gbServerOther.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbGamePlayOptions.ResumeLayout(False)
        Me.gbGamePlayOptions.PerformLayout()
        Me.gbGravityControl.ResumeLayout(False)
        Me.gbGravityControl.PerformLayout()
        Me.gbPunkBuster.ResumeLayout(False)
        Me.gbPunkBuster.PerformLayout()
        Me.tpMaps.ResumeLayout(False)
        Me.gbMaps.ResumeLayout(False)
        Me.gbMaps.PerformLayout()
        Me.gbMap.ResumeLayout(False)
        CType(Me.pbMap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMapPic.ResumeLayout(False)
        Me.gbMapRotation.ResumeLayout(False)
        Me.gbMapRotation.PerformLayout()
        Me.gbMapsBuildRotation.ResumeLayout(False)
        Me.gbMapsBuildRotation.PerformLayout()
        Me.gbMapsLuckDip.ResumeLayout(False)
        Me.gbMapsLuckDip.PerformLayout()
        Me.tpGameMode.ResumeLayout(False)
        Me.gbGameMode.ResumeLayout(False)
        Me.gbGameTypeDomination.ResumeLayout(False)
        Me.gbGameTypeDomination.PerformLayout()
        Me.gbGameTpye.ResumeLayout(False)
        Me.gbGameTpye.PerformLayout()
        Me.gbGameTypeHeadQuarters.ResumeLayout(False)
        Me.gbGameTypeHeadQuarters.PerformLayout()
        Me.gbGameTypeHeadQuaters.ResumeLayout(False)
        Me.gbGameTypeHeadQuaters.PerformLayout()
        Me.gbGameTypeSearchAndDestroy.ResumeLayout(False)
        Me.gbGameTypeSearchAndDestroy.PerformLayout()
        Me.gbGameTypeWar.ResumeLayout(False)
        Me.gbGameTypeWar.PerformLayout()
        Me.gbGameTypeSabotage.ResumeLayout(False)
        Me.gbGameTypeSabotage.PerformLayout()
        Me.tpPlayers.ResumeLayout(False)
        Me.gbPlayers.ResumeLayout(False)
        Me.gbPlayers.PerformLayout()
        Me.gpPlayerMessage.ResumeLayout(False)
        Me.gpPlayerMessage.PerformLayout()
        Me.gbAutoPlayers.ResumeLayout(False)
        Me.gbAutoPlayers.PerformLayout()
        CType(Me.nudPlayerHighPing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudplayerAutoKickHighPingTrys, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPlayerAutoKick999Trys, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAutoUpdatePlayerListFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpMessages.ResumeLayout(False)
        Me.gbMessagesAuto.ResumeLayout(False)
        Me.gbMessagesControls.ResumeLayout(False)
        Me.gbMessagesControls.PerformLayout()
        CType(Me.tbAutoMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpClassPerk.ResumeLayout(False)
        Me.gbClassesPerks.ResumeLayout(False)
        Me.gbClassLimits.ResumeLayout(False)
        Me.gbClassLimits.PerformLayout()
        Me.gbClassDropWeapons.ResumeLayout(False)
        Me.gbClassDropWeapons.PerformLayout()
        Me.gbPerks1.ResumeLayout(False)
        Me.gbPerks1.PerformLayout()
        Me.gbPerks2.ResumeLayout(False)
        Me.gbPerks2.PerformLayout()
        Me.gbPerks3.ResumeLayout(False)
        Me.gbPerks3.PerformLayout()
        Me.tpLoadout.ResumeLayout(False)
        Me.gbLoadouts.ResumeLayout(False)
        Me.gbLoadouts.PerformLayout()
        Me.gbloadoutAssaultClass.ResumeLayout(False)
        Me.gbloadoutAssaultClass.PerformLayout()
        Me.gbLoadoutSniper.ResumeLayout(False)
        Me.gbLoadoutSniper.PerformLayout()
        Me.gbLoadoutSpecOps.ResumeLayout(False)
        Me.gbLoadoutSpecOps.PerformLayout()
        Me.gbLoadoutHeavyGunner.ResumeLayout(False)
        Me.gbLoadoutHeavyGunner.PerformLayout()
        Me.gbLoadoutDemolitions.ResumeLayout(False)
        Me.gbLoadoutDemolitions.PerformLayout()
        Me.tpWeapons.ResumeLayout(False)
        Me.gbWeapons.ResumeLayout(False)
        Me.gbWeaponsAssaultRifles.ResumeLayout(False)
        Me.gbWeaponsAssaultRifles.PerformLayout()
        Me.gbWeaponsSMG.ResumeLayout(False)
        Me.gbWeaponsSMG.PerformLayout()
        Me.gbWeaponsShotguns.ResumeLayout(False)
        Me.gbWeaponsShotguns.PerformLayout()
        Me.gbWeaponsGrenades.ResumeLayout(False)
        Me.gbWeaponsGrenades.PerformLayout()
        Me.gbWeaponsLMG.ResumeLayout(False)
        Me.gbWeaponsLMG.PerformLayout()
        Me.gbWeaponsPistols.ResumeLayout(False)
        Me.gbWeaponsPistols.PerformLayout()
        Me.gbWeaponsSniperRifles.ResumeLayout(False)
        Me.gbWeaponsSniperRifles.PerformLayout()
        Me.tpPBucon.ResumeLayout(False)
        Me.gbPBUCON.ResumeLayout(False)
        Me.gbPBUCON.PerformLayout()
        Me.gbLcmPlayerCount.ResumeLayout(False)
        Me.SplitContPBUCON.Panel1.ResumeLayout(False)
        Me.SplitContPBUCON.Panel2.ResumeLayout(False)
        Me.SplitContPBUCON.ResumeLayout(False)
        CType(Me.dgPBUCON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPBuconPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextPBuconPlayers.ResumeLayout(False)
        Me.gbMyIP.ResumeLayout(False)
        Me.gbMyIP.PerformLayout()
        Me.gbQuickMessage.ResumeLayout(False)
        Me.gbQuickMessage.PerformLayout()
        Me.tpRemoteAdmin.ResumeLayout(False)
        Me.gbRemoteAdmin.ResumeLayout(False)
        Me.gbRemoteAdmin.PerformLayout()
        Me.gbRemothAdminAprovedPlayers.ResumeLayout(False)
        CType(Me.dgvRemoteAdminApprovedPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gnRemothAdminAllowedCommands.ResumeLayout(False)
        Me.gnRemothAdminAllowedCommands.PerformLayout()
        Me.tpFtp.ResumeLayout(False)
        Me.gbFTP.ResumeLayout(False)
        Me.SplitContFTP.Panel1.ResumeLayout(False)
        Me.SplitContFTP.Panel2.ResumeLayout(False)
        Me.SplitContFTP.ResumeLayout(False)
        Me.gbFtpFileDisplay.ResumeLayout(False)
        Me.gbFtpFileDisplay.PerformLayout()
        CType(Me.pbFtpScreenShot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSettings.ResumeLayout(False)
        Me.gbSettings.ResumeLayout(False)
        Me.gbAutoRestart.ResumeLayout(False)
        Me.gbAutoRestart.PerformLayout()
        CType(Me.nudAutoRestartSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAutoRestartMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAutoRestartHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRegistration.ResumeLayout(False)
        Me.gbRegistration.PerformLayout()
        Me.gbUpdates.ResumeLayout(False)
        Me.gbUpdates.PerformLayout()
        Me.gbCreatConfigFiles.ResumeLayout(False)
        Me.gbDatabase.ResumeLayout(False)
        Me.gbAdminName.ResumeLayout(False)
        Me.gbAdminName.PerformLayout()
        Me.gbLanguage.ResumeLayout(False)
        Me.gbImport.ResumeLayout(False)
        Me.gbUpdateCheck.ResumeLayout(False)
        Me.gbUpdateCheck.PerformLayout()
        CType(Me.tbUpdateFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpMyCP.ResumeLayout(False)
        Me.gbCP.ResumeLayout(False)
        Me.gbCPCommandLineParrameters.ResumeLayout(False)
        Me.gbCPCommandLineParrameters.PerformLayout()
        Me.tpSystem.ResumeLayout(False)
        Me.gbSystem.ResumeLayout(False)
        Me.gbSystem.PerformLayout()
        Me.msRconMAX.ResumeLayout(False)
        Me.msRconMAX.PerformLayout()
        Me.ssRconMAX.ResumeLayout(False)
        Me.ssRconMAX.PerformLayout()
        Me.ContextMax.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
