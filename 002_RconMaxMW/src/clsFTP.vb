' Lists a remote FTP directory, downloads a file as text or as raw bytes to a local file, and
' uploads a string, all through FtpWebRequest. Each function builds a new request from the full
' FTP address in RemotePath and attaches a NetworkCredential made from UserName and Password, so
' those fields must be set before any call. It then picks the FTP method and reads or writes the
' matching stream. Caught exceptions become a message box plus the returned string "error", so
' callers test the result rather than catch exceptions.
Option Explicit On

Imports System
Imports System.IO
Imports System.Net
Imports System.Text

Public Class clsFTP
    ''' <summary>
    ''' Holds only the most recent request made by GetDir, GetFile or PutFile, since each call
    ''' replaces it; GetPicture uses its own local request instead.
    ''' </summary>
    Private myFTP As FtpWebRequest

    Public UserName As String
    Public Password As String
    Public ServerType As String

    ' DIR - ls
    ' PWD - .\
    ' LIST Returns a list of files in specified path.

    ' RETR Downloads a file to the client.

    ' STOR Uploads a file to the server. Will overwrite an existing file of the same name,

    ' APPE Uploads a file to the server, without overwriting an existing file.

    ' DELE Deletes a file from the server.

    ' RMD Removes a folder from the server, but only if it's empty.

    ' MKD Creates a folder on the server.

    Public Function GetDir(ByVal RemotePath As String)

        Try
            Dim ftpStream As Stream
            Dim fread As Integer = 0
            Dim buffer As Byte()
            Dim str As String

            myFTP = DirectCast(WebRequest.Create(RemotePath), _
               FtpWebRequest)
            myFTP.Credentials = New NetworkCredential(UserName, Password)
            ' Asks for the detailed listing, whose lines come in whatever text format the server
            ' uses.
            myFTP.Method = WebRequestMethods.Ftp.ListDirectoryDetails

            Dim ftpResponse As FtpWebResponse = CType(myFTP.GetResponse, FtpWebResponse)
            Console.WriteLine(ftpResponse.StatusDescription)
            ftpStream = ftpResponse.GetResponseStream
            Dim ftpReader As StreamReader = New StreamReader(ftpStream)

            ' ReadToEnd takes the whole listing at once, so the loop body runs a single time and
            ' returns that text.
            If ftpReader.EndOfStream = False Then
                Do While ftpReader.Peek <> -1
                    str = ftpReader.ReadToEnd()
                    GetDir = str
                    ftpReader.Close()
                    ftpResponse.Close()
                    Exit Function
                Loop
            End If

            ftpReader.Close()
            ftpResponse.Close()

        Catch exc As System.Net.WebException
            MsgBox(exc.Message)
            ' "error" is the failure value callers check for.
            GetDir = "error"
            Exit Function
        Catch ex As System.Exception
            MsgBox(ex.Message)
            GetDir = "error"
            Exit Function
        End Try

        ' Reached when the listing stream is empty, so an empty directory yields an empty string.
        GetDir = ""

    End Function

    Public Function GetFile(ByVal RemotePath As String, ByVal RemoteFileName As String)

        Try
            Dim ftpStream As Stream
            Dim ftpReader As StreamReader
            Dim sFileText As String

            myFTP = DirectCast(WebRequest.Create(RemotePath), _
               FtpWebRequest)
            myFTP.Credentials = New NetworkCredential(UserName, Password)
            ' RemotePath itself names the file to fetch, and the reply is decoded as text by the
            ' StreamReader.
            myFTP.Method = WebRequestMethods.Ftp.DownloadFile

            Dim ftpResponse As FtpWebResponse = CType(myFTP.GetResponse, FtpWebResponse)
            Console.WriteLine(ftpResponse.StatusDescription)
            ftpStream = ftpResponse.GetResponseStream
            ftpReader = New StreamReader(ftpStream)

            sFileText = ftpReader.ReadToEnd()
            Console.WriteLine(sFileText)

            ftpReader.Close()
            ftpResponse.Close()

            GetFile = sFileText

        Catch exc As System.Net.WebException
            ' Only a WebException is caught here; it is shown to the user and "error" is returned.
            MsgBox(exc.Message)
            GetFile = "error"
        End Try

    End Function

    Public Function GetPicture(ByVal RemotePath As String, ByVal sFileName As String)
        Try
            Dim oFTPRequest As FtpWebRequest
            Dim oBuffer As Byte()
            Dim Url As String
            Dim iByteSize As Integer
            Url = RemotePath
            oFTPRequest = DirectCast(WebRequest.Create(Url), FtpWebRequest)
            oFTPRequest.Credentials = New NetworkCredential(UserName, Password)
            ' Binary mode keeps image bytes unchanged, and KeepAlive False closes the connection
            ' once this transfer ends.
            oFTPRequest.KeepAlive = False
            oFTPRequest.UseBinary = True
            oFTPRequest.Method = WebRequestMethods.Ftp.DownloadFile

            Using oFTPResponse As FtpWebResponse = DirectCast(oFTPRequest.GetResponse(), FtpWebResponse)
                Using oIO_Stream As Stream = oFTPResponse.GetResponseStream
                    ' FileMode.Create overwrites any existing local file, and no separator is
                    ' added between the three joined parts, so the folder values must supply their
                    ' own.
                    Using oFileStream As FileStream = New FileStream(sMyDocMaxFolder & sLocalFtpForServer & sFileName, FileMode.Create)
                        ' 2048-byte buffer copied until Read returns 0; for example a 5000-byte
                        ' file might arrive as 2048, 2048 and 904 bytes before the final read of 0
                        ' ends the loop, and writing 0 bytes adds nothing.
                        oBuffer = New Byte(2047) {}
                        iByteSize = 0
                        Do
                            iByteSize = oIO_Stream.Read(oBuffer, 0, oBuffer.Length) 'read from ftp
                            oFileStream.Write(oBuffer, 0, iByteSize) 'write to file
                        Loop Until iByteSize = 0
                        oIO_Stream.Close()
                        oFileStream.Flush()
                        oFileStream.Close()
                    End Using
                    oIO_Stream.Close()
                End Using
                oFTPResponse.Close()
            End Using
            ' Returns the local path of the saved copy so the caller can open it.
            GetPicture = sMyDocMaxFolder & sLocalFtpForServer & sFileName

        Catch exc As System.Net.WebException
            MsgBox(exc.Message)
            GetPicture = "error"
        End Try

    End Function

    Public Function PutFile(ByVal RemotePath As String, ByVal sFileData As String)

        Try

            myFTP = DirectCast(WebRequest.Create(RemotePath), _
               FtpWebRequest)
            myFTP.Credentials = New NetworkCredential(UserName, Password)
            myFTP.Method = WebRequestMethods.Ftp.UploadFile

            ' The byte count, not the character count, goes into ContentLength; "café" is 4
            ' characters but 5 UTF-8 bytes.
            Dim bByteArray As Byte() = _
               System.Text.Encoding.UTF8.GetBytes(sFileData)
            myFTP.ContentLength = bByteArray.Length
            ' The request stream must be written and closed before GetResponse, which is where the
            ' upload completes and the server's status arrives.
            Dim FileStream As Stream = myFTP.GetRequestStream
            FileStream.Write(bByteArray, 0, bByteArray.Length)
            FileStream.Close()

            Dim ftpResponse As WebResponse = myFTP.GetResponse()
            Console.WriteLine(CType(ftpResponse, FtpWebResponse).StatusDescription)
            FileStream = ftpResponse.GetResponseStream
            Dim ftpReader As StreamReader = New StreamReader(FileStream)
            Dim sText As String = ftpReader.ReadToEnd
            Console.WriteLine(sText)

            ftpReader.Close()
            FileStream.Close()
            ftpResponse.Close()

            ' "OK" is returned once the server has answered without an exception.
            PutFile = "OK"
        Catch exc As System.Net.WebException
            MsgBox(exc.Message)
            PutFile = "error"
        Catch ex As System.Exception
            MsgBox(ex.Message)
            PutFile = "error"
        End Try

    End Function

End Class
