Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkAttachmentsShotgunRedDot As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsShotgunNone As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsLMGScope As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsLMGGrip As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsLMGRedDot As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsLMGNone As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsSniperScope As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttachmentsSniperNone As System.Windows.Forms.CheckBox
    Friend WithEvents chkattacmentsPistolSilencer As System.Windows.Forms.CheckBox
    Friend WithEvents chkattacmentsPistolNone As System.Windows.Forms.CheckBox
    Friend WithEvents gbClassLimits As System.Windows.Forms.GroupBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtClassLimitSniper As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtClassLimitDemolitions As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtClassLimitHeavyGunner As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtClassLimitSpecOps As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtClassLimitAssault As System.Windows.Forms.TextBox
    Friend WithEvents gbClassDropWeapons As System.Windows.Forms.GroupBox
    Friend WithEvents chkClassDropWeaponAssault As System.Windows.Forms.CheckBox
    Friend WithEvents cmdClassDropWeaponsGet As System.Windows.Forms.Button
    Friend WithEvents chkClassDropWeaponSniper As System.Windows.Forms.CheckBox
    Friend WithEvents chkClassDropWeaponDemolitions As System.Windows.Forms.CheckBox
    Friend WithEvents chkClassDropWeaponHeavyGunner As System.Windows.Forms.CheckBox
    Friend WithEvents chkClassDropWeaponSpecOps As System.Windows.Forms.CheckBox
    Friend WithEvents cmdClassLimitsGet As System.Windows.Forms.Button
    Friend WithEvents pbMap As System.Windows.Forms.PictureBox
    Friend WithEvents gbPerks1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPerksFragGrenade As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksArmorVest As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksExtraAmmo As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksFastReload As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksRof As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksBulletAccuracy As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksBulletPenetration As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksBulletDamage As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksGrenadePullDeath As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksPistolDeath As System.Windows.Forms.CheckBox
End Class
