Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRconMax))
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
        '
        'lblCPCommandLine
        '
        Me.lblCPCommandLine.AutoSize = True
        Me.lblCPCommandLine.Location = New System.Drawing.Point(6, 240)
        Me.lblCPCommandLine.Name = "lblCPCommandLine"
        Me.lblCPCommandLine.Size = New System.Drawing.Size(80, 13)
        Me.lblCPCommandLine.TabIndex = 35
        Me.lblCPCommandLine.Text = "Command Line:"
        '
        'cmdCPUpdateCommandLine
        '
        Me.cmdCPUpdateCommandLine.Location = New System.Drawing.Point(308, 201)
        Me.cmdCPUpdateCommandLine.Name = "cmdCPUpdateCommandLine"
        Me.cmdCPUpdateCommandLine.Size = New System.Drawing.Size(103, 23)
        Me.cmdCPUpdateCommandLine.TabIndex = 34
        Me.cmdCPUpdateCommandLine.Text = "Apply Changes"
        Me.cmdCPUpdateCommandLine.UseVisualStyleBackColor = True
        '
        'cmdCPSaveSettings
        '
        Me.cmdCPSaveSettings.Location = New System.Drawing.Point(417, 201)
        Me.cmdCPSaveSettings.Name = "cmdCPSaveSettings"
        Me.cmdCPSaveSettings.Size = New System.Drawing.Size(103, 23)
        Me.cmdCPSaveSettings.TabIndex = 24
        Me.cmdCPSaveSettings.Text = "Save Settings"
        Me.cmdCPSaveSettings.UseVisualStyleBackColor = True
        '
        'cmbCPsv_punkbuster
        '
        Me.cmbCPsv_punkbuster.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCPsv_punkbuster.FormattingEnabled = True
        Me.cmbCPsv_punkbuster.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cmbCPsv_punkbuster.Location = New System.Drawing.Point(108, 150)
        Me.cmbCPsv_punkbuster.Name = "cmbCPsv_punkbuster"
        Me.cmbCPsv_punkbuster.Size = New System.Drawing.Size(50, 21)
        Me.cmbCPsv_punkbuster.TabIndex = 33
        '
        'cmbCPdedicated
        '
        Me.cmbCPdedicated.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCPdedicated.FormattingEnabled = True
        Me.cmbCPdedicated.Items.AddRange(New Object() {"Internet", "Local"})
        Me.cmbCPdedicated.Location = New System.Drawing.Point(108, 71)
        Me.cmbCPdedicated.Name = "cmbCPdedicated"
        Me.cmbCPdedicated.Size = New System.Drawing.Size(74, 21)
        Me.cmbCPdedicated.Sorted = True
        Me.cmbCPdedicated.TabIndex = 32
        '
        'txtCPCommandLine
        '
        Me.txtCPCommandLine.Location = New System.Drawing.Point(6, 256)
        Me.txtCPCommandLine.Multiline = True
        Me.txtCPCommandLine.Name = "txtCPCommandLine"
        Me.txtCPCommandLine.Size = New System.Drawing.Size(514, 67)
        Me.txtCPCommandLine.TabIndex = 11
        '
        'txtCPfs_game
        '
        Me.txtCPfs_game.Location = New System.Drawing.Point(108, 45)
        Me.txtCPfs_game.Name = "txtCPfs_game"
        Me.txtCPfs_game.Size = New System.Drawing.Size(376, 20)
        Me.txtCPfs_game.TabIndex = 31
        '
        'chkCPfs_game
        '
        Me.chkCPfs_game.AutoSize = True
        Me.chkCPfs_game.Location = New System.Drawing.Point(6, 47)
        Me.chkCPfs_game.Name = "chkCPfs_game"
        Me.chkCPfs_game.Size = New System.Drawing.Size(66, 17)
        Me.chkCPfs_game.TabIndex = 30
        Me.chkCPfs_game.Text = "fs_game"
        Me.chkCPfs_game.UseVisualStyleBackColor = True
        '
        'cmdCPfs_SavePath
        '
        Me.cmdCPfs_SavePath.Location = New System.Drawing.Point(490, 17)
        Me.cmdCPfs_SavePath.Name = "cmdCPfs_SavePath"
        Me.cmdCPfs_SavePath.Size = New System.Drawing.Size(30, 23)
        Me.cmdCPfs_SavePath.TabIndex = 29
        Me.cmdCPfs_SavePath.Text = "..."
        Me.cmdCPfs_SavePath.UseVisualStyleBackColor = True
        '
        'txtCPexec
        '
        Me.txtCPexec.AcceptsReturn = True
        Me.txtCPexec.Location = New System.Drawing.Point(108, 177)
        Me.txtCPexec.Name = "txtCPexec"
        Me.txtCPexec.Size = New System.Drawing.Size(159, 20)
        Me.txtCPexec.TabIndex = 27
        '
        'txtCPnet_port
        '
        Me.txtCPnet_port.Location = New System.Drawing.Point(108, 124)
        Me.txtCPnet_port.Name = "txtCPnet_port"
        Me.txtCPnet_port.Size = New System.Drawing.Size(100, 20)
        Me.txtCPnet_port.TabIndex = 24
        '
        'txtCPfs_savepath
        '
        Me.txtCPfs_savepath.Location = New System.Drawing.Point(108, 19)
        Me.txtCPfs_savepath.Name = "txtCPfs_savepath"
        Me.txtCPfs_savepath.Size = New System.Drawing.Size(376, 20)
        Me.txtCPfs_savepath.TabIndex = 23
        '
        'txtCPnet_ip
        '
        Me.txtCPnet_ip.AcceptsReturn = True
        Me.txtCPnet_ip.Location = New System.Drawing.Point(108, 98)
        Me.txtCPnet_ip.Name = "txtCPnet_ip"
        Me.txtCPnet_ip.Size = New System.Drawing.Size(100, 20)
        Me.txtCPnet_ip.TabIndex = 22
        '
        'chkCPfs_savepath
        '
        Me.chkCPfs_savepath.AutoSize = True
        Me.chkCPfs_savepath.Location = New System.Drawing.Point(6, 21)
        Me.chkCPfs_savepath.Name = "chkCPfs_savepath"
        Me.chkCPfs_savepath.Size = New System.Drawing.Size(84, 17)
        Me.chkCPfs_savepath.TabIndex = 13
        Me.chkCPfs_savepath.Text = "fs_savepath"
        Me.chkCPfs_savepath.UseVisualStyleBackColor = True
        '
        'chkCPmap_rotate
        '
        Me.chkCPmap_rotate.AutoSize = True
        Me.chkCPmap_rotate.Location = New System.Drawing.Point(6, 205)
        Me.chkCPmap_rotate.Name = "chkCPmap_rotate"
        Me.chkCPmap_rotate.Size = New System.Drawing.Size(79, 17)
        Me.chkCPmap_rotate.TabIndex = 20
        Me.chkCPmap_rotate.Text = "map_rotate"
        Me.chkCPmap_rotate.UseVisualStyleBackColor = True
        '
        'chkCPDedicated
        '
        Me.chkCPDedicated.AutoSize = True
        Me.chkCPDedicated.Location = New System.Drawing.Point(6, 73)
        Me.chkCPDedicated.Name = "chkCPDedicated"
        Me.chkCPDedicated.Size = New System.Drawing.Size(73, 17)
        Me.chkCPDedicated.TabIndex = 14
        Me.chkCPDedicated.Text = "dedicated"
        Me.chkCPDedicated.UseVisualStyleBackColor = True
        '
        'chkCPexec
        '
        Me.chkCPexec.AutoSize = True
        Me.chkCPexec.Location = New System.Drawing.Point(6, 179)
        Me.chkCPexec.Name = "chkCPexec"
        Me.chkCPexec.Size = New System.Drawing.Size(49, 17)
        Me.chkCPexec.TabIndex = 19
        Me.chkCPexec.Text = "exec"
        Me.chkCPexec.UseVisualStyleBackColor = True
        '
        'chkCPNetIP
        '
        Me.chkCPNetIP.AutoSize = True
        Me.chkCPNetIP.Location = New System.Drawing.Point(6, 100)
        Me.chkCPNetIP.Name = "chkCPNetIP"
        Me.chkCPNetIP.Size = New System.Drawing.Size(55, 17)
        Me.chkCPNetIP.TabIndex = 15
        Me.chkCPNetIP.Text = "net_ip"
        Me.chkCPNetIP.UseVisualStyleBackColor = True
        '
        'chkCPsv_punkbuster
        '
        Me.chkCPsv_punkbuster.AutoSize = True
        Me.chkCPsv_punkbuster.Location = New System.Drawing.Point(6, 152)
        Me.chkCPsv_punkbuster.Name = "chkCPsv_punkbuster"
        Me.chkCPsv_punkbuster.Size = New System.Drawing.Size(96, 17)
        Me.chkCPsv_punkbuster.TabIndex = 18
        Me.chkCPsv_punkbuster.Text = "sv_punkpuster"
        Me.chkCPsv_punkbuster.UseVisualStyleBackColor = True
        '
        'chkCPNetPort
        '
        Me.chkCPNetPort.AutoSize = True
        Me.chkCPNetPort.Location = New System.Drawing.Point(6, 126)
        Me.chkCPNetPort.Name = "chkCPNetPort"
        Me.chkCPNetPort.Size = New System.Drawing.Size(65, 17)
        Me.chkCPNetPort.TabIndex = 16
        Me.chkCPNetPort.Text = "net_port"
        Me.chkCPNetPort.UseVisualStyleBackColor = True
        '
        'cmdCPStartServer
        '
        Me.cmdCPStartServer.Location = New System.Drawing.Point(589, 218)
        Me.cmdCPStartServer.Name = "cmdCPStartServer"
        Me.cmdCPStartServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdCPStartServer.TabIndex = 12
        Me.cmdCPStartServer.Text = "Start Server"
        Me.cmdCPStartServer.UseVisualStyleBackColor = True
        '
        'lblCPmessage
        '
        Me.lblCPmessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPmessage.Location = New System.Drawing.Point(538, 16)
        Me.lblCPmessage.Name = "lblCPmessage"
        Me.lblCPmessage.Size = New System.Drawing.Size(212, 121)
        Me.lblCPmessage.TabIndex = 10
        Me.lblCPmessage.Text = "My CP is a control panel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for launching a dedicated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "COD4 server on the same" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "compu" & _
            "er that RconMax(MW)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is running on."
        Me.lblCPmessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.gbCreatConfigFiles)
        Me.tpSettings.Controls.Add(Me.gbAdminName)
        Me.tpSettings.Controls.Add(Me.gbImport)
        Me.tpSettings.Controls.Add(Me.gbUpdateCheck)
        Me.tpSettings.Controls.Add(Me.gbLanguage)
        Me.tpSettings.Controls.Add(Me.gbDatabase)
        Me.tpSettings.Controls.Add(Me.gbUpdates)
        Me.tpSettings.Location = New System.Drawing.Point(4, 22)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Size = New System.Drawing.Size(762, 497)
        Me.tpSettings.TabIndex = 5
        Me.tpSettings.Text = "Settings"
        Me.tpSettings.UseVisualStyleBackColor = True
        '
        'gbCreatConfigFiles
        '
        Me.gbCreatConfigFiles.Controls.Add(Me.cmdCreateConfigWeapons)
        Me.gbCreatConfigFiles.Controls.Add(Me.cmdCreateConfigPlayers)
        Me.gbCreatConfigFiles.Controls.Add(Me.cmdCreateConfigServer)
        Me.gbCreatConfigFiles.Location = New System.Drawing.Point(297, 271)
        Me.gbCreatConfigFiles.Name = "gbCreatConfigFiles"
        Me.gbCreatConfigFiles.Size = New System.Drawing.Size(157, 113)
        Me.gbCreatConfigFiles.TabIndex = 13
        Me.gbCreatConfigFiles.TabStop = False
        Me.gbCreatConfigFiles.Text = "Create Config Files"
        '
        'cmdCreateConfigWeapons
        '
        Me.cmdCreateConfigWeapons.Location = New System.Drawing.Point(28, 77)
        Me.cmdCreateConfigWeapons.Name = "cmdCreateConfigWeapons"
        Me.cmdCreateConfigWeapons.Size = New System.Drawing.Size(103, 23)
        Me.cmdCreateConfigWeapons.TabIndex = 5
        Me.cmdCreateConfigWeapons.Text = "Weapon"
        Me.cmdCreateConfigWeapons.UseVisualStyleBackColor = True
        '
        'cmdCreateConfigPlayers
        '
        Me.cmdCreateConfigPlayers.Location = New System.Drawing.Point(28, 48)
        Me.cmdCreateConfigPlayers.Name = "cmdCreateConfigPlayers"
        Me.cmdCreateConfigPlayers.Size = New System.Drawing.Size(103, 23)
        Me.cmdCreateConfigPlayers.TabIndex = 4
        Me.cmdCreateConfigPlayers.Text = "Player"
        Me.cmdCreateConfigPlayers.UseVisualStyleBackColor = True
        '
        'cmdCreateConfigServer
        '
        Me.cmdCreateConfigServer.Location = New System.Drawing.Point(28, 19)
        Me.cmdCreateConfigServer.Name = "cmdCreateConfigServer"
        Me.cmdCreateConfigServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdCreateConfigServer.TabIndex = 3
        Me.cmdCreateConfigServer.Text = "Server"
        Me.cmdCreateConfigServer.UseVisualStyleBackColor = True
        '
        'gbAdminName
        '
        Me.gbAdminName.Controls.Add(Me.chkSettingsUseAdminNameAsPrefix)
        Me.gbAdminName.Controls.Add(Me.Label74)
        Me.gbAdminName.Controls.Add(Me.txtSettingsAdminName)
        Me.gbAdminName.Location = New System.Drawing.Point(297, 3)
        Me.gbAdminName.Name = "gbAdminName"
        Me.gbAdminName.Size = New System.Drawing.Size(223, 73)
        Me.gbAdminName.TabIndex = 12
        Me.gbAdminName.TabStop = False
        Me.gbAdminName.Text = "Admin Name"
        '
        'chkSettingsUseAdminNameAsPrefix
        '
        Me.chkSettingsUseAdminNameAsPrefix.AutoSize = True
        Me.chkSettingsUseAdminNameAsPrefix.Location = New System.Drawing.Point(9, 45)
        Me.chkSettingsUseAdminNameAsPrefix.Name = "chkSettingsUseAdminNameAsPrefix"
        Me.chkSettingsUseAdminNameAsPrefix.Size = New System.Drawing.Size(134, 17)
        Me.chkSettingsUseAdminNameAsPrefix.TabIndex = 2
        Me.chkSettingsUseAdminNameAsPrefix.Text = "Use As message Prefix"
        Me.chkSettingsUseAdminNameAsPrefix.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 22)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(70, 13)
        Me.Label74.TabIndex = 1
        Me.Label74.Text = "Admin Name:"
        '
        'txtSettingsAdminName
        '
        Me.txtSettingsAdminName.Location = New System.Drawing.Point(82, 19)
        Me.txtSettingsAdminName.Name = "txtSettingsAdminName"
        Me.txtSettingsAdminName.Size = New System.Drawing.Size(132, 20)
        Me.txtSettingsAdminName.TabIndex = 0
        '
        'gbImport
        '
        Me.gbImport.Controls.Add(Me.cmdSettingsImportMessages)
        Me.gbImport.Location = New System.Drawing.Point(297, 208)
        Me.gbImport.Name = "gbImport"
        Me.gbImport.Size = New System.Drawing.Size(157, 57)
        Me.gbImport.TabIndex = 11
        Me.gbImport.TabStop = False
        Me.gbImport.Text = "Import"
        '
        'cmdSettingsImportMessages
        '
        Me.cmdSettingsImportMessages.Location = New System.Drawing.Point(28, 19)
        Me.cmdSettingsImportMessages.Name = "cmdSettingsImportMessages"
        Me.cmdSettingsImportMessages.Size = New System.Drawing.Size(103, 23)
        Me.cmdSettingsImportMessages.TabIndex = 3
        Me.cmdSettingsImportMessages.Text = "Auto Messages"
        Me.cmdSettingsImportMessages.UseVisualStyleBackColor = True
        '
        'gbUpdateCheck
        '
        Me.gbUpdateCheck.Controls.Add(Me.txtUpdateFrequency)
        Me.gbUpdateCheck.Controls.Add(Me.tbUpdateFrequency)
        Me.gbUpdateCheck.Location = New System.Drawing.Point(3, 346)
        Me.gbUpdateCheck.Name = "gbUpdateCheck"
        Me.gbUpdateCheck.Size = New System.Drawing.Size(288, 64)
        Me.gbUpdateCheck.TabIndex = 10
        Me.gbUpdateCheck.TabStop = False
        Me.gbUpdateCheck.Text = "Update Check Frequency (Days)"
        '
        'txtUpdateFrequency
        '
        Me.txtUpdateFrequency.Location = New System.Drawing.Point(153, 24)
        Me.txtUpdateFrequency.Name = "txtUpdateFrequency"
        Me.txtUpdateFrequency.ReadOnly = True
        Me.txtUpdateFrequency.Size = New System.Drawing.Size(106, 20)
        Me.txtUpdateFrequency.TabIndex = 10
        Me.txtUpdateFrequency.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbUpdateFrequency
        '
        Me.tbUpdateFrequency.LargeChange = 1
        Me.tbUpdateFrequency.Location = New System.Drawing.Point(24, 16)
        Me.tbUpdateFrequency.Maximum = 3
        Me.tbUpdateFrequency.Minimum = 1
        Me.tbUpdateFrequency.Name = "tbUpdateFrequency"
        Me.tbUpdateFrequency.Size = New System.Drawing.Size(96, 42)
        Me.tbUpdateFrequency.TabIndex = 9
        Me.tbUpdateFrequency.Value = 1
        '
        'gbLanguage
        '
        Me.gbLanguage.Controls.Add(Me.cbLanguageSelect)
        Me.gbLanguage.Location = New System.Drawing.Point(297, 82)
        Me.gbLanguage.Name = "gbLanguage"
        Me.gbLanguage.Size = New System.Drawing.Size(157, 57)
        Me.gbLanguage.TabIndex = 6
        Me.gbLanguage.TabStop = False
        Me.gbLanguage.Text = "Language"
        '
        'cbLanguageSelect
        '
        Me.cbLanguageSelect.FormattingEnabled = True
        Me.cbLanguageSelect.Location = New System.Drawing.Point(6, 19)
        Me.cbLanguageSelect.Name = "cbLanguageSelect"
        Me.cbLanguageSelect.Size = New System.Drawing.Size(143, 21)
        Me.cbLanguageSelect.TabIndex = 5
        Me.cbLanguageSelect.Text = "English"
        '
        'gbDatabase
        '
        Me.gbDatabase.Controls.Add(Me.cmdCompactDB)
        Me.gbDatabase.Location = New System.Drawing.Point(297, 145)
        Me.gbDatabase.Name = "gbDatabase"
        Me.gbDatabase.Size = New System.Drawing.Size(157, 57)
        Me.gbDatabase.TabIndex = 4
        Me.gbDatabase.TabStop = False
        Me.gbDatabase.Text = "Data File"
        '
        'cmdCompactDB
        '
        Me.cmdCompactDB.Location = New System.Drawing.Point(28, 19)
        Me.cmdCompactDB.Name = "cmdCompactDB"
        Me.cmdCompactDB.Size = New System.Drawing.Size(103, 23)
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
        Me.cmdSettingsUpdatesGet.Location = New System.Drawing.Point(179, 308)
        Me.cmdSettingsUpdatesGet.Name = "cmdSettingsUpdatesGet"
        Me.cmdSettingsUpdatesGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdSettingsUpdatesGet.TabIndex = 2
        Me.cmdSettingsUpdatesGet.Text = "Get Updates"
        Me.cmdSettingsUpdatesGet.UseVisualStyleBackColor = True
        '
        'cmdSettingsUpdateCheck
        '
        Me.cmdSettingsUpdateCheck.Location = New System.Drawing.Point(70, 308)
        Me.cmdSettingsUpdateCheck.Name = "cmdSettingsUpdateCheck"
        Me.cmdSettingsUpdateCheck.Size = New System.Drawing.Size(103, 23)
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
        Me.tpSystem.Controls.Add(Me.lblSystemUserCode)
        Me.tpSystem.Controls.Add(Me.chkSystemOutPutToFile)
        Me.tpSystem.Controls.Add(Me.chkSystemAdminMessagesUse)
        Me.tpSystem.Controls.Add(Me.Label21)
        Me.tpSystem.Controls.Add(Me.txtSystemPassword)
        Me.tpSystem.Controls.Add(Me.lstMessageQ)
        Me.tpSystem.Controls.Add(Me.lstAdminMessages)
        Me.tpSystem.Controls.Add(Me.cmdAdminClearMessages)
        Me.tpSystem.Location = New System.Drawing.Point(4, 22)
        Me.tpSystem.Name = "tpSystem"
        Me.tpSystem.Size = New System.Drawing.Size(762, 497)
        Me.tpSystem.TabIndex = 3
        Me.tpSystem.Text = "System"
        Me.tpSystem.UseVisualStyleBackColor = True
        '
        'lblSystemUserCode
        '
        Me.lblSystemUserCode.AutoSize = True
        Me.lblSystemUserCode.Location = New System.Drawing.Point(483, 7)
        Me.lblSystemUserCode.Name = "lblSystemUserCode"
        Me.lblSystemUserCode.Size = New System.Drawing.Size(60, 13)
        Me.lblSystemUserCode.TabIndex = 12
        Me.lblSystemUserCode.Text = "User Code:"
        Me.lblSystemUserCode.Visible = False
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
        Me.chkSystemAdminMessagesUse.Text = "Use admin Messages"
        Me.chkSystemAdminMessagesUse.UseVisualStyleBackColor = True
        Me.chkSystemAdminMessagesUse.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 13)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "System Password:"
        '
        'txtSystemPassword
        '
        Me.txtSystemPassword.Location = New System.Drawing.Point(102, 3)
        Me.txtSystemPassword.Name = "txtSystemPassword"
        Me.txtSystemPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(43)
        Me.txtSystemPassword.Size = New System.Drawing.Size(130, 20)
        Me.txtSystemPassword.TabIndex = 8
        '
        'lstMessageQ
        '
        Me.lstMessageQ.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMessageQ.FormattingEnabled = True
        Me.lstMessageQ.ItemHeight = 14
        Me.lstMessageQ.Location = New System.Drawing.Point(3, 392)
        Me.lstMessageQ.Name = "lstMessageQ"
        Me.lstMessageQ.Size = New System.Drawing.Size(756, 102)
        Me.lstMessageQ.TabIndex = 7
        Me.lstMessageQ.Visible = False
        '
        'lstAdminMessages
        '
        Me.lstAdminMessages.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAdminMessages.FormattingEnabled = True
        Me.lstAdminMessages.ItemHeight = 14
        Me.lstAdminMessages.Location = New System.Drawing.Point(3, 31)
        Me.lstAdminMessages.Name = "lstAdminMessages"
        Me.lstAdminMessages.Size = New System.Drawing.Size(756, 354)
        Me.lstAdminMessages.TabIndex = 6
        Me.lstAdminMessages.Visible = False
        '
        'cmdAdminClearMessages
        '
        Me.cmdAdminClearMessages.Location = New System.Drawing.Point(684, 3)
        Me.cmdAdminClearMessages.Name = "cmdAdminClearMessages"
        Me.cmdAdminClearMessages.Size = New System.Drawing.Size(75, 23)
        Me.cmdAdminClearMessages.TabIndex = 5
        Me.cmdAdminClearMessages.Text = "Clear"
        Me.cmdAdminClearMessages.UseVisualStyleBackColor = True
        Me.cmdAdminClearMessages.Visible = False
        '
        'msRconMAX
        '
        Me.msRconMAX.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile, Me.menuCOD4, Me.menuAbout})
        Me.msRconMAX.Location = New System.Drawing.Point(0, 0)
        Me.msRconMAX.Name = "msRconMAX"
        Me.msRconMAX.Size = New System.Drawing.Size(794, 24)
        Me.msRconMAX.TabIndex = 1
        Me.msRconMAX.Text = "MenuStrip1"
        '
        'menuFile
        '
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuExit})
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(35, 20)
        Me.menuFile.Text = "File"
        '
        'menuExit
        '
        Me.menuExit.Name = "menuExit"
        Me.menuExit.Size = New System.Drawing.Size(103, 22)
        Me.menuExit.Text = "Exit"
        '
        'menuCOD4
        '
        Me.menuCOD4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuRunCOD4, Me.menuRunCOD4Connect, Me.menuRunCOD4ConnectPriate, Me.menuRunCOD4ConnectPassword})
        Me.menuCOD4.Name = "menuCOD4"
        Me.menuCOD4.Size = New System.Drawing.Size(47, 20)
        Me.menuCOD4.Text = "COD4"
        '
        'menuRunCOD4
        '
        Me.menuRunCOD4.Name = "menuRunCOD4"
        Me.menuRunCOD4.Size = New System.Drawing.Size(205, 22)
        Me.menuRunCOD4.Text = "COD4"
        '
        'menuRunCOD4Connect
        '
        Me.menuRunCOD4Connect.Name = "menuRunCOD4Connect"
        Me.menuRunCOD4Connect.Size = New System.Drawing.Size(205, 22)
        Me.menuRunCOD4Connect.Text = "COD4 Connetc"
        '
        'menuRunCOD4ConnectPriate
        '
        Me.menuRunCOD4ConnectPriate.Name = "menuRunCOD4ConnectPriate"
        Me.menuRunCOD4ConnectPriate.Size = New System.Drawing.Size(205, 22)
        Me.menuRunCOD4ConnectPriate.Text = "COD4  Connect Private"
        '
        'menuRunCOD4ConnectPassword
        '
        Me.menuRunCOD4ConnectPassword.Name = "menuRunCOD4ConnectPassword"
        Me.menuRunCOD4ConnectPassword.Size = New System.Drawing.Size(205, 22)
        Me.menuRunCOD4ConnectPassword.Text = "COD4 Connect Password"
        '
        'menuAbout
        '
        Me.menuAbout.Name = "menuAbout"
        Me.menuAbout.Size = New System.Drawing.Size(48, 20)
        Me.menuAbout.Text = "About"
        '
        'ssRconMAX
        '
        Me.ssRconMAX.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssProgress, Me.ssWebAddress, Me.ssSponsor1, Me.ssSponsor2, Me.ssSponsor3, Me.ssVersion, Me.ssTime})
        Me.ssRconMAX.Location = New System.Drawing.Point(0, 553)
        Me.ssRconMAX.Name = "ssRconMAX"
        Me.ssRconMAX.Size = New System.Drawing.Size(794, 22)
        Me.ssRconMAX.TabIndex = 2
        Me.ssRconMAX.Text = "StatusStrip1"
        '
        'ssProgress
        '
        Me.ssProgress.Name = "ssProgress"
        Me.ssProgress.Size = New System.Drawing.Size(100, 16)
        Me.ssProgress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ssWebAddress
        '
        Me.ssWebAddress.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssWebAddress.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssWebAddress.IsLink = True
        Me.ssWebAddress.Name = "ssWebAddress"
        Me.ssWebAddress.Size = New System.Drawing.Size(72, 17)
        Me.ssWebAddress.Text = "WebAddress"
        '
        'ssSponsor1
        '
        Me.ssSponsor1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssSponsor1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssSponsor1.IsLink = True
        Me.ssSponsor1.Name = "ssSponsor1"
        Me.ssSponsor1.Size = New System.Drawing.Size(175, 17)
        Me.ssSponsor1.Spring = True
        Me.ssSponsor1.Text = "YOUR LINK HERE"
        '
        'ssSponsor2
        '
        Me.ssSponsor2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssSponsor2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssSponsor2.IsLink = True
        Me.ssSponsor2.Name = "ssSponsor2"
        Me.ssSponsor2.Size = New System.Drawing.Size(175, 17)
        Me.ssSponsor2.Spring = True
        Me.ssSponsor2.Text = "YOUR LINK HERE"
        '
        'ssSponsor3
        '
        Me.ssSponsor3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssSponsor3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssSponsor3.IsLink = True
        Me.ssSponsor3.Name = "ssSponsor3"
        Me.ssSponsor3.Size = New System.Drawing.Size(175, 17)
        Me.ssSponsor3.Spring = True
        Me.ssSponsor3.Text = "YOUR LINK HERE"
        '
        'ssVersion
        '
        Me.ssVersion.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssVersion.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssVersion.Name = "ssVersion"
        Me.ssVersion.Size = New System.Drawing.Size(46, 17)
        Me.ssVersion.Text = "Version"
        '
        'ssTime
        '
        Me.ssTime.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ssTime.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssTime.Name = "ssTime"
        Me.ssTime.Size = New System.Drawing.Size(33, 17)
        Me.ssTime.Text = "Time"
        '
        'tmrAdvert
        '
        Me.tmrAdvert.Interval = 180000
        '
        'tmrPlayerList
        '
        Me.tmrPlayerList.Enabled = True
        Me.tmrPlayerList.Interval = 500
        '
        'tmrProcessData
        '
        Me.tmrProcessData.Enabled = True
        Me.tmrProcessData.Interval = 500
        '
        'tmrPlayerAutoUpdate
        '
        Me.tmrPlayerAutoUpdate.Interval = 1000
        '
        'tmrMaxTime
        '
        Me.tmrMaxTime.Enabled = True
        Me.tmrMaxTime.Interval = 1000
        '
        'tmrAutoMessage
        '
        Me.tmrAutoMessage.Interval = 1000
        '
        'NotifyMax
        '
        Me.NotifyMax.ContextMenuStrip = Me.ContextMax
        Me.NotifyMax.Icon = CType(resources.GetObject("NotifyMax.Icon"), System.Drawing.Icon)
        Me.NotifyMax.Text = "RconMax(MW)"
        Me.NotifyMax.Visible = True
        '
        'ContextMax
        '
        Me.ContextMax.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreToolStripMenuItem, Me.COD4ToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMax.Name = "ContextMax"
        Me.ContextMax.Size = New System.Drawing.Size(124, 98)
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.RestoreToolStripMenuItem.Text = "Restore"
        '
        'COD4ToolStripMenuItem
        '
        Me.COD4ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.COD4RunToolStripMenuItem, Me.COD4ConnectToolStripMenuItem, Me.COD4ConnectPrivateToolStripMenuItem, Me.COD4ConnectPasswordToolStripMenuItem})
        Me.COD4ToolStripMenuItem.Name = "COD4ToolStripMenuItem"
        Me.COD4ToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.COD4ToolStripMenuItem.Text = "COD4"
        '
        'COD4RunToolStripMenuItem
        '
        Me.COD4RunToolStripMenuItem.Name = "COD4RunToolStripMenuItem"
        Me.COD4RunToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.COD4RunToolStripMenuItem.Text = "COD4"
        '
        'COD4ConnectToolStripMenuItem
        '
        Me.COD4ConnectToolStripMenuItem.Name = "COD4ConnectToolStripMenuItem"
        Me.COD4ConnectToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.COD4ConnectToolStripMenuItem.Text = "COD4 Connect"
        '
        'COD4ConnectPrivateToolStripMenuItem
        '
        Me.COD4ConnectPrivateToolStripMenuItem.Name = "COD4ConnectPrivateToolStripMenuItem"
        Me.COD4ConnectPrivateToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.COD4ConnectPrivateToolStripMenuItem.Text = "COD4 Connect Private"
        '
        'COD4ConnectPasswordToolStripMenuItem
        '
        Me.COD4ConnectPasswordToolStripMenuItem.Name = "COD4ConnectPasswordToolStripMenuItem"
        Me.COD4ConnectPasswordToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.COD4ConnectPasswordToolStripMenuItem.Text = "COD4 Connect Password"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(120, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ofdMax
        '
        Me.ofdMax.FileName = "OpenFileDialog1"
        '
        'frmRconMax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 575)
        Me.Controls.Add(Me.ssRconMAX)
        Me.Controls.Add(Me.msRconMAX)
        Me.Controls.Add(Me.tcMax)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.msRconMAX
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmRconMax"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RconMaxMW"
        Me.tcMax.ResumeLayout(False)
        Me.tpConnect.ResumeLayout(False)
        Me.gbMyServers.ResumeLayout(False)
        Me.gbSendCommand.ResumeLayout(False)
        Me.gbSendCommand.PerformLayout()
        Me.gbServerConnect.ResumeLayout(False)
        Me.gbServerConnect.PerformLayout()
        CType(Me.pbConnected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpServerGeneral.ResumeLayout(False)
        Me.gbServerGeneralMisc.ResumeLayout(False)
        Me.gbServerGeneralMisc.PerformLayout()
        Me.gbFriendlyFire.ResumeLayout(False)
        Me.gbFriendlyFire.PerformLayout()
        Me.gbServerPassword.ResumeLayout(False)
        Me.gbServerPassword.PerformLayout()
        Me.gbPrivateClientPassword.ResumeLayout(False)
        Me.gbPrivateClientPassword.PerformLayout()
        Me.gbServerSpectate.ResumeLayout(False)
        Me.gbServerSpectate.PerformLayout()
        Me.gbShutDownServer.ResumeLayout(False)
        Me.gbServerGeneralInfo.ResumeLayout(False)
        Me.gbServerGeneralInfo.PerformLayout()
        Me.tpMaps.ResumeLayout(False)
        Me.gbMapRotation.ResumeLayout(False)
        Me.gbMapRotation.PerformLayout()
        Me.gbMapsBuildRotation.ResumeLayout(False)
        Me.gbMapsBuildRotation.PerformLayout()
        Me.gbMapsLuckDip.ResumeLayout(False)
        Me.gbMapsLuckDip.PerformLayout()
        Me.gbMap.ResumeLayout(False)
        CType(Me.pbMap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGameMode.ResumeLayout(False)
        Me.gbGameTypeSearchAndDestroy.ResumeLayout(False)
        Me.gbGameTypeSearchAndDestroy.PerformLayout()
        Me.gbGameTypeHeadQuarters.ResumeLayout(False)
        Me.gbGameTypeHeadQuarters.PerformLayout()
        Me.gbGameTypeDomFfaWar.ResumeLayout(False)
        Me.gbGameTypeDomination.ResumeLayout(False)
        Me.gbGameTypeDomination.PerformLayout()
        Me.gbGameTypeHeadQuaters.ResumeLayout(False)
        Me.gbGameTypeHeadQuaters.PerformLayout()
        Me.gbGameTypeWar.ResumeLayout(False)
        Me.gbGameTypeWar.PerformLayout()
        Me.gbGameTypeSabotage.ResumeLayout(False)
        Me.gbGameTypeSabotage.PerformLayout()
        Me.gbGameTpye.ResumeLayout(False)
        Me.gbGameTpye.PerformLayout()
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
        Me.gbMessagesAuto.PerformLayout()
        CType(Me.tbAutoMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbQuickMessage.ResumeLayout(False)
        Me.gbQuickMessage.PerformLayout()
        Me.tpServerOther.ResumeLayout(False)
        Me.gbGravityControl.ResumeLayout(False)
        Me.gbGravityControl.PerformLayout()
        Me.gbGamePlayOptions.ResumeLayout(False)
        Me.gbGamePlayOptions.PerformLayout()
        Me.gbPunkBuster.ResumeLayout(False)
        Me.tpClassPerk.ResumeLayout(False)
        Me.gbPerks3.ResumeLayout(False)
        Me.gbPerks3.PerformLayout()
        Me.gbPerks2.ResumeLayout(False)
        Me.gbPerks2.PerformLayout()
        Me.gbPerks1.ResumeLayout(False)
        Me.gbPerks1.PerformLayout()
        Me.gbClassLimits.ResumeLayout(False)
        Me.gbClassLimits.PerformLayout()
        Me.gbClassDropWeapons.ResumeLayout(False)
        Me.gbClassDropWeapons.PerformLayout()
        Me.tpLoadout.ResumeLayout(False)
        Me.tpLoadout.PerformLayout()
        Me.gbLoadoutSniper.ResumeLayout(False)
        Me.gbLoadoutSniper.PerformLayout()
        Me.gbLoadoutDemolitions.ResumeLayout(False)
        Me.gbLoadoutDemolitions.PerformLayout()
        Me.gbLoadoutHeavyGunner.ResumeLayout(False)
        Me.gbLoadoutHeavyGunner.PerformLayout()
        Me.gbLoadoutSpecOps.ResumeLayout(False)
        Me.gbLoadoutSpecOps.PerformLayout()
        Me.gbloadoutAssaultClass.ResumeLayout(False)
        Me.gbloadoutAssaultClass.PerformLayout()
        Me.tpWeapons.ResumeLayout(False)
        Me.gbWeaponsAssaultRifles.ResumeLayout(False)
        Me.gbWeaponsAssaultRifles.PerformLayout()
        Me.gbWeaponsGrenades.ResumeLayout(False)
        Me.gbWeaponsGrenades.PerformLayout()
        Me.gbWeaponsPistols.ResumeLayout(False)
        Me.gbWeaponsPistols.PerformLayout()
        Me.gbWeaponsSniperRifles.ResumeLayout(False)
        Me.gbWeaponsSniperRifles.PerformLayout()
        Me.gbWeaponsLMG.ResumeLayout(False)
        Me.gbWeaponsLMG.PerformLayout()
        Me.gbWeaponsShotguns.ResumeLayout(False)
        Me.gbWeaponsShotguns.PerformLayout()
        Me.gbWeaponsSMG.ResumeLayout(False)
        Me.gbWeaponsSMG.PerformLayout()
        Me.tpCP.ResumeLayout(False)
        Me.gbCP.ResumeLayout(False)
        Me.gbCPCommandLineParrameters.ResumeLayout(False)
        Me.gbCPCommandLineParrameters.PerformLayout()
        Me.tpSettings.ResumeLayout(False)
        Me.gbCreatConfigFiles.ResumeLayout(False)
        Me.gbAdminName.ResumeLayout(False)
        Me.gbAdminName.PerformLayout()
        Me.gbImport.ResumeLayout(False)
        Me.gbUpdateCheck.ResumeLayout(False)
        Me.gbUpdateCheck.PerformLayout()
        CType(Me.tbUpdateFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLanguage.ResumeLayout(False)
        Me.gbDatabase.ResumeLayout(False)
        Me.gbUpdates.ResumeLayout(False)
        Me.gbUpdates.PerformLayout()
        Me.tpSystem.ResumeLayout(False)
        Me.tpSystem.PerformLayout()
        Me.msRconMAX.ResumeLayout(False)
        Me.msRconMAX.PerformLayout()
        Me.ssRconMAX.ResumeLayout(False)
        Me.ssRconMAX.PerformLayout()
        Me.ContextMax.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
