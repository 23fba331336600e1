Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tcMax = New System.Windows.Forms.TabControl
        Me.tpConnect = New System.Windows.Forms.TabPage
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
        Me.gbFriendlyFire = New System.Windows.Forms.GroupBox
        Me.rbServerFriendlyFireShared = New System.Windows.Forms.RadioButton
        Me.rbServerFriendlyFireReflective = New System.Windows.Forms.RadioButton
        Me.rbServerFriendlyNormal = New System.Windows.Forms.RadioButton
        Me.rbServerFriendlyFireOff = New System.Windows.Forms.RadioButton
        Me.gbServerPassword = New System.Windows.Forms.GroupBox
        Me.cmdServerPasswordClear = New System.Windows.Forms.Button
        Me.cmdServerPasswordSet = New System.Windows.Forms.Button
        Me.txtServerPassword = New System.Windows.Forms.TextBox
        Me.gbPrivateClientPassword = New System.Windows.Forms.GroupBox
        Me.txtServerPrivateClientPassword = New System.Windows.Forms.TextBox
        Me.cmdServerPrivateClientPasswordClear = New System.Windows.Forms.Button
        Me.cmdServerPrivateClientPasswordSet = New System.Windows.Forms.Button
        Me.gbServerSpectate = New System.Windows.Forms.GroupBox
        Me.rbServerSpectateFree = New System.Windows.Forms.RadioButton
        Me.rbServerSpectateTeam = New System.Windows.Forms.RadioButton
        Me.rbServerSpectateOff = New System.Windows.Forms.RadioButton
        Me.gbShutDownServer = New System.Windows.Forms.GroupBox
        Me.cmdServerShutDown = New System.Windows.Forms.Button
        Me.cmdServerGeneralSend = New System.Windows.Forms.Button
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
        Me.cmdServerGeneralGet = New System.Windows.Forms.Button
        Me.tpMaps = New System.Windows.Forms.TabPage
        Me.gbMapRotation = New System.Windows.Forms.GroupBox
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
        Me.gbMap = New System.Windows.Forms.GroupBox
        Me.cmdMapsWhatMap = New System.Windows.Forms.Button
        Me.pbMap = New System.Windows.Forms.PictureBox
        Me.cmdMapLoadMap = New System.Windows.Forms.Button
        Me.cmdMapListLoadServer = New System.Windows.Forms.Button
        Me.cmdMapListLoadLocal = New System.Windows.Forms.Button
        Me.lstMaps = New System.Windows.Forms.ListBox
        Me.cmdMapNextMap = New System.Windows.Forms.Button
        Me.cmdMapRestart = New System.Windows.Forms.Button
        Me.cmdMapFastRestart = New System.Windows.Forms.Button
        Me.tpGameMode = New System.Windows.Forms.TabPage
        Me.gbGameTypeSearchAndDestroy = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtGameModeSdNumberLives = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtGameModeSdSpawnDelay = New System.Windows.Forms.TextBox
        Me.cmdGameModeGetSd = New System.Windows.Forms.Button
        Me.chkGameModeSdMultiBomb = New System.Windows.Forms.CheckBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtGameModeSdDefuseTime = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtGameModeSdPlantTime = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtGameModeSdBombTimer = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtGameModeSdRoundSwitch = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtGameModeSdTimeLimit = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtGameModeSdScoreLimit = New System.Windows.Forms.TextBox
        Me.gbGameTypeHeadQuarters = New System.Windows.Forms.GroupBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.cmdGameModeGetKoth = New System.Windows.Forms.Button
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtGameModeKothAutoDestroyTime = New System.Windows.Forms.TextBox
        Me.txtGameModeKothDelayPlayer = New System.Windows.Forms.TextBox
        Me.txtGameModeKothSpawnDelay = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtGameModeKothTimeLimit = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.cbGameTypeKothKothMode = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtGameModeKothCaptureTime = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtGameModeKothSpawnTime = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtGameModeKothDestroyTime = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtGameModeKothScoreLimit = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.gbGameTypeDomFfaWar = New System.Windows.Forms.GroupBox
        Me.cmdGameModeGetDomFfaWar = New System.Windows.Forms.Button
        Me.gbGameTypeDomination = New System.Windows.Forms.GroupBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtGameModeDomSpawnDelay = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtGameModeDomTimeLimit = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtGameModeDomScoreLimit = New System.Windows.Forms.TextBox
        Me.gbGameTypeHeadQuaters = New System.Windows.Forms.GroupBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtGameModeDmSpawnDelay = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtGameModeDmTimeLimit = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtGameModeDmScoreLimit = New System.Windows.Forms.TextBox
        Me.gbGameTypeWar = New System.Windows.Forms.GroupBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtGameModeWarSpawnDelay = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtGameModeWarTimeLimit = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtGameModeWarScoreLimit = New System.Windows.Forms.TextBox
        Me.cmdGameTypeSend = New System.Windows.Forms.Button
        Me.cmdGameTypeGetAll = New System.Windows.Forms.Button
        Me.gbGameTypeSabotage = New System.Windows.Forms.GroupBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtGameModeSabSpawnDelay = New System.Windows.Forms.TextBox
        Me.cmdGameModeGetSab = New System.Windows.Forms.Button
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtGameModeSabHotPotato = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtGameModeSabDefuseTime = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtGameModeSabPlantTime = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtGameModeSabBombTimer = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtGameModeSabRoundSwitch = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtGameModeSabTimeLimit = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtGameModeSabScoreLimit = New System.Windows.Forms.TextBox
        Me.gbGameTpye = New System.Windows.Forms.GroupBox
        Me.cmdGameModeGetGameType = New System.Windows.Forms.Button
        Me.rbGameModeSearchAndDestroy = New System.Windows.Forms.RadioButton
        Me.rbGameModeFreeForAll = New System.Windows.Forms.RadioButton
        Me.rbGameModeWar = New System.Windows.Forms.RadioButton
        Me.rbGameModeSabotage = New System.Windows.Forms.RadioButton
        Me.rbGameModeDomination = New System.Windows.Forms.RadioButton
        Me.rbGameModeHeadQuarters = New System.Windows.Forms.RadioButton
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
        Me.chkMessagesAutoSend = New System.Windows.Forms.CheckBox
        Me.lblMessageSendFreq = New System.Windows.Forms.Label
        Me.txtMessageAutoFrequency = New System.Windows.Forms.TextBox
        Me.tbAutoMessage = New System.Windows.Forms.TrackBar
        Me.lstMessagesMessage = New System.Windows.Forms.ListBox
        Me.lstMessagesGroups = New System.Windows.Forms.ListBox
        Me.cmdMessageGroupDelete = New System.Windows.Forms.Button
        Me.cmdMessageDelete = New System.Windows.Forms.Button
        Me.cmdMessageSave = New System.Windows.Forms.Button
        Me.cmdMessageMoveDown = New System.Windows.Forms.Button
        Me.cmdMessageMoveUP = New System.Windows.Forms.Button
        Me.lblMessagesNewEdit = New System.Windows.Forms.Label
        Me.lblMessagesNewGroup = New System.Windows.Forms.Label
        Me.cmdMessagesAutoMessageOdd = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageWhite = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageGrey = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageCyan = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessagePink = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageBlue = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageGreen = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageYellow = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageBlack = New System.Windows.Forms.Button
        Me.cmdMessagesAutoMessageRed = New System.Windows.Forms.Button
        Me.cmdMessageNewEdit = New System.Windows.Forms.Button
        Me.cmdMessageGroupAdd = New System.Windows.Forms.Button
        Me.txtMessagesGroupNew = New System.Windows.Forms.TextBox
        Me.txtMessagesNewEdit = New System.Windows.Forms.TextBox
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
        Me.tpServerOther = New System.Windows.Forms.TabPage
        Me.gbGravityControl = New System.Windows.Forms.GroupBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.cmdServerOtheSetGravity = New System.Windows.Forms.Button
        Me.txtServerOtherGravity = New System.Windows.Forms.TextBox
        Me.gbGamePlayOptions = New System.Windows.Forms.GroupBox
        Me.chkGamePlayOptionsRestartMap = New System.Windows.Forms.CheckBox
        Me.cmdGamePlayOptions = New System.Windows.Forms.Button
        Me.chkServerHardcore = New System.Windows.Forms.CheckBox
        Me.chkServerOldSchool = New System.Windows.Forms.CheckBox
        Me.chkServerHardPoints = New System.Windows.Forms.CheckBox
        Me.chkServerAllowHelicopter = New System.Windows.Forms.CheckBox
        Me.chkServerPerks = New System.Windows.Forms.CheckBox
        Me.chkServerHeadShotsOnly = New System.Windows.Forms.CheckBox
        Me.chkServerAllowArtillery = New System.Windows.Forms.CheckBox
        Me.chkServerForceUav = New System.Windows.Forms.CheckBox
        Me.chkServerAllowUav = New System.Windows.Forms.CheckBox
        Me.gbPunkBuster = New System.Windows.Forms.GroupBox
        Me.cmdPBrestart = New System.Windows.Forms.Button
        Me.cmdServerOtherSend = New System.Windows.Forms.Button
        Me.cmdServerOtherGet = New System.Windows.Forms.Button
        Me.tpClassPerk = New System.Windows.Forms.TabPage
        Me.cmdClassPerksSend = New System.Windows.Forms.Button
        Me.cmdClassPerksGetAll = New System.Windows.Forms.Button
        Me.lblModWareFare2 = New System.Windows.Forms.Label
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
        Me.gbPerks2 = New System.Windows.Forms.GroupBox
        Me.cmdPerks2Get = New System.Windows.Forms.Button
        Me.chkPerksGpsJammer = New System.Windows.Forms.CheckBox
        Me.chkPerksFastReload = New System.Windows.Forms.CheckBox
        Me.chkPerksExplosiveDamage = New System.Windows.Forms.CheckBox
        Me.chkPerksBulletDamage = New System.Windows.Forms.CheckBox
        Me.chkPerksRof = New System.Windows.Forms.CheckBox
        Me.chkPerksArmorVest = New System.Windows.Forms.CheckBox
        Me.gbPerks1 = New System.Windows.Forms.GroupBox
        Me.cmdPerks1Get = New System.Windows.Forms.Button
        Me.chkPerksRpg = New System.Windows.Forms.CheckBox
        Me.chkPerksClaymore = New System.Windows.Forms.CheckBox
        Me.chkPerksC4 = New System.Windows.Forms.CheckBox
        Me.chkPerksSpecialGrenade = New System.Windows.Forms.CheckBox
        Me.chkPerksFragGrenade = New System.Windows.Forms.CheckBox
        Me.chkPerksDetectExplosive = New System.Windows.Forms.CheckBox
        Me.chkPerksExtraAmmo = New System.Windows.Forms.CheckBox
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
        Me.gbClassDropWeapons = New System.Windows.Forms.GroupBox
        Me.cmdClassDropWeaponsGet = New System.Windows.Forms.Button
        Me.chkClassDropWeaponSniper = New System.Windows.Forms.CheckBox
        Me.chkClassDropWeaponDemolitions = New System.Windows.Forms.CheckBox
        Me.chkClassDropWeaponHeavyGunner = New System.Windows.Forms.CheckBox
        Me.chkClassDropWeaponSpecOps = New System.Windows.Forms.CheckBox
        Me.chkClassDropWeaponAssault = New System.Windows.Forms.CheckBox
        Me.tpLoadout = New System.Windows.Forms.TabPage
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
        Me.chkLoRestartMap = New System.Windows.Forms.CheckBox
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
        Me.tpWeapons = New System.Windows.Forms.TabPage
        Me.cmdWeaponsDeSelectAll = New System.Windows.Forms.Button
        Me.cmdWeaponsSelectAll = New System.Windows.Forms.Button
        Me.lblModWareFare = New System.Windows.Forms.Label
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
        Me.gbWeaponsGrenades = New System.Windows.Forms.GroupBox
        Me.cmdWeaponsGetGrenades = New System.Windows.Forms.Button
        Me.chkWeaponsSmoke = New System.Windows.Forms.CheckBox
        Me.chkWeaponsFlash = New System.Windows.Forms.CheckBox
        Me.chkWeaponsConcussion = New System.Windows.Forms.CheckBox
        Me.chkWeaponsFrag = New System.Windows.Forms.CheckBox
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
        Me.gbWeaponsLMG = New System.Windows.Forms.GroupBox
        Me.chkAttachmentsLMGScope = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsLMGGrip = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsLMGRedDot = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsLMGNone = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsGetLMG = New System.Windows.Forms.Button
        Me.chkWeaponsM60E4 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsRPD = New System.Windows.Forms.CheckBox
        Me.chkWeaponsSAW = New System.Windows.Forms.CheckBox
        Me.gbWeaponsShotguns = New System.Windows.Forms.GroupBox
        Me.chkAttachmentsShotgunGrip = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsShotgunRedDot = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsShotgunNone = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsGetShotguns = New System.Windows.Forms.Button
        Me.chkWeaponsWinchester1200 = New System.Windows.Forms.CheckBox
        Me.chkWeaponsM1014 = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsSend = New System.Windows.Forms.Button
        Me.cmdWeaponsGetAll = New System.Windows.Forms.Button
        Me.gbWeaponsSMG = New System.Windows.Forms.GroupBox
        Me.chkAttachmentsSMGScope = New System.Windows.Forms.CheckBox
        Me.cmdWeaponsGetSMG = New System.Windows.Forms.Button
        Me.chkAttachmentsSMGSilencer = New System.Windows.Forms.CheckBox
        Me.chkWeaponsP90 = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsSMGRedDot = New System.Windows.Forms.CheckBox
        Me.chkWeaponsAK47U = New System.Windows.Forms.CheckBox
        Me.chkAttachmentsSMGNone = New System.Windows.Forms.CheckBox
        Me.chkWeaponsUZI = New System.Windows.Forms.CheckBox
        Me.chkWeaponsSKORPION = New System.Windows.Forms.CheckBox
        Me.chkWeaponsMP5 = New System.Windows.Forms.CheckBox
        Me.tpCP = New System.Windows.Forms.TabPage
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
        Me.tpSettings = New System.Windows.Forms.TabPage
        Me.gbCreatConfigFiles = New System.Windows.Forms.GroupBox
        Me.cmdCreateConfigWeapons = New System.Windows.Forms.Button
        Me.cmdCreateConfigPlayers = New System.Windows.Forms.Button
        Me.cmdCreateConfigServer = New System.Windows.Forms.Button
        Me.gbAdminName = New System.Windows.Forms.GroupBox
        Me.chkSettingsUseAdminNameAsPrefix = New System.Windows.Forms.CheckBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtSettingsAdminName = New System.Windows.Forms.TextBox
        Me.gbImport = New System.Windows.Forms.GroupBox
        Me.cmdSettingsImportMessages = New System.Windows.Forms.Button
        Me.gbUpdateCheck = New System.Windows.Forms.GroupBox
        Me.txtUpdateFrequency = New System.Windows.Forms.TextBox
        Me.tbUpdateFrequency = New System.Windows.Forms.TrackBar
        Me.gbLanguage = New System.Windows.Forms.GroupBox
        Me.cbLanguageSelect = New System.Windows.Forms.ComboBox
        Me.gbDatabase = New System.Windows.Forms.GroupBox
        Me.cmdCompactDB = New System.Windows.Forms.Button
        Me.gbUpdates = New System.Windows.Forms.GroupBox
        Me.cmdSettingsUpdatesGet = New System.Windows.Forms.Button
        Me.cmdSettingsUpdateCheck = New System.Windows.Forms.Button
        Me.txtUpdates = New System.Windows.Forms.TextBox
        Me.tpSystem = New System.Windows.Forms.TabPage
        Me.lblSystemUserCode = New System.Windows.Forms.Label
        Me.chkSystemOutPutToFile = New System.Windows.Forms.CheckBox
        Me.chkSystemAdminMessagesUse = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtSystemPassword = New System.Windows.Forms.TextBox
        Me.lstMessageQ = New System.Windows.Forms.ListBox
        Me.lstAdminMessages = New System.Windows.Forms.ListBox
        Me.cmdAdminClearMessages = New System.Windows.Forms.Button
        Me.msRconMAX = New System.Windows.Forms.MenuStrip
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.menuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.menuCOD4 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuRunCOD4 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuRunCOD4Connect = New System.Windows.Forms.ToolStripMenuItem
        Me.menuRunCOD4ConnectPriate = New System.Windows.Forms.ToolStripMenuItem
        Me.menuRunCOD4ConnectPassword = New System.Windows.Forms.ToolStripMenuItem
        Me.menuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ssRconMAX = New System.Windows.Forms.StatusStrip
        Me.ssProgress = New System.Windows.Forms.ToolStripProgressBar
        Me.ssWebAddress = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssSponsor1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssSponsor2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssSponsor3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssVersion = New System.Windows.Forms.ToolStripStatusLabel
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
        Me.tcMax.SuspendLayout()
        Me.tpConnect.SuspendLayout()
        Me.gbMyServers.SuspendLayout()
        Me.gbSendCommand.SuspendLayout()
        Me.gbServerConnect.SuspendLayout()
        CType(Me.pbConnected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpServerGeneral.SuspendLayout()
        Me.gbServerGeneralMisc.SuspendLayout()
        Me.gbFriendlyFire.SuspendLayout()
        Me.gbServerPassword.SuspendLayout()
        Me.gbPrivateClientPassword.SuspendLayout()
        Me.gbServerSpectate.SuspendLayout()
        Me.gbShutDownServer.SuspendLayout()
        Me.gbServerGeneralInfo.SuspendLayout()
        Me.tpMaps.SuspendLayout()
        Me.gbMapRotation.SuspendLayout()
        Me.gbMapsBuildRotation.SuspendLayout()
        Me.gbMapsLuckDip.SuspendLayout()
        Me.gbMap.SuspendLayout()
        CType(Me.pbMap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGameMode.SuspendLayout()
        Me.gbGameTypeSearchAndDestroy.SuspendLayout()
        Me.gbGameTypeHeadQuarters.SuspendLayout()
        Me.gbGameTypeDomFfaWar.SuspendLayout()
        Me.gbGameTypeDomination.SuspendLayout()
        Me.gbGameTypeHeadQuaters.SuspendLayout()
        Me.gbGameTypeWar.SuspendLayout()
        Me.gbGameTypeSabotage.SuspendLayout()
        Me.gbGameTpye.SuspendLayout()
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
        Me.tpServerOther.SuspendLayout()
        Me.gbGravityControl.SuspendLayout()
        Me.gbGamePlayOptions.SuspendLayout()
        Me.gbPunkBuster.SuspendLayout()
        Me.tpClassPerk.SuspendLayout()
        Me.gbPerks3.SuspendLayout()
        Me.gbPerks2.SuspendLayout()
        Me.gbPerks1.SuspendLayout()
        Me.gbClassLimits.SuspendLayout()
        Me.gbClassDropWeapons.SuspendLayout()
        Me.tpLoadout.SuspendLayout()
        Me.gbLoadoutSniper.SuspendLayout()
        Me.gbLoadoutDemolitions.SuspendLayout()
        Me.gbLoadoutHeavyGunner.SuspendLayout()
        Me.gbLoadoutSpecOps.SuspendLayout()
        Me.gbloadoutAssaultClass.SuspendLayout()
        Me.tpWeapons.SuspendLayout()
        Me.gbWeaponsAssaultRifles.SuspendLayout()
        Me.gbWeaponsGrenades.SuspendLayout()
        Me.gbWeaponsPistols.SuspendLayout()
        Me.gbWeaponsSniperRifles.SuspendLayout()
        Me.gbWeaponsLMG.SuspendLayout()
        Me.gbWeaponsShotguns.SuspendLayout()
        Me.gbWeaponsSMG.SuspendLayout()
        Me.tpCP.SuspendLayout()
        Me.gbCP.SuspendLayout()
        Me.gbCPCommandLineParrameters.SuspendLayout()
        Me.tpSettings.SuspendLayout()
        Me.gbCreatConfigFiles.SuspendLayout()
        Me.gbAdminName.SuspendLayout()
        Me.gbImport.SuspendLayout()
        Me.gbUpdateCheck.SuspendLayout()
        CType(Me.tbUpdateFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLanguage.SuspendLayout()
        Me.gbDatabase.SuspendLayout()
        Me.gbUpdates.SuspendLayout()
        Me.tpSystem.SuspendLayout()
        Me.msRconMAX.SuspendLayout()
        Me.ssRconMAX.SuspendLayout()
        Me.ContextMax.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcMax
        '
        Me.tcMax.Controls.Add(Me.tpConnect)
        Me.tcMax.Controls.Add(Me.tpServerGeneral)
        Me.tcMax.Controls.Add(Me.tpMaps)
        Me.tcMax.Controls.Add(Me.tpGameMode)
        Me.tcMax.Controls.Add(Me.tpPlayers)
        Me.tcMax.Controls.Add(Me.tpMessages)
        Me.tcMax.Controls.Add(Me.tpServerOther)
        Me.tcMax.Controls.Add(Me.tpClassPerk)
        Me.tcMax.Controls.Add(Me.tpLoadout)
        Me.tcMax.Controls.Add(Me.tpWeapons)
        Me.tcMax.Controls.Add(Me.tpCP)
        Me.tcMax.Controls.Add(Me.tpSettings)
        Me.tcMax.Controls.Add(Me.tpSystem)
        Me.tcMax.Location = New System.Drawing.Point(12, 27)
        Me.tcMax.Name = "tcMax"
        Me.tcMax.SelectedIndex = 0
        Me.tcMax.Size = New System.Drawing.Size(770, 523)
        Me.tcMax.TabIndex = 0
        '
        'tpConnect
        '
        Me.tpConnect.Controls.Add(Me.gbMyServers)
        Me.tpConnect.Controls.Add(Me.gbSendCommand)
        Me.tpConnect.Controls.Add(Me.gbServerConnect)
        Me.tpConnect.Location = New System.Drawing.Point(4, 22)
        Me.tpConnect.Name = "tpConnect"
        Me.tpConnect.Padding = New System.Windows.Forms.Padding(3)
        Me.tpConnect.Size = New System.Drawing.Size(762, 497)
        Me.tpConnect.TabIndex = 0
        Me.tpConnect.Text = "Connect"
        Me.tpConnect.UseVisualStyleBackColor = True
        '
        'gbMyServers
        '
        Me.gbMyServers.Controls.Add(Me.lstConnectServers)
        Me.gbMyServers.Controls.Add(Me.cmdDeleteServer)
        Me.gbMyServers.Controls.Add(Me.cmdAddServer)
        Me.gbMyServers.Location = New System.Drawing.Point(6, 6)
        Me.gbMyServers.Name = "gbMyServers"
        Me.gbMyServers.Size = New System.Drawing.Size(356, 169)
        Me.gbMyServers.TabIndex = 75
        Me.gbMyServers.TabStop = False
        Me.gbMyServers.Text = "My Servers"
        '
        'lstConnectServers
        '
        Me.lstConnectServers.FormattingEnabled = True
        Me.lstConnectServers.Location = New System.Drawing.Point(6, 19)
        Me.lstConnectServers.Name = "lstConnectServers"
        Me.lstConnectServers.Size = New System.Drawing.Size(233, 134)
        Me.lstConnectServers.TabIndex = 27
        '
        'cmdDeleteServer
        '
        Me.cmdDeleteServer.Location = New System.Drawing.Point(245, 48)
        Me.cmdDeleteServer.Name = "cmdDeleteServer"
        Me.cmdDeleteServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdDeleteServer.TabIndex = 38
        Me.cmdDeleteServer.Text = "Delete"
        Me.cmdDeleteServer.UseVisualStyleBackColor = True
        '
        'cmdAddServer
        '
        Me.cmdAddServer.Location = New System.Drawing.Point(245, 19)
        Me.cmdAddServer.Name = "cmdAddServer"
        Me.cmdAddServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdAddServer.TabIndex = 37
        Me.cmdAddServer.Text = "Add"
        Me.cmdAddServer.UseVisualStyleBackColor = True
        '
        'gbSendCommand
        '
        Me.gbSendCommand.Controls.Add(Me.lblServerResponse)
        Me.gbSendCommand.Controls.Add(Me.txtManualMessageResponse)
        Me.gbSendCommand.Controls.Add(Me.cmdSendCommand)
        Me.gbSendCommand.Controls.Add(Me.txtSendCommand)
        Me.gbSendCommand.Location = New System.Drawing.Point(6, 181)
        Me.gbSendCommand.Name = "gbSendCommand"
        Me.gbSendCommand.Size = New System.Drawing.Size(750, 310)
        Me.gbSendCommand.TabIndex = 74
        Me.gbSendCommand.TabStop = False
        Me.gbSendCommand.Text = "Send Command"
        '
        'lblServerResponse
        '
        Me.lblServerResponse.AutoSize = True
        Me.lblServerResponse.Location = New System.Drawing.Point(6, 42)
        Me.lblServerResponse.Name = "lblServerResponse"
        Me.lblServerResponse.Size = New System.Drawing.Size(92, 13)
        Me.lblServerResponse.TabIndex = 36
        Me.lblServerResponse.Text = "Server Response:"
        '
        'txtManualMessageResponse
        '
        Me.txtManualMessageResponse.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManualMessageResponse.Location = New System.Drawing.Point(6, 58)
        Me.txtManualMessageResponse.Multiline = True
        Me.txtManualMessageResponse.Name = "txtManualMessageResponse"
        Me.txtManualMessageResponse.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtManualMessageResponse.Size = New System.Drawing.Size(738, 246)
        Me.txtManualMessageResponse.TabIndex = 5
        Me.txtManualMessageResponse.WordWrap = False
        '
        'cmdSendCommand
        '
        Me.cmdSendCommand.Location = New System.Drawing.Point(641, 17)
        Me.cmdSendCommand.Name = "cmdSendCommand"
        Me.cmdSendCommand.Size = New System.Drawing.Size(103, 23)
        Me.cmdSendCommand.TabIndex = 4
        Me.cmdSendCommand.Text = "Send"
        Me.cmdSendCommand.UseVisualStyleBackColor = True
        '
        'txtSendCommand
        '
        Me.txtSendCommand.Location = New System.Drawing.Point(10, 19)
        Me.txtSendCommand.Name = "txtSendCommand"
        Me.txtSendCommand.Size = New System.Drawing.Size(625, 20)
        Me.txtSendCommand.TabIndex = 3
        '
        'gbServerConnect
        '
        Me.gbServerConnect.Controls.Add(Me.lblConnectRconPassword)
        Me.gbServerConnect.Controls.Add(Me.pbConnected)
        Me.gbServerConnect.Controls.Add(Me.txtConnectServerName)
        Me.gbServerConnect.Controls.Add(Me.cmdServerSave)
        Me.gbServerConnect.Controls.Add(Me.txtConnectServerPort)
        Me.gbServerConnect.Controls.Add(Me.txtConnectServerIP)
        Me.gbServerConnect.Controls.Add(Me.txtConnectRconPassword)
        Me.gbServerConnect.Controls.Add(Me.cmdConnect)
        Me.gbServerConnect.Controls.Add(Me.lblConnectServerName)
        Me.gbServerConnect.Controls.Add(Me.Label5)
        Me.gbServerConnect.Controls.Add(Me.Label6)
        Me.gbServerConnect.Location = New System.Drawing.Point(400, 6)
        Me.gbServerConnect.Name = "gbServerConnect"
        Me.gbServerConnect.Size = New System.Drawing.Size(324, 141)
        Me.gbServerConnect.TabIndex = 40
        Me.gbServerConnect.TabStop = False
        '
        'lblConnectRconPassword
        '
        Me.lblConnectRconPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblConnectRconPassword.Location = New System.Drawing.Point(6, 70)
        Me.lblConnectRconPassword.Name = "lblConnectRconPassword"
        Me.lblConnectRconPassword.Size = New System.Drawing.Size(110, 13)
        Me.lblConnectRconPassword.TabIndex = 35
        Me.lblConnectRconPassword.Text = "Rcon Password:"
        Me.lblConnectRconPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbConnected
        '
        Me.pbConnected.Image = My.Resources.Resources.landisconnect
        Me.pbConnected.Location = New System.Drawing.Point(115, 101)
        Me.pbConnected.Name = "pbConnected"
        Me.pbConnected.Size = New System.Drawing.Size(94, 34)
        Me.pbConnected.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbConnected.TabIndex = 40
        Me.pbConnected.TabStop = False
        '
        'txtConnectServerName
        '
        Me.txtConnectServerName.Enabled = False
        Me.txtConnectServerName.Location = New System.Drawing.Point(122, 15)
        Me.txtConnectServerName.Name = "txtConnectServerName"
        Me.txtConnectServerName.Size = New System.Drawing.Size(196, 20)
        Me.txtConnectServerName.TabIndex = 31
        '
        'cmdServerSave
        '
        Me.cmdServerSave.Location = New System.Drawing.Point(6, 112)
        Me.cmdServerSave.Name = "cmdServerSave"
        Me.cmdServerSave.Size = New System.Drawing.Size(103, 23)
        Me.cmdServerSave.TabIndex = 39
        Me.cmdServerSave.Text = "Save"
        Me.cmdServerSave.UseVisualStyleBackColor = True
        '
        'txtConnectServerPort
        '
        Me.txtConnectServerPort.Location = New System.Drawing.Point(263, 41)
        Me.txtConnectServerPort.Name = "txtConnectServerPort"
        Me.txtConnectServerPort.Size = New System.Drawing.Size(55, 20)
        Me.txtConnectServerPort.TabIndex = 29
        '
        'txtConnectServerIP
        '
        Me.txtConnectServerIP.Location = New System.Drawing.Point(122, 41)
        Me.txtConnectServerIP.Name = "txtConnectServerIP"
        Me.txtConnectServerIP.Size = New System.Drawing.Size(100, 20)
        Me.txtConnectServerIP.TabIndex = 28
        '
        'txtConnectRconPassword
        '
        Me.txtConnectRconPassword.Location = New System.Drawing.Point(122, 67)
        Me.txtConnectRconPassword.Name = "txtConnectRconPassword"
        Me.txtConnectRconPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConnectRconPassword.Size = New System.Drawing.Size(161, 20)
        Me.txtConnectRconPassword.TabIndex = 30
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(215, 112)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(103, 23)
        Me.cmdConnect.TabIndex = 36
        Me.cmdConnect.Text = "Connect"
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'lblConnectServerName
        '
        Me.lblConnectServerName.Location = New System.Drawing.Point(9, 18)
        Me.lblConnectServerName.Name = "lblConnectServerName"
        Me.lblConnectServerName.Size = New System.Drawing.Size(107, 13)
        Me.lblConnectServerName.TabIndex = 32
        Me.lblConnectServerName.Text = "Name:"
        Me.lblConnectServerName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "IP:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(228, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Port:"
        '
        'tpServerGeneral
        '
        Me.tpServerGeneral.Controls.Add(Me.gbServerGeneralMisc)
        Me.tpServerGeneral.Controls.Add(Me.gbFriendlyFire)
        Me.tpServerGeneral.Controls.Add(Me.gbServerPassword)
        Me.tpServerGeneral.Controls.Add(Me.gbPrivateClientPassword)
        Me.tpServerGeneral.Controls.Add(Me.gbServerSpectate)
        Me.tpServerGeneral.Controls.Add(Me.gbShutDownServer)
        Me.tpServerGeneral.Controls.Add(Me.cmdServerGeneralSend)
        Me.tpServerGeneral.Controls.Add(Me.gbServerGeneralInfo)
        Me.tpServerGeneral.Controls.Add(Me.cmdServerGeneralGet)
        Me.tpServerGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpServerGeneral.Name = "tpServerGeneral"
        Me.tpServerGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpServerGeneral.Size = New System.Drawing.Size(762, 497)
        Me.tpServerGeneral.TabIndex = 1
        Me.tpServerGeneral.Text = "Server General"
        Me.tpServerGeneral.UseVisualStyleBackColor = True
        '
        'gbServerGeneralMisc
        '
        Me.gbServerGeneralMisc.Controls.Add(Me.Label20)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerPure)
        Me.gbServerGeneralMisc.Controls.Add(Me.txtServerConnectionTimeOut)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerPunkBuster)
        Me.gbServerGeneralMisc.Controls.Add(Me.Label19)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerAntilag)
        Me.gbServerGeneralMisc.Controls.Add(Me.txtServerTimeOut)
        Me.gbServerGeneralMisc.Controls.Add(Me.chkServerAllowAnonymous)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
