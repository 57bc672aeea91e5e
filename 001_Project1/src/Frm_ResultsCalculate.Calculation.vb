Partial Public Class Frm_ResultsCalculate
    Inherits System.Windows.Forms.Form

    '===================================================================================================
    ' Process:      CalcBase
    '
    ' Description:  Runs the calculation for every sequence in ReportSeqs: the pilots' raw marks
    '               (RawMarksIn) into Tab1Dat, HZ fixed into Tab2Dat, sorted with missing noted into
    '               Tab3Dat, figure marks into Tab4Dat (FairPlay part-1 or raw), judges' sequence
    '               scores into Tab6Dat, processed scores into Tab7Dat (FairPlay part-2 or raw),
    '               then the final table FinMtx (and FctMtx with score factors), ranked.
    '               FinMtx rows: 0 pilot id (P + number), 1 position, 2 name, 3 nat, 4 HC, 5 ac type, 6 ac reg,
    '               7 .. 6+NumSeqs sequence scores, then total, percent and rank; column 0 = titles.
    '===================================================================================================
    Private Sub CalcBase(sender As Object, e As EventArgs)

        Dim Sq, p, Jx, m, n, r, c, NumP, Rw As Integer
        Dim SS, SK, tl As String
        Dim Mk, Sm, Kf, Tot As Double
        Dim PilSeqSc(128, 20) As String
        Dim PilPens(128) As Double
        Dim SeqMax(20) As Double
        Dim HasMks(128) As Boolean

        StartTime = Now
        OK = True
        SF_ThisRpt = False
        If ReportSeqs = "" And ReportNmbr > 0 And ReportNmbr <> 999 Then ReportSeqs = GetX("report" & CStr(ReportNmbr).PadLeft(3, "0"c) & "_seqs")
        Call CheckFPandSeqs()
        If Calc_FpKer Or Calc_Abort Then OK = False : Exit Sub
        If NumSeqs > 20 Then NumSeqs = 20
        Lab_Ranking.Text = If(Mid(Flags, 12, 1) = "P", "Percentage", "Scores")

        For Sq = 1 To NumSeqs
            SS = Mid(ReportSeqs, 1 + (Sq - 1) * 2, 2)
            SeqNum = CInt(Val(SS))
            SK = "seq" & SS & "_"
            SeqTitle = GetX(SK & "title")
            SeqIdent = "Seq" & SS
            Lab_SeqTitle.Text = SeqTitle : UpdateMe("Reading marks ...")
            FP = CInt(Val(GetX(SK & "fps")))
            If FP < 1 Or FP > 4 Then FP = 3
            FPsetting = FP
            Lab_FPstyle.Text = If(FP = 3, "Raw scores", "FairPlay (FPS" & If(FPS2, "2", "1") & ")")

            ' pilots with marks in this sequence
            NumP = 0
            For p = 1 To 128
                HasMks(p) = InStr(DraratiaCtx, "<marks_" & SS & "p" & CStr(p).PadLeft(3, "0"c)) > 0
            Next
            ' rank tracking recalculates with only the first PilotsToReCalc pilots of the flying order
            If RepeatCalc Then
                Dim Pfo As Integer
                Dim InFO(128) As Boolean
                GetxSeqFO(Pfo, SeqNum)
                For n = 1 To Math.Min(Pfo, PilotsToReCalc)
                    p = CInt(Val(FoSqn(n)))
                    If p >= 1 And p <= 128 Then InFO(p) = True
                Next
                For p = 1 To 128 : HasMks(p) = HasMks(p) And InFO(p) : Next
            End If
            For p = 1 To 128
                If HasMks(p) Then NumP += 1 : Rw = p
            Next
            If NumP = 0 Then Continue For

            ' judges from the first pilot's sheet information; the chief judge's column is headed "ChJudge"
            SetRawShtInf(SeqNum, Rw)
            NumJdgs = 0
            CJ = 0
            ReDim Tab1Dat(15, NumP * 23 + 1)
            For Jx = 1 To CInt(Val(RawShtInf(0, 0)))
                If RawShtInf(1, Jx) > "" Then
                    NumJdgs += 1
                    ' RawShtInf(6, Jx): the judge's register number
                    n = CInt(Val(RawShtInf(6, Jx)))
                    If Val(Strings.Left(RawShtInf(1, Jx), 2)) = Val(RawShtInf(0, 7)) Then
                        Tab1Dat(NumJdgs, 0) = "ChJudge" & n : CJ = NumJdgs
                    Else
                        Tab1Dat(NumJdgs, 0) = "Judge" & n
                    End If
                End If
            Next
            If NumJdgs = 0 Then Continue For
            DataKey = SeqIdent & " " & SeqTitle
            Tab1Dat(0, 0) = DataKey

            ' raw marks of each pilot, one line per figure
            Tline = 1 : PwithMks = 0
            For p = 1 To 128
                If Not HasMks(p) Then Continue For
                OK = True
                Lab_PilotsName.Text = GetxSomeName("pilot", p) : UpdateMe("Raw marks ...")
                If Calc_Abort Then OK = False : Exit Sub
                Rw = Tline
                ' GetPilotMarks (called by RawMarksIn) reads the pilot from PilotNumber
                PilotNumber = p
                Call RawMarksIn(p, SeqNum)
                If OK = False Then
                    ' blanks in the marks sheet: the pilot is left out and the problem listed
                    Call FigWithNoMarks(p, GetxSomeName("pilot", p), 0)
                    Tline = Rw
                    For r = 0 To 15 : Tab1Dat(r, Rw) = "" : Next
                    Continue For
                End If
                PwithMks += 1
                ' penalties: counts in the chief judge's row (cols 24-31) times their values
                PilPens(p) = 0
                If Val(RawShtInf(0, 3)) > 0 Then
                    n = CInt(Val(RawShtInf(0, 7)))
                    If n = 0 Then n = 1
                    If n >= 0 And n <= 15 Then
                        For Jx = 1 To 8
                            PilPens(p) += Val(PilotMarks(n, 23 + Jx)) * Val(RawShtInf(3, 3 + Jx))
                        Next
                    End If
                End If
            Next
            OK = True
            If PwithMks = 0 Then Continue For
            ReDim Preserve Tab1Dat(15, Tline - 1)
            ' only the judge columns in use are kept
            Dim T1(NumJdgs, Tline - 1) As String
            For r = 0 To Tline - 1
                For c = 0 To NumJdgs : T1(c, r) = Tab1Dat(c, r) : Next
            Next
            ' sort the figure lines by their key (SF_KKK_FF_PPP) so groups follow each other
            Dim Ord As New List(Of Integer)
            For r = 1 To Tline - 1 : Ord.Add(r) : Next
            Ord.Sort(Function(a, b) String.CompareOrdinal(T1(0, a), T1(0, b)))
            ReDim Tab1Dat(NumJdgs, Tline - 1)
            For c = 0 To NumJdgs : Tab1Dat(c, 0) = T1(c, 0) : Next
            For r = 1 To Tline - 1
                For c = 0 To NumJdgs : Tab1Dat(c, r) = T1(c, Ord(r - 1)) : Next
            Next
            Call Log_RawGrades()

            ' Tab2Dat: under FairPlay the chief judge's HZ makes the figure a hard zero for every judge;
            ' under raw grades (3) a majority of HZ's does, and a minority HZ takes the judges' average
            Tab2Dat = CType(Tab1Dat.Clone, String(,))
            For r = 1 To Tline - 1
                n = 0
                For c = 1 To NumJdgs
                    If Tab2Dat(c, r) = "HZ" Then n += 1
                Next
                If n = 0 Then Continue For
                If (FP <> 3 And CJ > 0 AndAlso Tab2Dat(CJ, r) = "HZ") Or (FP = 3 And 2 * n > NumJdgs) Then
                    For c = 1 To NumJdgs : Tab2Dat(c, r) = "HZ" : Next
                ElseIf FP = 3 Then
                    For c = 1 To NumJdgs
                        If Tab2Dat(c, r) = "HZ" Then Tab2Dat(c, r) = "AVGE"
                    Next
                End If
            Next
            Call Log_RawHZfixed()
            Tab3Dat = CType(Tab2Dat.Clone, String(,))
            ReDim Tab4Dat(NumJdgs, Tline - 1)
            ReDim RI_Norm(NumJdgs, Tline - 1)
            For c = 0 To NumJdgs : Tab4Dat(c, 0) = Tab3Dat(c, 0) : Next
            For r = 1 To Tline - 1 : Tab4Dat(0, r) = Tab3Dat(0, r) : Next
            If JdgAnalysis AndAlso (UBound(AVsAndSDs, 1) < 98 Or UBound(AVsAndSDs, 2) < CJAseq) Then ReDim AVsAndSDs(98, Math.Max(CJAseq, 2))
            ' the web judge analysis pages show each sequence's own style sums
            If JdgAnalysis And WebSheets Then
                For r = 0 To 98 : AVsAndSDs(r, CJAseq) = 0 : Next
            End If

            If FP <> 3 Then
                ' FairPlay part-1: normalised and fitted figure marks into Tab4Dat (JdgPerf counts each judge's low/high fails in columns 3, 4)
                ReDim JdgPerf(NumJdgs, 4)
                Call FairPlay_Figures()
                If Calc_Abort Then OK = False : Exit Sub
            Else
                Call Log_RawHZmissing()
            End If
            ' Any cell FairPlay did not fill takes the raw mark: HZ, PZ and SZ count 0, AV and CAVG the
            ' average of the judges' numeric marks for that figure, TN is 10
            For r = 1 To Tline - 1
                Sm = 0 : n = 0
                For c = 1 To NumJdgs
                    If IsNumeric(Tab2Dat(c, r)) And Not ((FP = 2 Or FP = 4) And c = CJ) Then Sm += CDbl(Tab2Dat(c, r)) : n += 1
                Next
                For c = 1 To NumJdgs
                    If Not IsNumeric(Tab4Dat(c, r)) Then
                        tl = Trim(Tab2Dat(c, r))
                        If IsNumeric(tl) Then
                            Tab4Dat(c, r) = tl
                        ElseIf tl = "AVGE" Or tl = "CAVG" Then
                            Tab4Dat(c, r) = CStr(If(n > 0, Sm / n, 0))
                        ElseIf tl = "" And Not ((FP = 2 Or FP = 4) And c = CJ) Then
                            ' a scoring judge's blank mark: zero is used and the problem listed
                            Tab4Dat(c, r) = "0"
                            Call FigWithNoMarks(CInt(Val(Strings.Right(Tab2Dat(0, r), 3))), GetxSomeName("pilot", CInt(Val(Strings.Right(Tab2Dat(0, r), 3)))), CInt(Val(Mid(Strings.Right(Tab2Dat(0, r), 6), 1, 2))))
                        Else
                            Tab4Dat(c, r) = "0"
                        End If
                    End If
                Next
            Next

            ' Tab6Dat: each judge's sequence score (sum of K x mark) for each pilot
            ReDim Tab6Dat(NumJdgs + 1, PwithMks)
            For c = 0 To NumJdgs : Tab6Dat(c, 0) = Tab1Dat(c, 0) : Next
            m = 0 : SeqMax(Sq) = 0
            For p = 1 To 128
                tl = "P" & CStr(p).PadLeft(3, "0"c)
                Dim Found As Boolean = False
                For r = 1 To Tline - 1
                    If Strings.Right(Tab4Dat(0, r), 3) = CStr(p).PadLeft(3, "0"c) Then Found = True : Exit For
                Next
                If Not Found Then Continue For
                m += 1
                Tab6Dat(0, m) = tl
                Tot = 0
                For c = 1 To NumJdgs
                    Sm = 0 : Kf = 0
                    For r = 1 To Tline - 1
                        If Strings.Right(Tab4Dat(0, r), 3) = CStr(p).PadLeft(3, "0"c) Then
                            Mk = Val(Strings.Right(Tab4Dat(0, r), 10))
                            Sm += Val(Tab4Dat(c, r)) * Mk : Kf += Mk
                        End If
                    Next
                    Tab6Dat(c, m) = CStr(Sm)
                                    Next
                If 10 * Kf > SeqMax(Sq) Then SeqMax(Sq) = 10 * Kf
            Next

            ' Tab7Dat: FairPlay part-2 on the sequence scores, or the raw scores
            If FP <> 3 And PwithMks > 1 Then
                Call FairPlay_Scores()
                ReDim Preserve Tab7Dat(NumJdgs + 2, PwithMks)
            Else
                Psc2 = PwithMks
                ReDim Tab7Dat(NumJdgs + 2, PwithMks)
                For r = 0 To NumJdgs
                    For c = 0 To PwithMks : Tab7Dat(r, c) = Tab6Dat(r, c) : Next
                Next
            End If
            n = 0
            For c = 1 To NumJdgs
                If Not ((FP = 2 Or FP = 4) And c = CJ) Then n += 1
            Next
            For m = 1 To PwithMks
                Tab7Dat(0, m) = Tab6Dat(0, m)
                Sm = 0
                For c = 1 To NumJdgs
                    If Not ((FP = 2 Or FP = 4) And c = CJ) Then Sm += Val(Tab7Dat(c, m))
                Next
                p = CInt(Val(Strings.Right(Tab6Dat(0, m), 3)))
                Sm = If(n > 0, Sm / n, 0) - PilPens(p)
                Tab7Dat(NumJdgs + 1, m) = CStr(PilPens(p))
                Tab7Dat(NumJdgs + 2, m) = CStr(Sm)
                PilSeqSc(p, Sq) = CStr(Sm)
                ' Disqualified in this sequence (Frm_PilotDisqualify's record, code 20 or below): the sequence
                ' scores nothing; "#" keeps the cell out of the totals as the reports read it, and the report's
                ' disq setting says whether it shows "Disq." or blank ("B")
                tl = GetX("disqual" & SS & "_p" & CStr(p).PadLeft(3, "0"c))
                If tl > "" AndAlso Val(Strings.Left(tl, 2)) <= 20 Then PilSeqSc(p, Sq) = If(GetX("report" & CStr(ReportNmbr).PadLeft(3, "0"c) & "_disq") = "B", "#Blank", "#Disq.")
            Next
            ' SeqFsc: the judges' processed sequence scores, one column per pilot ("Pnnn" in row 0), as the score sheets read them
            SeqFsc = CType(Tab7Dat.Clone, String(,))
            ' the judges' ranking index for the judge analysis
            If JdgAnalysis And RI_ReportReqd Then Call MakeRI_ReportData()
            Call FileSeqLogs()
            ' The web score sheets (flag 49) read this sequence's tables, so they are made here
            If WebSheets And Mid(Flags, 49, 1) = "Y" Then
                SequenceNumber = SeqNum
                Frm_WebContestTeamReport.PrMarksSheets(sender, e, SeqNum)
            End If
            ' The web judge analysis pages (flag 18) likewise read this sequence's tables
            If WebSheets And Mid(Flags, 18, 1) = "Y" Then InitialiseWebAnalysis(SeqNum)
        Next Sq
        OK = True

        ' ### The final table: one column per pilot with a score, ranked on the total
        MakeFinalTable(PilSeqSc, SeqMax, False)
        For Sq = 1 To NumSeqs
            For p = 1 To 128
                If PilSeqSc(p, Sq) > "" AndAlso GetPilotScoreFactor(p, CInt(Val(Mid(ReportSeqs, 1 + (Sq - 1) * 2, 2)))) <> 1 Then SF_ThisRpt = True
            Next
        Next
        If SF_ThisRpt Then
            FinMtxCopy = CType(FinMtx.Clone, String(,))
            MakeFinalTable(PilSeqSc, SeqMax, True)
            FctMtx = CType(FinMtx.Clone, String(,))
            FinMtx = FinMtxCopy
        End If
        Call Log_FileOverall()
        Pbx_CalcComplete.Visible = True

        ' Problems found (e.g. pilots left out for blank marks) are shown before going on
        If Calc_Prblm Then
            My.Forms.Frm_ResultsErrorInfo.ShowDialog()
            If OK = False Then Calc_Abort = True
        End If
    End Sub

    Private FinMtxCopy(,) As String

    Private Sub MakeFinalTable(PilSeqSc(,) As String, SeqMax() As Double, Factored As Boolean)
        Dim p, Sq, n, c, R As Integer
        Dim Tot, Poss, Sc As Double
        Dim Last As Integer = 9 + NumSeqs
        Dim Cols As New List(Of Integer)
        For p = 1 To 128
            For Sq = 1 To NumSeqs
                If PilSeqSc(p, Sq) > "" Then Cols.Add(p) : Exit For
            Next
        Next
        ReDim FinMtx(Last, Cols.Count)
        FinMtx(0, 0) = "Pilot No" : FinMtx(1, 0) = "Pos" : FinMtx(2, 0) = "Pilot" : FinMtx(3, 0) = "Nat"
        FinMtx(4, 0) = "HC" : FinMtx(5, 0) = "Type" : FinMtx(6, 0) = "Reg"
        For Sq = 1 To NumSeqs
            FinMtx(6 + Sq, 0) = GetX("seq" & Mid(ReportSeqs, 1 + (Sq - 1) * 2, 2) & "_title")
        Next
        FinMtx(Last - 2, 0) = "Total" : FinMtx(Last - 1, 0) = "%" : FinMtx(Last, 0) = "Rank"
        For n = 1 To Cols.Count
            p = Cols(n - 1)
            Dim PK As String = "pilot" & CStr(p).PadLeft(3, "0"c) & "_"
            FinMtx(0, n) = "P" & CStr(p).PadLeft(3, "0"c)
            FinMtx(2, n) = GetxSomeName("pilot", p)
            FinMtx(3, n) = GetX(PK & "nat")
            FinMtx(5, n) = GetX(PK & "actype")
            FinMtx(6, n) = GetX(PK & "acreg")
            Tot = 0 : Poss = 0
            For Sq = 1 To NumSeqs
                If PilSeqSc(p, Sq) > "" Then
                    Sc = If(IsNumeric(PilSeqSc(p, Sq)), CDbl(PilSeqSc(p, Sq)), 0)
                    If Factored Then Sc *= GetPilotScoreFactor(p, CInt(Val(Mid(ReportSeqs, 1 + (Sq - 1) * 2, 2))))
                    FinMtx(6 + Sq, n) = If(IsNumeric(PilSeqSc(p, Sq)), CStr(Sc), PilSeqSc(p, Sq))
                    Tot += Sc : Poss += SeqMax(Sq)
                End If
            Next
            FinMtx(Last - 2, n) = CStr(Tot)
            FinMtx(Last - 1, n) = CStr(If(Poss > 0, 100 * Tot / Poss, 0))
        Next
        ' rank on the total (or the percentage when the report ranks by percent); equal scores share a rank,
        ' and the columns are put in rank order
        Dim Rk As Integer = If(Mid(Flags, 12, 1) = "P", Last - 1, Last - 2)
        For n = 1 To Cols.Count
            R = 1
            For c = 1 To Cols.Count
                If CDbl(FinMtx(Rk, c)) > CDbl(FinMtx(Rk, n)) + 0.0000000001 Then R += 1
            Next
            FinMtx(Last, n) = CStr(R) : FinMtx(1, n) = CStr(R)
        Next
        Dim Tmp As String
        For n = 1 To Cols.Count - 1
            For c = 1 To Cols.Count - n
                If Val(FinMtx(Last, c)) > Val(FinMtx(Last, c + 1)) Then
                    For R = 0 To Last
                        Tmp = FinMtx(R, c) : FinMtx(R, c) = FinMtx(R, c + 1) : FinMtx(R, c + 1) = Tmp
                    Next
                End If
            Next
        Next
    End Sub

    '===================================================================================================
    ' Process:      MakeGroups
    '
    ' Description:  Marks where each FairPlay group starts in the sorted Tab3Dat lines: "S" where the
    '               key's super-family (or K-factor) changes, "N" where a group reaches the normal
    '               size and enough lines are left for another of at least the minimum size.
    '===================================================================================================
    Private Sub MakeGroups(GrpHi As Integer, MinGrp As Integer, NrmGrp As Integer, ByRef Marks() As String)
        Dim Row, Cnt, Left As Integer
        Dim Fam, LastFam As String
        LastFam = ""
        Cnt = 0
        For Row = 1 To GrpHi
            Fam = Tab3Dat(0, Row)
            ' "SF_KKK_FF_PPP" groups by the super-family; "KKK_FF_PPP" lines run on as one family
            If Fam.Length > 10 Then Fam = Strings.Left(Fam, Fam.Length - 10) Else Fam = ""
            Marks(Row) = ""
            If Row = 1 Then
                Marks(Row) = "N"
            ElseIf Fam <> LastFam Then
                Marks(Row) = "S" : Cnt = 0
            Else
                Left = 0
                For n As Integer = Row To GrpHi
                    Dim F2 As String = Tab3Dat(0, n)
                    If F2.Length > 10 Then F2 = Strings.Left(F2, F2.Length - 10) Else F2 = ""
                    If F2 <> Fam Then Exit For
                    Left += 1
                Next
                If Cnt >= NrmGrp And Left >= MinGrp Then Marks(Row) = "N" : Cnt = 0
            End If
            Cnt += 1
            LastFam = Fam
        Next
    End Sub

End Class
