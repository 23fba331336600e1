<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnbanPlayer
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
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdUnban = New System.Windows.Forms.Button
        Me.txtPlayerName = New System.Windows.Forms.TextBox
        Me.lblPlayerName = New System.Windows.Forms.Label
        Me.gbUnBanPlayer = New System.Windows.Forms.GroupBox
        Me.lblResult = New System.Windows.Forms.Label
        Me.txtResult = New System.Windows.Forms.TextBox
        Me.gbUnBanPlayer.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(129, 85)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdUnban
        '
        Me.cmdUnban.Location = New System.Drawing.Point(210, 85)
        Me.cmdUnban.Name = "cmdUnban"
        Me.cmdUnban.Size = New System.Drawing.Size(75, 23)
        Me.cmdUnban.TabIndex = 1
        Me.cmdUnban.Text = "UnBan"
        Me.cmdUnban.UseVisualStyleBackColor = True
        '
        'txtPlayerName
        '
        Me.txtPlayerName.Location = New System.Drawing.Point(92, 19)
        Me.txtPlayerName.MaxLength = 35
        Me.txtPlayerName.Name = "txtPlayerName"
        Me.txtPlayerName.Size = New System.Drawing.Size(275, 20)
        Me.txtPlayerName.TabIndex = 2
        '
        'lblPlayerName
        '
        Me.lblPlayerName.AutoSize = True
        Me.lblPlayerName.Location = New System.Drawing.Point(16, 22)
        Me.lblPlayerName.Name = "lblPlayerName"
        Me.lblPlayerName.Size = New System.Drawing.Size(70, 13)
        Me.lblPlayerName.TabIndex = 3
        Me.lblPlayerName.Text = "Player Name:"
        '
        'gbUnBanPlayer
        '
        Me.gbUnBanPlayer.Controls.Add(Me.lblResult)
        Me.gbUnBanPlayer.Controls.Add(Me.txtResult)
        Me.gbUnBanPlayer.Controls.Add(Me.lblPlayerName)
        Me.gbUnBanPlayer.Controls.Add(Me.cmdCancel)
        Me.gbUnBanPlayer.Controls.Add(Me.txtPlayerName)
        Me.gbUnBanPlayer.Controls.Add(Me.cmdUnban)
        Me.gbUnBanPlayer.Location = New System.Drawing.Point(12, 12)
        Me.gbUnBanPlayer.Name = "gbUnBanPlayer"
        Me.gbUnBanPlayer.Size = New System.Drawing.Size(401, 124)
        Me.gbUnBanPlayer.TabIndex = 4
        Me.gbUnBanPlayer.TabStop = False
        Me.gbUnBanPlayer.Text = "UnBan Player"
        '
        'lblResult
        '
        Me.lblResult.AutoSize = True
        Me.lblResult.Location = New System.Drawing.Point(46, 48)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(40, 13)
        Me.lblResult.TabIndex = 5
        Me.lblResult.Text = "Result:"
        '
        'txtResult
        '
        Me.txtResult.Location = New System.Drawing.Point(92, 45)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Size = New System.Drawing.Size(275, 20)
        Me.txtResult.TabIndex = 4
        '
        'frmUnbanPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(425, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbUnBanPlayer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmUnbanPlayer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmUnbanPlayer"
        Me.gbUnBanPlayer.ResumeLayout(False)
        Me.gbUnBanPlayer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdUnban As System.Windows.Forms.Button
    Friend WithEvents txtPlayerName As System.Windows.Forms.TextBox
    Friend WithEvents lblPlayerName As System.Windows.Forms.Label
    Friend WithEvents gbUnBanPlayer As System.Windows.Forms.GroupBox
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
End Class
