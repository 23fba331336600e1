''' <summary>
''' Lets the user edit the word-filter settings, which live in module-level variables, and the
''' good-word and bad-word lists, which live in the arrays PBuconGoodWords and PBuconBadWords. On
''' Load the variables are copied into controls, the lists are fetched through the
''' Word_List_*_Get_From_File routines and turned into grid rows, and control captions and tooltips
''' are read from the MaxLanguageData table. Some checkboxes only update their variable, while
''' others also persist it at once through Reg_Set_PBUCON_Info. My_OK_Button copies the text fields
''' back, persists every remaining key, and turns both grids back into arrays and files before
''' closing. The bad-word array is kept in a two-row layout (row 0 word, row 1 type code) and is
''' reordered by type rank through the BadWords structure.
''' </summary>
Public Class frmBannedWords
    ''' <summary>
    ''' Single ToolTip shared by every control on the form; Get_Language_Data_Word_Form gives it its
    ''' texts, and Load sets its timing afterwards.
    ''' </summary>
    Private MyToolTips As New ToolTip
    Private Sub frmBannedWords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "RconMax(MW) - " & "Banned Words"

        txtPBuconArchiveDelim.BackColor = MyBackColour
        txtPBuconKickReason.BackColor = MyBackColour
        txtPBUCONReadFreq.BackColor = MyBackColour
        txtPBuconWarning.BackColor = MyBackColour
        txtPBuconWarningFinal.BackColor = MyBackColour
        txtPBuconWelcomeMessage.BackColor = MyBackColour
        cmbWarnAt.BackColor = MyBackColour
        cmbKickAt.BackColor = MyBackColour

        ' The integers are converted to text; if the text matches an item, the selection changes
        ' and the SelectedIndexChanged handlers below may shift the other box to keep warn below
        ' kick.
        cmbWarnAt.Text = iPBuconWarnAt
        cmbKickAt.Text = iPBuconKickAt
        ' A stored kick type matching none of the three cases checks no radio button here, and
        ' My_OK_Button would then save it as "ban".
        Select Case LCase(sPBuconKickType)
            Case "kickonly"
                rbBannedWordsKick.Checked = True
            Case "tempban"
                rbBannedWordsTempBan.Checked = True
            Case "ban"
                rbBannedWordsBan.Checked = True
        End Select

        txtPBuconKickReason.Text = sPBuconKickReasonMessage
        txtPBuconWarning.Text = sPBuconWarningMessage
        txtPBuconWarningFinal.Text = sPBuconFinalWarningMessage
        txtPBuconWelcomeMessage.Text = sPBuconWelcomeMessage
        chkPBuconRemoveSpaces.Checked = bPBuconRemoveSpaces

        chkPBuconAutoBan.Checked = bPBuconAutoKick
        chkPBuconAutoWarn.Checked = bPBuconAutoWarn
        chkPBuconWelcome.Checked = bPBuconGreetPlayers

        ' A TrackBar throws when Value is set outside its Minimum..Maximum, so the stored
        ' frequency must lie in the designer's range.
        tbPBUCONReadFreq.Value = iPBUCONReadFreq
        txtPBUCONReadFreq.Text = iPBUCONReadFreq
        chkPBUCONCloseOnExit.Checked = bPBuconAutoClose

        ' Assigning the text here also raises TextChanged, which writes the same value straight
        ' back into sPBuconDelim.
        txtPBuconArchiveDelim.Text = sPBuconDelim
        chkPBuconArchiveChat.Checked = bPBuconArchiveChat

        chkPBuconWarnOnly.Checked = bPBuconWarnOnly
        chkPBuconInstantKick.Checked = bPBuconInstantKick
        chkPBuconInstantBan.Checked = bPBuconInstantBan
        chkPBuconInstantTempBan.Checked = bPBuconInstantTempBan

        chkPBuconExactMatxgGoodWords.Checked = bPBuconExactMatchGoodWords
        chkPbuconPbScreenshotMessage.Checked = bPbUconScreenshotMessage

        ' The arrays must be filled before the two grid builders run, since those read only the
        ' arrays.
        Word_List_Bad_Get_From_File()
        Word_List_Good_Get_From_File()
        Bad_Word_List_Load_From_Array()
        Goog_Word_List_Load_From_Array()
        dgvBadWords.AllowUserToResizeRows = False
        dgvBadWords.AllowUserToResizeColumns = False
        dgvGoodWords.AllowUserToResizeRows = False
        dgvGoodWords.AllowUserToResizeColumns = False
        ' English goes first, then the user's language: the loader skips rows whose text is null
        ' or empty, so any such item keeps its English caption.
        Get_Language_Data_Word_Form("English")
        Get_Language_Data_Word_Form(sUserLanguage)
        ' Setting AutomaticDelay also resets the other delays (AutoPopDelay becomes 20000,
        ' InitialDelay 2000, ReshowDelay 400), so it must come before the explicit AutoPopDelay
        ' and InitialDelay values that follow.
        MyToolTips.AutomaticDelay = 2000
        MyToolTips.AutoPopDelay = 5000
        MyToolTips.InitialDelay = 2000
        MyToolTips.IsBalloon = True
        MyToolTips.ToolTipIcon = ToolTipIcon.Info
        MyToolTips.UseAnimation = True
        MyToolTips.UseFading = True
        MyToolTips.ShowAlways = True
    End Sub
#Region "Load Word Lists From Arrays"
    ''' <summary>
    ''' Rebuilds the good-word grid from PBuconGoodWords, one row per entry, leaving out entries
    ''' that are Nothing or only whitespace.
    ''' </summary>
    Private Sub Goog_Word_List_Load_From_Array()
        Dim x As Integer = 0
        Dim sCommand As String = ""
        Dim sType As String = ""

        x = 0

        ' The words are the grid's own rows, not a bound DataTable: Mono's grid bound to a table
        ' loses a word typed into its new row, or ends the program on Enter there.
        dgvGoodWords.Rows.Clear()
        ' The column is created only on the first call, so running the loader again does not add a
        ' second "Good Word" column.
        If dgvGoodWords.Columns.Count = 0 Then dgvGoodWords.Columns.Add("Good Word", "Good Word")
        For x = 0 To PBuconGoodWords.Length - 1
            If PBuconGoodWords(x) Is Nothing Then
                sCommand = ""
            Else
                sCommand = CStr(PBuconGoodWords(x))
            End If

            ' Whitespace is trimmed only for this test; the word goes into the grid as stored.
            If sCommand.Trim.Length > 0 Then
                dgvGoodWords.Rows.Add(sCommand)
            End If
        Next

        ' This turns on the blank new row at the bottom, which the save routine leaves out by
        ' stopping at Rows.Count - 2.
        dgvGoodWords.AllowUserToAddRows = True

        dgvGoodWords.Columns("Good Word").Width = 150
    End Sub
    ''' <summary>
    ''' Rebuilds the bad-word grid from PBuconBadWords, where column x holds the word at (0, x) and
    ''' its type code at (1, x), then gives each row a combo cell for the type.
    ''' </summary>
    Private Sub Bad_Word_List_Load_From_Array()
        Dim myColumnComboBox As DataGridViewComboBoxCell
        Dim x As Integer = 0, myDataGridView As DataGridViewRow
        Dim sCommand As String = "", sType As String = ""

        x = 0

        ' The grid's own rows, as in the good-word list.
        dgvBadWords.Rows.Clear()
        If dgvBadWords.Columns.Count = 0 Then
            dgvBadWords.Columns.Add("Bad Word", "Bad Word")
            dgvBadWords.Columns.Add("Ban Type", "Ban Type")
        End If

        ' GetLength(1) is the number of word/type pairs; the one-slot array left by an empty save
        ' gives one pass, which the blank test skips.
        For x = 0 To PBuconBadWords.GetLength(1) - 1
            If PBuconBadWords(0, x) Is Nothing Then
                sCommand = ""
            Else
                sCommand = CStr(PBuconBadWords(0, x))
            End If
            If PBuconBadWords(1, x) Is Nothing Then
                sType = ""
            Else
                sType = CStr(PBuconBadWords(1, x))
            End If
            ' A pair is shown only when both the word and the type are non-blank, so a word stored
            ' with an empty type does not reach the grid.
            If sCommand.Trim.Length > 0 And sType.Trim.Length > 0 Then
                dgvBadWords.Rows.Add(sCommand, sType)
            End If
        Next

        dgvBadWords.AllowUserToAddRows = True
        ' The grid is shown in alphabetical order by word, whatever the order of the array, which
        ' is ranked by type.
        dgvBadWords.Sort(dgvBadWords.Columns("Bad Word"), System.ComponentModel.ListSortDirection.Ascending)
        dgvBadWords.Columns("Ban Type").Width = 75
        myDataGridView = New DataGridViewRow()

        ' Rows includes the new row added at 129, so that row also gets a combo cell.
        For Each myDataGridView In dgvBadWords.Rows
            myColumnComboBox = New DataGridViewComboBoxCell()

            ' The same five codes that Sort_Bad_Word_Array ranks from 1 (BI) to 5 (OW).
            myColumnComboBox.Items.Add("OW")
            myColumnComboBox.Items.Add("CW")
            myColumnComboBox.Items.Add("KI")
            myColumnComboBox.Items.Add("TI")
            myColumnComboBox.Items.Add("BI")

            ' Column 1 is "Ban Type". The row's type is put into the new cell, but a value not
            ' among these five items cannot be shown by the combo cell.
            sType = dgvBadWords(1, myDataGridView.Index).Value
            dgvBadWords(1, myDataGridView.Index) = myColumnComboBox
            dgvBadWords(1, myDataGridView.Index).Value = sType
        Next

    End Sub
#End Region

#Region "Save Word Lists To Arrays"
    ''' <summary>
    ''' Replaces PBuconGoodWords with the non-blank words of the grid, in grid order; My_OK_Button
    ''' sorts the grid first, so the array comes out alphabetical.
    ''' </summary>
    Private Sub Good_Word_List_Save_To_Array()
        Dim i As Integer, Count1 As Integer = -1, mycount As Integer
        Dim myDataGridView As DataGridViewRow
        Dim myValue As String

        ' Starting from one empty slot means an empty grid still leaves a one-element array, whose
        ' Nothing entry the loader skips.
        PBuconGoodWords = New Object(0) {}

        ' With the new row always last, Rows.Count - 2 is the index of the last real row; for
        ' example, three words give Count 4 and a stop after index 2. With only the new row, Count
        ' is 1 and the routine exits with the empty slot.
        mycount = dgvGoodWords.Rows.Count - 2
        If (mycount < 0) Then
            Exit Sub
        End If

        For Each myDataGridView In dgvGoodWords.Rows
            i = myDataGridView.Index
            ' An empty cell holds Nothing, which CStr turns into "" (DBNull would come from a bound
            ' DataTable).
            If IsDBNull(dgvGoodWords.Item("Good Word", i).Value) Then
                myValue = ""
            Else
                myValue = CStr(dgvGoodWords.Item("Good Word", i).Value)
            End If

            ' Count1 starts at -1, so the first word lands in slot 0 without a ReDim and each
            ' later word grows the array by one; the rows "a", "", "b" give {"a", "b"}.
            If myValue <> "" Then
                Count1 += 1
                If Count1 > 0 Then
                    ReDim Preserve PBuconGoodWords(Count1)
                End If
                PBuconGoodWords(Count1) = myValue
            End If
            ' Leaving after the last real row keeps the new row from being read.
            If i = mycount Then Exit Sub
        Next
    End Sub
    ''' <summary>
    ''' Replaces PBuconBadWords with the grid's word/type pairs using the same row-stopping rule as
    ''' the good-word save, then reorders them by type rank.
    ''' </summary>
    Private Sub Bad_Word_List_Save_To_Array()
        Dim i As Integer, Count1 As Integer = -1, mycount As Integer
        Dim myDataGridView As DataGridViewRow
        Dim myValue1 As String, myValue2 As String

        PBuconBadWords = New Object(1, 0) {}

        mycount = dgvBadWords.Rows.Count - 2
        If (mycount < 0) Then
            Exit Sub
        End If

        For Each myDataGridView In dgvBadWords.Rows
            i = myDataGridView.Index
            If IsDBNull(dgvBadWords.Item("Bad Word", i).Value) Then
                myValue2 = ""
            Else
                myValue2 = CStr(dgvBadWords.Item("Bad Word", i).Value)
            End If
            If IsDBNull(dgvBadWords.Item("Ban Type", i).Value) Then
                myValue1 = ""
            Else
                myValue1 = CStr(dgvBadWords.Item("Ban Type", i).Value)
            End If
            ' Only the word has to be non-blank, so a row with no type is kept with "" as its
            ' type, which the sort ranks last.
            If myValue2 <> "" Then
                Count1 += 1
                If Count1 > 0 Then
                    ReDim Preserve PBuconBadWords(1, Count1)
                End If
                PBuconBadWords(0, Count1) = myValue2
                PBuconBadWords(1, Count1) = myValue1
            End If
            If i = mycount Then
                ' Exit For rather than Exit Sub, so the sort below still runs.
                Exit For
            End If
        Next

        Sort_Bad_Word_Array()
    End Sub
    ''' <summary>
    ''' Copies each word/type pair into a BadWords value ranked BI 1, TI 2, KI 3, CW 4, OW 5,
    ''' anything else 6, sorts by that rank and writes the pairs back, so the most severe types come
    ''' first.
    ''' </summary>
    Public Sub Sort_Bad_Word_Array()
        Dim Count1 As Integer, max1 As Integer
        Dim sWord As String = "", sType As String = ""

        Count1 = 0
        max1 = 0
        Dim ts(0) As BadWords

        ' The arrays built in this form always have an upper bound of at least 0, so the early
        ' exit only applies to an array with no columns.
        max1 = PBuconBadWords.GetUpperBound(1)
        If max1 < 0 Then Exit Sub

        For Count1 = 0 To max1
            sWord = CStr(PBuconBadWords(0, Count1))
            sType = CStr(PBuconBadWords(1, Count1))

            If Count1 > 0 Then
                ReDim Preserve ts(Count1)
            End If

            ts(Count1).Word = sWord
            ts(Count1).Type = sType
            Select Case sType
                Case "BI"
                    ts(Count1).MySort = 1
                Case "TI"
                    ts(Count1).MySort = 2
                Case "KI"
                    ts(Count1).MySort = 3
                Case "CW"
                    ts(Count1).MySort = 4
                Case "OW"
                    ts(Count1).MySort = 5
                Case Else
                    ts(Count1).MySort = 6
            End Select
        Next

        ' Array.Sort uses BadWords.CompareTo, which looks only at the rank; it is not a stable
        ' sort, so words sharing a type may come out in any order.
        System.Array.Sort(ts)
        Count1 = -1
        ' ReDim without Preserve empties the array, and the loop below then regrows it one column
        ' at a time in sorted order.
        ReDim PBuconBadWords(1, 0)
        Do While Count1 < ts.Length - 1
            Count1 += 1
            If Count1 > 0 Then
                ReDim Preserve PBuconBadWords(1, Count1)
            End If
            PBuconBadWords(0, Count1) = ts(Count1).Word
            PBuconBadWords(1, Count1) = ts(Count1).Type
        Loop
    End Sub
