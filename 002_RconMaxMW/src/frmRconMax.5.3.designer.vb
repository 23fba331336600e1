Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRconMax))
        '
        'chkSystemAdminMessagesUse
        '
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
        Me.lstMessageQ.Location = New System.Drawing.Point(3, 375)
        Me.lstMessageQ.Name = "lstMessageQ"
        Me.lstMessageQ.Size = New System.Drawing.Size(678, 74)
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
        Me.lstAdminMessages.Size = New System.Drawing.Size(678, 326)
        Me.lstAdminMessages.TabIndex = 6
        Me.lstAdminMessages.Visible = False
        '
        'cmdAdminClearMessages
        '
        Me.cmdAdminClearMessages.Location = New System.Drawing.Point(606, 3)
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
        Me.msRconMAX.Size = New System.Drawing.Size(721, 24)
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
        Me.ssRconMAX.Location = New System.Drawing.Point(0, 530)
        Me.ssRconMAX.Name = "ssRconMAX"
        Me.ssRconMAX.Size = New System.Drawing.Size(721, 22)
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
        Me.ssWebAddress.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ssWebAddress.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssWebAddress.IsLink = True
        Me.ssWebAddress.Name = "ssWebAddress"
        Me.ssWebAddress.Size = New System.Drawing.Size(131, 17)
        Me.ssWebAddress.Spring = True
        Me.ssWebAddress.Text = "WebAddress"
        '
        'ssSponsor1
        '
        Me.ssSponsor1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ssSponsor1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssSponsor1.IsLink = True
        Me.ssSponsor1.Name = "ssSponsor1"
        Me.ssSponsor1.Size = New System.Drawing.Size(131, 17)
        Me.ssSponsor1.Spring = True
        Me.ssSponsor1.Text = "YOUR LINK HERE"
        '
        'ssSponsor2
        '
        Me.ssSponsor2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ssSponsor2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssSponsor2.IsLink = True
        Me.ssSponsor2.Name = "ssSponsor2"
        Me.ssSponsor2.Size = New System.Drawing.Size(131, 17)
        Me.ssSponsor2.Spring = True
        Me.ssSponsor2.Text = "YOUR LINK HERE"
        '
        'ssSponsor3
        '
        Me.ssSponsor3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ssSponsor3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssSponsor3.IsLink = True
        Me.ssSponsor3.Name = "ssSponsor3"
        Me.ssSponsor3.Size = New System.Drawing.Size(131, 17)
        Me.ssSponsor3.Spring = True
        Me.ssSponsor3.Text = "YOUR LINK HERE"
        '
        'ssVersion
        '
        Me.ssVersion.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ssVersion.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.ssVersion.Name = "ssVersion"
        Me.ssVersion.Size = New System.Drawing.Size(46, 17)
        Me.ssVersion.Text = "Version"
        '
        'ssTime
        '
        Me.ssTime.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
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
        'frmRconMax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 552)
        Me.Controls.Add(Me.ssRconMAX)
        Me.Controls.Add(Me.tcMax)
        Me.Controls.Add(Me.msRconMAX)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.msRconMAX
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(727, 577)
        Me.MinimumSize = New System.Drawing.Size(727, 577)
        Me.Name = "frmRconMax"
        Me.Text = "RconMaxMW"
        Me.tcMax.ResumeLayout(False)
        Me.tpConnect.ResumeLayout(False)
        Me.gbSendCommand.ResumeLayout(False)
        Me.gbSendCommand.PerformLayout()
        Me.gbServerConnect.ResumeLayout(False)
        Me.gbServerConnect.PerformLayout()
        Me.tpServerGeneral.ResumeLayout(False)
        Me.gbServerPassword.ResumeLayout(False)
        Me.gbServerPassword.PerformLayout()
        Me.gbServerMiscellaneous.ResumeLayout(False)
        Me.gbServerMiscellaneous.PerformLayout()
        Me.gbPrivateClientPassword.ResumeLayout(False)
        Me.gbPrivateClientPassword.PerformLayout()
        Me.gbShutDownServer.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.tpServerOther.ResumeLayout(False)
        Me.gbPunkBuster.ResumeLayout(False)
        Me.gbGamePlayOptions.ResumeLayout(False)
        Me.gbGamePlayOptions.PerformLayout()
        Me.gbServerSpectate.ResumeLayout(False)
        Me.gbServerSpectate.PerformLayout()
        Me.gbFriendlyFire.ResumeLayout(False)
        Me.gbFriendlyFire.PerformLayout()
        Me.gbServerMisc.ResumeLayout(False)
        Me.gbServerMisc.PerformLayout()
        Me.tpMaps.ResumeLayout(False)
        Me.gbMapRotation.ResumeLayout(False)
        Me.gbMapRotation.PerformLayout()
        Me.gbMapsLuckDip.ResumeLayout(False)
        Me.gbMapsLuckDip.PerformLayout()
        Me.gbMap.ResumeLayout(False)
        Me.tpGameMode.ResumeLayout(False)
        Me.gbGameTypeHeadQuarters.ResumeLayout(False)
        Me.gbGameTypeHeadQuarters.PerformLayout()
        Me.gbGameTypeDomFfaWar.ResumeLayout(False)
        Me.gbGameTypeDomination.ResumeLayout(False)
        Me.gbGameTypeDomination.PerformLayout()
        Me.gbGameTypeHeadQuaters.ResumeLayout(False)
        Me.gbGameTypeHeadQuaters.PerformLayout()
        Me.gbGameTypeWar.ResumeLayout(False)
        Me.gbGameTypeWar.PerformLayout()
        Me.gbGameTypeSearchAndDestroy.ResumeLayout(False)
        Me.gbGameTypeSearchAndDestroy.PerformLayout()
        Me.gbGameTypeSabotage.ResumeLayout(False)
        Me.gbGameTypeSabotage.PerformLayout()
        Me.gbGameTpye.ResumeLayout(False)
        Me.gbGameTpye.PerformLayout()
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
        Me.tpSettings.ResumeLayout(False)
        Me.gbDatabase.ResumeLayout(False)
        Me.gbUpdates.ResumeLayout(False)
        Me.gbUpdates.PerformLayout()
        Me.tpSystem.ResumeLayout(False)
        Me.tpSystem.PerformLayout()
        Me.msRconMAX.ResumeLayout(False)
        Me.msRconMAX.PerformLayout()
        Me.ssRconMAX.ResumeLayout(False)
        Me.ssRconMAX.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
