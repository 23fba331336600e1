<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBannedWords
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdOK2 = New System.Windows.Forms.Button
        Me.cmbWarnAt = New System.Windows.Forms.ComboBox
        Me.cmbKickAt = New System.Windows.Forms.ComboBox
        Me.lblPBuconWarnAt = New System.Windows.Forms.Label
        Me.lblPBuconKickAt = New System.Windows.Forms.Label
        Me.chkPBuconWarnOnly = New System.Windows.Forms.CheckBox
        Me.chkPBuconInstantBan = New System.Windows.Forms.CheckBox
        Me.chkPBuconInstantKick = New System.Windows.Forms.CheckBox
        Me.gbBadWordList = New System.Windows.Forms.GroupBox
        Me.dgvBadWords = New System.Windows.Forms.DataGridView
        Me.gbPBuconMessages = New System.Windows.Forms.GroupBox
        Me.chkPBuconAutoBan = New System.Windows.Forms.CheckBox
        Me.chkPBuconAutoWarn = New System.Windows.Forms.CheckBox
        Me.chkPBuconWelcome = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPBuconKickReason = New System.Windows.Forms.TextBox
        Me.lblPBuconFinalWarning = New System.Windows.Forms.Label
        Me.txtPBuconWarningFinal = New System.Windows.Forms.TextBox
        Me.gbBannedWordsKickType = New System.Windows.Forms.GroupBox
        Me.rbBannedWordsBan = New System.Windows.Forms.RadioButton
        Me.rbBannedWordsTempBan = New System.Windows.Forms.RadioButton
        Me.rbBannedWordsKick = New System.Windows.Forms.RadioButton
        Me.lblPBuconWarning = New System.Windows.Forms.Label
        Me.txtPBuconWarning = New System.Windows.Forms.TextBox
        Me.lblBPuconGreeting = New System.Windows.Forms.Label
        Me.txtPBuconWelcomeMessage = New System.Windows.Forms.TextBox
        Me.gbPBuconOther = New System.Windows.Forms.GroupBox
        Me.chkPBuconExactMatxgGoodWords = New System.Windows.Forms.CheckBox
        Me.chkPBuconInstantTempBan = New System.Windows.Forms.CheckBox
        Me.lblPBuconArchiveDelimiter = New System.Windows.Forms.Label
        Me.txtPBuconArchiveDelim = New System.Windows.Forms.TextBox
        Me.chkPBuconArchiveChat = New System.Windows.Forms.CheckBox
        Me.chkPBUCONCloseOnExit = New System.Windows.Forms.CheckBox
        Me.chkPBuconRemoveSpaces = New System.Windows.Forms.CheckBox
        Me.gbPBuconLogReadFreq = New System.Windows.Forms.GroupBox
        Me.txtPBUCONReadFreq = New System.Windows.Forms.TextBox
        Me.lblPBuconSeconds = New System.Windows.Forms.Label
        Me.tbPBUCONReadFreq = New System.Windows.Forms.TrackBar
        Me.tabBannedWords = New System.Windows.Forms.TabControl
        Me.tpBwWordLists = New System.Windows.Forms.TabPage
        Me.cmdOK1 = New System.Windows.Forms.Button
        Me.gbGoodWrodList = New System.Windows.Forms.GroupBox
        Me.dgvGoodWords = New System.Windows.Forms.DataGridView
        Me.tpBwSettings = New System.Windows.Forms.TabPage
        Me.gbBwMessagesAndSettings = New System.Windows.Forms.GroupBox
        Me.chkPbuconPbScreenshotMessage = New System.Windows.Forms.CheckBox
        Me.gbBadWordList.SuspendLayout()
        CType(Me.dgvBadWords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPBuconMessages.SuspendLayout()
        Me.gbBannedWordsKickType.SuspendLayout()
        Me.gbPBuconOther.SuspendLayout()
        Me.gbPBuconLogReadFreq.SuspendLayout()
        CType(Me.tbPBUCONReadFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBannedWords.SuspendLayout()
        Me.tpBwWordLists.SuspendLayout()
        Me.gbGoodWrodList.SuspendLayout()
        CType(Me.dgvGoodWords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBwSettings.SuspendLayout()
        Me.gbBwMessagesAndSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK2
        '
        Me.cmdOK2.Location = New System.Drawing.Point(467, 557)
        Me.cmdOK2.Name = "cmdOK2"
        Me.cmdOK2.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK2.TabIndex = 1
        Me.cmdOK2.Text = "OK"
        Me.cmdOK2.UseVisualStyleBackColor = True
        '
        'cmbWarnAt
        '
        Me.cmbWarnAt.AccessibleDescription = ""
        Me.cmbWarnAt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWarnAt.FormattingEnabled = True
        Me.cmbWarnAt.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbWarnAt.Location = New System.Drawing.Point(291, 262)
        Me.cmbWarnAt.MaxDropDownItems = 15
        Me.cmbWarnAt.Name = "cmbWarnAt"
        Me.cmbWarnAt.Size = New System.Drawing.Size(45, 21)
        Me.cmbWarnAt.TabIndex = 2
        '
        'cmbKickAt
        '
        Me.cmbKickAt.AccessibleDescription = ""
        Me.cmbKickAt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKickAt.FormattingEnabled = True
        Me.cmbKickAt.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbKickAt.Location = New System.Drawing.Point(388, 263)
        Me.cmbKickAt.MaxDropDownItems = 15
        Me.cmbKickAt.Name = "cmbKickAt"
        Me.cmbKickAt.Size = New System.Drawing.Size(45, 21)
        Me.cmbKickAt.TabIndex = 3
        '
        'lblPBuconWarnAt
        '
        Me.lblPBuconWarnAt.AutoSize = True
        Me.lblPBuconWarnAt.Location = New System.Drawing.Point(288, 244)
        Me.lblPBuconWarnAt.Name = "lblPBuconWarnAt"
        Me.lblPBuconWarnAt.Size = New System.Drawing.Size(49, 13)
        Me.lblPBuconWarnAt.TabIndex = 5
        Me.lblPBuconWarnAt.Text = "Warn At:"
        '
        'lblPBuconKickAt
        '
        Me.lblPBuconKickAt.AutoSize = True
        Me.lblPBuconKickAt.Location = New System.Drawing.Point(385, 244)
        Me.lblPBuconKickAt.Name = "lblPBuconKickAt"
        Me.lblPBuconKickAt.Size = New System.Drawing.Size(44, 13)
        Me.lblPBuconKickAt.TabIndex = 6
        Me.lblPBuconKickAt.Text = "Kick At:"
        '
        'chkPBuconWarnOnly
        '
        Me.chkPBuconWarnOnly.AutoSize = True
        Me.chkPBuconWarnOnly.Location = New System.Drawing.Point(6, 114)
        Me.chkPBuconWarnOnly.Name = "chkPBuconWarnOnly"
        Me.chkPBuconWarnOnly.Size = New System.Drawing.Size(126, 17)
        Me.chkPBuconWarnOnly.TabIndex = 107
        Me.chkPBuconWarnOnly.Text = "Use Only Warn (OW)"
        Me.chkPBuconWarnOnly.UseVisualStyleBackColor = True
        '
        'chkPBuconInstantBan
        '
        Me.chkPBuconInstantBan.AutoSize = True
        Me.chkPBuconInstantBan.Location = New System.Drawing.Point(6, 183)
        Me.chkPBuconInstantBan.Name = "chkPBuconInstantBan"
        Me.chkPBuconInstantBan.Size = New System.Drawing.Size(121, 17)
        Me.chkPBuconInstantBan.TabIndex = 106
        Me.chkPBuconInstantBan.Text = "Use Ban Instant (BI)"
        Me.chkPBuconInstantBan.UseVisualStyleBackColor = True
        '
        'chkPBuconInstantKick
        '
        Me.chkPBuconInstantKick.AutoSize = True
        Me.chkPBuconInstantKick.Location = New System.Drawing.Point(6, 137)
        Me.chkPBuconInstantKick.Name = "chkPBuconInstantKick"
        Me.chkPBuconInstantKick.Size = New System.Drawing.Size(123, 17)
        Me.chkPBuconInstantKick.TabIndex = 105
        Me.chkPBuconInstantKick.Text = "Use Kick Instant (KI)"
        Me.chkPBuconInstantKick.UseVisualStyleBackColor = True
        '
        'gbBadWordList
        '
        Me.gbBadWordList.Controls.Add(Me.dgvBadWords)
        Me.gbBadWordList.Location = New System.Drawing.Point(3, 3)
        Me.gbBadWordList.Name = "gbBadWordList"
        Me.gbBadWordList.Size = New System.Drawing.Size(271, 586)
        Me.gbBadWordList.TabIndex = 104
        Me.gbBadWordList.TabStop = False
        Me.gbBadWordList.Text = "Bad Word List"
        '
        'dgvBadWords
        '
        Me.dgvBadWords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBadWords.Location = New System.Drawing.Point(6, 19)
        Me.dgvBadWords.Name = "dgvBadWords"
        Me.dgvBadWords.Size = New System.Drawing.Size(256, 561)
        Me.dgvBadWords.TabIndex = 103
        '
        'gbPBuconMessages
        '
        Me.gbPBuconMessages.Controls.Add(Me.chkPBuconAutoBan)
        Me.gbPBuconMessages.Controls.Add(Me.chkPBuconAutoWarn)
        Me.gbPBuconMessages.Controls.Add(Me.chkPBuconWelcome)
        Me.gbPBuconMessages.Controls.Add(Me.Label8)
        Me.gbPBuconMessages.Controls.Add(Me.txtPBuconKickReason)
        Me.gbPBuconMessages.Controls.Add(Me.lblPBuconFinalWarning)
        Me.gbPBuconMessages.Controls.Add(Me.txtPBuconWarningFinal)
        Me.gbPBuconMessages.Controls.Add(Me.gbBannedWordsKickType)
        Me.gbPBuconMessages.Controls.Add(Me.cmbKickAt)
        Me.gbPBuconMessages.Controls.Add(Me.lblPBuconKickAt)
        Me.gbPBuconMessages.Controls.Add(Me.lblPBuconWarning)
        Me.gbPBuconMessages.Controls.Add(Me.cmbWarnAt)
        Me.gbPBuconMessages.Controls.Add(Me.lblPBuconWarnAt)
        Me.gbPBuconMessages.Controls.Add(Me.txtPBuconWarning)
        Me.gbPBuconMessages.Controls.Add(Me.lblBPuconGreeting)
        Me.gbPBuconMessages.Controls.Add(Me.txtPBuconWelcomeMessage)
        Me.gbPBuconMessages.Location = New System.Drawing.Point(6, 19)
        Me.gbPBuconMessages.Name = "gbPBuconMessages"
        Me.gbPBuconMessages.Size = New System.Drawing.Size(501, 295)
        Me.gbPBuconMessages.TabIndex = 8
        Me.gbPBuconMessages.TabStop = False
        Me.gbPBuconMessages.Text = "CW Messages and Actions"
        '
        'chkPBuconAutoBan
        '
        Me.chkPBuconAutoBan.AutoSize = True
        Me.chkPBuconAutoBan.Location = New System.Drawing.Point(6, 182)
        Me.chkPBuconAutoBan.Name = "chkPBuconAutoBan"
        Me.chkPBuconAutoBan.Size = New System.Drawing.Size(99, 17)
        Me.chkPBuconAutoBan.TabIndex = 101
        Me.chkPBuconAutoBan.Text = "Auto Kick (CW)"
        Me.chkPBuconAutoBan.UseVisualStyleBackColor = True
        '
        'chkPBuconAutoWarn
        '
        Me.chkPBuconAutoWarn.AutoSize = True
        Me.chkPBuconAutoWarn.Location = New System.Drawing.Point(6, 81)
        Me.chkPBuconAutoWarn.Name = "chkPBuconAutoWarn"
        Me.chkPBuconAutoWarn.Size = New System.Drawing.Size(104, 17)
        Me.chkPBuconAutoWarn.TabIndex = 100
        Me.chkPBuconAutoWarn.Text = "Auto Warn (CW)"
        Me.chkPBuconAutoWarn.UseVisualStyleBackColor = True
        '
        'chkPBuconWelcome
        '
        Me.chkPBuconWelcome.AutoSize = True
        Me.chkPBuconWelcome.Location = New System.Drawing.Point(6, 19)
        Me.chkPBuconWelcome.Name = "chkPBuconWelcome"
        Me.chkPBuconWelcome.Size = New System.Drawing.Size(89, 17)
        Me.chkPBuconWelcome.TabIndex = 99
        Me.chkPBuconWelcome.Text = "Greet Players"
        Me.chkPBuconWelcome.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 202)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 98
        Me.Label8.Text = "Kick Reason:"
        '
        'txtPBuconKickReason
        '
        Me.txtPBuconKickReason.AcceptsReturn = True
        Me.txtPBuconKickReason.Location = New System.Drawing.Point(6, 218)
        Me.txtPBuconKickReason.Name = "txtPBuconKickReason"
        Me.txtPBuconKickReason.Size = New System.Drawing.Size(489, 20)
        Me.txtPBuconKickReason.TabIndex = 97
        '
        'lblPBuconFinalWarning
        '
        Me.lblPBuconFinalWarning.AutoSize = True
        Me.lblPBuconFinalWarning.Location = New System.Drawing.Point(6, 140)
        Me.lblPBuconFinalWarning.Name = "lblPBuconFinalWarning"
        Me.lblPBuconFinalWarning.Size = New System.Drawing.Size(75, 13)
        Me.lblPBuconFinalWarning.TabIndex = 96
        Me.lblPBuconFinalWarning.Text = "Final Warning:"
        '
        'txtPBuconWarningFinal
        '
        Me.txtPBuconWarningFinal.AcceptsReturn = True
        Me.txtPBuconWarningFinal.Location = New System.Drawing.Point(6, 156)
        Me.txtPBuconWarningFinal.Name = "txtPBuconWarningFinal"
        Me.txtPBuconWarningFinal.Size = New System.Drawing.Size(489, 20)
        Me.txtPBuconWarningFinal.TabIndex = 95
        '
        'gbBannedWordsKickType
        '
        Me.gbBannedWordsKickType.Controls.Add(Me.rbBannedWordsBan)
        Me.gbBannedWordsKickType.Controls.Add(Me.rbBannedWordsTempBan)
        Me.gbBannedWordsKickType.Controls.Add(Me.rbBannedWordsKick)
        Me.gbBannedWordsKickType.Location = New System.Drawing.Point(6, 244)
        Me.gbBannedWordsKickType.Name = "gbBannedWordsKickType"
        Me.gbBannedWordsKickType.Size = New System.Drawing.Size(279, 43)
        Me.gbBannedWordsKickType.TabIndex = 7
        Me.gbBannedWordsKickType.TabStop = False
        Me.gbBannedWordsKickType.Text = "Kick Type"
        '
        'rbBannedWordsBan
        '
        Me.rbBannedWordsBan.AutoSize = True
        Me.rbBannedWordsBan.Location = New System.Drawing.Point(216, 20)
        Me.rbBannedWordsBan.Name = "rbBannedWordsBan"
        Me.rbBannedWordsBan.Size = New System.Drawing.Size(44, 17)
        Me.rbBannedWordsBan.TabIndex = 2
        Me.rbBannedWordsBan.TabStop = True
        Me.rbBannedWordsBan.Text = "Ban"
        Me.rbBannedWordsBan.UseVisualStyleBackColor = True
        '
        'rbBannedWordsTempBan
        '
        Me.rbBannedWordsTempBan.AutoSize = True
        Me.rbBannedWordsTempBan.Location = New System.Drawing.Point(113, 19)
        Me.rbBannedWordsTempBan.Name = "rbBannedWordsTempBan"
        Me.rbBannedWordsTempBan.Size = New System.Drawing.Size(74, 17)
        Me.rbBannedWordsTempBan.TabIndex = 1
        Me.rbBannedWordsTempBan.TabStop = True
        Me.rbBannedWordsTempBan.Text = "Temp Ban"
        Me.rbBannedWordsTempBan.UseVisualStyleBackColor = True
        '
        'rbBannedWordsKick
        '
        Me.rbBannedWordsKick.AutoSize = True
        Me.rbBannedWordsKick.Location = New System.Drawing.Point(6, 19)
        Me.rbBannedWordsKick.Name = "rbBannedWordsKick"
        Me.rbBannedWordsKick.Size = New System.Drawing.Size(70, 17)
        Me.rbBannedWordsKick.TabIndex = 0
        Me.rbBannedWordsKick.TabStop = True
        Me.rbBannedWordsKick.Text = "Kick Only"
        Me.rbBannedWordsKick.UseVisualStyleBackColor = True
        '
        'lblPBuconWarning
        '
        Me.lblPBuconWarning.AutoSize = True
        Me.lblPBuconWarning.Location = New System.Drawing.Point(6, 101)
        Me.lblPBuconWarning.Name = "lblPBuconWarning"
        Me.lblPBuconWarning.Size = New System.Drawing.Size(50, 13)
        Me.lblPBuconWarning.TabIndex = 94
        Me.lblPBuconWarning.Text = "Warning:"
        '
        'txtPBuconWarning
        '
        Me.txtPBuconWarning.Location = New System.Drawing.Point(6, 117)
        Me.txtPBuconWarning.Name = "txtPBuconWarning"
        Me.txtPBuconWarning.Size = New System.Drawing.Size(489, 20)
        Me.txtPBuconWarning.TabIndex = 93
        '
        'lblBPuconGreeting
        '
        Me.lblBPuconGreeting.AutoSize = True
        Me.lblBPuconGreeting.Location = New System.Drawing.Point(6, 39)
        Me.lblBPuconGreeting.Name = "lblBPuconGreeting"
        Me.lblBPuconGreeting.Size = New System.Drawing.Size(50, 13)
        Me.lblBPuconGreeting.TabIndex = 92
        Me.lblBPuconGreeting.Text = "Greeting:"
        '
        'txtPBuconWelcomeMessage
        '
        Me.txtPBuconWelcomeMessage.Location = New System.Drawing.Point(6, 55)
        Me.txtPBuconWelcomeMessage.Name = "txtPBuconWelcomeMessage"
        Me.txtPBuconWelcomeMessage.Size = New System.Drawing.Size(489, 20)
        Me.txtPBuconWelcomeMessage.TabIndex = 91
        '
        'gbPBuconOther
        '
        Me.gbPBuconOther.Controls.Add(Me.chkPbuconPbScreenshotMessage)
        Me.gbPBuconOther.Controls.Add(Me.chkPBuconExactMatxgGoodWords)
        Me.gbPBuconOther.Controls.Add(Me.chkPBuconInstantTempBan)
        Me.gbPBuconOther.Controls.Add(Me.lblPBuconArchiveDelimiter)
        Me.gbPBuconOther.Controls.Add(Me.txtPBuconArchiveDelim)
        Me.gbPBuconOther.Controls.Add(Me.chkPBuconArchiveChat)
        Me.gbPBuconOther.Controls.Add(Me.chkPBuconWarnOnly)
        Me.gbPBuconOther.Controls.Add(Me.chkPBuconInstantBan)
        Me.gbPBuconOther.Controls.Add(Me.chkPBUCONCloseOnExit)
        Me.gbPBuconOther.Controls.Add(Me.chkPBuconInstantKick)
        Me.gbPBuconOther.Controls.Add(Me.chkPBuconRemoveSpaces)
        Me.gbPBuconOther.Location = New System.Drawing.Point(6, 320)
        Me.gbPBuconOther.Name = "gbPBuconOther"
        Me.gbPBuconOther.Size = New System.Drawing.Size(281, 260)
        Me.gbPBuconOther.TabIndex = 102
        Me.gbPBuconOther.TabStop = False
        Me.gbPBuconOther.Text = "Other"
        '
        'chkPBuconExactMatxgGoodWords
        '
        Me.chkPBuconExactMatxgGoodWords.AutoSize = True
        Me.chkPBuconExactMatxgGoodWords.Location = New System.Drawing.Point(6, 206)
        Me.chkPBuconExactMatxgGoodWords.Name = "chkPBuconExactMatxgGoodWords"
        Me.chkPBuconExactMatxgGoodWords.Size = New System.Drawing.Size(149, 17)
        Me.chkPBuconExactMatxgGoodWords.TabIndex = 109
        Me.chkPBuconExactMatxgGoodWords.Text = "Exact Match Good Words"
        Me.chkPBuconExactMatxgGoodWords.UseVisualStyleBackColor = True
        '
        'chkPBuconInstantTempBan
        '
        Me.chkPBuconInstantTempBan.AccessibleDescription = ""
        Me.chkPBuconInstantTempBan.AutoSize = True
        Me.chkPBuconInstantTempBan.Location = New System.Drawing.Point(6, 160)
        Me.chkPBuconInstantTempBan.Name = "chkPBuconInstantTempBan"
        Me.chkPBuconInstantTempBan.Size = New System.Drawing.Size(151, 17)
        Me.chkPBuconInstantTempBan.TabIndex = 108
        Me.chkPBuconInstantTempBan.Text = "Use Temp Ban Instant (TI)"
        Me.chkPBuconInstantTempBan.UseVisualStyleBackColor = True
        '
        'lblPBuconArchiveDelimiter
        '
        Me.lblPBuconArchiveDelimiter.Location = New System.Drawing.Point(9, 66)
        Me.lblPBuconArchiveDelimiter.Name = "lblPBuconArchiveDelimiter"
        Me.lblPBuconArchiveDelimiter.Size = New System.Drawing.Size(130, 17)
        Me.lblPBuconArchiveDelimiter.TabIndex = 105
        Me.lblPBuconArchiveDelimiter.Text = "Archive Delimiter:"
        Me.lblPBuconArchiveDelimiter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPBuconArchiveDelim
        '
        Me.txtPBuconArchiveDelim.Location = New System.Drawing.Point(142, 65)
        Me.txtPBuconArchiveDelim.MaxLength = 1
        Me.txtPBuconArchiveDelim.Name = "txtPBuconArchiveDelim"
        Me.txtPBuconArchiveDelim.Size = New System.Drawing.Size(30, 20)
        Me.txtPBuconArchiveDelim.TabIndex = 104
        Me.txtPBuconArchiveDelim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPBuconArchiveChat
        '
        Me.chkPBuconArchiveChat.AutoSize = True
        Me.chkPBuconArchiveChat.Checked = True
        Me.chkPBuconArchiveChat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPBuconArchiveChat.Location = New System.Drawing.Point(6, 42)
        Me.chkPBuconArchiveChat.Name = "chkPBuconArchiveChat"
        Me.chkPBuconArchiveChat.Size = New System.Drawing.Size(87, 17)
        Me.chkPBuconArchiveChat.TabIndex = 103
        Me.chkPBuconArchiveChat.Text = "Archive Chat"
        Me.chkPBuconArchiveChat.UseVisualStyleBackColor = True
        '
        'chkPBUCONCloseOnExit
        '
        Me.chkPBUCONCloseOnExit.AutoSize = True
        Me.chkPBUCONCloseOnExit.Checked = True
        Me.chkPBUCONCloseOnExit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPBUCONCloseOnExit.Location = New System.Drawing.Point(6, 19)
        Me.chkPBUCONCloseOnExit.Name = "chkPBUCONCloseOnExit"
        Me.chkPBUCONCloseOnExit.Size = New System.Drawing.Size(89, 17)
        Me.chkPBUCONCloseOnExit.TabIndex = 101
        Me.chkPBUCONCloseOnExit.Text = "Close On Exit"
        Me.chkPBUCONCloseOnExit.UseVisualStyleBackColor = True
        '
        'chkPBuconRemoveSpaces
        '
        Me.chkPBuconRemoveSpaces.AutoSize = True
        Me.chkPBuconRemoveSpaces.Location = New System.Drawing.Point(6, 91)
        Me.chkPBuconRemoveSpaces.Name = "chkPBuconRemoveSpaces"
        Me.chkPBuconRemoveSpaces.Size = New System.Drawing.Size(187, 17)
        Me.chkPBuconRemoveSpaces.TabIndex = 9
        Me.chkPBuconRemoveSpaces.Text = "Remove Spaces Before Checking"
        Me.chkPBuconRemoveSpaces.UseVisualStyleBackColor = True
        '
        'gbPBuconLogReadFreq
        '
        Me.gbPBuconLogReadFreq.Controls.Add(Me.txtPBUCONReadFreq)
        Me.gbPBuconLogReadFreq.Controls.Add(Me.lblPBuconSeconds)
        Me.gbPBuconLogReadFreq.Controls.Add(Me.tbPBUCONReadFreq)
        Me.gbPBuconLogReadFreq.Location = New System.Drawing.Point(293, 320)
        Me.gbPBuconLogReadFreq.Name = "gbPBuconLogReadFreq"
        Me.gbPBuconLogReadFreq.Size = New System.Drawing.Size(214, 66)
        Me.gbPBuconLogReadFreq.TabIndex = 99
        Me.gbPBuconLogReadFreq.TabStop = False
        Me.gbPBuconLogReadFreq.Text = "Log Read Freq"
        '
        'txtPBUCONReadFreq
        '
        Me.txtPBUCONReadFreq.Enabled = False
        Me.txtPBUCONReadFreq.Location = New System.Drawing.Point(123, 24)
        Me.txtPBUCONReadFreq.Name = "txtPBUCONReadFreq"
        Me.txtPBUCONReadFreq.Size = New System.Drawing.Size(23, 20)
        Me.txtPBUCONReadFreq.TabIndex = 82
        Me.txtPBUCONReadFreq.Text = "10"
        Me.txtPBUCONReadFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPBuconSeconds
        '
        Me.lblPBuconSeconds.AutoSize = True
        Me.lblPBuconSeconds.Location = New System.Drawing.Point(152, 27)
        Me.lblPBuconSeconds.Name = "lblPBuconSeconds"
        Me.lblPBuconSeconds.Size = New System.Drawing.Size(49, 13)
        Me.lblPBuconSeconds.TabIndex = 83
        Me.lblPBuconSeconds.Text = "Seconds"
        '
        'tbPBUCONReadFreq
        '
        Me.tbPBUCONReadFreq.LargeChange = 1
        Me.tbPBUCONReadFreq.Location = New System.Drawing.Point(6, 19)
        Me.tbPBUCONReadFreq.Minimum = 1
        Me.tbPBUCONReadFreq.Name = "tbPBUCONReadFreq"
        Me.tbPBUCONReadFreq.Size = New System.Drawing.Size(115, 42)
        Me.tbPBUCONReadFreq.TabIndex = 81
        Me.tbPBUCONReadFreq.Value = 10
        '
        'tabBannedWords
        '
        Me.tabBannedWords.Controls.Add(Me.tpBwWordLists)
        Me.tabBannedWords.Controls.Add(Me.tpBwSettings)
        Me.tabBannedWords.Location = New System.Drawing.Point(12, 12)
        Me.tabBannedWords.Name = "tabBannedWords"
        Me.tabBannedWords.SelectedIndex = 0
        Me.tabBannedWords.Size = New System.Drawing.Size(562, 618)
        Me.tabBannedWords.TabIndex = 8
        '
        'tpBwWordLists
        '
        Me.tpBwWordLists.Controls.Add(Me.cmdOK1)
        Me.tpBwWordLists.Controls.Add(Me.gbGoodWrodList)
        Me.tpBwWordLists.Controls.Add(Me.gbBadWordList)
        Me.tpBwWordLists.Location = New System.Drawing.Point(4, 22)
        Me.tpBwWordLists.Name = "tpBwWordLists"
        Me.tpBwWordLists.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBwWordLists.Size = New System.Drawing.Size(554, 592)
        Me.tpBwWordLists.TabIndex = 0
        Me.tpBwWordLists.Text = "Word Lists"
        Me.tpBwWordLists.UseVisualStyleBackColor = True
        '
        'cmdOK1
        '
        Me.cmdOK1.Location = New System.Drawing.Point(476, 563)
        Me.cmdOK1.Name = "cmdOK1"
        Me.cmdOK1.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK1.TabIndex = 103
        Me.cmdOK1.Text = "OK"
        Me.cmdOK1.UseVisualStyleBackColor = True
        '
        'gbGoodWrodList
        '
        Me.gbGoodWrodList.Controls.Add(Me.dgvGoodWords)
        Me.gbGoodWrodList.Location = New System.Drawing.Point(280, 3)
        Me.gbGoodWrodList.Name = "gbGoodWrodList"
        Me.gbGoodWrodList.Size = New System.Drawing.Size(271, 554)
        Me.gbGoodWrodList.TabIndex = 0
        Me.gbGoodWrodList.TabStop = False
        Me.gbGoodWrodList.Text = "Good Word List"
        '
        'dgvGoodWords
        '
        Me.dgvGoodWords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGoodWords.Location = New System.Drawing.Point(6, 19)
        Me.dgvGoodWords.Name = "dgvGoodWords"
        Me.dgvGoodWords.Size = New System.Drawing.Size(259, 529)
        Me.dgvGoodWords.TabIndex = 104
        '
        'tpBwSettings
        '
        Me.tpBwSettings.Controls.Add(Me.gbBwMessagesAndSettings)
        Me.tpBwSettings.Location = New System.Drawing.Point(4, 22)
        Me.tpBwSettings.Name = "tpBwSettings"
        Me.tpBwSettings.Size = New System.Drawing.Size(554, 592)
        Me.tpBwSettings.TabIndex = 2
        Me.tpBwSettings.Text = "Settings"
        Me.tpBwSettings.UseVisualStyleBackColor = True
        '
        'gbBwMessagesAndSettings
        '
        Me.gbBwMessagesAndSettings.Controls.Add(Me.gbPBuconMessages)
        Me.gbBwMessagesAndSettings.Controls.Add(Me.cmdOK2)
        Me.gbBwMessagesAndSettings.Controls.Add(Me.gbPBuconOther)
        Me.gbBwMessagesAndSettings.Controls.Add(Me.gbPBuconLogReadFreq)
        Me.gbBwMessagesAndSettings.Location = New System.Drawing.Point(3, 3)
        Me.gbBwMessagesAndSettings.Name = "gbBwMessagesAndSettings"
        Me.gbBwMessagesAndSettings.Size = New System.Drawing.Size(548, 586)
        Me.gbBwMessagesAndSettings.TabIndex = 108
        Me.gbBwMessagesAndSettings.TabStop = False
        Me.gbBwMessagesAndSettings.Text = "Messgaes And Settings"
        '
        'chkPbuconPbScreenshotMessage
        '
        Me.chkPbuconPbScreenshotMessage.AutoSize = True
        Me.chkPbuconPbScreenshotMessage.Location = New System.Drawing.Point(6, 229)
        Me.chkPbuconPbScreenshotMessage.Name = "chkPbuconPbScreenshotMessage"
        Me.chkPbuconPbScreenshotMessage.Size = New System.Drawing.Size(148, 17)
        Me.chkPbuconPbScreenshotMessage.TabIndex = 110
        Me.chkPbuconPbScreenshotMessage.Text = "PB Screen Shot Message"
        Me.chkPbuconPbScreenshotMessage.UseVisualStyleBackColor = True
        '
        'frmBannedWords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 642)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabBannedWords)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmBannedWords"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBannedWords"
        Me.gbBadWordList.ResumeLayout(False)
        CType(Me.dgvBadWords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPBuconMessages.ResumeLayout(False)
        Me.gbPBuconMessages.PerformLayout()
        Me.gbBannedWordsKickType.ResumeLayout(False)
        Me.gbBannedWordsKickType.PerformLayout()
        Me.gbPBuconOther.ResumeLayout(False)
        Me.gbPBuconOther.PerformLayout()
        Me.gbPBuconLogReadFreq.ResumeLayout(False)
        Me.gbPBuconLogReadFreq.PerformLayout()
        CType(Me.tbPBUCONReadFreq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBannedWords.ResumeLayout(False)
        Me.tpBwWordLists.ResumeLayout(False)
        Me.gbGoodWrodList.ResumeLayout(False)
        CType(Me.dgvGoodWords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBwSettings.ResumeLayout(False)
        Me.gbBwMessagesAndSettings.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK2 As System.Windows.Forms.Button
    Friend WithEvents cmbWarnAt As System.Windows.Forms.ComboBox
    Friend WithEvents cmbKickAt As System.Windows.Forms.ComboBox
    Friend WithEvents lblPBuconWarnAt As System.Windows.Forms.Label
    Friend WithEvents lblPBuconKickAt As System.Windows.Forms.Label
    Friend WithEvents gbBannedWordsKickType As System.Windows.Forms.GroupBox
    Friend WithEvents rbBannedWordsBan As System.Windows.Forms.RadioButton
    Friend WithEvents rbBannedWordsTempBan As System.Windows.Forms.RadioButton
    Friend WithEvents rbBannedWordsKick As System.Windows.Forms.RadioButton
    Friend WithEvents gbPBuconMessages As System.Windows.Forms.GroupBox
    Friend WithEvents lblBPuconGreeting As System.Windows.Forms.Label
    Friend WithEvents txtPBuconWelcomeMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblPBuconWarning As System.Windows.Forms.Label
    Friend WithEvents txtPBuconWarning As System.Windows.Forms.TextBox
    Friend WithEvents lblPBuconFinalWarning As System.Windows.Forms.Label
    Friend WithEvents txtPBuconWarningFinal As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPBuconKickReason As System.Windows.Forms.TextBox
    Friend WithEvents chkPBuconRemoveSpaces As System.Windows.Forms.CheckBox
    Friend WithEvents chkPBuconWelcome As System.Windows.Forms.CheckBox
    Friend WithEvents chkPBuconAutoWarn As System.Windows.Forms.CheckBox
    Friend WithEvents chkPBuconAutoBan As System.Windows.Forms.CheckBox
    Friend WithEvents gbPBuconLogReadFreq As System.Windows.Forms.GroupBox
    Friend WithEvents txtPBUCONReadFreq As System.Windows.Forms.TextBox
    Friend WithEvents lblPBuconSeconds As System.Windows.Forms.Label
    Friend WithEvents tbPBUCONReadFreq As System.Windows.Forms.TrackBar
    Friend WithEvents chkPBUCONCloseOnExit As System.Windows.Forms.CheckBox
    Friend WithEvents gbPBuconOther As System.Windows.Forms.GroupBox
    Friend WithEvents chkPBuconArchiveChat As System.Windows.Forms.CheckBox
    Friend WithEvents txtPBuconArchiveDelim As System.Windows.Forms.TextBox
    Friend WithEvents lblPBuconArchiveDelimiter As System.Windows.Forms.Label
    Friend WithEvents dgvBadWords As System.Windows.Forms.DataGridView
    Friend WithEvents gbBadWordList As System.Windows.Forms.GroupBox
    Friend WithEvents chkPBuconWarnOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkPBuconInstantBan As System.Windows.Forms.CheckBox
    Friend WithEvents chkPBuconInstantKick As System.Windows.Forms.CheckBox
    Friend WithEvents tabBannedWords As System.Windows.Forms.TabControl
    Friend WithEvents tpBwWordLists As System.Windows.Forms.TabPage
    Friend WithEvents tpBwSettings As System.Windows.Forms.TabPage
    Friend WithEvents gbGoodWrodList As System.Windows.Forms.GroupBox
    Friend WithEvents dgvGoodWords As System.Windows.Forms.DataGridView
    Friend WithEvents gbBwMessagesAndSettings As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOK1 As System.Windows.Forms.Button
    Friend WithEvents chkPBuconInstantTempBan As System.Windows.Forms.CheckBox
    Friend WithEvents chkPBuconExactMatxgGoodWords As System.Windows.Forms.CheckBox
    Friend WithEvents chkPbuconPbScreenshotMessage As System.Windows.Forms.CheckBox
End Class