#End Region

    'Console Warn At Drop Down Box index change code
    Private Sub cmbWarnAt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWarnAt.SelectedIndexChanged
        ' Keeps the warn index below the kick index: picking warn 5 while kick is 4 moves kick to
        ' 6. Index 0 is left alone and never changes the kick box.
        If cmbWarnAt.SelectedIndex = 0 Then Exit Sub
        If cmbWarnAt.SelectedIndex >= cmbKickAt.SelectedIndex Then
            cmbKickAt.SelectedIndex = cmbWarnAt.SelectedIndex + 1
        End If
    End Sub
    'Console Kick At Drop Down Box index change code
    Private Sub cmbKickAt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKickAt.SelectedIndexChanged
        ' Index 10 is accepted as is. Otherwise a kick index at or below warn pulls warn one lower
        ' (kick 3 against warn 5 gives warn 2), or to 0 when kick is 0. The warn handler this sets
        ' off then finds warn below kick and changes nothing.
        If cmbKickAt.SelectedIndex = 10 Then Exit Sub
        If cmbKickAt.SelectedIndex <= cmbWarnAt.SelectedIndex Then
            If cmbKickAt.SelectedIndex = 0 Then
                cmbWarnAt.SelectedIndex = 0
            Else
                cmbWarnAt.SelectedIndex = cmbKickAt.SelectedIndex - 1
            End If
        End If
    End Sub

    Private Sub chkPBuconRemoveSpaces_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkPBuconRemoveSpaces.Click
        ' Only the variable changes here; the "RemoveSpaces" key is written when OK runs.
        bPBuconRemoveSpaces = chkPBuconRemoveSpaces.Checked
    End Sub

    Private Sub chkPBuconAutoWarn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPBuconAutoWarn.Click
        bPBuconAutoWarn = chkPBuconAutoWarn.Checked
        ' Written at once, so this setting is kept even if the form is closed without OK; the same
        ' holds for AutoBan, WelcomePlayer and CloseOnExit, which My_OK_Button does not write.
        Reg_Set_PBUCON_Info("AutoWarn")
    End Sub

    Private Sub chkPBuconAutoBan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPBuconAutoBan.Click
        bPBuconAutoKick = chkPBuconAutoBan.Checked
        Reg_Set_PBUCON_Info("AutoBan")
    End Sub

    Private Sub chkPBuconWelcome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPBuconWelcome.CheckedChanged
    End Sub

    Private Sub chkPBuconWelcome_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkPBuconWelcome.Click
        bPBuconGreetPlayers = chkPBuconWelcome.Checked
        Reg_Set_PBUCON_Info("WelcomePlayer")
    End Sub

    Private Sub chkPBUCONCloseOnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkPBUCONCloseOnExit.Click
        bPBuconAutoClose = chkPBUCONCloseOnExit.Checked
        Reg_Set_PBUCON_Info("CloseOnExit")
    End Sub

