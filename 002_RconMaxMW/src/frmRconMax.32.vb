' Maps: the timed next-map announcement (issue 6).
Partial Public Class frmRconMax

    ''' <summary>
    ''' With "announce next map" on and the link up, asks the server for its current rotation once
    ''' every iNextMapAnnounceFreq seconds since the last announcement; the sv_maprotationcurrent
    ''' reply (modProcessRxData) says the next map to the players and stamps the time again.
    ''' </summary>
    Private Sub tmrMaxTime_AnnounceNextMap(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMaxTime.Tick
        If bNextMapAnnounce AndAlso iAmConnected = 1 AndAlso DateDiff(DateInterval.Second, dNextMapLastAnnounced, Now) >= iNextMapAnnounceFreq Then
            dNextMapLastAnnounced = Now
            Socket_Send_Message("sv_maprotationcurrent")
        End If
    End Sub

End Class
