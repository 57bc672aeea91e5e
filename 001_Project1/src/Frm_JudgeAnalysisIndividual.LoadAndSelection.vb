' Drives a report form that lets the user pick a FairPlay sequence and choose which of its judges
' go into an individual judge analysis. Loading reads the stored flag string and fills the
' sequence combo, and each change of sequence rebuilds the judge list from the sequence's judge
' allocation string. Checkbox, radio and highlighter choices are written back into the shared
' Flags string, and DoFlagSettings always redraws the controls from that string. Which judges are
' checked sets the shared OK flag, which enables or disables output; the sequence lock disables it
' further. The Output button's drop list stays open while the mouse is over it, polled by a timer.
Partial Public Class Frm_JudgeAnalysisIndividual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once on open. If no sequences exist it shows a message and closes before any judge list
    ''' is built.
    ''' </summary>
    Private Sub Frm_JudgeAnalysis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        LoadCtxFile()
        Dim Count As Integer = 0
        If PZ Then spz = "PZ" Else spz = "SZ"
        Pbx_WarmUps.Visible = False
        ShowComboGroups = False
        GetxFlags()
        ' Character 12 of Flags holds the last chosen sequence as a character code offset by 31,
        ' so a space (code 32) gives sequence 1.
        SeqSel = Asc(Mid(Flags, 12, 1)) - 31
        ' Preselects the item named "Seq" plus the two-digit number, for example "Seq03", and
        ' returns the number of sequences in Nseqs.
        FillSeqGrpCombo(Me, ComboSeq, "Seq" & Format(SeqSel, "00"), Nseqs, True)
        If Nseqs = 0 Then
            Msg_Text = "This form can't be used yet!¦"
            Msg_Text += "You must have FairPlay sequences and marks data"
            Msg_Text += "¦entered before you can run this report."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            Close() : Exit Sub
        End If
        ' While NotNow is True, Chks_CheckedChanged exits at once, so the setup below cannot write
        ' the flags back.
        NotNow = True
        ResCalcHt = 152
        RepNameDef = "Judges Individual Sequence Analysis Report"
        Timer_DropList.Interval = 250
        DoFlagSettings()
        Btn_CheckAll_Click(sender, e)
        Call OutputOn_SaveOff(Nothing, Btn_Output)
        NotNow = False
        Vp = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the controls from the stored flags. Chks_CheckedChanged writes the same positions,
    ''' so the digit mapping here must stay its exact inverse.
    ''' </summary>
    Private Sub DoFlagSettings()
        GetxFlags()

        'Set scoring selection radio
        Select Case Mid(Flags, 51, 1)
            ' A blank flag is treated as "1" (all three scores). It is written into Flags only in
            ' memory here, because PutxFlags is not called.
            Case " ", "1"
                Mid$(Flags, 51, 1) = "1"
                Chk_Main.Checked = True : Chk_Sub1.Checked = True : Chk_Sub2.Checked = True
            Case "2"
                Chk_Main.Checked = True : Chk_Sub1.Checked = False : Chk_Sub2.Checked = False
            Case "3"
                Chk_Main.Checked = False : Chk_Sub1.Checked = True : Chk_Sub2.Checked = False
            Case "4"
                Chk_Main.Checked = False : Chk_Sub1.Checked = False : Chk_Sub2.Checked = True
            Case "5"
                Chk_Main.Checked = True : Chk_Sub1.Checked = True : Chk_Sub2.Checked = False
            Case "6"
                Chk_Main.Checked = False : Chk_Sub1.Checked = True : Chk_Sub2.Checked = True
            ' Any other value, in practice "7", means Main plus Sub2.
            Case Else
                Chk_Main.Checked = True : Chk_Sub1.Checked = False : Chk_Sub2.Checked = True
        End Select

        'Set highlighter Print status flag
        If Mid(Flags, 71, 1) = "Y" Then
            Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            Toolstrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If

        'set header display format flag
        Select Case Mid(Flags, 87, 1)
            Case "N" : Rad_Number.Checked = True
            Case "L" : Rad_Level.Checked = True
            Case Else : Rad_Title.Checked = True
        End Select
        SetTheHeaderStripColours(Me)
    End Sub

    ''' <summary>
    ''' Rebuilds the judge list for the chosen sequence. It also runs after the locking dialog
    ''' closes, so lock changes are picked up.
    ''' </summary>
    Private Sub ComboSeq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboSeq.SelectedIndexChanged
        Dim Jnmbr As Integer
        Dim SeqText As String
        Dim Jcnt As Integer = 0
        Dim Acnt As Integer
        Dim I, J, K As Integer

        GetxJdgAstData()
        ' Redimensioning clears positions and CJ suffixes left over from the previous sequence.
        ' Row 1 is the name, 2 the slot number, 3 and 4 the slot's two role letters, and 5 the
        ' second register column. Judges are numbered 1 to 48.
        ReDim JdgAlloc(5, 48)

        'Put the judges into the listing
        For I = 1 To 48
            JdgAlloc(1, I) = JudgeReg(0, I)
            JdgAlloc(5, I) = JudgeReg(1, I)
            If Trim(JdgAlloc(1, I)) > "" Then Jcnt += 1
        Next I
        ' With no registered judge names at all, the form closes instead of showing an empty list.
        If Jcnt = 0 Then
            Msg_Text = "Slight problem here ...!"
            Msg_Text += "¦You must Register some Judges before this form can be used."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "I" : Msg_Type = "I"
            ShowMessage(Me)
            Close() : Exit Sub
        End If
        ' The item text starts "SeqNN", so characters 4 and 5 give the number: "Seq07..." gives 7.
        SequenceNumber = CInt(Mid(ComboSeq.SelectedItem.ToString, 4, 2))

        ' Warm-up inclusion is stored per sequence under the two-digit number, for example "07".
        InclWu = GetSeqWuPStatus(CStr(SequenceNumber).PadLeft(2, "0"))
        If InclWu = "Y" Then
            Chk_WarmUp.Text = "Warm-Up pilots ARE included in calculations"
            Chk_WarmUp.Checked = True : Chk_WarmUp.ForeColor = Color.DarkRed : Chk_WarmUp.Refresh()
            Pbx_WarmUps.Visible = True : Pbx_WarmUps.BringToFront() : Pbx_WarmUps.Refresh()
        Else
            Chk_WarmUp.Text = "Warm-Up pilots are NOT included in calculations"
            Chk_WarmUp.Checked = False : Chk_WarmUp.Refresh() : Chk_WarmUp.ForeColor = Color.MediumBlue
            Pbx_WarmUps.Visible = False : Pbx_WarmUps.Refresh()
        End If

        SeqText = ComboSeq.SelectedItem.ToString
        SeqSel = Val(Mid$(SeqText, 4, 2))
        Lab_SeqStyle.Text = SeqTypeText(SeqSel)
        CCJ = GetX("officer_cjnmbr")
        ' The allocation string is read from the key "seqNN_judges" and holds up to 15
        ' four-character slots: a two-digit judge number and two role letters.
        Dim Alloc As String = CStr(GetX("seq" & CStr(SeqSel).PadLeft(2, "0") & "_judges"))
        For K = 0 To 14
            SeqText = Mid$(Alloc, 1 + K * 4, 4)
            ' Blank slots and slots ending in "Z" are skipped. For "05AC", judge 5 gets slot 1,
            ' letters "A" and "C", and " - CJ" added to the name.
            If Trim(SeqText) > "" And Strings.Right(SeqText, 1) <> "Z" Then
                J = Val(Mid$(SeqText, 1, 2))
                JdgAlloc(2, J) = K + 1
                JdgAlloc(3, J) = Mid$(SeqText, 3, 1)
                JdgAlloc(4, J) = Mid$(SeqText, 4, 1)
                If JdgAlloc(4, J) = "C" Then JdgAlloc(1, J) += " - CJ"
            End If
        Next

        Dim Item As ListViewItem
        With LstV_JdgSeq
            .BeginUpdate()
            ' The sorter is removed while the list is refilled, so adding items does not re-sort
            ' each time. It is set again after the loop.
            .ListViewItemSorter = Nothing
            If .Items.Count > 0 Then
                ' Removing item 0 once for each original item empties the list.
                For K = 0 To .Items.Count - 1
                    .Items(0).Remove()
                Next
            End If
            Acnt = 0

            'Now put in assigned scoring judges
            For I = 1 To Len(Alloc) Step 2
                SeqText = Mid$(Alloc, I + 2, 2)
                If SeqText <> "AJ" AndAlso SeqText <> "AC" Then Continue For
                Jnmbr = Val(Mid$(Alloc, I, 2))
                If SeqText = "AJ" Then Item = .Items.Add(JdgAlloc(1, Jnmbr)) Else Item = .Items.Add(JdgAlloc(1, Jnmbr))
                Item.SubItems.Add(JdgAlloc(2, Jnmbr))
                Item.SubItems.Add("Scoring")
                Item.SubItems.Add(JdgAlloc(5, Jnmbr))
                Item.ForeColor = System.Drawing.Color.DarkBlue
                ' Under FPS 2 and 4 the chief judge does not score: he is listed N/Scoring (DarkRed) and left unchecked
                If SeqText = "AC" And (GetX("seq" & CStr(SeqSel).PadLeft(2, "0") & "_fps") = "2" Or GetX("seq" & CStr(SeqSel).PadLeft(2, "0") & "_fps") = "4") Then Item.SubItems(2).Text = "N/Scoring" : Item.ForeColor = Color.DarkRed
                Acnt += 1
            Next

            ' SortBy 1 with ascending order is the starting sort used by LvSortCol_Value.
            SortBy = 1
            .Sorting = SortOrder.Ascending : SortAscend = True
            .ListViewItemSorter = New LvSortCol_Value
            .EndUpdate()
        End With

        ' Characters 8 to 10 of the combo text give the level. The sequence number is read again
        ' in the same way as above.
        Level = Mid$(ComboSeq.SelectedItem.ToString, 8, 3)
        SequenceNumber = Val(Mid$(ComboSeq.SelectedItem.ToString, 4, 2))
        LockBtn_SetImage(sender, e)
    End Sub

    ''' <summary>
    ''' Acts only when a "Seq" item is chosen. With no judge checked (OK False) it disables output
    ''' and the list and clears every check.
    ''' </summary>
    Private Sub LockBtn_SetImage(sender As Object, e As EventArgs)
        If ComboSeq.SelectedItem.ToString.StartsWith("Seq") Then
            SetLockImage(Pbx_Lock)
            Select Case OK
                Case True
                    Btn_Output.Enabled = True
                    LstV_JdgSeq.Enabled = True
                    OutputList.Enabled = True
                Case False
                    Btn_Output.Enabled = False
                    LstV_JdgSeq.Enabled = False
                    OutputList.Enabled = False
                    Btn_ClearAll_Click(sender, e)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' SequenceNumber is set from SeqSel first, so FlipSequenceLock acts on the sequence shown in
    ''' the combo.
    ''' </summary>
    Private Sub LockBtn_FlipStatus(sender As Object, e As EventArgs) Handles Pbx_Lock.Click
        SequenceNumber = SeqSel
        FlipSequenceLock()
        LockBtn_SetImage(sender, e)
        SetLockStuff()
    End Sub

    Private Sub SetLockStuff()
        Dim Stat As Boolean
        ' Format with "00_lock" turns 7 into "07_lock", so the key is "seq07_lock". A stored "N"
        ' disables selection, preview and print, and any other value enables them.
        Select Case GetX("seq" & Format(SequenceNumber, "00_lock"))
            Case "N" : Stat = False
            Case Else : Stat = True
        End Select
        Btn_CheckAll.Enabled = Stat : Btn_ClearAll.Enabled = Stat
        Menu_Preview.Enabled = Stat : Menu_Print.Enabled = Stat
        OutputPreview.Enabled = Stat : OutputPrint.Enabled = Stat
    End Sub

    ''' <summary>
    ''' Maps the three score checkboxes to digits 1 to 7, in the inverse of DoFlagSettings. If none
    ''' is checked, the Else branch stores "1", and the DoFlagSettings call at the end then checks
    ''' all three.
    ''' </summary>
    Private Sub Chks_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Main.Click, Chk_Sub1.Click, Chk_Sub2.Click, Chk_WarmUp.Click
        If NotNow Then Exit Sub
        GetxFlags()
        If Chk_Main.Checked And Chk_Sub1.Checked And Chk_Sub2.Checked Then
            Mid$(Flags, 51, 1) = "1"
        ElseIf Chk_Main.Checked And Chk_Sub1.Checked = False And Chk_Sub2.Checked = False Then
            Mid$(Flags, 51, 1) = "2"
        ElseIf Chk_Main.Checked = False And Chk_Sub1.Checked And Chk_Sub2.Checked = False Then
            Mid$(Flags, 51, 1) = "3"
        ElseIf Chk_Main.Checked = False And Chk_Sub1.Checked = False And Chk_Sub2.Checked Then
            Mid$(Flags, 51, 1) = "4"
        ElseIf Chk_Main.Checked And Chk_Sub1.Checked And Chk_Sub2.Checked = False Then
            Mid$(Flags, 51, 1) = "5"
        ElseIf Chk_Main.Checked = False And Chk_Sub1.Checked And Chk_Sub2.Checked Then
            Mid$(Flags, 51, 1) = "6"
        ElseIf Chk_Main.Checked And Chk_Sub1.Checked = False And Chk_Sub2.Checked Then
            Mid$(Flags, 51, 1) = "7"
        Else : Chk_Main.Checked = True : Mid$(Flags, 51, 1) = "1"
        End If

        ' The warm-up choice is saved at once for the current sequence, separately from the flag
        ' string.
        Select Case Chk_WarmUp.Checked
            Case True : InclWu = "Y" : Chk_WarmUp.Text = "Warm-Up pilots are Included in Results calculations"
                Chk_WarmUp.ForeColor = Color.DarkRed : Pbx_WarmUps.Visible = True
            Case False : InclWu = "N" : Chk_WarmUp.Text = "Warm-Up pilots are Excluded from Results calculations"
                Chk_WarmUp.ForeColor = Color.MediumBlue : Pbx_WarmUps.Visible = False
        End Select
        PutSeqWuPstatus(CStr(SequenceNumber).PadLeft(2, "0"), InclWu)

        PutxFlags()
        DoFlagSettings()
    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' HandleKeyDownResponse maps the key to a command name. Only "Preview" and "Print" are
        ' acted on here.
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview" : Call Output_Preview_Click(sender, e)
            Case "Print" : Call Output_Print_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Removing the handler before adding it keeps MouseMove, which fires many times, from stacking
    ''' duplicate MouseLeave handlers.
    ''' </summary>
    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove
        If Not OutputList.Visible Then
            OutputList.Show(Btn_Output, 0, 0)
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        ' The timer keeps the list open while the mouse is over it and hides it once the mouse is
        ' elsewhere.
        Timer_DropList.Start()
    End Sub

    Private Sub HideOutputList(sender As Object, e As EventArgs)
        ' Olist is True while the mouse is inside the list, so a MouseLeave raised in that state
        ' is ignored.
        If Olist Then Exit Sub
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
    End Sub

    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        CheckMousePos()
        ' Polls every 250 ms, as set at load. The first tick with the list hidden or the mouse
        ' outside it stops the timer and hides the list.
        If OutputList.Visible And Olist Then Exit Sub
        Timer_DropList.Stop() : HideOutputList(sender, e)
    End Sub

    Private Sub Menu_SeqLocking_Click(sender As Object, e As EventArgs) Handles Menu_SeqLocking.Click, Menu_Locking.Click
        Frm_SequenceLocking.ShowDialog()
        ComboSeq_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub CheckMousePos()
        ' Olist is refreshed only while the list is visible. Otherwise it keeps its last value.
        If OutputList.Visible Then If OutputList.Bounds.Contains(MousePosition) Then Olist = True Else Olist = False
    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Close()
    End Sub

    Private Sub Frm_JudgeAnalysis_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Shrinks the shared report data and clears the analysis flag before saving the combo
        ' choice and context file and giving the main form its menus back.
        JdgAnalysis = False : ReDim RI_ReportData(1, 1)

        If ComboSeq.Items.Count > 0 Then Combo_SaveCurrentSeqGrp(ComboSeq, Me)
        SaveCtxFile()

        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
    End Sub

    Private Sub LstV_JdgSeq_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles LstV_JdgSeq.ItemSelectionChanged
        ValidateJudgeSelection()
    End Sub

    Private Sub SelectAll(sender As Object, e As EventArgs)
        For I = 0 To LstV_JdgSeq.Items.Count - 1
            LstV_JdgSeq.Items(I).Checked = True
        Next
        ValidateJudgeSelection()
    End Sub

    Private Sub Btn_CheckAll_Click(sender As Object, e As EventArgs) Handles Btn_CheckAll.Click
        Jcnt = LstV_JdgSeq.Items.Count
        For I = 0 To Jcnt - 1
            LstV_JdgSeq.Items(I).Checked = True
        Next
        ValidateJudgeSelection()
    End Sub

    Private Sub Btn_ClearAll_Click(sender As Object, e As EventArgs) Handles Btn_ClearAll.Click
        Jcnt = LstV_JdgSeq.Items.Count
        For I = 0 To Jcnt - 1
            LstV_JdgSeq.Items(I).Checked = False
        Next
        ValidateJudgeSelection()
    End Sub

    ''' <summary>
    ''' Clicking a row selects it. Here a selected row has its check toggled and is deselected, so a
    ''' click works as a check toggle. Rows shown DarkRed (non-scoring chief judge) are always
    ''' forced unchecked.
    ''' </summary>
    Private Sub ValidateJudgeSelection()
        Dim I As Integer
        Jcnt = LstV_JdgSeq.Items.Count
        For I = 0 To Jcnt - 1
            If LstV_JdgSeq.Items(I).Selected Then
                If LstV_JdgSeq.Items(I).Checked Then LstV_JdgSeq.Items(I).Checked = False Else LstV_JdgSeq.Items(I).Checked = True
                LstV_JdgSeq.Items(I).Selected = False
            End If
            If LstV_JdgSeq.Items(I).ForeColor = Color.DarkRed Or LstV_JdgSeq.Items(I).SubItems(1).Text = "N/Scoring" Then
                LstV_JdgSeq.Items(I).Checked = False : Jcnt -= 1
            End If
        Next
        ' OK is True when at least one judge is checked, and it switches between output and save
        ' mode.
        OK = False
        For I = 0 To LstV_JdgSeq.Items.Count - 1
            If LstV_JdgSeq.Items(I).Checked Then OK = True : Exit For
        Next
        CheckForItemsChecked()
        Select Case OK
            Case True : Call OutputOn_SaveOff(Nothing, Btn_Output)
            Case False : Call SaveOn_OutputOff(Nothing, Btn_Output)
        End Select
    End Sub

    ''' <summary>
    ''' Starts a one-shot 250 ms timer so the checked state is read again once the ListView has
    ''' finished handling the click.
    ''' </summary>
    Private Sub CheckForItemsChecked()
        Timer_ItemsChecked.Interval = 250
        Timer_ItemsChecked.Start()
    End Sub

    ''' <summary>
    ''' Stops itself first so it runs once per start. It clears checks on rows shown Gray or whose
    ''' name text is "N/Scoring", then sets OK and the output mode again.
    ''' </summary>
    Private Sub Timer2_Tick() Handles Timer_ItemsChecked.Tick
        Timer_ItemsChecked.Stop()
        OK = False
        For I = 0 To LstV_JdgSeq.Items.Count - 1
            If LstV_JdgSeq.Items(I).ForeColor = Color.Gray Or LstV_JdgSeq.Items(I).Text = "N/Scoring" Then
                LstV_JdgSeq.Items(I).Checked = False
            End If
            If LstV_JdgSeq.Items(I).Checked Then OK = True
        Next
        Select Case OK
            Case True : Call OutputOn_SaveOff(Nothing, Btn_Output)
            Case False : Call SaveOn_OutputOff(Nothing, Btn_Output)
        End Select
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Any of the three radio buttons re-sorts the sequence combo by number, level or title.
    ''' </summary>
    Private Sub Rad_Level_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_Number.Click, Rad_Level.Click, Rad_Title.Click
        SequenceComboSort(Me, ComboSeq, Rad_Number, Rad_Level, Rad_Title, True)
    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles ToolStripLogo.Click, Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click
        ' The settings dialog may change the flags, so the controls are redrawn from them
        ' afterwards.
        Frm_UserSettings.ShowDialog() : DoFlagSettings()
    End Sub

    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles Toolstrip_Highlight.Click, Menu_Highlight.Click
        ' Highlighter_Setting changes the stored flag, and DoFlagSettings then updates both the
        ' toolstrip and menu text.
        Highlighter_Setting() : DoFlagSettings()
    End Sub

    Private Sub HelpSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpSystemToolStripMenuItem.Click, Menu_Info.Click
        ShowHelpPage(Name.ToString)
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPageSizeAndMargins.Click, Menu_Margins.Click
        Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs)
    End Sub

End Class
