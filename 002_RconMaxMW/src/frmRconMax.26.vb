' Drives several tabs of the main form: an FTP browser, PBUCON console menu options, map-list and
' game-type buttons, registration-key entry and the auto-restart time. Double-clicking an FTP tree
' node creates a new clsFTP from the Connect tab's fields. A directory node is then listed through
' GetDir, which parses Windows or UNIX listing lines into child nodes tagged "dir", "file" or
' "xfile". A file node is opened instead: text goes into the edit box and png into the picture
' box. Saving writes the edit box back through that same clsFTP instance, so a file must be opened
' by double-click before it can be saved. The auto-restart handlers build a fixed-width
' yyyyMMddHHmmss string and roll it to the next day once the chosen time has passed.
Imports System.IO.Ports
Imports System.IO
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Threading


Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region "FTP"


    Private Sub tvFtpDir_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvFtpDir.DoubleClick
        ' Holds a 1-based character position returned by InStrRev, not an array.
        Dim stringarray As Integer
        Dim myNode As TreeNode

        ' Declared as Object because GetDir returns Object, and its result is compared with
        ' "error" below.
        Dim sResult As Object = ""
        Dim sPhrase As String = ""
        Dim sRemoteFilePath As String = ""
        Dim sShortFileName As String

        myNode = tvFtpDir.SelectedNode

        If myNode Is Nothing Then
            Exit Sub
        End If

        ' The tree's root is the FTP address; the log-in and the listing format come from the
        ' Connect tab's FTP boxes as they stand.
        myFtp = New clsFTP
        ' myFtp is replaced on every double-click, and cmdFtpSaveFile_Click later writes through
        ' whichever instance was built last.
        myFtp.UserName = txtFtpUserName.Text
        myFtp.Password = txtFtpPassword.Text
        sFTPServerType = cmbFtpServerType.Text

        ' Clearing the children first makes a second double-click on a directory refresh its
        ' listing instead of adding duplicate nodes.
        myNode.Nodes.Clear()
        Cursor = Cursors.WaitCursor

        ' The tags are the kinds GetDir passes to FTPtreeAddNode; LCase makes the match
        ' case-insensitive, and "host" is listed exactly like "dir".
        Select Case LCase(myNode.Tag)
            Case "xfile"
                'Has no childeren to add
            Case "dir", "host"
                sResult = GetDir(myNode, myNode.FullPath)
                ' The cursor must be restored before leaving early, or the wait cursor would stay
                ' on after a failed listing.
                If sResult = "error" Then
                    Cursor = Cursors.Default
                    Exit Sub

                End If
            Case "file"
                ' Node text is the file name followed by its size suffix, so the path is cut at
                ' the last " (". InStrRev gives the 1-based position of that space, Substring(0,
                ' pos) keeps everything up to and including the space, and Trim drops it. If no "
                ' (" is present, the position is 0 and the path becomes empty.
                stringarray = InStrRev(myNode.FullPath, " (")
                sRemoteFilePath = myNode.FullPath.Substring(0, stringarray).Trim
                stringarray = InStrRev(myNode.Text, " (")
                sPhrase = myNode.Text.Substring(0, stringarray).Trim
                ' must be 3 letters
                sShortFileName = Strings.Right(sRemoteFilePath, 3)

                If sFTPAllowedTextFiles.Contains(sShortFileName) Then
                    'Is a text file
                    'We now display the contents of the text file in the edit box
                    txtFtpFileEdit.Text = myFtp.GetFile(sRemoteFilePath, "")

                    ' The editor and the picture box share one area and are shown one at a time;
                    ' saving is enabled only while a text file is in the editor.
                    txtFtpFileEdit.Visible = True
                    pbFtpScreenShot.Visible = False
                    cmdFtpSaveFile.Enabled = True

                ElseIf sShortFileName = "png" Then
                    'Is image file
                    pbFtpScreenShot.ImageLocation = myFtp.GetPicture(sRemoteFilePath, sPhrase)

                    ' sPhrase, the node text without its size suffix, is passed along with the
                    ' remote path, and whatever GetPicture returns is used as the image location.
                    txtFtpFileEdit.Visible = False
                    pbFtpScreenShot.Visible = True
                    cmdFtpSaveFile.Enabled = False
                End If
        End Select


        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Lists the node's FullPath through myFtp, optionally logs the raw lines, then turns each line
    ''' into a child node according to sFTPServerType. It returns "error" only when the first line
    ''' of the listing is "error", and "OK" otherwise, even if no line produced a node.
    ''' </summary>
    Private Function GetDir(ByVal myNode As TreeNode, ByVal sRemotePath As String) As Object

        Dim X As Integer = 0
        Dim lresult As Integer
        Dim sResult As String
        Dim sstring As String
        Dim sPhrase As String
        Dim sPhrase2 As String
        Dim sPhrase3 As String
        Dim sShortFileName As String
        Dim string1 As String = ""

        ' Blanks the editor so a previously opened file's text does not linger while a directory
        ' is browsed.
        txtFtpFileEdit.Text = ""

        Dim sDirList As String
        Dim AllResults As Object

        sDirList = myFtp.GetDir(myNode.FullPath).ToString

        AllResults = sDirList.Split(vbCrLf)

        ' The raw listing is logged between START and END markers before the error checks, so
        ' failed listings are recorded too.
        If chkSystemOutPutFtpToFile.Checked = True Then
            string1 = string1 & "--START OF COMMAND---------------------------------------------" & vbCrLf
            string1 = string1 & "--FOR-- " & myNode.FullPath & vbCrLf
            For Each sstring In AllResults
                string1 = string1 & sstring & vbCrLf
            Next
            string1 = string1 & "--END OF COMMAND-----------------------------------------------" & vbCrLf
            OutPut_To_Text_File(string1, sMyDocMaxFolder & sFtpDupmFileName)
        End If

        If (AllResults Is Nothing) Then
            Return "error"
        End If

        ' A failed listing is recognised by the text "error" as its first line.
        If (AllResults(0) = "error") Then
            Return "error"
        End If

        ' UCase lets the combo text match in any case; any other server type adds no nodes but
        ' still returns "OK".
        Select Case UCase(sFTPServerType)
            Case "WINDOWS"
                'Check the response for dir and <dir> not file.
                For Each sPhrase In AllResults
                    ' Each Windows listing line starts with an 18-character date and time block.
                    ' Once that is removed, a directory line starts with "<DIR>" and a file line
                    ' starts with its byte count.
                    If sPhrase.Length > 18 Then
                        sPhrase = sPhrase.Remove(0, 18).TrimStart
                    End If

                    If InStr(sPhrase, "<DIR>") > 0 Then
                        ' Six characters cover "<DIR>" plus one separator, and TrimStart removes
                        ' the remaining padding so only the name is left.
                        sPhrase = sPhrase.Remove(0, 6).TrimStart
                        FTPtreeAddNode(myNode, sPhrase, "dir")
                    Else
                        ' X is the 1-based position of the space after the byte count. For "1234
                        ' server.cfg", X is 5, sPhrase2 is "server.cfg", the size text is "1234"
                        ' and the extension is "cfg". With no space, X is 0, the whole line
                        ' becomes the name and the size text is empty.
                        X = InStr(sPhrase, " ")
                        sPhrase2 = sPhrase.Remove(0, X).Trim
                        sShortFileName = Strings.Right(sPhrase2, 3)
                        sPhrase3 = Convert_Bytes(sPhrase.Remove(X, sPhrase.Length - X).Trim)
                        ' The formatted size is appended directly to the name; the double-click
                        ' and save handlers later cut the text at the last " (" to get the path
                        ' back.
                        sPhrase = sPhrase2 & sPhrase3
                        ' Blank lines yield an empty name and are skipped.
                        If sPhrase2 = "" Then
                            'Do Nothing
                        Else
                            ' Previewable files are tagged "file", other files "xfile" and are
                            ' added only while hiding is off; directories are always added.
                            If sFTPAllowedTextFiles.Contains(sShortFileName) Or sShortFileName = "png" Then
                                FTPtreeAddNode(myNode, sPhrase, "file")
                            Else
                                If bFtpHideFiles = False Then
                                    FTPtreeAddNode(myNode, sPhrase, "xfile")
                                End If
                            End If
                        End If
                    End If
                Next

            Case "UNIX"
                For Each sPhrase In AllResults
                    ' A line of fewer than five columns, such as "total 12", is no entry.
                    If sPhrase = Chr(10) Or Not System.Text.RegularExpressions.Regex.IsMatch(sPhrase, "^\s*(\S+\s+){4}") Then
                        'Do Nothing
                    Else
                        Dim i As Integer = 0
                        Dim iStartBytes As Integer = 0


                        ' Runs of spaces are collapsed to single spaces so that the fields can be
                        ' located by counting spaces.
                        sResult = sPhrase
                        While InStr(sResult, Chr(32) & Chr(32)) <> 0
                            sResult = sResult.Replace(Chr(32) & Chr(32), Chr(32))
                        End While


                        X = 0
                        ' The loop finds the first four spaces; the group field lies between the
                        ' third and fourth. For "-rw-r--r-- 1 ftp ftp 512 ...", the third space is
                        ' at 17 and the fourth at 21, so Mid(s, 17, 4) trimmed gives "ftp".
                        For lresult = 0 To 3
                            X = InStr(X + 1, sResult, Chr(32))
                            If lresult = 2 Then
                                iStartBytes = X
                            End If
                            If lresult = 3 Then
                                i = X
                                sstring = Mid(sResult, iStartBytes, i - iStartBytes).Trim
                                ' The group is found again in the raw line, as its fourth field
                                ' (the owner may bear the same name), so that everything after it
                                ' keeps its original spacing, which lets names containing runs of
                                ' spaces survive.
                                X = System.Text.RegularExpressions.Regex.Match(sPhrase, "^\s*(\S+\s+){3}").Length + 1
                                ' In a raw line "-rw-r--r--  1 ftp  ftp   512 ...", the
                                ' three-field match is 19 long, so X is 20. Removing 20 + 3
                                ' characters drops the group and the space after it, leaving the
                                ' size, the date fields and the name with their original spacing.
                                sResult = sPhrase.Remove(0, X + sstring.Length).Trim
                            End If
                        Next

                        X = InStr(1, sResult, " ")
                        ' The first remaining field is the byte count, which is kept for the size
                        ' suffix.
                        sPhrase2 = Mid(sResult, 1, X).Trim

                        ' This and the three removals below drop the size and the three date/time
                        ' fields one at a time, so only the name remains, with any inner spaces
                        ' intact.
                        sResult = sResult.Remove(0, X).Trim

                        X = InStr(1, sResult, " ")
                        sResult = sResult.Remove(0, X).Trim

                        X = InStr(1, sResult, " ")
                        sResult = sResult.Remove(0, X).Trim

                        X = InStr(1, sResult, " ")
                        sResult = sResult.Remove(0, X).Trim

                        ' Directories are recognised by the "d" that starts their permissions,
                        ' e.g. "drwxr-xr-x"; everything else is treated as a file.
                        If sPhrase.Trim.StartsWith("d") Then
                            FTPtreeAddNode(myNode, sResult, "dir")
                        Else

                            sPhrase3 = Convert_Bytes(sPhrase2)

                            ' InStrRev gives the 1-based position of the last dot, so the length
                            ' minus that position is the number of characters after it. For
                            ' "server.cfg", that is 10 - 7 = 3, giving "cfg". Without a dot, the
                            ' whole name is taken as the extension.
                            X = sResult.Length - InStrRev(sResult, ".")
                            sShortFileName = LCase(Strings.Right(sResult, X))
                            ' An empty name is skipped, as in the Windows branch.
                            If sResult = "" Then
                                'Do Nothing
                            Else
                                If sFTPAllowedTextFiles.Contains(sShortFileName) Or sShortFileName = "png" Then
                                    FTPtreeAddNode(myNode, sResult & sPhrase3, "file")
                                Else
                                    If bFtpHideFiles = False Then
                                        FTPtreeAddNode(myNode, sResult & sPhrase3, "xfile")
                                    End If
                                End If

                            End If
                        End If
                    End If

                Next
        End Select

        Return "OK"

    End Function
    ''' <summary>
    ''' The path comes from the currently selected node, cut at the last " (" just as in the
    ''' double-click handler, and the file is written through the clsFTP instance that handler
    ''' created. The button is enabled only after a text file has been opened.
    ''' </summary>
    Private Sub cmdFtpSaveFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFtpSaveFile.Click
        Dim INT As Integer
        Dim myNode As TreeNode
        Dim sRemoteFilePath As String = ""

        Cursor = Cursors.WaitCursor
        myNode = tvFtpDir.SelectedNode

        INT = InStrRev(myNode.FullPath, " (")
        sRemoteFilePath = myNode.FullPath.Substring(0, INT).Trim

        myFtp.PutFile(sRemoteFilePath, txtFtpFileEdit.Text)

        Cursor = Cursors.Default
    End Sub
    Private Sub chkFtpHideFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFtpHideFiles.Click

        ' The flag takes effect on the next listing; nodes already in the tree are not removed or
        ' added.
        bFtpHideFiles = chkFtpHideFiles.Checked
        Reg_Set_FTP_Info("HideFiles")
    End Sub

