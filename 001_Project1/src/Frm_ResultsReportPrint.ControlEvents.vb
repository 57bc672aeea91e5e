' Handles the controls of the results report printing form. Radio buttons, check boxes and menu
' items write the user's choices into the shared Flags string or into keyed settings through PutX,
' then persist them with SaveCtxFile. Menu items open other dialogs and, once those close, rebuild
' the report combo, sequence data or flag settings so the form shows what changed there. A
' rank-tracking mode, switched by the recycle_yn setting, swaps panels and resizes the form.
' RefreshRepeatData, the min/max pilot boxes and the Timer_Repeats tick keep recycle_start and
' recycle_stop in range, and BuildRepeatData counts order reversals between consecutive sequences
' in the AllDat grid.
Partial Class Frm_ResultsReportPrint
    Inherits System.Windows.Forms.Form

#Region "CONTROL FUNCTIONS"
    Private Sub Rad_DisqIncluded_Click(sender As Object, e As EventArgs) Handles Lab_DisqAsText.Click, Rad_DisqAsText.Click, Rad_DisqAsBlank.Click, Rad_DisqExcluded.Click
        Dim d As String

        ' Clicking the label whose text is the quoted word is turned into a click on
        ' Rad_DisqAsText. PerformClick raises this same handler for the radio, so the setting is
        ' written and saved in that nested call and then again here.
        If sender.text = Chr(34) & "Disq." & Chr(34) Then
            Rad_DisqAsText.PerformClick()
        End If
        ' Any state other than text or blank, including no radio checked, records E.
        If Rad_DisqAsText.Checked Then
            d = "D"
        ElseIf Rad_DisqAsBlank.Checked Then
            d = "B"
        Else
            d = "E"
        End If
        PutX(trpt & "disq", d)
        ' Only the excluded choice calls FPS_DisqualMsg.
        If sender.name = "Rad_DisqExcluded" Then
            FPS_DisqualMsg(Combo_Reports)
        End If
        SaveCtxFile()
    End Sub
    Private Sub Rad_UnmarkedIncluded_Click(sender As Object, e As EventArgs) Handles Rad_IncludeUnmarked.Click, Rad_ExcludeUnmarked.Click
        Dim e1 As String
        ' Anything other than the include radio being checked records E under the trpt-prefixed
        ' unmarked key.
        If Rad_IncludeUnmarked.Checked Then
            e1 = "I"
        Else
            e1 = "E"
        End If
        PutX(trpt & "unmarked", e1)
        SaveCtxFile()
    End Sub
    Private Sub Rad_TxtOnly_click(sender As Object, e As EventArgs) Handles Rad_TxtOnly.Click, Rad_PhotoTxt.Click, Pbx_TxtOnly.Click, Pbx_PhotoTxt.Click
        Dim t1, t2 As String
        t1 = sender.name.ToString
        t2 = sender.name.ToString
        ' The picture boxes are extra click targets for the two choices, so the matching radio is
        ' checked explicitly because a picture box click does not check it. Position 29 of Flags
        ' holds T or P.
        If t2 = "Rad_TxtOnly" Or t2 = "Pbx_TxtOnly" Then
            Rad_TxtOnly.Checked = True
            Mid(Flags, 29, 1) = "T"
        Else
            Rad_PhotoTxt.Checked = True
            Mid(Flags, 29, 1) = "P"
        End If
        PutxFlags()
        SaveCtxFile()
    End Sub
    Private Sub Rad_RepSort_Click(sender As Object, e As EventArgs) Handles Rad_RepSortAlph.Click, Rad_RepSortNum.Click
        ReportsComboSort(Combo_Reports, Rad_RepSortNum)
    End Sub
    Private Sub Chk_Footer_click(sender As Object, e As EventArgs) Handles Chk_Footer.Click
        ' Flags is reloaded first so that only position 74 changes and the rest of the string
        ' keeps its stored values.
        GetxFlags()
        If Chk_Footer.Checked Then
            Mid(Flags, 74, 1) = "Y"
        Else
            Mid(Flags, 74, 1) = "N"
        End If
        PutxFlags()
        SaveCtxFile()
    End Sub
    Private Sub ReportsDesignerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStrip_Designer.Click, Menu_Designer.Click
        Frm_ResultsReportsCreate.ShowDialog()
        ' The context file is reloaded because the designer dialog may have changed the stored
        ' reports. The form is then put back at its previous position, and the combo is rebuilt.
        LoadCtxFile()
        Xloc = Xwas
        Yloc = Ywas
        LocateForm(Me, Xloc, 70, Yloc, 35)
        ReportsComboBuild(Combo_Reports)
        GetxFlags()
        ' Position 39 of Flags stores the report number as a character code offset by 32. For
        ' example, "#" (code 35) gives report 3, which selects combo index 2.
        ReportNmbr = Asc(Mid(Flags, 39, 1)) - 32
        Combo_Reports.SelectedIndex = ReportNmbr - 1
    End Sub
    Private Sub ShowFPScriteriaForm(sender As Object, e As EventArgs) Handles ToolStrip_ShowFPScriteria.Click
        Frm_FPS_Criteria.ShowDialog()
        ' The FPS label is refreshed because the criteria dialog may have changed the FPS
        ' settings.
        Set_FPSstatus(sender, e)
    End Sub
    Private Sub ToolStrip_Locking_Click(sender As Object, e As EventArgs) Handles ToolStrip_SeqLock.Click, Menu_SeqLock.Click
        Frm_SequenceLocking.ShowDialog()
        SeqData()
    End Sub
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles Ctx_PhotoManager.Click, Menu_Photo.Click
        Frm_PhotoManager.ShowDialog()
    End Sub
    Private Sub LinkedSequences_Review(sender As Object, e As EventArgs) Handles OutputCheck.Click, Btn_RptInfo.Click, Menu_OutputCheck.Click, CtxMenu_LinkedSequences.Click
        ' The report number is read from characters 4 and 5 of the selected item. An item with
        ' "07" there gives 7. The full text is kept so the same item can be found again after the
        ' rebuild.
        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        CopyString = Combo_Reports.SelectedItem.ToString
        Frm_ResultsReportInfo.PorW = "Print"
        Frm_ResultsReportInfo.ShowDialog()
        ReportsComboBuild(Combo_Reports)
        ' The item is reselected by exact text match. If no item matches, the selection is left as
        ' the rebuild set it.
        For i = 0 To Combo_Reports.Items.Count - 1
            If Combo_Reports.Items(i).ToString = CopyString Then
                Combo_Reports.SelectedIndex = i
            End If
        Next
        SeqData()
        If SetWUpilotsInfo() = True Then
            ShowWUmsg = True
        Else
            ShowWUmsg = False
        End If
        ' Focus goes back to whichever sort radio is checked.
        If Rad_RepSortAlph.Checked Then
            Rad_RepSortAlph.Focus()
        Else
            Rad_RepSortNum.Focus()
        End If
    End Sub
    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click
        Frm_UserSettings.ShowDialog()
        ' DoFlagSettings reapplies the stored settings after the dialog closes. The highlight and
        ' flag toggles below call it for the same reason.
        DoFlagSettings()
    End Sub
    Private Sub Menu_HeldScoreSheetList_Click(sender As Object, e As EventArgs) Handles Menu_HeldScoreSheetList.Click
        HeldScoreSheetList(sender, e)
    End Sub
    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles Toolstrip_Highlight.Click, Menu_Highlight.Click
        Highlighter_Setting()
        DoFlagSettings()
    End Sub
    Private Sub HelpSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpSystemToolStripMenuItem.Click, Menu_Info.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub
    Private Sub ToolStrip_Flags_Click(sender As Object, e As EventArgs) Handles ToolStrip_Flags.Click
        NatFlag_OnOrOff()
        DoFlagSettings()
    End Sub
    Private Sub ToolStripMenu_LogoPrinting_Click(sender As Object, e As EventArgs) Handles ToolStripMenu_LogoPrinting.Click, Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub
    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStrip_Margins.Click, Menu_Margins.Click
        Frm_MainForm.PageSetUpForPrinting(e, New EventArgs())
    End Sub
    Private Sub ToolStrip_ScoreAdjustment_Click(sender As Object, e As EventArgs) Handles ToolStrip_ScoreAdjustment.Click
        ScoreFactors_Show(Me)
    End Sub
    Private Sub Set_FPSstatus(sender As Object, e As EventArgs)
        ' The label depends on the year threshold 18 and the two FPS flags. For example, year 17
        ' with FPS2 on and recalc off shows "FPS2". Year 18 or later with FPS2 on and recalc off
        ' falls through to the final branch and shows a blank label.
        If ContFileYear < 18 And FPS2 And FPS2_Recalc Then
            Lab_FPS2status.Text = "FPS2" & vbCrLf & "Recalc"
        ElseIf ContFileYear < 18 And FPS2 And Not FPS2_Recalc Then
            Lab_FPS2status.Text = "FPS2"
        ElseIf ContFileYear < 18 And Not FPS2 Then
            Lab_FPS2status.Text = ""
        ElseIf ContFileYear >= 18 And FPS2 And FPS2_Recalc Then
            Lab_FPS2status.Text = "Recalc"
        ElseIf ContFileYear >= 18 And Not FPS2 Then
            Lab_FPS2status.Text = "FPS1"
        Else
            Lab_FPS2status.Text = ""
        End If
    End Sub
    Private Sub FPStracking_YN(sender As Object, e As EventArgs) Handles ToolStrip_RankTrack.Click
        Dim Tmp As String

        ' Any value other than Y, including an unset one, becomes Y, so the first click turns
        ' tracking on. SetFormType then redraws the form for the new mode.
        Tmp = GetX("recycle_yn")
        If Tmp = "Y" Then
            Tmp = "N"
        Else
            Tmp = "Y"
        End If
        PutX("recycle_yn", Tmp)
        SetFormType(sender, e)
    End Sub
    Private Sub ShowResultInNotepad() Handles ToolStrip_ResultInNotepad.Click
        Dim TempS As String
        GetxFlags()
        ' This toggle follows the same rule: anything but Y at position 14 becomes Y.
        TempS = Mid(Flags, 14, 1)
        If TempS <> "Y" Then
            Mid(Flags, 14, 1) = "Y"
        Else
            Mid(Flags, 14, 1) = "N"
        End If
        PutxFlags()
        SaveCtxFile()
        DoFlagSettings()
    End Sub
    Private Sub ToolStrip_FPSlogs_Click(sender As Object, e As EventArgs) Handles ToolStrip_FPSlogs.Click
        Frm_MainForm.menu_results_processlogs_Click(sender, e)
    End Sub
    Private Sub ToolStrip_CreateFPSgrades_Click(sender As Object, e As EventArgs) Handles ToolStrip_CreateFPSgrades.Click
        Frm_ResultsCSVmarksfile.ShowDialog()
    End Sub
