Imports System.IO
Imports System.Drawing.Color

Public Class frmBannedWords

#Region "Initial Form"
    Private Sub frmBannedWords_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Me.Refresh()
    End Sub

    Private Sub frmBannedWords_Deactivate(sender As Object, e As System.EventArgs) Handles Me.Deactivate
        Me.Refresh()
    End Sub

    Private Sub frmBannedWords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        ' A saved top above the working area becomes 0. One that would push the form past the
        ' bottom is moved up; for example, bottom 1040 and height 432 gives top 608. Left is
        ' clamped the same way against the sides.
        With Me
            'top left and size
            .Width = PBuconWordsFormWidth
            .Height = PBuconWordsFormHeight

            If PBuconWordsFormTop < My.Computer.Screen.WorkingArea.Top Then
                PBuconWordsFormTop = 0
            ElseIf PBuconWordsFormTop + Me.Height > My.Computer.Screen.WorkingArea.Bottom Then
                PBuconWordsFormTop = (My.Computer.Screen.WorkingArea.Bottom - Me.Height)
            End If

            If PBuconWordsFormLeft < My.Computer.Screen.WorkingArea.Left Then
                PBuconWordsFormLeft = My.Computer.Screen.WorkingArea.Left
            ElseIf PBuconWordsFormLeft + .Width > My.Computer.Screen.WorkingArea.Right Then
                PBuconWordsFormLeft = (My.Computer.Screen.WorkingArea.Right - Me.Width)
            End If

            .Top = PBuconWordsFormTop
            .Left = PBuconWordsFormLeft

            .Text = Me.Name + "      RconMax: " + sAppVer + "   (c) Example Software"

        End With

        cmdDictAddWord.Enabled = False

        Call Fill_Bad_Word_Array()

        ' Dimension 1 holds one column per word; row 0 is the word and row 1 is its action.
        Call Fill_Bad_Word_Combo()

        ' Only the first two action types are offered. The index in this combo is later used as an
        ' index into PBuconBadWordActionTypes, so the two must stay in the same order.
        For i = 0 To 1
            cmbBadWordType.Items.Add(PBuconBadWordActionTypes(i))
        Next

        cmbBadWordType.Text = PBuconBadWordActionTypes(0)
        cmbBadWordMinCon.Text = "Insulting"
    End Sub

    Private Sub frmBannedWords_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        With Me
            ' A zero width is not stored, so the saved layout is not replaced by an empty size.
            If .Width <> 0 Then
                'save form params
                PBuconWordsFormTop = .Top
                PBuconWordsFormLeft = .Left
                PBuconWordsFormWidth = .Width
                PBuconWordsFormHeight = .Height
            End If
        End With
    End Sub

#End Region

