' Stand-in for System.Data.OleDb with the Jet provider, which Mono can't run (its OleDb types throw on
' first use). The classes keep the OleDb names the program writes (OleDb.OleDbCommand inside the
' root namespace RconMaxMW binds here) and hand each call on to SQLite through Mono.Data.Sqlite. The
' data file keeps its own name (rconmaxmw0030.max) and holds SQLite data. Only the members the
' program calls are here.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace RconMaxMW.OleDb

    Public Class OleDbConnection

        Friend ReadOnly Sqlite As New SqliteConnection()

        ' Only the Jet string's Data Source is used: the file's path, with "\" turned into "/".
        Public Sub New(ByVal connectionString As String)
            Dim jet As New DbConnectionStringBuilder()
            Dim lite As New SqliteConnectionStringBuilder()
            jet.ConnectionString = connectionString
            lite.DataSource = CStr(jet("Data Source")).Replace("\", "/")
            Sqlite.ConnectionString = lite.ConnectionString
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

    End Class

    Public Class OleDbParameterCollection

        Private ReadOnly oParameters As SqliteParameterCollection

        Friend Sub New(ByVal parameters As SqliteParameterCollection)
            oParameters = parameters
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            oParameters.Add(New SqliteParameter(parameterName, value))
        End Sub

    End Class

    Public Class OleDbCommand

        Private ReadOnly oCommand As SqliteCommand

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            oCommand = New SqliteCommand(cmdText, connection.Sqlite)
            Parameters = New OleDbParameterCollection(oCommand.Parameters)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(oCommand.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return oCommand.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return oCommand.ExecuteScalar()
        End Function

    End Class

    Public Class OleDbDataReader

        Private ReadOnly oReader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            oReader = reader
        End Sub

        Public Function Read() As Boolean
            Return oReader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return oReader(name)
            End Get
        End Property

        Public Sub Close()
            oReader.Close()
        End Sub

    End Class

End Namespace
