' Appends player-count samples to a per-server CSV file and counts named players in the main
' form's grid. Each Number_Of_Players call writes one line of the form timestamp|QP|count to
' stats_<ip>_<port>.csv under sLocalFolderForServer.
Imports System.Globalization

Module modStats

    Public Sub Number_Of_Players(Optional ByVal sNumber As String = "")

        Dim sMyTime As String = ""
        Dim sSeperator As String = "|"
        Dim sMessageTyp As String = "QP"
        Dim sDate As String
        Dim sMonth As String
        Dim sYear As String
        Dim sTime As String
        Dim sShortDatePattern As String

        ' Each part is padded to two digits, the year is left unpadded, and DatePart's hour runs
        ' 0-23, giving for example "dd/MM/yyyy HH:mm:ss".
        sDate = Format(DatePart(DateInterval.Day, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1), "00").ToString
        sMonth = Format(DatePart(DateInterval.Month, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1), "00").ToString
        sYear = DatePart(DateInterval.Year, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1).ToString
        sTime = Format(DatePart(DateInterval.Hour, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1), "00").ToString & ":"
        sTime = sTime & Format(DatePart(DateInterval.Minute, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1), "00").ToString & ":"
        sTime = sTime & Format(DatePart(DateInterval.Second, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1), "00").ToString

        sShortDatePattern = DateTimeFormatInfo.CurrentInfo.ShortDatePattern

        ' Only a short date pattern starting with M, in either case, puts the month first. Every
        ' other culture gets day first.
        If UCase(sShortDatePattern.Substring(0, 1)) = "M" Then

            sMyTime = sMonth & "/" & sDate & "/" & sYear & " " & sTime

        Else

            sMyTime = sDate & "/" & sMonth & "/" & sYear & " " & sTime

        End If

        ' The file name comes from the server's IP and port, so each server keeps its own CSV, and
        ' sStatsFile is updated for other code to read.
        sStatsFile = sLocalFolderForServer & "stats_"
        sStatsFile = sStatsFile & sServerIP & "_" & sServerPort & ".csv"

        sMyTime = sMyTime & sSeperator
        sMyTime = sMyTime & sMessageTyp & sSeperator
        sMyTime = sMyTime & sNumber

        ' An empty sNumber still writes a line ending in "QP|". The return value of
        ' OutPut_To_Text_File is ignored.
        OutPut_To_Text_File(sMyTime, sStatsFile)

    End Sub

    Public Function LCM_Players_In_List()

        Dim iPlayerCount As Integer = 0
        Dim sPlayerName As String = ""

        For Each row As DataGridViewRow In frmRconMax.dgvPBuconPlayers.Rows

            ' Value is an Object. A blank or Nothing cell compares equal to "" in VB, so empty
            ' rows, including the grid's new-row placeholder, are not counted.
            sPlayerName = frmRconMax.dgvPBuconPlayers.Item("Player", row.Index).Value

            If sPlayerName <> "" Then

                iPlayerCount = iPlayerCount + 1

            End If

        Next

        If iPlayerCount < 0 Then iPlayerCount = 0

        Return iPlayerCount

    End Function

End Module
