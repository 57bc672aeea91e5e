' Lists, for the sequence picked in ComboSeq, the active pilots at that sequence's level who have
' marks stored in the context text, and lets the user tick which ones to send to output. Choosing
' a sequence, or changing the warm-up setting, rebuilds the list and always ends with every row
' unchecked. After that, checkbox changes pass through CheckForChecks, which switches the form
' between its Output and Save states. Rows shown in DarkRed are cut pilots, and every handler that
' checks or selects rows keeps them unchecked. Options and sort choices are stored as single
' characters in the shared Flags string through GetxFlags and PutxFlags, and closing the form
' saves the context file.
Partial Public Class Frm_ProcMarkSheets
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the pilot list for the selected sequence. The sequence number is read from
    ''' characters 4-5 of the combo text and the level from characters 8-10, so the item text must
    ''' keep that fixed layout.
    ''' </summary>
    Private Sub ComboSeq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboSeq.SelectedIndexChanged
        Dim a, b, c, p As Integer,
            Seq As String,
            OrdString As String

        '======================================================================
        'Needed as when sliding the scrollbar to rapidly change sequence the status
        'flags hang on to the previous sequence...
        Do Until LstV_Pmark.Items.Count = 0
            LstV_Pmark.Items(0).Remove()
        Loop

        '======================================================================
        SequenceNumber = CInt(Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2)))
        GetxFlags()
        ' Character 12 of Flags records the chosen sequence as a character offset by 31, so
        ' sequence 3 is stored as Chr(34).
        Mid(Flags, 12, 1) = Chr(SequenceNumber + &H1F)
        PutxFlags()

        Lab_SeqStyle.Text = SeqTypeText(SequenceNumber)

        '======================================================================
        'Current level
        Seq = Mid(ComboSeq.SelectedItem.ToString, 8, 3)

        ' The warm-up setting is stored per sequence under a two-digit key such as "03". It
        ' decides below whether warm-up pilots are listed.
        InclWu = GetSeqWuPStatus(CStr(SequenceNumber).PadLeft(2, "0"c))

        '======================================================================
        If InStr(DraratiaCtx, "<marks_") < 1 Then
            Msg_Text = "Wait a moment ..."
            Msg_Text = Msg_Text & "¦There are no Pilots marks stored yet,"
            Msg_Text = Msg_Text & "¦so this item can't be used!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"

            ShowMessage(Me)
            Me.Close()
            Exit Sub
        End If

        '======================================================================
        Dim SqnStt As String, FoTxt As String,
            PTXT As String, DplStt As String,
            FoStt As String, NaFStt As String,
            ACTS As String

        SqnStt = "seq" + CStr(SequenceNumber).PadLeft(2, "0"c) + "_"

        ' Slock is a form-wide field that LockBtn_FlipStatus also updates; only "Y" counts as
        ' finished.
        Slock = CStr(GetX(SqnStt & "lock"))
        Select Case Slock
            Case "Y"
                Lab_SeqCompleted.Text = TxtFinshd
            Case Else
                Lab_SeqCompleted.Text = TxtNotFin
        End Select

        NumSeqs = 0

        p = 0 : a = 0
        c = 0 : Pcnt = 0

        GetxSeqFO(NumSeqs, SequenceNumber)

        LstV_Pmark.BeginUpdate()
        ' No custom comparer is attached while rows are added, so they go in in pilot-number
        ' order. A sort option chosen later attaches one again.
        LstV_Pmark.ListViewItemSorter = Nothing
        PTXT = "<marks_" + CStr(SequenceNumber).PadLeft(2, "0"c)

        OrdString = CStr(GetX("seq" + CStr(SequenceNumber).PadLeft(2, "0"c) + "_flyorder"))
        p = 1
        ' Do...Loop Until tests at the bottom, so pilot 1 is examined even when PilotCount is 0.
        Do
            FoStt = "pilot" + CStr(p).PadLeft(3, "0"c) + "_"
            If GetX(FoStt + "active") = "A" Then
                If GetX(FoStt + "lev1") = Seq Or GetX(FoStt + "lev2") = Seq Then
                    ' OK is a form-wide flag shared with CheckForChecks and the locking menu. Here
                    ' it serves as the include decision for the current pilot.
                    OK = True
                    FoTxt = ""
                    ' For example, sequence 3 and pilot 7 give "disqual03_p007".
                    DplStt = CStr(GetX("disqual" + CStr(SequenceNumber).PadLeft(2, "0"c) + "_p" + CStr(p).PadLeft(3, "0"c)))
                    ' A disqualification entry whose first two characters read as a number below
                    ' 50 drops the pilot; a non-numeric start also drops it, since Val then gives
                    ' 0. An entry of 50 or more keeps the pilot and skips the fly-order scan.
                    If DplStt > "" Then
                        If Val(Strings.Left(DplStt, 2)) < 50 Then OK = False
                    Else
                        If UBound(FoSqn) > 0I Then
                            ' For pilot 7, a plain 7 ends the scan. 707 marks a warm-up, which is
                            ' dropped unless InclWu is "Y" and otherwise tagged " - Warm Up". 507
                            ' tags " - Cut" but the scan goes on, so a later 707 can still replace
                            ' that tag. The 700 test must come first because 707 also exceeds 500.
                            For b = 1I To UBound(FoSqn)
                                NaFStt = CStr(Val(FoSqn(b)))

                                If p = CDbl(NaFStt) Then Exit For

                                If CDbl(NaFStt) > 700.0# Then
                                    NaFStt = CStr(CDbl(NaFStt) - 700.0#)
                                    If CDbl(NaFStt) = p Then
                                        If InclWu <> "Y" Then
                                            OK = False
                                            Exit For
                                        Else
                                            FoTxt = " - Warm Up"
                                            Exit For
                                        End If
                                    End If
                                ElseIf CDbl(NaFStt) > 500.0# Then
                                    NaFStt = CStr(CDbl(NaFStt) - 500.0#)
                                    If CDbl(NaFStt) = p Then
                                        FoTxt = " - Cut"
                                    End If
                                End If
                            Next
                        End If
                    End If

                    ' A pilot is listed only if still OK and the context text holds a marks tag
                    ' for this sequence and pilot, e.g. "<marks_03p007" for sequence 3, pilot 7.
                    If OK = True AndAlso InStr(DraratiaCtx, PTXT & "p" & CStr(p).PadLeft(3, "0"c)) > 0 Then
                        With LstV_Pmark.Items.Add(Format(p, "000"))
                            ACTS = CStr(GetX(FoStt + "name1") + " " + GetX(FoStt + "name2") + FoTxt)
                            .SubItems.Add(ACTS)

                            .SubItems.Add(GetX(FoStt + "acreg"))
                            ' DarkRed is the marker the selection and check handlers use to keep
                            ' cut pilots unchecked.
                            If FoTxt = " - Cut" Then
                                .ForeColor = Color.DarkRed
                            Else
                                .ForeColor = Color.Black
                            End If
                        End With
                        ' Pcnt counts listed rows, and ShowAllSelectedLabel acts only when it is
                        ' above 0.
                        Pcnt += 1
                    End If
                End If
            End If
            p += 1
        Loop Until p > PilotCount

        LstV_Pmark.EndUpdate()

        ' The calls that follow end with Btn_ClearAll_Click. As a result, after any rebuild every
        ' row is unchecked and the Save state is shown, whatever CheckForChecks set just before.
        SetLockImage(Pbx_Lock)
        ShowAllSelectedLabel(sender, e)
        DoFlagSettings(sender, e)
        CheckForChecks()
        Btn_ClearAll_Click(sender, e)

    End Sub
    ''' <summary>
    ''' HandleKeyDownResponse returns a word that picks the action. For "Dialog", the string
    ''' "dialog" is passed as sender to Output_Print_Click instead of a control.
    ''' </summary>
    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview"
                Output_Preview_Click(sender, e)
            Case "Print"
                Output_Print_Click(sender, e)
            Case "Dialog"
                Output_Print_Click("dialog", e)
            Case "Help!"
                ShowHelpPage(Me.Name.ToString)
        End Select

        ' CtrlShft is True only when Ctrl and Shift are the exact modifiers, so holding Alt as
        ' well gives False. KeysAreUp clears it on any key release.
        If e.Modifiers = (Keys.Control Or Keys.Shift) Then
            CtrlShft = True
        Else
            CtrlShft = False
        End If
    End Sub
    Private Sub KeysAreUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        CtrlShft = False
    End Sub
    ''' <summary>
    ''' Hovering over Btn_Output opens OutputList at the button's top-left corner. Each mouse move
    ''' restarts Timer_DropList, whose ticks close the list once the cursor is outside it.
    ''' </summary>
    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove
        If OutputList.Visible = False Then
            OutputList.Show(Btn_Output, 0, 0)
            ' The handler is attached only when the list opens, after any earlier one is
            ' detached, so it is never added twice.
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        Timer_DropList.Start()
    End Sub
    Private Sub HideOutputList(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Olist holds the last result of CheckMousePos. While it says the cursor is inside the
        ' list, leave events are ignored.
        If Olist = True Then
            Exit Sub
        End If
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
    End Sub
    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        CheckMousePos()
        ' The timer keeps running while the list is open and the cursor is within its bounds;
        ' otherwise it stops and hides the list.
        If OutputList.Visible = True And Olist = True Then Exit Sub
        Timer_DropList.Stop()
        HideOutputList(sender, e)
    End Sub
    Private Sub CheckMousePos()
        ' Olist changes only while the list is visible, so a hidden list leaves its last value in
        ' place.
        If OutputList.Visible = True Then
            If OutputList.Bounds.Contains(Control.MousePosition) = True Then
                Olist = True
            Else
                Olist = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles Click on all three radio buttons and re-sorts ComboSeq by number, level or title.
    ''' </summary>
    Private Sub Rad_Level_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_Level.Click, Rad_Title.Click, Rad_Number.Click
        SequenceComboSort(Me, ComboSeq, Rad_Number, Rad_Level, Rad_Title, True)
    End Sub
    Private Sub Lab_AllSelected_Turnoff()
        Timer_LabAllSelected.Stop()
        Lab_AllSelected.Visible = False
    End Sub
    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles Menu_Highlight.Click, ToolStrip_Highlight.Click
        Highlighter_Setting()
        DoFlagSettings(sender, e)
    End Sub
    Private Sub Chk_WarmUp_Click(sender As Object, e As EventArgs) Handles Chk_WarmUp.Click
        If Chk_WarmUp.Checked = True Then
            InclWu = "Y"
            Chk_WarmUp.Text = "Warm-Up pilots ARE included in calculations"
        Else
            InclWu = "N"
            Chk_WarmUp.Text = "Warm-Up pilots are NOT included in calculations"
        End If

        ' The setting is saved before the list is rebuilt, because ComboSeq_SelectedIndexChanged
        ' reads InclWu back from storage rather than using the value set here.
        PutSeqWuPstatus(CStr(SequenceNumber).PadLeft(2, "0"c), InclWu)

        ComboSeq_SelectedIndexChanged(sender, e)
    End Sub
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles Menu_Photo.Click, ToolStrip_Photo.Click
        Photo_OnOrOff()
        DoFlagSettings(sender, e)
    End Sub
    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles Menu_Logo.Click, ToolStrip_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub
    Private Sub Menu_Flags_Click(sender As Object, e As EventArgs) Handles ToolStrip_Flags.Click, Menu_Flags.Click
        NatFlag_OnOrOff()
        DoFlagSettings(sender, e)
    End Sub
    Private Sub Btn_LinkPhoto_Click(sender As Object, e As EventArgs) Handles Menu_PhotoManager.Click, ToolStrip_PhotoManager.Click
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        With Frm_PhotoManager
            .ShowDialog()
        End With
    End Sub
    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Defaults.Click, ToolStrip_UserOptions.Click
        Frm_UserSettings.ShowDialog()
        DoFlagSettings(sender, e)
    End Sub
    Private Sub HelpSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Info.Click, ToolStrip_Help.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles Menu_Lock.Click, ToolStrip_SeqLocking.Click
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_SequenceLocking.ShowDialog()

        SetLockImage(Pbx_Lock)

        ' Reads the form-wide OK flag as it stands once the locking dialog returns.
        If OK = True Then
            Lab_SeqCompleted.Text = TxtFinshd
        Else
            Lab_SeqCompleted.Text = TxtNotFin
        End If
        Me.Refresh()
    End Sub
    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Margins.Click, ToolStrip_Margins.Click
        Frm_MainForm.PageSetUpForPrinting(e, New EventArgs)
    End Sub
    Private Sub FairPlayProcessLogsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Logs.Click, ToolStrip_FairPlay.Click
        Frm_MainForm.menu_results_processlogs_Click(e, New EventArgs)
    End Sub
    ''' <summary>
    ''' Cut rows are skipped. Output is then switched on directly rather than through
    ''' CheckForChecks.
    ''' </summary>
    Private Sub Btn_SelectAll_Click(sender As Object, e As EventArgs) Handles Btn_SelectAll.Click
        Dim a As Integer
        For a = 0 To LstV_Pmark.Items.Count - 1
            If LstV_Pmark.Items(a).ForeColor <> Color.DarkRed Then
                LstV_Pmark.Items(a).Checked = True
            End If
        Next a
        OutputOn_SaveOff(Nothing, Btn_Output)

        ShowAllSelectedLabel(sender, e)
    End Sub
    ''' <summary>
    ''' Unchecks every row and switches back to the Save state. ComboSeq_SelectedIndexChanged calls
    ''' it at the end of each rebuild.
    ''' </summary>
    Private Sub Btn_ClearAll_Click(sender As Object, e As EventArgs) Handles Btn_ClearAll.Click
        Dim a As Integer
        For a = 0 To LstV_Pmark.Items.Count - 1
            LstV_Pmark.Items(a).Checked = False
        Next a
        SaveOn_OutputOff(Nothing, Btn_Output)
    End Sub
    ''' <summary>
    ''' Turns a click into a check toggle. Cut rows are deselected and unchecked, each selected row
    ''' flips its check, and then all selection is cleared.
    ''' </summary>
    Private Sub LstV_Pmark_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles LstV_Pmark.ItemSelectionChanged
        Dim a As Integer
        For a = 0 To LstV_Pmark.Items.Count - 1
            If LstV_Pmark.Items(a).ForeColor = Color.DarkRed Then
                LstV_Pmark.Items(a).Selected = False
                LstV_Pmark.Items(a).Checked = False
            End If
            If LstV_Pmark.Items(a).Selected = True And LstV_Pmark.Items(a).Checked = False Then
                LstV_Pmark.Items(a).Checked = True
            ElseIf LstV_Pmark.Items(a).Selected = True And LstV_Pmark.Items(a).Checked = True Then
                LstV_Pmark.Items(a).Checked = False
            End If
            ' The toggle must happen before Selected is cleared. Clearing it raises this event
            ' again, and that nested pass finds the row unselected and leaves its check alone.
            LstV_Pmark.Items(a).Selected = False
        Next a
        'Should allow user to click on 1 or more items to check/uncheck them ...
    End Sub
    Private Sub CheckForItemsChecked()
        ' From here CheckForChecks runs on every tick, every 250 ms, keeping the Output/Save state
        ' in step with the checkboxes.
        Timer_ItemsChecked.Interval = 250
        Timer_ItemsChecked.Start()
    End Sub

    ''' <summary>
    ''' Also called directly after a rebuild. Cut rows are forced unchecked first so they cannot
    ''' count; one checked row then turns Output on, and none turns Save on.
    ''' </summary>
    Private Sub CheckForChecks() Handles Timer_ItemsChecked.Tick
        Dim a As Integer

        ' CBool(1) is True, so Case y is the branch taken when OK is True.
        Dim y As Boolean = CBool(1)

        For a = 0 To LstV_Pmark.Items.Count - 1
            If LstV_Pmark.Items(a).ForeColor = Color.DarkRed Then
                LstV_Pmark.Items(a).Checked = False
            End If
        Next a

        OK = False
        For a = 0 To LstV_Pmark.Items.Count - 1
            If LstV_Pmark.Items(a).Checked = True Then
                OK = True
                Exit For
            End If
        Next a

        Select Case OK
            Case y
                OutputOn_SaveOff(Nothing, Btn_Output)
            Case Else
                SaveOn_OutputOff(Nothing, Btn_Output)
        End Select
    End Sub
    Private Sub ShowAllSelectedLabel(sender As Object, e As EventArgs)
        If Pcnt > 0 Then
            With Lab_AllSelected
                .Visible = True
                ' Update repaints the label at once, before GetSelectedPilots runs, and the 1500
                ' ms timer is then started for it.
                .Update()
                Timer_LabAllSelected.Interval = 1500
                Timer_LabAllSelected.Start()
                GetSelectedPilots()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Each sort option stores its code in character 16 of Flags (1 first name, 2 last name, 3
    ''' acreg, 4 pilot number, 5 fly order) and attaches a matching comparer, which re-sorts the
    ''' ListView at once. SortBy is the column: 1 for both name sorts, since one column holds both
    ''' names, 2 for acreg and 0 for the number.
    ''' </summary>
    Private Sub Opt_PsortFname_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_PsortFname.CheckedChanged
        GetxFlags()
        Mid(Flags, 16, 1) = "1"
        PutxFlags()
        SortBy = 1 : SortAscend = True
        LstV_Pmark.Sorting = SortOrder.Ascending
        LstV_Pmark.ListViewItemSorter = New LvSortCol_FirstName
    End Sub
    Private Sub Opt_PsortSname_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_PsortSname.CheckedChanged
        GetxFlags()
        Mid(Flags, 16, 1) = "2"
        PutxFlags()
        SortBy = 1 : SortAscend = True
        LstV_Pmark.Sorting = SortOrder.Ascending
        LstV_Pmark.ListViewItemSorter = New LvSortCol_LastName
    End Sub
    Private Sub Opt_PsortAcReg_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_PsortAcReg.CheckedChanged
        GetxFlags()
        Mid(Flags, 16, 1) = "3"
        PutxFlags()
        SortBy = 2 : SortAscend = True
        LstV_Pmark.Sorting = SortOrder.Ascending
        LstV_Pmark.ListViewItemSorter = New LvSortCol_AllText
    End Sub
    Private Sub Opt_PsortPnum_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_PsortPnum.CheckedChanged
        GetxFlags()
        Mid(Flags, 16, 1) = "4"
        PutxFlags()
        SortBy = 0 : SortAscend = True
        LstV_Pmark.Sorting = SortOrder.Ascending
        LstV_Pmark.ListViewItemSorter = New LvSortCol_Value
    End Sub
    Private Sub Opt_PsortFlyOrd_CheckedChanged(sender As Object, e As EventArgs)
        GetxFlags()
        Mid(Flags, 16, 1) = "5"
        PutxFlags()
        SortBy = 5 : SortAscend = True
        LstV_Pmark.Sorting = SortOrder.Ascending
        LstV_Pmark.ListViewItemSorter = New RegPilotSortFlyOrd
    End Sub
    ''' <summary>
    ''' Every Flags change here follows the same pattern: GetxFlags, a one-character Mid edit, then
    ''' PutxFlags. The Mid statement overwrites in place and never lengthens Flags, so Flags must
    ''' already reach position 3.
    ''' </summary>
    Private Sub Chk_BoxErrors_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_BoxErrors.CheckedChanged
        GetxFlags()
        If Chk_BoxErrors.Checked Then
            Mid(Flags, 3, 1) = "B"
        Else
            Mid(Flags, 3, 1) = "N"
        End If
        PutxFlags()
    End Sub
    ''' <summary>
    ''' Position 45 holds the fly-order number choice as Y/N, and position 43 below holds the pilot
    ''' number choice.
    ''' </summary>
    Private Sub Chk_FlyOrdNumber_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_FlyOrdNumber.CheckedChanged
        GetxFlags()
        If Chk_FlyOrdNumber.Checked Then
            Mid(Flags, 45, 1) = "Y"
        Else
            Mid(Flags, 45, 1) = "N"
        End If
        PutxFlags()
    End Sub
    Private Sub Chk_PilotNumber_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_PilotNumber.CheckedChanged
        GetxFlags()
        If Chk_PilotNumber.Checked Then
            Mid(Flags, 43, 1) = "Y"
        Else
            Mid(Flags, 43, 1) = "N"
        End If
        PutxFlags()
    End Sub
    Private Sub ToolStrip_ScoreAdjustment_Click(sender As Object, e As EventArgs) Handles ToolStrip_ScoreAdjustment.Click
        ScoreFactors_Show(Me)
    End Sub
    ''' <summary>
    ''' The Boolean that SetLockImage returns after the flip sets both Slock and the label, keeping
    ''' them in step with the stored lock.
    ''' </summary>
    Private Sub LockBtn_FlipStatus(sender As Object, e As EventArgs) Handles Pbx_Lock.Click
        FlipSequenceLock()
        Select Case SetLockImage(Pbx_Lock)
            Case True
                Slock = "Y"
                Lab_SeqCompleted.Text = TxtFinshd
            Case Else
                Slock = "N"
                Lab_SeqCompleted.Text = TxtNotFin
        End Select
        Me.Refresh()
    End Sub
    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Me.Close()
    End Sub
    Private Sub Frm_ProcMarkSheets_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The current sequence group is saved only when ComboSeq has items. The context file is
        ' saved and the main menus are restored on every close, including the one forced when no
        ' marks exist.
        If ComboSeq.Items.Count > 0 Then
            Combo_SaveCurrentSeqGrp(ComboSeq, Me)
        End If
        SaveCtxFile()
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
    End Sub
End Class
