Partial Module modDatabase

    ' The second connection, on an older data file, that Import_Data reads the messages from.
    Private MyImportConnection As OleDb.OleDbConnection

    ''' <summary>
    ''' Opens MyConnection on the data file in the user folder, where the start has copied it.
    ''' </summary>
    Public Sub Open_Database()

        MyConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sMyDocMaxFolder & "rconmaxmw0030.max")
        MyConnection.Open()

    End Sub

    ''' <summary>
    ''' Reads the name the data file gives itself into sDBverCheck; the start compares it with the
    ''' file name this program needs.
    ''' </summary>
    Public Sub Get_System_Parameters()

        sDBverCheck = ""

        MyCommand = New OleDb.OleDbCommand("SELECT DBVersion FROM SystemParameters", MyConnection)
        MyDataReader = MyCommand.ExecuteReader()
        If MyDataReader.Read() Then
            sDBverCheck = MyDataReader.Item("DBVersion")
        End If
        MyDataReader.Close()

    End Sub

    ''' <summary>
    ''' Fills the language list. Each name is also a column of MaxLanguageData. The box shows the
    ''' user's language again afterwards.
    ''' </summary>
    Public Sub Get_Languages()

        frmRconMax.cbLanguageSelect.Items.Clear()

        MyCommand = New OleDb.OleDbCommand("SELECT LanguageName FROM Languages ORDER BY LanguageName", MyConnection)
        MyDataReader = MyCommand.ExecuteReader()
        While MyDataReader.Read()
            frmRconMax.cbLanguageSelect.Items.Add(MyDataReader.Item("LanguageName"))
        End While
        MyDataReader.Close()

        frmRconMax.cbLanguageSelect.Text = sUserLanguage

    End Sub

    ''' <summary>
    ''' Fills the group list in the order the groups were added. No group is selected afterwards,
    ''' so the message list is emptied too.
    ''' </summary>
    Public Sub Get_Message_Groups()

        frmRconMax.lstMessagesGroups.Items.Clear()
        frmRconMax.lstMessagesMessage.Items.Clear()

        MyCommand = New OleDb.OleDbCommand("SELECT GroupName FROM MessageGroups ORDER BY GroupID", MyConnection)
        MyDataReader = MyCommand.ExecuteReader()
        While MyDataReader.Read()
            frmRconMax.lstMessagesGroups.Items.Add(MyDataReader.Item("GroupName"))
        End While
        MyDataReader.Close()

    End Sub

    ''' <summary>
    ''' Fills the message list with the group's messages in their saved order. With no group
    ''' (Nothing, when no group is selected) the list stays empty.
    ''' </summary>
    Public Sub Get_Messages(ByVal sGroupName As String)

        frmRconMax.lstMessagesMessage.Items.Clear()
        If sGroupName Is Nothing Then Exit Sub

        MyCommand = New OleDb.OleDbCommand("SELECT MessageText FROM Messages WHERE GroupName = @GroupName ORDER BY Position", MyConnection)
        MyCommand.Parameters.AddWithValue("@GroupName", sGroupName)
        MyDataReader = MyCommand.ExecuteReader()
        While MyDataReader.Read()
            frmRconMax.lstMessagesMessage.Items.Add(MyDataReader.Item("MessageText"))
        End While
        MyDataReader.Close()

    End Sub

    ''' <summary>
    ''' Adds a group and returns "OK", or returns why not. Names are compared without regard to
    ''' case, so "Clan" and "CLAN" are the same group.
    ''' </summary>
    Public Function Save_New_Message_Group(ByVal sGroupName As String) As String

        MyCommand = New OleDb.OleDbCommand("SELECT COUNT(*) FROM MessageGroups WHERE GroupName = @GroupName", MyConnection)
        MyCommand.Parameters.AddWithValue("@GroupName", sGroupName)
        If CInt(MyCommand.ExecuteScalar()) > 0 Then
            Return "Message group already exists."
        End If

        MyCommand = New OleDb.OleDbCommand("INSERT INTO MessageGroups (GroupName) VALUES (@GroupName)", MyConnection)
        MyCommand.Parameters.AddWithValue("@GroupName", sGroupName)
        MyCommand.ExecuteNonQuery()

        Return "OK"

    End Function

    ''' <summary>
    ''' Rewrites the selected group's messages from the message list, keeping the list's order.
    ''' The callers check that a group is selected.
    ''' </summary>
    Public Sub Save_Messages()

        Dim sGroupName As String = frmRconMax.lstMessagesGroups.SelectedItem
        Dim i As Integer

        MyCommand = New OleDb.OleDbCommand("DELETE FROM Messages WHERE GroupName = @GroupName", MyConnection)
        MyCommand.Parameters.AddWithValue("@GroupName", sGroupName)
        MyCommand.ExecuteNonQuery()

        For i = 0 To frmRconMax.lstMessagesMessage.Items.Count - 1
            MyCommand = New OleDb.OleDbCommand("INSERT INTO Messages (GroupName, Position, MessageText) VALUES (@GroupName, @Position, @MessageText)", MyConnection)
            MyCommand.Parameters.AddWithValue("@GroupName", sGroupName)
            MyCommand.Parameters.AddWithValue("@Position", i)
            MyCommand.Parameters.AddWithValue("@MessageText", frmRconMax.lstMessagesMessage.Items(i))
            MyCommand.ExecuteNonQuery()
        Next

    End Sub

    ''' <summary>
    ''' Deletes a group with its messages; "" deletes every group. Nothing (no group selected)
    ''' deletes none.
    ''' </summary>
    Public Sub Delete_Message_Group(ByVal sGroupName As String)

        If sGroupName Is Nothing Then Exit Sub

        If sGroupName = "" Then
            MyCommand = New OleDb.OleDbCommand("DELETE FROM Messages", MyConnection)
            MyCommand.ExecuteNonQuery()
            MyCommand = New OleDb.OleDbCommand("DELETE FROM MessageGroups", MyConnection)
            MyCommand.ExecuteNonQuery()
        Else
            MyCommand = New OleDb.OleDbCommand("DELETE FROM Messages WHERE GroupName = @GroupName", MyConnection)
            MyCommand.Parameters.AddWithValue("@GroupName", sGroupName)
            MyCommand.ExecuteNonQuery()
            MyCommand = New OleDb.OleDbCommand("DELETE FROM MessageGroups WHERE GroupName = @GroupName", MyConnection)
            MyCommand.Parameters.AddWithValue("@GroupName", sGroupName)
            MyCommand.ExecuteNonQuery()
        End If

    End Sub

    ''' <summary>
    ''' Reads the eight canned player messages: sPlayerMsg(n - 1, 0) is the caption of button n and
    ''' sPlayerMsg(n - 1, 1) its message.
    ''' </summary>
    Public Sub Get_Player_Message()

        Dim i As Integer

        MyCommand = New OleDb.OleDbCommand("SELECT ButtonNo, ButtonText, MessageText FROM PlayerMessages ORDER BY ButtonNo", MyConnection)
        MyDataReader = MyCommand.ExecuteReader()
        While MyDataReader.Read()
            i = MyDataReader.Item("ButtonNo") - 1
            sPlayerMsg(i, 0) = MyDataReader.Item("ButtonText")
            sPlayerMsg(i, 1) = MyDataReader.Item("MessageText")
        End While
        MyDataReader.Close()

    End Sub

    ''' <summary>
    ''' Writes the eight canned player messages from sPlayerMsg.
    ''' </summary>
    Public Sub Save_Player_Message()

        Dim i As Integer

        For i = 0 To 7
            MyCommand = New OleDb.OleDbCommand("UPDATE PlayerMessages SET ButtonText = @ButtonText, MessageText = @MessageText WHERE ButtonNo = @ButtonNo", MyConnection)
            MyCommand.Parameters.AddWithValue("@ButtonText", sPlayerMsg(i, 0))
            MyCommand.Parameters.AddWithValue("@MessageText", sPlayerMsg(i, 1))
            MyCommand.Parameters.AddWithValue("@ButtonNo", i + 1)
            MyCommand.ExecuteNonQuery()
        Next

    End Sub

    ''' <summary>
    ''' Keeps one ping sample of a player.
    ''' </summary>
    Public Sub Save_Player_Average_Ping(ByVal sProcessTime As String, ByVal sPlayerNumber As String, ByVal sGUID As String, ByVal sPlayerName As String, ByVal sPlayerPing As String)

        MyCommand = New OleDb.OleDbCommand("INSERT INTO PlayerAveragePing (ProcessTime, PlayerNumber, GUID, PlayerName, PlayerPing) VALUES (@ProcessTime, @PlayerNumber, @GUID, @PlayerName, @PlayerPing)", MyConnection)
        MyCommand.Parameters.AddWithValue("@ProcessTime", sProcessTime)
        MyCommand.Parameters.AddWithValue("@PlayerNumber", sPlayerNumber)
        MyCommand.Parameters.AddWithValue("@GUID", sGUID)
        MyCommand.Parameters.AddWithValue("@PlayerName", sPlayerName)
        MyCommand.Parameters.AddWithValue("@PlayerPing", sPlayerPing)
        MyCommand.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Deletes the ping samples of every player; the caller passes "" for the name.
    ''' </summary>
    Public Sub Delete_Player_Average_Ping(ByVal sPlayerName As String)

        MyCommand = New OleDb.OleDbCommand("DELETE FROM PlayerAveragePing", MyConnection)
        MyCommand.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Returns the text of a default config file: "server", "playercontrol" or "weaponcontrol".
    ''' Any other name gives "".
    ''' </summary>
    Public Function Get_Config_File_Data(ByVal sFileType As String) As String

        Dim sData As String = ""

        MyCommand = New OleDb.OleDbCommand("SELECT FileData FROM ConfigFileData WHERE FileType = @FileType", MyConnection)
        MyCommand.Parameters.AddWithValue("@FileType", sFileType)
        MyDataReader = MyCommand.ExecuteReader()
        If MyDataReader.Read() Then
            sData = MyDataReader.Item("FileData")
        End If
        MyDataReader.Close()

        Return sData

    End Function

    ''' <summary>
    ''' Opens an older data file for Import_Data. Returns "OK", or the error when the file can't be
    ''' opened or lacks the message tables.
    ''' </summary>
    Public Function Open_Import_Database(ByVal sPath As String) As String

        Dim ImportCommand As OleDb.OleDbCommand

        Try
            MyImportConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sPath)
            MyImportConnection.Open()
            ImportCommand = New OleDb.OleDbCommand("SELECT COUNT(*) FROM Messages WHERE GroupName IN (SELECT GroupName FROM MessageGroups)", MyImportConnection)
            ImportCommand.ExecuteScalar()
        Catch ex As Exception
            If MyImportConnection IsNot Nothing Then MyImportConnection.Close()
            Return ex.Message
        End Try

        Return "OK"

    End Function

    ''' <summary>
    ''' Copies the message groups and their messages from the import file into the data file. The
    ''' caller deletes the current groups first.
    ''' </summary>
    Public Sub Import_Data()

        Dim ImportCommand As OleDb.OleDbCommand
        Dim ImportReader As OleDb.OleDbDataReader

        ImportCommand = New OleDb.OleDbCommand("SELECT GroupName FROM MessageGroups ORDER BY GroupID", MyImportConnection)
        ImportReader = ImportCommand.ExecuteReader()
        While ImportReader.Read()
            MyCommand = New OleDb.OleDbCommand("INSERT INTO MessageGroups (GroupName) VALUES (@GroupName)", MyConnection)
            MyCommand.Parameters.AddWithValue("@GroupName", ImportReader.Item("GroupName"))
            MyCommand.ExecuteNonQuery()
        End While
        ImportReader.Close()

        ImportCommand = New OleDb.OleDbCommand("SELECT GroupName, Position, MessageText FROM Messages", MyImportConnection)
        ImportReader = ImportCommand.ExecuteReader()
        While ImportReader.Read()
            MyCommand = New OleDb.OleDbCommand("INSERT INTO Messages (GroupName, Position, MessageText) VALUES (@GroupName, @Position, @MessageText)", MyConnection)
            MyCommand.Parameters.AddWithValue("@GroupName", ImportReader.Item("GroupName"))
            MyCommand.Parameters.AddWithValue("@Position", ImportReader.Item("Position"))
            MyCommand.Parameters.AddWithValue("@MessageText", ImportReader.Item("MessageText"))
            MyCommand.ExecuteNonQuery()
        End While
        ImportReader.Close()

    End Sub

    Public Sub Close_Import_Database()

        MyImportConnection.Close()

    End Sub

    ''' <summary>
    ''' Compacts the data file. It holds SQLite data, so this is VACUUM where Jet had its own
    ''' compaction.
    ''' </summary>
    Public Sub CompactDb()

        MyCommand = New OleDb.OleDbCommand("VACUUM", MyConnection)
        MyCommand.ExecuteNonQuery()

    End Sub

End Module
