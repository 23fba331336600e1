' Resets the main form to its starting state by writing fixed values into its controls. It clears
' and recolours text boxes, unticks option boxes, picks a few default selections, sets up the
' status strip, and fills the loadout combo boxes from two-dimensional arrays held outside this
' class part. The single method takes no parameters and instead reads shared values such as
' MyBackColour, sAppVer, the sponsor texts, iAdvertFrequency and bFtpHideFiles. Its last step
' resets the data change flags, so every control write comes before that reset. Strict typing is
' off, which lets integers be assigned straight to Text properties further down.
Option Strict Off
Option Explicit On

Imports System.Net.Sockets

Imports System.Data.OleDb
Imports JRO

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each value written comes from a literal or from a shared member. Each combo list is cleared
    ''' before it is refilled and each field is overwritten rather than appended to, so a second
    ''' call produces the same control state as the first. The sponsor labels are the exception, as
    ''' noted below.
    ''' </summary>
    Private Sub Set_Up_Form_Controls()

        'rcon bucon flags
        modFiles.Delete_PBucon_Log_File(True)
        ' The log file is deleted on the line above before this timer is switched on, so the
        ' timer's first tick finds that file already removed.
        tmrPBUCON.Enabled = True
        chkMonitorReadChat.Checked = True

        ' Clear removes the data rows but keeps the column structure, so the same table can be
        ' refilled later without redefining it.
        dtPBucon.Clear()                                                        ' empty the pbucon dataset
        dFileDataRow = 0                                                        ' first dataline starts at 0

        ' Blanks each existing grid row in place rather than removing it, so the grid keeps its
        ' row count. Cells are looked up by column name, so a column renamed in the designer makes
        ' the lookup fail at run time. Text columns get an empty string and the two counting
        ' columns get 0.
        For Each dgvR As DataGridViewRow In dgvPBuconPlayers.Rows
            dgvPBuconPlayers.Item("Player", dgvR.Index).Value = ""
            dgvPBuconPlayers.Item("Strikes", dgvR.Index).Value = 0
            dgvPBuconPlayers.Item("GUID", dgvR.Index).Value = ""
            dgvPBuconPlayers.Item("Greeting", dgvR.Index).Value = 0
            dgvPBuconPlayers.Item("PlayerColour", dgvR.Index).Value = ""
        Next

        ' With Option Strict Off, the integer 0 is converted to the string "0", so both counters
        ' show a zero rather than an empty box.
        txtPBuconQtyKick.Text = 0
        txtPBuconQtyWarn.Text = 0

        ' MyBackColour is the one shared background colour applied throughout this method, so
        ' changing that value recolours every control touched below.
        txtPBuconQtyKick.BackColor = MyBackColour
        txtPBuconQtyWarn.BackColor = MyBackColour

        ' The FTP hide-files box is not reset to a fixed value but copies the current
        ' bFtpHideFiles setting, so it shows whatever that flag holds at the time of the call.
        chkFtpHideFiles.Checked = bFtpHideFiles
        'end rcon bucon flags


        NotifyMax.Text = "RconMax(MW)"
        RestoreToolStripMenuItem.Text = "Restore"
        ExitToolStripMenuItem.Text = "Exit RconMax(MW)"

        ' The frequency is held in seconds and the timer interval in milliseconds, hence the
        ' factor of 1000. For example, a frequency of 45 gives an interval of 45000. The product
        ' must be a positive number, because a timer interval of zero or less is rejected when
        ' assigned.
        tmrAdvert.Interval = iAdvertFrequency * 1000

        'Set intialtial "bottom form" Status strip values
        ssProgress.ForeColor = Color.LawnGreen
        ' With Maximum and Value both set to 1, the bar shows as full. Value has to lie between
        ' Minimum and Maximum when assigned, so a change that raises Value above 1 must raise
        ' Maximum first.
        ssProgress.Maximum = 1
        ssProgress.Value = 1
        ssWebAddress.Text = "RconMax(MW)"
        ssVersion.Text = "Ver: " & sAppVer
        ' The clock label gets the current local time as abbreviated day name, two-digit day,
        ' abbreviated month name, four-digit year and 24-hour time with seconds. This line writes
        ' it once and nothing else in this method refreshes it.
        ssTime.Text = Format(Now, "ddd dd MMM yyyy HH:mm:ss")

        'Write Sponsore names in bottom strip
        ssSponsor1.Text = sSponsor1Text
        ' A sponsor text of exactly "x" hides the second slot instead of showing it, while the
        ' first slot has no such check and always receives sSponsor1Text. Neither branch sets
        ' Visible back to True, so a slot hidden on one call stays hidden on a later call even if
        ' its text is no longer "x".
        If sSponsor2Text = "x" Then
            ssSponsor2.Visible = False
        Else
            ssSponsor2.Text = sSponsor2Text
        End If

        ' The third slot follows the same "x" rule as the second, including staying hidden once
        ' hidden.
        If sSponsor3Text = "x" Then
            ssSponsor3.Visible = False
        Else
            ssSponsor3.Text = sSponsor3Text
        End If

        'Set "Connect Tab" objects intial colours
        lstConnectServers.BackColor = MyBackColour
        ' From here on, most fields get two writes: an empty Text and the shared colour. The
        ' Connect tab name, IP, port, password and FTP fields only get the colour and keep their
        ' text. The manual response box is the one field in this block that is also emptied.
        txtConnectServerName.BackColor = MyBackColour
        txtConnectServerIP.BackColor = MyBackColour
        txtConnectServerPort.BackColor = MyBackColour
        txtConnectRconPassword.BackColor = MyBackColour
        txtManualMessageResponse.BackColor = MyBackColour
        txtManualMessageResponse.Text = ""
        txtFtpAddress.BackColor = MyBackColour
        txtFtpPassword.BackColor = MyBackColour
        txtFtpUserName.BackColor = MyBackColour
        cmbFtpServerType.BackColor = MyBackColour

        'Set intial "Server" objects to blank
        txtServerHostName.Text = ""
        ' Every server setting box is emptied as well as recoloured, so no earlier value remains
        ' visible once this method has run.
        txtServerHostName.BackColor = MyBackColour
        txtServerPassword.Text = ""
        txtServerPassword.BackColor = MyBackColour
        txtServerMaps.Text = ""
        txtServerMaps.BackColor = MyBackColour
        txtServerAdmin.Text = ""
        txtServerAdmin.BackColor = MyBackColour
        txtServerWebsite.Text = ""
        txtServerWebsite.BackColor = MyBackColour
        txtServerEmail.Text = ""
        txtServerEmail.BackColor = MyBackColour
        txtServerLocation.Text = ""
        txtServerLocation.BackColor = MyBackColour
        txtServerPrivateClientPassword.Text = ""
        txtServerPrivateClientPassword.BackColor = MyBackColour
        txtServerMinPing.Text = ""
        txtServerMinPing.BackColor = MyBackColour
        txtServerMaxPing.Text = ""
        txtServerMaxPing.BackColor = MyBackColour
        txtServerMaxRate.Text = ""
        txtServerMaxRate.BackColor = MyBackColour
        txtServerMaxClients.Text = ""
        txtServerMaxClients.BackColor = MyBackColour
        txtServerPrivateClients.Text = ""
        txtServerPrivateClients.BackColor = MyBackColour
        txtServerTempBanDuration.Text = ""
        txtServerTempBanDuration.BackColor = MyBackColour

        'Set intial "Commands Tab" objects to blank
        txtSendCommand.Text = ""
        txtSendCommand.BackColor = MyBackColour
        txtServerGameName.Text = ""
        txtServerGameName.BackColor = MyBackColour
        txtServerShortVersion.Text = ""
        txtServerShortVersion.BackColor = MyBackColour
        txtServerGameType.Text = ""
        txtServerGameType.BackColor = MyBackColour
        txtServerMapName.Text = ""
        txtServerMapName.BackColor = MyBackColour
        txtServerPublicClients.Text = ""
        txtServerPublicClients.BackColor = MyBackColour
        txtServerProtocol.Text = ""
        txtServerProtocol.BackColor = MyBackColour
        txtServerReconnectLimit.Text = ""
        txtServerReconnectLimit.BackColor = MyBackColour
        ' All server option boxes start unticked, whatever their state before the call.
        chkServerAntilag.Checked = False
        chkServerPure.Checked = False
        chkServerPunkBuster.Checked = False
        chkServerFloodProtect.Checked = False
        chkServerAllowAnonymous.Checked = False
        chkServerDissableClientConsole.Checked = False
        chkServerCompassShowenEmies.Checked = False
        txtPBversion.Text = ""


        'heli
        txtHeliMaxHealth.Text = ""
        txtHeliMaxHealth.BackColor = MyBackColour
        txtHeliTurretSize.Text = ""
        txtHeliTurretSize.BackColor = MyBackColour


        ' Unlike the boxes around it, this combo gets a starting text of "0.5" rather than being
        ' emptied.
        cmbHeliTargetRecognition.Text = "0.5"


        chkServerVotingAllow.Checked = False
        chkServerKillCam.Checked = False
        chkServerTeamBalance.Checked = False
        chkServerVoice.Checked = False

        'voice
        cbServerVoiceQuallity.Text = "0"
        ' The voice quality combo got the text "0" on the line above rather than an empty string.
        ' Here it only gets the shared colour.
        cbServerVoiceQuallity.BackColor = MyBackColour

        txtServerTimeOut.Text = ""
        txtServerTimeOut.BackColor = MyBackColour
        txtServerConnectionTimeOut.Text = ""
        txtServerConnectionTimeOut.BackColor = MyBackColour
        ' Unticking every radio button in this group leaves none of them selected. Setting Checked
        ' to False in code does not select a sibling, so the group shows no choice until something
        ' ticks one.
        rbServerFriendlyFireOff.Checked = False
        rbServerFriendlyFireReflective.Checked = False
        rbServerFriendlyFireShared.Checked = False
        rbServerFriendlyNormal.Checked = False

        ' The spectate group is cleared the same way and also ends with no button selected.
        rbServerSpectateOff.Checked = False
        rbServerSpectateTeam.Checked = False
        rbServerSpectateFree.Checked = False

        chkServerHardPoints.Checked = False
        chkServerAllowArtillery.Checked = False
        chkServerAllowHelicopter.Checked = False
        chkServerAllowUav.Checked = False
        chkServerHardcore.Checked = False
        chkServerOldSchool.Checked = False
        chkServerPerks.Checked = False
        chkServerHeadShotsOnly.Checked = False

        chkServerForceUav.Checked = False

        ' Only the colour of the gravity box is set and its text is left as it is, unlike the
        ' server fields above.
        txtServerOtherGravity.BackColor = MyBackColour
        txtPBversion.BackColor = MyBackColour

        ' This combo only gets the colour here; its "0.5" text was set earlier in the method.
        cmbHeliTargetRecognition.BackColor = MyBackColour


        ' The antilag box, already unticked above, is also disabled, so the user cannot tick it
        ' after this method has run.
        chkServerAntilag.Enabled = False

        'reset the class limits screen
        txtClassLimitAssault.BackColor = MyBackColour
        ' The class limit boxes are recoloured only and keep whatever numbers they hold.
        txtClassLimitDemolitions.BackColor = MyBackColour
        txtClassLimitHeavyGunner.BackColor = MyBackColour
        txtClassLimitSniper.BackColor = MyBackColour
        txtClassLimitSpecOps.BackColor = MyBackColour

        'cbo's
        cmbLoAssaultPerk1.BackColor = MyBackColour
        ' The loadout combos are only recoloured here. Their item lists are rebuilt at the end of
        ' this method.
        cmbLoAssaultPerk2.BackColor = MyBackColour
        cmbLoAssaultPerk3.BackColor = MyBackColour
        cmbLoAssaultPrim.BackColor = MyBackColour
        cmbLoAssaultPrimAttach.BackColor = MyBackColour
        cmbLoAssaultSec.BackColor = MyBackColour
        cmbLoAssaultSecAttch.BackColor = MyBackColour

        cmbLoDemolitionsPerk1.BackColor = MyBackColour
        cmbLoDemolitionsPerk2.BackColor = MyBackColour
        cmbLoDemolitionsPerk3.BackColor = MyBackColour
        cmbLoDemolitionsPrim.BackColor = MyBackColour
        cmbLoDemolitionsPrimAttach.BackColor = MyBackColour
        cmbLoDemolitionsSec.BackColor = MyBackColour
        cmbLoDemolitionsSecAttch.BackColor = MyBackColour

        cmbLoHeavyGunnerPerk1.BackColor = MyBackColour
        cmbLoHeavyGunnerPerk2.BackColor = MyBackColour
        cmbLoHeavyGunnerPerk3.BackColor = MyBackColour
        cmbLoHeavyGunnerPrim.BackColor = MyBackColour
        cmbLoHeavyGunnerPrimAttach.BackColor = MyBackColour
        cmbLoHeavyGunnerSec.BackColor = MyBackColour
        cmbLoHeavyGunnerSecAttch.BackColor = MyBackColour

        cmbLoSniperPerk1.BackColor = MyBackColour
        cmbLoSniperPerk2.BackColor = MyBackColour
        cmbLoSniperPerk3.BackColor = MyBackColour
        cmbLoSniperPrim.BackColor = MyBackColour
        cmbLoSniperPrimAttach.BackColor = MyBackColour
        cmbLoSniperSec.BackColor = MyBackColour
        cmbLoSniperSecAttch.BackColor = MyBackColour

        cmbLoSpecOpsPerk1.BackColor = MyBackColour
        cmbLoSpecOpsPerk2.BackColor = MyBackColour
        cmbLoSpecOpsPerk3.BackColor = MyBackColour
        cmbLoSpecOpsPrim.BackColor = MyBackColour
        cmbLoSpecOpsPrimAttach.BackColor = MyBackColour
        cmbLoSpecOpsSec.BackColor = MyBackColour
        cmbLoSpecOpsSecAttch.BackColor = MyBackColour

        ' The command-line fields are recoloured only, so their text carries over from before the
        ' call.
        txtCPCommandLine.BackColor = MyBackColour
        txtCPexec.BackColor = MyBackColour
        txtCPfs_game.BackColor = MyBackColour
        txtCPfs_savepath.BackColor = MyBackColour
        txtCPnet_ip.BackColor = MyBackColour
        txtCPnet_port.BackColor = MyBackColour

        cmbCPdedicated.BackColor = MyBackColour
        cmbCPsv_punkbuster.BackColor = MyBackColour

        'FTP Tab
        tvFtpDir.BackColor = MyBackColour
        txtFtpFileEdit.BackColor = MyBackColour

        txtMyIP.BackColor = MyBackColour
        txtMyPort.BackColor = MyBackColour
        txtRemoteAdminCommandList.BackColor = MyBackColour

        txtSettingsAdminName.BackColor = MyBackColour
        cbLanguageSelect.BackColor = MyBackColour

        'set intial "Maps Rotation Tab" objects to blank
        txtMapRotation.Text = ""
        ' The rotation text is emptied, while the rotation length box and the maps list below only
        ' get the colour.
        txtMapRotation.BackColor = MyBackColour
        txtMapsRotationLength.BackColor = MyBackColour

        lstMaps.BackColor = MyBackColour

        'set intial "Maps Rotation Tab" selections
        rbMapRotationDom.Checked = True

        ' Unlike the groups cleared elsewhere, the map rotation and lucky-dip options get fixed
        ' defaults. The domination rotation button on the line above is chosen, rbMapsLuckyDip20
        ' is selected, and domination is the only lucky-dip mode ticked.
        rbMapsLuckyDip20.Checked = True
        chkMapsLuckDipWar.Checked = False
        chkMapsLuckyDipDomination.Checked = True
        chkMapsLuckyDipFreeForAll.Checked = False
        chkMapsLuckyDipHeadQuaters.Checked = False
        chkMapsLuckyDipSabotage.Checked = False
        chkMapsLuckyDipSearchAndDestroy.Checked = False

        ' The next-map announce frequency combo is recoloured only, so its current selection
        ' carries over.
        cmbNextMapAnnounceFreq.BackColor = MyBackColour


        'set intial "players page" objects to blank/unselected
        chkAutoUpdatePlayerList.Checked = False          'flags to control "auto update player list"
        chkPlayerNameNoColour.Checked = True          'Flag selcted playername with no colour in messes
        chkPlayersGUID.Checked = False                'flags show player GUID ID
        chkPlayerFullDataRow.Checked = False          'flags show player IP and port
        chkPlayerAutoKick999.Checked = False             'Flag to control "auto kick on player ping = 999"
        chkPlayerAutoKickHighPing.Checked = False
        txtPlayerMessageText.Text = ""                'Clear player message text
        txtPlayerMessageText.BackColor = MyBackColour
        ' The numeric up-down controls are recoloured only, so their current values carry over
        ' unchanged.
        nudAutoUpdatePlayerListFreq.BackColor = MyBackColour
        nudPlayerAutoKick999Trys.BackColor = MyBackColour
        nudplayerAutoKickHighPingTrys.BackColor = MyBackColour
        nudPlayerHighPing.BackColor = MyBackColour

        'set intial "Game Mode Tab objects blank

        dgPlayers.DataSource = Nothing

        ' All game mode radio buttons are cleared together, leaving no mode selected until one is
        ' ticked elsewhere.
        rbGameModeDomination.Checked = False
        rbGameModeFreeForAll.Checked = False
        rbGameModeHeadQuarters.Checked = False
        rbGameModeSabotage.Checked = False            'rbGameModeSabotage
        rbGameModeSearchAndDestroy.Checked = False
        rbGameModeWar.Checked = False                 'rbGameModeWar

        ' Each game mode block repeats the same pair of writes, an empty Text and the shared
        ' colour. The trailing comments only name the control on the same line.
        txtGameModeDmScoreLimit.Text = ""       'txtGameModeDmScoreLimit
        txtGameModeDmScoreLimit.BackColor = MyBackColour
        txtGameModeDmTimeLimit.Text = ""        'txtGameModeDmTimeLimit
        txtGameModeDmTimeLimit.BackColor = MyBackColour
        txtGameModeDmNumberLives.Text = ""      'txtGameModeDmNumberLives
        txtGameModeDmNumberLives.BackColor = MyBackColour
        txtGameModeDmRoundLimit.Text = ""       'txtGameModeDmRoundLimit
        txtGameModeDmRoundLimit.BackColor = MyBackColour
        txtGameModeDmWaveRespawnDelay.Text = "" 'txtGameModeDmWaveRespawnDelay
        txtGameModeDmWaveRespawnDelay.BackColor = MyBackColour
        txtGameModeDmSpawnDelay.Text = ""       'txtGameModeDmSpawnDelay
        txtGameModeDmSpawnDelay.BackColor = MyBackColour

        txtGameModeDomSpawnDelay.Text = ""      'txtGameModeDomSpawnDelay
        txtGameModeDomSpawnDelay.BackColor = MyBackColour
        txtGameModeDomScoreLimit.Text = ""      'txtGameModeDomScoreLimit
        txtGameModeDomScoreLimit.BackColor = MyBackColour
        txtGameModeDomTimeLimit.Text = ""       'txtGameModeDomTimeLimit
        txtGameModeDomTimeLimit.BackColor = MyBackColour
        txtGameModeDomNumberLives.Text = ""     'txtGameModeDomNumberLives
        txtGameModeDomNumberLives.BackColor = MyBackColour
        txtGameModeDomRoundLimit.Text = ""      'txtGameModeDomRoundLimit
        txtGameModeDomRoundLimit.BackColor = MyBackColour
        txtGameModeDomWaveRespawnDelay.Text = "" 'txtGameModedomWaveRespawnDelay
        txtGameModeDomWaveRespawnDelay.BackColor = MyBackColour

        txtGameModeWarScoreLimit.Text = ""      'txtGameModeWarScoreLimit,
        txtGameModeWarScoreLimit.BackColor = MyBackColour
        txtGameModeWarTimeLimit.Text = ""       'txtGameModeWarTimeLimit,
        txtGameModeWarTimeLimit.BackColor = MyBackColour
        txtGameModeWarNumberLives.Text = ""     'txtGameModeWarNumberLives,
        txtGameModeWarNumberLives.BackColor = MyBackColour
        txtGameModeWarRoundLimit.Text = ""      'txtGameModeWarRoundLimit,
        txtGameModeWarRoundLimit.BackColor = MyBackColour
        txtGameModeWarWaveRespawnDelay.Text = "" 'txtGameModeWarWaveRespawnDelay,
        txtGameModeWarWaveRespawnDelay.BackColor = MyBackColour
        txtGameModeWarSpawnDelay.Text = ""      'txtGameModeWarSpawnDelay
        txtGameModeWarSpawnDelay.BackColor = MyBackColour

        txtGameModeSabBombTimer.Text = ""       'txtGameModeSabBombTimer,
        txtGameModeSabBombTimer.BackColor = MyBackColour
        txtGameModeSabDefuseTime.Text = ""      'txtGameModeSabDefuseTime,
        txtGameModeSabDefuseTime.BackColor = MyBackColour
        txtGameModeSabHotPotato.Text = ""       'txtGameModeSabHotPotato,
        txtGameModeSabHotPotato.BackColor = MyBackColour
        txtGameModeSabPlantTime.Text = ""       'txtGameModeSabPlantTime,
        txtGameModeSabPlantTime.BackColor = MyBackColour
        txtGameModeSabRoundSwitch.Text = ""     'txtGameModeSabRoundSwitch,
        txtGameModeSabRoundSwitch.BackColor = MyBackColour
        txtGameModeSabScoreLimit.Text = ""      'txtGameModeSabScoreLimit,
        txtGameModeSabScoreLimit.BackColor = MyBackColour
        txtGameModeSabTimeLimit.Text = ""       'txtGameModeSabTimeLimit,
        txtGameModeSabTimeLimit.BackColor = MyBackColour
        txtGameModeSabSpawnDelay.Text = ""      'txtGameModeSabSpawnDelay
        txtGameModeSabSpawnDelay.BackColor = MyBackColour
        txtGameModeSabRoundLimit.Text = ""      'txtGameModeSabRoundLimit
        txtGameModeSabRoundLimit.BackColor = MyBackColour
        txtGameModeSabNumberLives.Text = ""     'txtGameModeSabNumberLives,
        txtGameModeSabNumberLives.BackColor = MyBackColour
        txtGameModeSabWaveRespawnDelay.Text = "" 'txtGameModeSabWaveRespawnDelay
        txtGameModeSabWaveRespawnDelay.BackColor = MyBackColour


        ' The Me qualifier refers to the same form as the unqualified lines above, so it does not
        ' change which control is written.
        Me.txtGameModeSdSpawnDelay.Text = ""      'txtGameModeSdSpawnDelay
        Me.txtGameModeSdSpawnDelay.BackColor = MyBackColour
        Me.txtGameModeSdNumberLives.Text = ""     'txtGameModeSdNumberLives,
        Me.txtGameModeSdNumberLives.BackColor = MyBackColour


        Me.txtGameModeSdBombTimer.Text = ""       'txtGameModeSdBombTimer
        Me.txtGameModeSdBombTimer.BackColor = MyBackColour
        Me.txtGameModeSdDefuseTime.Text = ""      'txtGameModeSdDefuseTime
        Me.txtGameModeSdDefuseTime.BackColor = MyBackColour
        ' Multi-bomb is a check box, so it is unticked rather than emptied.
        Me.chkGameModeSdMultiBomb.Checked = False 'chkGameModeSdMultiBomb
        Me.txtGameModeSdPlantTime.Text = ""       'txtGameModeSdPlantTime
        Me.txtGameModeSdPlantTime.BackColor = MyBackColour
        Me.txtGameModeSdRoundSwitch.Text = ""     'txtGameModeSdRoundSwitch
        Me.txtGameModeSdRoundSwitch.BackColor = MyBackColour
        Me.txtGameModeSdScoreLimit.Text = ""      'txtGameModeSdScoreLimit
        Me.txtGameModeSdScoreLimit.BackColor = MyBackColour
        Me.txtGameModeSdTimeLimit.Text = ""       'txtGameModeSdTimeLimit
        Me.txtGameModeSdTimeLimit.BackColor = MyBackColour
        Me.txtGameModeSdRoundLimit.Text = ""      'txtGameModeSdRoundLimit,
        Me.txtGameModeSdRoundLimit.BackColor = MyBackColour
        Me.txtGameModeSdWaveRespawnDelay.Text = "" 'txtGameModeSdWaveRespawnDelay,
        Me.txtGameModeSdWaveRespawnDelay.BackColor = MyBackColour

        Me.txtGameModeKothAutoDestroyTime.Text = ""              'txtGameModeKothAutoDestroyTime,
        Me.txtGameModeKothAutoDestroyTime.BackColor = MyBackColour
        ' The KOTH mode combo is emptied, unlike the helicopter combo, which gets a default text.
        Me.cbGameTypeKothKothMode.Text = ""                      'cbGameTypeKothKothMode,
        Me.cbGameTypeKothKothMode.BackColor = MyBackColour
        Me.txtGameModeKothScoreLimit.Text = ""                   'txtGameModeKothScoreLimit,
        Me.txtGameModeKothScoreLimit.BackColor = MyBackColour
        Me.txtGameModeKothSpawnTime.Text = ""                    'txtGameModeKothSpawnTime,
        Me.txtGameModeKothSpawnTime.BackColor = MyBackColour
        Me.txtGameModeKothTimeLimit.Text = ""                    'txtGameModeKothTimeLimit,
        Me.txtGameModeKothTimeLimit.BackColor = MyBackColour
        Me.txtGameModeKothCaptureTime.BackColor = MyBackColour
        Me.txtGameModeKothCaptureTime.Text = ""                  'txtGameModeKothCaptureTime
        Me.txtGameModeKothDestroyTime.BackColor = MyBackColour
        Me.txtGameModeKothDestroyTime.Text = ""                  'txtGameModeKothDestroyTime,
        Me.txtGameModeKothSpawnDelay.BackColor = MyBackColour
        Me.txtGameModeKothSpawnDelay.Text = ""                   'txtGameModeKothSpawnDelay,
        Me.txtGameModeKothDelayPlayer.BackColor = MyBackColour
        Me.txtGameModeKothDelayPlayer.Text = ""                  'txtGameModeKothDelayPlayer,
        Me.txtGameModeKothPlayerRespawnDelay.BackColor = MyBackColour
        Me.txtGameModeKothPlayerRespawnDelay.Text = ""           'txtGameModeKothPlayerRespawnDelay,
        Me.txtGameModeKothNumberLives.BackColor = MyBackColour
        Me.txtGameModeKothNumberLives.Text = ""                  'txtGameModeKothNumberLives,
        Me.txtGameModeKothRoundLimit.BackColor = MyBackColour
        Me.txtGameModeKothRoundLimit.Text = ""                   'txtGameModeKothRoundLimit,
        Me.txtGameModeKothRoundSwitch.BackColor = MyBackColour
        Me.txtGameModeKothRoundSwitch.Text = ""                  'txtGameModeKothRoundSwitch
        Me.txtGameModeKothWaveRespawnDelay.BackColor = MyBackColour
        Me.txtGameModeKothWaveRespawnDelay.Text = ""            'txtGameModeKothWaveRespawnDelay



        'Messages
        lstMessagesGroups.BackColor = MyBackColour
        ' Message lists and boxes are recoloured only, so their items and text are left as they
        ' are.
        lstMessagesMessage.BackColor = MyBackColour
        txtMessageAutoFrequency.BackColor = MyBackColour
        txtMessagesGroupNew.BackColor = MyBackColour
        txtMessagesNewEdit.BackColor = MyBackColour
        txtMessagesQuickMessage.BackColor = MyBackColour


        'Updates tab
        txtUpdates.BackColor = MyBackColour
        ' The system password box is recoloured only and keeps whatever it holds.
        txtSystemPassword.BackColor = MyBackColour
        lstAdminMessages.BackColor = MyBackColour
        lstMessageQ.BackColor = MyBackColour

        ' One counter is shared by every fill loop below and is set back to zero before each loop.
        Dim iCount As Integer

        iCount = 0

        iCount = 0

        ' Each loop clears the combo first, so a repeat call rebuilds the list instead of adding a
        ' second copy. Do Until iCount > GetLength(1) - 1 runs iCount from 0 to GetLength(1) - 1
        ' and reads only row 1. For an array declared with bounds (1, 4), GetLength(1) is 5, so
        ' items (1,0) to (1,4) are added, five in all. An empty second dimension adds nothing, and
        ' each array needs at least two rows in its first dimension.
        cmbLoSpecOpsPrim.Items.Clear()
        Do Until iCount > LoSpecOpsPrim.GetLength(1) - 1
            cmbLoSpecOpsPrim.Items.Add(LoSpecOpsPrim(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSpecOpsPrimAttach.Items.Clear()
        Do Until iCount > LoSpecOpsPrimAttch.GetLength(1) - 1
            cmbLoSpecOpsPrimAttach.Items.Add(LoSpecOpsPrimAttch(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSpecOpsSec.Items.Clear()
        ' The secondary weapon and secondary attachment lists come from the shared LoSec and
        ' LoSecAttch arrays for every class. Each class's primary and primary attachment lists
        ' come from that class's own array.
        Do Until iCount > LoSec.GetLength(1) - 1
            cmbLoSpecOpsSec.Items.Add(LoSec(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSpecOpsSecAttch.Items.Clear()
        Do Until iCount > LoSecAttch.GetLength(1) - 1
            cmbLoSpecOpsSecAttch.Items.Add(LoSecAttch(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSpecOpsPerk1.Items.Clear()
        ' This loop stops at GetLength(1) - 2 instead of - 1, so the last column of LoPerk1 is not
        ' added for this class. With GetLength(1) equal to 5, iCount runs 0 to 3 and the list gets
        ' four items. The Sniper list uses the same bound, while the Assault, Demolitions and
        ' Heavy Gunner lists take every column.
        Do Until iCount > LoPerk1.GetLength(1) - 2
            cmbLoSpecOpsPerk1.Items.Add(LoPerk1(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSpecOpsPerk2.Items.Clear()
        Do Until iCount > LoPerk2.GetLength(1) - 1
            cmbLoSpecOpsPerk2.Items.Add(LoPerk2(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSpecOpsPerk3.Items.Clear()
        Do Until iCount > LoPerk3.GetLength(1) - 1
            cmbLoSpecOpsPerk3.Items.Add(LoPerk3(1, iCount))
            iCount = iCount + 1
        Loop

        ' The Assault lists follow the same clear-then-fill pattern, using LoAssaultPrim and
        ' LoAssaultPrimAttch for the primary pair.
        iCount = 0
        cmbLoAssaultPrim.Items.Clear()
        Do Until iCount > LoAssaultPrim.GetLength(1) - 1
            cmbLoAssaultPrim.Items.Add(LoAssaultPrim(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoAssaultPrimAttach.Items.Clear()
        Do Until iCount > LoAssaultPrimAttch.GetLength(1) - 1
            cmbLoAssaultPrimAttach.Items.Add(LoAssaultPrimAttch(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoAssaultSec.Items.Clear()
        Do Until iCount > LoSec.GetLength(1) - 1
            cmbLoAssaultSec.Items.Add(LoSec(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoAssaultSecAttch.Items.Clear()
        Do Until iCount > LoSecAttch.GetLength(1) - 1
            cmbLoAssaultSecAttch.Items.Add(LoSecAttch(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoAssaultPerk1.Items.Clear()
        ' Here the bound is GetLength(1) - 1, so Assault gets the full perk 1 list, including the
        ' last column that SpecOps leaves out.
        Do Until iCount > LoPerk1.GetLength(1) - 1
            cmbLoAssaultPerk1.Items.Add(LoPerk1(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoAssaultPerk2.Items.Clear()
        Do Until iCount > LoPerk2.GetLength(1) - 1
            cmbLoAssaultPerk2.Items.Add(LoPerk2(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoAssaultPerk3.Items.Clear()
        Do Until iCount > LoPerk3.GetLength(1) - 1
            cmbLoAssaultPerk3.Items.Add(LoPerk3(1, iCount))
            iCount = iCount + 1
        Loop

        ' The Demolitions lists repeat the pattern with their own primary arrays and the full perk
        ' 1 bound.
        iCount = 0
        cmbLoDemolitionsPrim.Items.Clear()
        Do Until iCount > LoDemolitionsPrim.GetLength(1) - 1
            cmbLoDemolitionsPrim.Items.Add(LoDemolitionsPrim(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoDemolitionsPrimAttach.Items.Clear()
        Do Until iCount > LoDemolitionsPrimAttch.GetLength(1) - 1
            cmbLoDemolitionsPrimAttach.Items.Add(LoDemolitionsPrimAttch(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoDemolitionsSec.Items.Clear()
        Do Until iCount > LoSec.GetLength(1) - 1
            cmbLoDemolitionsSec.Items.Add(LoSec(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoDemolitionsSecAttch.Items.Clear()
        Do Until iCount > LoSecAttch.GetLength(1) - 1
            cmbLoDemolitionsSecAttch.Items.Add(LoSecAttch(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoDemolitionsPerk1.Items.Clear()
        Do Until iCount > LoPerk1.GetLength(1) - 1
            cmbLoDemolitionsPerk1.Items.Add(LoPerk1(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoDemolitionsPerk2.Items.Clear()
        Do Until iCount > LoPerk2.GetLength(1) - 1
            cmbLoDemolitionsPerk2.Items.Add(LoPerk2(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoDemolitionsPerk3.Items.Clear()
        Do Until iCount > LoPerk3.GetLength(1) - 1
            cmbLoDemolitionsPerk3.Items.Add(LoPerk3(1, iCount))
            iCount = iCount + 1
        Loop

        ' The Sniper lists repeat the pattern with LoSniperPrim and LoSniperPrimAttch for the
        ' primary pair.
        iCount = 0
        cmbLoSniperPrim.Items.Clear()
        Do Until iCount > LoSniperPrim.GetLength(1) - 1
            cmbLoSniperPrim.Items.Add(LoSniperPrim(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSniperPrimAttach.Items.Clear()
        Do Until iCount > LoSniperPrimAttch.GetLength(1) - 1
            cmbLoSniperPrimAttach.Items.Add(LoSniperPrimAttch(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSniperSec.Items.Clear()
        Do Until iCount > LoSec.GetLength(1) - 1
            cmbLoSniperSec.Items.Add(LoSec(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSniperSecAttch.Items.Clear()
        Do Until iCount > LoSecAttch.GetLength(1) - 1
            cmbLoSniperSecAttch.Items.Add(LoSecAttch(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSniperPerk1.Items.Clear()
        ' This uses the same shortened bound as the SpecOps perk 1 loop, so the final column of
        ' LoPerk1 is left out of the Sniper list.
        Do Until iCount > LoPerk1.GetLength(1) - 2
            cmbLoSniperPerk1.Items.Add(LoPerk1(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSniperPerk2.Items.Clear()
        Do Until iCount > LoPerk2.GetLength(1) - 1
            cmbLoSniperPerk2.Items.Add(LoPerk2(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoSniperPerk3.Items.Clear()
        Do Until iCount > LoPerk3.GetLength(1) - 1
            cmbLoSniperPerk3.Items.Add(LoPerk3(1, iCount))
            iCount = iCount + 1
        Loop

        ' The Heavy Gunner lists are filled last, with the full perk 1 bound like Assault and
        ' Demolitions.
        iCount = 0
        cmbLoHeavyGunnerPrim.Items.Clear()
        Do Until iCount > LoHeavyGunnerPrim.GetLength(1) - 1
            cmbLoHeavyGunnerPrim.Items.Add(LoHeavyGunnerPrim(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoHeavyGunnerPrimAttach.Items.Clear()
        Do Until iCount > LoHeavyGunnerPrimAttch.GetLength(1) - 1
            cmbLoHeavyGunnerPrimAttach.Items.Add(LoHeavyGunnerPrimAttch(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoHeavyGunnerSec.Items.Clear()
        Do Until iCount > LoSec.GetLength(1) - 1
            cmbLoHeavyGunnerSec.Items.Add(LoSec(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoHeavyGunnerSecAttch.Items.Clear()
        Do Until iCount > LoSecAttch.GetLength(1) - 1
            cmbLoHeavyGunnerSecAttch.Items.Add(LoSecAttch(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoHeavyGunnerPerk1.Items.Clear()
        Do Until iCount > LoPerk1.GetLength(1) - 1
            cmbLoHeavyGunnerPerk1.Items.Add(LoPerk1(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoHeavyGunnerPerk2.Items.Clear()
        Do Until iCount > LoPerk2.GetLength(1) - 1
            cmbLoHeavyGunnerPerk2.Items.Add(LoPerk2(1, iCount))
            iCount = iCount + 1
        Loop

        iCount = 0
        cmbLoHeavyGunnerPerk3.Items.Clear()
        Do Until iCount > LoPerk3.GetLength(1) - 1
            cmbLoHeavyGunnerPerk3.Items.Add(LoPerk3(1, iCount))
            iCount = iCount + 1
        Loop

        ' This runs after every control value above has been written. Assigning Text or Checked
        ' raises the control's change event synchronously, so whatever those handlers do has
        ' already happened when the flags are reset here. Moving this call earlier would let later
        ' writes in this method take effect after the reset.
        Reset_Data_Change_Flags()

    End Sub
End Class
