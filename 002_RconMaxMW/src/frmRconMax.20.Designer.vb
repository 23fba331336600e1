<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents gbServerMiscellaneous As System.Windows.Forms.GroupBox
    Friend WithEvents gbServerMisc As System.Windows.Forms.GroupBox
End Class
