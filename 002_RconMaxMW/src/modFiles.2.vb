''' <summary>
''' Writes and reads plain-text config and map files under the folder held in sMyDocMaxFolder.
''' Default configs are written by recreating three files empty, then appending text fetched from
''' Get_Config_File_Data by section name. A single named config is written the same way and then
''' opened in Notepad. The map reader fills frmRconMax.lstMaps from pipe-delimited lines of the file
''' named by sUserMap. A general writer appends one line to any path and reports "ERROR" instead of
''' throwing. Each function returns a status string.
''' </summary>
Module modFiles
    Public Function Create_Default_Config_Files()

        Dim sFileName As String
        Dim sFileName2 As String
        Dim sFileName3 As String
        Dim oStream As IO.StreamWriter
        Dim sScript_Data As String
        Dim sControl_Data As String
        Dim sWeapon_Data As String

        sFileName = sMyDocMaxFolder & "server.cfg"
        sFileName2 = sMyDocMaxFolder & "playercontrol.cfg"
        sFileName3 = sMyDocMaxFolder & "weaponcontrol.cfg"
        sScript_Data = ""
        sControl_Data = ""
        sWeapon_Data = ""

        ' Deleting and then recreating each file leaves it empty, so the appends below hold only
        ' the new data.
        If System.IO.File.Exists(sFileName) = True Then System.IO.File.Delete(sFileName)
        If System.IO.File.Exists(sFileName2) = True Then System.IO.File.Delete(sFileName2)
        If System.IO.File.Exists(sFileName3) = True Then System.IO.File.Delete(sFileName3)

        oStream = System.IO.File.CreateText(sFileName)
        oStream.Close()
        oStream = System.IO.File.CreateText(sFileName2)
        oStream.Close()
        oStream = System.IO.File.CreateText(sFileName3)
        oStream.Close()

        ' Each section name maps to one file, and the data is fetched only after all three empty
        ' files exist.
        sScript_Data = Get_Config_File_Data("server")
        sControl_Data = Get_Config_File_Data("playercontrol")
        sWeapon_Data = Get_Config_File_Data("weaponcontrol")

        oStream = System.IO.File.AppendText(sFileName)
        oStream.WriteLine(sScript_Data)
        oStream.Flush()
        oStream.Close()

        oStream = System.IO.File.AppendText(sFileName2)
        oStream.WriteLine(sControl_Data)
        oStream.Flush()
        oStream.Close()

        oStream = System.IO.File.AppendText(sFileName3)
        oStream.WriteLine(sWeapon_Data)
        oStream.Flush()
        oStream.Close()

        Return "OK"


    End Function

    Public Function Create_Config_Files(ByVal sFileData As String, ByVal sFileName As String)
        Dim oStream As IO.StreamWriter

        ' The name is joined onto the folder with no separator added, so the folder string must
        ' already end with one.
        sFileName = sMyDocMaxFolder & sFileName
        If System.IO.File.Exists(sFileName) = True Then System.IO.File.Delete(sFileName)
        oStream = System.IO.File.CreateText(sFileName)
        oStream.Close()
        oStream = System.IO.File.AppendText(sFileName)
        oStream.WriteLine(sFileData)
        oStream.Flush()
        oStream.Close()

        ' The user can edit the written file in Notepad; Process.Start does not wait for Notepad
        ' to close.
        Process.Start("notepad.exe", sFileName)

        Return "OK"

    End Function
    Public Function Read_Custom_Map_File()
        Dim oStream As System.IO.StreamReader
        Dim sMapData As String
        Dim iLineCount As Integer
        Dim sText() As Object
        Dim sComplete As String



        Dim sFileName As String
        sFileName = sMyDocMaxFolder & sUserMap
        sMapData = ""
        iLineCount = 0
        sComplete = ""
        If System.IO.File.Exists(sFileName) = True Then
            oStream = New System.IO.StreamReader(sFileName)
            Try
                Do
                    sMapData = oStream.ReadLine()
                    ' Only lines that start with a pipe are used, because InStr is 1-based and
                    ' returns 1 only then. For example, "|A|B" splits into "", "A", "B", so UBound
                    ' is 2 and the entry is "B" padded to 13 characters followed by " - (A)".
                    iLineCount = InStr(1, sMapData, "|")
                    If iLineCount = 1 Then
                        sText = sMapData.Split("|")
                        If UBound(sText) >= 2 Then
                            sComplete = (sText(2).ToString.PadRight(13, " ") & " - (" & sText(1) & ")")
                            frmRconMax.lstMaps.Items.Add(sComplete)
                        End If
                    End If
                Loop Until sMapData Is Nothing
            Finally
                ' The reader is closed even if adding to the list throws.
                oStream.Close()
            End Try
        End If

        Return "OK"

    End Function

    Public Function OutPut_To_Text_File(ByVal sdataRow As String, ByVal sFileName As String)
        On Error GoTo ErrHandler

        Dim oStream As System.IO.StreamWriter

        If System.IO.File.Exists(sFileName) = False Then
            oStream = System.IO.File.CreateText(sFileName)
            oStream.Close()
        End If
        oStream = System.IO.File.AppendText(sFileName)
        oStream.WriteLine(sdataRow)
        oStream.Flush()
        oStream.Close()

        OutPut_To_Text_File = "OK"
        Exit Function
' Any file error jumps here and is not rethrown, so callers must check for "ERROR".
ErrHandler:
        Dim Erro1 As ErrObject = Err
        OutPut_To_Text_File = "ERROR"
    End Function
End Module