#Region "Message Archiving"
    Private Sub chkPBuconArchiveChat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkPBuconArchiveChat.Click
        ' Persisted under the "AutoArchive" key in My_OK_Button.
        bPBuconArchiveChat = chkPBuconArchiveChat.Checked
    End Sub

    Private Sub txtPBuconArchiveDelim_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtPBuconArchiveDelim.TextChanged
        ' Runs on every keystroke; the delimiter is persisted as "ArchiveDelim" in My_OK_Button.
        sPBuconDelim = txtPBuconArchiveDelim.Text
    End Sub
#End Region
#Region "Datagrid Code"
    Private Sub dgvBannedWords_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBadWords.CellContentClick
    End Sub

    ''' <summary>
    ''' Entering any cell of a row gives its type column "CW" when that value is DBNull or empty; VB
    ''' compares a Nothing value as equal to "", so a fresh new row also gets "CW".
    ''' </summary>
    Private Sub dgvBannedWords_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvBadWords.CellEnter
        If IsDBNull(dgvBadWords.Item(1, e.RowIndex).Value) Then
            dgvBadWords.Item(1, e.RowIndex).Value = "CW"
        End If
        If dgvBadWords.Item(1, e.RowIndex).Value = "" Then
            dgvBadWords.Item(1, e.RowIndex).Value = "CW"
        End If
    End Sub

    ''' <summary>
    ''' A row whose type cell is still a plain text cell, such as a row just started in the new row,
    ''' gets the same five-item combo cell the loader builds.
    ''' </summary>
    Private Sub dgvBannedWords_RowEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvBadWords.RowEnter
        If dgvBadWords.Item(1, e.RowIndex).EditType.Name <> "DataGridViewComboBoxEditingControl" Then
            Dim myColumnComboBox As DataGridViewComboBoxCell
            myColumnComboBox = New DataGridViewComboBoxCell()
            myColumnComboBox.Items.Add("OW")
            myColumnComboBox.Items.Add("CW")
            myColumnComboBox.Items.Add("KI")
            myColumnComboBox.Items.Add("TI")
            myColumnComboBox.Items.Add("BI")

            ' The swap drops the value set here, and CellEnter, which runs next, sets the
            ' default again in the combo cell.
            If dgvBadWords.Item(1, e.RowIndex).Value = "" Then
                dgvBadWords.Item(1, e.RowIndex).Value = "CW"
            End If
            dgvBadWords.Item(1, e.RowIndex) = myColumnComboBox
        End If
    End Sub
