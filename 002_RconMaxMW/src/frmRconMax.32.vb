' Maps and Game Mode: the timed next-map announcement and the game-mode settings the older send lacks.
Partial Public Class frmRconMax

    ''' <summary>
    ''' With "announce next map" on and the link up, asks the server for its current rotation once
    ''' every iNextMapAnnounceFreq seconds since the last announcement; the sv_maprotationcurrent
    ''' reply (modProcessRxData) says the next map to the players and stamps the time again.
    ''' </summary>
    Private Sub tmrMaxTime_AnnounceNextMap(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMaxTime.Tick
        If bNextMapAnnounce And iAmConnected = 1 And DateDiff(DateInterval.Second, dNextMapLastAnnounced, Now) >= iNextMapAnnounceFreq Then
            dNextMapLastAnnounced = Now
            Socket_Send_Message("sv_maprotationcurrent")
        End If
    End Sub

    ''' <summary>
    ''' The second half of the game-mode send: the boxes the form gained after the send in
    ''' frmRconMax.29.vb was written (round limit, number of lives, wave respawn delay of each mode,
    ''' and the HQ player respawn delay and round switch). Their KeyPress filters raise these flags
    ''' and the reads fill the boxes; each edited one goes out as "dvar value", as the others do.
    ''' </summary>
    Private Sub cmdGameTypeSend_Click_Rounds(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGameTypeSend.Click
        Send_Game_Mode_Box(Dc.GameTypeWarRoundLimit, "scr_war_roundlimit", txtGameModeWarRoundLimit)
        Send_Game_Mode_Box(Dc.GameTypeWarNumberLives, "scr_war_numlives", txtGameModeWarNumberLives)
        Send_Game_Mode_Box(Dc.GameTypeWarWaveReSpawnDelay, "scr_war_waverespawndelay", txtGameModeWarWaveRespawnDelay)
        Send_Game_Mode_Box(Dc.GameTypeDmRoundLimit, "scr_dm_roundlimit", txtGameModeDmRoundLimit)
        Send_Game_Mode_Box(Dc.GameTypeDmNumberLives, "scr_dm_numlives", txtGameModeDmNumberLives)
        Send_Game_Mode_Box(Dc.GameTypeDmWaveReSpawnDelay, "scr_dm_waverespawndelay", txtGameModeDmWaveRespawnDelay)
        Send_Game_Mode_Box(Dc.GameTypeDomRoundLimit, "scr_dom_roundlimit", txtGameModeDomRoundLimit)
        Send_Game_Mode_Box(Dc.GameTypeDomNumberLives, "scr_dom_numlives", txtGameModeDomNumberLives)
        Send_Game_Mode_Box(Dc.GameTypeDomWaveReSpawnDelay, "scr_dom_waverespawndelay", txtGameModeDomWaveRespawnDelay)
        Send_Game_Mode_Box(Dc.GameTypeSabRoundLimit, "scr_sab_roundlimit", txtGameModeSabRoundLimit)
        Send_Game_Mode_Box(Dc.GameTypeSabNumberLives, "scr_sab_numlives", txtGameModeSabNumberLives)
        Send_Game_Mode_Box(Dc.GameTypeSabWaveReSpawnDelay, "scr_sab_waverespawndelay", txtGameModeSabWaveRespawnDelay)
        Send_Game_Mode_Box(Dc.GameTypeSdRoundLimit, "scr_sd_roundlimit", txtGameModeSdRoundLimit)
        Send_Game_Mode_Box(Dc.GameTypeSdWaveReSpawnDelay, "scr_sd_waverespawndelay", txtGameModeSdWaveRespawnDelay)
        Send_Game_Mode_Box(Dc.GameTypeKothRoundLimit, "scr_koth_roundlimit", txtGameModeKothRoundLimit)
        Send_Game_Mode_Box(Dc.GameTypeKothNumberLives, "scr_koth_numlives", txtGameModeKothNumberLives)
        Send_Game_Mode_Box(Dc.GameTypeKothWaveRespawnDelay, "scr_koth_waverespawndelay", txtGameModeKothWaveRespawnDelay)
        Send_Game_Mode_Box(Dc.GameTypeKothPlayerRespawnDelay, "scr_koth_playerrespawndelay", txtGameModeKothPlayerRespawnDelay)
        Send_Game_Mode_Box(Dc.GameTypeKothRoundSwitch, "scr_koth_roundswitch", txtGameModeKothRoundSwitch)
    End Sub

    Private Sub Send_Game_Mode_Box(ByRef bChanged As Boolean, ByVal sDvar As String, ByVal txtBox As TextBox)
        If bChanged = True Then
            Socket_Send_Message(sDvar & " " & txtBox.Text)
            txtBox.BackColor = MyBackColour
            bChanged = False
        End If
    End Sub

End Class
