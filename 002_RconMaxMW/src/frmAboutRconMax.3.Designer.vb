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
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblAboutProgram = New System.Windows.Forms.Label
        Me.lblAboutDatabase = New System.Windows.Forms.Label
        Me.lblAboutCopyright = New System.Windows.Forms.Label
        Me.lblAboutCreated = New System.Windows.Forms.Label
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
        Me.cmdOK.Location = New System.Drawing.Point(238, 215)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(15, 106)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(298, 103)
        Me.txtDescription.TabIndex = 2
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(65, 79)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(102, 13)
        Me.LinkLabel1.TabIndex = 3
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.support-site.example"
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
        'frmAboutRconMax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 254)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAboutCreated)
        Me.Controls.Add(Me.lblAboutCopyright)
        Me.Controls.Add(Me.lblAboutDatabase)
        Me.Controls.Add(Me.lblAboutProgram)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkLabel1)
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
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
