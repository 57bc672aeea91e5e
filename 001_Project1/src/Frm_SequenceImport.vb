''' <summary>
''' Lets the user pick another contest file and import chosen sequences from it into shared state.
''' On load it opens the file-explorer dialog, which leaves a path in CopyString and a result in OK.
''' It refuses the current contest's own file, then reads the chosen file in one of two layouts. A
''' ".ctx" file is read as keyed fields; any other file is read as fixed-width text. Each sequence
''' becomes one ListView row, and the selected rows are copied into the shared TxStore1 array before
''' the form closes with OK set to True.
''' </summary>
Public Class Frm_SequenceImport

    Friend CurrContest As String
    Friend ImptContest As String
    Friend ItemsSelected() As String

    ''' <summary>
    ''' Fills the list when the form opens. It exits early, closing the form and refocusing the
    ''' sequence manager, if the dialog was cancelled or the chosen file is the current contest.
    ''' </summary>
    Private Sub Frm_SequenceImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shrinks the shared store to a single empty cell, so a cancelled import leaves no rows
        ' from an earlier import.
        ReDim TxStore1(0, 0)
        CurrContest = Frm_MainForm.TextFilename.Text
        Dim DlgPath As String = ""
        Dim LvlText As String
        Dim seqmarker As String
        Dim seqcurr As String
        Dim TextFromFile As String
        Dim Uptoix As Integer
        Dim pos As Integer
        Dim TextLen As Integer

        Frm_ContestFileExplore.ShowDialog()
        If Not OK Or CopyString = "" Then
            Me.Close()
            Frm_SequenceManager.Focus()
            Exit Sub
        ElseIf CopyString = ContestFilePath Then
            Msg_Text = "No no ..."
            Msg_Text += "¦You can't import from the same contest."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Me.Close()
            Frm_SequenceManager.Focus()
            Exit Sub
        End If
        LocateForm(Me, (Xloc), 125, (Yloc), 320)   ' Now locate it

        ' Removes leftover rows one at a time from the front until the list is empty.
        While LstV_Seq.Items.Count > 0
            LstV_Seq.Items(0).Remove() : End While
        HdrStrip_1.Text = "     Sequences available in: " & CopyString
        TextFromFile = IO.File.ReadAllText(CopyString)
        Uptoix = 1
        If CopyString.EndsWith(".ctx") Then
            Do
                ' Builds the key prefix from the counter, for example Uptoix 3 gives "seq03_". The
                ' loop stops at the first number whose level field is empty, so numbers after a
                ' gap are never read.
                seqmarker = "seq" & CStr(Uptoix).PadLeft(2, "0"c) & "_"
                seqcurr = GetFx(seqmarker & "level", TextFromFile)
                If seqcurr = "" Then Exit Do
                Dim newitem = LstV_Seq.Items.Add(GetFx(seqmarker & "level", TextFromFile))
                newitem.SubItems.Add(GetFx(seqmarker & "title", TextFromFile))
                newitem.SubItems.Add(GetFx(seqmarker & "rpthdr", TextFromFile))
                ' Joins three fields into one code, for example "Knwn" & "K" & "P" gives "KnwnKP",
                ' which maps to K2_FreeKnownP. A code with no matching case keeps the "• Info
                ' required •" placeholder.
                Dim tempk As String = GetFx(seqmarker & "type", TextFromFile) & GetFx(seqmarker & "freetype", TextFromFile) & GetFx(seqmarker & "porg", TextFromFile)
                LvlText = "• Info required •"
                Select Case tempk
                    Case "Knwn" : LvlText = K1_Known
                    Case "KnwnK" : LvlText = "Free Known P/G"  '### Needs to be changed if ever another K-file format addition comes up
                    Case "KnwnKP" : LvlText = K2_FreeKnownP
                    Case "KnwnKG" : LvlText = K2_FreeKnownG
                    Case "Unkn" : LvlText = K1_Unknown
                    Case "Free" : LvlText = K2_FreeProg
                    Case "FreeF" : LvlText = K2_FreeProg
                    Case "FunkUP" : LvlText = K2_FreeUnkP
                    Case "FunkUG" : LvlText = K2_FreeUnkG
                    Case "4mFr" : LvlText = K1_4minFree
                End Select
                newitem.SubItems.Add(LvlText)
                newitem.SubItems.Add(GetFx(seqmarker & "kmaxdiff", TextFromFile))

                ' Scoring text comes from the fps code "1", "2" or "4". Any other value falls back
                ' to hzstyle, where "I" picks ScRawMkIAC and everything else picks ScRawMkAll.
                Select Case GetFx(seqmarker & "fps", TextFromFile)
                    Case "1" : LvlText = ScFpScCJNs
                    Case "2" : LvlText = ScFpNsCJSs
                    Case "4" : LvlText = ScFpScCJSs
                    Case Else
                        Dim tlcase As String = GetFx(seqmarker & "hzstyle", TextFromFile)
                        Select Case tlcase
                            Case "I" : LvlText = ScRawMkIAC
                            Case Else : LvlText = ScRawMkAll
                        End Select
                End Select
                newitem.SubItems.Add(LvlText)
                Uptoix += 1
            Loop
        Else
            ' Legacy fixed-width layout. A length that is not a whole multiple of 100 only
            ' triggers a warning, and parsing still goes ahead.
            TextLen = Len(TextFromFile)
            If TextLen / 100 <> Int(TextLen / 100) Then
                ' If the file is corrupt in that some lines are not the proper length then the following message is appropriate
                Msg_Text = "This legacy file may cause problems ..."
                Msg_Text += "¦The structure of this DRARATIA v4 contest file may not conform with"
                Msg_Text += "¦the required field sizes, and you may see some unusual items of"
                Msg_Text += "¦text in the following table.¦"
                Msg_Text += "¦If this does occur then please email the file back to the DRARATIA"
                Msg_Text += "¦office at 'support@sequence-help.example' for repair."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
            End If
            Do
                ' Searches for a marker such as "S013" when Uptoix is 13. InStr is 1-based and
                ' returns the first match anywhere in the text, so field offsets below count from
                ' that match.
                pos = InStr(TextFromFile, "S" & CStr(Uptoix).PadLeft(3, "0"c))
                If pos = 0 Or pos > TextLen Then Exit Do

                ' The three characters after the marker's four give the record type. Only "Act"
                ' records become rows, but the counter still advances past other types.
                Dim v4type As String = Mid(TextFromFile, pos + 4, 3)
                If v4type = "Act" Then
                    ' Fixed offsets from the marker: level at +9 (3 chars), title at +14 (35),
                    ' report header at +50 (8), fps at +49, kmaxdiff at +61 (3), type at +65 (4)
                    ' plus +70 (2), and hzstyle at +69.
                    Dim newitem = LstV_Seq.Items.Add(Mid(TextFromFile, pos + 9, 3))
                    newitem.SubItems.Add(Trim(Mid(TextFromFile, pos + 14, 35)))
                    newitem.SubItems.Add(Trim(Mid(TextFromFile, pos + 50, 8)))
                    Dim tempk As String = Mid(TextFromFile, pos + 65, 4) & Mid(TextFromFile, pos + 70, 2)
                    LvlText = "• Info required •"
                    ' Trimming lets a padded code such as "Knwn" followed by blanks match its
                    ' case.
                    Select Case Trim(tempk)
                        Case "Knwn" : LvlText = K1_Known
                        Case "KnwnK" : LvlText = "Free Known P/G"  '### Needs to be changed if ever another K-file format addition comes up
                        Case "KnwnKP" : LvlText = K2_FreeKnownP
                        Case "KnwnKG" : LvlText = K2_FreeKnownG
                        Case "Unkn" : LvlText = K1_Unknown
                        Case "Free" : LvlText = K2_FreeProg
                        Case "FreeF" : LvlText = K2_FreeProg
                        Case "FunkUP" : LvlText = K2_FreeUnkP
                        Case "FunkUG" : LvlText = K2_FreeUnkG
                        Case "4mFr" : LvlText = K1_4minFree
                    End Select
                    newitem.SubItems.Add(LvlText)
                    newitem.SubItems.Add(Mid(TextFromFile, pos + 61, 3))

                    Select Case Mid(TextFromFile, pos + 49, 1)
                        Case "1" : LvlText = ScFpScCJNs
                        Case "2" : LvlText = ScFpNsCJSs
                        Case "4" : LvlText = ScFpScCJSs
                        Case Else
                            Dim tlcase As String = Mid(TextFromFile, pos + 69, 1)
                            Select Case tlcase
                                Case "I" : LvlText = ScRawMkIAC
                                Case Else : LvlText = ScRawMkAll
                            End Select
                    End Select
                    newitem.SubItems.Add(LvlText)
                End If
                ' Markers go up in steps of 12, so S001, S013 and S025 are tried in turn, and the
                ' first missing one ends the loop.
                Uptoix += 12
            Loop
        End If
        LstV_Seq.EndUpdate()
        ' Clears the count label and disables both buttons, since no row is selected after
        ' loading.
        Lab_SelectedCount.Text = "" : Btn_Import.Enabled = False : Btn_Clear.Enabled = False
        SetTheHeaderStripColours(Me)
        ' The first sort uses column 0, the level.
        SortBy = 0
        SortSequences()
    End Sub

    Private Sub LstV_seq_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LstV_Seq.ColumnClick
        'Sort the Sequences by the clicked mouse EventArg column
        SortBy = e.Column
        SortSequences()
    End Sub

    ''' <summary>
    ''' Assigning a new ListViewItemSorter makes the ListView re-sort straight away. Column 4
    ''' (kmaxdiff) uses the value comparer, and every other column compares text.
    ''' </summary>
    Private Sub SortSequences()
        LstV_Seq.BeginUpdate()
        LstV_Seq.Sorting = Windows.Forms.SortOrder.Ascending ' Set the ListView to sort in that order

        Select Case SortBy ' Call with the ColumnClick EventArg value, but need to treat these as integer values to prevent errors
            Case 4 : LstV_Seq.ListViewItemSorter = New LvSortCol_Value
            Case Else : LstV_Seq.ListViewItemSorter = New LvSortCol_AllText
        End Select
        LstV_Seq.EndUpdate()

    End Sub

    ''' <summary>
    ''' Runs on each single item selection change and recomputes the label and button states from
    ''' the full selected count.
    ''' </summary>
    Private Sub LstV_Imp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LstV_Seq.ItemSelectionChanged
        Dim scount As Integer

        Lab_SelectedCount.Text = "" : Btn_Import.Enabled = False : Btn_Clear.Enabled = False
        scount = LstV_Seq.SelectedItems.Count
        If scount > 0 Then
            Lab_SelectedCount.Text = LstV_Seq.SelectedItems.Count & " selected" : Btn_Import.Enabled = True : Btn_Clear.Enabled = True
        Else : End If
    End Sub

    Private Sub Btn_Clear_Click(sender As Object, e As EventArgs) Handles Btn_Clear.Click
        ' Deselecting each row raises the selection handler once per row, and the last call leaves
        ' the label empty and the buttons disabled.
        For A As Integer = 0 To LstV_Seq.Items.Count - 1 : LstV_Seq.Items(A).Selected = False : Next
        Btn_Import.Enabled = False : Btn_Clear.Enabled = False
        Lab_SelectedCount.Text = ""
    End Sub

    Private Sub HelpSystem_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    ''' <summary>
    ''' Copies the six displayed columns of each selected row into the shared store, then signals
    ''' success.
    ''' </summary>
    Private Sub Btn_Import_Click(sender As Object, e As EventArgs) Handles Btn_Import.Click
        Dim G As Integer
        Dim F As Integer = 0
        ' Rows are stored from index 1 upward and index 0 is left empty. With 5 listed rows and 2
        ' selected, the array ends as (6, 2), with data in rows 1 and 2.
        ReDim TxStore1(6, LstV_Seq.Items.Count)
        F = 0 : Dim proceed As String = ""
        For G = 0 To LstV_Seq.Items.Count - 1
            If LstV_Seq.Items(G).Selected Then
                F += 1
                TxStore1(0, F) = Trim(LstV_Seq.Items(G).Text)
                TxStore1(1, F) = Trim(LstV_Seq.Items(G).SubItems(1).Text)
                TxStore1(2, F) = Trim(LstV_Seq.Items(G).SubItems(2).Text)
                TxStore1(3, F) = Trim(LstV_Seq.Items(G).SubItems(3).Text)
                TxStore1(4, F) = Trim(LstV_Seq.Items(G).SubItems(4).Text)
                TxStore1(5, F) = Trim(LstV_Seq.Items(G).SubItems(5).Text)
            End If
        Next
        ' Only the last dimension may change under Preserve, so the array is trimmed to the number
        ' of selected rows.
        ReDim Preserve TxStore1(6, F)
        ' OK = True marks a completed import, as opposed to closing the form any other way.
        OK = True
        Me.Close()
    End Sub

End Class
