Partial Public Class Frm_ResultsCalculate
    Inherits System.Windows.Forms.Form

    '===================================================================================================
    ' Process:      MakeRI_ReportData
    '
    ' Description:  The judges' ranking index (RI) of the sequence just calculated, for the judge
    '               analysis (printed, web and overall). Each scoring judge's ranking of the pilots
    '               (his own sequence scores, Tab6Dat) is compared with the panel's ranking (the FPS
    '               or raw panel scores of Tab7Dat, before penalties).
    '               Per pilot:  rank difference dR = panel rank - judge rank ("+" = the judge put the
    '                           pilot higher than the panel did), score difference dS = judge - panel,
    '                           RI element = |dR| x (100 x |dS| / best panel score) / pilots.
    '               Judge RI = the sum of his elements; each element's share = element / judge RI.
    '               RI_ReportData holds one block of (pilots + 1) rows per judge column, the non-scoring
    '               Chief Judge left out. Row 0 of a block: column 0 (first block only) the pilot count,
    '               1 the judge "N. Name (NAT)", 6 the judge's RI. Pilot rows, largest element first
    '               and the correctly ranked pilots last: 0 team (3 chars) + Hi/Lo flag of FairPlay
    '               part-2 (last 3 chars), 1 pilot, 2 a/c type, 3 judge score, 4 panel score,
    '               5 score difference, 6 judge rank, 7 panel rank, 8 rank difference, 9 RI element,
    '               10 its share of the judge RI.
    '               When a judge analysis has set up RI_Compare (CreateRiComparisonTable), each element,
    '               signed as the rank difference, is also added to the judge's row (register number)
    '               in the column of the pilot's team (41 = H/C, no team), to row 49 (all judges) and
    '               to column 42 (all teams), over all the sequences calculated.
    '===================================================================================================
    Private Sub MakeRI_ReportData()

        Dim Np, Nb, c, m, i, B, Pn, Reg, t As Integer
        Dim Best, Tot As Double
        Dim Hdr, HiLo As String

        Np = UBound(Tab7Dat, 2)
        Dim Cols As New List(Of Integer)
        For c = 1 To NumJdgs
            If Not ((FP = 2 Or FP = 4) And c = CJ) Then Cols.Add(c)
        Next
        Nb = Cols.Count
        ReDim RI_ReportData(Math.Max(Nb * (Np + 1) - 1, 1), 10)
        For i = 0 To UBound(RI_ReportData, 1)
            For c = 0 To 10 : RI_ReportData(i, c) = "" : Next
        Next
        RI_ReportData(0, 0) = CStr(Np)
        If Np < 1 Then Exit Sub

        ' the panel's scores (penalties put back) and ranks
        Dim PanSc(Np), JdgSc(Np), El(Np) As Double
        Dim PanRk(Np), JdgRk(Np) As Integer
        Best = 0
        For m = 1 To Np
            PanSc(m) = Val(Tab7Dat(NumJdgs + 2, m)) + Val(Tab7Dat(NumJdgs + 1, m))
            If PanSc(m) > Best Then Best = PanSc(m)
        Next
        For m = 1 To Np
            PanRk(m) = 1
            For i = 1 To Np
                If PanSc(i) > PanSc(m) Then PanRk(m) += 1
            Next
        Next

        For B = 0 To Nb - 1
            c = Cols(B)
            For m = 1 To Np
                JdgSc(m) = Val(Unflag(Tab6Dat(c, m)))
            Next
            Tot = 0
            For m = 1 To Np
                JdgRk(m) = 1
                For i = 1 To Np
                    If JdgSc(i) > JdgSc(m) Then JdgRk(m) += 1
                Next
                El(m) = 0
                If Best > 0 Then El(m) = Math.Abs(PanRk(m) - JdgRk(m)) * (100 * Math.Abs(JdgSc(m) - PanSc(m)) / Best) / Np
                Tot += El(m)
            Next

            ' block header: the judge and his RI
            Hdr = Tab6Dat(c, 0) & ""
            Reg = CInt(Val(Hdr.Replace("ChJudge", "").Replace("Judge", "")))
            Hdr = Trim(CStr(GetxSomeName("jg", Reg)))
            If Strings.Left(GetX("judge" & CStr(Reg).PadLeft(2, "0"c) & "_nat"), 3) > "" Then Hdr &= " (" & Strings.Left(GetX("judge" & CStr(Reg).PadLeft(2, "0"c) & "_nat"), 3) & ")"
            RI_ReportData(B * (Np + 1), 1) = CStr(c) & ". " & Hdr
            RI_ReportData(B * (Np + 1), 6) = Format(Tot, Df2)

            ' pilot rows: wrongly ranked pilots by decreasing element, then the correctly ranked
            Dim Order As List(Of Integer) = Enumerable.Range(1, Np).OrderBy(Function(x) If(PanRk(x) = JdgRk(x), 1, 0)).ThenByDescending(Function(x) El(x)).ThenBy(Function(x) PanRk(x)).ToList
            For i = 1 To Np
                m = Order(i - 1)
                Pn = CInt(Val(Strings.Right(Tab7Dat(0, m), 3)))
                HiLo = Strings.Left(Tab6Dat(c, m) & "", 2)
                If HiLo <> "Hi" And HiLo <> "Lo" Then HiLo = ""
                RI_ReportData(B * (Np + 1) + i, 0) = Strings.Left(GetX("pilot" & CStr(Pn).PadLeft(3, "0"c) & "_nat").PadRight(3), 3) & HiLo.PadLeft(3)
                RI_ReportData(B * (Np + 1) + i, 1) = Trim(CStr(GetxSomeName("pilot", Pn)))
                RI_ReportData(B * (Np + 1) + i, 2) = GetX("pilot" & CStr(Pn).PadLeft(3, "0"c) & "_actype")
                RI_ReportData(B * (Np + 1) + i, 3) = Format(JdgSc(m), Df2)
                RI_ReportData(B * (Np + 1) + i, 4) = Format(PanSc(m), Df2)
                RI_ReportData(B * (Np + 1) + i, 5) = CStr(JdgSc(m) - PanSc(m))
                RI_ReportData(B * (Np + 1) + i, 6) = CStr(JdgRk(m))
                RI_ReportData(B * (Np + 1) + i, 7) = CStr(PanRk(m))
                RI_ReportData(B * (Np + 1) + i, 8) = If(PanRk(m) > JdgRk(m), "+", "") & CStr(PanRk(m) - JdgRk(m))
                RI_ReportData(B * (Np + 1) + i, 9) = CStr(El(m))
                RI_ReportData(B * (Np + 1) + i, 10) = CStr(If(Tot > 0, El(m) / Tot, 0))
                t = Array.IndexOf(TeamShort, Trim(Strings.Left(RI_ReportData(B * (Np + 1) + i, 0), 3)))
                If t < 1 Then t = 41
                If UBound(RI_Compare, 1) = 49 And Reg > 0 And Reg < 49 Then
                    For Each Row As Integer In {Reg, 49}
                        For Each Col As Integer In {t, 42}
                            RI_Compare(Row, Col) = CStr(Val(RI_Compare(Row, Col)) + Math.Sign(PanRk(m) - JdgRk(m)) * El(m))
                        Next
                    Next
                End If
            Next
        Next

    End Sub

End Class
