<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents tcMax As System.Windows.Forms.TabControl
    Friend WithEvents cmdMapListLoadServer As System.Windows.Forms.Button
    Friend WithEvents cmdMapListLoadLocal As System.Windows.Forms.Button
    Friend WithEvents cmdGameTypeGetAll As System.Windows.Forms.Button
    Friend WithEvents gbGameTypeDomFfaWar As System.Windows.Forms.GroupBox
    Friend WithEvents chkWeaponsAK47U As System.Windows.Forms.CheckBox
    Friend WithEvents cmdGamePlayOptions As System.Windows.Forms.Button
    Friend WithEvents tpCP As System.Windows.Forms.TabPage

End Class