#End Region
#Region "RANK TRACKING FUNCTIONS"
    Private Sub SetFormType(sender As Object, e As EventArgs)
        Dim TmpForm As String

        ' Any value except Y gives the normal layout. In tracking mode the form uses the FrmRpt
        ' height, the panels move, and text and CSV output are disabled.
        TmpForm = GetX("recycle_yn")
        If TmpForm <> "Y" Then
            Me.Height = FrmNrm
            Panel_Normal.Visible = True
            Panel_RankTracker.Visible = False
            Panel_Output.Location = New Point(6, 503)
            ToolStrip_RankTrack.Text = "Pilot Rank Tracking off - click to turn on"
            OutputText.Enabled = True
            OutputCSV.Enabled = True
            Output_Print.Enabled = True
            OutputPreview.Enabled = True
            Lab_Ranked.Visible = False

        Else
            Me.Height = FrmRpt
            Panel_Normal.Visible = False
            Panel_RankTracker.Visible = True
            Panel_RankTracker.Location = New Point(8, 106)
            Panel_Output.Location = New Point(6, 341)
            ToolStrip_RankTrack.Text = "Pilot Rank Tracking on - click to turn off"
            OutputText.Enabled = False
            OutputCSV.Enabled = False

            ' RefreshRepeatData saves the box values and rewrites them. The lines after it reload
            ' the stored start and stop values into CalcFrom, CalcUntil and the boxes.
            RefreshRepeatData(sender, e, ReportNmbr)
            SetCheckBoxes()

            CalcFrom = Val(GetX("recycle_start"))
            CalcUntil = Val(GetX("recycle_stop"))

            Txt_MinPilots.Text = CalcFrom
            Txt_MaxPilots.Text = CalcUntil

        End If
        ' The cover panel is raised again after the panels have been shown, hidden and moved.
        Pan_JoinCover.BringToFront()
    End Sub
    Private Sub RefreshRepeatData(sender As Object, e As EventArgs, RptNum As Integer)
        Dim SeqPts As Integer
        ' A report number outside the accepted range is replaced by the one read from characters 4
        ' and 5 of the selected combo item.
        If RptNum < 1 Or RptNum > Combo_Reports.Items.Count - 1 Then
            RptNum = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        End If
        Dim TmpData As String
        ' The key uses the number padded to three digits. Report 7 reads "report007_seqs".
        TmpData = GetX("report" & String.Concat(RptNum).PadLeft(3, "0") & "_seqs")
        ' Each sequence takes two characters, so "0305" gives two sequences. With exactly one
        ' sequence, Val of that pair gives its sequence number.
        NumSeqs = Len(TmpData) / 2
        ' ********************** unlink a linked report for the rank tracking
        If NumSeqs = 1 Then
            SequenceNumber = Val(TmpData)
        Else
            SequenceNumber = 0
        End If
        GetxFlags()
        NumPts = PilotCount
        ' Only single-sequence reports are processed. Any other count shows a warning and disables
        ' print and preview.
        Select Case NumSeqs
            Case 1
                Dim LinkSeq As Boolean
                Dim Ptrsq As Integer
                LinkSeq = True
                Ptrsq = 1
                ' NumPts is seeded from PilotCount and then tested after Refresh_FoSeq. Zero means
                ' no flying order or no pilots in it.
                Refresh_FoSeq(LinkSeq, Ptrsq, NumWups, SeqPts, NumPts)
                Select Case NumPts
                    Case 0
                        Lab_FOinfo.ForeColor = Color.DarkRed
                        Lab_FOinfo.BackColor = Color.Yellow
                        Lab_FOinfo.Text = "No Flying Order or no Pilots in it!"
                    Case Else
                        FO_All = GetRptPltsWithMarks(FO_All, SequenceNumber)
                        Lab_FOinfo.ForeColor = Color.DarkBlue
                        Lab_FOinfo.BackColor = Color.Transparent
                        ' Fpts, the upper bound of FO_All, becomes the ceiling for the
                        ' maximum-pilots box. The timer check clamps to it as well.
                        Fpts = UBound(FO_All)
                        Lab_FOinfo.Text = "Pilots in this Flying Order with scores to assess = " & String.Concat(Fpts)
                        Txt_MaxPilots.Text = Fpts
                        Txt_MaxPilots.Refresh()
                End Select
            Case Else
                Lab_FOinfo.ForeColor = Color.DarkRed
                Lab_FOinfo.BackColor = Color.Yellow
                Lab_FOinfo.Text = "This report handles " & NumSeqs & " sequences - too many!"
                Output_Print.Enabled = False
                OutputPreview.Enabled = False
        End Select

        ' The values are saved first and then reloaded through Val, so a stored "005" is shown as
        ' 5.
        SaveStartAndEndNumbers(sender, e)
        Txt_MinPilots.Text = Val(GetX("recycle_start"))
        Txt_MaxPilots.Text = Val(GetX("recycle_stop"))
        SetCheckBoxes()
        ' Starting the timer runs the range check on its next tick.
        Timer_Repeats.Start()
    End Sub
    Private Sub Txt_MinMaxPilots_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MinPilots.KeyPress, Txt_MaxPilots.KeyPress
        Dim strt As Integer
        Dim ThisbxName As String

        ThisbxName = sender.name
        Dim sTemp As String

        ' Backspace (code 8) is applied by hand: the character before the cursor is removed and
        ' the cursor moves back one. Because 8 is below 48, the digit test below then marks the
        ' key handled, so the box does not delete a second character. With the cursor at the
        ' start, Remove throws and the catch leaves the text as it was.
        If Asc(e.KeyChar) = 8 Then
            Try
                If ThisbxName = "Txt_MinPilots" Then
                    strt = Txt_MinPilots.SelectionStart
                    sTemp = Txt_MinPilots.Text
                    sTemp = sTemp.Remove(strt - 1, 1)
                    Txt_MinPilots.Text = sTemp
                    Txt_MinPilots.SelectionStart = strt - 1
                Else
                    strt = Txt_MaxPilots.SelectionStart
                    sTemp = Txt_MaxPilots.Text
                    sTemp = sTemp.Remove(strt - 1, 1)
                    Txt_MaxPilots.Text = sTemp
                    Txt_MaxPilots.SelectionStart = strt - 1
                End If

            Catch ex As Exception
            End Try
        End If

        'digits only
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If

        Timer_Repeats.Start()
    End Sub
    Private Sub Txt_MinMaxPilots_ValCheck(sender As Object, e As EventArgs) Handles Timer_Repeats.Tick
        ' The timer is stopped first so the check runs once per start. Val turns an empty box into
        ' 0.
        Timer_Repeats.Stop()
        Txt_MinPilots.Text = Val(Txt_MinPilots.Text)
        ' The minimum is raised to 3 and the maximum is capped at Fpts. For example, min 1 becomes
        ' 3, and max 40 with Fpts 25 becomes 25.
        If Val(Txt_MinPilots.Text) < 3 Then
            Txt_MinPilots.Text = "3"
        End If
        Txt_MaxPilots.Text = Val(Txt_MaxPilots.Text)
        If Val(Txt_MaxPilots.Text) > Fpts Then
            Txt_MaxPilots.Text = Fpts
        End If
        SaveStartAndEndNumbers(sender, e)
        ' Text and CSV output are re-enabled here, after SaveStartAndEndNumbers has switched them
        ' off, so the order of these lines matters.
        OutputText.Enabled = True
        OutputCSV.Enabled = True
    End Sub
    Private Sub ShowWUmessage() Handles Timer_WarmUp.Tick
        ' This is a one-shot timer that hides the warm-up panel.
        Timer_WarmUp.Stop()
        Pan_WarmUpMessage.Visible = False
    End Sub

