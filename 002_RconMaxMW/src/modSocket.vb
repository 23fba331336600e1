' Talks to one game server over a single shared UdpClient using rcon text commands.
' Socket_Connect_To_Server sets the remote endpoint. On the first call it also starts a background
' thread that loops in Get_Server_Data and raises DataArrival for each datagram.
' Server_Data_Arrival marshals that text onto the main form's UI thread. Socket_Send_Message
' builds each packet, mirrors the command into the admin list and an optional log file, and
' records the send time. Socket_Close_Connection closes the socket before aborting the thread,
' which unblocks the pending Receive.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module modSocket

    Public MyUdpSocket As New UdpClient
    Public MyThread As Thread
    Public Event DataArrival(ByVal Data As String)
    Public Event Sock_Error(ByVal Description As String)

    Delegate Sub UpdateRxDataHandler(ByVal sRxData As String)

    ''' <summary>
    ''' Returns "OK" or "ERROR" as Object. Connection problems are reported to the user here, not to
    ''' the caller.
    ''' </summary>
    Public Function Socket_Connect_To_Server()

        On Error GoTo LocalErr:

        Dim sSource As String = "Socket_Connect_To_Server"

        ' UdpClient.Connect only fixes the default remote endpoint and sends nothing. A
        ' non-numeric sServerPort makes CInt raise.
        MyUdpSocket.Connect(sServerIP, CInt(sServerPort))

        ' The receive thread and the event handler are created only once, guarded by
        ' bFirstConnect. Later reconnects reuse the same thread reading MyUdpSocket, and adding
        ' the handler again would dispatch each datagram twice.
        If bFirstConnect = True Then

            bFirstConnect = False

            MyThread = New Thread(AddressOf Get_Server_Data)
            MyThread.Priority = ThreadPriority.Highest
            MyThread.Name = "Server Socket Thread"
            MyThread.Start()

            AddHandler DataArrival, AddressOf Server_Data_Arrival

        Else

            Return "OK"

        End If

        Return "OK"

LocalErr:

        Select Case Err.Number

            Case 5

                MsgBox("Could not connect to a server at the address" & vbNewLine & sServerIP & ":" & sServerPort & vbNewLine & _
                       "check it is correct and try again.", MsgBoxStyle.Critical, "RconMax(MW)")

                Err.Clear()
                Return "ERROR"

            Case Else

                MsgBox("Error" & Err.Number & ControlChars.CrLf & Err.Description & ControlChars.CrLf & "Occured in " & sSource)
                Err.Clear()
                Return "ERROR"

        End Select

    End Function

    Public Sub Get_Server_Data()

        On Error GoTo LocalErr:

        Dim sSource As String = "Get_Server_Data"

        ' Receive overwrites this endpoint with each sender's address, so any source is accepted.
        Dim ipEndPoint As New System.Net.IPEndPoint(System.Net.IPAddress.Any, 0)
        Dim sRxData As String
        Dim ReceivedBytes() As Byte

        sRxData = ""

        Do

            ' Receive blocks and the loop has no exit condition. The thread leaves only when
            ' Receive raises, for example after Socket_Close_Connection closes the socket.
            ReceivedBytes = MyUdpSocket.Receive(ipEndPoint)
            sRxData = Parse_Received_Bytes(ReceivedBytes)
            RaiseEvent DataArrival(sRxData)
            ' Sleep(0) gives up the rest of the time slice between datagrams at this thread's
            ' Highest priority.
            Thread.Sleep(0)
        Loop

LocalErr:

        Select Case Err.Number

            Case 5

                ' This will throw an error at the window closes but we don't
                ' care and want to exit gracfully without annoying error message.
                Exit Sub

            Case Else

                MsgBox("Error " & Err.Number & ControlChars.CrLf & Err.Description & ControlChars.CrLf & "Occured in " & sSource)

        End Select

    End Sub

    Public Sub Server_Data_Arrival(ByVal sRxData As String)

        On Error GoTo LocalErr:

        Dim sSource As String = "Server_Data_Arrival"
        ' Runs on the receive thread, so the form is found by name and UpdateRxDataMethod is run
        ' through Invoke on the UI thread. If the form is closed, M1 is Nothing and the error box
        ' is shown.
        Dim M1 As frmRconMax = CType(My.Application.OpenForms("frmRconMax"), frmRconMax)

        M1.Invoke(New UpdateRxDataHandler(AddressOf M1.UpdateRxDataMethod), sRxData)

        Exit Sub

LocalErr:

        MsgBox("Error" & Err.Number & ControlChars.CrLf & Err.Description & ControlChars.CrLf & "Occured in " & sSource)

    End Sub

    Public Sub Socket_Close_Connection()

        On Error GoTo LocalErr:

        Dim sSource As String = "Socket_Close_Connection"

        ' Closing first makes the blocked Receive in Get_Server_Data raise, so that thread exits
        ' through its error handler before Abort.
        If Not MyUdpSocket Is Nothing Then

            MyUdpSocket.Close()

        End If

        If Not MyThread Is Nothing Then

            MyThread.Abort()

        End If

        Exit Sub