#End Region
#Region "Checkboxes"
    Private Sub chkPBuconWarnOnly_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkPBuconWarnOnly.Click
        ' These three checkbox settings change only their variables here; My_OK_Button writes them
        ' as "WarnOnly", "InstantKick" and "InstantBan".
        bPBuconWarnOnly = chkPBuconWarnOnly.Checked
    End Sub

    Private Sub chkPBuconInstantKick_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkPBuconInstantKick.Click
        bPBuconInstantKick = chkPBuconInstantKick.Checked
    End Sub

    Private Sub chkPBuconInstantBan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkPBuconInstantBan.Click
        bPBuconInstantBan = chkPBuconInstantBan.Checked
    End Sub
#End Region
    ''' <summary>
    ''' Commits the form. CInt throws if a combo box's text is not a number. Every
    ''' Reg_Set_PBUCON_Info key is written after all the variables it may read are set. Each grid is
    ''' turned into its array before that list's file routine runs.
    ''' </summary>
    Private Sub My_OK_Button()
        iPBuconWarnAt = CInt(cmbWarnAt.Text)
        iPBuconKickAt = CInt(cmbKickAt.Text)
        sPBuconWarningMessage = txtPBuconWarning.Text
        sPBuconFinalWarningMessage = txtPBuconWarningFinal.Text
        sPBuconKickReasonMessage = txtPBuconKickReason.Text
        sPBuconWelcomeMessage = txtPBuconWelcomeMessage.Text
        ' Sorting the good-word grid here makes the saved array and file alphabetical.
        dgvGoodWords.Sort(dgvGoodWords.Columns("Good Word"), ComponentModel.ListSortDirection.Ascending)
        ' When neither of the first two buttons is checked, the type falls through to "ban".
        If rbBannedWordsKick.Checked Then
            sPBuconKickType = "kickonly"
        ElseIf rbBannedWordsTempBan.Checked Then
            sPBuconKickType = "tempban"
        Else
            sPBuconKickType = "ban"
        End If

        Reg_Set_PBUCON_Info("WarnAt")
        Reg_Set_PBUCON_Info("KickAt")
        Reg_Set_PBUCON_Info("KickType")
        Reg_Set_PBUCON_Info("WelcomeMessage")
        Reg_Set_PBUCON_Info("WarningMessage")
        Reg_Set_PBUCON_Info("FinalWarningMessage")
        Reg_Set_PBUCON_Info("KickReasonMessage")
        Reg_Set_PBUCON_Info("RemoveSpaces")
        Reg_Set_PBUCON_Info("ReadFreq")
        Reg_Set_PBUCON_Info("AutoArchive")
        Reg_Set_PBUCON_Info("ArchiveDelim")
        Reg_Set_PBUCON_Info("WarnOnly")
        Reg_Set_PBUCON_Info("InstantKick")
        Reg_Set_PBUCON_Info("InstantBan")
        Reg_Set_PBUCON_Info("InstantTempBan")
        Reg_Set_PBUCON_Info("ExactMatchGoodWords")
        Reg_Set_PBUCON_Info("ScreenshotMessage")
        ' The bad-word array is re-sorted by type rank inside the save, so the file gets that
        ' order rather than the grid's alphabetical order.
        Bad_Word_List_Save_To_Array()
        Word_List_Bad_Save_To_File()
        Good_Word_List_Save_To_Array()
        Word_List_Good_Save_To_File()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Both OK buttons commit the same way through My_OK_Button.
    ''' </summary>
    Private Sub cmdOK1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK1.Click
        'Here simply makes a call to the my_ok_button procedure so both buttons work
        My_OK_Button()
    End Sub
    Private Sub cmdOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK2.Click
        My_OK_Button()
    End Sub

    ''' <summary>
    ''' Reads this form's rows from MaxLanguageData for one language column and applies them as
    ''' captions or tooltips. The column name is bracketed with "]" doubled, so a name containing
    ''' "]" stays one identifier. MyConnection must be open, and the shared MyCommand and
    ''' MyDataReader are replaced on each call.
    ''' </summary>
    Private Sub Get_Language_Data_Word_Form(ByVal sLanguage As String)
        Dim i As Integer, sSQL As String = "", sText As String = "", sItemType As String = ""

        sSQL = "SELECT ItemName, [" & Replace(sLanguage, "]", "]]") & "] AS ItemText, ItemType FROM MaxLanguageData "
        sSQL = sSQL & "WHERE formname = 'frmBannedWords'"

        MyCommand = New OleDb.OleDbCommand(sSQL, MyConnection)
        MyDataReader = MyCommand.ExecuteReader

        While MyDataReader.Read

            ' A null or empty text skips the row and leaves the control's current text, which lets
            ' the English pass act as the fallback.
            If IsDBNull(MyDataReader("ItemText")) Then
                GoTo skip
            Else
                sText = MyDataReader("ItemText")
                sItemType = MyDataReader("ItemType")
                If sText = "" Then
                    GoTo skip
                End If
            End If

            ' Each "<CR>" marker becomes a line break, with the text on both sides trimmed: "Warn
            ' at <CR> count" becomes "Warn at", a newline, "count".
            Do While InStr(sText, "<CR>") > 0
                i = InStr(sText, "<CR>")
                sText = Strings.Left(sText, i - 1).Trim & vbNewLine & Mid(sText, i + 4).Trim
            Loop

            ' Rows of any type other than "tooltip" set a control's caption, and label captions
            ' get a trailing ":". Item names not listed are ignored.
            If sItemType <> "tooltip" Then
                Select Case MyDataReader("ItemName")
                    Case "gbPBuconOther" : gbPBuconOther.Text = sText
                    Case "gbPBuconMessages" : gbPBuconMessages.Text = sText
                    Case "chkPBuconAutoWarn" : chkPBuconAutoWarn.Text = sText
                    Case "chkPBuconAutoBan" : chkPBuconAutoBan.Text = sText
                    Case "gbPBuconLogReadFreq" : gbPBuconLogReadFreq.Text = sText
                    Case "lblPBuconSeconds" : lblPBuconSeconds.Text = sText
                    Case "chkPBUCONCloseOnExit" : chkPBUCONCloseOnExit.Text = sText
                    Case "tpBwWordLists" : tpBwWordLists.Text = sText
                    Case "tpBwSettings" : tpBwSettings.Text = sText
                    Case "rbBannedWordsKick" : rbBannedWordsKick.Text = sText
                    Case "rbBannedWordsBan" : rbBannedWordsBan.Text = sText
                    Case "rbBannedWordsTempBan" : rbBannedWordsTempBan.Text = sText
                    Case "lblPBuconKickAt" : lblPBuconKickAt.Text = sText & ":"
                    Case "lblPBuconWarnAt" : lblPBuconWarnAt.Text = sText & ":"
                    Case "lblPBuconArchiveDelimiter" : lblPBuconArchiveDelimiter.Text = sText & ":"
                    Case "cmdOK1" : cmdOK1.Text = sText
                    Case "cmdOK2" : cmdOK2.Text = sText
                    Case "lblBPuconGreeting" : lblBPuconGreeting.Text = sText & ":"
                    Case "lblPBuconWarning" : lblPBuconWarning.Text = sText & ":"
                    Case "lblPBuconFinalWarning" : lblPBuconFinalWarning.Text = sText & ":"
                    Case "gbBannedWordsKickType" : gbBannedWordsKickType.Text = sText
                    Case "gbPBuconOther" : gbPBuconOther.Text = sText
                    Case "chkPBuconArchiveChat" : chkPBuconArchiveChat.Text = sText
                    Case "chkPBuconRemoveSpaces" : chkPBuconRemoveSpaces.Text = sText
                    Case "chkPBuconWarnOnly" : chkPBuconWarnOnly.Text = sText
                    Case "chkPBuconInstantKick" : chkPBuconInstantKick.Text = sText
                    Case "chkPBuconInstantBan" : chkPBuconInstantBan.Text = sText
                    Case "chkPBuconInstantTempBan" : chkPBuconInstantTempBan.Text = sText
                End Select
            ElseIf sItemType = "tooltip" Then
                ' Tooltip rows attach their text to the shared MyToolTips.
                Select Case MyDataReader("ItemName")
                    Case "txtPBuconArchiveDelim" : MyToolTips.SetToolTip(txtPBuconArchiveDelim, sText)
                    Case "chkPBuconArchiveChat" : MyToolTips.SetToolTip(chkPBuconArchiveChat, sText)
                    Case "chkPBuconAutoBan" : MyToolTips.SetToolTip(chkPBuconAutoBan, sText)
                    Case "chkPBuconAutoWarn" : MyToolTips.SetToolTip(chkPBuconAutoWarn, sText)
                    Case "tbPBUCONReadFreq" : MyToolTips.SetToolTip(tbPBUCONReadFreq, sText)
                    Case "txtPBuconWelcomeMessage" : MyToolTips.SetToolTip(txtPBuconWelcomeMessage, sText)
                    Case "chkPBuconWelcome" : MyToolTips.SetToolTip(chkPBuconWelcome, sText)
                    Case "chkPBUCONCloseOnExit" : MyToolTips.SetToolTip(chkPBUCONCloseOnExit, sText)
                    Case "txtPBuconWarning" : MyToolTips.SetToolTip(txtPBuconWarning, sText)
                    Case "txtPBuconWarningFinal" : MyToolTips.SetToolTip(txtPBuconWarningFinal, sText)
                    Case "txtPBuconKickReason" : MyToolTips.SetToolTip(txtPBuconKickReason, sText)
                    Case "cmbWarnAt" : MyToolTips.SetToolTip(cmbWarnAt, sText)
                    Case "cmbKickAt" : MyToolTips.SetToolTip(cmbKickAt, sText)
                    Case "chkPBuconRemoveSpaces" : MyToolTips.SetToolTip(chkPBuconRemoveSpaces, sText)
                    Case "chkPBuconWarnOnly" : MyToolTips.SetToolTip(chkPBuconWarnOnly, sText)
                    Case "chkPBuconInstantKick" : MyToolTips.SetToolTip(chkPBuconInstantKick, sText)
                    Case "chkPBuconInstantBan" : MyToolTips.SetToolTip(chkPBuconInstantBan, sText)
                    Case "chkPBuconInstantTempBan" : MyToolTips.SetToolTip(chkPBuconInstantTempBan, sText)
                    Case "rbBannedWordsKick" : MyToolTips.SetToolTip(rbBannedWordsKick, sText)
                    Case "rbBannedWordsTempBan" : MyToolTips.SetToolTip(rbBannedWordsTempBan, sText)
                    Case "rbBannedWordsBan" : MyToolTips.SetToolTip(rbBannedWordsBan, sText)
                End Select
            End If