#End Region

#Region "COMMON SUBROUTINES"

    Private Sub SaveStartAndEndNumbers(sender As Object, e As EventArgs)
        CalcFrom = Val(Txt_MinPilots.Text)
        CalcUntil = Val(Txt_MaxPilots.Text)
        ' The values are only stored when both are above zero, padded to three digits, so 5 is
        ' stored as "005". Print and preview stay available for a single-sequence report, or
        ' whenever tracking is off. Text and CSV are always switched off here, and callers that
        ' want them must re-enable them afterwards.
        If CalcFrom > 0 And CalcUntil > 0 Then
            PutX("recycle_start", String.Concat(CalcFrom).PadLeft(3, "0"))
            PutX("recycle_stop", String.Concat(CalcUntil).PadLeft(3, "0"))
        End If
        Output_Print.Enabled = (NumSeqs = 1 Or GetX("recycle_yn") <> "Y")
        OutputPreview.Enabled = (NumSeqs = 1 Or GetX("recycle_yn") <> "Y")
        OutputText.Enabled = False
        OutputCSV.Enabled = False
    End Sub
    Private Sub Chk_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Text.Click, Chk_Graphic.Click, Chk_Scores.Click
        ' The three boxes are encoded as one digit: none 0, text 1, graphic 2, scores 3,
        ' text+graphic 4, text+scores 5, graphic+scores 6, all 7. The digit is stored and then
        ' read back by SetCheckBoxes, which redraws the boxes from it.
        If Not Chk_Text.Checked And Not Chk_Graphic.Checked And Not Chk_Scores.Checked Then
            PrgRpts = "0"
        ElseIf Chk_Text.Checked And Not Chk_Graphic.Checked And Not Chk_Scores.Checked Then
            PrgRpts = "1"
        ElseIf Not Chk_Text.Checked And Chk_Graphic.Checked And Not Chk_Scores.Checked Then
            PrgRpts = "2"
        ElseIf Not Chk_Text.Checked And Not Chk_Graphic.Checked And Chk_Scores.Checked Then
            PrgRpts = "3"
        ElseIf Chk_Text.Checked And Chk_Graphic.Checked And Not Chk_Scores.Checked Then
            PrgRpts = "4"
        ElseIf Chk_Text.Checked And Not Chk_Graphic.Checked And Chk_Scores.Checked Then
            PrgRpts = "5"
        ElseIf Not Chk_Text.Checked And Chk_Graphic.Checked And Chk_Scores.Checked Then
            PrgRpts = "6"
        Else
            PrgRpts = "7"

        End If
        PutX("recycle_type", PrgRpts)
        SetCheckBoxes()
    End Sub
    Private Sub SetCheckBoxes()
        ' This reverses the encoding in Chk_CheckedChanged. Any stored value other than 0 to 6,
        ' including an unset one, ticks all three boxes. In RefreshRepeatData this runs after
        ' SaveStartAndEndNumbers, so its single-sequence rule decides print and preview there.
        PrgRpts = GetX("recycle_type")
        If PrgRpts = "0" Then
            OutputPreview.Enabled = False
            Output_Print.Enabled = False
            Chk_Text.Checked = False
            Chk_Graphic.Checked = False
            Chk_Scores.Checked = False
            NoReportsMessage()
        Else
            OutputPreview.Enabled = (NumSeqs = 1)
            Output_Print.Enabled = (NumSeqs = 1)

            Select Case PrgRpts
                Case "1"
                    Chk_Text.Checked = True
                    Chk_Graphic.Checked = False
                    Chk_Scores.Checked = False
                Case "2"
                    Chk_Text.Checked = False
                    Chk_Graphic.Checked = True
                    Chk_Scores.Checked = False
                Case "3"
                    Chk_Text.Checked = False
                    Chk_Graphic.Checked = False
                    Chk_Scores.Checked = True
                Case "4"
                    Chk_Text.Checked = True
                    Chk_Graphic.Checked = True
                    Chk_Scores.Checked = False
                Case "5"
                    Chk_Text.Checked = True
                    Chk_Graphic.Checked = False
                    Chk_Scores.Checked = True
                Case "6"
                    Chk_Text.Checked = False
                    Chk_Graphic.Checked = True
                    Chk_Scores.Checked = True
                Case Else
                    Chk_Text.Checked = True
                    Chk_Graphic.Checked = True
                    Chk_Scores.Checked = True
            End Select
        End If
    End Sub
    Private Function NoReportsMessage()
        ' The message is shown only while FormIsShowing is set, so calls made at other times stay
        ' silent. The parts of Msg_Text are joined with ¦.
        If FormIsShowing Then
            Msg_Text = "No reports selected ..."
            Msg_Text = Msg_Text & "¦Please tick at least one Output Report checkbox"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "O"
            ShowMessage(Me)
        End If
        Return Nothing
    End Function
    Private Function CheckFPSformSaveRequired()
        ' The shared OK becomes False only when the criteria form exists, has unsaved updates, and
        ' the user picks the first button, which returns Y. In every other case it returns True.
        OK = True
        If Frm_FPS_Criteria.Created = True Then
            If Frm_FPS_Criteria.IsUpdated = True Then
                Msg_Text = "Just a moment ..."
                Msg_Text = Msg_Text & "¦Looks like the FPS Criteria form needs to be Saved first"
                Msg_BtnTxt = "Stop to Save that form¦Keep going anyway"
                Msg_BtnDlg = "YN"
                Msg_Type = "E"
                If ShowMessage(Me) = "Y" Then
                    OK = False
                End If
            End If
        End If
        Return OK
    End Function
    Private Sub FileTheData(ByVal FileName As String)

        Dim k As String = ""
        ' The output has rows 1 to CalcUntil+2 and columns 0 to (CalcUntil-CalcFrom+1)*2, each
        ' followed by a tab. With CalcFrom 3 and CalcUntil 10, that is 12 rows of 17 columns.
        For dbi = 1 To CalcUntil + 2
            For dbt = 0 To (CalcUntil - CalcFrom + 1) * 2
                k = k & AllDat(dbt, dbi) & TAB
            Next
            k = k & vbCrLf
        Next
        ' If the write fails, a message is shown and the routine returns.
        Try
            FileTx(DirWork & FileName, k)
        Catch ex As Exception
            Msg_Text = "File not Saved ..."
            Msg_Text = Msg_Text & "¦Couldn't Save file " & DirWork & "/AllData.csv"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)
            Exit Sub
        End Try
    End Sub
    Private Sub Frm_ResultsRun_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' On close, the main form's file-open menus are re-enabled and the info form is closed.
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        Frm_ResultsReportInfo.Close()
    End Sub
