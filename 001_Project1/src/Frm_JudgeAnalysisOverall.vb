' Lets the user pick locked, active sequences from a list and turns their marks into one combined
' analysis of the judges, which can be previewed, printed or saved as tab-separated text. Load
' fills the list from SeqDesc and applies the Flags settings. The check and click handlers keep
' each item's lock state and the selection label in step. Every output path first calls
' GetPrintReady, which runs BuildReportData and MakeJdgDat1Table for each checked sequence and
' then Cumulations, producing the JdgDat2, SortList, JdgPZ1 and PilotsPerJudge1 tables that the
' page and CSV code read. Printing can run over several pages: the PrintPage handler keeps its
' resume point in RestartHere, NextM and Jnumber between calls. FormReady is cleared while code
' changes check marks itself, so the lock prompt in ListViewItemChecked does not fire.
Partial Friend Class Frm_JudgeAnalysisOverall

    ''' <summary>
    ''' False while the list is being refilled or while code sets check marks in bulk, so
    ''' ListViewItemChecked returns at once; FillListView sets it True only when the list has at
    ''' least one sequence.
    ''' </summary>
    Friend FormReady As Boolean
    ''' <summary>
    ''' Set True by GetPrintReady as soon as one checked sequence yields marks data; every output
    ''' path stops when it is still False.
    ''' </summary>
    Friend SomeData As Boolean
    ''' <summary>
    ''' True while the pointer is inside the output drop-down, as last measured by CheckMousePos;
    ''' HideOutputList and the timer tick leave the list open while it is set.
    ''' </summary>
    Friend Olist As Boolean
    ''' <summary>
    ''' FP is passed to MakeJdgDat1Table and Cumulations; Jcnt counts the judges already charted in
    ''' the RI-per-team section, across pages; LftSide is the horizontal offset of the next chart in
    ''' that section.
    ''' </summary>
    Friend FP, Jcnt, LftSide As Integer
    ''' <summary>
    ''' Declared with two rows, but MakeJudgeRefTable re-dimensions it to three rows for each
    ''' sequence: row 0 holds panel positions, row 1 holds judge numbers, and element (0,0) holds
    ''' the chief judge's number.
    ''' </summary>
    Friend JudgeNoSwap(1, 15) As Integer
    ''' <summary>
    ''' NextM is the next JdgDat2 row to print when a page resumes, and the RI chart code also uses
    ''' it for a chart's width. RestartHere is 0 for a fresh report, or 1 to 3 to resume at the team
    ''' rows, the PZ review or the RI charts. The PilotsPerJudge arrays are indexed by JdgDat2
    ''' column minus 2.
    ''' </summary>
    Friend NextM, NumJdgs, NumLinks, PageNum, PilotsPerJudge0(48), PilotsPerJudge1(48), RestartHere, This_Report As Integer
    Friend TotalMarks As Integer
    ''' <summary>
    ''' Jnumber is the JdgDat2 column of the next judge to chart and starts at 3; it survives
    ''' between PrintPage calls so a chart page can continue. TLAs counts the filled entries of
    ''' RI_Compare row 49. Ycopy keeps Yadd across the chart call.
    ''' </summary>
    Friend Jnumber, TLAs, Ycopy As Integer
    ''' <summary>
    ''' FillListView rebuilds SeqNumbers so that each entry from index 2 holds its own index, one
    ''' per listed sequence. RiCnt is the count parsed from the RI cell of the last judge column
    ''' processed, and it is passed on to the charts.
    ''' </summary>
    Friend SeqNumbers(0), RiCnt, StLen, chkd As Integer
    ''' <summary>
    ''' Copy of AVsAndSDs taken after each sequence with data; GetPrintReady divides its first
    ''' column by per-judge sequence counts and writes it back into AVsAndSDs.
    ''' </summary>
    Friend AVsAndSDsCum(1, 2) As Double
    ''' <summary>
    ''' In JdgDat2, columns 0 to 2 are row labels and columns 3 to 50 are judges; "###" in row 0
    ''' marks an unused judge column. JdgAvRI holds each judge's mean RI, indexed by column minus 2.
    ''' </summary>
    Friend JdgDat1(1, 1), JdgDat2(1, 1), JdgAvRI(48) As String
    Friend Jtitle, Jteam, tmp As String
    ''' <summary>
    ''' SortList(0, n) holds, as text, the JdgDat2 column of the n-th judge; the bar chart uses it
    ''' to find that judge's pair in AVsAndSDs.
    ''' </summary>
    Friend SortList(1, 1), Sq As String
    ''' <summary>
    ''' JdgPZ1 row 0 holds PZ totals, row 1 accepted counts and row 2 rejected counts; column 0 is
    ''' the overall figure and columns 1 to NumJdgs are judges. InclWu keeps the warm-up status last
    ''' read from GetSeqWuPStatus.
    ''' </summary>
    Friend JdgPZ0(1, 1), JdgPZ1(1, 1), LevSelected, InclWu As String


    ''' <summary>
    ''' Order matters: the context file must be loaded before the list is built, and the list must
    ''' be filled before DoFlagSettings sorts it, because SortSequences does nothing on an empty
    ''' list.
    ''' </summary>
    Private Sub Frm_JudgeOverallAnalysis_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Places the form at an offset of 70 and 35 from the shared Xloc and Yloc position; the
        ' locking dialog handler undoes the same offsets.
        Call LocateForm(Me, Xloc, 70, Yloc, 35)
        FormReady = False
        Call LoadCtxFile()      ' gets the Judge and Sequence names
        RepNameDef = "Analysis of Judges Combined Anomalies" ' default to this overall report name
        Label_WuManage.Visible = False
        ' SeqData runs first because FillListView reads SeqDesc to decide which sequences to list.
        Call SeqData()
        ' On an empty list this shows a message and queues the form to close, so nothing later in
        ' Load may depend on the list having items.
        Call FillListView(sender, e)
        Call DoFlagSettings()
        ' make the following work on top of all other KeyPreview = True events
        ' While the output list is open, the timer checks every 250 ms whether the pointer has
        ' left it.
        Timer_DropList.Interval = 250
        ' No sequence starts checked, so there is nothing to clear yet.
        Btn_ClearAll.Enabled = False

    End Sub

    ''' <summary>
    ''' Reads the shared Flags string through GetxFlags. Character 13 is the sort column, character
    ''' 71 turns the print highlighter on or off, and character 72 sets the team-flags menu text.
    ''' </summary>
    Private Sub DoFlagSettings()

        Call GetxFlags()
        Try
            ' Mid returns an empty string when Flags is too short, and CInt throws on that or on a
            ' non-digit, so both cases fall back to sorting by sequence; for example "1" gives the
            ' Level sort.
            SortBy = CInt(Mid(Flags, 13, 1))            ' which column to sort by
        Catch ex As Exception
            SortBy = 0
        End Try
        ' Set this order of sorting - by seq name or by Level - as the default when form opens:
        Call SortSequences()
        ' Text markers for these menu options:
        If Mid(Flags, 71, 1) = "Y" Then
            Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            ' PrintBG is the shared switch the print code reads for the highlighter, so it must
            ' match the menu state set here.
            PrintBG = True
        Else
            Toolstrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If
        ' Only the menu text and check state follow this flag here; nothing in this method stores
        ' it anywhere else.
        If Mid(Flags, 72, 1) = "Y" Then
            Menu_Flags.Text = "Team flags on - click to turn off"
            Menu_Flags.CheckState = CheckState.Checked
        Else
            Menu_Flags.Text = "Team flags off - click to turn on"
            Menu_Flags.CheckState = CheckState.Unchecked
        End If
        SetTheHeaderStripColours(Me)

    End Sub

    ''' <summary>
    ''' Rebuilds the list from SeqDesc. It is called again after any dialog that can change
    ''' sequences, locks or judge panels, so it must clear everything first and may be re-entered at
    ''' any time.
    ''' </summary>
    Private Sub FillListView(sender As Object, e As EventArgs)

        ' GetSeqLockState's result is compared with this True value, so a True return lists the
        ' sequence as Locked.
        Dim AllSame As Boolean = True
        Dim dum1, i, ix As Integer, lvItem As ListViewItem, ViewSeqName As String
        ReDim SeqNumbers(0)
        Lstv_Seq.BeginUpdate()
        ' The sorter is removed during the refill so the ListView does not re-sort on every Add;
        ' it is put back after the loop.
        Lstv_Seq.ListViewItemSorter = Nothing
        Do While Lstv_Seq.Items.Count > 0
            Lstv_Seq.Items(0).Remove()
        Loop
        ' Keeps ListViewItemChecked quiet while items are added with Checked = False.
        FormReady = False
        Call FlipSortUpDown()       ' show the correct arrow direction on the Sorted column header
        i = 1
        ' Sequence numbers run from 1 to the upper bound of SeqDesc's second dimension; slot 0 is
        ' never listed.
        ix = UBound(SeqDesc, 2)
        For dum1 = 1 To ix          ' list all active sequences
            ' A sequence is listed only when it is marked Active and field 7 is not "3".
            If SeqDesc(1, dum1) = "Active" And SeqDesc(7, dum1) <> "3" Then
                ' Item text is "Seq" plus a two-digit number; sequence 5 becomes "Seq05  ",
                ' followed by its name, so the rest of the form reads the number back with
                ' Mid(text, 4, 2).
                lvItem = Lstv_Seq.Items.Add("Seq" & CStr(dum1).PadLeft(2, "0") & "  " & SeqDesc(0, dum1))
                ViewSeqName = SeqDesc(2, dum1)
                ' Subitem 1 (the Level column) shows the first three characters of field 2.
                lvItem.SubItems.Add(Mid(ViewSeqName, 1, 3))
                ' GetSeqLockState takes no argument, so the shared SequenceNumber is set before it
                ' is called.
                SequenceNumber = dum1
                If GetSeqLockState() = AllSame Then
                    lvItem.ForeColor = Color.DarkBlue
                    lvItem.SubItems.Add("Locked")
                Else
                    lvItem.ForeColor = Color.DarkRed
                    lvItem.SubItems.Add("Unlocked")
                End If
                lvItem.Checked = False
                ' Subitem 3 records whether warm-up pilots are included; "Include" colours the row
                ' dark red even when it is locked, and shows the warm-up label.
                InclWu = GetSeqWuPStatus(CStr(dum1).PadLeft(2, "0"))
                Select Case InclWu
                    Case "Y"
                        lvItem.SubItems.Add("Include")
                        lvItem.ForeColor = Color.DarkRed
                        Label_WuManage.Visible = True
                    Case Else
                        lvItem.SubItems.Add("Exclude")
                        ' For excluded rows the red of an unlocked sequence is kept; otherwise the
                        ' row goes dark blue.
                        If lvItem.ForeColor = Color.DarkRed Then
                        Else
                            lvItem.ForeColor = Color.DarkBlue
                        End If
                End Select
                i += 1
                ReDim Preserve SeqNumbers(i)
                ' SeqNumbers grows by one slot for each listed sequence.
                SeqNumbers(i) = i
            End If
        Next
        SortAscend = True
        ' Assigning a new sorter makes the ListView sort itself again.
        Lstv_Seq.ListViewItemSorter = New LvSortCol_AllText
        Lstv_Seq.EndUpdate()
        If Lstv_Seq.Items.Count = 0 Then
            Msg_Text = "This form can't be used yet!¦"
            Msg_Text += "You must have FairPlay sequences and marks data"
            Msg_Text += "¦entered before you can run this report."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            BeginInvoke(New MethodInvoker(AddressOf Close)) ' after Load: closing disposes the form (FormClosing), which ShowDialog still needs
        Else
            ' Both calls come before FormReady is set, which is the last step of a successful
            ' fill.
            Call CheckForWarmUpPilots(sender, e)    ' see if all selected seqs include them
            Call SetTotalsLabel(sender, e)          ' read / fail to read marks data file
            FormReady = True
        End If

    End Sub

    ''' <summary>
    ''' Runs after a check mark changes. Checking an unlocked sequence offers to lock it; declining
    ''' unchecks it again. Either way the selection label is then updated.
    ''' </summary>
    Private Sub ListViewItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles Lstv_Seq.ItemChecked
        ' the whole sequence item will be selected
        ' on selection, check that the clicked sequence is Locked

        If FormReady = False Then Exit Sub
        ' e.item.text contains the Sequence Name and number
        Dim SeqNo As Integer = e.Item.Index
        ' Subitem 2 holds the lock text written by FillListView.
        If Lstv_Seq.Items(SeqNo).SubItems.Item(2).Text = "Unlocked" Then
            Msg_Text = "Sequence unlocked ...¦"
            ' Val drops the leading zero, so "Seq05" is shown to the user as "Sequence-5".
            Msg_Text += "Sequence-" & CStr(Val(Mid(Lstv_Seq.Items(SeqNo).Text, 4, 2))) & " must be Locked first!"
            Msg_BtnTxt = "Lock it¦Leave it ..."
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Nothing) = "Y" Then
                ' Writes the lock flag under the key "seqNN_lock" and saves the context file at
                ' once, so other forms see the sequence as locked.
                Call PutX("seq" & Mid(Lstv_Seq.Items(SeqNo).Text, 4, 2) & "_lock", "Y")
                Call SaveCtxFile()
                Lstv_Seq.Items(SeqNo).Checked = True
                Lstv_Seq.Items(SeqNo).SubItems.Item(2).Text = "Locked"
                Lstv_Seq.Items(SeqNo).ForeColor = Color.DarkBlue
            Else
                ' FormReady is cleared around the uncheck so that clearing the mark does not
                ' re-enter this handler.
                FormReady = False
                Lstv_Seq.Items(SeqNo).Checked = False
                FormReady = True
            End If
        End If
        Call SetTotalsLabel(sender, e)           ' read / fail to read marks data file

    End Sub

    ''' <summary>
    ''' Turns a click on a row into a check toggle for the selected row. It also clears the check on
    ''' every unlocked row and removes the selection, so that a second click on the same row toggles
    ''' it back.
    ''' </summary>
    Private Sub SelectedToCheckedFlip(sender As Object, e As EventArgs) Handles Lstv_Seq.Click
        ' change colour of the selected item and make it become checked / unchecked
        ' because only one can be selected at a time, an invisible cue to "see" what is 
        ' being changed - the selected line will only have a white stripe to give
        ' the Chief Judge notice of what will be checked or unchecked when clicked again

        Dim i As Integer

        If Lstv_Seq.Items.Count = 0 Then Exit Sub
        ' Any click enables the output choices; SetTotalsLabel at the end disables them again if
        ' nothing ends up checked.
        Call OutputOn_SaveOff(Nothing, Btn_Output)
        Menu_Preview.Enabled = True
        Menu_Print.Enabled = True
        Menu_CSV.Enabled = True

        For i = 0 To Lstv_Seq.Items.Count - 1
            ' This runs with FormReady True, so any check change it makes raises
            ' ListViewItemChecked.
            If Lstv_Seq.Items(i).SubItems.Item(2).Text = "Unlocked" Then Lstv_Seq.Items(i).Checked = False
            If Lstv_Seq.Items(i).Selected = True Then

                ' make any selected checkbox become checked / unchecked

                If Lstv_Seq.Items(i).Checked = True Then
                    Lstv_Seq.Items(i).Checked = False
                Else
                    Lstv_Seq.Items(i).Checked = True
                End If
            End If
            ' The selection is cleared on every row so the next click is seen as a fresh
            ' selection.
            Lstv_Seq.Items(i).Selected = False
        Next
        Call SetTotalsLabel(sender, e)

    End Sub

    ''' <summary>
    ''' The checked count decides the label text and whether Clear All and the output controls are
    ''' on; with zero checked, preview, print and CSV are switched off and the save/output button
    ''' state is swapped back.
    ''' </summary>
    Private Sub SetTotalsLabel(sender As Object, e As EventArgs)

        Select Case Lstv_Seq.CheckedItems.Count
            Case 0
                Lbl_ItemsChecked.Text = "No sequences are selected"
                Menu_Preview.Enabled = False
                Menu_Print.Enabled = False
                Menu_CSV.Enabled = False
                Btn_ClearAll.Enabled = False
                Call SaveOn_OutputOff(Nothing, Btn_Output)
            Case 1
                Lbl_ItemsChecked.Text = "1 sequence Is selected"
                Btn_ClearAll.Enabled = True
                Call OutputOn_SaveOff(Nothing, Btn_Output)
            Case Else
                Lbl_ItemsChecked.Text = CStr(Lstv_Seq.CheckedItems.Count) & " sequences are selected"
                Btn_ClearAll.Enabled = True
                Call OutputOn_SaveOff(Nothing, Btn_Output)
        End Select

    End Sub

    ''' <summary>
    ''' Each checked row overwrites the label's visibility in list order, so the last checked row
    ''' decides. For example, checked rows marked Include then Exclude leave the label hidden. A
    ''' failure on one row is ignored and the loop goes on.
    ''' </summary>
    Private Sub CheckForWarmUpPilots(sender As Object, e As EventArgs)

        If FormReady = False Then Exit Sub
        If Lstv_Seq.Items.Count > 0 Then
            Dim i As Integer, SeqTxt As String
            For i = 0 To Lstv_Seq.Items.Count - 1
                Try
                    If Lstv_Seq.Items(i).Checked = True Then
                        SeqTxt = Mid(Lstv_Seq.Items(i).Text, 4, 2)
                        InclWu = GetSeqWuPStatus(SeqTxt)
                        Select Case InclWu
                            Case "Y"
                                Label_WuManage.Visible = True
                            Case Else
                                Label_WuManage.Visible = False
                        End Select
                    End If
                Catch ex As Exception
                End Try
            Next
        End If
        Label_WuManage.Refresh()

    End Sub

    ''' <summary>
    ''' The sequence manager opens 80 and 90 pixels further along from the shared position, and the
    ''' position is restored afterwards. The context is reloaded and the list rebuilt because
    ''' sequences may have been added or changed.
    ''' </summary>
    Private Sub Btn_SequenceManager_Click(sender As Object, e As EventArgs) Handles Menu_SequenceManager.Click, ToolStrip_SequenceDesign.Click

        Dim XX As Integer = Xloc, YY As Integer = Yloc

        Xloc = Xloc + 80
        Yloc = Yloc + 90
        Call Frm_SequenceManager.ShowDialog()
        Xloc = XX
        Yloc = YY
        Call LoadCtxFile()      ' gets the sequences!
        Call FillListView(sender, e)                ' revise the list of sequences
        Call CheckForWarmUpPilots(sender, e)        ' see if all selected seqs include them

    End Sub

    ''' <summary>
    ''' Clears any arrow suffix left by an earlier sort by writing the standard header and menu
    ''' texts back before SortSequences adds the new one.
    ''' </summary>
    Private Sub ResetColHeaderTexts()

        If Lstv_Seq.Items.Count = 0 Then Exit Sub
        ' first put the column header titles back to standard
        Lstv_Seq.Columns(1).Text = "Level"
        Lstv_Seq.Columns(0).Text = "      List Of Active sequences that use FPS"
        Menu_SortSequence.Text = "Sequence"
        Menu_SortLevel.Text = "Level"

    End Sub

    ''' <summary>
    ''' The menu text may carry an arrow from an earlier sort, so both arrow suffixes are stripped
    ''' before the text is matched. Choosing the column that is already sorted flips the direction.
    ''' </summary>
    Private Sub Menu_SortingClick(sender As Object, e As EventArgs) Handles Menu_SortSequence.Click, Menu_SortLevel.Click

        Dim s As String = sender.ToString
        s = s.Replace(" ↓", "")
        s = s.Replace(" ↑", "")
        Select Case s
            Case "Sequence"
                SortBy = 0
            Case "Level"
                SortBy = 1
        End Select
        If SortBy = LastColSorted Then FlipSortUpDown()
        LastColSorted = SortBy
        Call SortSequences()

    End Sub

    ''' <summary>
    ''' e.Column is stored in character 13 of Flags and saved, so DoFlagSettings restores this sort
    ''' column the next time the form opens.
    ''' </summary>
    Private Sub LstV_seq_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Lstv_Seq.ColumnClick

        Call GetxFlags()
        SortBy = e.Column
        Mid(Flags, 13, 1) = CStr(SortBy)
        Call PutxFlags()
        If SortBy = LastColSorted Then FlipSortUpDown()
        LastColSorted = SortBy
        Call SortSequences()

    End Sub

    ''' <summary>
    ''' Appends the direction arrow from UpOrDn to the sorted column's header, and to its menu entry
    ''' when that column is 0 or 1, then re-sorts with a new sorter.
    ''' </summary>
    Private Sub SortSequences()

        If Lstv_Seq.Items.Count = 0 Then Exit Sub
        ' reset following column header titles back to standard before displaying a proper one for the sorted column
        Call ResetColHeaderTexts()
        Lstv_Seq.Columns.Item(SortBy).Text &= UpOrDn
        Select Case SortBy
            Case 0
                Menu_SortSequence.Text &= UpOrDn
            Case 1
                Menu_SortLevel.Text &= UpOrDn
        End Select
        ' now sort the sequence list
        Lstv_Seq.BeginUpdate()
        Lstv_Seq.ListViewItemSorter = New LvSortCol_AllText
        Lstv_Seq.EndUpdate()

    End Sub

    ''' <summary>
    ''' FormReady is cleared so that checking every row, locked or not, raises no lock prompts; the
    ''' label is refreshed once at the end.
    ''' </summary>
    Private Sub Btn_CheckAll_Click(sender As Object, e As EventArgs) Handles Btn_CheckAll.Click

        Dim i As Integer

        FormReady = False
        For i = 0 To Lstv_Seq.Items.Count - 1
            Lstv_Seq.Items.Item(i).Checked = True
        Next
        FormReady = True
        Call SetTotalsLabel(sender, e)              ' check all selected marks data files

    End Sub

    ''' <summary>
    ''' Same pattern as Check All: the handler is silenced while the rows are cleared one by one.
    ''' </summary>
    Private Sub Btn_ClearAll_Click(sender As Object, e As EventArgs) Handles Btn_ClearAll.Click

        Dim i As Integer

        FormReady = False
        For i = 0 To Lstv_Seq.Items.Count - 1
            Lstv_Seq.Items.Item(i).Checked = False
        Next
        FormReady = True
        Call SetTotalsLabel(sender, e)

    End Sub

    ''' <summary>
    ''' HandleKeyDownResponse turns the key into "Preview" or "Print"; any other answer does
    ''' nothing.
    ''' </summary>
    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview"
                Call Output_Preview_Click(sender, e)
            Case "Print"
                Call Output_Print_Click(sender, e)
        End Select

    End Sub

    ''' <summary>
    ''' Opens the drop-down at the button's origin when the pointer moves over it. The handler is
    ''' removed before it is added so repeated mouse moves never attach it twice. The timer then
    ''' checks whether the pointer has left.
    ''' </summary>
    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove

        If OutputList.Visible = False Then
            Me.OutputList.Show(Btn_Output, 0, 0)
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        Timer_DropList.Start()

    End Sub

    ''' <summary>
    ''' Does nothing while the pointer is still inside the list; otherwise it detaches itself and
    ''' hides the list.
    ''' </summary>
    Private Sub HideOutputList(sender As Object, e As EventArgs)

        If Olist = True Then Exit Sub
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()

    End Sub

    ''' <summary>
    ''' Olist is refreshed first. The timer keeps running only while the list is open and under the
    ''' pointer; otherwise it stops and hides the list.
    ''' </summary>
    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick

        CheckMousePos()
        If OutputList.Visible = True And Olist = True Then Exit Sub
        Timer_DropList.Stop()
        Call HideOutputList(sender, e)

    End Sub

    ''' <summary>
    ''' Compares the drop-down's bounds with the pointer's screen position. While the list is
    ''' hidden, Olist keeps its last value.
    ''' </summary>
    Private Sub CheckMousePos()

        If OutputList.Visible = True Then
            If OutputList.Bounds.Contains(Control.MousePosition) Then
                Olist = True
            Else
                Olist = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The shared position is taken from this form before the locking dialog opens. Afterwards it
    ''' is set back minus the same 70 and 35 offsets that Load passes to LocateForm.
    ''' </summary>
    Private Sub SequenceLockingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Locking.Click, ToolStrip_SeqLocking.Click

        Xloc = Me.Location.X
        Dim XX As Integer = Xloc
        Yloc = Me.Location.Y
        Dim YY As Integer = Yloc
        Call Frm_SequenceLocking.ShowDialog()
        Xloc = XX - 70
        Yloc = YY - 35
        Call FillListView(sender, e)                        ' show any change in sequence locking state

    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles ToolStrip_Logo.Click, Menu_Logo.Click
        Call Frm_LogoControl.ShowDialog()
    End Sub

    ''' <summary>
    ''' Settings may have changed the Flags string, so DoFlagSettings re-reads it to refresh the
    ''' sort and menu texts.
    ''' </summary>
    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStrip_Defaults.Click, Menu_Defaults.Click
        Call Frm_UserSettings.ShowDialog()
        Call DoFlagSettings()
    End Sub

    ''' <summary>
    ''' Highlighter_Setting toggles the stored flag; DoFlagSettings then reads it back into PrintBG
    ''' and the menu texts.
    ''' </summary>
    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles Toolstrip_Highlight.Click, Menu_Highlight.Click

        Call Highlighter_Setting()
        Call DoFlagSettings()

    End Sub

    ''' <summary>
    ''' Same offset-and-restore pattern as the sequence manager; the list is rebuilt afterwards.
    ''' </summary>
    Private Sub Btn_JudgePanels_Click(sender As Object, e As EventArgs) Handles ToolStrip_JudgePanels.Click, Menu_JudgePanels.Click
        Dim XX As Integer = Xloc, YY As Integer = Yloc

        Xloc = Xloc + 80
        Yloc = Yloc + 90
        Call Frm_JudgeAsstsPanels.ShowDialog()
        Xloc = XX
        Yloc = YY
        Call FillListView(sender, e)                ' if the judge has been switched to another job, refresh the sequence info
    End Sub

    ''' <summary>
    ''' NatFlag_OnOrOff toggles the flag, and DoFlagSettings updates this form's menu text to match.
    ''' </summary>
    Private Sub Menu_Flags_Click(sender As Object, e As EventArgs) Handles Menu_Flags.Click
        Call NatFlag_OnOrOff()              ' put on/off text in UtilitiesMenu
        Call DoFlagSettings()
    End Sub

    Private Sub HelpSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStrip_Help.Click, Menu_Info.Click
        Call ShowHelpPage(Me.Name.ToString)
    End Sub

    ''' <summary>
    ''' The click's event arguments are passed as the sender argument of PageSetUpForPrinting.
    ''' </summary>
    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStrip_Margins.Click, Menu_Margins.Click

        Call Frm_MainForm.PageSetUpForPrinting(e, New EventArgs)

    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Clears the analysis mode flag, restores the main form's menus and saves the context file
    ''' before the form disposes itself.
    ''' </summary>
    Private Sub Frm_JudgeOverallAnalysis_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        JdgAnalysis = False
        Call Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        Call SaveCtxFile()
        MyBase.Dispose()

    End Sub

    ''' <summary>
    ''' Draws one page each time it is called. A fresh report (RestartHere 0) draws the header, the
    ''' marks table, the style bar chart and the card section, and then always ends the page. Later
    ''' calls jump to Restart1 (team rows), Restart2 (PZ review) or Restart3 (RI charts) using the
    ''' field state saved by the previous page.
    ''' </summary>
    Private Sub PrintDocument1_Print(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim ShtsWritten, P2, k, Length As Integer
        Dim RawTopRange As Double
        Dim A_Break As Boolean = True
        Dim OldRsltSht(99) As String
        Dim T, Txt, S, A, B, C, AvRI As String
        Dim ThisVal, AllVal As Double
        Dim HdngMargin, HdngWidth, MarginGap, JdgColWidth, x, i, j, BarLeft, Jx As Integer
        Dim RowHeight, Row1Height, Row2Height, Row3Height, Marks, LeftMargin, JdgSection As Integer
        Dim LsAllOK As Boolean
        Dim LockSymbol As System.Drawing.Color = Color.FromArgb(&HFFE1E1E1)

        Call Page_Logo(sender, e)

        ' Layout in print units. Judge columns start 240 from the left margin (145 + 40 + 55) and
        ' are 70 wide, so the third visible judge column starts at 380.
        HdngMargin = 145
        HdngWidth = 40
        MarginGap = 55
        JdgColWidth = 70
        RowHeight = 5
        Row1Height = 16
        Row2Height = 19
        Row3Height = 22
        Yadd = 0
        T = ""
        Dim RawBotRange, Factor, BarZeroAt, RCalc As Double
        Dim Avstat, SDstat As String
        ' A continued page prints the continuation note, counts the page and jumps straight to its
        ' resume label, skipping all the first-page set-up.
        Select Case RestartHere
            Case 1 To 3
                e.Graphics.DrawString(T & "  . . . . continued from previous page", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
                PageCount += 1
                Yadd = Yadd + 25
                If RestartHere = 1 Then GoTo Restart1
                If RestartHere = 2 Then GoTo Restart2
                GoTo Restart3
        End Select

        ' fetch data from the marks data file, grabbing all full results in order to construct combined results
        Call GetHeldScoreSheetData(OldRsltSht, ShtsWritten)
        LsAllOK = False

        If ShtsWritten > 0 Then
            j = 0
            ' Characters 10 and 11 of each held entry are read as a sequence number. The scan
            ' stops at the first entry that matches a checked sequence, or at the first empty
            ' entry.
            Do While OldRsltSht(j) > ""         ' search live array for sequences where it is approved...
                For i = 0 To Lstv_Seq.Items.Count - 1                       ' which ones were passed on a previous occasion...
                    If Lstv_Seq.Items(i).Checked = True Then        ' and grab that Judge's data
                        If CInt(Mid(OldRsltSht(j), 10, 2)) = CInt(Mid(Lstv_Seq.Items(i).Text, 4, 2)) Then
                            LsAllOK = True
                            Exit Do
                        End If
                    End If
                Next
                j += 1
                If OldRsltSht(j) <= "" Then Exit Do
            Loop
        End If

        e.Graphics.DrawString("Analysis Of Judges Combined Anomalies", FntArial_10B, Brushes.Black, PmrgL, PmrgT)

        ' A_Break is True, so the red note is printed when a held entry matched one of the checked
        ' sequences.
        If LsAllOK = A_Break Then
            e.Graphics.DrawString("(One or more Judging Sheets NOT Approved)", FntArial_08I, Brushes.Red, PmrgL + 300, PmrgT)
        End If
        Yadd = Yadd + Row2Height

        Sq = ""
        A = ""
        B = ""
        j = 0
        ReDim JdgAvRI(48)

        ' single or multiple sequence selection
        k = Lstv_Seq.CheckedItems.Count
        ' With one sequence the shared prefix PrefixSeqRepts is used; with several, a plural label
        ' is used instead.
        If k = 1 Then
            Sq = PrefixSeqRepts
        Else
            Sq = "Sequences:    "
        End If
        Call PrintSeqHeader(Sq, Row1Height, e)            ' list the selected sequences
        Yadd = Yadd + (RowHeight + 5)

        e.Graphics.DrawString(NameEvent, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + Row1Height
        e.Graphics.DrawString(NameAirfield, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + Row1Height
        e.Graphics.DrawString(NameDateRange, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        ' Moves back up by one tall row so the judge headers line up beside the event lines just
        ' drawn.
        Yadd = Yadd - Row3Height
        ' k is passed by reference as p, so after this call it no longer holds the checked count:
        ' it is Row2Height (19) if any judge name was wrapped onto two lines, otherwise 0.
        Call PrintJudgeHeaders(HdngMargin, HdngWidth, MarginGap, JdgColWidth, P2, k, Row1Height, Row2Height, Row3Height, Yadd, sender, e)
        P2 = 0
        C = ""
        ' Visible columns are packed left: P2 counts only the columns not marked "###", so a gap
        ' in JdgDat2 leaves no gap on the page.
        j = 3                         ' look for the first table entry and process until the last
        Do
            If JdgDat2(0, j) = "###" Then         ' is the information useable?
            Else
                Length = HdngMargin + HdngWidth + MarginGap + (P2 * JdgColWidth)        ' centre above the column(s)
                P2 += 1
                ' Row 61 holds text of the form "total_count". The part before the underscore is
                ' divided by the number in the last two characters; for example "7.5_03" gives
                ' RiCnt 3 and an RI of 2.5.
                i = InStr(JdgDat2(61, j), "_", CompareMethod.Binary)
                B = JdgDat2(61, j)
                RiCnt = CInt(Strings.Right(B, 2))
                B = CStr(CDbl(Strings.Left(JdgDat2(61, j), i - 1)) / RiCnt)
                B = RoundNmbr(B, 2)
                ' Stored by column minus 2, so column 3 lands in JdgAvRI(1); the RI charts read it
                ' back the same way.
                JdgAvRI(j - 2) = B
                ' The count is shown in brackets only when more than one sequence contributed, for
                ' example "RI 2.5 [3]".
                If RiCnt = 1 Then
                    C = "RI " & B
                Else
                    C = "RI " & B & " [" & CStr(RiCnt) & "]"
                End If
                Txt = C
                StLen = GetStringWide(FntArial_07R, Txt)
                ' Centres the text on a point 22 units into the column.
                x = CInt(22 - StLen / 2)
                e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + Length + x, PmrgT + Yadd - 8)
            End If
            j += 1
        Loop Until j > 50
        ' k here is PrintJudgeHeaders' result: when a name wrapped, the label block is drawn with
        ' the extra line height, otherwise the labels stay on the header row.
        If k > 0 Then
            e.Graphics.DrawString(JdgDat2(0, 1), FntArial_07R, Brushes.Black, PmrgL + HdngMargin, PmrgT + Yadd)
            e.Graphics.DrawString(JdgDat2(1, 1), FntArial_07R, Brushes.Black, PmrgL + HdngMargin, PmrgT + Yadd + k - 6)
            e.Graphics.DrawString(JdgDat2(1, 2), FntArial_07I, Brushes.Black, PmrgL + HdngMargin + HdngWidth, PmrgT + Yadd + k - 6)
            e.Graphics.DrawString(JdgDat2(1, 0), FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd + Row2Height)
        Else
            e.Graphics.DrawString(JdgDat2(0, 1), FntArial_07R, Brushes.Black, PmrgL + HdngMargin, PmrgT + Yadd - k)
            e.Graphics.DrawString(JdgDat2(1, 1), FntArial_07R, Brushes.Black, PmrgL + HdngMargin, PmrgT + Yadd)
            e.Graphics.DrawString(JdgDat2(1, 2), FntArial_07I, Brushes.Black, PmrgL + HdngMargin + HdngWidth, PmrgT + Yadd)
            e.Graphics.DrawString(JdgDat2(1, 0), FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
        End If
        Yadd = Yadd + (Row2Height + k)
        PrintBGthisline = False
        i = 2                         ' top-left corner
        Do
            ' From context-file year 23 on, row 3 is skipped completely and the next row takes its
            ' place on the page.
            If ContFileYear >= 23 And i = 3 Then
                ' don't print the TRN column!
            Else
                ' Length still holds the offset of the last visible column from the RI loop above,
                ' so each strip spans the whole table width.
                BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, Length + 45, 13)
                e.Graphics.DrawString(JdgDat2(i, 0), FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
                Txt = JdgDat2(i, 1)
                StLen = GetStringWide(FntArial_07R, Txt)
                ' Right-aligns the total in a 23-unit field; the next two values use 22- and
                ' 18-unit fields in the same way.
                x = 23 - StLen
                e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + HdngMargin + x, PmrgT + Yadd)
                Txt = JdgDat2(i, 2)
                StLen = GetStringWide(FntArial_07R, Txt)
                x = 22 - StLen
                e.Graphics.DrawString(JdgDat2(i, 2), FntArial_07I, Brushes.Black, PmrgL + HdngMargin + HdngWidth + x, PmrgT + Yadd)
                P2 = 0
                j = 3
                Do                                          ' all judges columns for this row
                    If JdgDat2(0, j) = "###" Then
                    Else
                        Length = HdngMargin + HdngWidth + MarginGap + (P2 * JdgColWidth)        ' centre above the column(s)
                        P2 += 1
                        Txt = JdgDat2(i, j)
                        StLen = GetStringWide(FntArial_07R, Txt)
                        x = 18 - StLen
                        e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + Length + x, PmrgT + Yadd)
                    End If
                    j += 1
                Loop Until j > 50
                Yadd = Yadd + Row1Height
            End If
            i += 1
        Loop Until i > 6
        ' A 3-unit gap separates the totals row from the rows above it.
        Yadd = Yadd + 3
        BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, Length + 45, 13)
        e.Graphics.DrawString("Total marks", FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString("Pilots/Judge", FntArial_07I, Brushes.Black, PmrgL + 60, PmrgT + Yadd)
        Txt = CStr(TotalMarks)
        StLen = GetStringWide(FntArial_07R, Txt)
        x = 22 - StLen
        e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + HdngMargin + x, PmrgT + Yadd)
        P2 = 0
        i = 3
        Do
            If JdgDat2(0, i) <> "###" Then
                Marks = 0
                j = 2
                Do      ' extract the first line of marks counts
                    ' A judge's mark total is the sum of rows 2 to 6, row 3 included, even when
                    ' row 3 is not printed.
                    Marks += CInt(JdgDat2(j, i))
                    j += 1
                Loop Until j > 6
                Length = HdngMargin + HdngWidth + MarginGap + (P2 * JdgColWidth)        ' centre above the column(s)
                Txt = CStr(Marks)
                StLen = GetStringWide(FntArial_07R, Txt)
                x = 18 - StLen
                e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + Length + x, PmrgT + Yadd)
                ' PilotsPerJudge1 uses the same column-minus-2 index as JdgAvRI.
                Txt = CStr(PilotsPerJudge1(i - 2))
                StLen = GetStringWide(FntArial_07R, Txt)
                x = 47 - StLen
                e.Graphics.DrawString(Txt, FntArial_07I, Brushes.Black, PmrgL + Length + x, PmrgT + Yadd)
                j = 2
                Do
                    A = JdgDat2(j, i)
                    ' Each count is turned into a percentage of that judge's total and drawn back
                    ' up beside its own row: (7 - j) rows above the totals line, with 3 more units
                    ' to undo the gap. Row 2 is drawn five rows up and row 6 one row up.
                    B = Format(100 * Val(JdgDat2(j, i)) / Marks, Df1)
                    Txt = B
                    StLen = GetStringWide(FntArial_07R, Txt)
                    x = 32 - StLen
                    e.Graphics.DrawString(Txt, FntArial_07I, Brushes.Black, PmrgL + Length + 15 + x, PmrgT + Yadd - (7 - j) * Row1Height - 3)
                    j += 1
                Loop Until j > 6
                P2 += 1
            End If
            i += 1
        Loop Until i > 50

        Yadd = Yadd + (Row3Height + 22)     ' extra 22 so that the RI graph isn't clashing with the RI averages in table
        ' The average/SD pairs read below come from AVsAndSDs: odd rows hold averages, the even
        ' row after each holds its SD, and rows 97 and 98 hold the all-judges pair. The last
        ' column is used.
        CumulateAVsAndSDs()                 ' get the average ADs and their SDs in position 97,98 of AVsAndSDs
        k = UBound(AVsAndSDs, 2)
        ' The chart range is the highest average plus half its SD and the lowest average minus
        ' half its SD, over every pair with a positive average, the overall pair included. The top
        ' starts at 0 and the bottom at 10. For pairs 7.0/1.0 and 8.0/0.6 the range is 6.5 to 8.3,
        ' so Factor = 100 / 1.8, about 55.6 units per mark.
        RawBotRange = 10
        j = 1
        Do
            If AVsAndSDs(j, k) > 0 Then
                RCalc = AVsAndSDs(j, k) + AVsAndSDs(j + 1, k) / 2
                If RCalc > RawTopRange Then RawTopRange = RCalc
                RCalc = AVsAndSDs(j, k) - AVsAndSDs(j + 1, k) / 2
                If RCalc < RawBotRange Then RawBotRange = RCalc
            End If
            j += 2              ' avoid the SDs
        Loop Until j > 97
        Factor = 100 / (RawTopRange - RawBotRange)
        ' All bar heights below are measured from this lowest value, so the lowest bar end sits on
        ' the chart baseline.
        BarZeroAt = RawBotRange
        e.Graphics.DrawString("Style Comparison:", FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 18
        e.Graphics.DrawString("Average and Style", FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 14
        e.Graphics.DrawString("of Judges Raw Marks", FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 14
        e.Graphics.DrawString("compared to normalised", FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 14
        e.Graphics.DrawString("all-Judges average", FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 14
        e.Graphics.DrawString("Style ♡ 2 x Raw SD", FntArial_07I, Brushes.Black, PmrgL + 6, PmrgT + Yadd)
        Yadd = Yadd + 27
        e.Graphics.DrawString("Vertical axis scale:", FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 13
        ' Prints Factor divided by 2.54, rounded to a whole number; for a Factor of 55.6 that is
        ' "22".
        e.Graphics.DrawString("1 mark = " & Format((Factor / 2.54), "0") & "mm", FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
        ' LeftMargin holds a vertical position here: the line where the average and style
        ' percentages are printed.
        LeftMargin = Yadd + 78
        Yadd = Yadd - 95
        e.Graphics.DrawString("Raw Marks Factors:", FntArial_07R, Brushes.Black, PmrgL, LeftMargin)
        e.Graphics.DrawString("Average:", FntArial_06I, Brushes.Black, 190, Yadd + 41)
        e.Graphics.DrawString("Style:", FntArial_06I, Brushes.Black, 190 + 13, Yadd + 41 + 12)
        e.Graphics.DrawString("Average %:", FntArial_06I, Brushes.Black, 190 - 10, LeftMargin + 1)
        e.Graphics.DrawString("Style %:", FntArial_06I, Brushes.Black, 190 + 3, LeftMargin + 12 + 1)
        Yadd = Yadd - 8
        ' The overall bar runs from its average minus half its SD to its average plus half its SD,
        ' both measured from BarZeroAt.
        RawTopRange = AVsAndSDs(97, k) + AVsAndSDs(98, k) / 2 - BarZeroAt
        RawBotRange = AVsAndSDs(97, k) - AVsAndSDs(98, k) / 2 - BarZeroAt          ' really a scaled addition factor for the bars 
        Avstat = Format(AVsAndSDs(97, k), Df2)
        ' The style figure printed is twice the SD, as the chart legend states.
        SDstat = Format(AVsAndSDs(98, k) * 2, Df2)
        ' draw the first (ie combined average) bar
        BarLeft = HdngMargin + HdngWidth + MarginGap + 10
        e.Graphics.DrawString(Avstat, FntArial_07R, Brushes.Black, BarLeft - 8, Yadd + 48)
        e.Graphics.DrawString(SDstat, FntArial_07R, Brushes.Black, BarLeft - 8, Yadd + 60)

        ' draw a line across the bars to check that the bar standings will be comparable                
        j = HdngMargin + HdngWidth + MarginGap
        ' The grey reference line is drawn at the overall average. The baseline is 175 below Yadd;
        ' for an average of 7.6 over a floor of 6.5 with Factor 55.6, the line is 61 units up, at
        ' Yadd + 114.
        i = CInt(Yadd + 175 - Int((RawTopRange - (RawTopRange - RawBotRange) / 2) * Factor))
        e.Graphics.DrawLine(System.Drawing.Pens.Gray, j, i, j + NumJdgs * JdgColWidth + 25, i)

        ' draw 100% limit lines for the average (the very first display!)
        Jx = CInt(Yadd + 174 - Int(RawTopRange * Factor))
        e.Graphics.DrawLine(System.Drawing.Pens.LightGreen, j + 12, Jx, j + NumJdgs * JdgColWidth + 12, Jx)
        ' draw 100% limit lines for the RI value
        Jx = CInt(Yadd + 174 - Int(RawBotRange * Factor))
        e.Graphics.DrawLine(System.Drawing.Pens.LightGreen, j + 12, Jx, j + NumJdgs * JdgColWidth + 12, Jx)

        ' draw the average bar last which will overwrite the initial baseline
        DrawBar(e, BarLeft, Yadd + 175 - RawTopRange * Factor, 5, (RawTopRange - RawBotRange) * Factor, 4, True, i, True, True, False)

        ' these are all judges' average and style here which overwrite the initial baseline
        Jx = 0
        For j = 1 To NumJdgs
            ' Maps the judge's JdgDat2 column to its AVsAndSDs row: column 3 gives row 1, column 5
            ' gives row 5, and the SD is in the row after.
            JdgSection = 1 + (CInt(SortList(0, j + Jx)) - 3) * 2
            RawTopRange = AVsAndSDs(JdgSection, k) + AVsAndSDs(JdgSection + 1, k) / 2 - BarZeroAt
            RawBotRange = AVsAndSDs(JdgSection, k) - AVsAndSDs(JdgSection + 1, k) / 2 - BarZeroAt
            Avstat = Format(AVsAndSDs(JdgSection, k), Df2)
            SDstat = Format(AVsAndSDs(JdgSection + 1, k) * 2, Df2)
            BarLeft = HdngMargin + HdngWidth + MarginGap + (j * JdgColWidth) + 10
            DrawBar(e, BarLeft, Yadd + 175 - RawTopRange * Factor, 5, (RawTopRange - RawBotRange) * Factor, 1, True, 0, True, True, False)
            e.Graphics.DrawString(Avstat, FntArial_07R, Brushes.Black, BarLeft - 8, Yadd + 48)
            e.Graphics.DrawString(SDstat, FntArial_07R, Brushes.Black, BarLeft - 8, Yadd + 60)

            ThisVal = AVsAndSDs(JdgSection, k)
            AllVal = AVsAndSDs(97, k)
            ' The sign is removed from the formatted difference and written back as a symbol. A
            ' judge averaging 7.2 against an overall 8.0 gives -10, shown as "− 10"; a result
            ' formatted as exactly "0" gets no sign.
            Txt = Format((ThisVal - AllVal) * 100 / AllVal, Df2)
            Txt = Txt.Replace("-", "")
            If Txt = "0" Then
                A = ""
            ElseIf ThisVal < AllVal Then
                A = "− "
            Else
                A = "+ "
            End If
            Txt = A & Txt
            StLen = GetStringWide(FntArial_07R, Txt)
            e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, BarLeft + 19 - StLen, LeftMargin)
            ThisVal = AVsAndSDs(JdgSection + 1, k)
            AllVal = AVsAndSDs(98, k)
            Txt = Format((ThisVal - AllVal) * 100 / AllVal, Df2)
            Txt = Txt.Replace("-", "")
            If Txt = "0" Then
                A = ""
            ElseIf ThisVal < AllVal Then
                A = "− "
            Else
                A = "+ "
            End If
            Txt = A & Txt
            StLen = GetStringWide(FntArial_07R, Txt)
            e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, BarLeft + 19 - StLen, LeftMargin + 12)
        Next
        ' The overall column always shows 100 as the reference for the judges' percentages.
        e.Graphics.DrawString("100", FntArial_07R, Brushes.Black, HdngMargin + HdngWidth + MarginGap + 1, LeftMargin)
        e.Graphics.DrawString("100", FntArial_07R, Brushes.Black, HdngMargin + HdngWidth + MarginGap + 1, LeftMargin + 12)

        Yadd = Yadd + 175
        e.Graphics.DrawString(JdgDat2(7, 0), FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + Row2Height
        PrintBGthisline = False
        i = 8
        Do
            ' Rows whose label contains "PZ_disused" are left out and take no vertical space.
            If JdgDat2(i, 0).Contains("PZ_disused") Then
            Else
                BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, Length + 45, 13)
                e.Graphics.DrawString(JdgDat2(i, 0), FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
                Txt = JdgDat2(i, 1)
                StLen = GetStringWide(FntArial_07R, Txt)
                x = 22 - StLen
                e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + HdngMargin + x, PmrgT + Yadd)
                Txt = JdgDat2(i, 2)
                StLen = GetStringWide(FntArial_07R, Txt)
                x = 23 - StLen
                e.Graphics.DrawString(Txt, FntArial_07I, Brushes.Black, PmrgL + HdngMargin + HdngWidth + x, PmrgT + Yadd)
                P2 = 0
                j = 3
                Do                                          ' all judges names
                    If JdgDat2(0, j) = "###" Then
                    Else
                        Length = HdngMargin + HdngWidth + MarginGap + (P2 * JdgColWidth)
                        P2 += 1
                        Txt = JdgDat2(i, j)
                        StLen = GetStringWide(FntArial_07R, Txt)
                        x = 18 - StLen
                        e.Graphics.DrawString(JdgDat2(i, j), FntArial_07R, Brushes.Black, PmrgL + Length + x, PmrgT + Yadd)
                    End If
                    j += 1
                Loop Until j > 50
                ' A taller gap follows rows 9, 11, 13, 15 and 16.
                If i = 9 Or i = 11 Or i = 13 Or i = 15 Or i = 16 Then
                    Yadd = Yadd + Row2Height
                Else
                    Yadd = Yadd + Row1Height
                End If
            End If
            i += 1
        Loop Until i > 17
        ' The loop exits with i = 18, so NextM is 19, the first team row printed by Restart1.
        NextM = i + 1
        ' The first page always ends here. Yadd is moved to the page bottom for the continuation
        ' marker, and the next call resumes at Restart1.
        RestartHere = 1
        Yadd = CInt((Pheight - PmrgT - PmrgB) - 10)
        Call PageContinued_On(e)
        e.HasMorePages = True
        Exit Sub

' Each continuation page repeats the sequence list and judge headers before the team rows; k is
' again overwritten by PrintJudgeHeaders.
Restart1:
        Yadd = Yadd - 8
        Call PrintSeqHeader(Sq, Row1Height, e)
        Yadd = Yadd + 15
        Call PrintJudgeHeaders(HdngMargin, HdngWidth, MarginGap, JdgColWidth, P2, k, Row1Height, Row2Height, Row3Height, Yadd, sender, e)
        e.Graphics.DrawString(JdgDat2(18, 0), FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 18
        e.Graphics.DrawString("Team                    Pilots assessed", FntArial_07I, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 11
        e.Graphics.DrawString("in FPS pass-2", FntArial_07I, Brushes.Black, PmrgL + 88, PmrgT + Yadd)
        Yadd = Yadd + Row2Height
        PrintBGthisline = False
        ' Prints rows from NextM up to 60. Rows up to 58 are team rows, and the rows after them
        ' are printed as plain labels; row 60 gets an 8-unit gap above it.
        For i = NextM To 60
            If i = 60 Then
                Yadd = Yadd + 8
            End If
            A = Strings.Left(JdgDat2(i, 0), 3)
            ' Rows marked "###" are skipped without using any height.
            If A = "###" Then
            Else
                If i <= 58 Then
                    BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, Length + 45, 13)
                    If Trim(JdgDat2(i, 0)) > "" Then
                        S = JdgDat2(i, 0)
                        A = Strings.Left(S, 3)
                        ' A team row's label is split into three parts: the first three characters
                        ' as a code, the trimmed text from the fifth character to two before the
                        ' end as the name, and Val of the last three characters as a number
                        ' right-aligned at 155.
                        B = Trim(Mid(S, 5, Len(JdgDat2(i, 0)) - 6))
                        C = CStr(Val(Strings.Right(S, 3)))
                        StLen = 0
                        Txt = C
                        StLen = GetStringWide(FntArial_07R, Txt)
                        e.Graphics.DrawString(A, FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
                        e.Graphics.DrawString(B, FntArial_07R, Brushes.Black, PmrgL + 30, PmrgT + Yadd)
                        e.Graphics.DrawString(C, FntArial_07R, Brushes.Black, PmrgL + 155 - StLen, PmrgT + Yadd)
                    End If
                Else
                    BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, Length + 45, 13)
                    e.Graphics.DrawString(JdgDat2(i, 0), FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
                End If
                e.Graphics.DrawString(JdgDat2(i, 1), FntArial_07R, Brushes.Black, PmrgL + HdngMargin + 15, PmrgT + Yadd)
                P2 = 0
                j = 3
                Do                                          ' all judges names
                    If JdgDat2(0, j) = "###" Then
                    Else
                        StLen = 0
                        Length = HdngMargin + HdngWidth + MarginGap + (P2 * JdgColWidth)        ' centre above the column(s)
                        P2 += 1
                        A = JdgDat2(i, j)
                        B = ""
                        ' PnameSplit splits the cell into two parts. If only the second part is
                        ' filled and it ends in "Lo", it is moved to the first column, so that
                        ' values ending in Lo always show on the left.
                        Call PnameSplit(A, B)
                        If A = "" And B > "-" Then
                            If Strings.Right(B, 2) = "Lo" Then
                                A = B
                                B = "-"
                            End If
                        End If
                        ' A space is put before the last two characters, so "12Lo" prints as "12
                        ' Lo"; a missing part prints as "-  " so it lines up with the numbers.
                        If A > "" And A <> "-" Then A = Strings.Left(A, Len(A) - 2) & " " & Strings.Right(A, 2) Else A = "-"
                        If B > "" And B <> "-" Then B = Strings.Left(B, Len(B) - 2) & " " & Strings.Right(B, 2) Else B = "-"
                        If A = "-" Then A = "-  "
                        If B = "-" Then B = "-  "
                        Txt = A
                        StLen = GetStringWide(FntArial_07R, Txt)
                        x = 27 - StLen
                        e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + Length + x, PmrgT + Yadd)
                        Txt = B
                        StLen = GetStringWide(FntArial_07R, Txt)
                        x = 27 - StLen
                        e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + Length + 24 + x, PmrgT + Yadd)
                        ' Boxes the cell when the judge's team code equals the row's
                        ' three-character code and the cell holds a value, which marks a judge's
                        ' own team.
                        If JdgDat2(0, j) = Strings.Left(JdgDat2(i, 0), 3) And JdgDat2(i, j) > "-" Then
                            Call DrawRoundedRectangle(e, PmrgL + Length - 7, PmrgT + Yadd - 1, 54, 14, 3, 2)
                        End If
                    End If
                    j += 1
                Loop Until j > 50
                ' After row 58 the gap is taller when row 52 is unused; when row 52 is used, a
                ' 3-unit gap is added after row 59 instead.
                If i = 58 And JdgDat2(52, 0) = "###" Then
                    Yadd = Yadd + Row2Height
                Else
                    Yadd = Yadd + Row1Height
                End If
            End If
            If i = 59 And JdgDat2(52, 0) <> "###" Then
                Yadd = Yadd + 3
            End If
            ' When fewer than 25 units remain, the page ends and the next call goes back to
            ' Restart1 at the following row.
            If Yadd + 25 > PrintMaxHeight Then
                e.HasMorePages = True
                NextM = i + 1
                RestartHere = 1
                Yadd = CInt((Pheight - PmrgT - PmrgB) + 10)
                Call PageContinued_On(e)
                Exit Sub
            End If
        Next i
        ' The PZ block needs about 90 units; if they are not left, it moves to the next page
        ' through Restart2.
        If Yadd + 90 > PrintMaxHeight Then
            e.HasMorePages = True
            NextM = i + 1
            RestartHere = 2
            Yadd = CInt((Pheight - PmrgT - PmrgB) + 10)
            Call PageContinued_On(e)
            Exit Sub
        End If

' The PZ review is printed only for context-file years up to 22, and with that same year test the
' CSV export includes it.
Restart2:
        ' next we show the Totals for PZs; chairman then checks off which totals have been counted for the final results
        If ContFileYear <= 22 Then
            Yadd = Yadd + 25
            ' Length holds the last visible column's offset, so the strips span the table.
            i = Length + 45         ' end of first rectangle
            e.Graphics.DrawString("Review of Perception Zeros", FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd = Yadd + 18
            StLen = 0
            PrintBGthisline = True
            BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, i, 13)
            Txt = JdgPZ1(1, 0)
            StLen = GetStringWide(FntArial_07R, Txt)
            e.Graphics.DrawString("PZ's accepted = " & Txt, FntArial_07R, Brushes.Black, PmrgL + 10, PmrgT + Yadd)         ' do the whole row
            P2 = 0
            For j = 1 To NumJdgs            ' start under the appropriate column
                Length = HdngMargin + HdngWidth + MarginGap + (P2 * JdgColWidth) + 25
                P2 += 1
                Txt = JdgPZ1(1, j)           ' number of this judge's PZ actually scored
                StLen = GetStringWide(FntArial_07R, Txt)
                ' An empty count is printed as "-" and given a fixed width of 12 so it
                ' right-aligns like the numbers.
                If Txt = "" Then
                    Txt = "-"
                    StLen = 12
                End If
                e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + Length - StLen, PmrgT + Yadd)         ' print each column
            Next j
            Yadd = Yadd + 17
            Txt = JdgPZ1(2, 0)
            StLen = GetStringWide(FntArial_07R, Txt)
            e.Graphics.DrawString("PZ's rejected = " & Txt, FntArial_07R, Brushes.Black, PmrgL + 10, PmrgT + Yadd)         ' do the whole row
            P2 = 0
            For j = 1 To NumJdgs
                Length = HdngMargin + HdngWidth + MarginGap + (P2 * JdgColWidth) + 25
                P2 += 1
                StLen = 0
                Txt = JdgPZ1(2, j)           ' number of this judge's rejected PtA's
                StLen = GetStringWide(FntArial_07R, Txt)
                If Txt = "" Then
                    Txt = "-"
                    StLen = 12
                End If
                e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + Length - StLen, PmrgT + Yadd)         ' print each column
            Next j
            Yadd = Yadd + 17
            PrintBGthisline = True
            BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, i, 13)
            e.Graphics.DrawString("Totals per Judge", FntArial_07R, Brushes.Black, PmrgL + 10, PmrgT + Yadd)         ' do the whole row
            P2 = 0
            For j = 1 To NumJdgs
                Length = HdngMargin + HdngWidth + MarginGap + (P2 * JdgColWidth) + 25
                P2 += 1
                StLen = 0
                Txt = JdgPZ1(0, j)              ' perception count 
                StLen = GetStringWide(FntArial_07R, Txt)
                e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + Length - StLen, PmrgT + Yadd)         ' print each column
            Next j
        End If
        TLAs = 0
        ' Find out if there is some other information to be included for RI values by nationality
        Jnumber = 3
        j = 1
        Do
            ' Counts the filled entries in row 49 of RI_Compare, columns 1 to 41.
            If RI_Compare(49, j) > "" Then TLAs += 1
            j += 1
        Loop Until j > 41
        ' The team RI charts are drawn only when at least two entries exist, and always start on a
        ' new page; Jcnt is reset only here, so it keeps counting across chart pages.
        If TLAs >= 2 Then                     ' if user is interested enough to comp. this
            RestartHere = 3
            Jcnt = 0
            Yadd = CInt((Pheight - PmrgT - PmrgB) + 10)
            Call PageContinued_On(e)
            e.HasMorePages = True
            Exit Sub
        End If

Restart3:
        If TLAs >= 2 Then                     ' if user is interested enough to comp. this
            Yadd = Yadd - 10
            Call PrintSeqHeader(Sq, Row1Height, e)
            LftSide = 0
            NextM = 0
            e.Graphics.DrawString("Cumulative RI contributions per Team", FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
            ' Starts 150 above the title, because each chart first adds 170 to Yadd.
            Yadd = Yadd - 150
            Do
                If JdgDat2(0, Jnumber) <> "###" Then
                    Jcnt += 1
                    Jteam = JdgDat2(0, Jnumber)
                    Jtitle = JdgDat2(1, Jnumber)
                    If Trim(Jteam) > "" Then
                        Jtitle &= " (" & Jteam & ")"
                    Else
                        Jtitle &= Space(6)
                    End If
                    AvRI = RoundNmbr(JdgAvRI(Jnumber - 2), 2)
                    Yadd = Yadd + 170
                    Ycopy = Yadd
                    ' Yadd is passed in and may change, so it is restored from Ycopy. Tnum, read
                    ' after the call, gives the width used to place the next chart.
                    Call RiJudgeNationChart("C", Jtitle, Jteam, TLAs, LftSide, AvRI, RiCnt, e, Yadd)
                    NextM = Tnum
                    Yadd = Ycopy
                    LftSide += (NextM + 75)        ' add a space
                    ' A chart that would pass PrintMaxWidth starts a new row 210 units lower.
                    If LftSide + NextM > PrintMaxWidth Then
                        LftSide = 0
                        NextM = 0
                        Yadd = Yadd + 210
                        ' If the new row would pass the page bottom, the page ends when judges
                        ' remain, and the next call continues at the following column. With none
                        ' left, Yadd is moved back 375 and the loop ends.
                        If PmrgT + Yadd + 50 > PrintMaxHeight Then
                            If Jcnt < NumJdgs Then
                                Yadd = Yadd + 10
                                Call PageContinued_On(e)
                                e.HasMorePages = True
                                Jnumber += 1
                                Exit Sub
                            End If
                            Yadd = Yadd - 375
                            Exit Do
                        End If
                    End If
                    ' Undoes the 170 step, so the next chart in the same row starts at the same
                    ' height.
                    Yadd = Yadd - 170
                End If
                Jnumber += 1
                ' start the next nationality judge's analysis on a whole new page if there isn't room for more than the title
            Loop Until Jnumber > 50
            Yadd = Yadd + 375
        End If

        Yadd = Yadd + 15
        ' list any cumulative sequences passed by the Chief Judge for this report
        FooterType = 2
        FooterOfst = 0
        CalcType = ""
        B = ""
        ' B collects the two-digit numbers of the checked sequences, so Seq01 and Seq03 give
        ' "0103". CalcType collects each sequence's type from "seqNN_fps", with type "3" replaced
        ' by the RawShtInf(0, 19) value.
        For j = 0 To Lstv_Seq.Items.Count - 1
            If Lstv_Seq.Items(j).Checked = True Then
                S = Mid(Lstv_Seq.Items(j).Text, 4, 2)
                B &= S
                A = GetX("seq" & S & "_fps")         ' grab the fps sequence type (3 = calculated)
                If A = "3" Then
                    A = RawShtInf(0, 19)             ' ie Raw
                End If
                CalcType &= A                        ' to fetch the concatenated title from the appropr. entries and P or S prefix
            End If
        Next
        Call FooterBuild("S" & B)
        Call FooterPrint(sender, e)
        ' Resetting RestartHere means the next print job starts on the first page again.
        RestartHere = 0
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Draws the judge headers in two passes over columns 3 to 50, skipping "###" columns: team
    ''' codes first, then names, one row below. c5 is taken by value and used only as a column
    ''' counter. p is returned as r2 when any name needs a second line, otherwise 0. Yadd ends r3 +
    ''' 15 below the name row.
    ''' </summary>
    Private Sub PrintJudgeHeaders(c1 As Integer, c2 As Integer, c3 As Integer, c4 As Integer, c5 As Integer,
                            ByRef p As Integer, r1 As Integer, r2 As Integer, r3 As Integer, ByRef Yadd As Integer, sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

        Dim h1 As Integer, h2 As Integer, h3 As Integer, h4 As Integer, i As Integer
        Dim A As String, B As String, I1 As String, Txt As String

        c5 = 0
        h4 = 0
        i = 3
        Do
            If JdgDat2(0, i) = "###" Then
            Else
                h2 = c1 + c2 + c3 + (c5 * c4)        ' centre symbol/flag column only
                c5 += 1
                Txt = JdgDat2(0, i)
                h4 = GetStringWide(FntArial_07R, Txt)
                ' Both passes centre on a point 22 units into the column.
                h3 = CInt(22 - h4 / 2)
                e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + h2 + h3, PmrgT + Yadd)
            End If
            i += 1
        Loop Until i > 50
        Yadd = Yadd + r1
        p = 0
        c5 = 0
        i = 3               ' column counter
        Do
            If JdgDat2(0, i) = "###" Then
            Else
                h2 = c1 + c2 + c3 + (c5 * c4)        ' centre above the column only
                c5 += 1
                ' The name is padded before it goes to SplitJname. Its result may contain a line
                ' break: the text before the break is line one and the text after it is line two.
                I1 = "xxx" & JdgDat2(1, i) & "xxxxxx" ' A title> 8 characters long will go on 2 lines
                A = SplitJname(I1)          ' breaks the long title onto 2 lines, returning 2nd line
                h1 = InStr(A, vbCrLf, CompareMethod.Binary)
                If h1 = 0 Then
                    B = ""
                Else
                    ' Skips both characters of the CR/LF pair when taking the second line.
                    B = Strings.Right(A, Len(A) - h1 - 1)           ' grab the second line
                    A = Strings.Left(A, h1 - 1)                     ' keep the first line as work data for the moment
                End If
                Txt = A                             ' format back on line one
                h4 = GetStringWide(FntArial_07R, Txt)
                h3 = CInt(22 - h4 / 2)      ' centre single line 
                e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + h2 + h3, PmrgT + Yadd)
                If Trim(B) > "" Then
                    Txt = B
                    h4 = GetStringWide(FntArial_07R, Txt)
                    h3 = CInt(22 - h4 / 2)      ' centre second line              
                    e.Graphics.DrawString(Txt, FntArial_07R, Brushes.Black, PmrgL + h2 + h3, PmrgT + Yadd + 13)
                    ' Reports the extra height, so the caller can lower the labels drawn beside
                    ' the headers.
                    p = r2
                End If
            End If
            i += 1
        Loop Until i > 50
        Yadd = Yadd + (r3 + 15)        ' to the start of the background award scores area

    End Sub

    ''' <summary>
    ''' Writes the prefix, then lists the checked sequences at an indent of 75, starting a new line
    ''' when adding the next item would reach PrintMaxWidth minus 75. The first item on each printed
    ''' line is written without its level in brackets, and later items on the line carry it. Yadd is
    ''' moved down one r1 for each line written.
    ''' </summary>
    Private Sub PrintSeqHeader(ByRef Sq As String, r1 As Integer, e As System.Drawing.Printing.PrintPageEventArgs)

        ' assumes a font and background has been set before the call

        Dim n, Wide As Integer, A As String, B As String, Txt As String
        Dim LineFull As Boolean

        n = 0
        e.Graphics.DrawString(Sq, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        B = ""
        Do
            If Lstv_Seq.Items(n).Checked = True Then
                If B = "" And LineFull Then
                    B &= Trim(Lstv_Seq.Items(n).Text) & " (" & Lstv_Seq.Items(n).SubItems(1).Text & ")"
                    LineFull = False
                    n += 1
                ElseIf B = "" And Not LineFull Then
                    B = Trim(Lstv_Seq.Items(n).Text)
                    LineFull = False
                    n += 1
                Else
                    A = Trim(Lstv_Seq.Items(n).Text) & " (" & Lstv_Seq.Items(n).SubItems(1).Text & ")"
                    Txt = B & ",  " & A
                    Wide = GetStringWide(FntArial_09R, Txt)
                    ' When the next item does not fit, it is not consumed: n stays put, the
                    ' current line is printed, and the item opens the next line.
                    If Wide < PrintMaxWidth - 75 Then
                        B &= ",  " & A
                        LineFull = False
                        n += 1
                    Else
                        LineFull = True
                    End If
                End If
                If LineFull Then
                    ' A trailing comma is added whenever items remain in the list, whether or not
                    ' they are checked.
                    If n < Lstv_Seq.Items.Count Then B &= ","
                    e.Graphics.DrawString(B, FntArial_08R, Brushes.Black, PmrgL + 75, PmrgT + Yadd)
                    B = ""
                    LineFull = False
                    Yadd = Yadd + r1
                End If
            Else
                n += 1
            End If
        Loop Until n >= Lstv_Seq.Items.Count
        If B > "" Then
            e.Graphics.DrawString(B, FntArial_08R, Brushes.Black, PmrgL + 75, PmrgT + Yadd)
            Yadd = Yadd + r1
        End If

    End Sub

    ''' <summary>
    ''' For each checked sequence, builds the judge reference table, runs BuildReportData and adds
    ''' that sequence's data into JdgDat1. It then averages the per-judge figures and calls
    ''' Cumulations to produce the JdgDat2 and related tables used by every output. It stops at once
    ''' if the calculation aborts or has a problem, and sets SomeData only when at least one
    ''' sequence had marks.
    ''' </summary>
    Private Sub GetPrintReady()

        ' This builds up the complete array to be presented on the one page to show the Judges' Analysis report

        Dim JudgeCounts(48) As Integer
        Dim dum1 As Double, dum2 As Double, AvCount As Integer, SeqNo As Integer

        SomeData = False
        ReportNmbr = 999
        Call SeqData()

        ' Xcalc and Ycalc place any calculation window relative to this form.
        Xcalc = Me.Left + 160
        Ycalc = Me.Top + 467
        ' following call sets rows 0,1,2 and 7 values and removes entries in Pz1 data arrays
        Call JdgDat1PreSet(JdgDat1, TotalMarks, PilotsPerJudge0)

        Dim j As Integer, jx As Integer, Juds As String, Jnme As String
        For j = 0 To Lstv_Seq.Items.Count - 1
            ' extract the sequence number of the next checked item in that listbox
            If Lstv_Seq.Items(j).Checked = True Then
                ' The two digits after "Seq" in the item text are the sequence number.
                SeqNo = CInt(Mid(Lstv_Seq.Items(j).Text, 4, 2))
                ' create a reference table to translate compu judges to actual judge numbers in the sequence for this day
                Call MakeJudgeRefTable(SeqNo, JudgeNoSwap)
                ' Repaints the form before the calculation runs.
                Me.Refresh()
                Call BuildReportData(SeqNo, True)
                If Calc_Abort Or Calc_Prblm Then Exit Sub
                ' build up the data in JdgDat1 with any variation necessary; a sequence with no
                ' marks yet leaves the tables of the last calculation, so it is unchecked below
                If OK = True And InStr(DraratiaCtx, "<marks_" & CStr(SeqNo).PadLeft(2, "0") & "p") > 0 Then
                    ' The judges string is read as twenty 4-character slots. A slot counts when
                    ' its third character is "A". The chief is left out when he does not score
                    ' (RawShtInf(0, 21) = "N" or RawShtInf(0, 8) = "4"), and judge "50" is always
                    ' left out. A counted slot such as "07AP" adds 1 to JudgeCounts(7).
                    Juds = GetX("seq" & CStr(SeqNo).PadLeft(2, "0") & "_judges")
                    jx = 0
                    Do
                        Jnme = Mid(Juds, 1 + jx * 4, 4)
                        If Mid(Jnme, 3, 1) = "A" And Not (Mid(Jnme, 4, 1) = "C" And (RawShtInf(0, 21) = "N" Or RawShtInf(0, 8) = "4")) Then       ' nor the chief judge when he does not score
                            If Not Jnme.StartsWith("50") Then       ' skip the Zero judge who does no marking
                                JudgeCounts(CInt(Val(Mid(Jnme, 1, 2)))) += 1
                            End If
                        End If
                        jx += 1
                    Loop Until jx > 19
                    ReDim AVsAndSDsCum(UBound(AVsAndSDs, 1), UBound(AVsAndSDs, 2))
                    ' The clone is taken after each sequence, so the copy left at the end reflects
                    ' the last sequence that had marks.
                    AVsAndSDsCum = CType(AVsAndSDs.Clone, Double(,))        ' build the average and sd values
                    Call MakeJdgDat1Table(SeqNo, FP, JudgeNoSwap, JdgDat1, PilotsPerJudge0, TotalMarks, JdgPZ0)
                    SomeData = True
                Else
                    ' This uncheck happens while FormReady is True.
                    Lstv_Seq.Items(j).Checked = False    ' because data has application changes which are currently incompatible with this report
                End If
            End If
        Next j
        If SomeData = True Then
            ' first do any data needed for a combined sequence study
            dum1 = 0.0    ' average adds 
            dum2 = 0.0    ' average sds
            AvCount = 0
            ' Each judge's summed average and SD are divided by the number of sequences that judge
            ' scored in; for example, 15.0 over 2 sequences gives 7.5. The all-judges pair in rows
            ' 97 and 98 is the plain mean over judges with a non-zero count.
            For j = 1 To 48
                If JudgeCounts(j) > 0 Then
                    AVsAndSDsCum(1 + (j - 1) * 2, 1) = AVsAndSDsCum(1 + (j - 1) * 2, 1) / JudgeCounts(j)   ' all judges average add
                    dum1 += AVsAndSDsCum(1 + (j - 1) * 2, 1)
                    AVsAndSDsCum(2 + (j - 1) * 2, 1) = AVsAndSDsCum(2 + (j - 1) * 2, 1) / JudgeCounts(j)  ' all judges average sd
                    dum2 += AVsAndSDsCum(2 + (j - 1) * 2, 1)
                    AvCount += 1
                End If
            Next
            AVsAndSDsCum(97, 1) = dum1 / AvCount
            AVsAndSDsCum(98, 1) = dum2 / AvCount
            ' Copies the averaged table back so CumulateAVsAndSDs and the bar chart read the
            ' combined figures.
            AVsAndSDs = CType(AVsAndSDsCum.Clone, Double(,))
            ' sequence specifics all entered first in the array
            Call Cumulations(JdgDat1, JdgDat2, SortList, JdgPZ0, JdgPZ1, PilotsPerJudge0, PilotsPerJudge1, TotalMarks, FP, NumJdgs)
        Else
            Msg_Text = "Nope!¦There are no Results to analyse ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
        End If

    End Sub

    ''' <summary>
    ''' Reads SeqDesc field 9 of the sequence as up to 15 four-character panel slots. Each slot
    ''' ending in "C", or with "A" as its third character, gets the next index k: row 0 holds the
    ''' slot position and row 1 the judge number from the first two characters. If slots 1 and 2
    ''' both qualify, index 2 holds position 2. Later unused indexes stay 0 after the ReDim.
    ''' </summary>
    Private Sub MakeJudgeRefTable(ByRef SeqNo As Integer, ByRef JudgeNoSwap(,) As Integer)

        ' pass in a sequence number and array with the computerised judge names in # 1; then following cols: entered jnmr, shown jnmr, and Chief's entry
        ' judgeNoSwap(0,0) = judge no of the chief judge if there is any in the array sizs (0 if none)

        Dim i, k As Integer, Juds As String

        ReDim JudgeNoSwap(2, 15)      ' reset the array for reuse
        k = 1       ' first computerised judgeNoSwap is set for ......
        For i = 1 To 15                                 ' max no panels = 15
            ' make the compu iteration of different judge numbers
            Juds = Trim(Mid(SeqDesc(9, SeqNo), 1 + ((i - 1) * 4), 4))
            If Strings.Right(Juds, 1) = "C" Or Mid(Juds, 3, 1) = "A" Then
                JudgeNoSwap(0, k) = i
                JudgeNoSwap(1, k) = CInt(Val(Strings.Left(Juds, 2)))       ' isolate the judge number from the panel
                ' record if a Chief is encountered
                If Strings.Right(Juds, 1) = "C" Then
                    ' Only the chief's judge number goes into (0,0); if no slot ends in "C", it
                    ' stays 0.
                    JudgeNoSwap(0, 0) = CInt(Val(Strings.Left(Juds, 2)))
                End If
                k += 1                                          ' move to the next ref number
            End If
        Next i

    End Sub

    ''' <summary>
    ''' With more than one sequence checked, the assessing judges of every later checked sequence
    ''' are compared with those of the first before anything is calculated. It then builds the
    ''' report and shows the preview, which may go on to print through the default printer or
    ''' through a print dialog for several copies.
    ''' </summary>
    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles OutputPreview.Click, ToolStrip_Preview.Click, Menu_Preview.Click

        Dim tmp2, i, j, k, Jstt, Jndx As Integer, seq(48) As String

        ' is there at least one Judge whose data is to be processed?
        Jstt = Lstv_Seq.CheckedItems.Count      ' how many selected?
        OK = True
        If Jstt = 0 Then
            Msg_Text = "Need some info ..."
            Msg_Text += "¦Check one or more sequences in any category, then try again"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            Exit Sub
        End If
        If Jstt > 1 Then
            Dim SeqNmbr, DomString, Zaid, Jnme As String
            ' run through the sequences and extract judge number/letter for the one which has no F.P.s
            Jstt = Lstv_Seq.Items.Count
            ' Only the first checked sequence is read here; its "A" judges are stored by judge
            ' number, for example "01AP" stores "01A" in seq(1), and the loop exits leaving i at
            ' that row.
            For i = 0 To Jstt
                If Lstv_Seq.Items(i).Checked = True Then
                    SeqNmbr = Mid(Lstv_Seq.Items(i).Text, 4, 2)
                    Zaid = GetX("seq" & SeqNmbr & "_judges")
                    DomString = GetX("seq" & SeqNmbr & "_fps")
                    ' For fps type "4", only the first 56 characters (14 slots) of the judges
                    ' string are used.
                    If DomString = "4" Then
                        Zaid = Trim(Strings.Left(Zaid, 56))
                    Else
                        Zaid = Trim(Zaid)
                    End If
                    ' eg, "01AP02BP-03C-"
                    Jndx = Len(Zaid)
                    For j = 1 To Jndx Step 4
                        Jnme = Mid(Zaid, j, 3)
                        If Jnme.EndsWith("A") Then seq(CInt(Val(Strings.Left(Jnme, 2)))) = Jnme
                    Next j
                    Exit For
                End If
            Next i
            ' Each later checked sequence must have every "A" judge recorded under the same number
            ' in the first sequence. A judges string equal to "50AZ" is not compared.
            For j = i + 1 To Lstv_Seq.Items.Count - 1
                If Lstv_Seq.Items(j).Checked = True Then
                    SeqNmbr = Mid(Lstv_Seq.Items(j).Text, 4, 2)
                    Zaid = GetX("seq" & SeqNmbr & "_judges")
                    DomString = GetX("seq" & SeqNmbr & "_fps")
                    If DomString = "4" Then
                        Zaid = Trim(Strings.Left(Zaid, 56))
                    Else
                        Zaid = Trim(Zaid)
                    End If
                    ' eg, "01AP02BP-03C-"
                    If Zaid <> "50AZ" Then
                        Jndx = Len(Zaid)
                        For k = 1 To Jndx Step 4
                            Jnme = Mid(Zaid, k, 3)
                            If Jnme.EndsWith("A") Then      ' skip past the Zero judge who does no marking
                                If seq(CInt(Val(Strings.Left(Jnme, 2)))) <> Jnme Then OK = False : Exit For
                            End If
                        Next k
                    End If
                    If OK = False Then Exit For
                End If
            Next j
        End If
        If OK = False Then
            Msg_Text = "Different sequence judges ...¦"
            Msg_Text += "Because the sequences you have selected have different Judges in their"
            Msg_Text += "¦judging panels, is not possible to construct a single analysis with them"
            Msg_Text += "¦all together.¦"
            Msg_Text += "¦Please select one or more sequences that have the same Judges. They"
            Msg_Text += "¦can be in a different order so they have different Judge Numbers in each"
            Msg_Text += "¦sequence, but the Judges themselves must always be the same people."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            Call ShowMessage(Me)
            Exit Sub
        End If
        WebSheets = False
        JdgAnalysis = True
        ' JdgPZ0 is re-dimensioned to its full size before GetPrintReady fills it.
        ReDim JdgPZ0(2, 48)                     ' added v4.2 NEW
        RI_ReportReqd = True
        Call CreateRiComparisonTable()
        Call GetPrintReady()            ' create the array "JdgDat2" for printing
        If Calc_Abort Or SomeData = False Then Exit Sub
        Call SetLandscape(PrintDocument1)
        tmp2 = 1
        k = 0
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        ' PrintOptionsOK stays False while the preview dialog is open and is set back afterwards,
        ' even if the preview fails.
        PrintOptionsOK = False
        ReportNmbr = 999
        Try
            Call Frm_PreviewSheet.ShowDialog()
            ' PreviewToPrint, set by the preview form, decides whether to print and how.
            Select Case PreviewToPrint
                Case "Default"
                    ' print to the system default printer
                    Call PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK = True Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        Try
                            ' send to the printer i times where i = i or "copies"
                            For i = 1 To PrintCopies
                                ' SkipDialog is set before each copy because BeginPrint clears it
                                ' after use; without this the print dialog would open again for
                                ' every copy.
                                SkipDialog = True
                                PrintDocument1.Print()
                            Next i
                        Catch ex As Exception
                            Call PreviewFail(ex)
                        End Try
                    End If
            End Select
        Catch ex As Exception
            Call PreviewFail(ex)
        End Try
        PrintOptionsOK = True

    End Sub

    ''' <summary>
    ''' Builds the report data in the same way as preview and prints directly. Character 4 of Flags
    ''' is passed to PrintTheJob; any failure is reported as a general print problem.
    ''' </summary>
    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles OutputPrint.Click, ToolStrip_Print.Click, Menu_Print.Click

        Dim i, tmp2 As Integer

        ' is there at least one Judge whose data is to be processed?
        If Lstv_Seq.CheckedItems.Count = 0 Then
            Msg_Text = "Need some info ..."
            Msg_Text += "¦Check one or more sequences in any category, then try again"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            Exit Sub
        End If
        Dim k1 As Integer = Lstv_Seq.Items.Count, k2 As Integer = 0
        For k3 As Integer = 1 To k1
            If Lstv_Seq.Items(k3 - 1).Checked = True Then k2 += 1
        Next k3
        WebSheets = False
        JdgAnalysis = True
        ReDim JdgPZ0(2, 48)                     ' added v4.2 NEW
        RI_ReportReqd = True
        Call CreateRiComparisonTable()         ' April 2020 NEW
        Call GetPrintReady()        ' create the array "JdgDat2" for printing
        If Calc_Abort Or SomeData = False Then Exit Sub
        Call SetLandscape(PrintDocument1)
        tmp2 = 1
        i = 0
        Try
            Call PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text += "¦Unknown fault with Print system."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            Call ShowMessage(Me)
        End Try

    End Sub

    ''' <summary>
    ''' Runs once per job. The page count is reset to 1. A pending SkipDialog is used up here;
    ''' otherwise the print dialog is shown, and anything but OK cancels the job before any page is
    ''' drawn.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        Call ReleaseCapture()
        PageCount = 1
        If SkipDialog = True Then
            SkipDialog = False
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                If .ShowDialog() <> DialogResult.OK Then
                    e.Cancel = True
                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' Tells the preview form the job has ended by starting its timer.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint

        Call Frm_PreviewSheet.StartTimer()

    End Sub

    ''' <summary>
    ''' Builds the same report as tab-separated text and saves it through a save dialog. The text
    ''' follows the printed layout: header lines, RI row, marks table with percentages, totals, card
    ''' rows, team rows, the optional PZ review and the footer lines.
    ''' </summary>
    Private Sub Output_CSV_Click(sender As Object, e As EventArgs) Handles OutputCSV.Click, Menu_CSV.Click

        ' make a list of scored averages for distributions and submit for CSV

        Dim CSVout As String = "", dum, dumm, DumMe, DumMe2, DumMe3, Line2, FName, SeqNos As String, j, p, Q As Integer
        Dim Jtms As Integer, SFNme As System.Windows.Forms.SaveFileDialog

        ' first check if there is actually a printable report to be done
        ReDim JdgPZ0(2, 48)
        Call GetPrintReady()          ' create the array "JdgDat2" for printing
        ' Nothing is written unless GetPrintReady produced data.
        If Calc_Abort Or SomeData = False Then Exit Sub
        ' create a data table and save it as a .csv file!
        dum = "Analysis of Judges Combined Anomalies" & vbCrLf
        ' list the selected sequences name stuff here ...
        Dim SeqList As String = ""
        Jtms = 0
        Dim ax As Integer = Lstv_Seq.CheckedItems.Count         ' either multiple or single sequence report
        Do
            If Lstv_Seq.Items(Jtms).Checked = True Then
                If SeqList = "" Then
                    ' The label is singular or plural depending on how many rows are checked;
                    ' unlike the printed header, every item here carries its level.
                    If ax = 1 Then SeqList = "Sequence:  " Else If ax > 1 Then SeqList = "Sequences:  "
                    SeqList &= Trim(Lstv_Seq.Items(Jtms).Text) & " (" & Lstv_Seq.Items(Jtms).SubItems(1).Text & ")"
                    Jtms += 1
                Else
                    dumm = Trim(Lstv_Seq.Items(Jtms).Text) & " (" & Lstv_Seq.Items(Jtms).SubItems(1).Text & ")"
                    SeqList &= ",  " & dumm
                    Jtms += 1
                End If
            Else
                Jtms += 1
            End If
        Loop Until Jtms >= Lstv_Seq.Items.Count
        dum &= SeqList & vbCrLf & vbCrLf
        dum &= NameEvent & vbCrLf               ' list the Event name
        dum &= NameAirfield & vbCrLf            ' list the Airfield
        dum &= NameDateRange & vbCrLf           ' list the Date range
        ' Three tabs skip the label columns so the team codes line up over the judge columns; this
        ' line covers columns 3 to 34.
        dum &= TAB & TAB & TAB
        Jtms = 3                               ' first judge column listed in JdgDat2
        Do
            If JdgDat2(0, Jtms) = "###" Then
            Else
                dum &= JdgDat2(0, Jtms) & TAB & TAB
            End If
            Jtms += 1
        Loop Until Jtms = 35
        dum &= vbCrLf
        dum &= TAB & TAB & TAB
        ' Names that PnameSplit breaks in two put their second part on a second header line, which
        ' starts with the "All Judges" label.
        Line2 = TAB & "All Judges" & TAB & TAB
        Jtms = 3                               ' first judge column listed in JdgDat2
        Do
            If JdgDat2(0, Jtms) = "###" Then
            Else
                DumMe = JdgDat2(1, Jtms)
                DumMe2 = ""
                ' split name into two rows if necessary
                Call PnameSplit(DumMe, DumMe2)
                dum &= DumMe & TAB & TAB
                If Trim(DumMe2) > "" Then
                    Line2 &= DumMe2       ' the second line
                End If
                Line2 &= TAB & TAB
            End If
            Jtms += 1
        Loop Until Jtms > 50
        dum &= vbCrLf & Line2 & vbCrLf
        dum &= "Use of Marks" & TAB & "No" & TAB & "%" & TAB
        Jtms = 3                        ' col location of first judge in JdgDat2
        Do
            If JdgDat2(0, Jtms) = "###" Then
            Else
                ' Same RI parsing as the printed page: the total before the underscore divided by
                ' the count in the last two characters.
                j = InStr(JdgDat2(61, Jtms), "_", CompareMethod.Binary)
                DumMe = CStr(CDbl(Strings.Right(JdgDat2(61, Jtms), 2)))
                DumMe2 = CStr(CDbl(Strings.Left(JdgDat2(61, Jtms), j - 1)) / CDbl(DumMe))
                DumMe2 = RoundNmbr(DumMe2, 2)
                If DumMe = "1" Then
                    DumMe3 = "RI " & DumMe2
                Else
                    DumMe3 = "RI " & DumMe2 & " [" & DumMe & "]"
                End If
                dum &= DumMe3 & TAB & TAB
            End If
            Jtms += 1
        Loop Until Jtms > 50
        dum &= vbCrLf
        j = 2                       ' first non average row in the table
        Do                          ' all marks table
            dum &= JdgDat2(j, 0) & TAB              ' the 1st part of the row description
            dum &= JdgDat2(j, 1) & TAB              ' the 2nd part the row description
            dum &= JdgDat2(j, 2) & TAB              ' the 2nd part the row description
            Jtms = 3                               ' first judge column listed in JdgDat2
            Do
                If JdgDat2(0, Jtms) = "###" Then
                Else
                    ' The column total is summed from rows 2 to 6 for every output row, and each
                    ' count is followed by its share of that total, formatted with Df1.
                    Q = 0       ' add up the marks for the total marks count
                    p = 2
                    Do
                        Q += CInt(JdgDat2(p, Jtms))
                        p += 1
                    Loop Until p > 6
                    DumMe = JdgDat2(j, Jtms)
                    dum &= DumMe & TAB
                    DumMe2 = Format(100 * Val(DumMe) / Q, Df1)
                    dum &= DumMe2 & TAB
                End If
                Jtms += 1
            Loop Until Jtms > 50
            dum &= vbCrLf
            j += 1
        Loop Until j > 6            ' the last sheet marks sub-table row
        dum &= "Total marks  [Pilots/Judge]" & TAB
        dum &= CStr(TotalMarks) & TAB & TAB
        j = 3                       ' first judge column listed in JdgDat2
        Do
            Q = 0
            Jtms = 2
            Do
                Q += CInt(JdgDat2(Jtms, j))
                Jtms += 1
            Loop Until Jtms > 6
            If JdgDat2(0, j) <> "###" Then
                dum &= CStr(Q) & TAB
                dum &= "[" & CStr(PilotsPerJudge1(j - 2)) & "]" & TAB
            End If
            j += 1
        Loop Until j > 50
        dum &= vbCrLf & vbCrLf
        ' Row 7 is the card-section title; the card rows after it print "-" as an empty cell.
        dum &= JdgDat2(7, 0) & vbCrLf       ' the card dfns
        j = 8
        Do
            dum &= JdgDat2(j, 0) & TAB              ' the 1st part of the row description
            dum &= JdgDat2(j, 1) & TAB              ' the 2nd part the row description
            dum &= JdgDat2(j, 2) & TAB              ' the 2nd part the row description
            Jtms = 3                               ' first judge column listed in JdgDat2
            Do
                If JdgDat2(0, Jtms) = "###" Then
                Else
                    DumMe = JdgDat2(j, Jtms)
                    If DumMe = "-" Then DumMe = ""
                    dum &= DumMe & TAB & TAB
                End If
                Jtms += 1
            Loop Until Jtms > 50
            dum &= vbCrLf
            j += 1
        Loop Until j > 17
        dum &= vbCrLf
        dum &= JdgDat2(18, 0) & TAB & "All Judges" & vbCrLf
        j = 19                      ' start of the team pilots
        Do
            DumMe = Strings.Left(JdgDat2(j, 0), 3)      ' eg, 008,009,...,050,ZZ1,ZZ2,xx1,xx2 take first 3 and add a " - " to lose the pilot space
            ' (the pilot number column contains "-" to separate xx1 from xx2 for the web sheets)
            If DumMe = "###" Then
                GoTo SkipPLine
            End If
            ' Team rows before 51 get " - " between the three-character code and the text after
            ' the fourth character, so "008 Smith" becomes "008 - Smith"; rows 51 and 52 are
            ' written unchanged.
            If j < 51 Then
                DumMe = Strings.Left(JdgDat2(j, 0), 3)      ' add in the " - " 
                DumMe2 = Strings.Right(JdgDat2(j, 0), (Len(JdgDat2(j, 0)) - 4))
                dum &= DumMe & " - " & DumMe2 & TAB
            Else
                dum &= JdgDat2(j, 0) & TAB
            End If
            dum &= JdgDat2(j, 1) & TAB & TAB
            Jtms = 3                               ' first judge column listed in JdgDat2
            Do
                If JdgDat2(0, Jtms) = "###" Then
                Else
                    DumMe = JdgDat2(j, Jtms)
                    DumMe2 = ""
                    ' A cell holding both parts is split at the space, so "12Lo 9Hi" gives "12 Lo"
                    ' and "9 Hi". A single part goes to the first column if it ends in "Lo" and to
                    ' the second if it ends in "Hi".
                    p = InStr(DumMe, " ", CompareMethod.Binary)
                    If p = 0 Then
                        If DumMe = "" Then
                        ElseIf DumMe.EndsWith("Lo") = True Then
                            DumMe = Strings.Left(DumMe, Len(DumMe) - 2) & " Lo"
                        ElseIf DumMe.EndsWith("Hi") = True Then
                            DumMe2 = Strings.Left(DumMe, Len(DumMe) - 2) & " Hi"
                            DumMe = ""
                        End If
                    Else
                        DumMe2 = Mid(DumMe, p + 1, (Len(DumMe) - p - 2)) & " Hi"
                        DumMe = Strings.Left(DumMe, p - 3) & " Lo"
                    End If
                    If DumMe = "-" Then DumMe = ""
                    If DumMe2 = "-" Then DumMe2 = ""
                    ' A judge's own-team cells are wrapped in square brackets, matching the boxes
                    ' on the printed page.
                    If JdgDat2(0, Jtms) = Strings.Left(JdgDat2(j, 0), 3) And JdgDat2(j, Jtms) > "-" Then
                        If DumMe > "" Then DumMe = "[" & DumMe & "]"
                        If DumMe2 > "" Then DumMe2 = "[" & DumMe2 & "]"
                    End If
                    dum &= DumMe & TAB
                    dum &= DumMe2 & TAB
                End If
                Jtms += 1
            Loop Until Jtms > 50
            dum &= vbCrLf
SkipPLine:
            j += 1
        Loop Until j > 52
        If ContFileYear <= 22 Then
            dum &= vbCrLf
            dum &= "Review of Perception Zeros" & vbCrLf
            dum &= "PZ's accepted = " & JdgPZ1(1, 0) & TAB & TAB & TAB       ' do the whole row
            For j = 1 To NumJdgs
                dum &= JdgPZ1(1, j) & TAB & TAB
            Next
            dum &= vbCrLf
            dum &= "PZ's rejected = " & JdgPZ1(2, 0) & TAB & TAB & TAB       ' do the whole row
            For j = 1 To NumJdgs
                dum &= JdgPZ1(2, j) & TAB & TAB
            Next
            dum &= vbCrLf
            dum &= "Totals per Judge" & TAB & TAB & TAB   'Totals per Judge
            For j = 1 To NumJdgs
                dum &= JdgPZ1(0, j) & TAB & TAB
            Next
            dum &= vbCrLf & vbCrLf
        End If

        ' list any cumulative sequences passed by the Chief Judge for this report
        CalcType = ""
        FooterType = 2
        SeqNos = ""
        For j = 0 To Lstv_Seq.Items.Count - 1
            If Lstv_Seq.Items(j).Checked = True Then                ' these are the seq numbers to study ...
                SeqNos &= Mid(Lstv_Seq.Items(j).Text, 4, 2)
            End If
        Next
        Call FooterBuild("S" & SeqNos)
        dum &= FootLine(2) & vbCrLf
        dum &= FootLine(3) & vbCrLf
        SFNme = New System.Windows.Forms.SaveFileDialog
        ' Default file name
        If WorkFolder > "" Then
            SFNme.InitialDirectory = WorkFolder
        Else
            SFNme.InitialDirectory = DirWork
        End If
        DumMe = " "
        Jtms = 0
        ' The file name lists the checked sequence numbers: checking Seq01 and Seq03 gives "
        ' 1+3", and the trailing "+" is cut below.
        For j = 0 To Lstv_Seq.Items.Count - 1
            If Lstv_Seq.Items(j).Checked = True Then                ' these are the seq numbers to study ...
                DumMe &= CStr(Val(Mid(Lstv_Seq.Items(j).Text, 4, 2))) & "+"
                Jtms += 1
            End If
        Next
        ' Removes the final "+" from the list of sequence numbers.
        DumMe = Strings.Left(DumMe, Len(DumMe) - 1)
        SFNme.Filter = "Tab Separated Variable (CSV) files (*.csv)|*.csv"
        DumMe2 = "Judge Overall Analysis for sequence"
        If Jtms > 1 Then DumMe2 &= "s"
        ' Produces a name such as "Judge Overall Analysis for sequences 1+3 at " followed by the
        ' event name.
        SFNme.FileName = DumMe2 & DumMe & " at " & NameEvent
        SFNme.RestoreDirectory = False

        If SFNme.ShowDialog() = DialogResult.OK Then
            If SFNme.FileName > "" Then
                FName = SFNme.FileName
                p = LastSlash(FName)
                ' WorkFolder keeps the chosen folder so the next save opens there.
                WorkFolder = Strings.Left(FName, p - 1)
                ' delete the file in case it is still locked from a previous CSV process
                Try
                    If My.Computer.FileSystem.FileExists(FName) Then
                        My.Computer.FileSystem.DeleteFile(FName)
                    End If
                Catch ex As Exception
                    Msg_Text = "Filename already in use ...¦"
                    Msg_Text += "This file is open in another application and can't be over-written ...¦"
                    Msg_Text += "Close the application and try again, or repeat this with a different filename."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    Call ShowMessage(Me)
                    Exit Sub
                End Try
                ' FileTx writes the whole text to the chosen file.
                Call FileTx(FName, dum)
            End If
        End If

    End Sub

End Class
