' Resets every tab of the main RCON form to blank fields, the shared background colour and fixed
' default choices, then fills the loadout combo boxes from shared two-dimensional arrays.
' Set_Up_Form_Controls runs again each time a server is picked in the connect list. The stored
' details of that server are loaded only after the reset, because the reset would wipe anything
' loaded before it. The server list buttons work through the Reg_ routines, and the player list
' button sends three console requests over the socket. Player data is shown only when
' tmrPlayerList finds the shared flag bPlayerDataReadyToProcess set.
Imports RconMaxMW.modGlobal
Imports System.Threading
Imports System.Net.Sockets

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    'Defualt sub that sets up the form. 
    Private Sub Set_Up_Form_Controls()
        'Set tray icon text:
        NotifyMax.Text = "RconMax(MW)"
        ' The tray menu captions are rewritten on every reset, which includes every new server
        ' selection, not only the first load of the form.
        RestoreToolStripMenuItem.Text = "Restore"
        ' The advert interval just below turns seconds into the milliseconds a Timer expects, so
        ' an iAdvertFrequency of 30 gives an Interval of 30000.
        ExitToolStripMenuItem.Text = "Exit RconMax(MW)"

        'Set advert timer interval (frequency is in seconds)
        tmrAdvert.Interval = (iAdvertFrequency * 1000)

        'Make progress bar green
        ssProgress.ForeColor = Color.LawnGreen
        ' Maximum 1 with Value 1 gives a full green bar as the idle look. cmdPlayerGetList also
        ' ends with Value set to Maximum and the colour green, so both paths leave the bar looking
        ' the same.
        ssProgress.Maximum = 1
        ssProgress.Value = 1

        'Set up status bar info:
        ssWebAddress.Text = "RconMax(MW)"
        ' sAppVer is shown after the "Ver: " prefix. The clock text on the next line is a snapshot
        ' taken when the reset runs, and nothing in this file updates it afterwards.
        ssVersion.Text = "Ver: " & sAppVer
        ' HH is a 24-hour clock, so 14:05:09 shows as 14:05:09. dd is the day of the month.
        ssTime.Text = Format(Now, "ddd dd MMM yyyy HH:mm:ss")
        ' Sponsor 1 is always given its text, and only the second and third sponsor slots can be
        ' hidden.
        ssSponsor1.Text = sSponsor1Text
        ' A text of exactly "x" marks the slot as unused, so the panel is hidden instead of
        ' showing the letter.
        If sSponsor2Text = "x" Then
            ssSponsor2.Visible = False
        Else
            ' The text is assigned only in the in-use branch, so a hidden slot keeps whatever text
            ' it had before.
            ssSponsor2.Text = sSponsor2Text
        End If
        ' Sponsor 3 follows the same "x" rule as sponsor 2.
        If sSponsor3Text = "x" Then
            ssSponsor3.Visible = False
        Else
            ssSponsor3.Text = sSponsor3Text
        End If

        '====Connect Tab===

        'Set Connect page colors:
        lstConnectServers.BackColor = RconMaxMW.modGlobal.MyBackColour

        'Set connect page to correct colours:
        Me.txtConnectServerName.BackColor = RconMaxMW.modGlobal.MyBackColour
        ' Only the colour is set on the connect fields. Their text is not cleared, unlike the
        ' server tab fields below, so the entered connection details stay through a reset.
        Me.txtConnectServerIP.BackColor = RconMaxMW.modGlobal.MyBackColour
        Me.txtConnectServerPort.BackColor = RconMaxMW.modGlobal.MyBackColour
        Me.txtConnectRconPassword.BackColor = RconMaxMW.modGlobal.MyBackColour


        '====Server tab

        'Chnage server tab backcolours
        Me.txtManualMessageResponse.BackColor = RconMaxMW.modGlobal.MyBackColour

        'Set server server to blank text boxes:
        txtManualMessageResponse.Text = ""
        ' Each server tab field is emptied so that no value from the previously selected server
        ' stays on screen. lstConnectServers_SelectedIndexChanged calls Reg_Get_Server_Info for
        ' the new selection right after this reset.
        txtServerHostName.Text = ""
        txtServerHostName.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerPassword.Text = ""
        txtServerPassword.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerMaps.Text = ""
        txtServerMaps.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerAdmin.Text = ""
        txtServerAdmin.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerWebsite.Text = ""
        txtServerWebsite.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerEmail.Text = ""
        txtServerEmail.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerLocation.Text = ""
        txtServerLocation.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerPrivateClientPassword.Text = ""
        txtServerPrivateClientPassword.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerMinPing.Text = ""
        txtServerMinPing.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerMaxPing.Text = ""
        txtServerMaxPing.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerMaxRate.Text = ""
        txtServerMaxRate.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerMaxClients.Text = ""
        txtServerMaxClients.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerPrivateClients.Text = ""
        txtServerPrivateClients.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerTempBanDuration.Text = ""
        txtServerTempBanDuration.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtSendCommand.Text = ""
        txtSendCommand.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerGameName.Text = ""
        txtServerGameName.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerShortVersion.Text = ""
        txtServerShortVersion.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerGameType.Text = ""
        txtServerGameType.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerMapName.Text = ""
        txtServerMapName.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerPublicClients.Text = ""
        txtServerPublicClients.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerProtocol.Text = ""
        txtServerProtocol.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerReconnectLimit.Text = ""
        txtServerReconnectLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        ' Check boxes go to False rather than to any server value, so a setting that has not been
        ' loaded reads as off.
        chkServerAntilag.Checked = False
        chkServerPure.Checked = False
        chkServerPunkBuster.Checked = False
        chkServerFloodProtect.Checked = False
        chkServerAllowAnonymous.Checked = False
        chkServerDissableClientConsole.Checked = False
        chkServerCompassShowenEmies.Checked = False
        chkServerVotingAllow.Checked = False
        chkServerKillCam.Checked = False
        chkServerTeamBalance.Checked = False
        chkServerVoice.Checked = False
        ' The voice quality combo is reset to "0" instead of an empty string, unlike the text
        ' boxes around it.
        cbServerVoiceQuallity.Text = "0"
        cbServerVoiceQuallity.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerTimeOut.Text = ""
        txtServerTimeOut.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtServerConnectionTimeOut.Text = ""
        txtServerConnectionTimeOut.BackColor = RconMaxMW.modGlobal.MyBackColour
        ' All four friendly fire options are unchecked, which leaves the group with no selection
        ' until a value is loaded or the user picks one.
        rbServerFriendlyFireOff.Checked = False
        rbServerFriendlyFireReflective.Checked = False
        rbServerFriendlyFireShared.Checked = False
        rbServerFriendlyNormal.Checked = False
        ' The spectate group is cleared the same way, so none of its three options is selected
        ' after a reset.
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
        ' The map rotation text is emptied along with the other server fields, so an old rotation
        ' is not shown for a newly selected server.
        txtMapRotation.Text = ""
        txtMapRotation.BackColor = RconMaxMW.modGlobal.MyBackColour

        'Set map tab to blank and correct colours:
        lstMaps.BackColor = RconMaxMW.modGlobal.MyBackColour

        'Set map rotation generator to default values
        rbMapRotationDom.Checked = True
        ' Unlike the server tab, the map generator gets fixed choices instead of blanks. The Dom
        ' rotation option and Lucky Dip 20 are selected, and Domination is the only lucky dip game
        ' type ticked.
        rbMapsLuckyDip20.Checked = True
        chkMapsLuckDipWar.Checked = False
        chkMapsLuckyDipDomination.Checked = True
        chkMapsLuckyDipFreeForAll.Checked = False
        chkMapsLuckyDipHeadQuaters.Checked = False
        chkMapsLuckyDipSabotage.Checked = False
        chkMapsLuckyDipSearchAndDestroy.Checked = False

        '====Players tab
        chkAutoUpdatePlayerList.Checked = False
        ' The no-colour player name option is the only player tab check box that starts checked.
        chkPlayerNameNoColour.Checked = True
        chkPlayersGUID.Checked = False
        chkPlayerFullDataRow.Checked = False
        chkPlayerAutoKick999.Checked = False
        chkPlayerAutoKickHighPing.Checked = False
        txtPlayerMessageText.Text = ""
        txtPlayerMessageText.BackColor = RconMaxMW.modGlobal.MyBackColour
        ' The numeric up-down controls only get their colour here, and their values are kept
        ' across resets.
        nudAutoUpdatePlayerListFreq.BackColor = RconMaxMW.modGlobal.MyBackColour
        nudPlayerAutoKick999Trys.BackColor = RconMaxMW.modGlobal.MyBackColour
        nudplayerAutoKickHighPingTrys.BackColor = RconMaxMW.modGlobal.MyBackColour
        nudPlayerHighPing.BackColor = RconMaxMW.modGlobal.MyBackColour
        ' Clearing DataSource unbinds the grid, so the previous server's player rows disappear
        ' until new data is bound.
        dgPlayers.DataSource = Nothing

        '====Game Mode Down here
        rbGameModeDomination.Checked = False
        ' None of the game mode radio buttons is left selected, so no mode appears chosen before
        ' server data arrives.
        rbGameModeFreeForAll.Checked = False
        rbGameModeHeadQuarters.Checked = False
        rbGameModeSabotage.Checked = False
        rbGameModeSearchAndDestroy.Checked = False
        rbGameModeWar.Checked = False
        txtGameModeDmScoreLimit.Text = ""
        txtGameModeDmScoreLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeDmTimeLimit.Text = ""
        txtGameModeDmTimeLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeDomScoreLimit.Text = ""
        txtGameModeDomScoreLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeDomTimeLimit.Text = ""
        txtGameModeDomTimeLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeWarScoreLimit.Text = ""
        txtGameModeWarScoreLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeWarTimeLimit.Text = ""
        txtGameModeWarTimeLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSabBombTimer.Text = ""
        txtGameModeSabBombTimer.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSabDefuseTime.Text = ""
        txtGameModeSabDefuseTime.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSabHotPotato.Text = ""
        txtGameModeSabHotPotato.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSabPlantTime.Text = ""
        txtGameModeSabPlantTime.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSabRoundSwitch.Text = ""
        txtGameModeSabRoundSwitch.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSabScoreLimit.Text = ""
        txtGameModeSabScoreLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSabTimeLimit.Text = ""
        txtGameModeSabTimeLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSdBombTimer.Text = ""
        txtGameModeSdBombTimer.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSdDefuseTime.Text = ""
        txtGameModeSdDefuseTime.BackColor = RconMaxMW.modGlobal.MyBackColour
        chkGameModeSdMultiBomb.Checked = False
        txtGameModeSdPlantTime.Text = ""
        txtGameModeSdPlantTime.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSdRoundSwitch.Text = ""
        txtGameModeSdRoundSwitch.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSdScoreLimit.Text = ""
        txtGameModeSdScoreLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSdTimeLimit.Text = ""
        txtGameModeSdTimeLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeKothAutoDestroyTime.Text = ""
        txtGameModeKothAutoDestroyTime.BackColor = RconMaxMW.modGlobal.MyBackColour
        ' The combo box is reset through its Text, which clears the shown value but does not touch
        ' its item list.
        cbGameTypeKothKothMode.Text = ""
        cbGameTypeKothKothMode.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeKothScoreLimit.Text = ""
        txtGameModeKothScoreLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeKothSpawnTime.Text = ""
        txtGameModeKothSpawnTime.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeKothTimeLimit.Text = ""
        txtGameModeKothTimeLimit.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeDmSpawnDelay.Text = ""
        txtGameModeDmSpawnDelay.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeDomSpawnDelay.Text = ""
        txtGameModeDomSpawnDelay.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSabSpawnDelay.Text = ""
        txtGameModeSabSpawnDelay.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeWarSpawnDelay.Text = ""
        txtGameModeWarSpawnDelay.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSdSpawnDelay.Text = ""
        txtGameModeSdSpawnDelay.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeSdNumberLives.Text = ""
        txtGameModeSdNumberLives.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeKothCaptureTime.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeKothCaptureTime.Text = ""
        txtGameModeKothDestroyTime.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeKothDestroyTime.Text = ""
        txtGameModeKothSpawnDelay.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeKothSpawnDelay.Text = ""
        txtGameModeKothDelayPlayer.BackColor = RconMaxMW.modGlobal.MyBackColour
        txtGameModeKothDelayPlayer.Text = ""

        '====Messages===
        lstMessagesGroups.BackColor = RconMaxMW.modGlobal.MyBackColour
        ' The message, admin and chat lists and boxes only get the shared background colour, and
        ' their contents are left as they were.
        lstMessagesMessage.BackColor = MyBackColour
        txtMessageAutoFrequency.BackColor = MyBackColour
        txtMessagesGroupNew.BackColor = MyBackColour
        txtMessagesNewEdit.BackColor = MyBackColour
        txtMessagesQuickMessage.BackColor = MyBackColour
        'Private messages:
        txtUpdates.BackColor = MyBackColour

        '====Admin====
        txtSystemPassword.BackColor = MyBackColour
        lstAdminMessages.BackColor = MyBackColour

        '====Chat====
        lstMessageQ.BackColor = MyBackColour
        'Add all the perks and weapon attatchments to the equipment tab.

        'Create a variable that we will use to loop through the 
        'Perks/weapon attatchments.

        Dim i As Integer = 0

        'SpeciallOps
        i = 0
        ' Items.Clear comes first because this sub runs on every server selection, and without it
        ' each call would append another full copy of the list.
        cmbLoSpecOpsPrim.Items.Clear()
        ' The loop walks every column of the second dimension. For an array whose GetLength(1) is
        ' 5, i runs from 0 to 4 and five items are added. An array with no columns fails the test
        ' at once and leaves the box empty.
        While i <= LoSpecOpsPrim.GetLength(1) - 1
            ' Only row 1 of each array is added to the boxes, and row 0 is never read by this sub.
            cmbLoSpecOpsPrim.Items.Add(LoSpecOpsPrim(1, i))
            i = i + 1
        End While

        ' i is reset before every loop because the previous loop leaves it equal to that array's
        ' column count. Without the reset the next list would start part way through or add
        ' nothing at all.
        i = 0
        cmbLoSpecOpsPrimAttach.Items.Clear()
        ' Each class has its own primary and primary attachment arrays. The secondary, secondary
        ' attachment and three perk arrays are the same for all five classes.
        While i <= LoSpecOpsPrimAttch.GetLength(1) - 1
            cmbLoSpecOpsPrimAttach.Items.Add(LoSpecOpsPrimAttch(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSpecOpsSec.Items.Clear()
        ' LoSec is read again for each class, so every class offers the same secondary weapon
        ' list.
        While i <= LoSec.GetLength(1) - 1
            cmbLoSpecOpsSec.Items.Add(LoSec(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSpecOpsSecAttch.Items.Clear()
        While i <= LoSecAttch.GetLength(1) - 1
            cmbLoSpecOpsSecAttch.Items.Add(LoSecAttch(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSpecOpsPerk1.Items.Clear()
        ' This loop's bound is GetLength(1) - 2, so the last column of LoPerk1 is not added for
        ' Special Ops. With GetLength(1) = 5, only columns 0 to 3 are added. Sniper uses the same
        ' bound, while Assault, Demolitions and HeavyGunner add every column.
        While i <= LoPerk1.GetLength(1) - 2
            cmbLoSpecOpsPerk1.Items.Add(LoPerk1(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSpecOpsPerk2.Items.Clear()
        ' Perk 2 and perk 3 use the full GetLength(1) - 1 bound for every class.
        While i <= LoPerk2.GetLength(1) - 1
            cmbLoSpecOpsPerk2.Items.Add(LoPerk2(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSpecOpsPerk3.Items.Clear()
        While i <= LoPerk3.GetLength(1) - 1
            cmbLoSpecOpsPerk3.Items.Add(LoPerk3(1, i))
            i = i + 1
        End While

        'Assault

        i = 0
        ' The Assault block repeats the Special Ops pattern with its own primary arrays,
        ' LoAssaultPrim and LoAssaultPrimAttch.
        cmbLoAssaultPrim.Items.Clear()
        While i <= LoAssaultPrim.GetLength(1) - 1
            cmbLoAssaultPrim.Items.Add(LoAssaultPrim(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoAssaultPrimAttach.Items.Clear()
        While i <= LoAssaultPrimAttch.GetLength(1) - 1
            cmbLoAssaultPrimAttach.Items.Add(LoAssaultPrimAttch(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoAssaultSec.Items.Clear()
        While i <= LoSec.GetLength(1) - 1
            cmbLoAssaultSec.Items.Add(LoSec(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoAssaultSecAttch.Items.Clear()
        While i <= LoSecAttch.GetLength(1) - 1
            cmbLoAssaultSecAttch.Items.Add(LoSecAttch(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoAssaultPerk1.Items.Clear()
        ' Here the bound is GetLength(1) - 1, so Assault lists every LoPerk1 column, one more item
        ' than Special Ops.
        While i <= LoPerk1.GetLength(1) - 1
            cmbLoAssaultPerk1.Items.Add(LoPerk1(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoAssaultPerk2.Items.Clear()
        While i <= LoPerk2.GetLength(1) - 1
            cmbLoAssaultPerk2.Items.Add(LoPerk2(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoAssaultPerk3.Items.Clear()
        While i <= LoPerk3.GetLength(1) - 1
            cmbLoAssaultPerk3.Items.Add(LoPerk3(1, i))
            i = i + 1
        End While

        'Demolitions
        i = 0
        ' The Demolitions block reads LoDemolitionsPrim and LoDemolitionsPrimAttch and uses the
        ' full bound for all seven of its lists.
        cmbLoDemolitionsPrim.Items.Clear()
        While i <= LoDemolitionsPrim.GetLength(1) - 1
            cmbLoDemolitionsPrim.Items.Add(LoDemolitionsPrim(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoDemolitionsPrimAttach.Items.Clear()
        While i <= LoDemolitionsPrimAttch.GetLength(1) - 1
            cmbLoDemolitionsPrimAttach.Items.Add(LoDemolitionsPrimAttch(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoDemolitionsSec.Items.Clear()
        While i <= LoSec.GetLength(1) - 1
            cmbLoDemolitionsSec.Items.Add(LoSec(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoDemolitionsSecAttch.Items.Clear()
        While i <= LoSecAttch.GetLength(1) - 1
            cmbLoDemolitionsSecAttch.Items.Add(LoSecAttch(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoDemolitionsPerk1.Items.Clear()
        While i <= LoPerk1.GetLength(1) - 1
            cmbLoDemolitionsPerk1.Items.Add(LoPerk1(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoDemolitionsPerk2.Items.Clear()
        While i <= LoPerk2.GetLength(1) - 1
            cmbLoDemolitionsPerk2.Items.Add(LoPerk2(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoDemolitionsPerk3.Items.Clear()
        While i <= LoPerk3.GetLength(1) - 1
            cmbLoDemolitionsPerk3.Items.Add(LoPerk3(1, i))
            i = i + 1
        End While
        'Sniper 
        i = 0
        ' The Sniper block reads its own primary arrays, and its perk 1 list below uses the
        ' shorter bound.
        cmbLoSniperPrim.Items.Clear()
        While i <= LoSniperPrim.GetLength(1) - 1
            cmbLoSniperPrim.Items.Add(LoSniperPrim(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSniperPrimAttach.Items.Clear()
        While i <= LoSniperPrimAttch.GetLength(1) - 1
            cmbLoSniperPrimAttach.Items.Add(LoSniperPrimAttch(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSniperSec.Items.Clear()
        While i <= LoSec.GetLength(1) - 1
            cmbLoSniperSec.Items.Add(LoSec(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSniperSecAttch.Items.Clear()
        While i <= LoSecAttch.GetLength(1) - 1
            cmbLoSniperSecAttch.Items.Add(LoSecAttch(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSniperPerk1.Items.Clear()
        ' This uses the same GetLength(1) - 2 bound as cmbLoSpecOpsPerk1, so the last LoPerk1
        ' column is left out for Sniper.
        While i <= LoPerk1.GetLength(1) - 2
            cmbLoSniperPerk1.Items.Add(LoPerk1(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSniperPerk2.Items.Clear()
        While i <= LoPerk2.GetLength(1) - 1
            cmbLoSniperPerk2.Items.Add(LoPerk2(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoSniperPerk3.Items.Clear()
        While i <= LoPerk3.GetLength(1) - 1
            cmbLoSniperPerk3.Items.Add(LoPerk3(1, i))
            i = i + 1
        End While

        'HeavyGunner 
        i = 0
        ' The HeavyGunner block uses the full bound for all seven lists, like Assault and
        ' Demolitions.
        cmbLoHeavyGunnerPrim.Items.Clear()
        While i <= LoHeavyGunnerPrim.GetLength(1) - 1
            cmbLoHeavyGunnerPrim.Items.Add(LoHeavyGunnerPrim(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoHeavyGunnerPrimAttach.Items.Clear()
        While i <= LoHeavyGunnerPrimAttch.GetLength(1) - 1
            cmbLoHeavyGunnerPrimAttach.Items.Add(LoHeavyGunnerPrimAttch(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoHeavyGunnerSec.Items.Clear()
        While i <= LoSec.GetLength(1) - 1
            cmbLoHeavyGunnerSec.Items.Add(LoSec(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoHeavyGunnerSecAttch.Items.Clear()
        While i <= LoSecAttch.GetLength(1) - 1
            cmbLoHeavyGunnerSecAttch.Items.Add(LoSecAttch(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoHeavyGunnerPerk1.Items.Clear()
        While i <= LoPerk1.GetLength(1) - 1
            cmbLoHeavyGunnerPerk1.Items.Add(LoPerk1(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoHeavyGunnerPerk2.Items.Clear()
        While i <= LoPerk2.GetLength(1) - 1
            cmbLoHeavyGunnerPerk2.Items.Add(LoPerk2(1, i))
            i = i + 1
        End While

        i = 0
        cmbLoHeavyGunnerPerk3.Items.Clear()
        While i <= LoPerk3.GetLength(1) - 1
            cmbLoHeavyGunnerPerk3.Items.Add(LoPerk3(1, i))
            i = i + 1
        End While
    End Sub

    'Sub that runs when the user presses the exit menu item
    Private Sub menuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExit.Click
        'Close the connection if it is open, then exit the app.
        Socket_Close_Connection()
        ' Order matters here. The socket routine runs first, and then Application.Exit closes all
        ' open forms and stops the message loop.
        Application.Exit()
    End Sub

    'Sub that connects to a server when an item is pressed in the list box.
    Private Sub lstConnectServers_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstConnectServers.DoubleClick
        'Connect if we double click on the listbox
        Me.cmdConnect_Click(Me, e)
    End Sub

    'Modified to help check connection on clicks
    Private Sub lstConnectServers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConnectServers.SelectedIndexChanged
        'Clear last server details:
        sServerName = ""
        ' The four shared server fields are emptied, so none of them holds the previous server's
        ' value until Reg_Get_Server_Info runs below.
        sServerIP = ""
        sServerPort = ""
        sServerRcon = ""

        ' iAmConnected must be read before it is set to 0 a few lines down. Any non-zero state
        ' means a connection is being left, so bShowBallonTip is raised first.
        If iAmConnected <> 0 Then
            bShowBallonTip = True
        End If

        'Set connection status to disconnected to help out the check connection
        'button. This way the user is correctly notified on what is going on.

        iAmConnected = 0

        'Set all our controls to the set state each time a new server is pressed
        'then load server defaults

        Set_Up_Form_Controls()
        ' The reset comes before the load because Set_Up_Form_Controls blanks the server tab and
        ' would wipe anything loaded first. SelectedItem is passed as an Object, and it is Nothing
        ' when the list has no selection.
        Reg_Get_Server_Info(lstConnectServers.SelectedItem)
    End Sub

    'Deletes the selected server from the list.
    Private Sub cmdDeleteServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteServer.Click
        ' Reg_Get_Server_List is called only after the delete call returns, so the refreshed list
        ' is read after the removal.
        Reg_Delete_Server(lstConnectServers.SelectedItem)
        Reg_Get_Server_List()
    End Sub

    'Script saves all the server settings
    Private Sub cmdServerSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerSave.Click
        Dim sSname As String = ""

        ''Save the server details:
        Reg_Set_Server(txtConnectServerName.Text, txtConnectServerIP.Text, txtConnectServerPort.Text, txtConnectRconPassword.Text)
    End Sub

    'Sub that lets the user add a new server to their RconMax(MW) setup
    Private Sub cmdAddServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddServer.Click
        ' ShowDialog is modal, so this handler waits until the add server form is closed.
        frmAddServer.ShowDialog()
    End Sub
    'Command button that sends the server a message to get the current player data
    Private Sub cmdPlayerGetList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayerGetList.Click
        'Change prgress bar to red as we starting to gather data:
        ssProgress.ForeColor = Color.Red
        'Set our advance values for player list gathering:
        ssProgress.Value = 0
        ' Value is set to 0 before Maximum grows from 1 to 3. With Minimum at 0, every value the
        ' steps below assign stays inside the range.
        ssProgress.Minimum = 0

        ''We need 3 stages to get the full player list
        ssProgress.Maximum = 3

        'Update the progress bar after performing any action during the update process
        ssProgress.Value = ssProgress.Value + 1

        ''Send message to get current players on the server.
        Socket_Send_Message("status")
        ' Traced through the steps: Value is 1 before "status" is sent, 2 after it, and 3 after
        ' "g_rconmax". That reaches Maximum, so "sv_maxclients" is sent with the bar already full.
        ssProgress.Value = ssProgress.Value + 1

        'Request the rcon max version from the server.
        Socket_Send_Message("g_rconmax")
        ssProgress.Value = ssProgress.Value + 1

        ''Send message to get current server max clients.
        Socket_Send_Message("sv_maxclients")
        'Now we've grabbed the data update the status bar to show we ar done
        ssProgress.Value = 0
        ' After the last request the bar drops to 0, turns green and returns to Maximum, 3, which
        ' matches the full green idle look from Set_Up_Form_Controls.
        ssProgress.ForeColor = Color.LawnGreen
        ' The handler only sends the three requests and does not wait for or read any reply. The
        ' green bar therefore marks that the sends have finished, not that player data has
        ' arrived.
        ssProgress.Value = ssProgress.Maximum
    End Sub
    'This timer is set when the connection is made!
    'Checks every second for any completed player info and displays.
    Private Sub tmrPlayerList_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPlayerList.Tick
        ' The flag is cleared only after ProcessPlayerData returns. Data flagged between ticks
        ' waits at most one timer interval and is processed once before the flag is reset.
        If bPlayerDataReadyToProcess = True Then
            Call ProcessPlayerData()
            bPlayerDataReadyToProcess = False
        End If
    End Sub

End Class
