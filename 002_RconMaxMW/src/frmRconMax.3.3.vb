' Gives the rcon form its hover help. One method creates a single ToolTip, sets how long it waits
' before showing a tip and how long the tip stays up, and then attaches a short text to each
' control in the connect, server, maps, weapons, players, game type, messages and settings areas.
' The method only describes controls; it sends nothing to a server and changes no setting. Many
' texts put an example value or an allowed range on a second line. The method reads the form's
' control fields directly, so it can only run once those controls have been created.
Option Explicit On
Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.IO.Ports
Imports System.Threading

Partial Public Class frmRconMax
    Inherits Form

#Region " Set Up Tool Tips "
    ''' <summary>
    ''' Builds one tooltip provider and gives it every hover text in a single pass. Each line reads
    ''' a control field of Me, so this must be called after the form's controls exist. The regions
    ''' inside follow the same order as the areas of the form, which makes it easier to find the tip
    ''' for a given control.
    ''' </summary>
    Private Sub Set_Up_Tool_Tips()

        ' All controls below share this one ToolTip, so the timing set on the next three lines
        ' applies to every tip on the form. The object is held only in this local variable.
        Dim ToolTip1 As New ToolTip
        ' AutoPopDelay is in milliseconds. 3000 keeps a tip on screen for three seconds while the
        ' pointer rests on a control, and then the tip hides.
        ToolTip1.AutoPopDelay = 3000
        ' InitialDelay of 1000 means the pointer must rest for about one second over a control
        ' before its text appears, so quickly moving across the form does not flash tips.
        ToolTip1.InitialDelay = 1000
        ' ShowAlways lets tips appear even when this form is not the active window.
        ToolTip1.ShowAlways = True

#Region " CONNECT "
        ' Connect area: texts for the server address fields and for the saved-server list with its
        ' add, save and delete buttons.
        ToolTip1.SetToolTip(Me.cmdConnect, "Connect to the select server.")
        ' vbNewLine splits the tip into two lines. The second line gives the expected format and
        ' says that only the address goes here, while the port has its own box.
        ToolTip1.SetToolTip(Me.txtConnectServerIP, "The server IP address." & vbNewLine & "(IP Only, not PORT e.g. xxx.xxx.xxx.xxx)")
        ToolTip1.SetToolTip(Me.txtConnectServerPort, "The server ports number.")
        ToolTip1.SetToolTip(Me.txtConnectRconPassword, "The server Rcon password.")
        ToolTip1.SetToolTip(Me.txtConnectServerName, "The server name.")
        ToolTip1.SetToolTip(Me.lstConnectServers, "Select a server from the list or click add to add a new server to the list.")
        ToolTip1.SetToolTip(Me.cmdAddServer, "Add a server to the list.")
        ToolTip1.SetToolTip(Me.cmdServerSave, "Save changes to server info.")
        ToolTip1.SetToolTip(Me.cmdDeleteServer, "Delete the select server from the list.")

        'Manual
        ToolTip1.SetToolTip(Me.txtSendCommand, "Send a command to the server." & vbNewLine & "[sv_maxping 300]")
        ToolTip1.SetToolTip(Me.cmdSendCommand, "Send the command to the server.")
        ' This box shows the server's reply to a manual command, so its tip describes output
        ' rather than input.
        ToolTip1.SetToolTip(Me.txtManualMessageResponse, "The servers response to your command.")


#End Region