#End Region

#Region "NORMAL FORM REPORT RELATED"

    Private Sub BuildRepeatData()

        Dim LastOne, CF, CP, I, P, PP As Integer
        Dim CpilX, PpilX, TempChar As String

        ' ReDim clears any earlier contents. The first index is the sequence, the second is the
        ' rank position, and the last first-index slot holds per-pilot values.
        ReDim RnkPrg(Itns + 2, Npts + 2) 'Counting the number of prog_ranks for each pilot on the card. Should be 1 but allows for 2 (e.g. must fly 2 times)
        For I = 1 To Itns + 1
            For P = 1 To Npts + 1
                If AllDat((I - 1) * 2, P) > "" Then
                    RnkPrg(I, P) = AllDat((I - 1) * 2, P)
                Else
                    If I > 1 Then
                        RnkPrg(I, Npts + 1) = AllDat((I - 1) * 2, Npts + 1)

                    End If
                    Exit For
                End If
            Next
        Next
        'repeat runs
        For I = 1 To UBound(RnkPrg, 2) - 1 'this is the rank at the end of each sequence
            ' The second-last column of AllDat is formatted with Df2 so sequence ranks compare as
            ' equal-format strings.
            TempChar = AllDat(UBound(AllDat, 1) - 1, I)
            RnkPrg(UBound(RnkPrg, 1), I) = Format(Val(TempChar), Df2) 'for comparison of sequence rank
        Next
        ' The window of ranks examined starts at CalcFrom+1 and grows by one for each later
        ' sequence.
        LastOne = CalcFrom + 1
        For CF = 2 To Itns
            For CP = LastOne To 2 Step -1
                CpilX = RnkPrg(CF, CP)
                ' Entries equal to the sequence's row Npts+1 value are skipped.
                If CpilX <> RnkPrg(CF, Npts + 1) Then 'Not last one
                    OK = False
                    For PP = LastOne - 1 To 1 Step -1
                        If RnkPrg(CF - 1, PP) = CpilX Then 'found it !!!
                            'Now let's check what they flew before
                            For I = CP - 1 To 1 Step -1
                                PpilX = RnkPrg(CF, I)
                                For P = PP To LastOne
                                    TempChar = RnkPrg(CF - 1, P)
                                    If TempChar = "" Then 'flew unranked
                                        Exit For
                                    End If
                                    If TempChar = PpilX Then 'found him
                                        RnkPrg(0, CF) = Val(RnkPrg(0, CF)) + 1 'count as a repeat
                                        Exit For
                                    End If
                                Next P
                            Next I
                        End If
                    Next PP
                End If
            Next CP
            LastOne = LastOne + 1
        Next CF
    End Sub

#End Region

End Class