skip:
        End While

        ' The shared reader is closed so the second language pass, or any later query on the
        ' shared connection, can run.
        MyDataReader.Close()

    End Sub
    ''' <summary>
    ''' The new frequency is applied live: the main form's timer interval is set in milliseconds (5
    ''' seconds gives 5000). The value is persisted as "ReadFreq" only when OK runs.
    ''' </summary>
    Private Sub tbPBUCONReadFreq_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbPBUCONReadFreq.Scroll
        iPBUCONReadFreq = tbPBUCONReadFreq.Value
        txtPBUCONReadFreq.Text = iPBUCONReadFreq
        frmRconMax.tmrPBUCON.Interval = iPBUCONReadFreq * 1000
    End Sub

    Private Sub chkPBuconInstantTempBan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkPBuconInstantTempBan.Click
        bPBuconInstantTempBan = chkPBuconInstantTempBan.Checked
    End Sub

    Private Sub chkPBuconExactMatxgGoodWords_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkPBuconExactMatxgGoodWords.Click
        ' The last two settings are persisted in My_OK_Button as "ExactMatchGoodWords" and
        ' "ScreenshotMessage".
        bPBuconExactMatchGoodWords = chkPBuconExactMatxgGoodWords.Checked
    End Sub

    Private Sub chkPbuconPbScreenshotMessage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkPbuconPbScreenshotMessage.Click
        bPbUconScreenshotMessage = chkPbuconPbScreenshotMessage.Checked
    End Sub

    ''' <summary>
    ''' Holds one word/type pair with its rank for Sort_Bad_Word_Array. CompareTo orders only by
    ''' MySort, and since ranks run 1 to 6 the subtraction cannot overflow. Math.Sign reduces the
    ''' difference to -1, 0 or 1.
    ''' </summary>
    Public Structure BadWords
        Implements IComparable

        Dim Word As String
        Dim Type As String
        Dim MySort As Integer

        Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
            Dim compare1 As BadWords = CType(obj, BadWords)
            Return Math.Sign(Me.MySort - compare1.MySort)
        End Function
    End Structure
End Class