#Region " SERVER "
        'General
        ToolTip1.SetToolTip(Me.txtServerMaps, "Free text describing the maps / game types on this server." & vbNewLine & "(S&D Stock Maps)")
        ToolTip1.SetToolTip(Me.txtServerLocation, "The location of the server." & vbNewLine & "(UK)")
        ToolTip1.SetToolTip(Me.txtServerHostName, "The name of the server." & vbNewLine & "(=]TAG[= HardCore)")
        ToolTip1.SetToolTip(Me.txtServerHostName, "The server admins." & vbNewLine & "(PLAYERONE and PLAYERTWO)")
        ToolTip1.SetToolTip(Me.txtServerWebsite, "The teams website." & vbNewLine & "(www.clan.example)")
        ToolTip1.SetToolTip(Me.txtServerEmail, "The admin / team email address." & vbNewLine & "(admin@clan.example)")
        ' Numeric fields show their accepted range as [low-high] on the second line, with the unit
        ' in parentheses. For example, [0-999] (milliseconds) for the maximum ping. These ranges
        ' are display text only; nothing in this method checks input against them.
        ToolTip1.SetToolTip(Me.txtServerMaxPing, "The maximum Ping a player may join with." & vbNewLine & "[0-999] (milliseconds)")
        ToolTip1.SetToolTip(Me.txtServerMinPing, "Minimum ping." & vbNewLine & "[0-999] (milliseconds)")
        ToolTip1.SetToolTip(Me.txtServerMaxRate, "Maximum rate." & vbNewLine & "[0-25000]")
        ToolTip1.SetToolTip(Me.txtServerMaxClients, "Maximum clients which can connect to the server." & vbNewLine & "[0-32]")
        ' This tip tells the user how private clients should relate to Max Clients. Like the
        ' ranges, that relation is only described here and is not enforced.
        ToolTip1.SetToolTip(Me.txtServerPrivateClients, "The amount of private clients (should be less than Max Clients)." & vbNewLine & "[0-64]")
        ToolTip1.SetToolTip(Me.txtServerReconnectLimit, "The amount of times a client can reconnect." & vbNewLine & "[0-1800]")
        ToolTip1.SetToolTip(Me.txtServerTempBanDuration, "Temp ban duration." & vbNewLine & "[0-3600] (seconds)")
        ToolTip1.SetToolTip(Me.txtServerPassword, "The server password." & vbNewLine & "[MyPassword]")
        ToolTip1.SetToolTip(Me.txtServerPrivateClientPassword, "The password for private clients." & vbNewLine & "[MyPassword]")
        ' Get and Send form a pair: Get fills the fields from the server, and Send pushes the
        ' edited values back.
        ToolTip1.SetToolTip(Me.cmdServerGeneralGet, "Get information from the server.")
        ToolTip1.SetToolTip(Me.cmdServerGeneralSend, "Send information changes to the server.")

        ' Shut down and restart share one button, so its tip names both actions.
        ToolTip1.SetToolTip(Me.cmdServerShutDown, "Shut down / restart the server.")

        ' Check boxes act as on/off switches. Voice quality is a combo box, so its tip says "set"
        ' rather than "enable / disable".
        ToolTip1.SetToolTip(Me.chkServerVotingAllow, "Enable / disable voting.")
        ToolTip1.SetToolTip(Me.chkServerKillCam, "Enable / disable kill cam.")
        ToolTip1.SetToolTip(Me.chkServerTeamBalance, "Enable / disable team balance.")
        ToolTip1.SetToolTip(Me.chkServerVoice, "Enable / disable voice.")
        ToolTip1.SetToolTip(Me.cbServerVoiceQuallity, "Set the voice quality.")
        ' Both timeouts are in seconds with the same 0-1800 range shown on the second line.
        ToolTip1.SetToolTip(Me.txtServerTimeOut, "Server time out." & vbNewLine & "[0-1800] (seconds)")
        ToolTip1.SetToolTip(Me.txtServerConnectionTimeOut, "Connection time out." & vbNewLine & "[0-1800] (seconds)")

        ' Game-server restart action with a single-line tip.
        ToolTip1.SetToolTip(Me.cmdPBrestart, "Restart punkBuster.")

        ' Friendly fire uses four radio buttons, so exactly one mode is picked at a time. Each tip
        ' names the mode its button selects.
        ToolTip1.SetToolTip(Me.rbServerFriendlyFireOff, "Set friendly fire to OFF.")
        ToolTip1.SetToolTip(Me.rbServerFriendlyFireReflective, "Set friendly fire to REFLECTTIVE.")
        ToolTip1.SetToolTip(Me.rbServerFriendlyFireShared, "Set friendly fire to SHARED.")
        ToolTip1.SetToolTip(Me.rbServerFriendlyNormal, "Set friendly fire to NORMAN (ON).")

        ' Spectate uses three radio buttons, each naming the mode it selects.
        ToolTip1.SetToolTip(Me.rbServerSpectateFree, "Set specate to FREE.")
        ToolTip1.SetToolTip(Me.rbServerSpectateOff, "Set specate to OFF.")
        ToolTip1.SetToolTip(Me.rbServerSpectateTeam, "Set specate to TEAM ONLY.")

        'Other settings
        ToolTip1.SetToolTip(Me.cmdServerOtherGet, "Get information from the server.")
        ToolTip1.SetToolTip(Me.cmdServerOtherSend, "Send information changes to the server.")

        ToolTip1.SetToolTip(Me.chkServerOldSchool, "Enable Old School game mode.")
        ' The perks check box applies inside Old School mode, so its tip ties it to the Old School
        ' option above.
        ToolTip1.SetToolTip(Me.chkServerPerks, "Enable / disable perks in Old School game mode.")
        ToolTip1.SetToolTip(Me.chkServerHardcore, "Enable Hard Core game mode.")
        ' The hard points tip lists, in parentheses, the three kinds that the following
        ' allow-artillery, allow-helicopter and allow/force-UAV boxes control one by one.
        ToolTip1.SetToolTip(Me.chkServerHardPoints, "Enable / disable hard points." & vbNewLine & "(UAV / ARTILLERY / HELOCOPTER)")
        ToolTip1.SetToolTip(Me.chkServerAllowArtillery, "Allow artillery.")
        ToolTip1.SetToolTip(Me.chkServerAllowHelicopter, "Allow helicopters.")
        ToolTip1.SetToolTip(Me.chkServerAllowUav, "Allow UAV.")
        ToolTip1.SetToolTip(Me.chkServerForceUav, "Force UAV.")
        ToolTip1.SetToolTip(Me.chkServerHeadShotsOnly, "Only count head shots.")
