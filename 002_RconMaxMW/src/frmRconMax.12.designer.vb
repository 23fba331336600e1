Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtGameModeSdNumberLives As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtGameModeSdSpawnDelay As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtGameModeSabSpawnDelay As System.Windows.Forms.TextBox
    Friend WithEvents gbLanguage As System.Windows.Forms.GroupBox
    Friend WithEvents cbLanguageSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtGameModeKothDestroyTime As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtGameModeKothCaptureTime As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtGameModeKothDelayPlayer As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtGameModeKothSpawnDelay As System.Windows.Forms.TextBox
    Friend WithEvents pbConnected As System.Windows.Forms.PictureBox
    Friend WithEvents NotifyMax As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMax As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COD4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COD4RunToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents COD4ConnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COD4ConnectPrivateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COD4ConnectPasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblSystemUserCode As System.Windows.Forms.Label
    Friend WithEvents cmdWeaponsDeSelectAll As System.Windows.Forms.Button
    Friend WithEvents cmdWeaponsSelectAll As System.Windows.Forms.Button
    Friend WithEvents gbMyServers As System.Windows.Forms.GroupBox
    Friend WithEvents gbMapsBuildRotation As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkAttachmentsSMGNone As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsSMGScope As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsSMGSilencer As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsSMGRedDot As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsAssaultScope As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsAssaultLauncher As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsAssaultRedDot As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsAssaultNone As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsAssaultSilencer As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsShotgunGrip As System.Windows.Forms.CheckBox
End Class
