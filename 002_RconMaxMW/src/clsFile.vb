''' <summary>
''' Pairs a file name with a folder path and answers simple questions about that file on the local
''' disk, checking and deleting it through the joined string sFilePath &amp; sFileName.
''' </summary>
Public Class clsFile
    Private sFileName As String
    Private sFilePath As String

    Public Sub New(ByVal Value As String)
        sFileName = Value
    End Sub

    ' Properties
    Public Property FilePath() As String
        Get
            Return sFilePath
        End Get
        Set(ByVal Value As String)
            sFilePath = Value
        End Set
    End Property

    Public Property FileName() As String
        Get
            Return sFileName
        End Get
        Set(ByVal Value As String)
            sFileName = Value
        End Set
    End Property

    ''' <summary>
    ''' Gives the length of the name string, not the file's size in bytes.
    ''' </summary>
    Public ReadOnly Property Length() As Integer
        Get
            Return sFileName.Length
        End Get
    End Property

    Public ReadOnly Property Exists() As Boolean
        Get
            If System.IO.File.Exists(sFilePath & sFileName) = True Then
                Exists = True
            Else
                Exists = False
            End If
        End Get
    End Property

    ' Functions
    Public Function GetExt() As String
        Dim s() As String
        s = sFileName.Split(".")
        ' Takes the text after the last dot, so "report.tar.gz" gives "gz" and a name without a
        ' dot gives the whole name.
        GetExt = s(s.Length - 1)
    End Function

    Public Function Delete() As String
        If Exists = True Then
            System.IO.File.Delete(sFilePath & sFileName)
        End If
        ' Returns "OK" whether or not a file was found and deleted.
        Delete = "OK"
    End Function

End Class