#End Region

#Region " MAPS "
        ' Maps area: a list of available maps, a rotation text box, and buttons for map control
        ' and for building the rotation.
        ToolTip1.SetToolTip(Me.lstMaps, "List of maps.")
        ToolTip1.SetToolTip(Me.txtMapRotation, "The map rotation that will be playerd on the server.")
        ' Fast restart and restart are separate buttons. The tips tell them apart: one restarts
        ' without reloading the map, the other reloads it.
        ToolTip1.SetToolTip(Me.cmdMapFastRestart, "Restart the current map with out reloading it.")
        ' The map list can be loaded from a local source or from the server, so there are two load
        ' buttons.
        ToolTip1.SetToolTip(Me.cmdMapListLoadLocal, "Load the local map list.")
        ToolTip1.SetToolTip(Me.cmdMapListLoadServer, "Load the map list from the server.")
        ToolTip1.SetToolTip(Me.cmdMapLoadMap, "Load / play the map currently selected in the map list.")
        ToolTip1.SetToolTip(Me.cmdMapNextMap, "Load / play the next map in the server rotation.")
        ToolTip1.SetToolTip(Me.cmdMapRestart, "Restart / reload the current map.")
        ' Both add buttons insert maps for whichever game type is currently chosen among the
        ' rotation radio buttons below.
        ToolTip1.SetToolTip(Me.cmdMapRotationAddAll, "Add all maps in the map list into the map rotaion for the currently selected game type.")
        ToolTip1.SetToolTip(Me.cmdMapRotationAddMap, "Add the selected map from the map list into the map rotaion for the currently selected game type.")
        ToolTip1.SetToolTip(Me.cmdMapRotationClear, "Clear the map rotation list.")
        ToolTip1.SetToolTip(Me.cmdMapRotationget, "Get the map rotation from the server.")
        ToolTip1.SetToolTip(Me.cmdMapRotationSend, "Send the map rotation to the server.")
        ' All six game-type radio buttons share one identical text, since they differ only in
        ' which game type is chosen for a map added to the rotation.
        ToolTip1.SetToolTip(Me.rbMapRotationDm, "The game type that is to be played for the map being added to the server rotation.")
        ToolTip1.SetToolTip(Me.rbMapRotationDom, "The game type that is to be played for the map being added to the server rotation.")
        ToolTip1.SetToolTip(Me.rbMapRotationKoth, "The game type that is to be played for the map being added to the server rotation.")
        ToolTip1.SetToolTip(Me.rbMapRotationSab, "The game type that is to be played for the map being added to the server rotation.")
        ToolTip1.SetToolTip(Me.rbMapRotationSd, "The game type that is to be played for the map being added to the server rotation.")
        ToolTip1.SetToolTip(Me.rbMapRotationWar, "The game type that is to be played for the map being added to the server rotation.")
        ' Lucky dip check boxes choose which game types may appear in a generated rotation. More
        ' than one can be ticked, unlike the radio buttons above.
        ToolTip1.SetToolTip(Me.chkMapsLuckDipWar, "Selct War for luck dip rotation.")
        ToolTip1.SetToolTip(Me.chkMapsLuckyDipDomination, "Selct Domination for luck dip rotation.")
        ToolTip1.SetToolTip(Me.chkMapsLuckyDipFreeForAll, "Selct Free For All for luck dip rotation.")
        ToolTip1.SetToolTip(Me.chkMapsLuckyDipHeadQuaters, "Selct Head Quaters for luck dip rotation.")
        ToolTip1.SetToolTip(Me.chkMapsLuckyDipSabotage, "Selct Sabotage for luck dip rotation.")
        ToolTip1.SetToolTip(Me.chkMapsLuckyDipSearchAndDestroy, "Selct Search and Destroy for luck dip rotation.")
        ' The three radio buttons pick the size of the lucky dip rotation: 10, 20 or 30 maps.
        ToolTip1.SetToolTip(Me.rbMapsLuckyDip10, "Create 10 maps in the lucky dip rotation.")
        ToolTip1.SetToolTip(Me.rbMapsLuckyDip20, "Create 20 maps in the lucky dip rotation.")
        ToolTip1.SetToolTip(Me.rbMapsLuckyDip30, "Create 30 maps in the lucky dip rotation.")
        ' The button that builds the lucky dip rotation from the game types and size chosen above.
        ToolTip1.SetToolTip(Me.cmdMapsLuckDip, "Create the lucky dip rotation.")


