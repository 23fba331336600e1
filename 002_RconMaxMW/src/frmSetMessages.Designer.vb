<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetMessages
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
        Me.cmdSetMessageSave = New System.Windows.Forms.Button
        Me.txtSetDefMsgButton1Text = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton1Message = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSetDefMsgButton2Message = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton2Text = New System.Windows.Forms.TextBox
        Me.gbSetMessages = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSetDefMsgButton7Text = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton8Message = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton7Message = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton8Text = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSetDefMsgButton5Text = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton6Message = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton5Message = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton6Text = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSetDefMsgButton3Text = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton4Message = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton3Message = New System.Windows.Forms.TextBox
        Me.txtSetDefMsgButton4Text = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdSetMessageClose = New System.Windows.Forms.Button
        Me.gbSetMessages.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSetMessageSave
        '
        Me.cmdSetMessageSave.Enabled = False
        Me.cmdSetMessageSave.Location = New System.Drawing.Point(479, 240)
        Me.cmdSetMessageSave.Name = "cmdSetMessageSave"
        Me.cmdSetMessageSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSetMessageSave.TabIndex = 0
        Me.cmdSetMessageSave.Text = "Save"
        Me.cmdSetMessageSave.UseVisualStyleBackColor = True
        '
        'txtSetDefMsgButton1Text
        '
        Me.txtSetDefMsgButton1Text.Location = New System.Drawing.Point(67, 32)
        Me.txtSetDefMsgButton1Text.MaxLength = 10
        Me.txtSetDefMsgButton1Text.Name = "txtSetDefMsgButton1Text"
        Me.txtSetDefMsgButton1Text.Size = New System.Drawing.Size(100, 20)
        Me.txtSetDefMsgButton1Text.TabIndex = 1
        '
        'txtSetDefMsgButton1Message
        '
        Me.txtSetDefMsgButton1Message.Location = New System.Drawing.Point(173, 32)
        Me.txtSetDefMsgButton1Message.MaxLength = 80
        Me.txtSetDefMsgButton1Message.Name = "txtSetDefMsgButton1Message"
        Me.txtSetDefMsgButton1Message.Size = New System.Drawing.Size(462, 20)
        Me.txtSetDefMsgButton1Message.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Button 1:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(84, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Button Text"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(351, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Message Text"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Button 2:"
        '
        'txtSetDefMsgButton2Message
        '
        Me.txtSetDefMsgButton2Message.Location = New System.Drawing.Point(173, 58)
        Me.txtSetDefMsgButton2Message.MaxLength = 80
        Me.txtSetDefMsgButton2Message.Name = "txtSetDefMsgButton2Message"
        Me.txtSetDefMsgButton2Message.Size = New System.Drawing.Size(462, 20)
        Me.txtSetDefMsgButton2Message.TabIndex = 7
        '
        'txtSetDefMsgButton2Text
        '
        Me.txtSetDefMsgButton2Text.Location = New System.Drawing.Point(67, 58)
        Me.txtSetDefMsgButton2Text.MaxLength = 10
        Me.txtSetDefMsgButton2Text.Name = "txtSetDefMsgButton2Text"
        Me.txtSetDefMsgButton2Text.Size = New System.Drawing.Size(100, 20)
        Me.txtSetDefMsgButton2Text.TabIndex = 6
        '
        'gbSetMessages
        '
        Me.gbSetMessages.Controls.Add(Me.cmdSetMessageClose)
        Me.gbSetMessages.Controls.Add(Me.Label9)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton7Text)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton8Message)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton7Message)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton8Text)
        Me.gbSetMessages.Controls.Add(Me.Label10)
        Me.gbSetMessages.Controls.Add(Me.Label7)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton5Text)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton6Message)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton5Message)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton6Text)
        Me.gbSetMessages.Controls.Add(Me.Label8)
        Me.gbSetMessages.Controls.Add(Me.Label5)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton3Text)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton4Message)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton3Message)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton4Text)
        Me.gbSetMessages.Controls.Add(Me.Label6)
        Me.gbSetMessages.Controls.Add(Me.Label2)
        Me.gbSetMessages.Controls.Add(Me.cmdSetMessageSave)
        Me.gbSetMessages.Controls.Add(Me.Label4)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton1Text)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton2Message)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton1Message)
        Me.gbSetMessages.Controls.Add(Me.txtSetDefMsgButton2Text)
        Me.gbSetMessages.Controls.Add(Me.Label1)
        Me.gbSetMessages.Controls.Add(Me.Label3)
        Me.gbSetMessages.Location = New System.Drawing.Point(12, 12)
        Me.gbSetMessages.Name = "gbSetMessages"
        Me.gbSetMessages.Size = New System.Drawing.Size(653, 275)
        Me.gbSetMessages.TabIndex = 9
        Me.gbSetMessages.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 217)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Button 8:"
        '
        'txtSetDefMsgButton7Text
        '
        Me.txtSetDefMsgButton7Text.Location = New System.Drawing.Point(67, 188)
        Me.txtSetDefMsgButton7Text.MaxLength = 10
        Me.txtSetDefMsgButton7Text.Name = "txtSetDefMsgButton7Text"
        Me.txtSetDefMsgButton7Text.Size = New System.Drawing.Size(100, 20)
        Me.txtSetDefMsgButton7Text.TabIndex = 21
        '
        'txtSetDefMsgButton8Message
        '
        Me.txtSetDefMsgButton8Message.Location = New System.Drawing.Point(173, 214)
        Me.txtSetDefMsgButton8Message.MaxLength = 80
        Me.txtSetDefMsgButton8Message.Name = "txtSetDefMsgButton8Message"
        Me.txtSetDefMsgButton8Message.Size = New System.Drawing.Size(462, 20)
        Me.txtSetDefMsgButton8Message.TabIndex = 25
        '
        'txtSetDefMsgButton7Message
        '
        Me.txtSetDefMsgButton7Message.Location = New System.Drawing.Point(173, 188)
        Me.txtSetDefMsgButton7Message.MaxLength = 80
        Me.txtSetDefMsgButton7Message.Name = "txtSetDefMsgButton7Message"
        Me.txtSetDefMsgButton7Message.Size = New System.Drawing.Size(462, 20)
        Me.txtSetDefMsgButton7Message.TabIndex = 22
        '
        'txtSetDefMsgButton8Text
        '
        Me.txtSetDefMsgButton8Text.Location = New System.Drawing.Point(67, 214)
        Me.txtSetDefMsgButton8Text.MaxLength = 10
        Me.txtSetDefMsgButton8Text.Name = "txtSetDefMsgButton8Text"
        Me.txtSetDefMsgButton8Text.Size = New System.Drawing.Size(100, 20)
        Me.txtSetDefMsgButton8Text.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 191)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Button 7:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 165)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Button 6:"
        '
        'txtSetDefMsgButton5Text
        '
        Me.txtSetDefMsgButton5Text.Location = New System.Drawing.Point(67, 136)
        Me.txtSetDefMsgButton5Text.MaxLength = 10
        Me.txtSetDefMsgButton5Text.Name = "txtSetDefMsgButton5Text"
        Me.txtSetDefMsgButton5Text.Size = New System.Drawing.Size(100, 20)
        Me.txtSetDefMsgButton5Text.TabIndex = 15
        '
        'txtSetDefMsgButton6Message
        '
        Me.txtSetDefMsgButton6Message.Location = New System.Drawing.Point(173, 162)
        Me.txtSetDefMsgButton6Message.MaxLength = 80
        Me.txtSetDefMsgButton6Message.Name = "txtSetDefMsgButton6Message"
        Me.txtSetDefMsgButton6Message.Size = New System.Drawing.Size(462, 20)
        Me.txtSetDefMsgButton6Message.TabIndex = 19
        '
        'txtSetDefMsgButton5Message
        '
        Me.txtSetDefMsgButton5Message.Location = New System.Drawing.Point(173, 136)
        Me.txtSetDefMsgButton5Message.MaxLength = 80
        Me.txtSetDefMsgButton5Message.Name = "txtSetDefMsgButton5Message"
        Me.txtSetDefMsgButton5Message.Size = New System.Drawing.Size(462, 20)
        Me.txtSetDefMsgButton5Message.TabIndex = 16
        '
        'txtSetDefMsgButton6Text
        '
        Me.txtSetDefMsgButton6Text.Location = New System.Drawing.Point(67, 162)
        Me.txtSetDefMsgButton6Text.MaxLength = 10
        Me.txtSetDefMsgButton6Text.Name = "txtSetDefMsgButton6Text"
        Me.txtSetDefMsgButton6Text.Size = New System.Drawing.Size(100, 20)
        Me.txtSetDefMsgButton6Text.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Button 5:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Button 4:"
        '
        'txtSetDefMsgButton3Text
        '
        Me.txtSetDefMsgButton3Text.Location = New System.Drawing.Point(67, 84)
        Me.txtSetDefMsgButton3Text.MaxLength = 10
        Me.txtSetDefMsgButton3Text.Name = "txtSetDefMsgButton3Text"
        Me.txtSetDefMsgButton3Text.Size = New System.Drawing.Size(100, 20)
        Me.txtSetDefMsgButton3Text.TabIndex = 9
        '
        'txtSetDefMsgButton4Message
        '
        Me.txtSetDefMsgButton4Message.Location = New System.Drawing.Point(173, 110)
        Me.txtSetDefMsgButton4Message.MaxLength = 80
        Me.txtSetDefMsgButton4Message.Name = "txtSetDefMsgButton4Message"
        Me.txtSetDefMsgButton4Message.Size = New System.Drawing.Size(462, 20)
        Me.txtSetDefMsgButton4Message.TabIndex = 13
        '
        'txtSetDefMsgButton3Message
        '
        Me.txtSetDefMsgButton3Message.Location = New System.Drawing.Point(173, 84)
        Me.txtSetDefMsgButton3Message.MaxLength = 80
        Me.txtSetDefMsgButton3Message.Name = "txtSetDefMsgButton3Message"
        Me.txtSetDefMsgButton3Message.Size = New System.Drawing.Size(462, 20)
        Me.txtSetDefMsgButton3Message.TabIndex = 10
        '
        'txtSetDefMsgButton4Text
        '
        Me.txtSetDefMsgButton4Text.Location = New System.Drawing.Point(67, 110)
        Me.txtSetDefMsgButton4Text.MaxLength = 10
        Me.txtSetDefMsgButton4Text.Name = "txtSetDefMsgButton4Text"
        Me.txtSetDefMsgButton4Text.Size = New System.Drawing.Size(100, 20)
        Me.txtSetDefMsgButton4Text.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Button 3:"
        '
        'cmdSetMessageClose
        '
        Me.cmdSetMessageClose.Location = New System.Drawing.Point(560, 240)
        Me.cmdSetMessageClose.Name = "cmdSetMessageClose"
        Me.cmdSetMessageClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdSetMessageClose.TabIndex = 27
        Me.cmdSetMessageClose.Text = "Close"
        Me.cmdSetMessageClose.UseVisualStyleBackColor = True
        '
        'frmSetMessages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(679, 303)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbSetMessages)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetMessages"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSetMessages"
        Me.gbSetMessages.ResumeLayout(False)
        Me.gbSetMessages.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdSetMessageSave As System.Windows.Forms.Button
    Friend WithEvents txtSetDefMsgButton1Text As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton1Message As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSetDefMsgButton2Message As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton2Text As System.Windows.Forms.TextBox
    Friend WithEvents gbSetMessages As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSetDefMsgButton7Text As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton8Message As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton7Message As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton8Text As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSetDefMsgButton5Text As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton6Message As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton5Message As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton6Text As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSetDefMsgButton3Text As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton4Message As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton3Message As System.Windows.Forms.TextBox
    Friend WithEvents txtSetDefMsgButton4Text As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdSetMessageClose As System.Windows.Forms.Button
End Class
