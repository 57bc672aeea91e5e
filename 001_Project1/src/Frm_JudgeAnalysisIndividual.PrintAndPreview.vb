Partial Public Class Frm_JudgeAnalysisIndividual
    Inherits System.Windows.Forms.Form


    Private Sub ShowColourCodes(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' The key sits at fixed offsets from the page margins, in two columns (+785 and +875) and
        ' two rows (+6 and +20) with 20 x 12 swatches. The fifth argument picks each swatch style,
        ' so keep it paired with its label.
        e.Graphics.DrawString("Colour codes:", FntArial_07B, Brushes.Black, _
         PmrgL + 785, PmrgT - 8)

        DrawRoundedRectangle(e, PmrgL + 785, PmrgT + 6, 20, 12, 3, 2)
        e.Graphics.DrawString("= Own nation", FntArial_07I, Brushes.Black, _
         PmrgL + 808, PmrgT + 6)

        DrawRoundedRectangle(e, PmrgL + 875, PmrgT + 6, 20, 12, 1, 2)
        e.Graphics.DrawString("= Panel or neutral", FntArial_07I, Brushes.Black, _
         PmrgL + 898, PmrgT + 6)

        DrawRoundedRectangle(e, PmrgL + 785, PmrgT + 20, 20, 12, 2, 2)
        e.Graphics.DrawString("= Low value", FntArial_07I, Brushes.Black, _
         PmrgL + 808, PmrgT + 20)

        DrawRoundedRectangle(e, PmrgL + 875, PmrgT + 20, 20, 12, 4, 2)
        e.Graphics.DrawString("= High value", FntArial_07I, Brushes.Black, _
         PmrgL + 898, PmrgT + 20)

    End Sub

    Public Sub GetJudgeCpbNumber(ByVal m As Integer, ByRef Jcpb As Integer)
        Dim tempstr1 As String
        ' Only the last two characters of row m - 5 are read, so m must be at least 5. Text ending
        ' in "ry" gives 0. Two digits are used whole, so "…12" gives 12. Otherwise only the last
        ' character is passed to Val, so "…x7" gives 7 and a non-digit gives 0.
        tempstr1 = Microsoft.VisualBasic.Right(Tab6Dat(m - 5, 0), 2)
        If tempstr1 = "ry" Then
            Jcpb = 0
        Else
            If Not IsNumeric(tempstr1) Then
                tempstr1 = Microsoft.VisualBasic.Right(tempstr1, 1)
                Jcpb = Val(tempstr1)
            Else
                Jcpb = tempstr1
            End If
        End If
    End Sub

    Private Sub MakeJudgesToAnalyseList()
        Dim i, n As Integer
        ' Column 0 is left empty and entries start at 1, so an upper bound below 1 means no judge
        ' was checked. Row 4 is always True because only checked items are added.
        ReDim JdgAnalysisList(4, 0)
        n = 0
        For i = 0 To LstV_JdgSeq.Items.Count - 1
            If LstV_JdgSeq.Items(i).Checked = True Then
                n = n + 1
                ReDim Preserve JdgAnalysisList(4, n)
                JdgAnalysisList(0, n) = LstV_JdgSeq.Items(i).SubItems(1).Text  'seq
                JdgAnalysisList(1, n) = LstV_JdgSeq.Items(i).SubItems(0).Text  'jdg idx
                JdgAnalysisList(2, n) = LstV_JdgSeq.Items(i).SubItems(2).Text  'level
                JdgAnalysisList(3, n) = LstV_JdgSeq.Items(i).SubItems(3).Text  'nation
                JdgAnalysisList(4, n) = LstV_JdgSeq.Items(i).Checked
            End If
        Next i
    End Sub

    Private Sub GetJudgeAnalysisReportData(ByVal Seq As Integer, ByVal nseq As Integer)

        '--------------------------------------------------------------------
        'To make us get into the cycle we need messages to be switched off
        '--------------------------------------------------------------------
        WebSheets = False
        JdgAnalysis = True
        RI_ReportReqd = True
        ReportNmbr = 0      'Needed to make Fpp_KerFlown work right as this is our first report

        CJAseq = 0          'seq currently being worked on
        ReDim AVsAndSDs(98, 2)      ' the calculation adds this sequence's style sums into a fresh column

        'set seq
        Dim x1 As String
        ' For example, Seq 3 gives the key prefix "seq03_".
        x1 = "seq" + CStr(Seq).PadLeft(2, "0") + "_"

        FP_setting = GetX(x1 + "fps")

        ' Only index 1 of the second dimension is used; index 0 stays empty.
        ReDim TxStore1(4, 1)    'Used in Calculate module
        TxStore1(0, 1) = CStr(Seq).PadLeft(2, "0")   'seq number index
        TxStore1(1, 1) = GetX(x1 + "level")
        TxStore1(2, 1) = GetX(x1 + "k123")
        TxStore1(3, 1) = GetX(x1 + "title")

        '---------------------------------------
        'Do the calculations so we have RiWork
        '---------------------------------------
        ReportType = "FPP"
        ' Two characters from position 4 of the selected combo text are taken as the sequence.
        ReportSeqs = Mid(ComboSeq.SelectedItem.ToString, 4, 2)
        Calc_FpKer = False

        ' The calculation window is placed 100 to the right of and 595 below this form's top-left
        ' corner.
        Xcalc = Me.Left + 100
        Ycalc = Me.Top + 595
        ' ShowDialog blocks until the calculation closes, so Calc_Abort and Calc_Prblm can be
        ' tested straight after the call.
        Frm_ResultsCalculate.ShowDialog()
    End Sub

    Private Sub Output_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Print.Click, PrintToolStripMenuItem.Click, OutputPrint.Click

        Jcnt = LstV_JdgSeq.CheckedItems.Count()

        If Jcnt = 0 Then
            ' The "¦" character separates the parts of the text passed to ShowMessage.
            Msg_Text = "What?" + "¦" + "Please set some judges to analyse ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        MarksOK = True
        Calc_NoMrk = False

        If Chk_Sub2.Checked Then
            RI_ReportReqd = True
        Else
            RI_ReportReqd = False
        End If
        ReDim VpList(99)
        CreateRiComparisonTable()

        GetJudgeAnalysisReportData(SeqSel, Nseqs)

        '------------------------------------------------------------------
        'Exit here if we can't do what we are told or cock-ups have happened
        '------------------------------------------------------------------
        If Calc_Abort Or Calc_Prblm Then
            Msg_Text = "Stop!" + "¦"
            Msg_Text += "The calculation has failed - check that there is"
            Msg_Text += "¦" + "a complete set of data to process etc."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        MakeJudgesToAnalyseList()

        ' Leaves quietly if the checked count dropped to zero after the guard above.
        If UBound(JdgAnalysisList, 2) < 1 Then Exit Sub

        Jpoint = 1
        JdgCpbToAnal = JdgAnalysisList(0, Jpoint)

        Try
            '-------------------------------------------------------------------
            'We need to create the printed table data so we can get its sub table
            '-------------------------------------------------------------------
            CreateJudgeMainAnalysisTable(JdgCpbToAnal, SeqSel, Level, MarksOK, _
             Pilots, JdgHeader, Jindx, Jcol, JudgeName, Jpoint, SeqHeader)

            '-----------------------------------------------
            'Do the sub-report of individual pilot analyses
            '-----------------------------------------------
            CreateJudgeSubAnalysisTable(JdgCpbToAnal, MarksOK, JdgSa, JdgMa, Jcol, Jindx)

            ' The page must be set to landscape before printing, because the layout uses x offsets
            ' up to PmrgL + 898.
            SetLandscape(PrintDocument1)
            PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, _
             Mid(Flags, 4, 1), False)

        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text += "¦" + "Unknown fault with Print system."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)

            Exit Sub
        End Try

    End Sub

    Private Sub Output_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Preview.Click, PreviewToolStripMenuItem.Click, OutputPreview.Click

        Jcnt = LstV_JdgSeq.CheckedItems.Count()

        If Jcnt = 0 Then
            Msg_Text = "What?" + "¦" + "Please set some judges to analyse ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        MarksOK = True
        Calc_NoMrk = False
        CreateRiComparisonTable()

        GetJudgeAnalysisReportData(SeqSel, UBound(SeqDesc, 2))

        ' FailCode is checked only on the preview path.
        If FailCode = "NoMarksInSequence" Then
            Msg_Text = "Unfortunately ..." + "¦"
            Msg_Text += "No pilots have any marks"
            Msg_Text += "¦" + "entered for this sequence."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        '------------------------------------------------------------------
        'Exit here if we can't do what we are told or cock-ups have happened
        '------------------------------------------------------------------
        If Calc_Abort Or Calc_Prblm Then
            Msg_Text = "Stop!" + "¦"
            Msg_Text += "The calculation has failed - check that there is"
            Msg_Text += "¦" + "a complete set of data to process etc."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        ' VpList is reset to 100 empty slots (0 to 99) before the judge tables are built.
        ReDim VpList(99)

        MakeJudgesToAnalyseList()

        If UBound(JdgAnalysisList, 2) < 1 Then Exit Sub

        Jpoint = 1
        JdgCpbToAnal = JdgAnalysisList(0, Jpoint)

        '-------------------------------------------------------------------------------
        'We need to create the printed table data so we can get its sub table column width
        '-------------------------------------------------------------------------------
        CreateJudgeMainAnalysisTable(JdgCpbToAnal, SeqSel, Level, MarksOK, _
         Pilots, JdgHeader, Jindx, Jcol, JudgeName, Jpoint, SeqHeader)

        '----------------------------------------------------------------------------
        'If the marks are not numeric then there cannot be a sub-report - so exit
        '----------------------------------------------------------------------------
        If Not MarksOK Then Exit Sub

        '--------------------------------------------
        'We are allowed to do the sup-report data
        '--------------------------------------------
        CreateJudgeSubAnalysisTable(JdgCpbToAnal, MarksOK, JdgSa, JdgMa, Jcol, Jindx)

        SetLandscape(PrintDocument1)

        ' The preview renders through the same PrintDocument, so its page events run once for
        ' every preview.
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1

        ' Cleared only while the preview dialog is open and set back at the end of this routine.
        PrintOptionsOK = False

        '--------------------------------------
        'ReportNmbr indicates multi-page report
        '--------------------------------------
        ReportNmbr = 999
        Try                                             'Old form
            Frm_PreviewSheet.ShowDialog()               'Old form
        Catch ex As Exception
            PreviewFail(ex)
        End Try

        '****************************************************************************
        'To get tables redone for current Judge as we hav been through them all
        'whilst showing the preview screen (effectively the table generation needs
        'to be re-done for the progress update to work).  This line regens the 
        'table for the first judge so the start point is correct and then the 
        'progress code updates should work just once through the list.
        '**************************************************************************
        Jpoint = 1
        JdgCpbToAnal = JdgAnalysisList(0, Jpoint)
        CreateJudgeMainAnalysisTable(JdgCpbToAnal, SeqSel, Level, MarksOK, _
         Pilots, JdgHeader, Jindx, Jcol, JudgeName, Jpoint, SeqHeader)
        CreateJudgeSubAnalysisTable(JdgCpbToAnal, MarksOK, JdgSa, JdgMa, Jcol, Jindx)   ' its summary and histogram too
        '****************************************************************************
        'Else we are exiting the preview screen and need to do what it says
        '****************************************************************************
        Select Case PreviewToPrint
            Case "Default"
                PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
            Case "PrintDialog"
                If OK Then
                    ' Printer choices made in the preview's dialog are applied before printing.
                    PrintDocument1.PrinterSettings = Pset.PrinterSettings
                    Dim i As Integer
                    Try
                        ' Each copy rebuilds the first judge's table, so every copy restarts from
                        ' judge 1. If PrintCopies is below 1, nothing is printed.
                        For i = 1 To PrintCopies
                            Jpoint = 1
                            JdgCpbToAnal = JdgAnalysisList(0, Jpoint)
                            CreateJudgeMainAnalysisTable(JdgCpbToAnal, SeqSel, Level, MarksOK, _
                             Pilots, JdgHeader, Jindx, Jcol, JudgeName, Jpoint, SeqHeader)
                            CreateJudgeSubAnalysisTable(JdgCpbToAnal, MarksOK, JdgSa, JdgMa, Jcol, Jindx)

                            ' BeginPrint clears SkipDialog, so it is set again for each copy to
                            ' stop the dialog reappearing.
                            SkipDialog = True   'Skip dialog as it has already been done [if used]
                            PrintDocument1.Print()
                        Next
                    Catch ex As Exception
                        PreviewFail(ex)
                    End Try
                End If
        End Select

        PrintOptionsOK = True   'Preview screen will appear in all that follows not just once

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, _
     ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        ' Reset for every job, so a preview followed by a print both start at page 1.
        PageCount = 1           'Needed at this level so NEXT PAGE works
        RestartHere = 0         'Start at beginning unless over-ridden

        '-------------------------------------------------------------------
        'Make sure that return to report works when the mouse is too hot!
        '-------------------------------------------------------------------
        ReleaseCapture()

        'If skipping the dialog (when Previewing) then we are done here
        If SkipDialog Then
            ' The skip flag is used once per job, so every caller that wants it skipped must set
            ' it again.
            SkipDialog = False      'So we don't skip it in the future !
        Else

            'Find which judges selected
            Dim i, Lcnt, cnt As Integer

            ' Jlist(0) is never filled; entries start at 1.
            ReDim Jlist(1)
            Lcnt = 0
            cnt = 0
            ' Rows 0 to 14 are read by fixed index, so the list must hold at least 15 items.
            For i = 0 To 14
                ' Blank or grey rows are not counted, so Lcnt is the 1-based position among active
                ' rows. If rows 0 (blank), 1, 2 (grey) and 3 (selected) are shown, Jlist(1) = 2.
                ' This path uses Selected, not Checked.
                If Trim(LstV_JdgSeq.Items(i).Text) > "" And _
                 LstV_JdgSeq.Items(i).ForeColor <> Color.Gray Then

                    Lcnt = Lcnt + 1

                    If LstV_JdgSeq.Items(i).Selected = True Then
                        cnt = cnt + 1
                        ReDim Preserve Jlist(cnt)
                        Jlist(cnt) = Lcnt
                    End If

                End If
            Next

            ' With nothing selected, Jpoint and JdgCpbToAnal keep whatever values they held
            ' before.
            If Not cnt < 1 Then
                Jpoint = 1
                JdgCpbToAnal = Jlist(Jpoint)
            End If

            '-----------------------------------------------------------------------
            'So we can get First page ready and also so to get correct Table Size at 
            '     the start
            '-----------------------------------------------------------------------
            CreateJudgeMainAnalysisTable(JdgCpbToAnal, SeqSel, Level, MarksOK, _
             Pilots, JdgHeader, Jindx, Jcol, JudgeName, Jpoint, SeqHeader)


            '--------------------------------------------
            'We are allowed to do the sup-report data
            '--------------------------------------------
            CreateJudgeSubAnalysisTable(JdgCpbToAnal, MarksOK, JdgSa, JdgMa, Jcol, Jindx)


            '--------------------------------------
            'Get ready to push to the printer(s)
            '--------------------------------------
            With PrintDialog1
                ' Print-to-file is switched off in this dialog.
                .AllowPrintToFile = False
                .Document = PrintDocument1
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Else
                    ' Cancelling the dialog cancels the whole print job, not just this page.
                    e.Cancel = True
                End If
            End With 'PrDialog
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint

        'Start the timer here instead of in form.activate
        Frm_PreviewSheet.StartTimer()
    End Sub

End Class