#End Region

#Region " WEAPONS "
        'Get
        ToolTip1.SetToolTip(Me.cmdWeaponsGetAll, "Get all weapon info.")
        ' Weapons area: one Get button per weapon class plus a Get-all button, all filling the
        ' check boxes below. A single Send button pushes them back.
        ToolTip1.SetToolTip(Me.cmdWeaponsGetAssultRifles, "Get assult rifel weapon info.")
        ToolTip1.SetToolTip(Me.cmdWeaponsGetGrenades, "Get grenade weapon info.")
        ToolTip1.SetToolTip(Me.cmdWeaponsGetLMG, "Get LMG weapon info.")
        ToolTip1.SetToolTip(Me.cmdWeaponsGetPistols, "Get pistorl weapon info.")
        ToolTip1.SetToolTip(Me.cmdWeaponsGetShotguns, "Get shotgun weapon info.")
        ToolTip1.SetToolTip(Me.cmdWeaponsGetSMG, "Get SMG weapon info.")
        ToolTip1.SetToolTip(Me.cmdWeaponsGetSniperRifles, "Get sniper rifel weapon info.")

        'Send
        ToolTip1.SetToolTip(Me.cmdWeaponsSend, "Send weapon info to the server.")


        'All Weapons
        ToolTip1.SetToolTip(Me.chkWeaponsAK47, "Enable / disbale AK47.")
        ' Every weapon and grenade check box gets the same pattern of text, "Enable / disbale"
        ' followed by its name, so a new weapon box can copy any of these lines.
        ToolTip1.SetToolTip(Me.chkWeaponsAK47U, "Enable / disbale AK47U.")
        ToolTip1.SetToolTip(Me.chkWeaponsBarrett, "Enable / disbale Barrett.")
        ToolTip1.SetToolTip(Me.chkWeaponsBeretta, "Enable / disbale Beretta.")
        ToolTip1.SetToolTip(Me.chkWeaponsColt45, "Enable / disbale Colt45.")
        ToolTip1.SetToolTip(Me.chkWeaponsConcussion, "Enable / disbale Concussion nades.")
        ToolTip1.SetToolTip(Me.chkWeaponsDesertEagle, "Enable / disbale Desert Eagle.")
        ToolTip1.SetToolTip(Me.chkWeaponsDesertEagleGold, "Enable / disbale Desert Eagle Gold.")
        ToolTip1.SetToolTip(Me.chkWeaponsDragunov, "Enable / disbale Dragunov.")
        ToolTip1.SetToolTip(Me.chkWeaponsFlash, "Enable / disbale Flash nades.")
        ToolTip1.SetToolTip(Me.chkWeaponsFrag, "Enable / disbale Frag nades.")
        ToolTip1.SetToolTip(Me.chkWeaponsG3, "Enable / disbale G3.")
        ToolTip1.SetToolTip(Me.chkWeaponsG36C, "Enable / disbale G36C.")
        ToolTip1.SetToolTip(Me.chkWeaponsM1014, "Enable / disbale M1014.")
        ToolTip1.SetToolTip(Me.chkWeaponsM14, "Enable / disbale M14.")
        ToolTip1.SetToolTip(Me.chkWeaponsM16, "Enable / disbale M16.")
        ToolTip1.SetToolTip(Me.chkWeaponsM21, "Enable / disbale M21.")
        ToolTip1.SetToolTip(Me.chkWeaponsM4, "Enable / disbale M4.")
        ToolTip1.SetToolTip(Me.chkWeaponsM40A3, "Enable / disbale M40A3.")
        ToolTip1.SetToolTip(Me.chkWeaponsM60E4, "Enable / disbale M60E4.")
        ToolTip1.SetToolTip(Me.chkWeaponsMP44, "Enable / disbale MP44.")
        ToolTip1.SetToolTip(Me.chkWeaponsMP5, "Enable / disbale MP5.")
        ToolTip1.SetToolTip(Me.chkWeaponsP90, "Enable / disbale P90.")
        ToolTip1.SetToolTip(Me.chkWeaponsRemington700, "Enable / disbale Remington 700.")
        ToolTip1.SetToolTip(Me.chkWeaponsRPD, "Enable / disbale RPD.")
        ToolTip1.SetToolTip(Me.chkWeaponsSAW, "Enable / disbale SAW.")
        ToolTip1.SetToolTip(Me.chkWeaponsSKORPION, "Enable / disbale Skorpion.")
        ToolTip1.SetToolTip(Me.chkWeaponsSmoke, "Enable / disbale Smoke nade.")
        ToolTip1.SetToolTip(Me.chkWeaponsUSP, "Enable / disbale USP.")
        ToolTip1.SetToolTip(Me.chkWeaponsUZI, "Enable / disbale UZI.")
        ToolTip1.SetToolTip(Me.chkWeaponsWinchester1200, "Enable / disbale Winchester 1200.")

