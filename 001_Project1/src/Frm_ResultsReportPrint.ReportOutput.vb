Imports System.Drawing.Printing
Partial Friend Class Frm_ResultsReportPrint
    Inherits System.Windows.Forms.Form

#Region "Output"
    ''' <summary>
    ''' Prints the selected report. The print dialog is shown when the sender's text holds
    ''' "dialog" (AnyTime_KeyDown passes the string itself). With rank tracking on, the rank
    ''' progress reports are printed instead.
    ''' </summary>
    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Output_Print.Click, Output_PrintDialog.Click, ToolStrip_PrintDialog.Click,
        ToolStrip_Print.Click, Menu_Print.Click, Menu_PrintDialog.Click
        Dim Doc As PrintDocument = Print_ResultsReport
        Dim Dlg As PrintDialog = PrintDialogResults
        If Not PrepareTheReport(Doc, Dlg) Then Exit Sub
        OK = True
        Try
            If sender.ToString.ToLower.Contains("dialog") Then
                PrintDialogShow(SkipDialog, Doc, Dlg)
            Else
                Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
            End If
            If OK Then PrintTheJob(SkipDialog, Doc, Dlg, Mid(Flags, 4, 1), False)
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text &= "¦Unknown fault with Print system."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "E"
            ShowMessage(Me)
        End Try
    End Sub

    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles OutputPreview.Click, Menu_Preview.Click, ToolStrip_Preview.Click
        Dim Doc As PrintDocument = Print_ResultsReport
        Dim Dlg As PrintDialog = PrintDialogResults
        If Not PrepareTheReport(Doc, Dlg) Then Exit Sub
        SetPreviewPages()
        Frm_PreviewSheet.PrintPrevCtrl.Document = Doc
        Try
            Frm_PreviewSheet.ShowDialog()
            Select Case PreviewToPrint
                Case "Default" : PrintTheJob(SkipDialog, Doc, Dlg, "Y", True)
                Case "PrintDialog"
                    If OK Then
                        Doc.PrinterSettings = Pset.PrinterSettings
                        Doc.Print()
                    End If
            End Select
        Catch ex As Exception
            PreviewFail(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the calculation and sets up the page for the results report, or for the rank progress
    ''' reports when rank tracking is on (those also leave AllData.csv in the work folder).
    ''' </summary>
    Private Function PrepareTheReport(ByRef Doc As PrintDocument, ByRef Dlg As PrintDialog) As Boolean
        If Combo_Reports.SelectedItem Is Nothing Then Return False
        CJAseq = 0 : WebSheets = False : JdgAnalysis = False : RepeatCalc = False
        ReportType = "Print"
        Xloc = Me.Location.X : Yloc = Me.Location.Y - 14
        If GetX("recycle_yn") = "Y" Then
            If Not MakeRankTrackData() Then Return False
            Doc = Print_RankProgReport : Dlg = PrintDialogRepeats
            PrgRpts = GetX("recycle_type")
            SetLandscape(Doc)
        Else
            GetReportData()
            SetupPrintVars()
            If Calc_Abort Then Return False
            If Not OK And Not Calc_Prblm Then MsgMarksMissing() : Return False
            If Calc_PzRaw Then ReportRawPZs()
            SetLandscape(Doc)
        End If
        PageNum = 0 : PageCount = 1 : ReStartHere = 0
        Return True
    End Function

    Private Sub Output_Textfile_Click(sender As Object, e As EventArgs) Handles OutputText.Click, Menu_Textfile.Click, ToolStripMenu_Textfile.Click
        If Combo_Reports.SelectedItem Is Nothing Then Exit Sub
        Dim Tmc As String = Combo_Reports.SelectedItem.ToString
        FixBadChrs(Tmc, False, True, False)
        Dim TxtFiles As New SaveFileDialog
        TxtFiles.InitialDirectory = If(WorkFolder > "", WorkFolder, DirWork)
        TxtFiles.Filter = "Text files (*.txt)|*.txt"
        TxtFiles.FileName = "Results for - " & Trim(Mid(Tmc, 9)) & ".txt"
        TxtFiles.RestoreDirectory = True
        If TxtFiles.ShowDialog() <> DialogResult.OK OrElse TxtFiles.FileName = "" Then Exit Sub
        WorkFolder = Microsoft.VisualBasic.Left(TxtFiles.FileName, LastSlash(TxtFiles.FileName) - 1)
        Try
            If My.Computer.FileSystem.FileExists(TxtFiles.FileName) Then My.Computer.FileSystem.DeleteFile(TxtFiles.FileName)
        Catch ex As Exception
            Msg_Text = "Filename already in use ..."
            Msg_Text &= "¦This file is open in another application and can't be over-written ..."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End Try
        MakeTextResultsReport(TxtFiles.FileName, "R")
        If My.Computer.FileSystem.FileExists(TxtFiles.FileName) Then OpenWithHost(TxtFiles.FileName)
    End Sub

    Private Sub Print_ResultsReport_BeginPrint(sender As Object, e As PrintEventArgs) Handles Print_ResultsReport.BeginPrint, Print_RankProgReport.BeginPrint
        ReleaseCapture()
        PageNum = 0 : PageCount = 1 : ReStartHere = 0
        If SkipDialog = True Then SkipDialog = False
    End Sub

    Private Sub Print_ResultsReport_EndPrint(sender As Object, e As PrintEventArgs) Handles Print_ResultsReport.EndPrint, Print_RankProgReport.EndPrint
        Frm_PreviewSheet.StartTimer()
    End Sub

    ''' <summary>
    ''' Draws one page of the results report from PrtMtx; ReStartHere holds the next pilot column,
    ''' so the next call carries on where this page stopped.
    ''' </summary>
    Private Sub Print_ResultsReport_PrintPage(sender As Object, e As PrintPageEventArgs) Handles Print_ResultsReport.PrintPage
        Dim Jc, jz, X, W As Integer
        Dim s, Title As String
        Dim Cols As New List(Of Integer)
        Dim Hdrs As New List(Of String)

        Ptf = (PageCount >= PrintFirstPage And PageCount <= PrintLastPage)
        If Ptf Then Page_Logo(sender, e)
        PageNum += 1
        Yadd = 0
        Title = PrefixResRepts & RepNameDef
        OptAdd_ProvOrFinal(Title, Sqs)
        If Ptf Then e.Graphics.DrawString(Title, FntArial_12B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 22
        If Ptf Then e.Graphics.DrawString(NameEvent & ", " & NameAirfield & ", " & NameDateRange, FntArial_09R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 16
        If Len(Sqs) = 2 Then
            s = If(PrefixSeqRepts > "", PrefixSeqRepts, "Single sequence Results: ") & GetX("seq" & Sqs & "_title")
        Else
            s = If(PrtMtx(UBound(PrtMtx), 0) = "M", "Consolidated multi-level Results", "Consolidated Results")
        End If
        If Ptf Then e.Graphics.DrawString(s, FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 26

        ' column headings: rank, nationality, pilot, aircraft, each sequence, totals and percentage
        Hdrs.Add(RankOrPlace()) : Hdrs.Add(If(NatShow > 0, "Nat", "")) : Hdrs.Add("Pilot")
        Hdrs.Add(If(AcType > 0, "A/c type", "")) : Hdrs.Add(If(AcRegn > 0, "A/c reg", ""))
        For jz = 7 To UBound(PrtMtx) - 3 : Hdrs.Add(Trim(PrtMtx(jz, 0))) : Next
        Hdrs.Add("Totals") : Hdrs.Add("O/all %")
        ' column places: the first five are fixed; each later column is 62 points wide, or as wide as
        ' its heading when that is wider, so no heading runs into the next one
        Dim Xs As New List(Of Integer) From {0, 40, 80, 250, 330, 390}
        For c = 5 To Hdrs.Count - 1 : Xs.Add(Xs(c) + Math.Max(62, GetStringWide(FntArial_07I, Hdrs(c)) + 6)) : Next
        If Ptf Then
            For X = 0 To Hdrs.Count - 1
                e.Graphics.DrawString(Hdrs(X), FntArial_07I, Brushes.Black, PmrgL + Xs(X), PmrgT + Yadd)
            Next
        End If
        Yadd += 16
        PrintBGthisline = False

        For Jc = ReStartHere + 1 To UBound(PrtMtx, 2)
            If PmrgT + Yadd > PrintMaxHeight - 60 Then
                ReStartHere = Jc - 1
                If Ptf Then PageContinued_On(e)
                PageCount += 1
                e.HasMorePages = PageCount <= PrintLastPage
                Exit Sub
            End If
            If GetX(trpt & "hcranking") = "E" And GetX("pilot" & Strings.Right(PrtMtx(0, Jc), 3) & "_hc1") = "H" Then Continue For
            W = 0
            If Ptf Then
                BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, Xs(Hdrs.Count), 14)
                Dim Cells As New List(Of String)
                Cells.Add(Trim(PrtMtx(1, Jc))) : Cells.Add(If(NatShow > 0, PrtMtx(3, Jc), ""))
                Cells.Add(Trim(PrtMtx(2, Jc))) : Cells.Add(If(AcType > 0, PrtMtx(5, Jc), "")) : Cells.Add(If(AcRegn > 0, PrtMtx(6, Jc), ""))
                For jz = 7 To UBound(PrtMtx) - 1
                    s = Trim(PrtMtx(jz, Jc))
                    ' "#" marks a score out of the total: a number in brackets, or "Disq." / "Blank" (shown blank)
                    If s.StartsWith("#") Then s = s.Replace("#", "").Replace("Blank", "") : If IsNumeric(s) Then s = "[" & Format(CDbl(s), Df2) & "]"
                    If IsNumeric(s) Then s = Format(CDbl(s), If(jz = UBound(PrtMtx) - 1, Df3, Df2))
                    Cells.Add(s)
                Next
                For X = 0 To Cells.Count - 1
                    e.Graphics.DrawString(Cells(X), FntArial_09R, Brushes.Black, PmrgL + Xs(X), PmrgT + Yadd)
                Next
            End If
            Yadd += 15
        Next
        Yadd += 15
        If SF_ThisRpt And Ptf Then e.Graphics.DrawString(Sfacts, FntArial_08I, Brushes.DarkRed, PmrgL, PmrgT + Yadd) : Yadd += 14
        If Chk_Footer.Checked Or Mid(Flags, 74, 1) = "Y" Then
            CalcType = "" : FooterType = 2 : FooterOfst = 0
            FooterBuild("R" & CStr(ReportNmbr).PadLeft(3, "0"c))
            If Ptf Then FooterPrint(sender, e)          ' its last line is the time and date of print
        ElseIf Ptf Then
            PagePrintedAtOn(e)
        End If
        ReStartHere = 0
        e.HasMorePages = False
    End Sub

#End Region

#Region "Report data"
    ''' <summary>
    ''' Runs the results calculation for the selected report and copies its final table into
    ''' PrtMtx (columns = pilots in rank order, column 0 the titles). The last row is replaced by
    ''' each pilot's level, with "M" in column 0 when the pilots fly more than one level.
    ''' </summary>
    Private Sub GetReportData()
        ' Called for another form (the tablets' results CSV) this form's list is not built: the caller's ReportNmbr chooses
        If Combo_Reports.Items.Count = 0 Then ReportsComboBuild(Combo_Reports) : Combo_Reports.SelectedIndex = ReportNmbr - 1
        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        trpt = "report" & ReportNmbr.ToString.PadLeft(3, "0"c) & "_"
        ReportSeqs = GetX(trpt & "seqs")
        Sqs = ReportSeqs
        Calc_FpKer = False : Calc_Abort = False : SF_ThisRpt = False : OK = True
        Xcalc = Me.Left + 150 : Ycalc = Me.Top + 350
        My.Forms.Frm_ResultsCalculate.Height = ResCalcHt
        My.Forms.Frm_ResultsCalculate.ShowDialog()
        If SF_ThisRpt Then PrtMtx = CType(FctMtx.Clone, String(,)) Else PrtMtx = CType(FinMtx.Clone, String(,))
        If Calc_Abort Then Exit Sub

        Dim Lst As Integer = UBound(PrtMtx, 1)
        Dim Levs As String = ""
        Dim n, r As Integer
        ' Pilots with a blank sequence are left out when the report excludes unmarked pilots,
        ' disqualified pilots when it excludes them
        Dim Keep As New List(Of Integer)
        Keep.Add(0)
        For n = 1 To UBound(PrtMtx, 2)
            If Not ReportLeavesOut(PrtMtx, n, trpt) Then Keep.Add(n)
        Next
        Dim Tmp(Lst, Keep.Count - 1) As String
        For n = 0 To Keep.Count - 1
            For r = 0 To Lst : Tmp(r, n) = PrtMtx(r, Keep(n)) : Next
        Next
        PrtMtx = Tmp
        For n = 1 To UBound(PrtMtx, 2)
            PrtMtx(Lst, n) = GetX("pilot" & Strings.Right(PrtMtx(0, n), 3) & "_lev1")
            If Not Levs.Contains("¦" & PrtMtx(Lst, n)) Then Levs &= "¦" & PrtMtx(Lst, n)
        Next
        PrtMtx(Lst, 0) = If(Levs.Split("¦"c).Length > 2, "M", "")
        Pnum = UBound(PrtMtx, 2)
        ' AllDat keeps the final ranks and scores of this run (see AllData.csv)
        ReDim AllDat(1, Pnum + 1)
        For n = 1 To Pnum
            AllDat(0, n) = Strings.Right(PrtMtx(0, n), 3) : AllDat(1, n) = PrtMtx(Lst - 2, n)
        Next
    End Sub

    ''' <summary>
    ''' Reads the print settings of the selected report: genders, junior/rookie selection and
    ''' column, report title.
    ''' </summary>
    Private Sub SetupPrintVars()
        MF_Both = GetX(trpt & "chkmforboth")
        If MF_Both <> "B" And MF_Both <> "M" And MF_Both <> "m" And MF_Both <> "F" And MF_Both <> "f" Then MF_Both = "B"
        JnrRky = GetX(trpt & "junrky")
        JRcolYN = GetX(trpt & "jrreportcol")
        JnrShow = If(JnrRky = "J" Or JnrRky = "B", 1, 0)
        RkyShow = If(JnrRky = "R" Or JnrRky = "B", 1, 0)
        NatShow = If(GetX(trpt & "chknat") = "Y", 1, 0)
        AcType = If(GetX(trpt & "chkactype") = "Y", 1, 0)
        AcRegn = If(GetX(trpt & "chkacreg") = "Y", 1, 0)
        MF_show = If(GetX(trpt & "chkmf") = "Y", 1, 0)
        Dim RTstr As String = Combo_Reports.SelectedItem.ToString
        RepNameDef = Trim(Mid(RTstr, 9, Len(RTstr) - 8))
        Sqs = GetX(trpt & "seqs")
        GetxFlags()
    End Sub

    ''' <summary>
    ''' Builds OutBlk for the CSV output: title lines, the column headings, then one line per
    ''' pilot (rank, nationality, pilot, aircraft, sequence scores, totals, percentage).
    ''' </summary>
    Private Sub TableRepData()
        Dim r, c, jz, Jc As Integer
        GetReportData()
        SetupPrintVars()
        If Calc_Abort Or Calc_Prblm Then Exit Sub
        Dim Ncol As Integer = 5 + (UBound(PrtMtx) - 9) + 2
        ReDim OutBlk(Ncol, UBound(PrtMtx, 2) + 5)
        OutBlk(0, 0) = PrefixResRepts & RepNameDef
        OutBlk(0, 1) = NameEvent & ", " & NameAirfield & ", " & NameDateRange
        r = 3
        OutBlk(0, r) = RankOrPlace() : OutBlk(1, r) = "Nat" : OutBlk(2, r) = "Pilot" : OutBlk(3, r) = "A/c type" : OutBlk(4, r) = "A/c reg"
        c = 5
        For jz = 7 To UBound(PrtMtx) - 3 : OutBlk(c, r) = Trim(PrtMtx(jz, 0)) : c += 1 : Next
        OutBlk(c, r) = "Totals" : OutBlk(c + 1, r) = "O/all %"
        For Jc = 1 To UBound(PrtMtx, 2)
            r += 1
            OutBlk(0, r) = Trim(PrtMtx(1, Jc)) : OutBlk(1, r) = PrtMtx(3, Jc) : OutBlk(2, r) = Trim(PrtMtx(2, Jc))
            OutBlk(3, r) = PrtMtx(5, Jc) : OutBlk(4, r) = PrtMtx(6, Jc)
            c = 5
            For jz = 7 To UBound(PrtMtx) - 1
                OutBlk(c, r) = If(IsNumeric(PrtMtx(jz, Jc)), Format(CDbl(PrtMtx(jz, Jc)), If(jz = UBound(PrtMtx) - 1, Df3, Df2)), CStr(CleanScore(PrtMtx(jz, Jc))).Replace("Blank", ""))
                c += 1
            Next
        Next
    End Sub

    Private Sub FPS_DisqualMsg(Cbo As ComboBox)
        ' Excluding disqualified pilots leaves them out of the report only: their marks still
        ' count in the FairPlay groups of the sequences they flew.
        If Cbo.SelectedItem Is Nothing Then Exit Sub
        Msg_Text = "Disqualified pilots ..."
        Msg_Text &= "¦Disqualified pilots will not be shown in the report '" & Trim(Mid(Cbo.SelectedItem.ToString, 9)) & "',"
        Msg_Text &= "¦but their marks are still used in the FairPlay calculations of the sequences they flew."
        Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
        ShowMessage(Me)
    End Sub
