' Downloads a key=value update info file from the remote update path into the local documents
' folder, reads it line by line, and compares its "appver" entry with sAppVer and its "df" entry
' with a fixed data-file name. Progress and results are appended to the form's update text box,
' with a message box for each mismatch. Any failure jumps to ErrorHandler, which replaces the text
' box content with an error message.
Imports System.IO

Module modUpdates

    ''' <summary>
    ''' One client is shared across calls, and DownloadFile blocks until the file is written, so the
    ''' parsing below always reads a finished download.
    ''' </summary>
    Private myWebClient As New System.Net.WebClient()

    Public Function Updates_Check()

        ' PURPOSE: Checks for updates and reports the result
        ' INPUT PARAMS - NONE
        ' OUTPUTS: OK
        On Error GoTo ErrorHandler

        Dim aSplitArray() As Object
        Dim sDataLine As String
        Dim sCurrentVersion As String = ""
        Dim sCurrentDataFile As String = ""

        'Connect to my server and get the version text file.
        frmRconMax.txtUpdates.Text = "Checking www.rconmax-updates.example for updates..."

        frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "Downloading update information..."

        ' The local copy is overwritten at the same path on each check; if the download fails,
        ' control goes to ErrorHandler and nothing below runs.
        myWebClient.DownloadFile((sRemoteUpdatePath & sUpdateInfoSourceFile), (sMyDocMaxFolder & sUpdateInfoDestFile))


        frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "Download complete."

        If File.Exists(sMyDocMaxFolder & sUpdateInfoDestFile) Then
            Dim reader As StreamReader = New StreamReader(sMyDocMaxFolder & sUpdateInfoDestFile)

            ' Read and display lines from the file until the end of the file is reached.
            Do

                sDataLine = reader.ReadLine()

                If Not sDataLine Is Nothing Then
                    'split the line on the = character.
                    aSplitArray = sDataLine.Split("=")

                    ' A line without "=" splits into one element, so only index 0 is read first;
                    ' for "df=a=b" index 1 is just "a". Unknown keys are ignored, and a repeated
                    ' key keeps its last value.
                    Select Case aSplitArray(0)

                        Case "appver"
                            sCurrentVersion = aSplitArray(1)

                        Case "df"
                            sCurrentDataFile = aSplitArray(1)

                    End Select
                End If

            Loop Until sDataLine Is Nothing
            reader.Close()
        End If

        ' An exact string match, so "1.0" and "1.00" count as different versions.
        If sCurrentVersion = sAppVer Then
            frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "RconMax(MW) EXE - OK"
        Else
            frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "RconMax(MW) EXE - OUT OF DATE"
            MsgBox("Your copy of the RconMax(MW) exe is out of date." & vbCrLf & "Please visit " & sRconMAXWebAddress & " and download" & vbCrLf & "the latest version of the exe.")
        End If

        If sCurrentDataFile = "rconmaxmw0007.max" Then
            frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "RconMax(MW) data file - OK"
        Else
            frmRconMax.txtUpdates.Text = frmRconMax.txtUpdates.Text & vbCrLf & "RconMax(MW) data file - OUT OF DATE"
            MsgBox("Your copy of the RconMax(MW) data file is out of date." & vbCrLf & "Please visit " & sRconMAXWebAddress & " and download " & vbCrLf & "the latest vserion of the data file.")
        End If

        Return "OK"

ErrorHandler:
        Select Case Err.Number

            ' The whole text box is replaced, dropping the progress lines, and Exit Function
            ' returns Nothing rather than "OK".
            Case 5 'bad data in url path
                frmRconMax.txtUpdates.Text = "Unable to connect to " & sRconMAXWebAddress & " at this time. Please try again later." & _
                vbCrLf & vbCrLf & _
                "If this problem persists please check the RconMax(MW) support forum at " & sRconMAXWebAddress & " for help."
                Exit Function

            Case Else
                frmRconMax.txtUpdates.Text = "Error " & CStr(Err.Number) & " " & Err.Description & vbCrLf & vbCrLf & _
                "If this problem persists please check the RconMax(MW) support forum at " & sRconMAXWebAddress & " for help."
                Exit Function
        End Select
    End Function

    Private Function Get_Value(ByVal sDataLine)

        'PURPOSE: This will be passed in a file data line e.g. appver=0.0.0.1 and
        'return the number on the right hand side
        'INPUT Params = sDataLine
        'OUTPUTS = string
        Dim iReturnIndex As Integer
        Dim sReturnValue As String = ""

        iReturnIndex = 0

        iReturnIndex = InStr(sDataLine, "=")

        If iReturnIndex > 0 Then
            iReturnIndex = iReturnIndex + 1
            sReturnValue = Mid(sDataLine, iReturnIndex)
            sReturnValue = sReturnValue.Trim
            Return sReturnValue
        Else
            Return "No Data"
        End If

    End Function

End Module