#End Region

#Region " PLAYERS "
        ' Players area: fetching the list, managing the selected player, and automatic kick and
        ' refresh options.
        ToolTip1.SetToolTip(Me.cmdPlayerGetList, "Get the player list.")

        'Manage
        ToolTip1.SetToolTip(Me.cmdPlayerBan, "Ban the slected palyer.")
        ' Kick, kick all, ban and temp ban each have their own button. All except kick all act on
        ' the player selected in the list.
        ToolTip1.SetToolTip(Me.cmdPlayerKick, "Kick the selected palyer.")
        ToolTip1.SetToolTip(Me.cmdPlayerKickAll, "Kick all players.")
        ToolTip1.SetToolTip(Me.cmdPlayerTempBan, "Temp ban the slected player.")
        ' cmdPlayerGetList already got this same text above. SetToolTip replaces a control's
        ' earlier text, and here the replacement is identical, so the tip shown does not change.
        ToolTip1.SetToolTip(Me.cmdPlayerGetList, "Get the player list.")

        ' The 999-ping auto kick pairs a check box with a numeric up-down. The up-down sets how
        ' many checks a player must fail before the kick.
        ToolTip1.SetToolTip(Me.chkPlayerAutoKick999, "Auto kick player with a ping of 999.")
        ToolTip1.SetToolTip(Me.nudPlayerAutoKick999Trys, "Kick players with a ping of 999 after this amount of checks.")

        ToolTip1.SetToolTip(Me.cmdPlayerSendMessage, "Send a message to the slected player.")
        ' The message tip tells the user that the player's name is added in front of the text, so
        ' they need not type it.
        ToolTip1.SetToolTip(Me.txtPlayerMessageText, "The message to be sent to the player. This will automatically be prefixed with the player name.")

        ' High-ping auto kick works like the 999 case: a check box plus a count of checks. The
        ' threshold it compares against comes from nudPlayerHighPing further down.
        ToolTip1.SetToolTip(Me.chkPlayerAutoKickHighPing, "Auto kick player with a high ping.")
        ToolTip1.SetToolTip(Me.nudplayerAutoKickHighPingTrys, "Auto kick players with a high ping after this amount of checks.")
        ToolTip1.SetToolTip(Me.chkPlayerNameNoColour, "Remove colour codes from players names.")

        ToolTip1.SetToolTip(Me.chkAutoUpdatePlayerList, "Auto update the player list.")
        ' The auto-update frequency is given in seconds.
        ToolTip1.SetToolTip(Me.nudAutoUpdatePlayerListFreq, "The frequency in seconds to auto update the player lisr.")

        ToolTip1.SetToolTip(Me.nudPlayerHighPing, "High ping threshold.")

        ToolTip1.SetToolTip(Me.cmdSetPlayerMessages, "Set up default player messages.")
