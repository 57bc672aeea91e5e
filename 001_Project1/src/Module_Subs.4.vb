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
        Frm_ResultsCalculate.ShowDialog()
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

    Private Function PanelMean(ByVal Tab(,) As String, ByVal Row As Integer, ByRef SD As Double) As Double
        Dim Vals As New List(Of Double)
        For c = 1 To UBound(Tab, 1)
            If (Tab(c, 0) & "").Contains("Judge") AndAlso IsNumeric(Tab(c, Row)) Then Vals.Add(CDbl(Tab(c, Row)))
        Next
        SD = 0
        If Vals.Count = 0 Then Return 0
        Dim Av As Double = Vals.Average
        SD = Math.Sqrt(Vals.Sum(Function(v) (v - Av) ^ 2) / Vals.Count)
        Return Av
    End Function

    ''' <summary>
    ''' Builds JdgMain for the judge on clipboard JdgCpb in sequence SeqNo: row 0 the titles, then
    ''' two rows a pilot (the judge's marks per figure, then the panel's average), then a totals
    ''' row. The last four columns hold the judge's score, its difference from the panel, the
    ''' judge's ranking of the pilot and its difference from the panel's ranking; a difference
    ''' over one panel SD reads "Hi"/"Lo". Also gives the level, pilot count, the judge's header
    ''' (clipboard number, name and "(NAT)"), name, column and index.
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
        Jcol = JudgeColumn(JdgCpb) : Jindx = Jcol
        Pilots = UBound(Tab6Dat, 2)
        PilotsOK = Jcol > 0 And Pilots > 0
        If Not PilotsOK Then ReDim JdgMain(5, 1) : Return False
        For r = 1 To UBound(Tab1Dat, 2)
            NF = Math.Max(NF, CInt(Val(Mid(Tab1Dat(0, r) & "", Len(Tab1Dat(0, r) & "") - 5, 2))))
        Next
        Dim Lx As Integer = NF + 4
        ReDim JdgMain(Lx, 2 * Pilots + 1)
        JdgMain(0, 0) = SeqHeader & "   ●   Judge " & JdgHeader.Substring(2)
        For f = 1 To NF : JdgMain(f, 0) = "Fig " & f : Next
        JdgMain(Lx - 3, 0) = "Score" : JdgMain(Lx - 2, 0) = "Asmnt" : JdgMain(Lx - 1, 0) = "J-rank" : JdgMain(Lx, 0) = "Diff"
        Dim JdgSc(Pilots), PanSc(Pilots) As Double
        For p = 1 To Pilots
            JdgSc(p) = Val(Tab6Dat(Jcol, p)) : PanSc(p) = PanelMean(Tab6Dat, p, SD)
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
                    f = CInt(Val(Mid(Key, Len(Key) - 5, 2)))
                    If f >= 1 And f <= NF Then
                        JdgMain(f, 2 * p - 1) = Trim(Tab1Dat(Jcol, r) & "")
                        JdgMain(f, 2 * p) = Format(PanelMean(Tab1Dat, r, SD), "0.0")
                    End If
                End If
            Next
            PanelMean(Tab6Dat, p, SD)
            Dim Diff As Double = JdgSc(p) - PanSc(p)
            SumDiff += Diff
            JdgMain(Lx - 3, 2 * p - 1) = Format(JdgSc(p), "0.0")
            JdgMain(Lx - 2, 2 * p - 1) = If(SD > 0 And Diff > SD, "Hi", If(SD > 0 And -Diff > SD, "Lo", Format(Diff, "0.0")))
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
    ''' the panel (second row: the panel average). MarkAnoms and ScoreAnoms say whether any was
    ''' found.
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
                    Mrows.Add(SubRow(Tab1Dat, r, CInt(Val(Strings.Right(Key, 3))), Jcol, Av, CStr(CInt(Val(Mid(Key, Len(Key) - 5, 2))))))
                End If
            Next
            For p = 1 To UBound(Tab6Dat, 2)
                Av = PanelMean(Tab6Dat, p, SD)
                If SD > 0 AndAlso Math.Abs(Val(Tab6Dat(Jcol, p)) - Av) > SD Then
                    Srows.Add(SubRow(Tab6Dat, p, CInt(Val(Strings.Right(Tab6Dat(0, p), 3))), Jcol, Av, ""))
                End If
            Next
        End If
        MarkAnoms = Mrows.Count > 0 : ScoreAnoms = Srows.Count > 0
        JdgSubM = SubTable(Mrows, NJ) : JdgSubS = SubTable(Srows, NJ)
        Return MarkAnoms Or ScoreAnoms
    End Function

    Private Function SubRow(ByVal Tab(,) As String, ByVal Row As Integer, ByVal Pn As Integer, ByVal Jcol As Integer, ByVal Av As Double, ByVal Fig As String) As String()
        Dim Cells(6 + UBound(Tab, 1)) As String
        Cells(1) = Trim(CStr(GetxSomeName("pilot", Pn)))
        Cells(2) = Strings.Left(CStr(GetX("pilot" & CStr(Pn).PadLeft(3, "0"c) & "_nat")), 3)
        Cells(3) = "Judge " & Format(Val(Tab(Jcol, Row)), "0.0")
        Cells(4) = "Panel " & Format(Av, "0.0")
        Cells(5) = Fig
        For c = 1 To UBound(Tab, 1) : Cells(5 + c) = Trim(Tab(c, Row) & "") : Next
        Return Cells
    End Function

    Private Function SubTable(ByVal Rows As List(Of String()), ByVal NJ As Integer) As String(,)
        Dim T(6 + NJ, 2 * Rows.Count) As String
        For i = 0 To Rows.Count - 1
            For c = 0 To Math.Min(6 + NJ, UBound(Rows(i))) : T(c, 2 * i + 1) = Rows(i)(c) : Next
            T(6, 2 * i + 2) = Rows(i)(4)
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
    ''' Draws the ranking-index line of a judge ("J") or of the contest ("C"): the title and team,
    ''' the mean RI over Count and a bar, 40 points for an RI of 1, at LeftSide on the page. Yadd
    ''' moves below it.
    ''' </summary>
    Public Function RiJudgeNationChart(ByVal Kind As String, ByVal Title As String, ByVal Team As String, ByVal TLAs As Integer,
                                       ByVal LeftSide As Integer, ByVal RI As Object, ByVal Count As Integer,
                                       ByVal e As Printing.PrintPageEventArgs, ByRef Yadd As Integer) As Boolean
        Dim Ri1 As Double = Val(CStr(RI)) / Math.Max(Count, 1)
        Dim Lab As String = If(Kind = "J", "Judge ", "Contest ") & Trim(Title) & If(Trim(Team) > "", " (" & Trim(Team) & ")", "") &
                            "   RI = " & Format(Ri1, "0.000") & If(TLAs > 0, "   Nations: " & TLAs, "")
        e.Graphics.DrawString(Lab, FntArial_08R, Brushes.Black, PmrgL + LeftSide, PmrgT + Yadd)
        Yadd += 14
        e.Graphics.FillRectangle(Brushes.SteelBlue, CInt(PmrgL + LeftSide), CInt(PmrgT + Yadd), CInt(Math.Min(Math.Abs(Ri1) * 40, PrintMaxWidth)), 8)
        Yadd += 14
        Return True
    End Function

End Module
