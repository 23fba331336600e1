Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.ComponentModel
Imports System.Text
Imports System.Windows.Forms
Imports System.Array

''' <summary>
''' One UdpClient and one receive thread are shared by the whole program through this module's
''' fields.
''' </summary>
Module modSocket

    Public MyThread As System.Threading.Thread
    Public MyUdpSocket As New UdpClient()
    Public Event DataArrival (ByVal Data As String)
    Public Event Sock_Error(ByVal Description As String)

    Public Delegate Sub UpdateRxDataHandler(ByVal sRxData As String)

    Public Sub Socket_Connect_To_Server()

        'PURPOSE: Connect to Server
        On Error GoTo ErrorHandler

        Dim sProcName As String

        sProcName = "Socket_Connect_To_Server"

        ' UDP has no handshake, so this succeeds even if the server is not running. It only fixes
        ' the peer used by the later Send and Receive calls.
        MyUdpSocket.Connect(sServerIP, sServerPort)

        'if this is the first time we've connected start our get data sub in a thread
        'so we arnt constantly trying to wait for data.

        'only do this the first time we connect
        If bFirstConnect = True Then
            bFirstConnect = False
        Else
            Exit Sub
        End If

        ' The thread is not marked IsBackground, so it keeps the process alive until
        ' Socket_Close_Connection aborts it.
        MyThread = New System.Threading.Thread(AddressOf Get_Server_Data)
        MyThread.Priority = ThreadPriority.Highest
        MyThread.Name = "Server Socket Thread"
        MyThread.Start()

        'Event triggers every time data arrives on the udp port
        AddHandler DataArrival, AddressOf Server_Data_Arrival

        Exit Sub

ErrorHandler:
        MsgBox("Error" & Err.Number & vbCrLf _
            & Err.Description & vbCrLf & "Occured in " & sProcName)

    End Sub

    ''' <summary>
    ''' This runs on the worker thread and blocks in Receive. It only leaves through the error
    ''' handler, for example when Close makes a pending Receive fail.
    ''' </summary>
    Public Sub Get_Server_Data()

        'PURPOSE: Receive data is separate thread (sub passed to thread)
        'This assumes the server will only send strings (not binary),
        'and data is always terminated with a CR (vbcr)

        On Error GoTo ErrorHandler

        Dim sRemoteHost As IPEndPoint
        Dim sProcName As String
        Dim sFullTextString As String
        Dim aSplitArray As Array

        sProcName = "Get_Server_Data"

        'start the process of waiting for data - remote host any port 0
        sRemoteHost = New IPEndPoint(IPAddress.Any, 0)

        'resest the full text string, all data will be appended to this.
        sFullTextString = ""
        Do
            aSplitArray = MyUdpSocket.Receive(sRemoteHost)

            'process each byte and covert to a string
            'stick a lf on the end of each line so when we process it
            'to a text box we know where to split
            sFullTextString = Parse_Received_Bytes(aSplitArray)

            'trigger an event to pass the recieved data back to the
            'main form where it will be processed.
            'This is done so can assign to threads if needed/required durign testing.
            RaiseEvent DataArrival(sFullTextString)

            'Release a timeslice
            Thread.Sleep(0)
        Loop


ErrorHandler:
        ' Error 5 is treated as the socket going away and exits quietly. Any other error shows a
        ' message box from this worker thread and stops all further receiving.
        Select Case Err.Number
            Case 5 ' Connection reset by peer (ie server closed connection
                Exit Sub
            Case Else
                MsgBox("Error " & Err.Number & vbCrLf _
                    & Err.Description & vbCrLf & "Occured in " & sProcName)
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Invoke marshals the text to the UI thread and blocks until UpdateRxDataMethod returns.
    ''' Receiving therefore pauses while the form handles each reply.
    ''' </summary>
    Public Sub Server_Data_Arrival(ByVal sRxData As String)
        'PURPOSE Trigger Event
        On Error GoTo ErrorHandler

        Dim sProcName As String
        'this will call a routine on the main form to process the data.
        'pass a string of data when we call the sub.
        Dim DataMgr As frmRconMax

        sProcName = "Server_Data_Arrival"

        ' If the form is not open, the lookup gives Nothing and the Invoke call falls into the
        ' error handler.
        DataMgr = Application.OpenForms.Item("frmRconMax") 'as the original DataManager
        DataMgr.Invoke(New UpdateRxDataHandler(AddressOf DataMgr.UpdateRxDataMethod), sRxData)

        Exit Sub

ErrorHandler:
        MsgBox("Error" & Err.Number & vbCrLf _
                   & Err.Description & vbCrLf & "Occured in " & sProcName)

        Exit Sub
    End Sub

    Public Sub Socket_Close_Connection()

        'PURPOSE: End the session by closing the MyUdpSocket connection
        On Error GoTo ErrorHandler

        Dim sProcName As String

        sProcName = "Socket_Close_Connection"

        ' The socket is closed first so that a Receive blocked on the worker thread is released.
        ' Abort then ends the thread.
        If MyUdpSocket IsNot Nothing Then
            MyUdpSocket.Close()
        End If

        If MyThread IsNot Nothing Then
            MyThread.Abort()
        End If

        Exit Sub

