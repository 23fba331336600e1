Option Explicit On

''' <summary>
''' Holds one Boolean per game-server setting, where True means the setting was changed and still
''' needs sending. Nothing in this class ever sets a flag to True; callers do that through the
''' properties. A flag goes back to False only through ResetAll or by assigning False to its
''' property. The flags are independent, so changing one never changes another. No event is raised
''' when a flag changes, so anything that shows these flags has to read them again.
''' </summary>
Public Class clsDataChange

    ''' <summary>
    ''' Every flag starts False, which is the value ResetAll writes, so a new instance and a reset
    ''' one read the same. Nothing depends on the order of these declarations. ServerMaps is
    ''' declared first here, but its property appears later among the other server properties.
    ''' </summary>
    Private bServerMaps As Boolean = False
    ''' <summary>
    ''' bServerHostName opens the run of server flags that follows bServerMaps. Within this class it
    ''' is touched in exactly three places: this declaration, the ServerHostName property and one
    ''' assignment in ResetAll. A rename has to change all three together. If the reset assignment
    ''' kept an old name, the build would fail and point at it. A brand-new field added here without
    ''' a reset assignment compiles cleanly, so the compiler gives no warning in that case.
    ''' </summary>
    Private bServerHostName As Boolean = False
    Private bServerAdmins As Boolean = False
    Private bServerWebsite As Boolean = False
    Private bServerEmail As Boolean = False
    Private bServerLocation As Boolean = False
    ''' <summary>
    ''' The minimum and maximum ping flags are kept apart, and the class stores no ping values, only
    ''' whether each one was marked. If a caller edits both limits, it has to set ServerMinPing and
    ''' ServerMaxPing one by one. Setting only ServerMinPing to True leaves ServerMaxPing reading
    ''' False, so between them the two flags report one pending change, not two. Nothing here checks
    ''' that the two limits make sense together.
    ''' </summary>
    Private bServerMinPing As Boolean = False
    Private bServerMaxPing As Boolean = False
    ''' <summary>
    ''' bServerMaxRate, bServerMaxClients and bServerPrivateClients are three unrelated markers,
    ''' even though two of them share a Clients ending. Marking ServerMaxClients as True leaves
    ''' ServerPrivateClients False, and the reverse holds as well, so a change to both client counts
    ''' needs two assignments.
    ''' </summary>
    Private bServerMaxRate As Boolean = False
    Private bServerMaxClients As Boolean = False
    Private bServerPrivateClients As Boolean = False
    Private bServerTeamBalance As Boolean = False
    ''' <summary>
    ''' Each flag is a single Boolean, so it records that a setting changed but not what it changed
    ''' from or to, and not how often. For example, marking ServerTempBanDuration three times in a
    ''' row still leaves one True, and one assignment of False or one ResetAll undoes all three.
    ''' </summary>
    Private bServerTempBanDuration As Boolean = False
    Private bServerPure As Boolean = False
    Private bServerFloodProtect As Boolean = False
    ''' <summary>
    ''' The name is spelled Dissable in the field, in the ServerDissableClientConsole property and
    ''' in the matching ResetAll assignment. Visual Basic matches identifiers letter for letter and
    ''' ignores only case, so any code that reads or writes this flag has to use the same spelling
    ''' or it will not compile.
    ''' </summary>
    Private bServerDissableClientConsole As Boolean = False
    Private bServerAllowAnonymous As Boolean = False
    Private bServerSpectate As Boolean = False
    Private bServerFriendlyFire As Boolean = False
    Private bServerReconnectLimit As Boolean = False
    Private bServerKillCam As Boolean = False
    Private bServerVotingAllow As Boolean = False
    ''' <summary>
    ''' bServerVoice and bServerVoiceQuality are separate fields. Marking ServerVoice leaves
    ''' ServerVoiceQuality False, so a change that affects both settings needs both flags set.
    ''' </summary>
    Private bServerVoice As Boolean = False
    Private bServerVoiceQuality As Boolean = False
    ''' <summary>
    ''' bServerConnectionTimeOut and bServerTimeOut share the TimeOut ending but are separate fields
    ''' with separate properties, ServerConnectionTimeOut and ServerTimeOut. Setting one to True
    ''' leaves the other as it was, and ResetAll clears them in two separate assignments.
    ''' </summary>
    Private bServerConnectionTimeOut As Boolean = False
    Private bServerTimeOut As Boolean = False
    ''' <summary>
    ''' bServerHardPoints is not tied to the three Allow flags that follow it. Setting
    ''' ServerHardPoints to True does not mark ServerAllowArtillery, ServerAllowUav or
    ''' ServerAllowHelicopter, and clearing any of those leaves ServerHardPoints as it was.
    ''' </summary>
    Private bServerHardPoints As Boolean = False
    Private bServerAllowArtillery As Boolean = False
    ''' <summary>
    ''' bServerAllowUav here and bServerForceUav, declared last among the server flags, are
    ''' unrelated. Setting ServerForceUav to True does not also mark ServerAllowUav, and clearing
    ''' ServerAllowUav does not clear ServerForceUav. The same holds for bServerAllowHelicopter and
    ''' the three Heli flags below: marking the helicopter as allowed does not touch HeliTurretSize,
    ''' HeliTargetRecognition or HeliMaxHealth.
    ''' </summary>
    Private bServerAllowUav As Boolean = False
    Private bServerAllowHelicopter As Boolean = False
    Private bServerHardcore As Boolean = False
    Private bServerOldSchool As Boolean = False
    Private bServerPerks As Boolean = False
    Private bServerHeadShotsOnly As Boolean = False
    ''' <summary>
    ''' bServerForceUav is the last server flag declared, and the Heli flags come right after it.
    ''' The same boundary holds in ResetAll and in the property list, where the Heli entries
    ''' directly follow ServerForceUav.
    ''' </summary>
    Private bServerForceUav As Boolean = False
    ''' <summary>
    ''' The Heli flags have no Server prefix but are declared, reset and exposed in the same way as
    ''' the Server flags.
    ''' </summary>
    Private bHeliTurretSize As Boolean = False
    Private bHeliTargetRecognition As Boolean = False
    Private bHeliMaxHealth As Boolean = False
    ''' <summary>
    ''' MapRotationChanges and ServerMaps are two separate flags. Setting or clearing one leaves the
    ''' other unchanged.
    ''' </summary>
    Private bMapRotationChanges As Boolean = False
    ''' <summary>
    ''' A single flag covers the game mode for the whole server. The per-mode flags that follow are
    ''' separate from it.
    ''' </summary>
    Private bGameTyeGameMode As Boolean = False
    ''' <summary>
    ''' The game-type flags come in one block per mode prefix: War, Dm, Dom, Sd, Sab and Koth. A
    ''' setting with the same name in two modes is two separate flags. For example, changing
    ''' GameTypeDmScoreLimit leaves GameTypeDomScoreLimit as it was. War, Dm and Dom each have the
    ''' same six flags. Sd, Sab and Koth add flags that appear only in their own block.
    ''' </summary>
    Private bGameTypeWarScoreLimit As Boolean = False
    ''' <summary>
    ''' The War block lists its six flags in this order: ScoreLimit, TimeLimit, SpawnDelay,
    ''' WaveReSpawnDelay, NumberLives, RoundLimit. Dm and Dom below repeat the same six names in the
    ''' same order, and ResetAll clears them in that order too, so the three blocks can be compared
    ''' line by line. SpawnDelay and WaveReSpawnDelay are two flags in each block, and marking one
    ''' does not mark the other.
    ''' </summary>
    Private bGameTypeWarTimeLimit As Boolean = False
    Private bGameTypeWarSpawnDelay As Boolean = False
    Private bGameTypeWarWaveReSpawnDelay As Boolean = False
    Private bGameTypeWarNumberLives As Boolean = False
    Private bGameTypeWarRoundLimit As Boolean = False
    Private bGameTypeDmScoreLimit As Boolean = False
    Private bGameTypeDmTimeLimit As Boolean = False
    Private bGameTypeDmSpawnDelay As Boolean = False
    Private bGameTypeDmWaveReSpawnDelay As Boolean = False
    Private bGameTypeDmNumberLives As Boolean = False
    Private bGameTypeDmRoundLimit As Boolean = False
    ''' <summary>
    ''' Dom is the last of the three six-flag blocks. The blocks after it are larger, so any code
    ''' that assumes every mode has exactly the six War names would miss the extra Sd, Sab and Koth
    ''' flags.
    ''' </summary>
    Private bGameTypeDomScoreLimit As Boolean = False
    Private bGameTypeDomTimeLimit As Boolean = False
    Private bGameTypeDomSpawnDelay As Boolean = False
    Private bGameTypeDomWaveReSpawnDelay As Boolean = False
    Private bGameTypeDomNumberLives As Boolean = False
    Private bGameTypeDomRoundLimit As Boolean = False
    ''' <summary>
    ''' The Sd block has 11 flags. It holds all six names used by War, Dm and Dom, but not in their
    ''' order. RoundSwitch, BombTimer, PlantTime, DefuseTime and MultiBomb sit between TimeLimit and
    ''' SpawnDelay, and WaveReSpawnDelay comes last, after RoundLimit. RoundSwitch also appears in
    ''' Sab and Koth, where each block declares its own RoundSwitch flag, and each of the three is
    ''' set and cleared on its own.
    ''' </summary>
    Private bGameTypeSdScoreLimit As Boolean = False
    Private bGameTypeSdTimeLimit As Boolean = False
    Private bGameTypeSdRoundSwitch As Boolean = False
    Private bGameTypeSdBombTimer As Boolean = False
    Private bGameTypeSdPlantTime As Boolean = False
    Private bGameTypeSdDefuseTime As Boolean = False
    Private bGameTypeSdMultiBomb As Boolean = False
    Private bGameTypeSdSpawnDelay As Boolean = False
    Private bGameTypeSdNumberLives As Boolean = False
    Private bGameTypeSdRoundLimit As Boolean = False
    Private bGameTypeSdWaveReSpawnDelay As Boolean = False
    ''' <summary>
    ''' The Sab block also has 11 flags and matches Sd position by position, except that HotPotato
    ''' stands where Sd has MultiBomb. The shared names are still separate fields. After
    ''' GameTypeSdBombTimer = True, GameTypeSabBombTimer still reads False, and setting
    ''' GameTypeSabHotPotato never touches GameTypeSdMultiBomb.
    ''' </summary>
    Private bGameTypeSabScoreLimit As Boolean = False
    Private bGameTypeSabTimeLimit As Boolean = False
    Private bGameTypeSabRoundSwitch As Boolean = False
    Private bGameTypeSabBombTimer As Boolean = False
    Private bGameTypeSabPlantTime As Boolean = False
    Private bGameTypeSabDefuseTime As Boolean = False
    Private bGameTypeSabHotPotato As Boolean = False
    Private bGameTypeSabSpawnDelay As Boolean = False
    Private bGameTypeSabNumberLives As Boolean = False
    Private bGameTypeSabRoundLimit As Boolean = False
    Private bGameTypeSabWaveReSpawnDelay As Boolean = False
    ''' <summary>
    ''' The Koth block is the largest, with 14 flags, and its order differs from every other block.
    ''' AutoDestroyTime, CaptureTime and DestroyTime have no counterpart in any other block. Koth
    ''' also keeps four timing flags apart: SpawnTime, SpawnDelay, PlayerRespawnDelay and
    ''' WaveRespawnDelay.
    ''' </summary>
    Private bGameTypeKothScoreLimit As Boolean = False
    Private bGameTypeKothTimeLimit As Boolean = False
    Private bGameTypeKothAutoDestroyTime As Boolean = False
    ''' <summary>
    ''' bGameTypeKothKothMode is a per-mode flag inside the Koth block. It is a different field from
    ''' bGameTyeGameMode above, so marking one leaves the other False until it is set on its own.
    ''' </summary>
    Private bGameTypeKothKothMode As Boolean = False
    Private bGameTypeKothSpawnTime As Boolean = False
    Private bGameTypeKothCaptureTime As Boolean = False
    Private bGameTypeKothDestroyTime As Boolean = False
    Private bGameTypeKothSpawnDelay As Boolean = False
    Private bGameTypeKothDelayPlayer As Boolean = False
    Private bGameTypeKothPlayerRespawnDelay As Boolean = False
    ''' <summary>
    ''' Koth spells this flag WaveRespawnDelay with a lower-case s, while War, Dm, Dom, Sd and Sab
    ''' use WaveReSpawnDelay. Visual Basic ignores case in identifiers, so a reference written as
    ''' bGameTypeKothWaveReSpawnDelay still binds to this field. A case-sensitive text search for
    ''' WaveReSpawnDelay will miss the Koth field, its property and its ResetAll assignment.
    ''' </summary>
    Private bGameTypeKothWaveRespawnDelay As Boolean = False
    Private bGameTypeKothRoundLimit As Boolean = False
    Private bGameTypeKothRoundSwitch As Boolean = False
    Private bGameTypeKothNumberLives As Boolean = False
    ''' <summary>
    ''' There is one flag per weapon. Nothing ties a weapon flag to the attachment or class flags
    ''' that follow.
    ''' </summary>
    Private bWeaponsMP5 As Boolean = False
    Private bWeaponsSKORPION As Boolean = False
    Private bWeaponsUZI As Boolean = False
    Private bWeaponsAK74U As Boolean = False
    Private bWeaponsP90 As Boolean = False
    Private bWeaponsBERETTA As Boolean = False
    Private bWeaponsCOLT45 As Boolean = False
    Private bWeaponsUSP As Boolean = False
    Private bWeaponsDESERTEAGLE As Boolean = False
    ''' <summary>
    ''' bWeaponsDESERTEAGLE and bWeaponsDESERTEAGLEGOLD are two separate fields, even though one
    ''' name contains the other. WeaponsDESERTEAGLEGOLD = True leaves WeaponsDESERTEAGLE False. A
    ''' text search for the shorter name also finds the longer one, so check which of the two a
    ''' match belongs to before editing it.
    ''' </summary>
    Private bWeaponsDESERTEAGLEGOLD As Boolean = False
    ''' <summary>
    ''' bWeaponsFRAG, bWeaponsSMOKE, bWeaponsCONCUSSION and bWeaponsFLASH are weapon flags. They
    ''' share no storage with bPerksFragGrenade or bPerksSpecialGrenade near the end of the class.
    ''' WeaponsFRAG = True leaves PerksFragGrenade False, and the reverse is also true.
    ''' </summary>
    Private bWeaponsFRAG As Boolean = False
    Private bWeaponsSMOKE As Boolean = False
    Private bWeaponsCONCUSSION As Boolean = False
    Private bWeaponsFLASH As Boolean = False
    Private bWeaponsDRAGUNOV As Boolean = False
    Private bWeaponsM40A3 As Boolean = False
    Private bWeaponsBARRETT As Boolean = False
    Private bWeaponsREMINGTON700 As Boolean = False
    ''' <summary>
    ''' bWeaponsM21 is one of several short names that begin with M and a digit: M40A3, M21, M60E4,
    ''' M1014, M16, M4 and M14 each have their own field. A plain text search for WeaponsM1 matches
    ''' M1014, M16 and M14 together, and a search for WeaponsM4 also finds M40A3, so check the full
    ''' name before editing a match.
    ''' </summary>
    Private bWeaponsM21 As Boolean = False
    Private bWeaponsSAW As Boolean = False
    Private bWeaponsRPD As Boolean = False
    Private bWeaponsM60E4 As Boolean = False
    Private bWeaponsM1014 As Boolean = False
    Private bWeaponsWINCHESTER1200 As Boolean = False
    Private bWeaponsM16 As Boolean = False
    Private bWeaponsAK47 As Boolean = False
    Private bWeaponsM4 As Boolean = False
    Private bWeaponsG3 As Boolean = False
    Private bWeaponsG36C As Boolean = False
    Private bWeaponsM14 As Boolean = False
    ''' <summary>
    ''' bWeaponsMP44 is the last of the 31 weapon flags. Weapon names are written in capitals, while
    ''' the attachment, class and perk names use mixed case. Because Visual Basic ignores case,
    ''' WeaponsMp44 and WeaponsMP44 would name the same member, so a new member cannot differ from
    ''' an existing one by case alone.
    ''' </summary>
    Private bWeaponsMP44 As Boolean = False
    ''' <summary>
    ''' Attachments are tracked per weapon group and per attachment. Each group has its own None
    ''' entry, and each entry is its own flag.
    ''' </summary>
    Private bAttachmentsSMGNone As Boolean = False
    ''' <summary>
    ''' Each group's None entry is an ordinary flag with no link to the other entries of its group,
    ''' so a group can have None and other entries reading True at once. If a caller treats None as
    ''' excluding the other choices, it has to clear them itself. The groups hold 4, 5, 3, 4, 2 and
    ''' 2 entries in the order SMG, Assault, Shotgun, LMG, Sniper, Pistol, 20 in all.
    ''' </summary>
    Private bAttachmentsSMGRedDot As Boolean = False
    Private bAttachmentsSMGSilencer As Boolean = False
    Private bAttachmentsSMGScope As Boolean = False
    Private bAttachmentsAssaultNone As Boolean = False
    Private bAttachmentsAssaultLauncher As Boolean = False
    Private bAttachmentsAssaultRedDot As Boolean = False
    Private bAttachmentsAssaultSilencer As Boolean = False
    Private bAttachmentsAssaultScope As Boolean = False
    Private bAttachmentsShotgunNone As Boolean = False
    ''' <summary>
    ''' RedDot appears in four groups: SMG, Assault, Shotgun and LMG. Each is its own field, so
    ''' marking AttachmentsShotgunRedDot leaves the other three RedDot flags unchanged. Grip appears
    ''' only for Shotgun and LMG, Scope for SMG, Assault, LMG and Sniper, and Silencer for SMG,
    ''' Assault and Pistol, each again as a separate field.
    ''' </summary>
    Private bAttachmentsShotgunRedDot As Boolean = False
    Private bAttachmentsShotgunGrip As Boolean = False
    Private bAttachmentsLMGNone As Boolean = False
    Private bAttachmentsLMGRedDot As Boolean = False
    Private bAttachmentsLMGGrip As Boolean = False
    Private bAttachmentsLMGScope As Boolean = False
    Private bAttachmentsSniperNone As Boolean = False
    Private bAttachmentsSniperScope As Boolean = False
    Private bAttachmentsPistolNone As Boolean = False
    Private bAttachmentsPistolSilencer As Boolean = False
    ''' <summary>
    ''' ClassLimit and ClassDropWeapon each have one flag per class, and the two sets are separate.
    ''' Changing a class limit does not mark the drop-weapon setting for that class.
    ''' </summary>
    Private bClassLimitAssault As Boolean = False
    ''' <summary>
    ''' The five classes appear in the same order in both sets: Assault, SpecOps, HeavyGunner,
    ''' Demolitions, Sniper. Some class names overlap with attachment group names, but
    ''' ClassLimitAssault and ClassLimitSniper share nothing with the AttachmentsAssault or
    ''' AttachmentsSniper flags. Marking a class limit leaves every attachment flag as it was.
    ''' </summary>
    Private bClassLimitSpecOps As Boolean = False
    Private bClassLimitHeavyGunner As Boolean = False
    Private bClassLimitDemolitions As Boolean = False
    Private bClassLimitSniper As Boolean = False
    Private bClassDropWeaponAssault As Boolean = False
    ''' <summary>
    ''' The drop-weapon flags repeat the class order of the limit flags above, so
    ''' bClassDropWeaponSpecOps pairs by name with bClassLimitSpecOps. The pairing is by name only,
    ''' and nothing in the class keeps a pair in step.
    ''' </summary>
    Private bClassDropWeaponSpecOps As Boolean = False
    Private bClassDropWeaponHeavyGunner As Boolean = False
    Private bClassDropWeaponDemolitions As Boolean = False
    Private bClassDropWeaponSniper As Boolean = False
    ''' <summary>
    ''' There is one flag per perk. ServerPerks, declared with the server flags, is a separate field
    ''' and is not set or cleared together with these.
    ''' </summary>
    Private bPerksArmorVest As Boolean = False
    ''' <summary>
    ''' The 21 perk flags sit in one list, and none of them is linked to a weapon flag. For example,
    ''' PerksRpg = True changes no Weapons flag, and PerksC4 = True changes no attachment or class
    ''' flag.
    ''' </summary>
    Private bPerksBulletAccuracy As Boolean = False
    Private bPerksBulletDamage As Boolean = False
    Private bPerksBulletPenetration As Boolean = False
    Private bPerksC4 As Boolean = False
    Private bPerksClaymore As Boolean = False
    Private bPerksDetectExplosive As Boolean = False
    Private bPerksExplosiveDamage As Boolean = False
    Private bPerksExtraAmmo As Boolean = False
    Private bPerksFastReload As Boolean = False
    Private bPerksFragGrenade As Boolean = False
    Private bPerksGpsJammer As Boolean = False
    ''' <summary>
    ''' bPerksGrenadePullDeath and bPerksPistolDeath, further down, both end in Death but are
    ''' separate flags. The same goes for bPerksFragGrenade and bPerksSpecialGrenade, which share
    ''' the Grenade ending. Marking any one of these four leaves the other three unchanged.
    ''' </summary>
    Private bPerksGrenadePullDeath As Boolean = False
    Private bPerksHoldBreath As Boolean = False
    Private bPerksLongerSprint As Boolean = False
    Private bPerksParabolic As Boolean = False
    Private bPerksPistolDeath As Boolean = False
    Private bPerksQuieter As Boolean = False
    Private bPerksSpecialGrenade As Boolean = False
    Private bPerksRpg As Boolean = False
    ''' <summary>
    ''' bPerksRof is the last field declared. The last ResetAll assignment and the last property,
    ''' PerksRof, both refer to it, so the declaration list, the reset list and the property list
    ''' all end on the same flag.
    ''' </summary>
    Private bPerksRof As Boolean = False

    ''' <summary>
    ''' Clears every change flag in one pass. Afterwards the object is in the same state as a new
    ''' instance. Each field must be listed here by hand. A flag that is declared above but missing
    ''' from this list would keep a True value across a reset, so the next send would still treat
    ''' that setting as changed. The assignments do not depend on one another, so their order has no
    ''' effect. There is no access keyword, so the method is Public.
    ''' </summary>
    Sub ResetAll()
        ' The body is 176 plain assignments, one for each declared field, in the same order as the
        ' declarations: 35 server flags, 3 Heli flags, MapRotationChanges, GameTyeGameMode, 54
        ' game-type flags, 31 weapons, 20 attachments, 10 class flags and 21 perks. Keeping that
        ' order makes a line-by-line check against the field list practical. The method returns
        ' nothing and does not report which flags were True before the call, so a caller that
        ' needs that has to read the properties first. Calling it twice in a row, or on a new
        ' instance, leaves the same all-False state.
        bServerMaps = False
        bServerHostName = False
        bServerAdmins = False
        bServerWebsite = False
        bServerEmail = False
        bServerLocation = False
        bServerMinPing = False
        bServerMaxPing = False
        bServerMaxRate = False
        bServerMaxClients = False
        bServerPrivateClients = False
        bServerTeamBalance = False
        bServerTempBanDuration = False
        bServerPure = False
        bServerFloodProtect = False
        bServerDissableClientConsole = False
        bServerAllowAnonymous = False
        bServerSpectate = False
        bServerFriendlyFire = False
        bServerReconnectLimit = False
        bServerKillCam = False
        bServerVotingAllow = False
        bServerVoice = False
        bServerVoiceQuality = False
        bServerConnectionTimeOut = False
        bServerTimeOut = False
        bServerHardPoints = False
        bServerAllowArtillery = False
        bServerAllowUav = False
        bServerAllowHelicopter = False
        bServerHardcore = False
        bServerOldSchool = False
        bServerPerks = False
        bServerHeadShotsOnly = False
        bServerForceUav = False
        bHeliTurretSize = False
        bHeliTargetRecognition = False
        bHeliMaxHealth = False
        ' bMapRotationChanges and bServerMaps are cleared in separate assignments, so a reset
        ' always clears both, even though setting one never sets the other.
        bMapRotationChanges = False
        bGameTyeGameMode = False
        ' The game-type assignments follow in block order War, Dm, Dom, Sd, Sab, Koth, with 6, 6,
        ' 6, 11, 11 and 14 assignments, 54 in all. bGameTyeGameMode, cleared just before them, is
        ' outside that count.
        bGameTypeWarScoreLimit = False
        bGameTypeWarTimeLimit = False
        bGameTypeWarSpawnDelay = False
        bGameTypeWarWaveReSpawnDelay = False
        bGameTypeWarNumberLives = False
        bGameTypeWarRoundLimit = False
        bGameTypeDmScoreLimit = False
        bGameTypeDmTimeLimit = False
        bGameTypeDmSpawnDelay = False
        bGameTypeDmWaveReSpawnDelay = False
        bGameTypeDmNumberLives = False
        bGameTypeDmRoundLimit = False
        bGameTypeDomScoreLimit = False
        bGameTypeDomTimeLimit = False
        bGameTypeDomSpawnDelay = False
        bGameTypeDomWaveReSpawnDelay = False
        bGameTypeDomNumberLives = False
        bGameTypeDomRoundLimit = False
        bGameTypeSdScoreLimit = False
        bGameTypeSdTimeLimit = False
        bGameTypeSdRoundSwitch = False
        bGameTypeSdBombTimer = False
        bGameTypeSdPlantTime = False
        bGameTypeSdDefuseTime = False
        bGameTypeSdMultiBomb = False
        bGameTypeSdSpawnDelay = False
        bGameTypeSdNumberLives = False
        bGameTypeSdRoundLimit = False
        bGameTypeSdWaveReSpawnDelay = False
        bGameTypeSabScoreLimit = False
        bGameTypeSabTimeLimit = False
        bGameTypeSabRoundSwitch = False
        bGameTypeSabBombTimer = False
        bGameTypeSabPlantTime = False
        bGameTypeSabDefuseTime = False
        bGameTypeSabHotPotato = False
        bGameTypeSabSpawnDelay = False
        bGameTypeSabNumberLives = False
        bGameTypeSabRoundLimit = False
        bGameTypeSabWaveReSpawnDelay = False
        bGameTypeKothScoreLimit = False
        bGameTypeKothTimeLimit = False
        bGameTypeKothAutoDestroyTime = False
        bGameTypeKothKothMode = False
        bGameTypeKothSpawnTime = False
        bGameTypeKothCaptureTime = False
        bGameTypeKothDestroyTime = False
        bGameTypeKothSpawnDelay = False
        bGameTypeKothDelayPlayer = False
        bGameTypeKothPlayerRespawnDelay = False
        bGameTypeKothWaveRespawnDelay = False
        bGameTypeKothRoundLimit = False
        bGameTypeKothRoundSwitch = False
        bGameTypeKothNumberLives = False
        ' The 31 weapon assignments come next, in declaration order from MP5 to MP44, with
        ' DESERTEAGLE and DESERTEAGLEGOLD each cleared on its own.
        bWeaponsMP5 = False
        bWeaponsSKORPION = False
        bWeaponsUZI = False
        bWeaponsAK74U = False
        bWeaponsP90 = False
        bWeaponsBERETTA = False
        bWeaponsCOLT45 = False
        bWeaponsUSP = False
        bWeaponsDESERTEAGLE = False
        bWeaponsDESERTEAGLEGOLD = False
        bWeaponsFRAG = False
        bWeaponsSMOKE = False
        bWeaponsCONCUSSION = False
        bWeaponsFLASH = False
        bWeaponsDRAGUNOV = False
        bWeaponsM40A3 = False
        bWeaponsBARRETT = False
        bWeaponsREMINGTON700 = False
        bWeaponsM21 = False
        bWeaponsSAW = False
        bWeaponsRPD = False
        bWeaponsM60E4 = False
        bWeaponsM1014 = False
        bWeaponsWINCHESTER1200 = False
        bWeaponsM16 = False
        bWeaponsAK47 = False
        bWeaponsM4 = False
        bWeaponsG3 = False
        bWeaponsG36C = False
        bWeaponsM14 = False
        bWeaponsMP44 = False
        ' The 20 attachment assignments clear every group's None entry along with the other
        ' entries, so after a reset no attachment flag in any group is set, None included.
        bAttachmentsSMGNone = False
        bAttachmentsSMGRedDot = False
        bAttachmentsSMGSilencer = False
        bAttachmentsSMGScope = False
        bAttachmentsAssaultNone = False
        bAttachmentsAssaultLauncher = False
        bAttachmentsAssaultRedDot = False
        bAttachmentsAssaultSilencer = False
        bAttachmentsAssaultScope = False
        bAttachmentsShotgunNone = False
        bAttachmentsShotgunRedDot = False
        bAttachmentsShotgunGrip = False
        bAttachmentsLMGNone = False
        bAttachmentsLMGRedDot = False
        bAttachmentsLMGGrip = False
        bAttachmentsLMGScope = False
        bAttachmentsSniperNone = False
        bAttachmentsSniperScope = False
        bAttachmentsPistolNone = False
        bAttachmentsPistolSilencer = False
        ' The ten class assignments clear the five limits first and then the five drop-weapon
        ' flags, matching their declaration order.
        bClassLimitAssault = False
        bClassLimitSpecOps = False
        bClassLimitHeavyGunner = False
        bClassLimitDemolitions = False
        bClassLimitSniper = False
        bClassDropWeaponAssault = False
        bClassDropWeaponSpecOps = False
        bClassDropWeaponHeavyGunner = False
        bClassDropWeaponDemolitions = False
        bClassDropWeaponSniper = False
        ' The perk assignments are the last 21. bServerPerks was already cleared with the server
        ' flags near the top, so when the method returns, both the server-wide perk flag and every
        ' per-perk flag read False.
        bPerksArmorVest = False
        bPerksBulletAccuracy = False
        bPerksBulletDamage = False
        bPerksBulletPenetration = False
        bPerksC4 = False
        bPerksClaymore = False
        bPerksDetectExplosive = False
        bPerksExplosiveDamage = False
        bPerksExtraAmmo = False
        bPerksFastReload = False
        bPerksFragGrenade = False
        bPerksGpsJammer = False
        bPerksGrenadePullDeath = False
        bPerksHoldBreath = False
        bPerksLongerSprint = False
        bPerksParabolic = False
        bPerksPistolDeath = False
        bPerksQuieter = False
        bPerksSpecialGrenade = False
        bPerksRpg = False
        bPerksRof = False
    End Sub

    ''' <summary>
    ''' This setter and every other setter below store the value as given, with no check and no side
    ''' effect. Assigning False clears only this flag, and assigning True to a flag that is already
    ''' True changes nothing. Reading a flag never clears it.
    ''' </summary>
    Public Property ServerHostName() As Boolean
        Get
            ' The getter hands back the stored Boolean with no computation. Boolean is a value
            ' type, so the caller gets its own copy of the value, and changing the flag later does
            ' not change a value already read.
            Return bServerHostName
        End Get
        Set(ByVal value As Boolean)
            ' value arrives ByVal as a Boolean, so it can only be True or False. Assigning Nothing
            ' to the property is allowed in Visual Basic and converts to False, which clears the
            ' flag just as an explicit False would.
            bServerHostName = value
        End Set
    End Property

    ''' <summary>
    ''' Each property is named after its field minus the leading b and reads or writes only that
    ''' field. The properties are declared with empty parentheses and take no index, so every flag
    ''' is reached by name. The class offers no way to loop over the flags or to ask whether any
    ''' flag is True without reading each property in turn.
    ''' </summary>
    Public Property ServerAdmins() As Boolean
        Get
            Return bServerAdmins
        End Get
        Set(ByVal value As Boolean)
            ' Setters can be called in any order and any number of times, and the last assignment
            ' to a flag wins. For example, ServerAdmins = True followed by ServerAdmins = False
            ' leaves False, exactly as if neither had run.
            bServerAdmins = value
        End Set
    End Property

    Public Property ServerWebsite() As Boolean
        Get
            Return bServerWebsite
        End Get
        Set(ByVal value As Boolean)
            bServerWebsite = value
        End Set
    End Property

    Public Property ServerEmail() As Boolean
        Get
            Return bServerEmail
        End Get
        Set(ByVal value As Boolean)
            bServerEmail = value
        End Set
    End Property

    Public Property ServerLocation() As Boolean
        Get
            Return bServerLocation
        End Get
        Set(ByVal value As Boolean)
            bServerLocation = value
        End Set
    End Property

    ''' <summary>
    ''' ServerMinPing writes only bServerMinPing. For example, on a new instance, after
    ''' ServerMinPing = True, reading ServerMinPing gives True while ServerMaxPing still gives
    ''' False. After ResetAll both give False.
    ''' </summary>
    Public Property ServerMinPing() As Boolean
        Get
            Return bServerMinPing
        End Get
        Set(ByVal value As Boolean)
            bServerMinPing = value
        End Set
    End Property

    Public Property ServerMaxPing() As Boolean
        Get
            Return bServerMaxPing
        End Get
        Set(ByVal value As Boolean)
            bServerMaxPing = value
        End Set
    End Property

    Public Property ServerMaxRate() As Boolean
        Get
            Return bServerMaxRate
        End Get
        Set(ByVal value As Boolean)
            bServerMaxRate = value
        End Set
    End Property

    Public Property ServerMaxClients() As Boolean
        Get
            Return bServerMaxClients
        End Get
        Set(ByVal value As Boolean)
            bServerMaxClients = value
        End Set
    End Property

    Public Property ServerPrivateClients() As Boolean
        Get
            Return bServerPrivateClients
        End Get
        Set(ByVal value As Boolean)
            bServerPrivateClients = value
        End Set
    End Property

    Public Property ServerTeamBalance() As Boolean
        Get
            Return bServerTeamBalance
        End Get
        Set(ByVal value As Boolean)
            bServerTeamBalance = value
        End Set
    End Property

    Public Property ServerTempBanDuration() As Boolean
        Get
            Return bServerTempBanDuration
        End Get
        Set(ByVal value As Boolean)
            bServerTempBanDuration = value
        End Set
    End Property

    Public Property ServerPure() As Boolean
        Get
            Return bServerPure
        End Get
        Set(ByVal value As Boolean)
            bServerPure = value
        End Set
    End Property

    Public Property ServerFloodProtect() As Boolean
        Get
            Return bServerFloodProtect
        End Get
        Set(ByVal value As Boolean)
            bServerFloodProtect = value
        End Set
    End Property

    Public Property ServerDissableClientConsole() As Boolean
        Get
            Return bServerDissableClientConsole
        End Get
        Set(ByVal value As Boolean)
            bServerDissableClientConsole = value
        End Set
    End Property

    ''' <summary>
    ''' This property pairs with bServerMaps, which is declared at the top of the field list.
    ''' Properties and fields are matched by name, not by their position in the file.
    ''' </summary>
    Public Property ServerMaps() As Boolean
        Get
            Return bServerMaps
        End Get
        Set(ByVal value As Boolean)
            bServerMaps = value
        End Set
    End Property

    Public Property ServerAllowAnonymous() As Boolean
        Get
            Return bServerAllowAnonymous
        End Get
        Set(ByVal value As Boolean)
            bServerAllowAnonymous = value
        End Set
    End Property

    Public Property ServerSpectate() As Boolean
        Get
            Return bServerSpectate
        End Get
        Set(ByVal value As Boolean)
            bServerSpectate = value
        End Set
    End Property

    Public Property ServerFriendlyFire() As Boolean
        Get
            Return bServerFriendlyFire
        End Get
        Set(ByVal value As Boolean)
            bServerFriendlyFire = value
        End Set
    End Property

    Public Property ServerReconnectLimit() As Boolean
        Get
            Return bServerReconnectLimit
        End Get
        Set(ByVal value As Boolean)
            bServerReconnectLimit = value
        End Set
    End Property

    Public Property ServerKillCam() As Boolean
        Get
            Return bServerKillCam
        End Get
        Set(ByVal value As Boolean)
            bServerKillCam = value
        End Set
    End Property

    Public Property ServerVotingAllow() As Boolean
        Get
            Return bServerVotingAllow
        End Get
        Set(ByVal value As Boolean)
            bServerVotingAllow = value
        End Set
    End Property

    Public Property ServerVoice() As Boolean
        Get
            Return bServerVoice
        End Get
        Set(ByVal value As Boolean)
            bServerVoice = value
        End Set
    End Property

    Public Property ServerVoiceQuality() As Boolean
        Get
            Return bServerVoiceQuality
        End Get
        Set(ByVal value As Boolean)
            bServerVoiceQuality = value
        End Set
    End Property

    Public Property ServerConnectionTimeOut() As Boolean
        Get
            Return bServerConnectionTimeOut
        End Get
        Set(ByVal value As Boolean)
            bServerConnectionTimeOut = value
        End Set
    End Property

    Public Property ServerTimeOut() As Boolean
        Get
            Return bServerTimeOut
        End Get
        Set(ByVal value As Boolean)
            bServerTimeOut = value
        End Set
    End Property

    Public Property ServerHardPoints() As Boolean
        Get
            Return bServerHardPoints
        End Get
        Set(ByVal value As Boolean)
            bServerHardPoints = value
        End Set
    End Property

    Public Property ServerAllowArtillery() As Boolean
        Get
            Return bServerAllowArtillery
        End Get
        Set(ByVal value As Boolean)
            bServerAllowArtillery = value
        End Set
    End Property

    Public Property ServerAllowUav() As Boolean
        Get
            Return bServerAllowUav
        End Get
        Set(ByVal value As Boolean)
            bServerAllowUav = value
        End Set
    End Property

    Public Property ServerAllowHelicopter() As Boolean
        Get
            Return bServerAllowHelicopter
        End Get
        Set(ByVal value As Boolean)
            bServerAllowHelicopter = value
        End Set
    End Property

    ''' <summary>
    ''' ServerHardcore and ServerOldSchool, just below, are independent properties. For example,
    ''' ServerHardcore = True on a new instance leaves ServerOldSchool False, and neither setter
    ''' looks at the per-mode GameType flags.
    ''' </summary>
    Public Property ServerHardcore() As Boolean
        Get
            Return bServerHardcore
        End Get
        Set(ByVal value As Boolean)
            bServerHardcore = value
        End Set
    End Property

    Public Property ServerOldSchool() As Boolean
        Get
            Return bServerOldSchool
        End Get
        Set(ByVal value As Boolean)
            bServerOldSchool = value
        End Set
    End Property

    ''' <summary>
    ''' This is one flag for the server-wide perks setting. It is separate from the per-perk flags
    ''' near the end of the class.
    ''' </summary>
    Public Property ServerPerks() As Boolean
        Get
            ' Reading ServerPerks tells only whether the server-wide perks setting was marked. It
            ' does not look at any Perks flag, so it can read False while PerksC4 reads True, and
            ' the other way round.
            Return bServerPerks
        End Get
        Set(ByVal value As Boolean)
            bServerPerks = value
        End Set
    End Property

    Public Property ServerHeadShotsOnly() As Boolean
        Get
            Return bServerHeadShotsOnly
        End Get
        Set(ByVal value As Boolean)
            bServerHeadShotsOnly = value
        End Set
    End Property

    Public Property ServerForceUav() As Boolean
        Get
            Return bServerForceUav
        End Get
        Set(ByVal value As Boolean)
            bServerForceUav = value
        End Set
    End Property

    Public Property HeliTurretSize() As Boolean
        Get
            Return bHeliTurretSize
        End Get
        Set(ByVal value As Boolean)
            bHeliTurretSize = value
        End Set
    End Property

    Public Property HeliTargetRecognition() As Boolean
        Get
            Return bHeliTargetRecognition
        End Get
        Set(ByVal value As Boolean)
            bHeliTargetRecognition = value
        End Set
    End Property

    Public Property HeliMaxHealth() As Boolean
        Get
            Return bHeliMaxHealth
        End Get
        Set(ByVal value As Boolean)
            bHeliMaxHealth = value
        End Set
    End Property

    ''' <summary>
    ''' MapRotationChanges reads and writes bMapRotationChanges only. For example, on a new
    ''' instance, MapRotationChanges = True leaves ServerMaps False, and a later ResetAll returns
    ''' MapRotationChanges to False.
    ''' </summary>
    Public Property MapRotationChanges() As Boolean
        Get
            Return bMapRotationChanges
        End Get
        Set(ByVal value As Boolean)
            bMapRotationChanges = value
        End Set
    End Property

    ''' <summary>
    ''' Callers must use the name exactly as declared, GameTyeGameMode. This property is distinct
    ''' from every per-mode GameType property, GameTypeKothKothMode included.
    ''' </summary>
    Public Property GameTyeGameMode() As Boolean
        Get
            Return bGameTyeGameMode
        End Get
        Set(ByVal value As Boolean)
            bGameTyeGameMode = value
        End Set
    End Property

    ''' <summary>
    ''' GameTypeWarScoreLimit is the first of 54 per-mode properties, which follow the same War, Dm,
    ''' Dom, Sd, Sab, Koth order as the fields. Each one is set and read on its own, so marking
    ''' score limits for several modes takes one assignment per mode.
    ''' </summary>
    Public Property GameTypeWarScoreLimit() As Boolean
        Get
            Return bGameTypeWarScoreLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeWarScoreLimit = value
        End Set
    End Property

    Public Property GameTypeWarTimeLimit() As Boolean
        Get
            Return bGameTypeWarTimeLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeWarTimeLimit = value
        End Set
    End Property

    Public Property GameTypeWarSpawnDelay() As Boolean
        Get
            Return bGameTypeWarSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeWarSpawnDelay = value
        End Set
    End Property

    Public Property GameTypeWarWaveReSpawnDelay() As Boolean
        Get
            Return bGameTypeWarWaveReSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeWarWaveReSpawnDelay = value
        End Set
    End Property

    Public Property GameTypeWarNumberLives() As Boolean
        Get
            Return bGameTypeWarNumberLives
        End Get
        Set(ByVal value As Boolean)
            bGameTypeWarNumberLives = value
        End Set
    End Property

    Public Property GameTypeWarRoundLimit() As Boolean
        Get
            Return bGameTypeWarRoundLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeWarRoundLimit = value
        End Set
    End Property

    Public Property GameTypeDmScoreLimit() As Boolean
        Get
            Return bGameTypeDmScoreLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDmScoreLimit = value
        End Set
    End Property

    Public Property GameTypeDmTimeLimit() As Boolean
        Get
            Return bGameTypeDmTimeLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDmTimeLimit = value
        End Set
    End Property

    Public Property GameTypeDmSpawnDelay() As Boolean
        Get
            Return bGameTypeDmSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDmSpawnDelay = value
        End Set
    End Property

    Public Property GameTypeDmWaveReSpawnDelay() As Boolean
        Get
            Return bGameTypeDmWaveReSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDmWaveReSpawnDelay = value
        End Set
    End Property

    Public Property GameTypeDmNumberLives() As Boolean
        Get
            Return bGameTypeDmNumberLives
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDmNumberLives = value
        End Set
    End Property

    Public Property GameTypeDmRoundLimit() As Boolean
        Get
            Return bGameTypeDmRoundLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDmRoundLimit = value
        End Set
    End Property

    Public Property GameTypeDomScoreLimit() As Boolean
        Get
            Return bGameTypeDomScoreLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDomScoreLimit = value
        End Set
    End Property

    Public Property GameTypeDomTimeLimit() As Boolean
        Get
            Return bGameTypeDomTimeLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDomTimeLimit = value
        End Set
    End Property

    Public Property GameTypeDomSpawnDelay() As Boolean
        Get
            Return bGameTypeDomSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDomSpawnDelay = value
        End Set
    End Property

    Public Property GameTypeDomWaveReSpawnDelay() As Boolean
        Get
            Return bGameTypeDomWaveReSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDomWaveReSpawnDelay = value
        End Set
    End Property

    Public Property GameTypeDomNumberLives() As Boolean
        Get
            Return bGameTypeDomNumberLives
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDomNumberLives = value
        End Set
    End Property

    Public Property GameTypeDomRoundLimit() As Boolean
        Get
            Return bGameTypeDomRoundLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeDomRoundLimit = value
        End Set
    End Property

    ''' <summary>
    ''' The Sd properties follow the Sd field order, so GameTypeSdWaveReSpawnDelay is the last Sd
    ''' property, after GameTypeSdRoundLimit, and not next to GameTypeSdSpawnDelay as in the War, Dm
    ''' and Dom properties. Anyone looking for a mode's full set should read to the end of its
    ''' block.
    ''' </summary>
    Public Property GameTypeSdScoreLimit() As Boolean
        Get
            Return bGameTypeSdScoreLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdScoreLimit = value
        End Set
    End Property

    Public Property GameTypeSdTimeLimit() As Boolean
        Get
            Return bGameTypeSdTimeLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdTimeLimit = value
        End Set
    End Property

    Public Property GameTypeSdRoundSwitch() As Boolean
        Get
            Return bGameTypeSdRoundSwitch
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdRoundSwitch = value
        End Set
    End Property

    Public Property GameTypeSdBombTimer() As Boolean
        Get
            Return bGameTypeSdBombTimer
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdBombTimer = value
        End Set
    End Property

    Public Property GameTypeSdPlantTime() As Boolean
        Get
            Return bGameTypeSdPlantTime
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdPlantTime = value
        End Set
    End Property

    Public Property GameTypeSdDefuseTime() As Boolean
        Get
            Return bGameTypeSdDefuseTime
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdDefuseTime = value
        End Set
    End Property

    Public Property GameTypeSdMultiBomb() As Boolean
        Get
            Return bGameTypeSdMultiBomb
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdMultiBomb = value
        End Set
    End Property

    Public Property GameTypeSdSpawnDelay() As Boolean
        Get
            Return bGameTypeSdSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdSpawnDelay = value
        End Set
    End Property

    Public Property GameTypeSdNumberLives() As Boolean
        Get
            Return bGameTypeSdNumberLives
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdNumberLives = value
        End Set
    End Property

    Public Property GameTypeSdRoundLimit() As Boolean
        Get
            Return bGameTypeSdRoundLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdRoundLimit = value
        End Set
    End Property

    Public Property GameTypeSdWaveReSpawnDelay() As Boolean
        Get
            Return bGameTypeSdWaveReSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSdWaveReSpawnDelay = value
        End Set
    End Property

    ''' <summary>
    ''' The Sab properties mirror the Sd ones in the same order, with GameTypeSabHotPotato in
    ''' seventh position. For example, GameTypeSabRoundSwitch = True marks only Sab, while
    ''' GameTypeSdRoundSwitch and GameTypeKothRoundSwitch still read False.
    ''' </summary>
    Public Property GameTypeSabScoreLimit() As Boolean
        Get
            Return bGameTypeSabScoreLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabScoreLimit = value
        End Set
    End Property

    Public Property GameTypeSabTimeLimit() As Boolean
        Get
            Return bGameTypeSabTimeLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabTimeLimit = value
        End Set
    End Property

    Public Property GameTypeSabRoundSwitch() As Boolean
        Get
            Return bGameTypeSabRoundSwitch
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabRoundSwitch = value
        End Set
    End Property

    Public Property GameTypeSabBombTimer() As Boolean
        Get
            Return bGameTypeSabBombTimer
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabBombTimer = value
        End Set
    End Property

    Public Property GameTypeSabPlantTime() As Boolean
        Get
            Return bGameTypeSabPlantTime
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabPlantTime = value
        End Set
    End Property

    Public Property GameTypeSabDefuseTime() As Boolean
        Get
            Return bGameTypeSabDefuseTime
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabDefuseTime = value
        End Set
    End Property

    Public Property GameTypeSabHotPotato() As Boolean
        Get
            Return bGameTypeSabHotPotato
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabHotPotato = value
        End Set
    End Property

    Public Property GameTypeSabSpawnDelay() As Boolean
        Get
            Return bGameTypeSabSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabSpawnDelay = value
        End Set
    End Property

    Public Property GameTypeSabNumberLives() As Boolean
        Get
            Return bGameTypeSabNumberLives
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabNumberLives = value
        End Set
    End Property

    Public Property GameTypeSabRoundLimit() As Boolean
        Get
            Return bGameTypeSabRoundLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabRoundLimit = value
        End Set
    End Property

    Public Property GameTypeSabWaveReSpawnDelay() As Boolean
        Get
            Return bGameTypeSabWaveReSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeSabWaveReSpawnDelay = value
        End Set
    End Property

    ''' <summary>
    ''' The Koth properties follow the Koth field order, which ends with GameTypeKothRoundLimit,
    ''' GameTypeKothRoundSwitch and GameTypeKothNumberLives. GameTypeKothTimeLimit sits right after
    ''' the score limit, as it does in every block.
    ''' </summary>
    Public Property GameTypeKothScoreLimit() As Boolean
        Get
            Return bGameTypeKothScoreLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothScoreLimit = value
        End Set
    End Property

    Public Property GameTypeKothTimeLimit() As Boolean
        Get
            Return bGameTypeKothTimeLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothTimeLimit = value
        End Set
    End Property

    Public Property GameTypeKothAutoDestroyTime() As Boolean
        Get
            Return bGameTypeKothAutoDestroyTime
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothAutoDestroyTime = value
        End Set
    End Property

    Public Property GameTypeKothKothMode() As Boolean
        Get
            Return bGameTypeKothKothMode
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothKothMode = value
        End Set
    End Property

    Public Property GameTypeKothSpawnTime() As Boolean
        Get
            Return bGameTypeKothSpawnTime
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothSpawnTime = value
        End Set
    End Property

    Public Property GameTypeKothCaptureTime() As Boolean
        Get
            Return bGameTypeKothCaptureTime
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothCaptureTime = value
        End Set
    End Property

    Public Property GameTypeKothDestroyTime() As Boolean
        Get
            Return bGameTypeKothDestroyTime
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothDestroyTime = value
        End Set
    End Property

    Public Property GameTypeKothSpawnDelay() As Boolean
        Get
            Return bGameTypeKothSpawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothSpawnDelay = value
        End Set
    End Property

    ''' <summary>
    ''' GameTypeKothDelayPlayer, GameTypeKothPlayerRespawnDelay just below and
    ''' GameTypeKothSpawnDelay above are three separate flags. For example, after
    ''' GameTypeKothDelayPlayer = True, the other two still read False until each is set.
    ''' </summary>
    Public Property GameTypeKothDelayPlayer() As Boolean
        Get
            Return bGameTypeKothDelayPlayer
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothDelayPlayer = value
        End Set
    End Property

    Public Property GameTypeKothPlayerRespawnDelay() As Boolean
        Get
            Return bGameTypeKothPlayerRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothPlayerRespawnDelay = value
        End Set
    End Property

    Public Property GameTypeKothWaveRespawnDelay() As Boolean
        Get
            Return bGameTypeKothWaveRespawnDelay
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothWaveRespawnDelay = value
        End Set
    End Property

    Public Property GameTypeKothRoundLimit() As Boolean
        Get
            Return bGameTypeKothRoundLimit
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothRoundLimit = value
        End Set
    End Property

    Public Property GameTypeKothRoundSwitch() As Boolean
        Get
            Return bGameTypeKothRoundSwitch
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothRoundSwitch = value
        End Set
    End Property

    Public Property GameTypeKothNumberLives() As Boolean
        Get
            Return bGameTypeKothNumberLives
        End Get
        Set(ByVal value As Boolean)
            bGameTypeKothNumberLives = value
        End Set
    End Property

    ''' <summary>
    ''' WeaponsMP5 starts the 31 weapon properties, which follow the field order. Each one marks a
    ''' single weapon, and no property here marks several weapons at once, so marking several
    ''' weapons takes one assignment each.
    ''' </summary>
    Public Property WeaponsMP5() As Boolean
        Get
            Return bWeaponsMP5
        End Get
        Set(ByVal value As Boolean)
            bWeaponsMP5 = value
        End Set
    End Property

    Public Property WeaponsSKORPION() As Boolean
        Get
            Return bWeaponsSKORPION
        End Get
        Set(ByVal value As Boolean)
            bWeaponsSKORPION = value
        End Set
    End Property

    Public Property WeaponsUZI() As Boolean
        Get
            Return bWeaponsUZI
        End Get
        Set(ByVal value As Boolean)
            bWeaponsUZI = value
        End Set
    End Property

    Public Property WeaponsAK74U() As Boolean
        Get
            Return bWeaponsAK74U
        End Get
        Set(ByVal value As Boolean)
            bWeaponsAK74U = value
        End Set
    End Property

    Public Property WeaponsP90() As Boolean
        Get
            Return bWeaponsP90
        End Get
        Set(ByVal value As Boolean)
            bWeaponsP90 = value
        End Set
    End Property

    Public Property WeaponsBERETTA() As Boolean
        Get
            Return bWeaponsBERETTA
        End Get
        Set(ByVal value As Boolean)
            bWeaponsBERETTA = value
        End Set
    End Property

    Public Property WeaponsCOLT45() As Boolean
        Get
            Return bWeaponsCOLT45
        End Get
        Set(ByVal value As Boolean)
            bWeaponsCOLT45 = value
        End Set
    End Property

    Public Property WeaponsUSP() As Boolean
        Get
            Return bWeaponsUSP
        End Get
        Set(ByVal value As Boolean)
            bWeaponsUSP = value
        End Set
    End Property

    Public Property WeaponsDESERTEAGLE() As Boolean
        Get
            Return bWeaponsDESERTEAGLE
        End Get
        Set(ByVal value As Boolean)
            bWeaponsDESERTEAGLE = value
        End Set
    End Property

    Public Property WeaponsDESERTEAGLEGOLD() As Boolean
        Get
            Return bWeaponsDESERTEAGLEGOLD
        End Get
        Set(ByVal value As Boolean)
            bWeaponsDESERTEAGLEGOLD = value
        End Set
    End Property

    Public Property WeaponsFRAG() As Boolean
        Get
            Return bWeaponsFRAG
        End Get
        Set(ByVal value As Boolean)
            bWeaponsFRAG = value
        End Set
    End Property

    Public Property WeaponsSMOKE() As Boolean
        Get
            Return bWeaponsSMOKE
        End Get
        Set(ByVal value As Boolean)
            bWeaponsSMOKE = value
        End Set
    End Property

    Public Property WeaponsCONCUSSION() As Boolean
        Get
            Return bWeaponsCONCUSSION
        End Get
        Set(ByVal value As Boolean)
            bWeaponsCONCUSSION = value
        End Set
    End Property

    Public Property WeaponsFLASH() As Boolean
        Get
            Return bWeaponsFLASH
        End Get
        Set(ByVal value As Boolean)
            bWeaponsFLASH = value
        End Set
    End Property

    Public Property WeaponsDRAGUNOV() As Boolean
        Get
            Return bWeaponsDRAGUNOV
        End Get
        Set(ByVal value As Boolean)
            bWeaponsDRAGUNOV = value
        End Set
    End Property

    Public Property WeaponsM40A3() As Boolean
        Get
            Return bWeaponsM40A3
        End Get
        Set(ByVal value As Boolean)
            bWeaponsM40A3 = value
        End Set
    End Property

    Public Property WeaponsBARRETT() As Boolean
        Get
            Return bWeaponsBARRETT
        End Get
        Set(ByVal value As Boolean)
            bWeaponsBARRETT = value
        End Set
    End Property

    Public Property WeaponsREMINGTON700() As Boolean
        Get
            Return bWeaponsREMINGTON700
        End Get
        Set(ByVal value As Boolean)
            bWeaponsREMINGTON700 = value
        End Set
    End Property

    Public Property WeaponsM21() As Boolean
        Get
            Return bWeaponsM21
        End Get
        Set(ByVal value As Boolean)
            bWeaponsM21 = value
        End Set
    End Property

    Public Property WeaponsSAW() As Boolean
        Get
            Return bWeaponsSAW
        End Get
        Set(ByVal value As Boolean)
            bWeaponsSAW = value
        End Set
    End Property

    Public Property WeaponsRPD() As Boolean
        Get
            Return bWeaponsRPD
        End Get
        Set(ByVal value As Boolean)
            bWeaponsRPD = value
        End Set
    End Property

    Public Property WeaponsM60E4() As Boolean
        Get
            Return bWeaponsM60E4
        End Get
        Set(ByVal value As Boolean)
            bWeaponsM60E4 = value
        End Set
    End Property

    Public Property WeaponsM1014() As Boolean
        Get
            Return bWeaponsM1014
        End Get
        Set(ByVal value As Boolean)
            bWeaponsM1014 = value
        End Set
    End Property

    Public Property WeaponsWINCHESTER1200() As Boolean
        Get
            Return bWeaponsWINCHESTER1200
        End Get
        Set(ByVal value As Boolean)
            bWeaponsWINCHESTER1200 = value
        End Set
    End Property

    Public Property WeaponsM16() As Boolean
        Get
            Return bWeaponsM16
        End Get
        Set(ByVal value As Boolean)
            bWeaponsM16 = value
        End Set
    End Property

    Public Property WeaponsAK47() As Boolean
        Get
            Return bWeaponsAK47
        End Get
        Set(ByVal value As Boolean)
            bWeaponsAK47 = value
        End Set
    End Property

    Public Property WeaponsM4() As Boolean
        Get
            Return bWeaponsM4
        End Get
        Set(ByVal value As Boolean)
            bWeaponsM4 = value
        End Set
    End Property

    Public Property WeaponsG3() As Boolean
        Get
            Return bWeaponsG3
        End Get
        Set(ByVal value As Boolean)
            bWeaponsG3 = value
        End Set
    End Property

    Public Property WeaponsG36C() As Boolean
        Get
            Return bWeaponsG36C
        End Get
        Set(ByVal value As Boolean)
            bWeaponsG36C = value
        End Set
    End Property

    Public Property WeaponsM14() As Boolean
        Get
            Return bWeaponsM14
        End Get
        Set(ByVal value As Boolean)
            bWeaponsM14 = value
        End Set
    End Property

    Public Property WeaponsMP44() As Boolean
        Get
            Return bWeaponsMP44
        End Get
        Set(ByVal value As Boolean)
            bWeaponsMP44 = value
        End Set
    End Property

    ''' <summary>
    ''' AttachmentsSMGNone reads and writes bAttachmentsSMGNone alone. For example,
    ''' AttachmentsSMGNone = True followed by AttachmentsSMGScope = True leaves both reading True,
    ''' because neither setter clears the other.
    ''' </summary>
    Public Property AttachmentsSMGNone() As Boolean
        Get
            Return bAttachmentsSMGNone
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsSMGNone = value
        End Set
    End Property

    Public Property AttachmentsSMGRedDot() As Boolean
        Get
            Return bAttachmentsSMGRedDot
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsSMGRedDot = value
        End Set
    End Property

    Public Property AttachmentsSMGSilencer() As Boolean
        Get
            Return bAttachmentsSMGSilencer
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsSMGSilencer = value
        End Set
    End Property

    Public Property AttachmentsSMGScope() As Boolean
        Get
            Return bAttachmentsSMGScope
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsSMGScope = value
        End Set
    End Property

    Public Property AttachmentsAssaultNone() As Boolean
        Get
            Return bAttachmentsAssaultNone
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsAssaultNone = value
        End Set
    End Property

    ''' <summary>
    ''' AttachmentsAssaultLauncher is the one attachment entry that no other group has, which is why
    ''' Assault is the only group with five entries.
    ''' </summary>
    Public Property AttachmentsAssaultLauncher() As Boolean
        Get
            Return bAttachmentsAssaultLauncher
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsAssaultLauncher = value
        End Set
    End Property

    Public Property AttachmentsAssaultRedDot() As Boolean
        Get
            Return bAttachmentsAssaultRedDot
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsAssaultRedDot = value
        End Set
    End Property

    Public Property AttachmentsAssaultSilencer() As Boolean
        Get
            Return bAttachmentsAssaultSilencer
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsAssaultSilencer = value
        End Set
    End Property

    Public Property AttachmentsAssaultScope() As Boolean
        Get
            Return bAttachmentsAssaultScope
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsAssaultScope = value
        End Set
    End Property

    ''' <summary>
    ''' The Shotgun group has three properties: None, RedDot and Grip, with no Scope or Silencer
    ''' entry. The Sniper and Pistol groups further down have only two each.
    ''' </summary>
    Public Property AttachmentsShotgunNone() As Boolean
        Get
            Return bAttachmentsShotgunNone
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsShotgunNone = value
        End Set
    End Property

    Public Property AttachmentsShotgunRedDot() As Boolean
        Get
            Return bAttachmentsShotgunRedDot
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsShotgunRedDot = value
        End Set
    End Property

    Public Property AttachmentsShotgunGrip() As Boolean
        Get
            Return bAttachmentsShotgunGrip
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsShotgunGrip = value
        End Set
    End Property

    Public Property AttachmentsLMGNone() As Boolean
        Get
            Return bAttachmentsLMGNone
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsLMGNone = value
        End Set
    End Property

    Public Property AttachmentsLMGRedDot() As Boolean
        Get
            Return bAttachmentsLMGRedDot
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsLMGRedDot = value
        End Set
    End Property

    Public Property AttachmentsLMGGrip() As Boolean
        Get
            Return bAttachmentsLMGGrip
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsLMGGrip = value
        End Set
    End Property

    Public Property AttachmentsLMGScope() As Boolean
        Get
            Return bAttachmentsLMGScope
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsLMGScope = value
        End Set
    End Property

    Public Property AttachmentsSniperNone() As Boolean
        Get
            Return bAttachmentsSniperNone
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsSniperNone = value
        End Set
    End Property

    Public Property AttachmentsSniperScope() As Boolean
        Get
            Return bAttachmentsSniperScope
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsSniperScope = value
        End Set
    End Property

    Public Property AttachmentsPistolNone() As Boolean
        Get
            Return bAttachmentsPistolNone
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsPistolNone = value
        End Set
    End Property

    Public Property AttachmentsPistolSilencer() As Boolean
        Get
            Return bAttachmentsPistolSilencer
        End Get
        Set(ByVal value As Boolean)
            bAttachmentsPistolSilencer = value
        End Set
    End Property

    ''' <summary>
    ''' ClassLimitAssault starts the ten class properties: five ClassLimit properties, then five
    ''' ClassDropWeapon properties in the same class order.
    ''' </summary>
    Public Property ClassLimitAssault() As Boolean
        Get
            Return bClassLimitAssault
        End Get
        Set(ByVal value As Boolean)
            bClassLimitAssault = value
        End Set
    End Property

    Public Property ClassLimitSpecOps() As Boolean
        Get
            Return bClassLimitSpecOps
        End Get
        Set(ByVal value As Boolean)
            bClassLimitSpecOps = value
        End Set
    End Property

    Public Property ClassLimitHeavyGunner() As Boolean
        Get
            Return bClassLimitHeavyGunner
        End Get
        Set(ByVal value As Boolean)
            bClassLimitHeavyGunner = value
        End Set
    End Property

    Public Property ClassLimitDemolitions() As Boolean
        Get
            Return bClassLimitDemolitions
        End Get
        Set(ByVal value As Boolean)
            bClassLimitDemolitions = value
        End Set
    End Property

    Public Property ClassLimitSniper() As Boolean
        Get
            Return bClassLimitSniper
        End Get
        Set(ByVal value As Boolean)
            bClassLimitSniper = value
        End Set
    End Property

    ''' <summary>
    ''' ClassDropWeaponAssault writes only bClassDropWeaponAssault. For example, ClassLimitAssault =
    ''' True leaves ClassDropWeaponAssault False, so a change to both settings for one class needs
    ''' two assignments.
    ''' </summary>
    Public Property ClassDropWeaponAssault() As Boolean
        Get
            Return bClassDropWeaponAssault
        End Get
        Set(ByVal value As Boolean)
            bClassDropWeaponAssault = value
        End Set
    End Property

    Public Property ClassDropWeaponSpecOps() As Boolean
        Get
            Return bClassDropWeaponSpecOps
        End Get
        Set(ByVal value As Boolean)
            bClassDropWeaponSpecOps = value
        End Set
    End Property

    Public Property ClassDropWeaponHeavyGunner() As Boolean
        Get
            Return bClassDropWeaponHeavyGunner
        End Get
        Set(ByVal value As Boolean)
            bClassDropWeaponHeavyGunner = value
        End Set
    End Property

    Public Property ClassDropWeaponDemolitions() As Boolean
        Get
            Return bClassDropWeaponDemolitions
        End Get
        Set(ByVal value As Boolean)
            bClassDropWeaponDemolitions = value
        End Set
    End Property

    Public Property ClassDropWeaponSniper() As Boolean
        Get
            Return bClassDropWeaponSniper
        End Get
        Set(ByVal value As Boolean)
            bClassDropWeaponSniper = value
        End Set
    End Property

    ''' <summary>
    ''' The perk properties follow declaration order, which runs alphabetically from ArmorVest to
    ''' SpecialGrenade. Rpg and Rof come after SpecialGrenade, outside that order, so a new perk
    ''' cannot be placed by the alphabet alone.
    ''' </summary>
    Public Property PerksArmorVest() As Boolean
        Get
            Return bPerksArmorVest
        End Get
        Set(ByVal value As Boolean)
            bPerksArmorVest = value
        End Set
    End Property

    Public Property PerksBulletAccuracy() As Boolean
        Get
            Return bPerksBulletAccuracy
        End Get
        Set(ByVal value As Boolean)
            bPerksBulletAccuracy = value
        End Set
    End Property

    Public Property PerksBulletDamage() As Boolean
        Get
            Return bPerksBulletDamage
        End Get
        Set(ByVal value As Boolean)
            bPerksBulletDamage = value
        End Set
    End Property

    Public Property PerksBulletPenetration() As Boolean
        Get
            Return bPerksBulletPenetration
        End Get
        Set(ByVal value As Boolean)
            bPerksBulletPenetration = value
        End Set
    End Property

    Public Property PerksC4() As Boolean
        Get
            Return bPerksC4
        End Get
        Set(ByVal value As Boolean)
            bPerksC4 = value
        End Set
    End Property

    Public Property PerksClaymore() As Boolean
        Get
            Return bPerksClaymore
        End Get
        Set(ByVal value As Boolean)
            bPerksClaymore = value
        End Set
    End Property

    Public Property PerksDetectExplosive() As Boolean
        Get
            Return bPerksDetectExplosive
        End Get
        Set(ByVal value As Boolean)
            bPerksDetectExplosive = value
        End Set
    End Property

    Public Property PerksExplosiveDamage() As Boolean
        Get
            Return bPerksExplosiveDamage
        End Get
        Set(ByVal value As Boolean)
            bPerksExplosiveDamage = value
        End Set
    End Property

    Public Property PerksExtraAmmo() As Boolean
        Get
            Return bPerksExtraAmmo
        End Get
        Set(ByVal value As Boolean)
            bPerksExtraAmmo = value
        End Set
    End Property

    Public Property PerksFastReload() As Boolean
        Get
            Return bPerksFastReload
        End Get
        Set(ByVal value As Boolean)
            bPerksFastReload = value
        End Set
    End Property

    Public Property PerksFragGrenade() As Boolean
        Get
            Return bPerksFragGrenade
        End Get
        Set(ByVal value As Boolean)
            bPerksFragGrenade = value
        End Set
    End Property

    Public Property PerksGpsJammer() As Boolean
        Get
            Return bPerksGpsJammer
        End Get
        Set(ByVal value As Boolean)
            bPerksGpsJammer = value
        End Set
    End Property

    Public Property PerksGrenadePullDeath() As Boolean
        Get
            Return bPerksGrenadePullDeath
        End Get
        Set(ByVal value As Boolean)
            bPerksGrenadePullDeath = value
        End Set
    End Property

    Public Property PerksHoldBreath() As Boolean
        Get
            Return bPerksHoldBreath
        End Get
        Set(ByVal value As Boolean)
            bPerksHoldBreath = value
        End Set
    End Property

    Public Property PerksLongerSprint() As Boolean
        Get
            Return bPerksLongerSprint
        End Get
        Set(ByVal value As Boolean)
            bPerksLongerSprint = value
        End Set
    End Property

    Public Property PerksParabolic() As Boolean
        Get
            Return bPerksParabolic
        End Get
        Set(ByVal value As Boolean)
            bPerksParabolic = value
        End Set
    End Property

    Public Property PerksPistolDeath() As Boolean
        Get
            Return bPerksPistolDeath
        End Get
        Set(ByVal value As Boolean)
            bPerksPistolDeath = value
        End Set
    End Property

    Public Property PerksQuieter() As Boolean
        Get
            Return bPerksQuieter
        End Get
        Set(ByVal value As Boolean)
            bPerksQuieter = value
        End Set
    End Property

    Public Property PerksSpecialGrenade() As Boolean
        Get
            Return bPerksSpecialGrenade
        End Get
        Set(ByVal value As Boolean)
            bPerksSpecialGrenade = value
        End Set
    End Property

    Public Property PerksRpg() As Boolean
        Get
            Return bPerksRpg
        End Get
        Set(ByVal value As Boolean)
            bPerksRpg = value
        End Set
    End Property

    ''' <summary>
    ''' Like every other property, PerksRof has both a Get and a Set, and neither is restricted. Any
    ''' code holding this object can clear a flag as easily as set it, and assigning False here
    ''' makes this one flag read False, just as ResetAll does for all of them.
    ''' </summary>
    Public Property PerksRof() As Boolean
        Get
            Return bPerksRof
        End Get
        Set(ByVal value As Boolean)
            bPerksRof = value
        End Set
    End Property
End Class