#End Region

#Region "PBUCON"

    Private Sub meneHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meneHelp.Click
        ' Opens the wiki address in Internet Explorer.
        Process.Start("IExplore.exe", sRconMAXWikiAddress)
    End Sub
    Private Sub menuPbuconLicence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPbuconLicence.Click
        Dim sTermsLocation As String
        sTermsLocation = sPBuconFolder & "PBUCON License Agreement.txt"
        Process.Start("notepad.exe", sTermsLocation)
    End Sub
    Private Sub menuPbuconHideConsole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPbuconHideConsole.Click
        ' Only flips the check mark; it is not saved to the registry here, unlike the other PBUCON
        ' options.
        menuPbuconHideConsole.Checked = Not menuPbuconHideConsole.Checked
    End Sub
    Private Sub menuPbuconAutoScrole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPbuconAutoScrole.Click
        menuPbuconAutoScrole.Checked = Not menuPbuconAutoScrole.Checked
        If menuPbuconAutoScrole.Checked = True Then
            ' When auto-scroll is turned on, the current cell moves to the first column of the
            ' last row, but only if there are more than two rows.
            If dgPBUCON.Rows.Count > 2 Then
                dgPBUCON.CurrentCell = dgPBUCON.Item(0, dgPBUCON.Rows.Count - 1)
            End If
        End If
        Reg_Set_PBUCON_Info("AutoScroll")
    End Sub
    Private Sub menuPbuconShowJoinLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPbuconShowJoinLeave.Click
        Dim bAutoScroll As Boolean = False

        ' The check is flipped before PBuconFilter runs and before the filter string is applied.
        menuPbuconShowJoinLeave.Checked = Not menuPbuconShowJoinLeave.Checked

        'Remember if autoscroll was actve
        bAutoScroll = menuPbuconAutoScrole.Checked

        'Update the filter
        PBuconFilter()

        ' Both branches apply the same filter string; they differ only in whether the Slot and
        ' GUID columns are shown.
        If menuPbuconShowJoinLeave.Checked Then
            dtPBucon.DefaultView.RowFilter = sPBuconRowFilter
            dgPBUCON.Columns.Item("Slot").Visible = True
            dgPBUCON.Columns.Item("GUID").Visible = True

        Else

            dtPBucon.DefaultView.RowFilter = sPBuconRowFilter
            dgPBUCON.Columns.Item("Slot").Visible = False
            dgPBUCON.Columns.Item("GUID").Visible = False
        End If

        Reg_Set_PBUCON_Info("ShowJoinLeave")

        'Reset Autoscroll
        menuPbuconAutoScrole.Checked = bAutoScroll

    End Sub
    Private Sub menuPbuconShowQuickMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPbuconShowQuickMsg.Click
        Dim bAutoScroll As Boolean = False

        menuPbuconShowQuickMsg.Checked = Not menuPbuconShowQuickMsg.Checked

        'Remember if autoscroll was actve
        bAutoScroll = menuPbuconAutoScrole.Checked

        'Update the filter
        PBuconFilter()

        ' Both branches apply the same rebuilt filter string.
        If menuPbuconShowQuickMsg.Checked Then
            dtPBucon.DefaultView.RowFilter = sPBuconRowFilter
        Else
            dtPBucon.DefaultView.RowFilter = sPBuconRowFilter
        End If


        Reg_Set_PBUCON_Info("ShowQuickMessage")

        'Reset Autoscroll
        menuPbuconAutoScrole.Checked = bAutoScroll

    End Sub
    Private Sub menuPbuconAutoCheckIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPbuconAutoCheckIP.Click
        menuPbuconAutoCheckIP.Checked = Not menuPbuconAutoCheckIP.Checked
        Reg_Set_PBUCON_Info("AutoCheckIP")

    End Sub
    Private Sub SplitContPBUCON_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContPBUCON.MouseDown
        ' The "+" marks that the user started a drag, so that SplitterMoved records only moves
        ' that follow a mouse-down.
        txtPbuconResize.Text = "+"
    End Sub
    Private Sub SplitContPBUCON_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContPBUCON.SplitterMoved
        If (txtPbuconResize.Text = "+") Then
            ' Stores the splitter's distance from the right edge. For example, a width of 800 and
            ' a distance of 600 store 200. Once a value is stored, the text is no longer "+", so
            ' later moves, including the one made by tbMAX, do not overwrite it.
            txtPbuconResize.Text = SplitContPBUCON.Width - SplitContPBUCON.SplitterDistance
        End If

    End Sub
    Private Sub tbMAX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMAX.Click
        ' Restores the same right-side width after a resize: with the stored 200 and a width of
        ' 1000, the splitter goes to 800. The textbox text is converted implicitly to a number.
        SplitContPBUCON.SplitterDistance = SplitContPBUCON.Width - txtPbuconResize.Text
        Exit Sub
    End Sub
    Private Sub menuPbuconSaveStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPbuconSaveStats.Click
        menuPbuconSaveStats.Checked = Not menuPbuconSaveStats.Checked
        Reg_Set_PBUCON_Info("SaveStats")
    End Sub

