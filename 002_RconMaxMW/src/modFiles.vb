Imports System.IO
Imports System.Windows.Forms.Control

Module modFiles

#Region "Files Errors Logging Etc"

    ''' <summary>
    ''' Any failure jumps to BadError and is reported in the return value instead of being raised.
    ''' Each call appends one block framed by --START-- and --END-- lines, with a 24-hour yyyy-MM-dd
    ''' HH:mm:ss stamp.
    ''' </summary>
    Public Function Error_Log(ByVal sCalledFrom As String, ByVal sErrorInfo As String, ByVal sAdditionalInfo As String)
        'errors get logged here

        Dim oWrite As StreamWriter
        Dim sFilePath As String = ""
        Dim sData As String = ""

        On Error GoTo BadError

        sFilePath = sMyDocMaxFolder + "error.log"

        If Not File.Exists(sFilePath) Then
            'file doesn't exist, create it
            oWrite = File.CreateText(sFilePath)
            oWrite.Close()
            oWrite.Dispose()
        End If

        'put together the data to write
        sData = vbNewLine
        sData = "--START--" & _
            Format(Now(), "yyyy-MM-dd HH:mm:ss--------------------------------------")
        sData += vbNewLine
        sData += "RconMax Ver: " & sAppVer
        sData += vbNewLine

        If bRegKeyOK Then
            sData += "System Registration: " & sSystemKey
        Else
            sData += "ISystem Registration: Unregistered."
        End If

        sData += vbNewLine
        sData += "Short Date Patttern: " & Globalization.DateTimeFormatInfo.CurrentInfo.ShortDatePattern
        sData += vbNewLine
        sData += "Short Time Patttern: " & Globalization.DateTimeFormatInfo.CurrentInfo.ShortTimePattern
        sData += vbNewLine
        sData += "Long Date Patttern: " & Globalization.DateTimeFormatInfo.CurrentInfo.LongDatePattern
        sData += vbNewLine
        sData += "Long Time Patttern: " & Globalization.DateTimeFormatInfo.CurrentInfo.LongTimePattern
        sData += vbNewLine
        sData += "Section: " & sCalledFrom
        sData += vbNewLine
        sData += sErrorInfo
        sData += vbNewLine
        sData += sAdditionalInfo
        sData += vbNewLine
        sData += "--END-------------------------------------------------------------" & vbNewLine


        'write the data
        oWrite = New StreamWriter(sFilePath, True, System.Text.Encoding.Default)
        oWrite.WriteLine(sData)
        oWrite.Flush()
        oWrite.Close()
        oWrite.Dispose()
        Return "OK"

' Only reached through On Error; the normal path returns above.
BadError:
        Dim eX As ErrObject = Err()

        Return "ERROR WRITING TO ERROR LOG"

    End Function

    ''' <summary>
    ''' Without bClearUp, each call first trims the chat grid. Then, at most once every 15 minutes,
    ''' it either deletes rmax.log.old if present or else renames rmax.log to rmax.log.old. So a log
    ''' is renamed on one call and deleted on a later one. "renameok" is returned even when no
    ''' rmax.log exists.
    ''' </summary>
    Public Function Delete_PBucon_Log_File(ByVal bClearUp As Boolean)
        'clear games rmax.log file if first run after new game 

        On Error GoTo BadError

        ' Clean-up deletes both files without the time check and resets dFileDataRow.
        If bClearUp Then
            'this run is to makesure there are no leftover
            'rmax.log files or rmax.log.old if bReadLogFileNow
            'is true
            If File.Exists(sPBuconFolder & "rmax.log.old") Then
                File.Delete(sPBuconFolder & "rmax.log.old")
            End If
            If File.Exists(sPBuconFolder & "rmax.log") Then
                File.Delete(sPBuconFolder & "rmax.log")
            End If

            'resetvars to 0
            dFileDataRow = 0
            Return "cleanupok"

        End If
        With frmRconMax
            ' Trimming waits for 100 rows over the limit and then cuts back to the limit. For
            ' example, with a limit of 500 nothing happens until 601 rows, then 101 rows are
            ' removed from the top.
            If .dgPBUCON.Rows.Count > iPBuconMaxChatRows + 100 Then
                While .dgPBUCON.Rows.Count > iPBuconMaxChatRows
                    .dgPBUCON.Rows.RemoveAt(0)
                End While
            End If
        End With

        If DateDiff(DateInterval.Minute, dPBuconDeleteLast, Now) < 15 Then
            Return "ok"
        End If

        'if room then check if first time check since new game or
        'match since new game 
        If File.Exists(sPBuconFolder & "rmax.log.old") Then
            'if rmax.log.old exist scrypt has been run error as this should not exist
            File.Delete(sPBuconFolder & "rmax.log.old")
            dPBuconDeleteLast = Now
            Return "deloldok"
        End If

        'if rmax.log exist scrypt has not been run error as this should not exist
        If File.Exists(sPBuconFolder & "rmax.log") Then
            'rename rmax.log file to rmax.log.old
            File.Move(sPBuconFolder & "rmax.log", sPBuconFolder & "rmax.log.old")
            dPBuconDeleteLast = Now
        End If
        Return "renameok"

BadError:
        Dim iBadError As Integer = Err.Number

        ' The time is stamped on failure too, so a failing file step is retried only after the
        ' 15-minute wait.
        dPBuconDeleteLast = Now

        Return "error"
    End Function

    ''' <summary>
    ''' Each file is deleted, recreated empty and then filled, so old contents are replaced. There
    ''' is no error handler, so an IO failure throws to the caller and may leave some of the three
    ''' files already replaced.
    ''' </summary>
    Public Function Create_Default_Config_Files()
        'create default config file based in db sever info and cod4

        Dim oWrite As StreamWriter
        Dim sfilePath As String
        Dim sfilePath2 As String
        Dim sfilePath3 As String
        Dim sData As String = ""
        Dim sData2 As String = ""
        Dim sData3 As String = ""

        'check file path and name
        sfilePath = sMyDocMaxFolder & "server.cfg"
        sfilePath2 = sMyDocMaxFolder & "playercontrol.cfg"
        sfilePath3 = sMyDocMaxFolder & "weaponcontrol.cfg"

        If File.Exists(sfilePath) Then
            'file exist so delete it
            File.Delete(sfilePath)
        End If

        If File.Exists(sfilePath2) Then
            'file exist so delete it
            File.Delete(sfilePath2)
        End If

        If File.Exists(sfilePath3) Then
            'file exist so delete it
            File.Delete(sfilePath3)
        End If

        'file doesn't exist, create it
        oWrite = File.CreateText(sfilePath)
        oWrite.Close()
        oWrite = File.CreateText(sfilePath2)
        oWrite.Close()
        oWrite = File.CreateText(sfilePath3)
        oWrite.Close()

        'grab file data from db
        sData = Get_Config_File_Data("server")
        sData2 = Get_Config_File_Data("playercontrol")
        sData3 = Get_Config_File_Data("weaponcontrol")

        'write data to file
        'append
        oWrite = File.AppendText(sfilePath)
        oWrite.WriteLine(sData)
        oWrite.Flush()
        oWrite.Close()

        'append
        oWrite = File.AppendText(sfilePath2)
        oWrite.WriteLine(sData2)
        oWrite.Flush()
        oWrite.Close()

        'append
        oWrite = File.AppendText(sfilePath3)
        oWrite.WriteLine(sData3)
        oWrite.Flush()
        oWrite.Close()

        Return "OK"

    End Function

    Public Function Create_Config_Files(ByVal sFileData As String, ByVal sFileName As String)
        'create config file based in db sever info and cod4

        Dim oWrite As StreamWriter
        Dim sfilePath As String = ""

        'check file path and name
        If sLocalFolderForServer <> "" Then
            sfilePath = sLocalFolderForServer & sFileName
        Else
            sfilePath = sMyDocMaxFolder & sFileName
        End If

        If File.Exists(sfilePath) Then
            'file exist so delete it
            File.Delete(sfilePath)
        End If

        'file doesn't exist, create it
        oWrite = File.CreateText(sfilePath)
        oWrite.Close()

        'write data to file
        'append
        oWrite = File.AppendText(sfilePath)
        oWrite.WriteLine(sFileData)
        oWrite.Flush()
        oWrite.Close()

        'now open file in notepad
        Process.Start("notepad.exe", sfilePath)

        Return "OK"
    End Function


    ''' <summary>
    ''' Only lines starting with "|" are listed. Splitting leaves an empty piece 0, so piece 1 is
    ''' the friendly name and piece 2 the folder name, both trimmed of their padding. Each item
    ''' shows the friendly name padded to at least 13 characters, then " - (", the folder name and
    ''' ")", as the stock entries do.
    ''' </summary>
    Public Function Read_Custom_Map_File()
        'read in users custom maps

        Dim sfilepath As String = sMyDocMaxFolder & sUserMap
        Dim oRead As StreamReader
        Dim sTemp As String = ""
        Dim c As Integer = 0
        Dim saONLY As Object()
        Dim sMapFriend As String = ""

        'map file content EG
        '| Friendly Name                            | map folder name                        | Max Player |
        '| Cracked Plaza                            | co_mp_cracked                          | 24         |

        If File.Exists(sfilepath) Then
            oRead = New StreamReader(sfilepath)
            Do
                sTemp = oRead.ReadLine
                ' At end of file ReadLine returns Nothing and InStr on Nothing gives 0, so the
                ' last pass adds nothing before the loop ends.
                c = InStr(1, sTemp, "|")
                If c = 1 Then
                    'only add lines that start with a |
                    saONLY = sTemp.Split("|")
                    If UBound(saONLY) >= 2 Then
                        sMapFriend = (saONLY(1).ToString.Trim.PadRight(13, " ") + " - (" & saONLY(2).ToString.Trim & ")")
                        frmRconMax.lstMaps.Items.Add(sMapFriend)
                    End If
                End If
            Loop Until sTemp Is Nothing
            oRead.Close()
        End If

        Return "OK"

    End Function


    ''' <summary>
    ''' Opens the file, appends one line and closes it on every call, creating the file first when
    ''' missing. Errors are not raised; they only return "ERROR".
    ''' </summary>
    Public Function OutPut_To_Text_File(ByVal sdataRow As String, ByVal sFileName As String)
        'write data to debug text file
        Dim oWrite As StreamWriter

        On Error GoTo err

        'file doesn't exist, create it
        If Not File.Exists(sFileName) Then
            'file doesn't exist, create it
            oWrite = File.CreateText(sFileName)
            oWrite.Close()
            oWrite.Dispose()
        End If

        oWrite = New StreamWriter(sFileName, True, System.Text.Encoding.Default)

        oWrite.WriteLine(sdataRow)
        oWrite.Flush()
        oWrite.Close()
        oWrite.Dispose()
        Return "OK"