#End Region

#Region " GAME TYPE "
        'GET
        ToolTip1.SetToolTip(Me.rbGameModeDomination, "Select Domination game mode.")
        ' Game type area. These radio buttons choose a game mode; they are separate from the
        ' rotation game-type buttons on the maps area.
        ToolTip1.SetToolTip(Me.rbGameModeFreeForAll, "Select Free For All game mode.")
        ToolTip1.SetToolTip(Me.rbGameModeHeadQuarters, "Select Head Quaters game mode.")
        ToolTip1.SetToolTip(Me.rbGameModeSabotage, "Select Sabotage game mode.")
        ToolTip1.SetToolTip(Me.rbGameModeSearchAndDestroy, "Select Search and Destroy game mode.")
        ToolTip1.SetToolTip(Me.rbGameModeWar, "Select War game mode.")

        ' One Get button covers three modes at once (Domination, Free For All and War). Head
        ' Quarters, Sabotage and Search and Destroy each have their own Get button.
        ToolTip1.SetToolTip(Me.cmdGameModeGetDomFfaWar, "Get Domination, Free For All and War info.")
        ToolTip1.SetToolTip(Me.cmdGameModeGetGameType, "Get game mode info.")
        ToolTip1.SetToolTip(Me.cmdGameModeGetKoth, "Get Head Quaters info.")
        ToolTip1.SetToolTip(Me.cmdGameModeGetSab, "Get Sabotage info.")
        ToolTip1.SetToolTip(Me.cmdGameModeGetSd, "Get Search and Destroy info.")

        ' Get-all and a single Send button cover every game-type field on this area.
        ToolTip1.SetToolTip(Me.cmdGameTypeGetAll, "Get all info.")

        'SEND
        ToolTip1.SetToolTip(Me.cmdGameTypeSend, "Send game info to the server.")

        'FFA
        ToolTip1.SetToolTip(Me.txtGameModeDmScoreLimit, "Free For All score limit.")
        ToolTip1.SetToolTip(Me.txtGameModeDmTimeLimit, "Free For All time limit.")

        'DOM
        ToolTip1.SetToolTip(Me.txtGameModeDomScoreLimit, "Dominayiot score limit.")
        ToolTip1.SetToolTip(Me.txtGameModeDomTimeLimit, "Dominayiot time limit.")

        'KOTH
        ToolTip1.SetToolTip(Me.txtGameModeKothAutoDestroyTime, "Head Quaters auto destroy time.")
        ToolTip1.SetToolTip(Me.txtGameModeKothScoreLimit, "Head Quaters score limit.")
        ToolTip1.SetToolTip(Me.txtGameModeKothSpawnTime, "Head Quaters spawn time.")
        ToolTip1.SetToolTip(Me.txtGameModeKothTimeLimit, "Head Quaters time limit.")
        ' Head Quarters mode is a combo box, unlike the other text fields in this group.
        ToolTip1.SetToolTip(Me.cbGameTypeKothKothMode, "Head Quaters mode.")

        'SAB
        ToolTip1.SetToolTip(Me.txtGameModeSabBombTimer, "Sabotage bomb timer.")
        ToolTip1.SetToolTip(Me.txtGameModeSabDefuseTime, "Sabotage defuse timer.")
        ToolTip1.SetToolTip(Me.txtGameModeSabHotPotato, "Sabotage hot potato.")
        ToolTip1.SetToolTip(Me.txtGameModeSabPlantTime, "Sabotage plant time.")
        ToolTip1.SetToolTip(Me.txtGameModeSabRoundSwitch, "Sabotage round switch.")
        ToolTip1.SetToolTip(Me.txtGameModeSabScoreLimit, "Sabotage score limit.")
        ToolTip1.SetToolTip(Me.txtGameModeSabTimeLimit, "Sabotage time limit.")

        'SND
        ToolTip1.SetToolTip(Me.txtGameModeSdBombTimer, "Searcg and Destroy bomb timer.")
        ToolTip1.SetToolTip(Me.txtGameModeSdDefuseTime, "Searcg and Destroy defuse timer.")
        ToolTip1.SetToolTip(Me.txtGameModeSdPlantTime, "Searcg and Destroy plant timer.")
        ToolTip1.SetToolTip(Me.txtGameModeSdRoundSwitch, "Searcg and Destroy round switch.")
        ToolTip1.SetToolTip(Me.txtGameModeSdScoreLimit, "Searcg and Destroy score limit.")
        ToolTip1.SetToolTip(Me.txtGameModeSdTimeLimit, "Searcg and Destroy time limit.")

        'WAR
        ToolTip1.SetToolTip(Me.txtGameModeWarScoreLimit, "War score limit.")
        ToolTip1.SetToolTip(Me.txtGameModeWarTimeLimit, "War time limit.")

        'SPAWN DELAY
        ToolTip1.SetToolTip(Me.txtGameModeDmSpawnDelay, "Free For All spawn delay.")
        ToolTip1.SetToolTip(Me.txtGameModeDomSpawnDelay, "Domination spawn delay.")
        ToolTip1.SetToolTip(Me.txtGameModeWarSpawnDelay, "War spawn delay.")
        ToolTip1.SetToolTip(Me.txtGameModeSabSpawnDelay, "Sabotage spawn delay.")
        ' The Search and Destroy tip adds that lives must be more than 1, since a spawn delay only
        ' matters when a player can respawn.
        ToolTip1.SetToolTip(Me.txtGameModeSdSpawnDelay, "Search and Destroy spawn delay (Number of lives must be more than 1).")

        'NUMBER OF LIVES
        ToolTip1.SetToolTip(Me.txtGameModeSdNumberLives, "Search and Destroy number of lives.")