#End Region

#Region "Maps"
    Private Sub cmdMapListStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapListStock.Click
        ' Stock maps are listed first, then the "Unknow Map" placeholder, padded to 13 characters,
        ' is added with " - (xx)".
        lstMaps.Items.Clear()
        Get_Local_Map_List()
        lstMaps.Items.Add(("Unknow Map").PadRight(13, " ") & " - (xx)")

    End Sub
    Private Sub cmdMapListBoth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapListBoth.Click
        lstMaps.Items.Clear()
        Get_Local_Map_List()
        lstMaps.Items.Add(("Unknow Map").PadRight(13, " ") & " - (xx)")

        ' Custom maps follow the stock list and the placeholder.
        Read_Custom_Map_File()

    End Sub
    Private Sub cmdMapListCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapListCustom.Click
        lstMaps.Items.Clear()
        Read_Custom_Map_File()
        ' Here the placeholder comes after the custom maps, at the end of the list.
        lstMaps.Items.Add(("Unknow Map").PadRight(13, " ") & " - (xx)")

    End Sub
    Private Sub PBKickAltToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBKickAltToolStripMenuItem.Click
        ' Delegates to the plain kick handler, with the form as the sender.
        PBKickToolStripMenuItem_Click(Me, e)
    End Sub
    Private Sub pbMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMap.Click

    End Sub
    Private Sub DominationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DominationToolStripMenuItem.Click
        ' Each game-type item sends its g_gametype command first, then runs the Load Map button's
        ' handler, so the type is set before the map load is issued.
        Socket_Send_Message("g_gametype dom")
        cmdMapLoadMap_Click(Me, e)
    End Sub
    Private Sub DeathMatchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeathMatchToolStripMenuItem.Click
        Socket_Send_Message("g_gametype dm")
        cmdMapLoadMap_Click(Me, e)
    End Sub
    Private Sub HeadquartersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadquartersToolStripMenuItem.Click
        Socket_Send_Message("g_gametype koth")
        cmdMapLoadMap_Click(Me, e)
    End Sub
    Private Sub SabotageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SabotageToolStripMenuItem.Click
        Socket_Send_Message("g_gametype sab")
        cmdMapLoadMap_Click(Me, e)
    End Sub
    Private Sub SearchAndDestroyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchAndDestroyToolStripMenuItem.Click
        Socket_Send_Message("g_gametype sd")
        cmdMapLoadMap_Click(Me, e)
    End Sub
    Private Sub TeamDeathMatchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeamDeathMatchToolStripMenuItem.Click
        Socket_Send_Message("g_gametype war")
        cmdMapLoadMap_Click(Me, e)
    End Sub


