<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutRconMax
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAboutRconMax))
        Me.lblAboutProduct = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.linkAboutMax = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblAboutProgram = New System.Windows.Forms.Label
        Me.lblAboutDatabase = New System.Windows.Forms.Label
        Me.lblAboutCopyright = New System.Windows.Forms.Label
        Me.lblAboutCreated = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.linkAboutSponsor = New System.Windows.Forms.LinkLabel
        Me.lblAboutDescription = New System.Windows.Forms.Label
        Me.cmdDonate = New System.Windows.Forms.Button
        Me.lblDonateMessage = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblAboutProduct
        '
        Me.lblAboutProduct.Location = New System.Drawing.Point(12, 9)
        Me.lblAboutProduct.Name = "lblAboutProduct"
        Me.lblAboutProduct.Size = New System.Drawing.Size(301, 14)
        Me.lblAboutProduct.TabIndex = 0
        Me.lblAboutProduct.Text = "Product: "
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(271, 386)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(15, 147)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(325, 146)
        Me.txtDescription.TabIndex = 2
        Me.txtDescription.WordWrap = False
        '
        'linkAboutMax
        '
        Me.linkAboutMax.AutoSize = True
        Me.linkAboutMax.Location = New System.Drawing.Point(65, 79)
        Me.linkAboutMax.Name = "linkAboutMax"
        Me.linkAboutMax.Size = New System.Drawing.Size(102, 13)
        Me.linkAboutMax.TabIndex = 3
        Me.linkAboutMax.TabStop = True
        Me.linkAboutMax.Text = "www.support-team.example"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Support:"
        '
        'lblAboutProgram
        '
        Me.lblAboutProgram.Location = New System.Drawing.Point(12, 37)
        Me.lblAboutProgram.Name = "lblAboutProgram"
        Me.lblAboutProgram.Size = New System.Drawing.Size(301, 14)
        Me.lblAboutProgram.TabIndex = 5
        Me.lblAboutProgram.Text = "Program Version:"
        '
        'lblAboutDatabase
        '
        Me.lblAboutDatabase.Location = New System.Drawing.Point(12, 51)
        Me.lblAboutDatabase.Name = "lblAboutDatabase"
        Me.lblAboutDatabase.Size = New System.Drawing.Size(301, 14)
        Me.lblAboutDatabase.TabIndex = 6
        Me.lblAboutDatabase.Text = "Database Version:"
        '
        'lblAboutCopyright
        '
        Me.lblAboutCopyright.Location = New System.Drawing.Point(12, 65)
        Me.lblAboutCopyright.Name = "lblAboutCopyright"
        Me.lblAboutCopyright.Size = New System.Drawing.Size(301, 14)
        Me.lblAboutCopyright.TabIndex = 7
        Me.lblAboutCopyright.Text = "Copyright:"
        '
        'lblAboutCreated
        '
        Me.lblAboutCreated.Location = New System.Drawing.Point(12, 23)
        Me.lblAboutCreated.Name = "lblAboutCreated"
        Me.lblAboutCreated.Size = New System.Drawing.Size(301, 14)
        Me.lblAboutCreated.TabIndex = 8
        Me.lblAboutCreated.Text = "Created By:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Sponsored By:"
        '
        'linkAboutSponsor
        '
        Me.linkAboutSponsor.AutoSize = True
        Me.linkAboutSponsor.Location = New System.Drawing.Point(94, 103)
        Me.linkAboutSponsor.Name = "linkAboutSponsor"
        Me.linkAboutSponsor.Size = New System.Drawing.Size(102, 13)
        Me.linkAboutSponsor.TabIndex = 9
        Me.linkAboutSponsor.TabStop = True
        Me.linkAboutSponsor.Text = "www.support-team.example"
        '
        'lblAboutDescription
        '
        Me.lblAboutDescription.Location = New System.Drawing.Point(12, 130)
        Me.lblAboutDescription.Name = "lblAboutDescription"
        Me.lblAboutDescription.Size = New System.Drawing.Size(301, 14)
        Me.lblAboutDescription.TabIndex = 11
        Me.lblAboutDescription.Text = "Description:"
        '
        'cmdDonate
        '
        Me.cmdDonate.Image = My.Resources.Resources.donate
        Me.cmdDonate.Location = New System.Drawing.Point(139, 364)
        Me.cmdDonate.Name = "cmdDonate"
        Me.cmdDonate.Size = New System.Drawing.Size(73, 45)
        Me.cmdDonate.TabIndex = 12
        Me.cmdDonate.UseVisualStyleBackColor = True
        '
        'lblDonateMessage
        '
        Me.lblDonateMessage.Location = New System.Drawing.Point(12, 310)
        Me.lblDonateMessage.Name = "lblDonateMessage"
        Me.lblDonateMessage.Size = New System.Drawing.Size(328, 40)
        Me.lblDonateMessage.TabIndex = 13
        Me.lblDonateMessage.Text = "If you would like to doname then please click here..."
        Me.lblDonateMessage.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmAboutRconMax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(358, 421)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDonateMessage)
        Me.Controls.Add(Me.cmdDonate)
        Me.Controls.Add(Me.lblAboutDescription)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.linkAboutSponsor)
        Me.Controls.Add(Me.lblAboutCreated)
        Me.Controls.Add(Me.lblAboutCopyright)
        Me.Controls.Add(Me.lblAboutDatabase)
        Me.Controls.Add(Me.lblAboutProgram)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.linkAboutMax)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblAboutProduct)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAboutRconMax"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAboutRconMax"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