err: 'if error close file
        'do error handeling here
        Dim eX As ErrObject = Err()
        Return "ERROR"

    End Function

    ''' <summary>
    ''' Reads "word|TYPE" lines from the bad word file into PBuconBadWords, then sorts the array.
    ''' </summary>
    Public Function Word_List_Bad_Get_From_File()
        'load words in from file
        '2 columns, 0 is bad word and 1 is said bad words ban type

        Dim lColumn2 As Object
        Dim lBadWordsAll As Object 'all words into read from file
        Dim sLineRead As String
        Dim sReturn As String = ""
        Dim i1 As Integer
        Dim oFile As FileStream
        Dim oArrayListValidTypes As System.Collections.ArrayList

        i1 = 0
        sLineRead = ""

        'populate array with bad word and type only if word contains 3 or more characters long
        'discard any shorter
        'also set array to allow only five kick types
        'use array list to store allowed balid ptpes
        oArrayListValidTypes = New ArrayList()
        oArrayListValidTypes.Add("OW")  'overwrite	
        oArrayListValidTypes.Add("CW")  'clear words	
        oArrayListValidTypes.Add("BI")  'ban id	
        oArrayListValidTypes.Add("TI")  'temp ban	
        oArrayListValidTypes.Add("KI")  'kick

        If Not File.Exists(sWordFileBad) Then 'file doesn't exist
            sReturn = "NoFile"
            Return sReturn
        End If

        Dim readLogFile As StreamReader
        readLogFile = New StreamReader(sWordFileBad)  'open word file for reading

        ' FileShare.ReadWrite lets the file be read while another process still has it open for
        ' writing.
        oFile = New FileStream(sWordFileBad, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim sr As StreamReader = New StreamReader(oFile, System.Text.Encoding.Default)

        ' The text is split on the line feed, which ends the lines written on every platform; a
        ' carriage return left at the end of a piece is removed by the Trim below.
        lBadWordsAll = sr.ReadToEnd().Split(ControlChars.Lf)

        sr.Close()
        oFile.Close()
        sr.Dispose()
        oFile.Dispose()
        readLogFile.Close()     'close file
        readLogFile.Dispose()   'close file

        For Each sLineRead In lBadWordsAll
            sLineRead = sLineRead.Trim
            ' A line is kept when, trimmed, it is longer than 3 characters, contains "|", has a
            ' non-empty word and has a type from the list above. For example, "a|OW" passes and
            ' "a|XX" does not. The type check is case-sensitive, and text after a second "|" is
            ' ignored.
            If sLineRead.Trim.Length > 3 And InStr(sLineRead, "|") > 0 Then
                lColumn2 = sLineRead.Split("|")
                If lColumn2(0).ToString.Trim <> "" And _
                          oArrayListValidTypes.Contains(lColumn2(1).ToString.Trim) Then
                    If sLineRead <> "" Then
                        If i1 = 0 Then
                            ' ReDim Preserve can only change the last dimension, which is why
                            ' words run along dimension 1 and the word/action pair along dimension
                            ' 0. The first kept line starts a fresh array. If no line is kept, the
                            ' previous array stays as it was.
                            ReDim modGlobal.PBuconBadWords(1, i1)
                        Else
                            ReDim Preserve modGlobal.PBuconBadWords(1, i1)
                        End If
                        ' Word and type are stored untrimmed, so "bad | KI" is kept as "bad " and
                        ' " KI".
                        modGlobal.PBuconBadWords(0, i1) = lColumn2(0)
                        modGlobal.PBuconBadWords(1, i1) = lColumn2(1)
                    End If
                    i1 += 1
                End If

            End If
        Next

        With frmBannedWords
            .Sort_Bad_Word_Array()

        End With

        sReturn = "OK"
        Return sReturn

    End Function

    ''' <summary>
    ''' Lines shorter than 2 characters after trimming are skipped. As with bad words, the array is
    ''' rebuilt only when at least one line is kept.
    ''' </summary>
    Public Function Word_List_Good_Get_From_File()
        'load words in from file
        '1 column of good words

        Dim lBadWordsAll As Object
        Dim i As Integer
        Dim sLineRead As String = ""
        Dim sReturn As String = ""
        Dim oFile As FileStream

        sReturn = ""
        i = 0
        sLineRead = ""

        If Not File.Exists(sWordFileGood) Then 'file doesn't exist, return NoFile
            sReturn = "NoFile"
            Return sReturn
        End If

        Dim readLogFile As StreamReader
        readLogFile = New StreamReader(sWordFileGood)  'open word file for reading

        oFile = New FileStream(sWordFileGood, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim sr As StreamReader = New StreamReader(oFile, System.Text.Encoding.Default)

        lBadWordsAll = sr.ReadToEnd().Split(ControlChars.Lf)

        sr.Close()

        oFile.Close()
        sr.Dispose()
        oFile.Dispose()
        readLogFile.Close()     'close file
        readLogFile.Dispose()   'close file

        For Each sLineRead In lBadWordsAll
            sLineRead = sLineRead.Trim
            If sLineRead.Trim.Length > 1 Then 'ignore word if 1 chr or less
                If sLineRead <> "" Then
                    If i = 0 Then
                        ReDim modGlobal.PBuconGoodWords(i)
                    Else
                        ReDim Preserve modGlobal.PBuconGoodWords(i)
                    End If
                    modGlobal.PBuconGoodWords(i) = sLineRead
                End If
                i += 1

            End If
        Next
        sReturn = "OK"
        Return sReturn

    End Function

    ''' <summary>
    ''' The file is deleted and rewritten one line at a time, skipping empty entries. An empty file
    ''' is created when nothing was written, so the file still exists afterwards.
    ''' </summary>
    Public Sub Word_List_Good_Save_To_File()
        'save good words to text file
        '1 column of good words

        Dim i As Integer = 0    'used as counter
        Dim ss As String = ""   'used to output data to text file
        Dim s As String = ""    'used in loop temp var 
        Dim bWordSavedToFile As Boolean = False   'if false then word not saved due to length
        '                                           to short / empty
        'delete file if it exist
        If File.Exists(sWordFileGood) Then
            File.Delete(sWordFileGood)
        End If

        For i = 0 To modGlobal.PBuconGoodWords.Length - 1
            If PBuconGoodWords(i) Is Nothing Then
                s = ""
            Else
                s = PBuconGoodWords(i)
            End If
            If s.Trim.Length > 0 Then 'word must be 1 character or longer to be saved 
                OutPut_To_Text_File(s, sWordFileGood)
                bWordSavedToFile = True
            End If
        Next

        If Not bWordSavedToFile Then
            File.Create(sWordFileGood).Close()
        End If

    End Sub

    ''' <summary>
    ''' Writes "word|TYPE" lines in the format the loader reads; entries blanked by deletion are
    ''' skipped.
    ''' </summary>
    Public Sub Word_List_Bad_Save_To_File()
        'save bad words to text file
        '2 columns 0 is bad word 1 is said words ban type

        Dim i As Integer = 0
        Dim ss As String = ""   'used to output data to text file
        Dim s As String = ""    'used in loop temp var 
        Dim sT As String = ""   'used in loop temp var bad word ban kick type
        Dim bWordSavedToFile As Boolean = False   'if false then word not saved due to length
        '                                           to short / empty

        'delete file if it exist
        If File.Exists(sWordFileBad) Then
            File.Delete(sWordFileBad)
        End If

        For i = 0 To modGlobal.PBuconBadWords.GetLength(1) - 1
            If PBuconBadWords(0, i) Is Nothing Then
                s = ""
            Else
                s = PBuconBadWords(0, i)
                sT = PBuconBadWords(1, i)

            End If
            If s.Trim.Length > 0 Then 'word must be 1 character or longer to be saved 
                OutPut_To_Text_File(s & "|" & sT, sWordFileBad)
                bWordSavedToFile = True
            End If
        Next

        If Not bWordSavedToFile Then
            File.Create(sWordFileBad).Close()
        End If

    End Sub

#End Region

End Module
