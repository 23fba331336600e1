<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaxSplash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMaxSplash))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.pbSponsor = New System.Windows.Forms.PictureBox
        Me.pbMax = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.pbSponsor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Location = New System.Drawing.Point(245, 306)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'pbSponsor
        '
        Me.pbSponsor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbSponsor.Image = My.Resources.Resources.KandoBanner
        Me.pbSponsor.Location = New System.Drawing.Point(12, 167)
        Me.pbSponsor.Name = "pbSponsor"
        Me.pbSponsor.Size = New System.Drawing.Size(543, 121)
        Me.pbSponsor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbSponsor.TabIndex = 1
        Me.pbSponsor.TabStop = False
        '
        'pbMax
        '
        Me.pbMax.BackColor = System.Drawing.Color.Transparent
        Me.pbMax.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbMax.ErrorImage = Nothing
        Me.pbMax.Image = My.Resources.Resources.rconmaxbanner
        Me.pbMax.Location = New System.Drawing.Point(12, 12)
        Me.pbMax.Name = "pbMax"
        Me.pbMax.Size = New System.Drawing.Size(543, 114)
        Me.pbMax.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbMax.TabIndex = 2
        Me.pbMax.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(543, 35)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Sponsored By"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMaxSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = My.Resources.Resources.background
        Me.ClientSize = New System.Drawing.Size(567, 338)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbSponsor)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.pbMax)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMaxSplash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmMaxSplash"
        CType(Me.pbSponsor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