#Region "Bad Words"

    ''' <summary>
    ''' Reloads the bad words from file and then rewrites both files, so lines the loader rejects
    ''' are dropped from the bad word file. The good words are written from memory and are not
    ''' reread here.
    ''' </summary>
    Private Sub Fill_Bad_Word_Array()
        Word_List_Bad_Get_From_File()

        Call Word_List_Good_Save_To_File()    'save good words to file
        Call Word_List_Bad_Save_To_File()     'save bad words and type of kick to file

    End Sub

    Friend Sub Sort_Bad_Word_Array()
        'sort bad words alphabetically - modified quick sort alg
        'modified to sort two dimensional arrays 0,- is bad word
        '1,- said bad word is kick type   - ie 'OW,death'


        If PBuconBadWords Is Nothing Then
            Exit Sub
        End If

        Call Quick_Recursive_Sort_Bad_List(0, (PBuconBadWords.GetLength(1) - 1))

    End Sub

    ''' <summary>
    ''' Hoare-style quicksort on the word row. Each swap moves the word and its action together, so
    ''' a word always keeps its action. The pivot is the midpoint column; for example, range 0 to 5
    ''' uses column 2.
    ''' </summary>
    Private Sub Quick_Recursive_Sort_Bad_List(ByVal iFirst As Integer, ByVal iLast As Integer)

        Dim i As Integer
        Dim j As Integer
        Dim x As String = ""
        Dim y As String = "" 'holds kick type 
        Dim t As String = ""
        Dim t2 As String = ""

        i = iFirst
        j = iLast
        ' The pivot value is copied before the loop because swaps can move the pivot entry to
        ' another column.
        x = PBuconBadWords(0, Int((iFirst + iLast) \ 2)) 'pivot help varible
        y = PBuconBadWords(1, Int((iFirst + iLast) \ 2)) 'pivot help varible

        Do
            While PBuconBadWords(0, i) < x
                i += 1
            End While

            While PBuconBadWords(0, j) > x
                j -= 1
            End While

            If i <= j Then    'swap two bad words to sort
                t = PBuconBadWords(0, i)
                t2 = PBuconBadWords(1, i)

                PBuconBadWords(0, i) = PBuconBadWords(0, j)
                PBuconBadWords(1, i) = PBuconBadWords(1, j)

                PBuconBadWords(0, j) = t
                PBuconBadWords(1, j) = t2
                i += 1
                j -= 1
            End If
        Loop Until i > j

        ' Only ranges with more than one entry are sorted further, which ends the recursion.
        If iFirst < j Then
            Call Quick_Recursive_Sort_Bad_List(iFirst, j) 'lower
        End If

        If i < iLast Then
            Call Quick_Recursive_Sort_Bad_List(i, iLast) 'upper
        End If

    End Sub

    ''' <summary>
    ''' The combo index is used directly as the array column, so the combo order must match the
    ''' sorted array order. Both are sorted by word.
    ''' </summary>
    Private Sub cmbBadWords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBadWords.SelectedIndexChanged
        'when user chooses word from drop down list, display said words kick type

        Dim i As Integer = cmbBadWords.SelectedIndex 'get array position of selected from drop down list
        Dim ss As String = ""

        If i = -1 Then 'if no word choosen exit sub
            Exit Sub
        End If

        cmbBadWordType.Text = ""
        cmbBadWordType.Text = PBuconBadWords(1, i) 'get array position of selected from drop down list

    End Sub

    Private Sub cmdBWordFileLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBWordFileLoad.Click
        Call Fill_Bad_Word_Array()
        Call Fill_Bad_Word_Combo()
    End Sub

    Private Sub Fill_Bad_Word_Combo()
        Dim i As Integer

        cmbBadWords.Items.Clear()
        For i = 0 To PBuconBadWords.GetLength(1) - 1
            cmbBadWords.Items.Add(PBuconBadWords(0, i))  'add word to drop down list
        Next
    End Sub

    Private Sub cmdDictRemoveWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDictRemoveBadWord.Click
        Dim i As Integer = cmbBadWords.SelectedIndex

        ' With nothing selected there is nothing to delete, so the lists are just reloaded and
        ' rewritten from file.
        If cmbBadWords.SelectedIndex = -1 Then
            cmbBadWords.Text = ""
            Call Fill_Bad_Word_Array()
            Exit Sub
        End If

        ' The entry is blanked rather than removed. Blank entries compare as empty strings and
        ' sort to the front, and saving skips them, so they are gone from the file.
        PBuconBadWords(0, i) = Nothing
        PBuconBadWords(1, i) = Nothing

        cmbBadWords.Items.RemoveAt(cmbBadWords.SelectedIndex)

        cmbBadWords.Text = ""

        Call Sort_Bad_Word_Array() 'sort bad words

        Call Word_List_Bad_Save_To_File()	 'save bad words

        Call Fill_Bad_Word_Array()
        Call Fill_Bad_Word_Combo()

    End Sub

    Private Sub cmdDictAddWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDictAddWord.Click

        cmdDictAddWord.Enabled = True

        ' Empty text or text of only spaces is not added.
        If cmbBadWords.Text.Trim.Length <= 0 Then
            Exit Sub
        End If

        ' The word goes into the array with the action shown in the type box, as the loader keeps
        ' no word without one. The combo is refilled from the array, so its indexes match.
        ReDim Preserve PBuconBadWords(1, PBuconBadWords.GetLength(1))
        PBuconBadWords(0, PBuconBadWords.GetLength(1) - 1) = cmbBadWords.Text
        PBuconBadWords(1, PBuconBadWords.GetLength(1) - 1) = cmbBadWordType.Text

        Call Sort_Bad_Word_Array()

        Call Word_List_Bad_Save_To_File()  'save changes
        Call Fill_Bad_Word_Array() 'resort changed array
        Call Fill_Bad_Word_Combo()

    End Sub

    Private Sub cmbBadWordType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBadWordType.SelectedIndexChanged

        Dim i As Integer = cmbBadWordType.SelectedIndex

        ' Without a selected word the action cannot be stored, so the lists are reloaded and saved
        ' as they are.
        If cmbBadWords.SelectedIndex = -1 Then
            Call Fill_Bad_Word_Array()
            Call Word_List_Bad_Save_To_File()	 'save bad words and type of kick to file
            Exit Sub
        End If

        If i = -1 Then
            Exit Sub
        End If

        PBuconBadWords(1, cmbBadWords.SelectedIndex) = PBuconBadWordActionTypes(cmbBadWordType.SelectedIndex)

        Call Sort_Bad_Word_Array()   'sort bad words 
        Call Word_List_Bad_Save_To_File()	 'save bad words and type of kick to file

        cmbBadWords.Text = ""

    End Sub

    Private Sub cmbBadWordMinCon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBadWordMinCon.SelectedIndexChanged

    End Sub

#End Region

End Class