LocalErr:

        MsgBox("Error" & Err.Number & ControlChars.CrLf & Err.Description & ControlChars.CrLf & "Occured in " & sSource)

    End Sub

    ''' <summary>
    ''' Returns "OK", "NOT CONNECTED" or "ERROR". iAmConnected must be nonzero before anything is
    ''' sent.
    ''' </summary>
    Public Function Socket_Send_Message(ByVal sCommand As String)

        On Error GoTo LocalErr:


        Dim sSource As String = "Socket_Send_Message"
        Dim sTxData As String
        Dim sTxStream() As Byte
        Dim sErrMsg As String

        sTxData = ""
        sErrMsg = ""

        If iAmConnected = 0 Then

            MsgBox("Not connected to a server.", MsgBoxStyle.Exclamation, "RconMax(MW)")

            Return "NOT CONNECTED"

        End If

        'Log the keep alive etc.
        Select Case sCommand

            ' "connect" and "keepalive" go out as a bare "say" command and are logged as fixed
            ' lines. The connecting line is added only when the admin list is still empty.
            Case "connect"

                sCommand = "say"

                If frmRconMax.lstAdminMessages.Items.Count = 0 And bAdminMessages Then

                    frmRconMax.lstAdminMessages.Items.Add("+++ Connecting to server")

                End If

            Case "keepalive"

                sCommand = "say"

                If bAdminMessages Then

                    frmRconMax.lstAdminMessages.Items.Add("+++ Keep Alive")

                End If

            Case Else

                If bUseMessageSeperator And bAdminMessages Then

                    frmRconMax.lstAdminMessages.Items.Add("++++++++++++++++++++++++++++++++++++++++")

                End If

                If bAdminMessages Then

                    frmRconMax.lstAdminMessages.Items.Add("+++ " & sCommand)

                End If

                If bUseMessageSeperator And bAdminMessages Then

                    frmRconMax.lstAdminMessages.Items.Add("++++++++++++++++++++++++++++++++++++++++")

                End If

        End Select

        ' The packet is the fixed prefix, "rcon ", sServerRcon, a space and the command. For
        ' sServerRcon "pw" and command "status" the text after the prefix is "rcon pw status".
        ' Encoding.Default (the system ANSI code page) turns it into bytes.
        sTxData = "ÿÿÿÿrcon " & sServerRcon & " " & sCommand
        sTxStream = System.Text.ASCIIEncoding.Default.GetBytes(sTxData)

        ' Send
        MyUdpSocket.Send(sTxStream, sTxStream.Length)

        DelayMe()

        ' The send time is recorded after the delay, so it marks when the send finished.
        dLastMessageTime = Now

        'Handle administrator output to log file.
        If bAdminOutputToFile = True And bAdminOutputToFileFirstTime = True Then

            sErrMsg = OutPut_To_Text_File("Server: " & sServerIP & ":" & sServerPort, sAdminOutputFileName)
            bAdminOutputToFileFirstTime = False

            If Not sErrMsg = "OK" Then

                bAdminOutputToFile = False
                frmRconMax.chkSystemOutPutToFile.Checked = False
                MsgBox("A problem was encountered trying to create the log file.", MsgBoxStyle.Exclamation, "RconMax(MW)")

            End If

        End If

        If bAdminOutputToFile = True Then

            ' The logged copy replaces sServerRcon with asterisks, so it never reaches the file.
            sErrMsg = OutPut_To_Text_File("ÿÿÿÿrcon ******** " & sCommand, sAdminOutputFileName)

            If Not sErrMsg = "OK" Then

                bAdminOutputToFile = False
                frmRconMax.chkSystemOutPutToFile.Checked = False
                MsgBox("A problem was encountered trying to create the log file.", MsgBoxStyle.Exclamation, "RconMax(MW)")

            End If

        End If

        Return "OK"

LocalErr:

        Select Case Err.Number

            Case 5

                ' Either failure disables tmrAdvert, which stops timed sends from raising the same
                ' error repeatedly.
                frmRconMax.tmrAdvert.Enabled = False

                MsgBox("Error - Not connect to server.", MsgBoxStyle.Exclamation, "RconMax(MW)")

                Return "NOT CONNECTED"

            Case Else

                frmRconMax.tmrAdvert.Enabled = False

                MsgBox("Error" & Err.Number & ControlChars.CrLf & Err.Description & ControlChars.CrLf & "Occured in " & sSource)

                Return "ERROR"

        End Select

    End Function

    Private Function Parse_Received_Bytes(ByVal ReceivedBytes() As Byte) As String

        On Error GoTo LocalErr:

        Dim iByteCount As Integer
        Dim sSource As String = "Parse_Received_Bytes"
        Dim sRxData As String = ""
        Dim sDatum As String

        ' Each byte becomes one character through Chr. Zero bytes are dropped, and an empty array
        ' gives an empty string.
        For iByteCount = 0 To (ReceivedBytes.GetUpperBound(0) - 1)

            sDatum = ReceivedBytes(iByteCount).ToString()
            If (sDatum <> 0) Then

                sRxData = sRxData & Chr(CInt(sDatum))

            End If

        Next

        Return sRxData

LocalErr:

        MsgBox("Error" & Err.Number & ControlChars.CrLf & Err.Description & ControlChars.CrLf & "Occured in " & sSource)

    End Function

    Public Sub Process_Socket_Data(ByVal sRxData As String)

        Dim iLoopCount As Integer
        Dim sSource As String = "Process_Rx_Data"

        Dim sSockData As Array

        iLoopCount = 0

        Dim M1 As frmRconMax = CType(My.Application.OpenForms("frmRconMax"), frmRconMax)

        ' Splitting on LF alone sends each line separately. "a" LF "b" LF yields "a", "b" and a
        ' trailing empty string, so three calls. There is no error handler, so a missing form
        ' raises to the caller.
        sSockData = sRxData.Split(ControlChars.Lf)

        For iLoopCount = 0 To sSockData.GetUpperBound(0)

            M1.Invoke(New UpdateRxDataHandler(AddressOf M1.UpdateRxDataMethod), New Object() {sSockData(iLoopCount)})

        Next

    End Sub

End Module