#End Region

#Region "Rank tracking"
    ''' <summary>
    ''' Recalculates the single sequence of the report with the first CalcFrom .. CalcUntil pilots
    ''' of its flying order, one cycle each, keeping each cycle's ranked pilots and scores in AllDat
    ''' (two columns per cycle), then files it as AllData.csv and builds RnkPrg.
    ''' </summary>
    Private Function MakeRankTrackData() As Boolean
        Dim I, n As Integer
        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        trpt = "report" & ReportNmbr.ToString.PadLeft(3, "0"c) & "_"
        RepNameDef = Trim(Mid(Combo_Reports.SelectedItem.ToString, 9))
        CalcFrom = Val(Txt_MinPilots.Text) : CalcUntil = Val(Txt_MaxPilots.Text)
        If CalcFrom < 1 Or CalcUntil < CalcFrom Then Return False
        Itns = CalcUntil - CalcFrom + 1
        Npts = CalcUntil
        ReDim AllDat(Itns * 2 + 1, CalcUntil + 2)
        For I = 1 To Itns
            RepeatCalc = True : My.Forms.Frm_ResultsCalculate.PilotsToReCalc = CalcFrom + I - 1
            ReportSeqs = GetX(trpt & "seqs")
            Calc_FpKer = False : Calc_Abort = False : OK = True
            My.Forms.Frm_ResultsCalculate.ShowDialog()
            RepeatCalc = False
            If Calc_Abort Then Return False
            For n = 1 To UBound(FinMtx, 2)
                If n > CalcUntil + 1 Then Exit For
                AllDat((I - 1) * 2, n) = Strings.Right(FinMtx(0, n), 3)
                AllDat((I - 1) * 2 + 1, n) = FinMtx(UBound(FinMtx, 1) - 2, n)
            Next
        Next
        For n = 1 To CalcUntil + 1
            AllDat(Itns * 2, n) = AllDat((Itns - 1) * 2 + 1, n)
        Next
        FileTheData("/AllData.csv")
        BuildRepeatData()
        Return True
    End Function
#End Region

End Class
