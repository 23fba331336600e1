Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tbMAX = New System.Windows.Forms.TabControl
        Me.tpConnect = New System.Windows.Forms.TabPage
        Me.gbConnect = New System.Windows.Forms.GroupBox
        Me.gbMyServers = New System.Windows.Forms.GroupBox
        Me.lstConnectServers = New System.Windows.Forms.ListBox
        Me.cmdDeleteServer = New System.Windows.Forms.Button
        Me.cmdAddServer = New System.Windows.Forms.Button
        Me.gbSendCommand = New System.Windows.Forms.GroupBox
        Me.lblServerResponse = New System.Windows.Forms.Label
        Me.txtManualMessageResponse = New System.Windows.Forms.TextBox
        Me.cmdSendCommand = New System.Windows.Forms.Button
        Me.txtSendCommand = New System.Windows.Forms.TextBox
        Me.gbServerConnect = New System.Windows.Forms.GroupBox
        Me.gbConnectFtp = New System.Windows.Forms.GroupBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.cmbFtpServerType = New System.Windows.Forms.ComboBox
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.txtFtpAddress = New System.Windows.Forms.TextBox
        Me.txtFtpPassword = New System.Windows.Forms.TextBox
        Me.txtFtpUserName = New System.Windows.Forms.TextBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.lblConnectRconPassword = New System.Windows.Forms.Label
        Me.pbConnected = New System.Windows.Forms.PictureBox
        Me.txtConnectServerName = New System.Windows.Forms.TextBox
        Me.cmdServerSave = New System.Windows.Forms.Button
        Me.txtConnectServerPort = New System.Windows.Forms.TextBox
        Me.txtConnectServerIP = New System.Windows.Forms.TextBox
        Me.txtConnectRconPassword = New System.Windows.Forms.TextBox
        Me.cmdConnect = New System.Windows.Forms.Button
        Me.lblConnectServerName = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tpServerGeneral = New System.Windows.Forms.TabPage
        Me.gbServerGeneral = New System.Windows.Forms.GroupBox
        Me.gbServerGeneralInfo = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtServerReconnectLimit = New System.Windows.Forms.TextBox
        Me.txtServerTempBanDuration = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtServerPublicClients = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtServerMaps = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtServerPrivateClients = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtServerMinPing = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtServerMaxRate = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtServerMaxPing = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtServerMaxClients = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtServerShortVersion = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtServerProtocol = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtServerMapName = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtServerGameName = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtServerGameType = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtServerWebsite = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtServerLocation = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtServerEmail = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtServerAdmin = New System.Windows.Forms.TextBox
        Me.txtServerHostName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbShutDownServer = New System.Windows.Forms.GroupBox
        Me.cmdServerShutDown = New System.Windows.Forms.Button
        Me.gbFriendlyFire = New System.Windows.Forms.GroupBox
        Me.rbServerFriendlyFireShared = New System.Windows.Forms.RadioButton
        Me.rbServerFriendlyFireReflective = New System.Windows.Forms.RadioButton
        Me.rbServerFriendlyNormal = New System.Windows.Forms.RadioButton
        Me.rbServerFriendlyFireOff = New System.Windows.Forms.RadioButton
        Me.gbServerGeneralMisc = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.chkServerPure = New System.Windows.Forms.CheckBox
        Me.txtServerConnectionTimeOut = New System.Windows.Forms.TextBox
        Me.chkServerPunkBuster = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.chkServerAntilag = New System.Windows.Forms.CheckBox
        Me.txtServerTimeOut = New System.Windows.Forms.TextBox
        Me.chkServerAllowAnonymous = New System.Windows.Forms.CheckBox
        Me.cbServerVoiceQuallity = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkServerTeamBalance = New System.Windows.Forms.CheckBox
        Me.chkServerVoice = New System.Windows.Forms.CheckBox
        Me.chkServerDissableClientConsole = New System.Windows.Forms.CheckBox
        Me.chkServerFloodProtect = New System.Windows.Forms.CheckBox
        Me.chkServerCompassShowenEmies = New System.Windows.Forms.CheckBox
        Me.chkServerKillCam = New System.Windows.Forms.CheckBox
        Me.chkServerVotingAllow = New System.Windows.Forms.CheckBox
        Me.gbServerPassword = New System.Windows.Forms.GroupBox
        Me.cmdServerPasswordClear = New System.Windows.Forms.Button
        Me.cmdServerPasswordSet = New System.Windows.Forms.Button
        Me.txtServerPassword = New System.Windows.Forms.TextBox
        Me.cmdServerGeneralGet = New System.Windows.Forms.Button
        Me.gbPrivateClientPassword = New System.Windows.Forms.GroupBox
        Me.txtServerPrivateClientPassword = New System.Windows.Forms.TextBox
        Me.cmdServerPrivateClientPasswordClear = New System.Windows.Forms.Button
        Me.cmdServerPrivateClientPasswordSet = New System.Windows.Forms.Button
        Me.cmdServerGeneralSend = New System.Windows.Forms.Button
        Me.gbServerSpectate = New System.Windows.Forms.GroupBox
        Me.rbServerSpectateFree = New System.Windows.Forms.RadioButton
        Me.rbServerSpectateTeam = New System.Windows.Forms.RadioButton
        Me.rbServerSpectateOff = New System.Windows.Forms.RadioButton
        Me.tpServerOther = New System.Windows.Forms.TabPage
        Me.gbServerOther = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdHeliSend = New System.Windows.Forms.Button
        Me.Label131 = New System.Windows.Forms.Label
        Me.cmdHeliGet = New System.Windows.Forms.Button
        Me.txtHeliTurretSize = New System.Windows.Forms.TextBox
        Me.Label130 = New System.Windows.Forms.Label
        Me.txtHeliMaxHealth = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.cmbHeliTargetRecognition = New System.Windows.Forms.ComboBox
        Me.gbGamePlayOptions = New System.Windows.Forms.GroupBox
        Me.chkGamePlayOptionsRestartMap = New System.Windows.Forms.CheckBox
        Me.gbGravityControl = New System.Windows.Forms.GroupBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.cmdServerOtheSetGravity = New System.Windows.Forms.Button
        Me.txtServerOtherGravity = New System.Windows.Forms.TextBox
        Me.chkServerHardcore = New System.Windows.Forms.CheckBox
        Me.cmdServerOtherSend = New System.Windows.Forms.Button
        Me.cmdServerOtherGet = New System.Windows.Forms.Button
        Me.chkServerOldSchool = New System.Windows.Forms.CheckBox
        Me.chkServerHardPoints = New System.Windows.Forms.CheckBox
        Me.chkServerAllowHelicopter = New System.Windows.Forms.CheckBox
        Me.chkServerPerks = New System.Windows.Forms.CheckBox
        Me.chkServerHeadShotsOnly = New System.Windows.Forms.CheckBox
        Me.chkServerAllowArtillery = New System.Windows.Forms.CheckBox
        Me.chkServerForceUav = New System.Windows.Forms.CheckBox
        Me.chkServerAllowUav = New System.Windows.Forms.CheckBox
        Me.gbPunkBuster = New System.Windows.Forms.GroupBox
        Me.cmdPBwrite = New System.Windows.Forms.Button
        Me.Label109 = New System.Windows.Forms.Label
        Me.txtPBversion = New System.Windows.Forms.TextBox
        Me.cmdPBgetVer = New System.Windows.Forms.Button
        Me.cmdPBupdate = New System.Windows.Forms.Button
        Me.cmdPBrestart = New System.Windows.Forms.Button
        Me.tpMaps = New System.Windows.Forms.TabPage
        Me.gbMaps = New System.Windows.Forms.GroupBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.cmbNextMapAnnounceFreq = New System.Windows.Forms.ComboBox
        Me.chkMapAnnounceNextMap = New System.Windows.Forms.CheckBox
        Me.gbMap = New System.Windows.Forms.GroupBox
        Me.cmdMapListCustom = New System.Windows.Forms.Button
        Me.cmdMapsWhatMap = New System.Windows.Forms.Button
        Me.pbMap = New System.Windows.Forms.PictureBox
        Me.ContextMapPic = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DominationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeathMatchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeadquartersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SabotageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchAndDestroyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TeamDeathMatchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMapLoadMap = New System.Windows.Forms.Button
        Me.cmdMapListBoth = New System.Windows.Forms.Button
        Me.cmdMapListStock = New System.Windows.Forms.Button
        Me.lstMaps = New System.Windows.Forms.ListBox
        Me.cmdMapNextMap = New System.Windows.Forms.Button
        Me.cmdMapRestart = New System.Windows.Forms.Button
        Me.cmdMapFastRestart = New System.Windows.Forms.Button
        Me.gbMapRotation = New System.Windows.Forms.GroupBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.txtMapsRotationLength = New System.Windows.Forms.TextBox
        Me.gbMapsBuildRotation = New System.Windows.Forms.GroupBox
        Me.rbMapRotationDom = New System.Windows.Forms.RadioButton
        Me.rbMapRotationKoth = New System.Windows.Forms.RadioButton
        Me.cmdMapRotationAddAll = New System.Windows.Forms.Button
        Me.cmdMapRotationAddMap = New System.Windows.Forms.Button
        Me.rbMapRotationSd = New System.Windows.Forms.RadioButton
        Me.rbMapRotationSab = New System.Windows.Forms.RadioButton
        Me.rbMapRotationDm = New System.Windows.Forms.RadioButton
        Me.rbMapRotationWar = New System.Windows.Forms.RadioButton
        Me.gbMapsLuckDip = New System.Windows.Forms.GroupBox
        Me.cmdMapsLuckDip = New System.Windows.Forms.Button
        Me.rbMapsLuckyDip30 = New System.Windows.Forms.RadioButton
        Me.rbMapsLuckyDip20 = New System.Windows.Forms.RadioButton
        Me.rbMapsLuckyDip10 = New System.Windows.Forms.RadioButton
        Me.chkMapsLuckDipWar = New System.Windows.Forms.CheckBox
        Me.chkMapsLuckyDipFreeForAll = New System.Windows.Forms.CheckBox
        Me.chkMapsLuckyDipSearchAndDestroy = New System.Windows.Forms.CheckBox
        Me.chkMapsLuckyDipHeadQuaters = New System.Windows.Forms.CheckBox
        Me.chkMapsLuckyDipDomination = New System.Windows.Forms.CheckBox
        Me.chkMapsLuckyDipSabotage = New System.Windows.Forms.CheckBox
        Me.cmdMapRotationSend = New System.Windows.Forms.Button
        Me.cmdMapRotationClear = New System.Windows.Forms.Button
        Me.cmdMapRotationget = New System.Windows.Forms.Button
        Me.txtMapRotation = New System.Windows.Forms.TextBox
        Me.tpGameMode = New System.Windows.Forms.TabPage
        Me.gbGameMode = New System.Windows.Forms.GroupBox
        Me.gbGameTypeDomination = New System.Windows.Forms.GroupBox
        Me.txtGameModeDomTimeLimit = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtGameModeDomScoreLimit = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtGameModeDomSpawnDelay = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.cmdGameModeGetDomFfaWar = New System.Windows.Forms.Button
        Me.Label115 = New System.Windows.Forms.Label
        Me.txtGameModeDomWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.txtGameModeDomNumberLives = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.txtGameModeDomRoundLimit = New System.Windows.Forms.TextBox
        Me.gbGameTpye = New System.Windows.Forms.GroupBox
        Me.cmdGameModeGetGameType = New System.Windows.Forms.Button
        Me.rbGameModeSearchAndDestroy = New System.Windows.Forms.RadioButton
        Me.rbGameModeFreeForAll = New System.Windows.Forms.RadioButton
        Me.rbGameModeWar = New System.Windows.Forms.RadioButton
        Me.rbGameModeSabotage = New System.Windows.Forms.RadioButton
        Me.rbGameModeDomination = New System.Windows.Forms.RadioButton
        Me.rbGameModeHeadQuarters = New System.Windows.Forms.RadioButton
        Me.gbGameTypeHeadQuarters = New System.Windows.Forms.GroupBox
        Me.txtGameModeKothTimeLimit = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtGameModeKothWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.txtGameModeKothSpawnDelay = New System.Windows.Forms.TextBox
        Me.txtGameModeKothNumberLives = New System.Windows.Forms.TextBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtGameModeKothPlayerRespawnDelay = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtGameModeKothRoundSwitch = New System.Windows.Forms.TextBox
        Me.cmdGameModeGetKoth = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtGameModeKothAutoDestroyTime = New System.Windows.Forms.TextBox
        Me.txtGameModeKothScoreLimit = New System.Windows.Forms.TextBox
        Me.txtGameModeKothDelayPlayer = New System.Windows.Forms.TextBox
        Me.txtGameModeKothRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameModeKothSpawnTime = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.cbGameTypeKothKothMode = New System.Windows.Forms.ComboBox
        Me.txtGameModeKothCaptureTime = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtGameModeKothDestroyTime = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cmdGameTypeSend = New System.Windows.Forms.Button
        Me.gbGameTypeHeadQuaters = New System.Windows.Forms.GroupBox
        Me.txtGameModeDmTimeLimit = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.cmdGameModeGetDm = New System.Windows.Forms.Button
        Me.Label112 = New System.Windows.Forms.Label
        Me.txtGameModeDmSpawnDelay = New System.Windows.Forms.TextBox
        Me.txtGameModeDmWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtGameModeDmRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameModeDmScoreLimit = New System.Windows.Forms.TextBox
        Me.txtGameModeDmNumberLives = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.gbGameTypeSearchAndDestroy = New System.Windows.Forms.GroupBox
        Me.txtGameModeSdScoreLimit = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtGameModeSdRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameModeSdTimeLimit = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtGameModeSdWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.txtGameModeSdSpawnDelay = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtGameModeSdNumberLives = New System.Windows.Forms.TextBox
        Me.txtGameModeSdRoundSwitch = New System.Windows.Forms.TextBox
        Me.cmdGameModeGetSd = New System.Windows.Forms.Button
        Me.Label52 = New System.Windows.Forms.Label
        Me.chkGameModeSdMultiBomb = New System.Windows.Forms.CheckBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtGameModeSdDefuseTime = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtGameModeSdPlantTime = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtGameModeSdBombTimer = New System.Windows.Forms.TextBox
        Me.gbGameTypeWar = New System.Windows.Forms.GroupBox
        Me.txtGameModeWarTimeLimit = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtGameModeWarRoundLimit = New System.Windows.Forms.TextBox
        Me.txtGameModeWarSpawnDelay = New System.Windows.Forms.TextBox
        Me.txtGameModeWarNumberLives = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.txtGameModeWarScoreLimit = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.txtGameModeWarWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.cmdGameModeGetWar = New System.Windows.Forms.Button
        Me.gbGameTypeSabotage = New System.Windows.Forms.GroupBox
        Me.txtGameModeSabTimeLimit = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.txtGameModeSabScoreLimit = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtGameModeSabNumberLives = New System.Windows.Forms.TextBox
        Me.txtGameModeSabRoundLimit = New System.Windows.Forms.TextBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.txtGameModeSabWaveRespawnDelay = New System.Windows.Forms.TextBox
        Me.cmdGameModeGetSab = New System.Windows.Forms.Button
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtGameModeSabSpawnDelay = New System.Windows.Forms.TextBox
        Me.txtGameModeSabRoundSwitch = New System.Windows.Forms.TextBox
        Me.txtGameModeSabHotPotato = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtGameModeSabDefuseTime = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtGameModeSabPlantTime = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtGameModeSabBombTimer = New System.Windows.Forms.TextBox
        Me.tpPlayers = New System.Windows.Forms.TabPage
        Me.gbPlayers = New System.Windows.Forms.GroupBox
        Me.cmdPlayerUnBanPlayer = New System.Windows.Forms.Button
        Me.cmdPlayerSave = New System.Windows.Forms.Button
        Me.chkPlayerFullDataRow = New System.Windows.Forms.CheckBox
        Me.chkPlayersGUID = New System.Windows.Forms.CheckBox
        Me.chkPlayerNameNoColour = New System.Windows.Forms.CheckBox
        Me.cmdPlayerKickAll = New System.Windows.Forms.Button
        Me.cmdPlayerBan = New System.Windows.Forms.Button
        Me.cmdPlayerTempBan = New System.Windows.Forms.Button
        Me.cmdPlayerKick = New System.Windows.Forms.Button
        Me.cmdPlayerGetList = New System.Windows.Forms.Button
        Me.gpPlayerMessage = New System.Windows.Forms.GroupBox
        Me.cmdPlayerMsg8 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg7 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg6 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg5 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg4 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg3 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg2 = New System.Windows.Forms.Button
        Me.cmdPlayerMsg1 = New System.Windows.Forms.Button
        Me.cmdSetPlayerMessages = New System.Windows.Forms.Button
        Me.cmdPlayerSendMessage = New System.Windows.Forms.Button
        Me.txtPlayerMessageText = New System.Windows.Forms.TextBox
        Me.gbAutoPlayers = New System.Windows.Forms.GroupBox
        Me.nudPlayerHighPing = New System.Windows.Forms.NumericUpDown
        Me.nudplayerAutoKickHighPingTrys = New System.Windows.Forms.NumericUpDown
        Me.chkPlayerAutoKickHighPing = New System.Windows.Forms.CheckBox
        Me.nudPlayerAutoKick999Trys = New System.Windows.Forms.NumericUpDown
        Me.chkPlayerAutoKick999 = New System.Windows.Forms.CheckBox
        Me.chkAutoUpdatePlayerList = New System.Windows.Forms.CheckBox
        Me.nudAutoUpdatePlayerListFreq = New System.Windows.Forms.NumericUpDown
        Me.dgPlayers = New System.Windows.Forms.DataGridView
        Me.tpMessages = New System.Windows.Forms.TabPage
        Me.gbMessagesAuto = New System.Windows.Forms.GroupBox
        Me.gbMessagesControls = New System.Windows.Forms.GroupBox
        Me.txtMessagesGroupNew = New System.Windows.Forms.TextBox
        Me.chkMessagesAutoSend = New System.Windows.Forms.CheckBox
        Me.txtMessagesNewEdit = New System.Windows.Forms.TextBox
        Me.lblMessageSendFreq = New System.Windows.Forms.Label
        Me.cmdMessageGroupAdd = New System.Windows.Forms.Button
        Me.txtMessageAutoFrequency = New System.Windows.Forms.TextBox
        Me.cmdMessageNewEdit = New System.Windows.Forms.Button
        Me.tbAutoMessage = New System.Windows.Forms.TrackBar
        Me.cmdMessagesAutoMessageRed = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageBlack = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageYellow = New System.Windows.Forms.Button
        Me.cmdMessageGroupDelete = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageGreen = New System.Windows.Forms.Button
        Me.cmdMessageDelete = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageBlue = New System.Windows.Forms.Button
        Me.cmdMessageSave = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessagePink = New System.Windows.Forms.Button
        Me.cmdMessageMoveDown = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageCyan = New System.Windows.Forms.Button
        Me.cmdMessageMoveUP = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageGrey = New System.Windows.Forms.Button
        Me.lblMessagesNewEdit = New System.Windows.Forms.Label
        Me.cmdMessagesAutoMessageWhite = New System.Windows.Forms.Button
        Me.lblMessagesNewGroup = New System.Windows.Forms.Label
        Me.cmdMessagesAutoMessageOdd = New System.Windows.Forms.Button
        Me.lstMessagesMessage = New System.Windows.Forms.ListBox
        Me.lstMessagesGroups = New System.Windows.Forms.ListBox
        Me.tpClassPerk = New System.Windows.Forms.TabPage
        Me.gbClassesPerks = New System.Windows.Forms.GroupBox
        Me.gbClassLimits = New System.Windows.Forms.GroupBox
        Me.cmdClassLimitsGet = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtClassLimitSniper = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtClassLimitDemolitions = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtClassLimitHeavyGunner = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtClassLimitSpecOps = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtClassLimitAssault = New System.Windows.Forms.TextBox
        Me.cmdClassPerksSend = New System.Windows.Forms.Button
        Me.gbClassDropWeapons = New System.Windows.Forms.GroupBox
        Me.cmdClassDropWeaponsGet = New System.Windows.Forms.Button
        Me.chkClassDropWeaponSniper = New System.Windows.Forms.CheckBox
        Me.chkClassDropWeaponDemolitions = New System.Windows.Forms.CheckBox
        Me.chkClassDropWeaponHeavyGunner = New System.Windows.Forms.CheckBox
        Me.chkClassDropWeaponSpecOps = New System.Windows.Forms.CheckBox
        Me.chkClassDropWeaponAssault = New System.Windows.Forms.CheckBox
        Me.cmdClassPerksGetAll = New System.Windows.Forms.Button
        Me.gbPerks1 = New System.Windows.Forms.GroupBox
        Me.cmdPerks1Get = New System.Windows.Forms.Button
        Me.chkPerksRpg = New System.Windows.Forms.CheckBox
        Me.chkPerksClaymore = New System.Windows.Forms.CheckBox
        Me.chkPerksC4 = New System.Windows.Forms.CheckBox
        Me.chkPerksSpecialGrenade = New System.Windows.Forms.CheckBox
        Me.chkPerksFragGrenade = New System.Windows.Forms.CheckBox
        Me.chkPerksDetectExplosive = New System.Windows.Forms.CheckBox
        Me.chkPerksExtraAmmo = New System.Windows.Forms.CheckBox
        Me.lblModWareFare2 = New System.Windows.Forms.Label
        Me.gbPerks2 = New System.Windows.Forms.GroupBox
        Me.cmdPerks2Get = New System.Windows.Forms.Button
        Me.chkPerksGpsJammer = New System.Windows.Forms.CheckBox
        Me.chkPerksFastReload = New System.Windows.Forms.CheckBox
        Me.chkPerksExplosiveDamage = New System.Windows.Forms.CheckBox
        Me.chkPerksBulletDamage = New System.Windows.Forms.CheckBox
        Me.chkPerksRof = New System.Windows.Forms.CheckBox
        Me.chkPerksArmorVest = New System.Windows.Forms.CheckBox
        Me.gbPerks3 = New System.Windows.Forms.GroupBox
        Me.cmdPerks3Get = New System.Windows.Forms.Button
        Me.chkPerksPistolDeath = New System.Windows.Forms.CheckBox
        Me.chkPerksQuieter = New System.Windows.Forms.CheckBox
        Me.chkPerksHoldBreath = New System.Windows.Forms.CheckBox
        Me.chkPerksBulletAccuracy = New System.Windows.Forms.CheckBox
        Me.chkPerksLongerSprint = New System.Windows.Forms.CheckBox
        Me.chkPerksParabolic = New System.Windows.Forms.CheckBox
        Me.chkPerksGrenadePullDeath = New System.Windows.Forms.CheckBox
        Me.chkPerksBulletPenetration = New System.Windows.Forms.CheckBox
        Me.tpLoadout = New System.Windows.Forms.TabPage
        Me.gbLoadouts = New System.Windows.Forms.GroupBox
        Me.lblModWareFare3 = New System.Windows.Forms.Label
        Me.gbloadoutAssaultClass = New System.Windows.Forms.GroupBox
        Me.cmdLoAssaultSet = New System.Windows.Forms.Button
        Me.cmdLoAssaultGet = New System.Windows.Forms.Button
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.cmbLoAssaultPerk3 = New System.Windows.Forms.ComboBox
        Me.cmbLoAssaultPerk2 = New System.Windows.Forms.ComboBox
        Me.cmbLoAssaultPerk1 = New System.Windows.Forms.ComboBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.cmbLoAssaultSecAttch = New System.Windows.Forms.ComboBox
        Me.cmbLoAssaultSec = New System.Windows.Forms.ComboBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.cmbLoAssaultPrimAttach = New System.Windows.Forms.ComboBox
        Me.cmbLoAssaultPrim = New System.Windows.Forms.ComboBox
        Me.gbLoadoutSniper = New System.Windows.Forms.GroupBox
        Me.cmdLoSniperSet = New System.Windows.Forms.Button
        Me.cmdLoSniperGet = New System.Windows.Forms.Button
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.cmbLoSniperPerk3 = New System.Windows.Forms.ComboBox
        Me.cmbLoSniperPerk2 = New System.Windows.Forms.ComboBox
        Me.cmbLoSniperPerk1 = New System.Windows.Forms.ComboBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.cmbLoSniperSecAttch = New System.Windows.Forms.ComboBox
        Me.cmbLoSniperSec = New System.Windows.Forms.ComboBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.cmbLoSniperPrimAttach = New System.Windows.Forms.ComboBox
        Me.cmbLoSniperPrim = New System.Windows.Forms.ComboBox
        Me.gbLoadoutSpecOps = New System.Windows.Forms.GroupBox
        Me.cmdLoSpecOpsSet = New System.Windows.Forms.Button
        Me.cmdLoSpecOpsGet = New System.Windows.Forms.Button
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.cmbLoSpecOpsPerk3 = New System.Windows.Forms.ComboBox
        Me.cmbLoSpecOpsPerk2 = New System.Windows.Forms.ComboBox
        Me.cmbLoSpecOpsPerk1 = New System.Windows.Forms.ComboBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.cmbLoSpecOpsSecAttch = New System.Windows.Forms.ComboBox
        Me.cmbLoSpecOpsSec = New System.Windows.Forms.ComboBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.cmbLoSpecOpsPrimAttach = New System.Windows.Forms.ComboBox
        Me.cmbLoSpecOpsPrim = New System.Windows.Forms.ComboBox
        Me.chkLoRestartMap = New System.Windows.Forms.CheckBox
        Me.gbLoadoutHeavyGunner = New System.Windows.Forms.GroupBox
        Me.cmdLoHeavyGunnerSet = New System.Windows.Forms.Button
        Me.cmdLoHeavyGunnerGet = New System.Windows.Forms.Button
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.cmbLoHeavyGunnerPerk3 = New System.Windows.Forms.ComboBox
        Me.cmbLoHeavyGunnerPerk2 = New System.Windows.Forms.ComboBox
        Me.cmbLoHeavyGunnerPerk1 = New System.Windows.Forms.ComboBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.cmbLoHeavyGunnerSecAttch = New System.Windows.Forms.ComboBox
        Me.cmbLoHeavyGunnerSec = New System.Windows.Forms.ComboBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.cmbLoHeavyGunnerPrimAttach = New System.Windows.Forms.ComboBox
        Me.cmbLoHeavyGunnerPrim = New System.Windows.Forms.ComboBox
        Me.gbLoadoutDemolitions = New System.Windows.Forms.GroupBox
        Me.cmdLoDemolitionsSet = New System.Windows.Forms.Button
        Me.cmdLoDemolitionsGet = New System.Windows.Forms.Button
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.cmbLoDemolitionsPerk3 = New System.Windows.Forms.ComboBox
        Me.cmbLoDemolitionsPerk2 = New System.Windows.Forms.ComboBox
        Me.cmbLoDemolitionsPerk1 = New System.Windows.Forms.ComboBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.cmbLoDemolitionsSecAttch = New System.Windows.Forms.ComboBox
        Me.cmbLoDemolitionsSec = New System.Windows.Forms.ComboBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.cmbLoDemolitionsPrimAttach = New System.Windows.Forms.ComboBox
        Me.cmbLoDemolitionsPrim = New System.Windows.Forms.ComboBox
        Me.tpWeapons = New System.Windows.Forms.TabPage
        Me.gbWeapons = New System.Windows.Forms.GroupBox
        Me.gbWeaponsAssaultRifles = New System.Windows.Forms.GroupBox
        Me.chkAttachmentsAssaultSilencer = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsAssaultScope = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsAssaultLauncher = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsAssaultRedDot = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsAssaultNone = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsGetAssultRifles = New System.Windows.Forms.Button
        Me.chkWeaponsMP44 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsM14 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsG36C = New System.Windows.Forms.CheckBox
        Me.chkWeaponsG3 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsM4 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsAK47 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsM16 = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsDeSelectAll = New System.Windows.Forms.Button
        Me.gbWeaponsSMG = New System.Windows.Forms.GroupBox
        Me.chkAttachmentsSMGScope = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsGetSMG = New System.Windows.Forms.Button
        Me.chkAttachmentsSMGSilencer = New System.Windows.Forms.CheckBox
        Me.chkWeaponsP90 = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsSMGRedDot = New System.Windows.Forms.CheckBox
        Me.chkWeaponsAK74U = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsSMGNone = New System.Windows.Forms.CheckBox
        Me.chkWeaponsUZI = New System.Windows.Forms.CheckBox
        Me.chkWeaponsSKORPION = New System.Windows.Forms.CheckBox
        Me.chkWeaponsMP5 = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsSelectAll = New System.Windows.Forms.Button
        Me.cmdWeaponsGetAll = New System.Windows.Forms.Button
        Me.lblModWareFare = New System.Windows.Forms.Label
        Me.cmdWeaponsSend = New System.Windows.Forms.Button
        Me.gbWeaponsShotguns = New System.Windows.Forms.GroupBox
        Me.chkAttachmentsShotgunGrip = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsShotgunRedDot = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsShotgunNone = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsGetShotguns = New System.Windows.Forms.Button
        Me.chkWeaponsWinchester1200 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsM1014 = New System.Windows.Forms.CheckBox
        Me.gbWeaponsGrenades = New System.Windows.Forms.GroupBox
        Me.cmdWeaponsGetGrenades = New System.Windows.Forms.Button
        Me.chkWeaponsSmoke = New System.Windows.Forms.CheckBox
        Me.chkWeaponsFlash = New System.Windows.Forms.CheckBox
        Me.chkWeaponsConcussion = New System.Windows.Forms.CheckBox
        Me.chkWeaponsFrag = New System.Windows.Forms.CheckBox
        Me.gbWeaponsLMG = New System.Windows.Forms.GroupBox
        Me.chkAttachmentsLMGScope = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsLMGGrip = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsLMGRedDot = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsLMGNone = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsGetLMG = New System.Windows.Forms.Button
        Me.chkWeaponsM60E4 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsRPD = New System.Windows.Forms.CheckBox
        Me.chkWeaponsSAW = New System.Windows.Forms.CheckBox
        Me.gbWeaponsPistols = New System.Windows.Forms.GroupBox
        Me.chkattacmentsPistolSilencer = New System.Windows.Forms.CheckBox
        Me.chkattacmentsPistolNone = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsGetPistols = New System.Windows.Forms.Button
        Me.chkWeaponsDesertEagleGold = New System.Windows.Forms.CheckBox
        Me.chkWeaponsDesertEagle = New System.Windows.Forms.CheckBox
        Me.chkWeaponsUSP = New System.Windows.Forms.CheckBox
        Me.chkWeaponsColt45 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsBeretta = New System.Windows.Forms.CheckBox
        Me.gbWeaponsSniperRifles = New System.Windows.Forms.GroupBox
        Me.chkAttachmentsSniperScope = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsSniperNone = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsGetSniperRifles = New System.Windows.Forms.Button
        Me.chkWeaponsM21 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsRemington700 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsBarrett = New System.Windows.Forms.CheckBox
        Me.chkWeaponsDragunov = New System.Windows.Forms.CheckBox
        Me.chkWeaponsM40A3 = New System.Windows.Forms.CheckBox
        Me.tpPBucon = New System.Windows.Forms.TabPage
        Me.gbPBUCON = New System.Windows.Forms.GroupBox
        Me.gbLcmPlayerCount = New System.Windows.Forms.GroupBox
        Me.lblLcmPlayersInList = New System.Windows.Forms.Label
        Me.SplitContPBUCON = New System.Windows.Forms.SplitContainer
        Me.dgPBUCON = New System.Windows.Forms.DataGridView
        Me.ChartLcmPlayerNumbers = New SoftwareFX.ChartFX.Lite.Chart
        Me.dgvPBuconPlayers = New System.Windows.Forms.DataGridView
        Me.ContextPBuconPlayers = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HighlightChatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.PBScreenShotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PBKickToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStriptxtDuration = New System.Windows.Forms.ToolStripTextBox
        Me.ReasonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStriptxtPBkickReason = New System.Windows.Forms.ToolStripTextBox
        Me.PBKickAltToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.KickToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TempBanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ApproveForRAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdStartPBucon = New System.Windows.Forms.Button
        Me.cmdPBuconScreenShot = New System.Windows.Forms.Button
        Me.cmdPBuconBan = New System.Windows.Forms.Button
        Me.cmdPBuconTempBan = New System.Windows.Forms.Button
        Me.cmdPBuconKick = New System.Windows.Forms.Button
        Me.lblPBuconKicks = New System.Windows.Forms.Label
        Me.lblPBuconWarns = New System.Windows.Forms.Label
        Me.txtPBuconQtyKick = New System.Windows.Forms.TextBox
        Me.txtPBuconQtyWarn = New System.Windows.Forms.TextBox
        Me.gbMyIP = New System.Windows.Forms.GroupBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.txtMyPort = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.txtMyIP = New System.Windows.Forms.TextBox
        Me.cmdGetMyIP = New System.Windows.Forms.Button
        Me.gbQuickMessage = New System.Windows.Forms.GroupBox
        Me.cmdMessagesQuickmessageClear = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessagOdd = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessagWhite = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessagGrey = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageCyan = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessagePink = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageBlue = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageGreen = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageYellow = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageBlack = New System.Windows.Forms.Button
        Me.cmdMessagesQuickMessageRed = New System.Windows.Forms.Button
        Me.txtMessagesQuickMessage = New System.Windows.Forms.TextBox
        Me.cmdMessagesQuickmessageSend = New System.Windows.Forms.Button
        Me.cmdPBuconBannedWords = New System.Windows.Forms.Button
        Me.chkMonitorReadChat = New System.Windows.Forms.CheckBox
        Me.txtPbuconResize = New System.Windows.Forms.TextBox
        Me.tpRemoteAdmin = New System.Windows.Forms.TabPage
        Me.gbRemoteAdmin = New System.Windows.Forms.GroupBox
        Me.gbRemothAdminAprovedPlayers = New System.Windows.Forms.GroupBox
        Me.dgvRemoteAdminApprovedPlayers = New System.Windows.Forms.DataGridView
        Me.cmdRemoteAdminDelete = New System.Windows.Forms.Button
        Me.cmdRemoteAdminApply = New System.Windows.Forms.Button
        Me.gnRemothAdminAllowedCommands = New System.Windows.Forms.GroupBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.txtRemoteAdminCommandList = New System.Windows.Forms.TextBox
        Me.chkRemoteAdminAllowCallMap = New System.Windows.Forms.CheckBox
        Me.chkRemoteAdminAllowNextmap = New System.Windows.Forms.CheckBox
        Me.chkRemoteAdminAllowBan = New System.Windows.Forms.CheckBox
        Me.chkRemoteAdminAllowFastRestart = New System.Windows.Forms.CheckBox
        Me.chkRemoteAdminAllowTempBan = New System.Windows.Forms.CheckBox
        Me.chkRemoteAdminAllowChangeGameType = New System.Windows.Forms.CheckBox
        Me.chkRemoteAdminAllowKick = New System.Windows.Forms.CheckBox
        Me.chkRemoteAdminAllowChangeKillCam = New System.Windows.Forms.CheckBox
        Me.chkRemoteAdminAllow = New System.Windows.Forms.CheckBox
        Me.tpFtp = New System.Windows.Forms.TabPage
        Me.gbFTP = New System.Windows.Forms.GroupBox
        Me.SplitContFTP = New System.Windows.Forms.SplitContainer
        Me.tvFtpDir = New System.Windows.Forms.TreeView
        Me.iLftp = New System.Windows.Forms.ImageList(Me.components)
        Me.gbFtpFileDisplay = New System.Windows.Forms.GroupBox
        Me.chkFtpHideFiles = New System.Windows.Forms.CheckBox
        Me.cmdFtpSaveFile = New System.Windows.Forms.Button
        Me.txtFtpFileEdit = New System.Windows.Forms.TextBox
        Me.pbFtpScreenShot = New System.Windows.Forms.PictureBox
        Me.tpSettings = New System.Windows.Forms.TabPage
        Me.gbSettings = New System.Windows.Forms.GroupBox
        Me.gbAutoRestart = New System.Windows.Forms.GroupBox
        Me.nudAutoRestartSeconds = New System.Windows.Forms.NumericUpDown
        Me.nudAutoRestartMinutes = New System.Windows.Forms.NumericUpDown
        Me.nudAutoRestartHours = New System.Windows.Forms.NumericUpDown
        Me.chkAutoRestart = New System.Windows.Forms.CheckBox
        Me.Label138 = New System.Windows.Forms.Label
        Me.gbRegistration = New System.Windows.Forms.GroupBox
        Me.cmdRegKeyRegister = New System.Windows.Forms.Button
        Me.cmdRegKeyClear = New System.Windows.Forms.Button
        Me.cmdRegKeySet = New System.Windows.Forms.Button
        Me.Label137 = New System.Windows.Forms.Label
        Me.txtSystemKey = New System.Windows.Forms.TextBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.txtSystemID = New System.Windows.Forms.TextBox
        Me.gbUpdates = New System.Windows.Forms.GroupBox
        Me.cmdSettingsUpdatesGet = New System.Windows.Forms.Button
        Me.cmdSettingsUpdateCheck = New System.Windows.Forms.Button
        Me.txtUpdates = New System.Windows.Forms.TextBox
        Me.gbCreatConfigFiles = New System.Windows.Forms.GroupBox
        Me.cmdCreateConfigWeapons = New System.Windows.Forms.Button
        Me.cmdCreateConfigPlayers = New System.Windows.Forms.Button
        Me.cmdCreateConfigServer = New System.Windows.Forms.Button
        Me.gbDatabase = New System.Windows.Forms.GroupBox
        Me.cmdCompactDB = New System.Windows.Forms.Button
        Me.gbAdminName = New System.Windows.Forms.GroupBox
        Me.chkSettingsUseAdminNameAsPrefix = New System.Windows.Forms.CheckBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtSettingsAdminName = New System.Windows.Forms.TextBox
        Me.gbLanguage = New System.Windows.Forms.GroupBox
        Me.cbLanguageSelect = New System.Windows.Forms.ComboBox
        Me.gbImport = New System.Windows.Forms.GroupBox
        Me.cmdSettingsImportMessages = New System.Windows.Forms.Button
        Me.gbUpdateCheck = New System.Windows.Forms.GroupBox
        Me.txtUpdateFrequency = New System.Windows.Forms.TextBox
        Me.tbUpdateFrequency = New System.Windows.Forms.TrackBar
        Me.tpMyCP = New System.Windows.Forms.TabPage
        Me.gbCP = New System.Windows.Forms.GroupBox
        Me.cmdCpCreateConfigs = New System.Windows.Forms.Button
        Me.cmdCPShutDownServer = New System.Windows.Forms.Button
        Me.cmdCPRestartServer = New System.Windows.Forms.Button
        Me.gbCPCommandLineParrameters = New System.Windows.Forms.GroupBox
        Me.lblCPCommandLine = New System.Windows.Forms.Label
        Me.cmdCPUpdateCommandLine = New System.Windows.Forms.Button
        Me.cmdCPSaveSettings = New System.Windows.Forms.Button
        Me.cmbCPsv_punkbuster = New System.Windows.Forms.ComboBox
        Me.cmbCPdedicated = New System.Windows.Forms.ComboBox
        Me.txtCPCommandLine = New System.Windows.Forms.TextBox
        Me.txtCPfs_game = New System.Windows.Forms.TextBox
        Me.chkCPfs_game = New System.Windows.Forms.CheckBox
        Me.cmdCPfs_SavePath = New System.Windows.Forms.Button
        Me.txtCPexec = New System.Windows.Forms.TextBox
        Me.txtCPnet_port = New System.Windows.Forms.TextBox
        Me.txtCPfs_savepath = New System.Windows.Forms.TextBox
        Me.txtCPnet_ip = New System.Windows.Forms.TextBox
        Me.chkCPfs_savepath = New System.Windows.Forms.CheckBox
        Me.chkCPmap_rotate = New System.Windows.Forms.CheckBox
        Me.chkCPDedicated = New System.Windows.Forms.CheckBox
        Me.chkCPexec = New System.Windows.Forms.CheckBox
        Me.chkCPNetIP = New System.Windows.Forms.CheckBox
        Me.chkCPsv_punkbuster = New System.Windows.Forms.CheckBox
        Me.chkCPNetPort = New System.Windows.Forms.CheckBox
        Me.cmdCPStartServer = New System.Windows.Forms.Button
        Me.lblCPmessage = New System.Windows.Forms.Label
        Me.tpSystem = New System.Windows.Forms.TabPage
        Me.gbSystem = New System.Windows.Forms.GroupBox
        Me.chkSystemOutPutFtpToFile = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblSystemUserCode = New System.Windows.Forms.Label
        Me.cmdAdminClearMessages = New System.Windows.Forms.Button
        Me.chkSystemOutPutToFile = New System.Windows.Forms.CheckBox
        Me.lstAdminMessages = New System.Windows.Forms.ListBox
        Me.chkSystemAdminMessagesUse = New System.Windows.Forms.CheckBox
        Me.lstMessageQ = New System.Windows.Forms.ListBox
        Me.txtSystemPassword = New System.Windows.Forms.TextBox
        Me.msRconMAX = New System.Windows.Forms.MenuStrip
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.menuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.menuCOD4 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuRunCOD4 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuRunCOD4Connect = New System.Windows.Forms.ToolStripMenuItem
        Me.menuRunCOD4ConnectPriate = New System.Windows.Forms.ToolStripMenuItem
        Me.menuRunCOD4ConnectPassword = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPBucon = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPbuconAutoCheckIP = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPbuconAutoScrole = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPbuconShowJoinLeave = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPbuconShowQuickMsg = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.menuPbuconHideConsole = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPbuconLicence = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.menuPbuconSaveStats = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPriority = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPriorityHigh = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPriorityNormal = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPriorityLow = New System.Windows.Forms.ToolStripMenuItem
        Me.meneHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.menuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ssRconMAX = New System.Windows.Forms.StatusStrip
        Me.ssProgress = New System.Windows.Forms.ToolStripProgressBar
        Me.ssWebAddress = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssSponsor1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssSponsor2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssSponsor3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssVersion = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssDuration = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.tmrAdvert = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPlayerList = New System.Windows.Forms.Timer(Me.components)
        Me.tmrProcessData = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPlayerAutoUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMaxTime = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAutoMessage = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyMax = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMax = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COD4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COD4RunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COD4ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COD4ConnectPrivateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COD4ConnectPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.fbdMax = New System.Windows.Forms.FolderBrowserDialog
        Me.ofdMax = New System.Windows.Forms.OpenFileDialog
        Me.tmrPBUCON = New System.Windows.Forms.Timer(Me.components)
        Me.tbMAX.SuspendLayout()
        Me.tpConnect.SuspendLayout()
        Me.gbConnect.SuspendLayout()
        Me.gbMyServers.SuspendLayout()
        Me.gbSendCommand.SuspendLayout()
        Me.gbServerConnect.SuspendLayout()
        Me.gbConnectFtp.SuspendLayout()
        CType(Me.pbConnected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpServerGeneral.SuspendLayout()
        Me.gbServerGeneral.SuspendLayout()
        Me.gbServerGeneralInfo.SuspendLayout()
        Me.gbShutDownServer.SuspendLayout()
        Me.gbFriendlyFire.SuspendLayout()
        Me.gbServerGeneralMisc.SuspendLayout()
        Me.gbServerPassword.SuspendLayout()
        Me.gbPrivateClientPassword.SuspendLayout()
        Me.gbServerSpectate.SuspendLayout()
        Me.tpServerOther.SuspendLayout()
        Me.gbServerOther.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbGamePlayOptions.SuspendLayout()
        Me.gbGravityControl.SuspendLayout()
        Me.gbPunkBuster.SuspendLayout()
        Me.tpMaps.SuspendLayout()
        Me.gbMaps.SuspendLayout()
        Me.gbMap.SuspendLayout()
        CType(Me.pbMap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMapPic.SuspendLayout()
        Me.gbMapRotation.SuspendLayout()
        Me.gbMapsBuildRotation.SuspendLayout()
        Me.gbMapsLuckDip.SuspendLayout()
        Me.tpGameMode.SuspendLayout()
        Me.gbGameMode.SuspendLayout()
        Me.gbGameTypeDomination.SuspendLayout()
        Me.gbGameTpye.SuspendLayout()
        Me.gbGameTypeHeadQuarters.SuspendLayout()
        Me.gbGameTypeHeadQuaters.SuspendLayout()
        Me.gbGameTypeSearchAndDestroy.SuspendLayout()
        Me.gbGameTypeWar.SuspendLayout()
        Me.gbGameTypeSabotage.SuspendLayout()
        Me.tpPlayers.SuspendLayout()
        Me.gbPlayers.SuspendLayout()
        Me.gpPlayerMessage.SuspendLayout()
        Me.gbAutoPlayers.SuspendLayout()
        CType(Me.nudPlayerHighPing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudplayerAutoKickHighPingTrys, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPlayerAutoKick999Trys, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAutoUpdatePlayerListFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpMessages.SuspendLayout()
        Me.gbMessagesAuto.SuspendLayout()
        Me.gbMessagesControls.SuspendLayout()
        CType(Me.tbAutoMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpClassPerk.SuspendLayout()
        Me.gbClassesPerks.SuspendLayout()
        Me.gbClassLimits.SuspendLayout()
        Me.gbClassDropWeapons.SuspendLayout()
        Me.gbPerks1.SuspendLayout()
        Me.gbPerks2.SuspendLayout()
        Me.gbPerks3.SuspendLayout()
        Me.tpLoadout.SuspendLayout()
        Me.gbLoadouts.SuspendLayout()
        Me.gbloadoutAssaultClass.SuspendLayout()
        Me.gbLoadoutSniper.SuspendLayout()
        Me.gbLoadoutSpecOps.SuspendLayout()
        Me.gbLoadoutHeavyGunner.SuspendLayout()
        Me.gbLoadoutDemolitions.SuspendLayout()
        Me.tpWeapons.SuspendLayout()
        Me.gbWeapons.SuspendLayout()
        Me.gbWeaponsAssaultRifles.SuspendLayout()
        Me.gbWeaponsSMG.SuspendLayout()
        Me.gbWeaponsShotguns.SuspendLayout()
        Me.gbWeaponsGrenades.SuspendLayout()
        Me.gbWeaponsLMG.SuspendLayout()
        Me.gbWeaponsPistols.SuspendLayout()
        Me.gbWeaponsSniperRifles.SuspendLayout()
        Me.tpPBucon.SuspendLayout()
        Me.gbPBUCON.SuspendLayout()
        Me.gbLcmPlayerCount.SuspendLayout()
        Me.SplitContPBUCON.Panel1.SuspendLayout()
        Me.SplitContPBUCON.Panel2.SuspendLayout()
        Me.SplitContPBUCON.SuspendLayout()
        CType(Me.dgPBUCON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPBuconPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextPBuconPlayers.SuspendLayout()
        Me.gbMyIP.SuspendLayout()
        Me.gbQuickMessage.SuspendLayout()
        Me.tpRemoteAdmin.SuspendLayout()
        Me.gbRemoteAdmin.SuspendLayout()
        Me.gbRemothAdminAprovedPlayers.SuspendLayout()
        CType(Me.dgvRemoteAdminApprovedPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gnRemothAdminAllowedCommands.SuspendLayout()
        Me.tpFtp.SuspendLayout()
        Me.gbFTP.SuspendLayout()
        Me.SplitContFTP.Panel1.SuspendLayout()
        Me.SplitContFTP.Panel2.SuspendLayout()
        Me.SplitContFTP.SuspendLayout()
        Me.gbFtpFileDisplay.SuspendLayout()
        CType(Me.pbFtpScreenShot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSettings.SuspendLayout()
        Me.gbSettings.SuspendLayout()
        Me.gbAutoRestart.SuspendLayout()
        CType(Me.nudAutoRestartSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAutoRestartMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAutoRestartHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRegistration.SuspendLayout()
        Me.gbUpdates.SuspendLayout()
        Me.gbCreatConfigFiles.SuspendLayout()
        Me.gbDatabase.SuspendLayout()
        Me.gbAdminName.SuspendLayout()
        Me.gbLanguage.SuspendLayout()
        Me.gbImport.SuspendLayout()
        Me.gbUpdateCheck.SuspendLayout()
        CType(Me.tbUpdateFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpMyCP.SuspendLayout()
        Me.gbCP.SuspendLayout()
        Me.gbCPCommandLineParrameters.SuspendLayout()
        Me.tpSystem.SuspendLayout()
        Me.gbSystem.SuspendLayout()
        Me.msRconMAX.SuspendLayout()
        Me.ssRconMAX.SuspendLayout()
        Me.ContextMax.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMAX
        '
        Me.tbMAX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbMAX.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tbMAX.Controls.Add(Me.tpConnect)
        Me.tbMAX.Controls.Add(Me.tpServerGeneral)
        Me.tbMAX.Controls.Add(Me.tpServerOther)
        Me.tbMAX.Controls.Add(Me.tpMaps)
        Me.tbMAX.Controls.Add(Me.tpGameMode)
        Me.tbMAX.Controls.Add(Me.tpPlayers)
        Me.tbMAX.Controls.Add(Me.tpMessages)
        Me.tbMAX.Controls.Add(Me.tpClassPerk)
        Me.tbMAX.Controls.Add(Me.tpLoadout)
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
        Call Me.InitializeComponentPart6()
        Call Me.InitializeComponentPart7()
        Call Me.InitializeComponentPart8()
        Call Me.InitializeComponentPart9()

    End Sub

End Class
