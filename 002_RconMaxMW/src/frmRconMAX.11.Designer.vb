Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkWeaponsDragunov As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsM60E4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsRPD As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsSAW As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsWinchester1200 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsM1014 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsMP44 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsM14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsG36C As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsG3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsM4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsAK47 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeaponsM16 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdWeaponsGetAssultRifles As System.Windows.Forms.Button
    Friend WithEvents cmdWeaponsGetGrenades As System.Windows.Forms.Button
    Friend WithEvents cmdWeaponsGetPistols As System.Windows.Forms.Button
    Friend WithEvents cmdWeaponsGetSniperRifles As System.Windows.Forms.Button
    Friend WithEvents cmdWeaponsGetLMG As System.Windows.Forms.Button
    Friend WithEvents cmdWeaponsGetShotguns As System.Windows.Forms.Button
    Friend WithEvents cmdWeaponsGetSMG As System.Windows.Forms.Button
    Friend WithEvents tpMessages As System.Windows.Forms.TabPage
    Friend WithEvents gbQuickMessage As System.Windows.Forms.GroupBox
    Friend WithEvents txtMessagesQuickMessage As System.Windows.Forms.TextBox
    Friend WithEvents cmdMessagesQuickmessageSend As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickMessageBlack As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickMessageRed As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickMessageGreen As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickMessageYellow As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickMessageCyan As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickMessagePink As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickMessageBlue As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickMessagWhite As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickMessagGrey As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickMessagOdd As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesQuickmessageClear As System.Windows.Forms.Button
    Friend WithEvents gbMessagesAuto As System.Windows.Forms.GroupBox
    Friend WithEvents cmdMessagesAutoMessageOdd As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesAutoMessageWhite As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesAutoMessageGrey As System.Windows.Forms.Button
End Class
