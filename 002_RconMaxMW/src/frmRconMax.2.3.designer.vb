Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tcMax = New System.Windows.Forms.TabControl()
        Me.tpConnect = New System.Windows.Forms.TabPage()
        Me.gbSendCommand = New System.Windows.Forms.GroupBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtManualMessageResponse = New System.Windows.Forms.TextBox()
        Me.cmdSendCommand = New System.Windows.Forms.Button()
        Me.txtSendCommand = New System.Windows.Forms.TextBox()
        Me.gbServerConnect = New System.Windows.Forms.GroupBox()
        Me.txtConnectServerName = New System.Windows.Forms.TextBox()
        Me.cmdServerSave = New System.Windows.Forms.Button()
        Me.txtConnectServerPort = New System.Windows.Forms.TextBox()
        Me.txtConnectServerIP = New System.Windows.Forms.TextBox()
        Me.txtConnectRconPassword = New System.Windows.Forms.TextBox()
        Me.cmdConnect = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdDeleteServer = New System.Windows.Forms.Button()
        Me.cmdAddServer = New System.Windows.Forms.Button()
        Me.lstConnectServers = New System.Windows.Forms.ListBox()
        Me.tpServerGeneral = New System.Windows.Forms.TabPage()
        Me.gbServerPassword = New System.Windows.Forms.GroupBox()
        Me.cmdServerPasswordClear = New System.Windows.Forms.Button()
        Me.cmdServerPasswordSet = New System.Windows.Forms.Button()
        Me.txtServerPassword = New System.Windows.Forms.TextBox()
        Me.gbServerMiscellaneous = New System.Windows.Forms.GroupBox()
        Me.chkServerPure = New System.Windows.Forms.CheckBox()
        Me.chkServerPunkBuster = New System.Windows.Forms.CheckBox()
        Me.chkServerAntilag = New System.Windows.Forms.CheckBox()
        Me.chkServerAllowAnonymous = New System.Windows.Forms.CheckBox()
        Me.chkServerDissableClientConsole = New System.Windows.Forms.CheckBox()
        Me.chkServerFloodProtect = New System.Windows.Forms.CheckBox()
        Me.chkServerCompassShowenEmies = New System.Windows.Forms.CheckBox()
        Me.gbPrivateClientPassword = New System.Windows.Forms.GroupBox()
        Me.txtServerPrivateClientPassword = New System.Windows.Forms.TextBox()
        Me.cmdServerPrivateClientPasswordClear = New System.Windows.Forms.Button()
        Me.cmdServerPrivateClientPasswordSet = New System.Windows.Forms.Button()
        Me.gbShutDownServer = New System.Windows.Forms.GroupBox()
        Me.cmdServerShutDown = New System.Windows.Forms.Button()
        Me.cmdServerGeneralSend = New System.Windows.Forms.Button()
        Me.cmdServerGeneralGet = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtServerReconnectLimit = New System.Windows.Forms.TextBox()
        Me.txtServerTempBanDuration = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtServerPublicClients = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtServerMaps = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtServerPrivateClients = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtServerMinPing = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtServerMaxRate = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtServerMaxPing = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtServerMaxClients = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtServerShortVersion = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtServerProtocol = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtServerMapName = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtServerGameName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtServerGameType = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtServerWebsite = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtServerLocation = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtServerEmail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtServerAdmin = New System.Windows.Forms.TextBox()
        Me.txtServerHostName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tpServerOther = New System.Windows.Forms.TabPage()
        Me.gbPunkBuster = New System.Windows.Forms.GroupBox()
        Me.cmdPBrestart = New System.Windows.Forms.Button()
        Me.gbGamePlayOptions = New System.Windows.Forms.GroupBox()
        Me.chkServerHardcore = New System.Windows.Forms.CheckBox()
        Me.chkServerOldSchool = New System.Windows.Forms.CheckBox()
        Me.chkServerHardPoints = New System.Windows.Forms.CheckBox()
        Me.chkServerAllowHelicopter = New System.Windows.Forms.CheckBox()
        Me.chkServerPerks = New System.Windows.Forms.CheckBox()
        Me.chkServerHeadShotsOnly = New System.Windows.Forms.CheckBox()
        Me.chkServerAllowArtillery = New System.Windows.Forms.CheckBox()
        Me.chkServerForceUav = New System.Windows.Forms.CheckBox()
        Me.chkServerAllowUav = New System.Windows.Forms.CheckBox()
        Me.gbServerSpectate = New System.Windows.Forms.GroupBox()
        Me.rbServerSpectateFree = New System.Windows.Forms.RadioButton()
        Me.rbServerSpectateTeam = New System.Windows.Forms.RadioButton()
        Me.rbServerSpectateOff = New System.Windows.Forms.RadioButton()
        Me.gbFriendlyFire = New System.Windows.Forms.GroupBox()
        Me.rbServerFriendlyFireShared = New System.Windows.Forms.RadioButton()
        Me.rbServerFriendlyFireReflective = New System.Windows.Forms.RadioButton()
        Me.rbServerFriendlyNormal = New System.Windows.Forms.RadioButton()
        Me.rbServerFriendlyFireOff = New System.Windows.Forms.RadioButton()
        Me.cmdServerOtherSend = New System.Windows.Forms.Button()
        Me.cmdServerOtherGet = New System.Windows.Forms.Button()
        Me.gbServerMisc = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtServerConnectionTimeOut = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtServerTimeOut = New System.Windows.Forms.TextBox()
        Me.chkServerTeamBalance = New System.Windows.Forms.CheckBox()
        Me.cbServerVoiceQuallity = New System.Windows.Forms.ComboBox()
        Me.chkServerVoice = New System.Windows.Forms.CheckBox()
        Me.chkServerKillCam = New System.Windows.Forms.CheckBox()
        Me.chkServerVotingAllow = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tpMaps = New System.Windows.Forms.TabPage()
        Me.gbMapRotation = New System.Windows.Forms.GroupBox()
        Me.gbMapsLuckDip = New System.Windows.Forms.GroupBox()
        Me.cmdMapsLuckDip = New System.Windows.Forms.Button()
        Me.rbMapsLuckyDip30 = New System.Windows.Forms.RadioButton()
        Me.rbMapsLuckyDip20 = New System.Windows.Forms.RadioButton()
        Me.rbMapsLuckyDip10 = New System.Windows.Forms.RadioButton()
        Me.chkMapsLuckDipWar = New System.Windows.Forms.CheckBox()
        Me.chkMapsLuckyDipFreeForAll = New System.Windows.Forms.CheckBox()
        Me.chkMapsLuckyDipSearchAndDestroy = New System.Windows.Forms.CheckBox()
        Me.chkMapsLuckyDipHeadQuaters = New System.Windows.Forms.CheckBox()
        Me.chkMapsLuckyDipDomination = New System.Windows.Forms.CheckBox()
        Me.chkMapsLuckyDipSabotage = New System.Windows.Forms.CheckBox()
        Me.cmdMapRotationAddAll = New System.Windows.Forms.Button()
        Me.rbMapRotationSd = New System.Windows.Forms.RadioButton()
        Me.rbMapRotationDm = New System.Windows.Forms.RadioButton()
        Me.rbMapRotationWar = New System.Windows.Forms.RadioButton()
        Me.rbMapRotationSab = New System.Windows.Forms.RadioButton()
        Me.rbMapRotationDom = New System.Windows.Forms.RadioButton()
        Me.rbMapRotationKoth = New System.Windows.Forms.RadioButton()
        Me.cmdMapRotationAddMap = New System.Windows.Forms.Button()
        Me.cmdMapRotationSend = New System.Windows.Forms.Button()
        Me.cmdMapRotationClear = New System.Windows.Forms.Button()
        Me.cmdMapRotationget = New System.Windows.Forms.Button()
        Me.txtMapRotation = New System.Windows.Forms.TextBox()
        Me.gbMap = New System.Windows.Forms.GroupBox()
        Me.cmdMapLoadMap = New System.Windows.Forms.Button()
        Me.cmdMapListLoadServer = New System.Windows.Forms.Button()
        Me.cmdMapListLoadLocal = New System.Windows.Forms.Button()
        Me.lstMaps = New System.Windows.Forms.ListBox()
        Me.cmdMapNextMap = New System.Windows.Forms.Button()
        Me.cmdMapRestart = New System.Windows.Forms.Button()
        Me.cmdMapFastRestart = New System.Windows.Forms.Button()
        Me.tpGameMode = New System.Windows.Forms.TabPage()
        Me.gbGameTypeHeadQuarters = New System.Windows.Forms.GroupBox()
        Me.cmdGameModeGetKoth = New System.Windows.Forms.Button()
        Me.cbGameTypeKothKothMode = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtGameModeKothSpawnTime = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtGameModeKothAutoDestroyTime = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtGameModeKothTimeLimit = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtGameModeKothScoreLimit = New System.Windows.Forms.TextBox()
        Me.gbGameTypeDomFfaWar = New System.Windows.Forms.GroupBox()
        Me.cmdGameModeGetDomFfaWar = New System.Windows.Forms.Button()
        Me.gbGameTypeDomination = New System.Windows.Forms.GroupBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtGameModeDomSpawnDelay = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtGameModeDomTimeLimit = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtGameModeDomScoreLimit = New System.Windows.Forms.TextBox()
        Me.gbGameTypeHeadQuaters = New System.Windows.Forms.GroupBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtGameModeDmSpawnDelay = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtGameModeDmTimeLimit = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtGameModeDmScoreLimit = New System.Windows.Forms.TextBox()
        Me.gbGameTypeWar = New System.Windows.Forms.GroupBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtGameModeWarSpawnDelay = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtGameModeWarTimeLimit = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtGameModeWarScoreLimit = New System.Windows.Forms.TextBox()
        Me.cmdGameTypeSend = New System.Windows.Forms.Button()
        Me.cmdGameTypeGetAll = New System.Windows.Forms.Button()
        Me.gbGameTypeSearchAndDestroy = New System.Windows.Forms.GroupBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtGameModeSdNumberLives = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtGameModeSdSpawnDelay = New System.Windows.Forms.TextBox()
        Me.cmdGameModeGetSd = New System.Windows.Forms.Button()
        Me.chkGameModeSdMultiBomb = New System.Windows.Forms.CheckBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtGameModeSdDefuseTime = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtGameModeSdPlantTime = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtGameModeSdBombTimer = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtGameModeSdRoundSwitch = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtGameModeSdTimeLimit = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtGameModeSdScoreLimit = New System.Windows.Forms.TextBox()
        Me.gbGameTypeSabotage = New System.Windows.Forms.GroupBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtGameModeSabSpawnDelay = New System.Windows.Forms.TextBox()
        Me.cmdGameModeGetSab = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtGameModeSabHotPotato = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtGameModeSabDefuseTime = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtGameModeSabPlantTime = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtGameModeSabBombTimer = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtGameModeSabRoundSwitch = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtGameModeSabTimeLimit = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtGameModeSabScoreLimit = New System.Windows.Forms.TextBox()
        Me.gbGameTpye = New System.Windows.Forms.GroupBox()
        Me.cmdGameModeGetGameType = New System.Windows.Forms.Button()
        Me.rbGameModeSearchAndDestroy = New System.Windows.Forms.RadioButton()
        Me.rbGameModeFreeForAll = New System.Windows.Forms.RadioButton()
        Me.rbGameModeWar = New System.Windows.Forms.RadioButton()
        Me.rbGameModeSabotage = New System.Windows.Forms.RadioButton()
        Me.rbGameModeDomination = New System.Windows.Forms.RadioButton()
        Me.rbGameModeHeadQuarters = New System.Windows.Forms.RadioButton()
        Me.tpWeapons = New System.Windows.Forms.TabPage()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.gbWeaponsAssaultRifles = New System.Windows.Forms.GroupBox()
        Me.cmdWeaponsGetAssultRifles = New System.Windows.Forms.Button()
        Me.chkWeaponsMP44 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsM14 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsG36C = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsG3 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsM4 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsAK47 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsM16 = New System.Windows.Forms.CheckBox()
        Me.gbWeaponsGrenades = New System.Windows.Forms.GroupBox()
        Me.cmdWeaponsGetGrenades = New System.Windows.Forms.Button()
        Me.chkWeaponsSmoke = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsFlash = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsConcussion = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsFrag = New System.Windows.Forms.CheckBox()
        Me.gbWeaponsPistols = New System.Windows.Forms.GroupBox()
        Me.cmdWeaponsGetPistols = New System.Windows.Forms.Button()
        Me.chkWeaponsDesertEagleGold = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsDesertEagle = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsUSP = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsColt45 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsBeretta = New System.Windows.Forms.CheckBox()
        Me.gbWeaponsSniperRifles = New System.Windows.Forms.GroupBox()
        Me.cmdWeaponsGetSniperRifles = New System.Windows.Forms.Button()
        Me.chkWeaponsM21 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsRemington700 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsBarrett = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsM40A3 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsDragunov = New System.Windows.Forms.CheckBox()
        Me.gbWeaponsLMG = New System.Windows.Forms.GroupBox()
        Me.cmdWeaponsGetLMG = New System.Windows.Forms.Button()
        Me.chkWeaponsM60E4 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsRPD = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsSAW = New System.Windows.Forms.CheckBox()
        Me.gbWeaponsShotguns = New System.Windows.Forms.GroupBox()
        Me.cmdWeaponsGetShotguns = New System.Windows.Forms.Button()
        Me.chkWeaponsWinchester1200 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsM1014 = New System.Windows.Forms.CheckBox()
        Me.cmdWeaponsSend = New System.Windows.Forms.Button()
        Me.cmdWeaponsGetAll = New System.Windows.Forms.Button()
        Me.gbWeaponsSMG = New System.Windows.Forms.GroupBox()
        Me.cmdWeaponsGetSMG = New System.Windows.Forms.Button()
        Me.chkWeaponsP90 = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsAK47U = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsUZI = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsSKORPION = New System.Windows.Forms.CheckBox()
        Me.chkWeaponsMP5 = New System.Windows.Forms.CheckBox()
        Me.tpPlayers = New System.Windows.Forms.TabPage()
        Me.gbPlayers = New System.Windows.Forms.GroupBox()
        Me.cmdPlayerUnBanPlayer = New System.Windows.Forms.Button()
        Me.cmdPlayerSave = New System.Windows.Forms.Button()
        Me.chkPlayerFullDataRow = New System.Windows.Forms.CheckBox()
        Me.chkPlayersGUID = New System.Windows.Forms.CheckBox()
        Me.chkPlayerNameNoColour = New System.Windows.Forms.CheckBox()
        Me.cmdPlayerKickAll = New System.Windows.Forms.Button()
        Me.cmdPlayerBan = New System.Windows.Forms.Button()
        Me.cmdPlayerTempBan = New System.Windows.Forms.Button()
        Me.cmdPlayerKick = New System.Windows.Forms.Button()
        Me.cmdPlayerGetList = New System.Windows.Forms.Button()
        Me.gpPlayerMessage = New System.Windows.Forms.GroupBox()
        Me.cmdPlayerMsg8 = New System.Windows.Forms.Button()
        Me.cmdPlayerMsg7 = New System.Windows.Forms.Button()
        Me.cmdPlayerMsg6 = New System.Windows.Forms.Button()
        Me.cmdPlayerMsg5 = New System.Windows.Forms.Button()
        Me.cmdPlayerMsg4 = New System.Windows.Forms.Button()
        Me.cmdPlayerMsg3 = New System.Windows.Forms.Button()
        Me.cmdPlayerMsg2 = New System.Windows.Forms.Button()
        Me.cmdPlayerMsg1 = New System.Windows.Forms.Button()
        Me.cmdSetPlayerMessages = New System.Windows.Forms.Button()
        Me.cmdPlayerSendMessage = New System.Windows.Forms.Button()
        Me.txtPlayerMessageText = New System.Windows.Forms.TextBox()
        Me.gbAutoPlayers = New System.Windows.Forms.GroupBox()
        Me.nudPlayerHighPing = New System.Windows.Forms.NumericUpDown()
        Me.nudplayerAutoKickHighPingTrys = New System.Windows.Forms.NumericUpDown()
        Me.chkPlayerAutoKickHighPing = New System.Windows.Forms.CheckBox()
        Me.nudPlayerAutoKick999Trys = New System.Windows.Forms.NumericUpDown()
        Me.chkPlayerAutoKick999 = New System.Windows.Forms.CheckBox()
        Me.chkAutoUpdatePlayerList = New System.Windows.Forms.CheckBox()
        Me.nudAutoUpdatePlayerListFreq = New System.Windows.Forms.NumericUpDown()
        Me.dgPlayers = New System.Windows.Forms.DataGridView()
        Me.tpMessages = New System.Windows.Forms.TabPage()
        Me.gbMessagesAuto = New System.Windows.Forms.GroupBox()
        Me.chkMessagesAutoSend = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtMessageAutoFrequency = New System.Windows.Forms.TextBox()
        Me.tbAutoMessage = New System.Windows.Forms.TrackBar()
        Me.lstMessagesMessage = New System.Windows.Forms.ListBox()
        Me.lstMessagesGroups = New System.Windows.Forms.ListBox()
        Me.cmdMessageGroupDelete = New System.Windows.Forms.Button()
        Me.cmdMessageDelete = New System.Windows.Forms.Button()
        Me.cmdMessageSave = New System.Windows.Forms.Button()
        Me.cmdMessageMoveDown = New System.Windows.Forms.Button()
        Me.cmdMessageMoveUP = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmdMessagesAutoMessageOdd = New System.Windows.Forms.Button()
        Me.cmdMessagesAutoMessageWhite = New System.Windows.Forms.Button()
        Me.cmdMessagesAutoMessageGrey = New System.Windows.Forms.Button()
        Me.cmdMessagesAutoMessageCyan = New System.Windows.Forms.Button()
        Me.cmdMessagesAutoMessagePink = New System.Windows.Forms.Button()
        Me.cmdMessagesAutoMessageBlue = New System.Windows.Forms.Button()
        Me.cmdMessagesAutoMessageGreen = New System.Windows.Forms.Button()
        Me.cmdMessagesAutoMessageYellow = New System.Windows.Forms.Button()
        Me.cmdMessagesAutoMessageBlack = New System.Windows.Forms.Button()
        Me.cmdMessagesAutoMessageRed = New System.Windows.Forms.Button()
        Me.cmdMessageNewEdit = New System.Windows.Forms.Button()
        Me.cmdMessageGroupAdd = New System.Windows.Forms.Button()
        Me.txtMessagesGroupNew = New System.Windows.Forms.TextBox()
        Me.txtMessagesNewEdit = New System.Windows.Forms.TextBox()
        Me.gbQuickMessage = New System.Windows.Forms.GroupBox()
        Me.cmdMessagesQuickmessageClear = New System.Windows.Forms.Button()
        Me.cmdMessagesQuickMessagOdd = New System.Windows.Forms.Button()
        Me.cmdMessagesQuickMessagWhite = New System.Windows.Forms.Button()
        Me.cmdMessagesQuickMessagGrey = New System.Windows.Forms.Button()
        Me.cmdMessagesQuickMessageCyan = New System.Windows.Forms.Button()
        Me.cmdMessagesQuickMessagePink = New System.Windows.Forms.Button()
        Me.cmdMessagesQuickMessageBlue = New System.Windows.Forms.Button()
        Me.cmdMessagesQuickMessageGreen = New System.Windows.Forms.Button()
        Me.cmdMessagesQuickMessageYellow = New System.Windows.Forms.Button()
        Me.cmdMessagesQuickMessageBlack = New System.Windows.Forms.Button()
        Me.cmdMessagesQuickMessageRed = New System.Windows.Forms.Button()
        Me.txtMessagesQuickMessage = New System.Windows.Forms.TextBox()
        Me.cmdMessagesQuickmessageSend = New System.Windows.Forms.Button()
        Me.tpSettings = New System.Windows.Forms.TabPage()
        Me.gbDatabase = New System.Windows.Forms.GroupBox()
        Me.cmdCompactDB = New System.Windows.Forms.Button()
        Me.gbUpdates = New System.Windows.Forms.GroupBox()
        Me.cmdSettingsUpdatesGet = New System.Windows.Forms.Button()
        Me.cmdSettingsUpdateCheck = New System.Windows.Forms.Button()
        Me.txtUpdates = New System.Windows.Forms.TextBox()
        Me.tpSystem = New System.Windows.Forms.TabPage()
        Me.chkSystemOutPutToFile = New System.Windows.Forms.CheckBox()
        Me.chkSystemAdminMessagesUse = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtSystemPassword = New System.Windows.Forms.TextBox()
        Me.lstMessageQ = New System.Windows.Forms.ListBox()
        Me.lstAdminMessages = New System.Windows.Forms.ListBox()
        Me.cmdAdminClearMessages = New System.Windows.Forms.Button()
        Me.msRconMAX = New System.Windows.Forms.MenuStrip()
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuCOD4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuRunCOD4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuRunCOD4Connect = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuRunCOD4ConnectPriate = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuRunCOD4ConnectPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ssRconMAX = New System.Windows.Forms.StatusStrip()
        Me.ssProgress = New System.Windows.Forms.ToolStripProgressBar()
        Me.ssWebAddress = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssSponsor1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssSponsor2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssSponsor3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmrAdvert = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPlayerList = New System.Windows.Forms.Timer(Me.components)
        Me.tmrProcessData = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPlayerAutoUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMaxTime = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAutoMessage = New System.Windows.Forms.Timer(Me.components)
        Me.tcMax.SuspendLayout()
        Me.tpConnect.SuspendLayout()
        Me.gbSendCommand.SuspendLayout()
        Me.gbServerConnect.SuspendLayout()
        Me.tpServerGeneral.SuspendLayout()
        Me.gbServerPassword.SuspendLayout()
        Me.gbServerMiscellaneous.SuspendLayout()
        Me.gbPrivateClientPassword.SuspendLayout()
        Me.gbShutDownServer.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tpServerOther.SuspendLayout()
        Me.gbPunkBuster.SuspendLayout()
        Me.gbGamePlayOptions.SuspendLayout()
        Me.gbServerSpectate.SuspendLayout()
        Me.gbFriendlyFire.SuspendLayout()
        Me.gbServerMisc.SuspendLayout()
        Me.tpMaps.SuspendLayout()
        Me.gbMapRotation.SuspendLayout()
        Me.gbMapsLuckDip.SuspendLayout()
        Me.gbMap.SuspendLayout()
        Me.tpGameMode.SuspendLayout()
        Me.gbGameTypeHeadQuarters.SuspendLayout()
        Me.gbGameTypeDomFfaWar.SuspendLayout()
        Me.gbGameTypeDomination.SuspendLayout()
        Me.gbGameTypeHeadQuaters.SuspendLayout()
        Me.gbGameTypeWar.SuspendLayout()
        Me.gbGameTypeSearchAndDestroy.SuspendLayout()
        Me.gbGameTypeSabotage.SuspendLayout()
        Me.gbGameTpye.SuspendLayout()
        Me.tpWeapons.SuspendLayout()
        Me.gbWeaponsAssaultRifles.SuspendLayout()
        Me.gbWeaponsGrenades.SuspendLayout()
        Me.gbWeaponsPistols.SuspendLayout()
        Me.gbWeaponsSniperRifles.SuspendLayout()
        Me.gbWeaponsLMG.SuspendLayout()
        Me.gbWeaponsShotguns.SuspendLayout()
        Me.gbWeaponsSMG.SuspendLayout()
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
        CType(Me.tbAutoMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbQuickMessage.SuspendLayout()
        Me.tpSettings.SuspendLayout()
        Me.gbDatabase.SuspendLayout()
        Me.gbUpdates.SuspendLayout()
        Me.tpSystem.SuspendLayout()
        Me.msRconMAX.SuspendLayout()
        Me.ssRconMAX.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcMax
        '
        Me.tcMax.Controls.Add(Me.tpConnect)
        Me.tcMax.Controls.Add(Me.tpServerGeneral)
        Me.tcMax.Controls.Add(Me.tpServerOther)
        Me.tcMax.Controls.Add(Me.tpMaps)
        Me.tcMax.Controls.Add(Me.tpGameMode)
        Me.tcMax.Controls.Add(Me.tpWeapons)
        Me.tcMax.Controls.Add(Me.tpPlayers)
        Me.tcMax.Controls.Add(Me.tpMessages)
        Me.tcMax.Controls.Add(Me.tpSettings)
        Me.tcMax.Controls.Add(Me.tpSystem)
        Me.tcMax.Location = New System.Drawing.Point(12, 40)
        Me.tcMax.Name = "tcMax"
        Me.tcMax.SelectedIndex = 0
        Me.tcMax.Size = New System.Drawing.Size(692, 478)
        Me.tcMax.TabIndex = 0
        '
        'tpConnect
        '
        Me.tpConnect.Controls.Add(Me.gbSendCommand)
        Me.tpConnect.Controls.Add(Me.gbServerConnect)
        Me.tpConnect.Controls.Add(Me.cmdDeleteServer)
        Me.tpConnect.Controls.Add(Me.cmdAddServer)
        Me.tpConnect.Controls.Add(Me.lstConnectServers)
        Me.tpConnect.Location = New System.Drawing.Point(4, 22)
        Me.tpConnect.Name = "tpConnect"
        Me.tpConnect.Padding = New System.Windows.Forms.Padding(3)
        Me.tpConnect.Size = New System.Drawing.Size(684, 452)
        Me.tpConnect.TabIndex = 0
        Me.tpConnect.Text = "Connect"
        Me.tpConnect.UseVisualStyleBackColor = True
        '
        'gbSendCommand
        '
        Me.gbSendCommand.Controls.Add(Me.Label56)
        Me.gbSendCommand.Controls.Add(Me.txtManualMessageResponse)
        Me.gbSendCommand.Controls.Add(Me.cmdSendCommand)
        Me.gbSendCommand.Controls.Add(Me.txtSendCommand)
        Me.gbSendCommand.Location = New System.Drawing.Point(6, 146)
        Me.gbSendCommand.Name = "gbSendCommand"
        Me.gbSendCommand.Size = New System.Drawing.Size(672, 300)
        Me.gbSendCommand.TabIndex = 74
        Me.gbSendCommand.TabStop = False
        Me.gbSendCommand.Text = "Send Command"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 42)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(92, 13)
        Me.Label56.TabIndex = 36
        Me.Label56.Text = "Server Response:"
        '
        'txtManualMessageResponse
        '
        Me.txtManualMessageResponse.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManualMessageResponse.Location = New System.Drawing.Point(10, 58)
        Me.txtManualMessageResponse.Multiline = True
        Me.txtManualMessageResponse.Name = "txtManualMessageResponse"
        Me.txtManualMessageResponse.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtManualMessageResponse.Size = New System.Drawing.Size(656, 236)
        Me.txtManualMessageResponse.TabIndex = 5
        Me.txtManualMessageResponse.WordWrap = False
        '
        'cmdSendCommand
        '
        Me.cmdSendCommand.Location = New System.Drawing.Point(591, 19)
        Me.cmdSendCommand.Name = "cmdSendCommand"
        Me.cmdSendCommand.Size = New System.Drawing.Size(75, 23)
        Me.cmdSendCommand.TabIndex = 4
        Me.cmdSendCommand.Text = "Send"
        Me.cmdSendCommand.UseVisualStyleBackColor = True
        '
        'txtSendCommand
        '
        Me.txtSendCommand.Location = New System.Drawing.Point(10, 19)
        Me.txtSendCommand.Name = "txtSendCommand"
        Me.txtSendCommand.Size = New System.Drawing.Size(575, 20)
        Me.txtSendCommand.TabIndex = 3
        Me.txtSendCommand.Text = "status"
        '
        'gbServerConnect
        '
        Me.gbServerConnect.Controls.Add(Me.txtConnectServerName)
        Me.gbServerConnect.Controls.Add(Me.cmdServerSave)
        Me.gbServerConnect.Controls.Add(Me.txtConnectServerPort)
        Me.gbServerConnect.Controls.Add(Me.txtConnectServerIP)
        Me.gbServerConnect.Controls.Add(Me.txtConnectRconPassword)
        Me.gbServerConnect.Controls.Add(Me.cmdConnect)
        Me.gbServerConnect.Controls.Add(Me.Label4)
        Me.gbServerConnect.Controls.Add(Me.Label7)
        Me.gbServerConnect.Controls.Add(Me.Label5)
        Me.gbServerConnect.Controls.Add(Me.Label6)
        Me.gbServerConnect.Location = New System.Drawing.Point(354, 3)
        Me.gbServerConnect.Name = "gbServerConnect"
        Me.gbServerConnect.Size = New System.Drawing.Size(324, 137)
        Me.gbServerConnect.TabIndex = 40
        Me.gbServerConnect.TabStop = False
        '
        'txtConnectServerName
        '
        Me.txtConnectServerName.Enabled = False
        Me.txtConnectServerName.Location = New System.Drawing.Point(106, 19)
        Me.txtConnectServerName.Name = "txtConnectServerName"
        Me.txtConnectServerName.Size = New System.Drawing.Size(161, 20)
        Me.txtConnectServerName.TabIndex = 31
        Me.txtConnectServerName.Text = "Sample Server COD4"
        '
        'cmdServerSave
        '
        Me.cmdServerSave.Location = New System.Drawing.Point(18, 97)
        Me.cmdServerSave.Name = "cmdServerSave"
        Me.cmdServerSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdServerSave.TabIndex = 39
        Me.cmdServerSave.Text = "Save"
        Me.cmdServerSave.UseVisualStyleBackColor = True
        '
        'txtConnectServerPort
        '
        Me.txtConnectServerPort.Location = New System.Drawing.Point(253, 45)
        Me.txtConnectServerPort.Name = "txtConnectServerPort"
        Me.txtConnectServerPort.Size = New System.Drawing.Size(55, 20)
        Me.txtConnectServerPort.TabIndex = 29
        Me.txtConnectServerPort.Text = "28932"
        '
        'txtConnectServerIP
        '
        Me.txtConnectServerIP.Location = New System.Drawing.Point(106, 45)
        Me.txtConnectServerIP.Name = "txtConnectServerIP"
        Me.txtConnectServerIP.Size = New System.Drawing.Size(100, 20)
        Me.txtConnectServerIP.TabIndex = 28
        Me.txtConnectServerIP.Text = "203.0.113.10"
        '
        'txtConnectRconPassword
        '
        Me.txtConnectRconPassword.Location = New System.Drawing.Point(106, 71)
        Me.txtConnectRconPassword.Name = "txtConnectRconPassword"
        Me.txtConnectRconPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConnectRconPassword.Size = New System.Drawing.Size(161, 20)
        Me.txtConnectRconPassword.TabIndex = 30
        Me.txtConnectRconPassword.Text = "RCON_PASSWORD"
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(233, 97)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(75, 23)
        Me.cmdConnect.TabIndex = 36
        Me.cmdConnect.Text = "Connect"
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(62, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Name:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 13)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Rcon Password:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(80, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "IP:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(222, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Port:"
        '
        'cmdDeleteServer
        '
        Me.cmdDeleteServer.Location = New System.Drawing.Point(273, 41)
        Me.cmdDeleteServer.Name = "cmdDeleteServer"
        Me.cmdDeleteServer.Size = New System.Drawing.Size(75, 23)
        Me.cmdDeleteServer.TabIndex = 38
        Me.cmdDeleteServer.Text = "Delete"
        Me.cmdDeleteServer.UseVisualStyleBackColor = True
        '
        'cmdAddServer
        '
        Me.cmdAddServer.Location = New System.Drawing.Point(273, 12)
        Me.cmdAddServer.Name = "cmdAddServer"
        Me.cmdAddServer.Size = New System.Drawing.Size(75, 23)
        Me.cmdAddServer.TabIndex = 37
        Me.cmdAddServer.Text = "Add"
        Me.cmdAddServer.UseVisualStyleBackColor = True
        '
        'lstConnectServers
        '
        Me.lstConnectServers.FormattingEnabled = True
        Me.lstConnectServers.Location = New System.Drawing.Point(6, 6)
        Me.lstConnectServers.Name = "lstConnectServers"
        Me.lstConnectServers.Size = New System.Drawing.Size(261, 134)
        Me.lstConnectServers.TabIndex = 27
        '
        'tpServerGeneral
        '
        Me.tpServerGeneral.Controls.Add(Me.gbServerPassword)
        Me.tpServerGeneral.Controls.Add(Me.gbServerMiscellaneous)
        Me.tpServerGeneral.Controls.Add(Me.gbPrivateClientPassword)
        Me.tpServerGeneral.Controls.Add(Me.gbShutDownServer)
        Me.tpServerGeneral.Controls.Add(Me.cmdServerGeneralSend)
        Me.tpServerGeneral.Controls.Add(Me.cmdServerGeneralGet)
        Me.tpServerGeneral.Controls.Add(Me.GroupBox3)
        Me.tpServerGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpServerGeneral.Name = "tpServerGeneral"
        Me.tpServerGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpServerGeneral.Size = New System.Drawing.Size(684, 452)
        Me.tpServerGeneral.TabIndex = 1
        Me.tpServerGeneral.Text = "Server General"
        Me.tpServerGeneral.UseVisualStyleBackColor = True
        '
        'gbServerPassword
        '
        Me.gbServerPassword.Controls.Add(Me.cmdServerPasswordClear)
        Me.gbServerPassword.Controls.Add(Me.cmdServerPasswordSet)
        Me.gbServerPassword.Controls.Add(Me.txtServerPassword)
        Me.gbServerPassword.Location = New System.Drawing.Point(6, 288)
        Me.gbServerPassword.Name = "gbServerPassword"
        Me.gbServerPassword.Size = New System.Drawing.Size(220, 81)
        Me.gbServerPassword.TabIndex = 70
        Me.gbServerPassword.TabStop = False
        Me.gbServerPassword.Text = "Server Password"
        '
        'cmdServerPasswordClear
        '
        Me.cmdServerPasswordClear.Location = New System.Drawing.Point(119, 52)
        Me.cmdServerPasswordClear.Name = "cmdServerPasswordClear"
        Me.cmdServerPasswordClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdServerPasswordClear.TabIndex = 65
        Me.cmdServerPasswordClear.Text = "Clear"
        Me.cmdServerPasswordClear.UseVisualStyleBackColor = True
        '
        'cmdServerPasswordSet
        '
        Me.cmdServerPasswordSet.Location = New System.Drawing.Point(28, 52)
        Me.cmdServerPasswordSet.Name = "cmdServerPasswordSet"
        Me.cmdServerPasswordSet.Size = New System.Drawing.Size(75, 23)
        Me.cmdServerPasswordSet.TabIndex = 64
        Me.cmdServerPasswordSet.Text = "Set"
        Me.cmdServerPasswordSet.UseVisualStyleBackColor = True
        '
        'txtServerPassword
        '
        Me.txtServerPassword.Location = New System.Drawing.Point(9, 26)
        Me.txtServerPassword.Name = "txtServerPassword"
        Me.txtServerPassword.Size = New System.Drawing.Size(205, 20)
        Me.txtServerPassword.TabIndex = 63
        '
        'gbServerMiscellaneous
        '
        Me.gbServerMiscellaneous.Controls.Add(Me.chkServerPure)
        Me.gbServerMiscellaneous.Controls.Add(Me.chkServerPunkBuster)
        Me.gbServerMiscellaneous.Controls.Add(Me.chkServerAntilag)
        Me.gbServerMiscellaneous.Controls.Add(Me.chkServerAllowAnonymous)
        Me.gbServerMiscellaneous.Controls.Add(Me.chkServerDissableClientConsole)
        Me.gbServerMiscellaneous.Controls.Add(Me.chkServerFloodProtect)
        Me.gbServerMiscellaneous.Controls.Add(Me.chkServerCompassShowenEmies)
        Me.gbServerMiscellaneous.Location = New System.Drawing.Point(461, 48)
        Me.gbServerMiscellaneous.Name = "gbServerMiscellaneous"
        Me.gbServerMiscellaneous.Size = New System.Drawing.Size(180, 234)
        Me.gbServerMiscellaneous.TabIndex = 69
        Me.gbServerMiscellaneous.TabStop = False
        Me.gbServerMiscellaneous.Text = "Miscellaneous"
        '
        'chkServerPure
        '
        Me.chkServerPure.AutoSize = True
        Me.chkServerPure.Location = New System.Drawing.Point(10, 19)
        Me.chkServerPure.Name = "chkServerPure"
        Me.chkServerPure.Size = New System.Drawing.Size(48, 17)
        Me.chkServerPure.TabIndex = 55
        Me.chkServerPure.Text = "Pure"
        Me.chkServerPure.UseVisualStyleBackColor = True
        '
        'chkServerPunkBuster
        '
        Me.chkServerPunkBuster.AutoSize = True
        Me.chkServerPunkBuster.Enabled = False
        Me.chkServerPunkBuster.Location = New System.Drawing.Point(10, 65)
        Me.chkServerPunkBuster.Name = "chkServerPunkBuster"
        Me.chkServerPunkBuster.Size = New System.Drawing.Size(81, 17)
        Me.chkServerPunkBuster.TabIndex = 56
        Me.chkServerPunkBuster.Text = "PunkBuster"
        Me.chkServerPunkBuster.UseVisualStyleBackColor = True
        '
        'chkServerAntilag
        '
        Me.chkServerAntilag.AutoSize = True
        Me.chkServerAntilag.Location = New System.Drawing.Point(10, 42)
        Me.chkServerAntilag.Name = "chkServerAntilag"
        Me.chkServerAntilag.Size = New System.Drawing.Size(58, 17)
        Me.chkServerAntilag.TabIndex = 59
        Me.chkServerAntilag.Text = "Antilag"
        Me.chkServerAntilag.UseVisualStyleBackColor = True
        '
        'chkServerAllowAnonymous
        '
        Me.chkServerAllowAnonymous.AutoSize = True
        Me.chkServerAllowAnonymous.Location = New System.Drawing.Point(10, 111)
        Me.chkServerAllowAnonymous.Name = "chkServerAllowAnonymous"
        Me.chkServerAllowAnonymous.Size = New System.Drawing.Size(109, 17)
        Me.chkServerAllowAnonymous.TabIndex = 60
        Me.chkServerAllowAnonymous.Text = "Allow Anonymous"
        Me.chkServerAllowAnonymous.UseVisualStyleBackColor = True
        '
        'chkServerDissableClientConsole
        '
        Me.chkServerDissableClientConsole.AutoSize = True
        Me.chkServerDissableClientConsole.Location = New System.Drawing.Point(10, 134)
        Me.chkServerDissableClientConsole.Name = "chkServerDissableClientConsole"
        Me.chkServerDissableClientConsole.Size = New System.Drawing.Size(136, 17)
        Me.chkServerDissableClientConsole.TabIndex = 62
        Me.chkServerDissableClientConsole.Text = "Dissable Client Console"
        Me.chkServerDissableClientConsole.UseVisualStyleBackColor = True
        '
        'chkServerFloodProtect
        '
        Me.chkServerFloodProtect.AutoSize = True
        Me.chkServerFloodProtect.Location = New System.Drawing.Point(10, 88)
        Me.chkServerFloodProtect.Name = "chkServerFloodProtect"
        Me.chkServerFloodProtect.Size = New System.Drawing.Size(89, 17)
        Me.chkServerFloodProtect.TabIndex = 58
        Me.chkServerFloodProtect.Text = "Flood Protect"
        Me.chkServerFloodProtect.UseVisualStyleBackColor = True
        '
        'chkServerCompassShowenEmies
        '
        Me.chkServerCompassShowenEmies.AutoSize = True
        Me.chkServerCompassShowenEmies.Enabled = False
        Me.chkServerCompassShowenEmies.Location = New System.Drawing.Point(10, 157)
        Me.chkServerCompassShowenEmies.Name = "chkServerCompassShowenEmies"
        Me.chkServerCompassShowenEmies.Size = New System.Drawing.Size(142, 17)
        Me.chkServerCompassShowenEmies.TabIndex = 61
        Me.chkServerCompassShowenEmies.Text = "Compass Show Enemies"
        Me.chkServerCompassShowenEmies.UseVisualStyleBackColor = True
        '
        'gbPrivateClientPassword
        '
        Me.gbPrivateClientPassword.Controls.Add(Me.txtServerPrivateClientPassword)
        Me.gbPrivateClientPassword.Controls.Add(Me.cmdServerPrivateClientPasswordClear)
        Me.gbPrivateClientPassword.Controls.Add(Me.cmdServerPrivateClientPasswordSet)
        Me.gbPrivateClientPassword.Location = New System.Drawing.Point(232, 288)
        Me.gbPrivateClientPassword.Name = "gbPrivateClientPassword"
        Me.gbPrivateClientPassword.Size = New System.Drawing.Size(223, 81)
        Me.gbPrivateClientPassword.TabIndex = 72
        Me.gbPrivateClientPassword.TabStop = False
        Me.gbPrivateClientPassword.Text = "Private Client Password"
        '
        'txtServerPrivateClientPassword
        '
        Me.txtServerPrivateClientPassword.Location = New System.Drawing.Point(6, 26)
        Me.txtServerPrivateClientPassword.Name = "txtServerPrivateClientPassword"
        Me.txtServerPrivateClientPassword.Size = New System.Drawing.Size(208, 20)
        Me.txtServerPrivateClientPassword.TabIndex = 51
        '
        'cmdServerPrivateClientPasswordClear
        '
        Me.cmdServerPrivateClientPasswordClear.Location = New System.Drawing.Point(119, 52)
        Me.cmdServerPrivateClientPasswordClear.Name = "cmdServerPrivateClientPasswordClear"
        Me.cmdServerPrivateClientPasswordClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdServerPrivateClientPasswordClear.TabIndex = 67
        Me.cmdServerPrivateClientPasswordClear.Text = "Clear"
        Me.cmdServerPrivateClientPasswordClear.UseVisualStyleBackColor = True
        '
        'cmdServerPrivateClientPasswordSet
        '
        Me.cmdServerPrivateClientPasswordSet.Location = New System.Drawing.Point(38, 52)
        Me.cmdServerPrivateClientPasswordSet.Name = "cmdServerPrivateClientPasswordSet"
        Me.cmdServerPrivateClientPasswordSet.Size = New System.Drawing.Size(75, 23)
        Me.cmdServerPrivateClientPasswordSet.TabIndex = 66
        Me.cmdServerPrivateClientPasswordSet.Text = "Set"
        Me.cmdServerPrivateClientPasswordSet.UseVisualStyleBackColor = True
        '
        'gbShutDownServer
        '
        Me.gbShutDownServer.Controls.Add(Me.cmdServerShutDown)
        Me.gbShutDownServer.Location = New System.Drawing.Point(461, 288)
        Me.gbShutDownServer.Name = "gbShutDownServer"
        Me.gbShutDownServer.Size = New System.Drawing.Size(180, 81)
        Me.gbShutDownServer.TabIndex = 71
        Me.gbShutDownServer.TabStop = False
        Me.gbShutDownServer.Text = "Shut Down"
        '
        'cmdServerShutDown
        '
        Me.cmdServerShutDown.Location = New System.Drawing.Point(53, 36)
        Me.cmdServerShutDown.Name = "cmdServerShutDown"
        Me.cmdServerShutDown.Size = New System.Drawing.Size(75, 23)
        Me.cmdServerShutDown.TabIndex = 0
        Me.cmdServerShutDown.Text = "Shut Down"
        Me.cmdServerShutDown.UseVisualStyleBackColor = True
        '
        'cmdServerGeneralSend
        '
        Me.cmdServerGeneralSend.Location = New System.Drawing.Point(552, 19)
        Me.cmdServerGeneralSend.Name = "cmdServerGeneralSend"
        Me.cmdServerGeneralSend.Size = New System.Drawing.Size(75, 23)
        Me.cmdServerGeneralSend.TabIndex = 13
        Me.cmdServerGeneralSend.Text = "Send"
        Me.cmdServerGeneralSend.UseVisualStyleBackColor = True
        '
        'cmdServerGeneralGet
        '
        Me.cmdServerGeneralGet.Location = New System.Drawing.Point(471, 19)
        Me.cmdServerGeneralGet.Name = "cmdServerGeneralGet"
        Me.cmdServerGeneralGet.Size = New System.Drawing.Size(75, 23)
        Me.cmdServerGeneralGet.TabIndex = 12
        Me.cmdServerGeneralGet.Text = "Get"
        Me.cmdServerGeneralGet.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtServerReconnectLimit)
        Me.GroupBox3.Controls.Add(Me.txtServerTempBanDuration)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txtServerPublicClients)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtServerMaps)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.txtServerPrivateClients)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.txtServerMinPing)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txtServerMaxRate)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtServerMaxPing)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.txtServerMaxClients)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.txtServerShortVersion)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtServerProtocol)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtServerMapName)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtServerGameName)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtServerGameType)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtServerWebsite)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtServerLocation)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtServerEmail)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtServerAdmin)
        Me.GroupBox3.Controls.Add(Me.txtServerHostName)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(449, 276)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "General Info"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(142, 251)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 13)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "Reconnect Limit:"
        '
        'txtServerReconnectLimit
        '
        Me.txtServerReconnectLimit.Location = New System.Drawing.Point(235, 248)
        Me.txtServerReconnectLimit.Name = "txtServerReconnectLimit"
        Me.txtServerReconnectLimit.Size = New System.Drawing.Size(36, 20)
        Me.txtServerReconnectLimit.TabIndex = 69
        '
        'txtServerTempBanDuration
        '
        Me.txtServerTempBanDuration.Location = New System.Drawing.Point(385, 248)
        Me.txtServerTempBanDuration.Name = "txtServerTempBanDuration"
        Me.txtServerTempBanDuration.Size = New System.Drawing.Size(55, 20)
        Me.txtServerTempBanDuration.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(277, 252)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Temp Ban Duration:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(306, 226)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(73, 13)
        Me.Label31.TabIndex = 54
        Me.Label31.Text = "Public Clients:"
        '
        'txtServerPublicClients
        '
        Me.txtServerPublicClients.Enabled = False
        Me.txtServerPublicClients.Location = New System.Drawing.Point(385, 222)
        Me.txtServerPublicClients.Name = "txtServerPublicClients"
        Me.txtServerPublicClients.Size = New System.Drawing.Size(55, 20)
        Me.txtServerPublicClients.TabIndex = 53
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Maps:"
        '
        'txtServerMaps
        '
        Me.txtServerMaps.Location = New System.Drawing.Point(83, 41)
        Me.txtServerMaps.Name = "txtServerMaps"
        Me.txtServerMaps.Size = New System.Drawing.Size(140, 20)
        Me.txtServerMaps.TabIndex = 49
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(152, 226)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 13)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "Private Clients:"
        '
        'txtServerPrivateClients
        '
        Me.txtServerPrivateClients.Location = New System.Drawing.Point(235, 223)
        Me.txtServerPrivateClients.Name = "txtServerPrivateClients"
        Me.txtServerPrivateClients.Size = New System.Drawing.Size(55, 20)
        Me.txtServerPrivateClients.TabIndex = 41
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(26, 200)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(51, 13)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "Min Ping:"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