#End Region

#Region "Serials, Registration"

    Private Sub cmdRegKeyClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegKeyClear.Click
        sSystemKey = ""
        txtSystemKey.Text = ""

    End Sub
    Private Sub cmdRegKeySet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegKeySet.Click
        sSystemKey = txtSystemKey.Text
        ' Is_Reg_Key_OK works from sSystemKey and sets bRegKeyOK, which is read immediately
        ' afterwards.
        Is_Reg_Key_OK()
        If bRegKeyOK Then
            MsgBox("Key: " & sSystemKey & vbCrLf & "Appears to be valid.", vbInformation)
            ' A valid key enables the auto-restart group; an invalid key does not disable it
            ' again.
            gbAutoRestart.Enabled = True
        Else
            MsgBox("Key: " & sSystemKey & vbCrLf & "Appears to be invalid.", vbExclamation)
            ' An invalid key is cleared before Reg_Save_System_Settings runs, so the blank value
            ' is what gets saved.
            sSystemKey = ""
            txtSystemKey.Text = ""
        End If
        Reg_Save_System_Settings()
    End Sub
    Private Sub cmdRegKeyRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegKeyRegister.Click
        Process.Start("IExplore.exe", sRconMAXDonationsWebAddress)
    End Sub
#End Region

#Region "AutoRestart"

    Private Sub chkAutoRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoRestart.Click
        bAutoRestartEnabled = chkAutoRestart.Checked
        Reg_Save_System_Settings()
    End Sub

    Private Sub nudAutoRestartHours_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudAutoRestartHours.Click
        ' The restart time is recomputed on Click; the ValueChanged handlers below do nothing.
        CalcAutoRestartDate()
    End Sub
    Private Sub nudAutoRestartHours_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAutoRestartHours.ValueChanged
    End Sub
    Private Sub nudAutoRestartMinutes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudAutoRestartMinutes.Click
        CalcAutoRestartDate()
    End Sub
    Private Sub nudAutoRestartMinutes_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAutoRestartMinutes.ValueChanged
    End Sub
    Private Sub nudAutoRestartSeconds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudAutoRestartSeconds.Click
        CalcAutoRestartDate()
    End Sub
    Private Sub nudAutoRestartSeconds_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAutoRestartSeconds.ValueChanged
    End Sub

    Private Sub CalcAutoRestartDate()
        'THIS code is to hopefully auto update the timer if the time selected has offically passed today

        Dim dTempDate As Date

        dTempDate = Now
        ' All parts are fixed-width digits, so comparing the strings orders them the same way as
        ' the times they encode.
        sAutoRestartTime = Format(dTempDate, "yyyyMMdd")
        sAutoRestartTime = sAutoRestartTime & Format(nudAutoRestartHours.Value, "00")
        sAutoRestartTime = sAutoRestartTime & Format(nudAutoRestartMinutes.Value, "00")
        sAutoRestartTime = sAutoRestartTime & Format(nudAutoRestartSeconds.Value, "00")

        'Set it for tomorrow at this time
        If sAutoRestartTime < Format(Now, "yyyyMMddHHmmss") Then
            ' DateAdd on the full date handles month and year ends; only the date part is taken
            ' from it, and the chosen time is appended again.
            dTempDate = DateAdd(DateInterval.Day, 1, Now)
            sAutoRestartTime = Format(dTempDate, "yyyyMMdd")
            sAutoRestartTime = sAutoRestartTime & Format(nudAutoRestartHours.Value, "00")
            sAutoRestartTime = sAutoRestartTime & Format(nudAutoRestartMinutes.Value, "00")
            sAutoRestartTime = sAutoRestartTime & Format(nudAutoRestartSeconds.Value, "00")

        End If



        Reg_Save_System_Settings()

    End Sub

#End Region


End Class
