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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBannedWords))
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmdBWordFileLoad = New System.Windows.Forms.Button()
        Me.cmbBadWordMinCon = New System.Windows.Forms.ComboBox()
        Me.cmdDictAddWord = New System.Windows.Forms.Button()
        Me.cmdDictRemoveBadWord = New System.Windows.Forms.Button()
        Me.cmbBadWords = New System.Windows.Forms.ComboBox()
        Me.cmbBadWordType = New System.Windows.Forms.ComboBox()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmdBWordFileLoad)
        Me.GroupBox5.Controls.Add(Me.cmbBadWordMinCon)
        Me.GroupBox5.Controls.Add(Me.cmdDictAddWord)
        Me.GroupBox5.Controls.Add(Me.cmdDictRemoveBadWord)
        Me.GroupBox5.Controls.Add(Me.cmbBadWords)
        Me.GroupBox5.Controls.Add(Me.cmbBadWordType)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(523, 422)
        Me.GroupBox5.TabIndex = 240
        Me.GroupBox5.TabStop = False
        '
        'cmdBWordFileLoad
        '
        Me.cmdBWordFileLoad.Location = New System.Drawing.Point(289, 19)
        Me.cmdBWordFileLoad.Name = "cmdBWordFileLoad"
        Me.cmdBWordFileLoad.Size = New System.Drawing.Size(112, 23)
        Me.cmdBWordFileLoad.TabIndex = 237
        Me.cmdBWordFileLoad.Text = "Reload Word File"
        Me.cmdBWordFileLoad.UseVisualStyleBackColor = True
        '
        'cmbBadWordMinCon
        '
        Me.cmbBadWordMinCon.Location = New System.Drawing.Point(6, 393)
        Me.cmbBadWordMinCon.Name = "cmbBadWordMinCon"
        Me.cmbBadWordMinCon.Size = New System.Drawing.Size(60, 21)
        Me.cmbBadWordMinCon.Sorted = True
        Me.cmbBadWordMinCon.TabIndex = 234
        '
        'cmdDictAddWord
        '
        Me.cmdDictAddWord.Location = New System.Drawing.Point(457, 19)
        Me.cmdDictAddWord.Name = "cmdDictAddWord"
        Me.cmdDictAddWord.Size = New System.Drawing.Size(60, 23)
        Me.cmdDictAddWord.TabIndex = 229
        Me.cmdDictAddWord.Text = "Add"
        Me.cmdDictAddWord.UseVisualStyleBackColor = True
        '
        'cmdDictRemoveBadWord
        '
        Me.cmdDictRemoveBadWord.Location = New System.Drawing.Point(407, 19)
        Me.cmdDictRemoveBadWord.Name = "cmdDictRemoveBadWord"
        Me.cmdDictRemoveBadWord.Size = New System.Drawing.Size(50, 23)
        Me.cmdDictRemoveBadWord.TabIndex = 233
        Me.cmdDictRemoveBadWord.Text = "Del"
        Me.cmdDictRemoveBadWord.UseVisualStyleBackColor = True
        '
        'cmbBadWords
        '
        Me.cmbBadWords.Location = New System.Drawing.Point(6, 19)
        Me.cmbBadWords.Name = "cmbBadWords"
        Me.cmbBadWords.Size = New System.Drawing.Size(225, 21)
        Me.cmbBadWords.Sorted = True
        Me.cmbBadWords.TabIndex = 227
        '
        'cmbBadWordType
        '
        Me.cmbBadWordType.Location = New System.Drawing.Point(77, 393)
        Me.cmbBadWordType.Name = "cmbBadWordType"
        Me.cmbBadWordType.Size = New System.Drawing.Size(140, 21)
        Me.cmbBadWordType.TabIndex = 228
        '
        'frmBannedWords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(535, 432)
        Me.Controls.Add(Me.GroupBox5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBannedWords"
        Me.Text = "Banned Words"
        Me.TopLevel = False
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents cmdBWordFileLoad As System.Windows.Forms.Button
    Private WithEvents cmbBadWordMinCon As System.Windows.Forms.ComboBox
    Private WithEvents cmdDictAddWord As System.Windows.Forms.Button
    Private WithEvents cmdDictRemoveBadWord As System.Windows.Forms.Button
    Private WithEvents cmbBadWords As System.Windows.Forms.ComboBox
    Private WithEvents cmbBadWordType As System.Windows.Forms.ComboBox
End Class