#End Region

#Region " MESSAGES "
        ' Messages area: groups of automatic server messages, the messages in the selected group,
        ' and a one-off quick message.
        ToolTip1.SetToolTip(Me.lstMessagesGroups, "Server auto message groups.")
        ToolTip1.SetToolTip(Me.lstMessagesMessage, "Server auto messages.")
        ToolTip1.SetToolTip(Me.txtMessageAutoFrequency, "Server auto messages send frequency.")
        ToolTip1.SetToolTip(Me.txtMessagesGroupNew, "Server auto messages new message group.")
        ToolTip1.SetToolTip(Me.txtMessagesNewEdit, "Server auto messages new / edit message.")
        ToolTip1.SetToolTip(Me.txtMessagesQuickMessage, "Quick message.")

        ToolTip1.SetToolTip(Me.cmdMessageDelete, "Delete the selected auto server message.")
        ToolTip1.SetToolTip(Me.cmdMessageGroupAdd, "Add auto server message group.")
        ToolTip1.SetToolTip(Me.cmdMessageGroupDelete, "Delete the selected auto server message groupe.")
        ' Move up and move down change the order of the selected message inside its group.
        ToolTip1.SetToolTip(Me.cmdMessageMoveDown, "Move the selected auto server message down the list.")
        ToolTip1.SetToolTip(Me.cmdMessageMoveUP, "Move the selected auto server message up the list.")
        ToolTip1.SetToolTip(Me.cmdMessageNewEdit, "Add / update the auto server message into the list.")
        ToolTip1.SetToolTip(Me.cmdMessagesQuickmessageSend, "Send the quick message.")
        ToolTip1.SetToolTip(Me.cmdMessagesQuickmessageClear, "Clear the quick message.")

        ' Auto send is turned on or off per message group, not for all groups at once.
        ToolTip1.SetToolTip(Me.chkMessagesAutoSend, "Enable / disable auto message sending for the selected message group.")
        ' The trackbar adjusts the same send frequency as txtMessageAutoFrequency, in seconds.
        ToolTip1.SetToolTip(Me.tbAutoMessage, "Adjust the auto message send frequency (seconds).")
#End Region

#Region " SETTINGS "
        ' Settings area: update checking and launching, data-file maintenance, and the password
        ' that guards the system tab.
        ToolTip1.SetToolTip(Me.cmdSettingsUpdatesGet, "Launch Internet Explorer to get updates for RconMax(MW).")
        ToolTip1.SetToolTip(Me.cmdSettingsUpdateCheck, "Check for available updates to RconMax(MW).")
        ToolTip1.SetToolTip(Me.txtUpdates, "Update information for RconMax(MW).")
        ToolTip1.SetToolTip(Me.cmdCompactDB, "Data file maintenamce.")

        ToolTip1.SetToolTip(Me.txtSystemPassword, "System tab password.")

#End Region

    End Sub
#End Region

End Class
