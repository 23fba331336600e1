<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddServer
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbAddServer = New System.Windows.Forms.GroupBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblIP = New System.Windows.Forms.Label
        Me.txtIP = New System.Windows.Forms.TextBox
        Me.lblPort = New System.Windows.Forms.Label
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.lblRconPassword = New System.Windows.Forms.Label
        Me.txtRconPassword = New System.Windows.Forms.TextBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.gbAddServer.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbAddServer
        '
        Me.gbAddServer.Controls.Add(Me.lblName)
        Me.gbAddServer.Controls.Add(Me.txtName)
        Me.gbAddServer.Controls.Add(Me.lblIP)
        Me.gbAddServer.Controls.Add(Me.txtIP)
        Me.gbAddServer.Controls.Add(Me.lblPort)
        Me.gbAddServer.Controls.Add(Me.txtPort)
        Me.gbAddServer.Controls.Add(Me.lblRconPassword)
        Me.gbAddServer.Controls.Add(Me.txtRconPassword)
        Me.gbAddServer.Location = New System.Drawing.Point(12, 12)
        Me.gbAddServer.Name = "gbAddServer"
        Me.gbAddServer.Size = New System.Drawing.Size(360, 128)
        Me.gbAddServer.TabIndex = 0
        Me.gbAddServer.TabStop = False
        Me.gbAddServer.Text = "Add Server"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(6, 22)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(100, 20)
        Me.lblName.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(112, 19)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(240, 20)
        Me.txtName.TabIndex = 1
        '
        'lblIP
        '
        Me.lblIP.Location = New System.Drawing.Point(6, 48)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.Size = New System.Drawing.Size(100, 20)
        Me.lblIP.Text = "IP Address:"
        '
        'txtIP
        '
        Me.txtIP.Location = New System.Drawing.Point(112, 45)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(240, 20)
        Me.txtIP.TabIndex = 2
        '
        'lblPort
        '
        Me.lblPort.Location = New System.Drawing.Point(6, 74)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(100, 20)
        Me.lblPort.Text = "Port:"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(112, 71)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(80, 20)
        Me.txtPort.TabIndex = 3
        Me.txtPort.Text = "28960"
        '
        'lblRconPassword
        '
        Me.lblRconPassword.Location = New System.Drawing.Point(6, 100)
        Me.lblRconPassword.Name = "lblRconPassword"
        Me.lblRconPassword.Size = New System.Drawing.Size(100, 20)
        Me.lblRconPassword.Text = "Rcon Password:"
        '
        'txtRconPassword
        '
        Me.txtRconPassword.Location = New System.Drawing.Point(112, 97)
        Me.txtRconPassword.Name = "txtRconPassword"
        Me.txtRconPassword.Size = New System.Drawing.Size(240, 20)
        Me.txtRconPassword.TabIndex = 4
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(297, 146)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 5
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(216, 146)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmAddServer
        '
        Me.AcceptButton = Me.cmdSave
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(384, 181)
        Me.Controls.Add(Me.gbAddServer)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddServer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RconMax(MW) - Add Server"
        Me.gbAddServer.ResumeLayout(False)
        Me.gbAddServer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbAddServer As System.Windows.Forms.GroupBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents txtIP As System.Windows.Forms.TextBox
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents lblRconPassword As System.Windows.Forms.Label
    Friend WithEvents txtRconPassword As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
