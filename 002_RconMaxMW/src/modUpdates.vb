' Checks for newer releases by downloading a key=value info file and comparing it with local
' values. Updates_Check reads the "appver" and "df" records, pads each version part to three
' digits so plain string comparison can order them, and compares the data file name with a fixed
' name. Results are written to txtUpdates, and the user is warned by message box. Any download or
' parse failure is reported in txtUpdates. Get_Value extracts the text after the first "=".
Imports System.Net
Imports System.IO

Module modUpdates

    Private myWebClient As New WebClient()

    ''' <summary>
    ''' Returns "OK" on completion. The error paths leave through Exit Function without a value, so
    ''' the caller gets Nothing.
    ''' </summary>
    Public Function Updates_Check()

        On Error GoTo LocalErr:

        Dim sRemoteAppVer As String = ""
        Dim sRemoteDataFileName As String = ""
        Dim sNewAppVer As String
        Dim sLocalAppVer As String
        Dim sNodeVersion As String
        Dim objWriter As StreamReader
        Dim TextLine As String
        Dim sVersionInfo()
        Dim sKeyName As Object

        frmRconMax.txtUpdates.Text = "Checking www.updates.example for updates..."

        frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "Downloading update information..."

        ' Download update info file.
        myWebClient.DownloadFile(sRemoteUpdatePath & sUpdateInfoSourceFile, sMyDocMaxFolder & sUpdateInfoDestFile)

        frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "Download complete."

        If File.Exists(sMyDocMaxFolder & sUpdateInfoDestFile) = True Then

            objWriter = New StreamReader(sMyDocMaxFolder & sUpdateInfoDestFile)

            Do

                TextLine = objWriter.ReadLine()

                If Not TextLine Is Nothing Then

                    ' Splits on every "=", so only the first two parts are used. A recognised key
                    ' with no "=" has no element 1, which raises into LocalErr.
                    sVersionInfo = TextLine.Split(CChar("="))

                    sKeyName = sVersionInfo(0)

                    Select Case sKeyName

                        Case "appver"

                            sRemoteAppVer = CStr(sVersionInfo(1))

                        Case "df"

                            sRemoteDataFileName = CStr(sVersionInfo(1))

                        Case Else

                            'Unknown info file record.

                    End Select

                End If

            Loop Until TextLine Is Nothing

            objWriter.Close()

        End If

        'Check exe version.
        sNewAppVer = ""
        sLocalAppVer = ""

        ' Each part becomes three digits, so "1.2.10" gives "001002010" and "1.10.0" gives
        ' "001010000", and these compare correctly as strings. This holds only when both versions
        ' have the same number of parts, each under 1000. A missing appver line leaves an empty
        ' string, and CInt("") raises.
        For Each sNodeVersion In sRemoteAppVer.Split(CChar("."))

            sNewAppVer = sNewAppVer & Format(CInt(sNodeVersion), "000")

        Next

        For Each sNodeVersion In sAppVer.Split(CChar("."))

            sLocalAppVer = sLocalAppVer & Format(CInt(sNodeVersion), "000")

        Next

        ' A remote version equal to or older than the local one counts as current.
        If sNewAppVer <= sLocalAppVer Then

            frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "RconMax(MW) EXE - OK"

        Else

            frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "RconMax(MW) EXE - OUT OF DATE"
            MsgBox("Your copy of the RconMax(MW) exe is out of date." & ControlChars.CrLf & "Please visit " & _
                   sRconMAXWebAddress & " and download" & ControlChars.CrLf & "the latest version of the exe.")

        End If

        'Check data file version.
        If sRemoteDataFileName <= "rconmaxmw0030.max" Then

            frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "RconMax(MW) data file - OK"

        Else

            frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "RconMax(MW) data file - OUT OF DATE"
            MsgBox("Your copy of the RconMax(MW) data file is out of date." & ControlChars.CrLf & "Please visit " & _
                   sRconMAXWebAddress & " and download " & ControlChars.CrLf & "the latest vserion of the data file.")

        End If

        Return "OK"

LocalErr:

        ' The reader may still be open if parsing failed part-way, so it is closed before the
        ' message is shown.
        If Not objWriter Is Nothing Then objWriter.Close()

        Select Case Err.Number

            Case 5

                frmRconMax.txtUpdates.Text = "Unable to connect to " & sRconMAXWebAddress & " at this time. Please try again later." & ControlChars.NewLine & _
                                             ControlChars.NewLine & "If this problem persists please check the RconMax(MW) support forum at " & sRconMAXWebAddress & " for help."
                Exit Function

            Case Else

                frmRconMax.txtUpdates.Text = "Error " & CStr(Err.Number) & " " & Err.Description & ControlChars.NewLine & _
                                                         ControlChars.NewLine & "If this problem persists please check the RconMax(MW) support forum at " & sRconMAXWebAddress & " for help."
                Exit Function

        End Select

    End Function

    ''' <summary>
    ''' Returns the trimmed text after the first "=", so "appver = 1.2" gives "1.2" and "df=" gives
    ''' an empty string. A line with no "=" returns "No Data". InStr and Mid are both 1-based, hence
    ''' the +1 to step past the "=".
    ''' </summary>
    Private Function Get_Value(ByVal sDataLine)

        Dim sVal As String = ""
        Dim PeriodPos As Integer = 0

        PeriodPos = InStr(CStr(sDataLine), "=")

        If PeriodPos > 0 Then

            PeriodPos = PeriodPos + 1

            sVal = Mid(sDataLine, PeriodPos).Trim

            Return sVal

        Else

            Return "No Data"

        End If

    End Function

End Module
