''' <summary>
''' Judge analysis tables built from the tables a results calculation leaves (Tab1Dat raw marks,
''' Tab4Dat processed marks, Tab6Dat judges' sequence scores; keys "KKK_FF_PPP", judge columns
''' headed "Judge"/"ChJudge" and the clipboard number), and the one-sequence calculation the
''' judge analysis forms start.
''' </summary>
Partial Module Module_Subs

    ''' <summary>
    ''' Runs the results calculation (Frm_ResultsCalculate) for sequence SeqNo alone; ForJudges
    ''' also collects the judge analysis sums (JdgAnalysis, AVsAndSDs).
    ''' </summary>
    Public Function BuildReportData(ByVal SeqNo As Integer, ByVal ForJudges As Boolean) As Boolean
        Dim Sk As String = "seq" & CStr(SeqNo).PadLeft(2, "0"c) & "_"
        ReportType = "FPP" : WebSheets = False : RepeatCalc = False
        ReportSeqs = CStr(SeqNo).PadLeft(2, "0"c)
        SequenceNumber = SeqNo
        JdgAnalysis = ForJudges : CJAseq = 0
        ReDim TxStore1(4, 1)
        TxStore1(0, 1) = ReportSeqs
        TxStore1(1, 1) = CStr(GetX(Sk & "level"))
        TxStore1(2, 1) = CStr(GetX(Sk & "k123"))
        TxStore1(3, 1) = CStr(GetX(Sk & "title"))
        Calc_FpKer = False : Calc_Abort = False : Calc_Prblm = False
        ' the calculation averages this sequence's sums in a fresh column 0; column 1 adds up the
        ' sequences (Frm_JudgeAnalysisOverall divides it by the sequences each judge sat in)
        If ForJudges Then
            If UBound(AVsAndSDs, 1) < 98 Or UBound(AVsAndSDs, 2) < 2 Then ReDim AVsAndSDs(98, 2)
            For r = 0 To 98 : AVsAndSDs(r, 0) = 0 : Next
        End If
        Frm_ResultsCalculate.ShowDialog()
        If ForJudges Then
            For r = 0 To 98 : AVsAndSDs(r, 1) += AVsAndSDs(r, 0) : AVsAndSDs(r, 0) = 0 : Next
        End If
        Return OK And Not Calc_Abort
    End Function

    ''' <summary>
    ''' Column of Tab1Dat/Tab6Dat of the judge on clipboard JdgCpb: the column headed with his
    ''' register number, else the panel place itself (0 if none).
    ''' </summary>
    Private Function JudgeColumn(ByVal JdgCpb As Integer) As Integer
        Dim Reg As Integer
        JdgClpToJdgIndNo(JdgCpb, Reg, True)
        For c = 1 To UBound(Tab6Dat, 1)
            Dim H As String = Tab6Dat(c, 0) & ""
            If (H.StartsWith("Judge") Or H.StartsWith("ChJudge")) AndAlso Val(H.Replace("ChJudge", "").Replace("Judge", "")) = Reg Then Return c
        Next
        If JdgCpb >= 1 And JdgCpb <= UBound(Tab6Dat, 1) AndAlso (Tab6Dat(JdgCpb, 0) & "").Contains("Judge") Then Return JdgCpb
        Return 0
    End Function

    ''' <summary>A judge's sequence score without the "Hi"/"Lo" flag FairPlay part-2 puts before it.</summary>
    Friend Function Unflag(ByVal Score As String) As String
        Return Replace(Replace(Score & "", "Hi", ""), "Lo", "")
    End Function

    ''' <summary>Whether column c of a judge table is a scoring judge's: under FPS 2 (RawShtInf(0, 21) "N") and 4 the chief judge does not score.</summary>
    Private Function Scoring(ByVal Tab(,) As String, ByVal c As Integer) As Boolean
        Return (Tab(c, 0) & "").Contains("Judge") And Not ((RawShtInf(0, 21) = "N" Or RawShtInf(0, 8) = "4") And (Tab(c, 0) & "").StartsWith("ChJudge"))
    End Function

    Private Function PanelMean(ByVal Tab(,) As String, ByVal Row As Integer, ByRef SD As Double) As Double
        Dim Vals As New List(Of Double)
        For c = 1 To UBound(Tab, 1)
            If Scoring(Tab, c) AndAlso IsNumeric(Unflag(Tab(c, Row))) Then Vals.Add(CDbl(Unflag(Tab(c, Row))))
        Next
        SD = 0
        If Vals.Count = 0 Then Return 0
        Dim Av As Double = Vals.Average
        SD = Math.Sqrt(Vals.Sum(Function(v) (v - Av) ^ 2) / Vals.Count)
        Return Av
    End Function

    ''' <summary>
    ''' Builds JdgMain for the judge on clipboard JdgCpb in sequence SeqNo: row 0 the titles, then
    ''' two rows a pilot (the judge's marks per figure, "Lo "/"Hi " before FairPlay's fails, then
    ''' the scoring judges' average, HZ where the figure is HZ for all), then a totals row. The
    ''' last four columns hold the judge's score, his processed score (Tab7Dat) after
    ''' "Hi "/"Lo " when FairPlay flagged it or it is over one panel SD from the panel, the judge's
    ''' ranking of the pilot and its difference from the panel's ranking. Also gives the level,
    ''' pilot count, the judge's header (clipboard number, name and "(NAT)"), name, column and
    ''' index (the register number: the row of AVsAndSDs and RI_Compare).
    ''' </summary>
    Public Function CreateJudgeMainAnalysisTable(ByVal JdgCpb As Integer, ByVal SeqNo As Integer, ByRef Level As String,
                                                 ByRef PilotsOK As Boolean, ByRef Pilots As Integer, ByRef JdgHeader As String,
                                                 ByRef Jindx As Integer, ByRef Jcol As Integer, ByRef JudgeName As String,
                                                 ByVal Jpoint As Integer, ByRef SeqHeader As String) As Boolean
        Dim Sk As String = "seq" & CStr(SeqNo).PadLeft(2, "0"c) & "_"
        Dim Reg, NF, r, f, p As Integer
        Dim SD As Double
        Level = CStr(GetX(Sk & "level"))
        SeqHeader = "Seq" & CStr(SeqNo).PadLeft(2, "0"c) & "  " & CStr(GetX(Sk & "title")) & "  -  " & Level
        JdgClpToJdgIndNo(JdgCpb, Reg, True)
        JudgeName = Trim(CStr(GetxSomeName("jg", Reg)))
        Dim Nat As String = Strings.Left(CStr(GetX("judge" & CStr(Reg).PadLeft(2, "0"c) & "_nat")), 3)
        JdgHeader = CStr(JdgCpb).PadLeft(2, "0"c) & JudgeName & If(Nat > "", " (" & Nat & ")", "")
        Jcol = JudgeColumn(JdgCpb) : Jindx = Reg
        Pilots = UBound(Tab6Dat, 2)
        PilotsOK = Jcol > 0 And Pilots > 0
        If Not PilotsOK Then ReDim JdgMain(5, 1) : Return False
        ' one column for each figure number that has marks
        Dim Figs As New List(Of Integer)
        For r = 1 To UBound(Tab1Dat, 2)
            f = CInt(Val(Mid(Tab1Dat(0, r) & "", Len(Tab1Dat(0, r) & "") - 5, 2)))
            If f > 0 And Not Figs.Contains(f) Then Figs.Add(f)
        Next
        Figs.Sort() : NF = Figs.Count
        Dim Lx As Integer = NF + 4
        ReDim JdgMain(Lx, 2 * Pilots + 1)
        JdgMain(0, 0) = SeqHeader
        For f = 1 To NF : JdgMain(f, 0) = "Fig " & Figs(f - 1) : Next
        JdgMain(Lx - 3, 0) = "Score" : JdgMain(Lx - 2, 0) = "Asmnt" : JdgMain(Lx - 1, 0) = "J-rank" : JdgMain(Lx, 0) = "Diff"
        Dim JdgSc(Pilots), PanSc(Pilots) As Double
        For p = 1 To Pilots
            JdgSc(p) = Val(Unflag(Tab6Dat(Jcol, p))) : PanSc(p) = PanelMean(Tab6Dat, p, SD)
        Next
        Dim SumDiff As Double = 0
        For p = 1 To Pilots
            Dim Pn As Integer = CInt(Val(Strings.Right(Tab6Dat(0, p), 3)))
            Dim PNat As String = Strings.Left(CStr(GetX("pilot" & CStr(Pn).PadLeft(3, "0"c) & "_nat")), 3)
            JdgMain(0, 2 * p - 1) = Trim(CStr(GetxSomeName("pilot", Pn))) & If(PNat > "", " - " & PNat, "")
            JdgMain(0, 2 * p) = "Panel"
            For r = 1 To UBound(Tab1Dat, 2)
                Dim Key As String = Tab1Dat(0, r) & ""
                If Strings.Right(Key, 3) = CStr(Pn).PadLeft(3, "0"c) Then
                    f = Figs.IndexOf(CInt(Val(Mid(Key, Len(Key) - 5, 2)))) + 1
                    If f >= 1 Then
                        ' FairPlay's low/high fails (Tab3Dat) are shown "Lo "/"Hi " before the mark
                        JdgMain(f, 2 * p - 1) = If(Tab3Dat(Jcol, r) = "MS:HI", "Hi ", If(Tab3Dat(Jcol, r) = "MS:LO" Or Tab3Dat(Jcol, r) = "MS:PZ", "Lo ", "")) & Trim(Tab1Dat(Jcol, r) & "")
                        JdgMain(f, 2 * p) = Format(PanelMean(Tab1Dat, r, SD), "0.0")
                        ' a figure that is HZ for every scoring judge (Tab2Dat) is HZ for the panel
                        If Enumerable.Range(1, UBound(Tab2Dat, 1)).All(Function(c) Not Scoring(Tab2Dat, c) OrElse Tab2Dat(c, r) = "HZ") Then JdgMain(f, 2 * p) = "HZ"
                    End If
                End If
            Next
            PanelMean(Tab6Dat, p, SD)
            Dim Diff As Double = JdgSc(p) - PanSc(p)
            SumDiff += Diff
            JdgMain(Lx - 3, 2 * p - 1) = Format(JdgSc(p), "0.0")
            Dim Fl As String = Strings.Left(Tab6Dat(Jcol, p) & "", 2)
            If Fl <> "Hi" And Fl <> "Lo" Then Fl = If(SD > 0 And Diff > SD, "Hi", If(SD > 0 And -Diff > SD, "Lo", ""))
            JdgMain(Lx - 2, 2 * p - 1) = If(Fl > "", Fl & " ", "") & Format(Val(Unflag(Tab7Dat(Jcol, p))), "0.0")
            JdgMain(Lx - 2, 2 * p) = Format(PanSc(p), "0.0")
            Dim JR As Integer = 1 + JdgSc.Skip(1).Count(Function(v) v > JdgSc(p))
            Dim PR As Integer = 1 + PanSc.Skip(1).Count(Function(v) v > PanSc(p))
            JdgMain(Lx - 1, 2 * p - 1) = CStr(JR)
            JdgMain(Lx, 2 * p - 1) = CStr(JR - PR)
        Next
        JdgMain(0, 2 * Pilots + 1) = "Average difference"
        JdgMain(Lx - 2, 2 * Pilots + 1) = Format(SumDiff / Pilots, "0.00")
        Return True
    End Function

    ''' <summary>
    ''' Builds JdgSubM (marks more than 2 points from the panel average) and JdgSubS (scores more
    ''' than one panel SD from the panel average) for the judge in column Jcol, two rows an entry:
    ''' 1 pilot, 2 team, 3-4 the judge's and the panel's value, 5 the figure, 6 on each judge of
    ''' the panel (second row: each judge's processed mark or score, Tab4Dat or Tab7Dat), then an
    ''' empty column, with no header (JdgSubS two, as the web page reads its judges up to the third
    ''' last column). The judge's own value reads "Lo "/"Hi " before it, the chief judge's HZ
    ''' "CHZ" under FairPlay; a judge who does not score (FPS 2) shows no values.
    ''' MarkAnoms and ScoreAnoms say whether any was found; also fills SmryDat and HistDat.
    ''' </summary>
    Public Function CreateJudgeSubAnalysisTable(ByVal JdgCpb As Integer, ByRef PilotsOK As Boolean, ByRef ScoreAnoms As Boolean,
                                                ByRef MarkAnoms As Boolean, ByVal Jcol As Integer, ByVal Jindx As Integer) As Boolean
        Dim NJ As Integer = UBound(Tab1Dat, 1)
        Dim Mrows As New List(Of String()), Srows As New List(Of String())
        Dim SD, Av As Double
        PilotsOK = Jcol > 0 AndAlso UBound(Tab6Dat, 2) > 0
        If PilotsOK Then
            For r = 1 To UBound(Tab1Dat, 2)
                Av = PanelMean(Tab1Dat, r, SD)
                If IsNumeric(Tab1Dat(Jcol, r)) AndAlso Math.Abs(CDbl(Tab1Dat(Jcol, r)) - Av) >= 2 Then
                    Dim Key As String = Tab1Dat(0, r) & ""
                    Mrows.Add(SubRow(Tab1Dat, Tab4Dat, r, CInt(Val(Strings.Right(Key, 3))), Jcol, Av, CStr(CInt(Val(Mid(Key, Len(Key) - 5, 2))))))
                End If
            Next
            For p = 1 To UBound(Tab6Dat, 2)
                Av = PanelMean(Tab6Dat, p, SD)
                If SD > 0 AndAlso Math.Abs(Val(Unflag(Tab6Dat(Jcol, p))) - Av) > SD Then
                    Srows.Add(SubRow(Tab6Dat, Tab7Dat, p, CInt(Val(Strings.Right(Tab6Dat(0, p), 3))), Jcol, Av, ""))
                End If
            Next
        End If
        MarkAnoms = Mrows.Count > 0 : ScoreAnoms = Srows.Count > 0
        JdgSubM = SubTable(Mrows, 7 + NJ) : JdgSubS = SubTable(Srows, 8 + NJ)
        ' SmryDat: row 0 the anomaly rows 1-9 of BuildCumulativeMrkAnoms as "from" and "to" in the
        ' first and last four characters (row 9 one label); row 1 column 11 the judge's RI
        Dim Labs() As String = {"", "Mark  HZ", "PZ  Mark", "AV    HZ", "HZ  AVGE", "Mark  PZ", "HZ    FV", "Mark Low", "MarkHigh", "60% rule"}
        ReDim SmryDat(1, 16)
        For r = 1 To 9 : SmryDat(0, r) = Labs(r) : Next
        SmryDat(1, 11) = "0"
        For r = 0 To UBound(RI_ReportData, 1)
            If (RI_ReportData(r, 1) & "").StartsWith(CStr(Jcol) & ". ") Then SmryDat(1, 11) = RI_ReportData(r, 6) : Exit For
        Next
        MakeHistDat(Jcol)
        Return MarkAnoms Or ScoreAnoms
    End Function

    ''' <summary>An entry's two rows in one array: 0 to W the first, W + 1 on the second.</summary>
    Private Function SubRow(ByVal Tab(,) As String, ByVal Proc(,) As String, ByVal Row As Integer, ByVal Pn As Integer, ByVal Jcol As Integer, ByVal Av As Double, ByVal Fig As String) As String()
        Dim W As Integer = 6 + UBound(Tab, 1)
        Dim Cells(2 * W + 1) As String
        Cells(1) = Trim(CStr(GetxSomeName("pilot", Pn)))
        Cells(2) = Strings.Left(CStr(GetX("pilot" & CStr(Pn).PadLeft(3, "0"c) & "_nat")), 3)
        Cells(3) = "Judge " & Format(Val(Unflag(Tab(Jcol, Row))), "0.0")
        Cells(4) = "Panel " & Format(Av, "0.0")
        Cells(5) = Fig
        For c = 1 To UBound(Tab, 1)
            Cells(5 + c) = Trim(Tab(c, Row) & "")
            ' a judge who does not score (the chief judge of FPS 2) shows only his HZ
            If Not Scoring(Tab, c) And IsNumeric(Cells(5 + c)) Then Cells(5 + c) = ""
            Dim V As String = Unflag(Cells(5 + c))
            If IsNumeric(V) Then Cells(5 + c) = Strings.Left(Cells(5 + c), Len(Cells(5 + c)) - Len(V)) & Format(CDbl(V), "0.0#")
            If Scoring(Tab, c) AndAlso IsNumeric(Unflag(Proc(c, Row))) Then Cells(W + 6 + c) = Format(CDbl(Unflag(Proc(c, Row))), "0.0#")
            ' the chief judge's HZ, which zeroes the figure for all under FairPlay, reads "CHZ"
            If Cells(5 + c) = "HZ" And RawShtInf(0, 8) <> "3" And (Tab(c, 0) & "").StartsWith("ChJudge") Then Cells(5 + c) = "CHZ"
        Next
        ' the judge's own value says whether it is low or high, as the page and the print read it
        If Unflag(Cells(5 + Jcol)) = Cells(5 + Jcol) Then Cells(5 + Jcol) = If(Val(Cells(5 + Jcol)) < Av, "Lo ", "Hi ") & Cells(5 + Jcol)
        Return Cells
    End Function

    Private Function SubTable(ByVal Rows As List(Of String()), ByVal Cols As Integer) As String(,)
        Dim T(Cols, 2 * Rows.Count) As String
        For i = 0 To Rows.Count - 1
            Dim W As Integer = UBound(Rows(i)) \ 2
            For c = 0 To Math.Min(Cols, W) : T(c, 2 * i + 1) = Rows(i)(c) : T(c, 2 * i + 2) = Rows(i)(W + 1 + c) : Next
        Next
        Return T
    End Function

    ''' <summary>
    ''' Puts in the last column of AVsAndSDs (at least column 2) the mean over the earlier columns
    ''' of each judge's average and SD (rows 2j-1, 2j) and the panel's (rows 97, 98); zero entries
    ''' are left out.
    ''' </summary>
    Public Function CumulateAVsAndSDs() As Boolean
        If UBound(AVsAndSDs, 1) < 98 Then ReDim AVsAndSDs(98, 2)
        If UBound(AVsAndSDs, 2) < 2 Then ReDim Preserve AVsAndSDs(98, 2)
        Dim k As Integer = UBound(AVsAndSDs, 2)
        For r = 1 To 98
            Dim Sm As Double = 0, n As Integer = 0
            For c = 0 To k - 1
                If AVsAndSDs(r, c) > 0 Then Sm += AVsAndSDs(r, c) : n += 1
            Next
            AVsAndSDs(r, k) = If(n > 0, Sm / n, 0)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Draws the ranking-index chart of a judge, for one sequence ("J") or over the chosen sequences
    ''' ("C"): the title and team, his RI (Count sequences in it), then for each team whose pilots
    ''' flew (RI_Compare row 49) his signed RI contributions for that team's pilots (his row of
    ''' RI_Compare, found by his name): a bar right of the axis where he ranked them higher than
    ''' the panel, left where lower, scaled to the largest contribution of all. Drawn at LeftSide
    ''' on the page, Tnum wide; Yadd moves below it.
    ''' </summary>
    Public Function RiJudgeNationChart(ByVal Kind As String, ByVal Title As String, ByVal Team As String, ByVal TLAs As Integer,
                                       ByVal LeftSide As Integer, ByVal RI As Object, ByVal Count As Integer,
                                       ByVal e As Printing.PrintPageEventArgs, ByRef Yadd As Integer) As Boolean
        Dim Nm As String = Trim(Split(Trim(Title), " (")(0))
        Dim Lab As String = "Judge " & Nm & If(Trim(Team) > "", " (" & Trim(Team) & ")", "") &
                            "   RI = " & Format(Val(CStr(RI)), "0.00") & If(Count > 1, " [" & Count & "]", "")
        e.Graphics.DrawString(Lab, FntArial_08R, Brushes.Black, PmrgL + LeftSide, PmrgT + Yadd)
        Yadd += 16
        Dim Row As Integer = 0, Mx As Double = 0, V As Double, W As Integer, Y0 As Integer = Yadd
        For r = 1 To 49
            If r < 49 AndAlso Nm > "" AndAlso Trim(Split(RI_Compare(r, 0) & "", " (")(0)) = Nm Then Row = r
            For t = 1 To 41 : Mx = Math.Max(Mx, Math.Abs(Val(RI_Compare(r, t)))) : Next
        Next
        Tnum = 220
        For t = 1 To 41
            If RI_Compare(49, t) & "" = "" Then Continue For
            V = If(Row > 0, Val(RI_Compare(Row, t)), 0)
            W = If(Mx > 0, CInt(60 * Math.Abs(V) / Mx), 0)
            e.Graphics.DrawString(RI_Compare(0, t), FntArial_07R, Brushes.Black, PmrgL + LeftSide, PmrgT + Yadd)
            e.Graphics.DrawString(Format(V, "+0.00;-0.00;0"), FntArial_07R, Brushes.Black, PmrgL + LeftSide + 30, PmrgT + Yadd)
            e.Graphics.FillRectangle(If(V < 0, Brushes.IndianRed, Brushes.SteelBlue), CInt(PmrgL + LeftSide + 150 - If(V < 0, W, 0)), CInt(PmrgT + Yadd + 3), W, 7)
            Yadd += 12
        Next
        e.Graphics.DrawLine(Pens.DarkGray, CInt(PmrgL + LeftSide + 150), CInt(PmrgT + Y0), CInt(PmrgL + LeftSide + 150), CInt(PmrgT + Yadd))
        Yadd += 8
        Return True
    End Function

    ''' <summary>
    ''' Fills HistDat for the judge in Tab1Dat column Jc: row 0 the bin labels (1-21 the marks 0.0
    ''' to 10.0 in halves, 22 HZ, 23 PZ/SZ, 24 AV), row 1 this judge's raw marks, row 2 the panel's
    ''' marks after FPS (Tab4Dat) per judge; column 0 holds each row's highest count.
    ''' </summary>
    Public Sub MakeHistDat(ByVal Jc As Integer)
        Dim r, c, b As Integer
        Dim Cnt(2, 24) As Double
        Dim Nj As Integer = 0
        ReDim HistDat(2, 24)
        For b = 1 To 21 : HistDat(0, b) = Format((b - 1) / 2, "0.0") : Next
        HistDat(0, 22) = "HZ" : HistDat(0, 23) = If(PZ, "PZ", "SZ") : HistDat(0, 24) = "AV"
        For c = 1 To UBound(Tab4Dat, 1)
            If Scoring(Tab4Dat, c) Then Nj += 1
        Next
        For r = 1 To UBound(Tab1Dat, 2)
            If Jc >= 1 And Jc <= UBound(Tab1Dat, 1) Then Cnt(1, HistBin(Tab1Dat(Jc, r))) += 1
            For c = 1 To Math.Min(UBound(Tab4Dat, 1), UBound(Tab1Dat, 1))
                If Not Scoring(Tab1Dat, c) Then Continue For
                If Tab1Dat(c, r) = "HZ" Or Tab1Dat(c, r) = "AVGE" Or Tab1Dat(c, r) = "PZ" Or Tab1Dat(c, r) = "SZ" Then
                    Cnt(2, HistBin(Tab1Dat(c, r))) += 1
                ElseIf IsNumeric(Tab4Dat(c, r)) Then
                    Cnt(2, HistBin(CStr(Math.Round(2 * CDbl(Tab4Dat(c, r))) / 2))) += 1
                End If
            Next
        Next
        For b = 1 To 24
            If Nj > 0 Then Cnt(2, b) /= Nj
            HistDat(1, b) = CStr(Cnt(1, b)) : HistDat(2, b) = CStr(Cnt(2, b))
            If Cnt(1, b) > Cnt(1, 0) Then Cnt(1, 0) = Cnt(1, b)
            If Cnt(2, b) > Cnt(2, 0) Then Cnt(2, 0) = Cnt(2, b)
        Next
        HistDat(1, 0) = CStr(Cnt(1, 0)) : HistDat(2, 0) = CStr(Cnt(2, 0))
        ' an empty histogram still scales to 1
        If Cnt(1, 0) = 0 And Cnt(2, 0) = 0 Then HistDat(1, 0) = "1"
    End Sub

    Private Function HistBin(ByVal Mk As String) As Integer
        Select Case Trim(Mk)
            Case "HZ" : Return 22
            Case "PZ", "SZ", "" : Return 23
            Case "AVGE", "CAVG" : Return 24
        End Select
        If Not IsNumeric(Mk) Then Return 23
        Return CInt(Math.Max(0, Math.Min(20, Math.Round(2 * CDbl(Mk))))) + 1
    End Function

End Module
