' Declares the controls, dialogs, menus and Windows Forms timers of a main window whose tab pages
' group connection details, general and other server settings, players, messages, class perks,
' system options and a control page for starting and stopping a server. Each field only holds a
' reference and is Nothing until a control is assigned to it. The controls are declared
' WithEvents, so handlers in the class can attach through Handles clauses, and assigning a new
' instance to a field moves those handlers to the new instance. The timers run periodic work on
' the UI thread. The last three fields hold state shared across the class: a command autocomplete
' list, the connection time and a clsFTP instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Groups non-visual components so they are released together: disposing the container disposes
    ''' every component added to it, and anything not added to it has to be disposed on its own.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Only the selected page's controls are visible, but controls on other pages keep their
    ''' values, and code can read or set them while their page is hidden. SelectedIndex or
    ''' SelectedTab identifies the page in front.
    ''' </summary>
    Friend WithEvents tbMAX As System.Windows.Forms.TabControl
    Friend WithEvents tpConnect As System.Windows.Forms.TabPage
    Friend WithEvents tpServerGeneral As System.Windows.Forms.TabPage
    Friend WithEvents gbServerGeneralInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' The numeric server settings in this group are plain TextBoxes, so their Text can hold any
    ''' characters or be empty. Code that treats them as numbers has to parse them and decide what
    ''' to do with blank or non-numeric text before sending or comparing.
    ''' </summary>
    Friend WithEvents txtServerReconnectLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtServerTempBanDuration As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtServerPublicClients As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtServerMaps As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtServerPrivateClients As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtServerMinPing As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtServerMaxRate As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtServerMaxPing As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' The client limits and ping bounds are strings like the other server fields. A check such as
    ''' minimum ping not exceeding maximum ping can only happen after both are parsed, because
    ''' comparing the raw strings "90" and "100" orders them by characters, not by value.
    ''' </summary>
    Friend WithEvents txtServerMaxClients As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtServerShortVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtServerProtocol As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtServerMapName As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtServerGameName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtServerGameType As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtServerWebsite As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtServerLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtServerEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtServerAdmin As System.Windows.Forms.TextBox
    Friend WithEvents txtServerHostName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tpPlayers As System.Windows.Forms.TabPage
    Friend WithEvents tpSystem As System.Windows.Forms.TabPage
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents lblConnectRconPassword As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblConnectServerName As System.Windows.Forms.Label
    Friend WithEvents txtConnectServerName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the password as ordinary text unless PasswordChar or UseSystemPasswordChar is set on
    ''' the control. Its Text is read whenever a command needs the password, so clearing it affects
    ''' later commands, not ones already sent.
    ''' </summary>
    Friend WithEvents txtConnectRconPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtConnectServerIP As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A port read from this box must parse to an integer from 0 to 65535 before it can be used as
    ''' a network port. Text such as "28960x" or an empty string fails Integer.TryParse, and 70000
    ''' parses but is out of range.
    ''' </summary>
    Friend WithEvents txtConnectServerPort As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SelectedIndex is -1 when no entry is selected, for example on an empty list or after
    ''' Items.Clear. Handlers that use it as an index into a stored list of servers must handle that
    ''' case first.
    ''' </summary>
    Friend WithEvents lstConnectServers As System.Windows.Forms.ListBox
    Friend WithEvents gbPlayers As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPlayerSave As System.Windows.Forms.Button
    Friend WithEvents chkPlayerFullDataRow As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayersGUID As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerNameNoColour As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPlayerKickAll As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerBan As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerTempBan As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerKick As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerGetList As System.Windows.Forms.Button
    Friend WithEvents gpPlayerMessage As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPlayerMsg8 As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerMsg7 As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerMsg6 As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerMsg5 As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerMsg4 As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerMsg3 As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerMsg2 As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerMsg1 As System.Windows.Forms.Button
    Friend WithEvents cmdSetPlayerMessages As System.Windows.Forms.Button
    Friend WithEvents cmdPlayerSendMessage As System.Windows.Forms.Button
    Friend WithEvents txtPlayerMessageText As System.Windows.Forms.TextBox
    Friend WithEvents gbAutoPlayers As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept between Minimum and Maximum. Comparing it with an
    ''' integer ping or retry count needs a conversion, and assigning a value outside that range
    ''' from code throws ArgumentOutOfRangeException instead of clamping.
    ''' </summary>
    Friend WithEvents nudPlayerHighPing As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudplayerAutoKickHighPingTrys As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkPlayerAutoKickHighPing As System.Windows.Forms.CheckBox
    Friend WithEvents nudPlayerAutoKick999Trys As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkPlayerAutoKick999 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Setting Checked from code also raises CheckedChanged, so a handler that starts or stops
    ''' automatic updates also runs when settings are loaded, not only when the user clicks.
    ''' </summary>
    Friend WithEvents chkAutoUpdatePlayerList As System.Windows.Forms.CheckBox
    Friend WithEvents nudAutoUpdatePlayerListFreq As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Rows can be added directly or come from a DataSource, but not both. Once a DataSource is
    ''' set, Rows.Add throws InvalidOperationException, so refreshing the player list has to follow
    ''' the same route every time.
    ''' </summary>
    Friend WithEvents dgPlayers As System.Windows.Forms.DataGridView
    Friend WithEvents lstMessageQ As System.Windows.Forms.ListBox
    Friend WithEvents lstAdminMessages As System.Windows.Forms.ListBox
    Friend WithEvents cmdAdminClearMessages As System.Windows.Forms.Button
    Friend WithEvents msRconMAX As System.Windows.Forms.MenuStrip
    Friend WithEvents menuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ssRconMAX As System.Windows.Forms.StatusStrip
    Friend WithEvents cmdServerGeneralSend As System.Windows.Forms.Button
    Friend WithEvents cmdServerGeneralGet As System.Windows.Forms.Button
    Friend WithEvents gbServerPassword As System.Windows.Forms.GroupBox
    Friend WithEvents cmdServerPasswordClear As System.Windows.Forms.Button
    Friend WithEvents cmdServerPasswordSet As System.Windows.Forms.Button
    Friend WithEvents txtServerPassword As System.Windows.Forms.TextBox
    Friend WithEvents gbServerGeneralMisc As System.Windows.Forms.GroupBox
    Friend WithEvents chkServerPure As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerPunkBuster As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerAntilag As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerAllowAnonymous As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerDissableClientConsole As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerFloodProtect As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerCompassShowenEmies As System.Windows.Forms.CheckBox
    Friend WithEvents gbPrivateClientPassword As System.Windows.Forms.GroupBox
    Friend WithEvents txtServerPrivateClientPassword As System.Windows.Forms.TextBox
    Friend WithEvents cmdServerPrivateClientPasswordClear As System.Windows.Forms.Button
    Friend WithEvents cmdServerPrivateClientPasswordSet As System.Windows.Forms.Button
    Friend WithEvents gbShutDownServer As System.Windows.Forms.GroupBox
    Friend WithEvents cmdServerShutDown As System.Windows.Forms.Button
    Friend WithEvents tpServerOther As System.Windows.Forms.TabPage
    Friend WithEvents gbFriendlyFire As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A RadioButton with AutoCheck clears its siblings in the same parent container. While these
    ''' four friendly-fire choices share a container, at most one is checked, and reading the
    ''' setting means testing each Checked in turn.
    ''' </summary>
    Friend WithEvents rbServerFriendlyFireShared As System.Windows.Forms.RadioButton
    Friend WithEvents rbServerFriendlyFireReflective As System.Windows.Forms.RadioButton
    Friend WithEvents rbServerFriendlyNormal As System.Windows.Forms.RadioButton
    Friend WithEvents rbServerFriendlyFireOff As System.Windows.Forms.RadioButton
    Friend WithEvents cmdServerOtherSend As System.Windows.Forms.Button
    Friend WithEvents cmdServerOtherGet As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing until an item is chosen or set from code.
    ''' Reading the voice quality before that needs a fallback.
    ''' </summary>
    Friend WithEvents cbServerVoiceQuallity As System.Windows.Forms.ComboBox
    Friend WithEvents chkServerVoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerKillCam As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerVotingAllow As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value must stay between Minimum and Maximum, or assigning it throws
    ''' ArgumentOutOfRangeException. A progress count derived from work done has to be clamped, or
    ''' Maximum set, before it is assigned.
    ''' </summary>
    Friend WithEvents ssProgress As System.Windows.Forms.ToolStripProgressBar
    ''' <summary>
    ''' A Windows Forms Timer raises Tick through the message loop on the UI thread. Its handler can
    ''' touch controls directly, but a slow handler freezes the window. Tick only fires while
    ''' Enabled is True, and Interval is in milliseconds and must be greater than zero.
    ''' </summary>
    Friend WithEvents tmrAdvert As System.Windows.Forms.Timer
    Friend WithEvents cmdAddServer As System.Windows.Forms.Button
    Friend WithEvents cmdServerSave As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteServer As System.Windows.Forms.Button
    Friend WithEvents tmrPlayerList As System.Windows.Forms.Timer
    ''' <summary>
    ''' Because all these timers tick on the same thread, their handlers never run at the same time.
    ''' Ticks that fall due while a handler is still running are not queued one per interval, so a
    ''' long handler simply makes the next tick late.
    ''' </summary>
    Friend WithEvents tmrProcessData As System.Windows.Forms.Timer
    Friend WithEvents tmrPlayerAutoUpdate As System.Windows.Forms.Timer
    Friend WithEvents menuCOD4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuRunCOD4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuRunCOD4Connect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuRunCOD4ConnectPriate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuRunCOD4ConnectPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbServerConnect As System.Windows.Forms.GroupBox
    Friend WithEvents chkServerTeamBalance As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtServerTimeOut As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtServerConnectionTimeOut As System.Windows.Forms.TextBox
    Friend WithEvents gbServerSpectate As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The three spectate choices, like the friendly-fire ones, are only mutually exclusive while
    ''' they share one parent container. Code that sets the mode must set Checked on exactly one of
    ''' them.
    ''' </summary>
    Friend WithEvents rbServerSpectateFree As System.Windows.Forms.RadioButton
    Friend WithEvents rbServerSpectateTeam As System.Windows.Forms.RadioButton
    Friend WithEvents rbServerSpectateOff As System.Windows.Forms.RadioButton
    Friend WithEvents chkServerHardcore As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerOldSchool As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerPerks As System.Windows.Forms.CheckBox
    Friend WithEvents chkServerHeadShotsOnly As System.Windows.Forms.CheckBox
    Friend WithEvents lblPriroVel As System.Windows.Forms.Label
    Friend WithEvents cmdMessagesAutoMessageCyan As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesAutoMessagePink As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesAutoMessageBlue As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesAutoMessageGreen As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesAutoMessageYellow As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesAutoMessageBlack As System.Windows.Forms.Button
    Friend WithEvents cmdMessagesAutoMessageRed As System.Windows.Forms.Button
    Friend WithEvents cmdMessageNewEdit As System.Windows.Forms.Button
    Friend WithEvents cmdMessageGroupAdd As System.Windows.Forms.Button
    Friend WithEvents txtMessagesGroupNew As System.Windows.Forms.TextBox
    Friend WithEvents txtMessagesNewEdit As System.Windows.Forms.TextBox
    Friend WithEvents lblMessagesNewEdit As System.Windows.Forms.Label
    Friend WithEvents lblMessagesNewGroup As System.Windows.Forms.Label
    Friend WithEvents cmdMessageGroupDelete As System.Windows.Forms.Button
    Friend WithEvents cmdMessageDelete As System.Windows.Forms.Button
    Friend WithEvents cmdMessageSave As System.Windows.Forms.Button
    Friend WithEvents cmdMessageMoveDown As System.Windows.Forms.Button
    Friend WithEvents cmdMessageMoveUP As System.Windows.Forms.Button
    Friend WithEvents lstMessagesGroups As System.Windows.Forms.ListBox
    Friend WithEvents lstMessagesMessage As System.Windows.Forms.ListBox
    ''' <summary>
    ''' TrackBar.Value is an integer between Minimum and Maximum, and the frequency text box next to
    ''' it holds plain text. The two show the same number only when code copies one into the other,
    ''' so either can be stale if only one is updated.
    ''' </summary>
    Friend WithEvents tbAutoMessage As System.Windows.Forms.TrackBar
    Friend WithEvents txtMessageAutoFrequency As System.Windows.Forms.TextBox
    Friend WithEvents chkMessagesAutoSend As System.Windows.Forms.CheckBox
    Friend WithEvents lblMessageSendFreq As System.Windows.Forms.Label
    ''' <summary>
    ''' The send frequency only reaches this timer when code assigns its Interval in milliseconds. A
    ''' setting of 5 minutes, for example, becomes 5 * 60 * 1000 = 300000, and changing the track
    ''' bar alone does not alter when the next Tick fires.
    ''' </summary>
    Friend WithEvents tmrAutoMessage As System.Windows.Forms.Timer
    Friend WithEvents ssSponsor1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssSponsor2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssSponsor3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblServerResponse As System.Windows.Forms.Label
    Friend WithEvents chkSystemOutPutToFile As System.Windows.Forms.CheckBox
    Friend WithEvents gbMapsLuckDip As System.Windows.Forms.GroupBox
    Friend WithEvents chkMapsLuckyDipFreeForAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkMapsLuckyDipSearchAndDestroy As System.Windows.Forms.CheckBox
    Friend WithEvents chkMapsLuckyDipHeadQuaters As System.Windows.Forms.CheckBox
    Friend WithEvents chkMapsLuckyDipDomination As System.Windows.Forms.CheckBox
    Friend WithEvents chkMapsLuckyDipSabotage As System.Windows.Forms.CheckBox
    Friend WithEvents cmdMapsLuckDip As System.Windows.Forms.Button
    ''' <summary>
    ''' The 10, 20 and 30 choices are radio buttons, so a count is read by checking which one has
    ''' Checked set. If none is checked, which can happen before any is set, the count needs a
    ''' default.
    ''' </summary>
    Friend WithEvents rbMapsLuckyDip30 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMapsLuckyDip20 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMapsLuckyDip10 As System.Windows.Forms.RadioButton
    Friend WithEvents chkMapsLuckDipWar As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPlayerUnBanPlayer As System.Windows.Forms.Button
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtGameModeDomSpawnDelay As System.Windows.Forms.TextBox
    Friend WithEvents txtGameModeDmSpawnDelay As System.Windows.Forms.TextBox
    Friend WithEvents txtGameModeWarSpawnDelay As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents chkPerksExplosiveDamage As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksDetectExplosive As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksLongerSprint As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksQuieter As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksHoldBreath As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksGpsJammer As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksParabolic As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksRpg As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksClaymore As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksC4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerksSpecialGrenade As System.Windows.Forms.CheckBox
    Friend WithEvents gbPerks3 As System.Windows.Forms.GroupBox
    Friend WithEvents gbPerks2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPerks3Get As System.Windows.Forms.Button
    Friend WithEvents cmdPerks2Get As System.Windows.Forms.Button
    Friend WithEvents cmdPerks1Get As System.Windows.Forms.Button
    Friend WithEvents gbUpdateCheck As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Like the auto-message track bar, its integer Value and the paired text box stay in step only
    ''' when code copies one into the other.
    ''' </summary>
    Friend WithEvents tbUpdateFrequency As System.Windows.Forms.TrackBar
    Friend WithEvents txtUpdateFrequency As System.Windows.Forms.TextBox
    Friend WithEvents chkGamePlayOptionsRestartMap As System.Windows.Forms.CheckBox
    Friend WithEvents tpMyCP As System.Windows.Forms.TabPage
    Friend WithEvents lblCPmessage As System.Windows.Forms.Label
    Friend WithEvents gbCP As System.Windows.Forms.GroupBox
    Friend WithEvents txtCPCommandLine As System.Windows.Forms.TextBox
    Friend WithEvents cmdCPStartServer As System.Windows.Forms.Button
    Friend WithEvents chkCPfs_savepath As System.Windows.Forms.CheckBox
    Friend WithEvents gbCPCommandLineParrameters As System.Windows.Forms.GroupBox
    Friend WithEvents chkCPmap_rotate As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPexec As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPsv_punkbuster As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPNetPort As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPNetIP As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPDedicated As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The port entered for the command line, like the connection port, only forms a valid argument
    ''' once it parses to an integer from 0 to 65535. An unchecked value is passed on as typed.
    ''' </summary>
    Friend WithEvents txtCPnet_port As System.Windows.Forms.TextBox
    Friend WithEvents txtCPfs_savepath As System.Windows.Forms.TextBox
    Friend WithEvents txtCPnet_ip As System.Windows.Forms.TextBox
    Friend WithEvents txtCPexec As System.Windows.Forms.TextBox
    Friend WithEvents cmdCPfs_SavePath As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a folder. SelectedPath should
    ''' be copied into the save-path box only in that case, because a cancelled dialog leaves the
    ''' previous SelectedPath in place.
    ''' </summary>
    Friend WithEvents fbdMax As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtCPfs_game As System.Windows.Forms.TextBox
    Friend WithEvents chkCPfs_game As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCPdedicated As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCPsv_punkbuster As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCPRestartServer As System.Windows.Forms.Button
    Friend WithEvents cmdCPShutDownServer As System.Windows.Forms.Button
    Friend WithEvents cmdCPSaveSettings As System.Windows.Forms.Button
    Friend WithEvents lblCPCommandLine As System.Windows.Forms.Label
    Friend WithEvents cmdCPUpdateCommandLine As System.Windows.Forms.Button
    Friend WithEvents lblPriroVel2 As System.Windows.Forms.Label
    Friend WithEvents tpClassPerk As System.Windows.Forms.TabPage
    Friend WithEvents cmdClassPerksSend As System.Windows.Forms.Button
    Friend WithEvents lblPriroVel3 As System.Windows.Forms.Label
    Friend WithEvents SplitContFTP As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContPBUCON As System.Windows.Forms.SplitContainer
    Friend WithEvents txtPbuconResize As System.Windows.Forms.TextBox
    Friend WithEvents gbLcmPlayerCount As System.Windows.Forms.GroupBox
    Friend WithEvents lblLcmPlayersInList As System.Windows.Forms.Label
    Friend WithEvents menuPbuconSaveStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The chart comes from the ChartFX Lite library rather than Windows Forms, so that assembly
    ''' has to be referenced and present at run time for the form to load.
    ''' </summary>
    Friend WithEvents ChartLcmPlayerNumbers As SoftwareFX.ChartFX.Lite.Chart
    Friend WithEvents cmdMapListCustom As System.Windows.Forms.Button
    Friend WithEvents PBKickAltToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SourceControl tells which control opened a context menu. A menu shared between controls lets
    ''' the game-mode item handlers find the control that was right-clicked.
    ''' </summary>
    Friend WithEvents ContextMapPic As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DominationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeathMatchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeadquartersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SabotageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchAndDestroyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TeamDeathMatchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbRegistration As System.Windows.Forms.GroupBox
    Friend WithEvents txtSystemID As System.Windows.Forms.TextBox
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents cmdRegKeySet As System.Windows.Forms.Button
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents txtSystemKey As System.Windows.Forms.TextBox
    Friend WithEvents cmdRegKeyClear As System.Windows.Forms.Button
    Friend WithEvents cmdRegKeyRegister As System.Windows.Forms.Button
    Friend WithEvents gbAutoRestart As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoRestart As System.Windows.Forms.CheckBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    ''' <summary>
    ''' Hours, minutes and seconds are three separate Decimal values. A combined restart interval
    ''' has to be built from all three, for example 1, 30 and 15 give 1*3600 + 30*60 + 15 = 5415
    ''' seconds, and leaving one out shifts the restart time.
    ''' </summary>
    Friend WithEvents nudAutoRestartHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAutoRestartSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAutoRestartMinutes As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' A TextBox with AutoCompleteSource set to CustomSource suggests from whichever collection is
    ''' assigned to its AutoCompleteCustomSource. Adding the same string twice keeps both entries.
    ''' </summary>
    Public AutoCompleteForSendCommand As New AutoCompleteStringCollection
    ''' <summary>
    ''' Date is a value type, so until it is assigned this holds Date.MinValue. An elapsed time
    ''' measured from it before a connection time has been stored spans the whole range back to that
    ''' value instead of the session length.
    ''' </summary>
    Public dConnectTime As Date
    ''' <summary>
    ''' Private and not created at declaration, so it stays Nothing until code in this class assigns
    ''' an instance. Any member call before that throws NullReferenceException.
    ''' </summary>
    Private myFtp As clsFTP
End Class