ErrorHandler:
        MsgBox("Error" & Err.Number & vbCrLf _
           & Err.Description & vbCrLf & "Occured in " & sProcName)

        Exit Sub
    End Sub

    ''' <summary>
    ''' The function returns a status string rather than raising, so callers must compare it with
    ''' "OK", "NOT CONNECTED" or "ERROR".
    ''' </summary>
    Public Function Socket_Send_Message(ByVal sCommand As String)

        'PURPOSE: Send a string using mymyudpsocket
        'INPUT PARAMS - TEXT: String to send
        'OUTPUTS: OK, NOT CONNECTED or ERROR
        On Error GoTo ErrorHandler

        Dim bSend() As Byte
        Dim sSendMessage As String
        Dim sProcName As String

        sProcName = "Socket_Send_Message"

        sSendMessage = ""

        Select Case sCommand
            Case "connect"
                'we want to change the connect message to say so it works when connected,
                'if we send connect to a server that already has a connection it thinks
                'its another connection attempt and doesnt reply.
                sCommand = "say"
                If frmRconMax.lstAdminMessages.Items.Count = 0 And bAdminMessages = True Then
                    frmRconMax.lstAdminMessages.Items.Add("+++ Connecting to server")
                End If
            Case "keepalive"
                sCommand = "say"
                If bAdminMessages = True Then
                    frmRconMax.lstAdminMessages.Items.Add("+++ Keep Alive")
                End If
            Case Else
                If bUseMessageSeperator = True And bAdminMessages = True Then
                    frmRconMax.lstAdminMessages.Items.Add("++++++++++++++++++++++++++++++++++++++++")
                End If
                If bAdminMessages = True Then
                    frmRconMax.lstAdminMessages.Items.Add("+++ " & sCommand)
                End If
                If bUseMessageSeperator = True And bAdminMessages = True Then
                    frmRconMax.lstAdminMessages.Items.Add("++++++++++++++++++++++++++++++++++++++++")
                End If
        End Select

        ' Every command carries the rcon password, so sServerRcon must be set before anything is
        ' sent.
        sSendMessage = "ÿÿÿÿrcon " & sServerRcon & " " & sCommand

        'convert string to bytes ready for sending
        bSend = System.Text.Encoding.Default.GetBytes(sSendMessage)

        'Send message
        MyUdpSocket.Send(bSend, bSend.Length)

        'Sleep if we need to
        DelayMe()
        'log the time of the last message
        dLastMessageTime = Now()

        'return OK that send was successful.
        Return ("OK")

ErrorHandler:
        Select Case Err.Number

            ' Both failure paths switch off tmrAdvert so the timer does not keep sending to a
            ' server that has failed.
            Case 5 'not connected to server.
                frmRconMax.tmrAdvert.Enabled = False
                MsgBox("Error - Not connect to server.", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "RconMax(MW)")
                Return ("NOT CONNECTED")

            Case Else
                frmRconMax.tmrAdvert.Enabled = False
                MsgBox("Error" & Err.Number & vbCrLf _
                   & Err.Description & vbCrLf & "Occured in " & sProcName)
                Return ("ERROR")
        End Select
    End Function

    ''' <summary>
    ''' Zero bytes are dropped, and each remaining byte becomes one character through Chr, which
    ''' uses the ANSI code page.
    ''' </summary>
    Private Function Parse_Received_Bytes(ByVal ReceivedBytes() As Byte) As String

        'Purpose: Takes the array of bytes coming in off the Wire and converts
        'them to a string to be handle.
        On Error GoTo ErrorHandler

        Dim sProcName As String
        Dim i As Integer

        sProcName = "Parse_Received_Bytes"

        Dim sData As String = ""

        For i = 0 To ReceivedBytes.GetUpperBound(0) - 1
            If CInt(ReceivedBytes(i).ToString) <> 0 Then
                sData = sData + Chr(CInt(ReceivedBytes(i).ToString))
            End If

        Next

        Parse_Received_Bytes = sData

        Exit Function

ErrorHandler:
        MsgBox("Error" & Err.Number & vbCrLf _
       & Err.Description & vbCrLf & "Occured in " & sProcName)

        Exit Function
    End Function


    ''' <summary>
    ''' Splitting on LF keeps empty pieces. Two LFs in a row, or a trailing LF, each send an empty
    ''' line to the form.
    ''' </summary>
    Public Sub Process_Socket_Data(ByVal sRxData As String)

        'Purpose: to take the incoming data, place into an array and send 1 line (iteration) at a time
        'back to the main form for processing. This is needed as to assist in debugging.

        Dim sProcName As String = "Process_Rx_Data"
        Dim iArrayIndex As Integer = 0
        Dim sDataArray As Array
        Dim DataMgr As frmRconMax

        DataMgr = Application.OpenForms.Item("frmRconMax") 'as the original DataManager
        'we need to process the incoming data one line at at time, data arrives as a big slug
        'with lines (carriage returns) indicating new lines. So loop through the data until
        'we have passed one line to the main form.
        sDataArray = sRxData.Split(vbLf)

        'lets go through the array (stuff we've got) and pass each line back to the main function
        'stuff from the server could have various \n and \l etc. Just pass the string back.
        'each line is seperated by a line feed vbLf so lets just look at the array in terms of seperate lines.
        For iArrayIndex = 0 To sDataArray.GetUpperBound(0)

            DataMgr.Invoke(New UpdateRxDataHandler(AddressOf DataMgr.UpdateRxDataMethod), sDataArray(iArrayIndex))

        Next

    End Sub

End Module
