' Code-behind for the main RconMax form. It connects to a game server from the values typed on the
' form and queries that server's settings. Each handler sends commands one at a time through
' Socket_Send_Message and steps a status-bar progress bar after each send. The connection fields
' and flags set in cmdConnect_Click are shared form state that the socket helpers and the advert
' timer rely on.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports SoftwareFX.ChartFX.Lite
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.Management

Partial Public Class frmRconMax


    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Environment.GetCommandLineArgs includes the program path as its first element, so the first
    ''' loop shows one more box than the sArgs loop.
    ''' </summary>
    Private Sub main(ByVal sArgs As String())
        'List all arguments passed to the program by looping through the
        'main parameters end-to-end
        If sArgs.Length = 0 Then
            Console.WriteLine("Hello World! <-no arguments passed->")
        Else

            Dim i As Integer = 0
            Dim str As String

            For Each str In Environment.GetCommandLineArgs()
                MsgBox(str)
            Next

            While i < sArgs.Length
                MsgBox("Hello " & sArgs(i) & "!")
                Console.WriteLine("Hello " & sArgs(i) & "!")
                i += 1
            End While
        End If
    End Sub
    ''' <summary>
    ''' Any runtime error in this handler jumps to Err_Processing and is reported in a critical
    ''' message box rather than stopping the program.
    ''' </summary>
    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click
        On Error GoTo Err_Processing
        Dim sConnectResult As String = ""

        dConnectTime = Now()

        pbConnected.Image = My.Resources.landisconnect
        pbConnected.Refresh()

        ' The flag is set to 2 before the connection is attempted, and the invalid-password count
        ' is reset so a new attempt starts fresh.
        iAmConnected = 2
        iInvalidPassword = 0

        ' The server details are copied from the text boxes into shared fields before
        ' Socket_Connect_To_Server is called.
        sServerName = txtConnectServerName.Text
        sServerIP = txtConnectServerIP.Text
        sServerPort = txtConnectServerPort.Text
        sServerRcon = txtConnectRconPassword.Text

        sConnectResult = Socket_Connect_To_Server()
        ' Any result other than "OK" leaves the handler before any command is sent and before the
        ' advert timer is started.
        If sConnectResult <> "OK" Then
            Exit Sub
        End If

        ssProgress.ForeColor = Drawing.Color.Red
        ' Value is reset before the range is set, and the three increments that follow fill the
        ' range of 0 to 3 exactly.
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 3
        ssProgress.Value += 1
        Socket_Send_Message("connect")
        ssProgress.Value += 1
        Socket_Send_Message("connect")
        ssProgress.Value += 1

        ' Force RconMax to take over or resync
        Socket_Send_Message("set g_rconmax 1")

        ' Get Server Name
        Socket_Send_Message("sv_hostname")

        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

        ' The advert timer is enabled only once the connection and the initial commands have gone
        ' through.
        tmrAdvert.Enabled = True


        Exit Sub
Err_Processing:
        Dim ierr As Integer
        Dim xdescription As String
        ierr = Err.Number
        xdescription = Err.Description
        MsgBox("Error:" & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "RconMax(MW)")
    End Sub

    Private Sub cmdServerGeneralGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerGeneralGet.Click
        Dim sSendResult As String = ""
        ssProgress.ForeColor = Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ssProgress.Maximum = 16
        ' Only the serverinfo result gates the batch; the results of the later sends are stored
        ' but never checked.
        sSendResult = Socket_Send_Message("serverinfo")
        If sSendResult = "OK" Then

            ' After a successful serverinfo send there are sixteen increments, one per query, so
            ' the bar reaches its maximum of 16.
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("sv_privatepassword")

            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("_maps")

            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("g_password")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("sv_kickBanTime")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("sv_reconnectlimit")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("scr_game_spectatetype")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("scr_team_fftype")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("g_allowvote")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("scr_game_allowkillcam")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("sv_voice")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("sv_voicequality")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("sv_connectTimeout")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("sv_timeout")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("scr_game_spectatetype")

            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("scr_teambalance")
            ssProgress.Value += 1
            sSendResult = Socket_Send_Message("g_antilag")
        End If

        ' The bar always ends green and full, even when serverinfo failed and no other query was
        ' sent.
        ssProgress.Value = 0
        ssProgress.ForeColor = Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    Private Sub cmdAdminClearMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdminClearMessages.Click
        ' Items are removed from the front until the list is empty.
        Do Until lstAdminMessages.Items.Count = 0
            lstAdminMessages.Items.RemoveAt(0)
        Loop
    End Sub

End Class
