' Handles this form's server-query button, the clearing of the admin message list, the routing of
' received server text, window closing and startup. Received text is split into lines. If
' bManualMessage is set, one reply goes to the manual response box and the flag is cleared.
' Otherwise each line goes to the admin list and log file when those options are on, and always to
' lstMessageQ. Startup must open the database and read system parameters before the version check,
' and form and list setup happen only after that check passes.
Imports System.IO

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends "serverinfo" first, and only if that returns "OK" sends the five setting queries that
    ''' follow.
    ''' </summary>
    Private Sub cmdServerGeneralGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdServerGeneralGet.Click

        Dim sResultOK As String = ""

        ssProgress.ForeColor = System.Drawing.Color.Red
        ssProgress.Value = 0
        ssProgress.Minimum = 0
        ' The maximum of 5 matches the five increments made inside the If block, and the bar stays
        ' red while querying.
        ssProgress.Maximum = 5

        sResultOK = Socket_Send_Message("serverinfo")

        If sResultOK = "OK" Then
            ssProgress.Value += 1

            sResultOK = Socket_Send_Message("sv_privatepassword")
            ssProgress.Value += 1

            sResultOK = Socket_Send_Message("_maps")

            ssProgress.Value += 1

            sResultOK = Socket_Send_Message("g_password")
            ssProgress.Value += 1

            sResultOK = Socket_Send_Message("sv_kickBanTime")
            ssProgress.Value += 1

            sResultOK = Socket_Send_Message("sv_reconnectlimit")
        End If

        ' The bar ends full and green whether or not "serverinfo" succeeded. For example, a failed
        ' first command takes it straight from 0 to 5.
        ssProgress.Value = 0
        ssProgress.ForeColor = System.Drawing.Color.LawnGreen
        ssProgress.Value = ssProgress.Maximum

    End Sub

    Private Sub cmdAdminClearMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdminClearMessages.Click

        ' Removes the first item repeatedly until none remain, leaving the list empty.
        Do While lstAdminMessages.Items.Count > 0
            lstAdminMessages.Items.RemoveAt(0)
        Loop

    End Sub

    Public Sub UpdateRxDataMethod(ByVal sRxData As String)

        On Error GoTo UpdateRxDataError

        Dim iPacket As Integer
        Dim iMsg As Integer
        Dim sNoRxData As String
        Dim rxStr() As String
        Dim sResult As String

        ' Routine name shown in the error message box.
        sNoRxData = "UpdateRxDataMethod"
        iPacket = 0
        iMsg = 0

        ' A trailing line feed yields a final empty element, which is still added below. For
        ' example, "a" & Lf & "b" & Lf gives three elements and iPacket = 2.
        rxStr = sRxData.Split(ControlChars.Lf)
        sResult = ""

        iPacket = rxStr.GetUpperBound(0)

        ' A pending manual command takes the whole reply as one block, converted to CRLF so the
        ' text box breaks lines. It skips the lists and the log file, and the flag is cleared so
        ' only this one reply is diverted.
        If bManualMessage = True Then
            bManualMessage = False
            txtManualMessageResponse.Text = sRxData.Replace(ControlChars.Lf, vbCrLf)
            Exit Sub
        End If

        For iMsg = 0 To iPacket
            If bAdminMessages = True Then
                lstAdminMessages.Items.Add(rxStr(iMsg))
                lstAdminMessages.SelectedIndex = lstAdminMessages.Items.Count - 1
            End If

            ' As it says on the tin
            If bAdminOutputToFile = True Then
                sResult = OutPut_To_Text_File(rxStr(iMsg), sAdminOutputFileName)
                ' On a write failure, logging is switched off and its checkbox cleared, so the
                ' warning appears once instead of for every remaining line.
                If sResult <> "OK" Then
                    bAdminOutputToFile = False
                    chkSystemOutPutToFile.Checked = False
                    MsgBox("A problem was encountered trying to create the log file.", MsgBoxStyle.Exclamation, "RconMax(MW)")
                End If
            End If

            lstMessageQ.Items.Add(rxStr(iMsg))

        Next

UpdateRxDataErrorExit:
        Exit Sub

UpdateRxDataError:
        ' Shows the error number, description and routine name, then resumes at the exit label.
        MsgBox("Error" & Err.Number & ControlChars.NewLine & Err.Description & ControlChars.NewLine & "Occured in " & sNoRxData)
        On Error GoTo 0
        Resume UpdateRxDataErrorExit

    End Sub

    ''' <summary>
    ''' Only a close caused by Application.Exit proceeds; any other close is cancelled after
    ''' menuExit_Click runs.
    ''' </summary>
    Private Sub frmRconMax_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' If this was an exit call from the event...
        If e.CloseReason = CloseReason.ApplicationExitCall Then
            ' Then let the form close normally.
            e.Cancel = False
        Else
            ' Otherwise call the exit procedure...
            menuExit_Click(Me, e)
            ' and tell Windows to ignore the close command.
            e.Cancel = True
        End If
    End Sub

    Private Sub frmRconMax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' lower process priority
        Process.GetCurrentProcess().PriorityClass = ProcessPriorityClass.Idle

        Call Assign_Vairables()

        ' If we have no folder then create one.
        If Directory.Exists(sMyDocMaxFolder) = False Then
            Directory.CreateDirectory(sMyDocMaxFolder)
        End If

        ' Copies the bundled data file into the documents folder only when none is there, so an
        ' existing copy is kept.
        If File.Exists(sMyDocMaxFolder & "rconmaxmw0007.max") = False Then
            File.Copy(sAppPath & "rconmaxmw0007.max", sMyDocMaxFolder & "rconmaxmw0007.max")
        End If

        ' Now, the order we get this stuff is very important!
        ' 1. Open the database.
        Call Open_Database()

        ' 2. Get a few system parameters
        Call Get_System_Parameters()

        ' sDBverCheck is filled by Get_System_Parameters. On a mismatch the app exits before any
        ' form or server setup runs.
        If sDBverCheck <> "rconmaxmw0007.max" Then
            MsgBox("Your RconMax(MW) data file version is incorrect." & vbCrLf & "You have got version " & sDBverCheck & vbCrLf & "and this exe requires version rconmaxmw0007.max" & vbCrLf & "Please go to the support website " & sRconMAXWebAddress & vbCrLf & "and download the latest version. ", MsgBoxStyle.Critical, "RconMax(MW)")
            Application.Exit()
            Exit Sub
        End If

        ' 3. Set up the form...
        Call Set_Up_Form()

        ' 4. Load up info on any servers
        Call Get_Server_List()

        ' 5. Load up the message groups
        Call Get_Message_Groups()

        Call Updates_Check()

    End Sub

    Private Sub Set_Up_Form()

        ' menuCOD4 is disabled when either the executable or the path setting equals "xx".
        If sCOD4Exe = "xx" Or sCOD4Path = "xx" Then
            menuCOD4.Enabled = False
        Else
            menuCOD4.Enabled = True
        End If

        ' Text
        Me.Text = "RconMax(MW)"

        ' Set up the tool tips
        Call Set_Up_Tool_Tips()

        ' Set up the player messages
        Call Set_Up_Player_Messages()

        ' Set up the form controls
        Call Set_Up_Form_Controls()

        ' Get the local map lists.
        Call Get_Local_Map_List()

    End Sub

End Class
