Partial Friend Class Frm_JudgeAnalysisOverall

    ' JdgDat tables: rows are the report lines, columns 3 to 50 the judges (by judge number + 2),
    ' "###" in row 0 marks an unused column. Row 0 team, 1 name, 2-6 the marks counts (accepted,
    ' TRN, FPS high, FPS low, FPS missing), 7 title and 8-17 the sequence-score counts, 18 title
    ' and 19-58 the teams (each judge's mean difference from the panel for that team's pilots and
    ' the pilot count), 59-60 the all-pilots lines, 61 the RI total "<total>_<nn>".
    Private ReadOnly MarkRows() As String = {"Marks accepted", "TRN marks", "FPS High", "FPS Low", "FPS missing"}
    Private ReadOnly ScoreRows() As String = {"Scores normal", "Scores high", "", "Scores low", "", "Scores replaced", "", "Pilots scored", "PZ_disused", ""}
    Private TeamSums(40, 50) As Double

    Private Sub JdgDat1PreSet(ByRef JdgDat1(,) As String, ByRef TotalMarks As Integer, ByRef PilotsPerJudge0() As Integer)
        Dim i, j As Integer
        ReDim JdgDat1(61, 50)
        ReDim TeamSums(40, 50)
        ReDim AVsAndSDs(98, 2)
        For j = 0 To 50
            For i = 0 To 61 : JdgDat1(i, j) = "" : Next
        Next
        For j = 3 To 50
            JdgDat1(0, j) = "###"
            For i = 2 To 6 : JdgDat1(i, j) = "0" : Next
            For i = 8 To 17 : JdgDat1(i, j) = "0" : Next
            JdgDat1(61, j) = "0_00"
        Next
        For i = 19 To 58 : JdgDat1(i, 0) = "###" : Next
        JdgDat1(0, 1) = "Judge team" : JdgDat1(1, 1) = "Judge" : JdgDat1(1, 2) = "%"
        JdgDat1(1, 0) = "Marks given"
        For i = 2 To 6 : JdgDat1(i, 0) = MarkRows(i - 2) : Next
        JdgDat1(7, 0) = "Sequence scores"
        For i = 8 To 17 : JdgDat1(i, 0) = ScoreRows(i - 8) : Next
        JdgDat1(18, 0) = "Judges' mean difference from the panel by pilots' team"
        JdgDat1(59, 0) = "All pilots" : JdgDat1(60, 0) = "Panel SD"
        TotalMarks = 0
        ReDim PilotsPerJudge0(48)
        ReDim JdgPZ0(2, 48)
    End Sub

    ''' <summary>
    ''' Adds one calculated sequence (Tab3Dat, Tab6Dat and Tab7Dat as the calculation left them)
    ''' into JdgDat1: each judge's marks by how FairPlay took them, the sequence-score flags, the
    ''' pilots scored, the differences from the panel by team and the RI.
    ''' </summary>
    Private Sub MakeJdgDat1Table(SeqNo As Integer, FP As Integer, JudgeNoSwap(,) As Integer, ByRef JdgDat1(,) As String, ByRef PilotsPerJudge0() As Integer, ByRef TotalMarks As Integer, ByRef JdgPZ0(,) As String)
        Dim c, r, Jn, Col, Row, t As Integer
        Dim s As String
        Dim Sm, Pm As Double
        Dim Counted As Boolean = False          ' the team's pilots are counted once a sequence, with the first judge
        If UBound(Tab3Dat, 1) < 1 Then Exit Sub
        For c = 1 To Math.Min(UBound(Tab3Dat, 1), 15)
            Jn = CInt(Val(Strings.Right(Tab3Dat(c, 0), 2)))
            If c <= UBound(JudgeNoSwap, 2) AndAlso JudgeNoSwap(1, c) > 0 Then Jn = JudgeNoSwap(1, c)
            If Jn < 1 Or Jn > 48 Or Jn = 50 Then Continue For
            ' the chief judge of FPS 2 (RawShtInf(0, 21) "N") and 4 does not score
            If (RawShtInf(0, 21) = "N" Or RawShtInf(0, 8) = "4") And Tab3Dat(c, 0).StartsWith("ChJudge") Then Continue For
            Col = Jn + 2
            JdgDat1(0, Col) = GetX("judge" & CStr(Jn).PadLeft(2, "0"c) & "_nat")
            If JdgDat1(0, Col) = "" Or JdgDat1(0, Col) = "###" Then JdgDat1(0, Col) = "---"
            JdgDat1(1, Col) = GetxSomeName("jg", Jn)
            For r = 1 To UBound(Tab3Dat, 2)
                s = Trim(Tab3Dat(c, r))
                Select Case s
                    Case "" : Continue For
                    Case "MS:HI" : Row = 4
                    Case "MS:LO", "MS:PZ" : Row = 5
                    Case "MS:60", "AVGE", "CAVG" : Row = 6
                    Case "HZ", "PZ" : Row = 3
                    Case Else : Row = 2
                End Select
                JdgDat1(Row, Col) = CStr(Val(JdgDat1(Row, Col)) + 1)
                TotalMarks += 1
                If s = "PZ" Then JdgPZ0(0, Jn) = CStr(Val(JdgPZ0(0, Jn)) + 1)
            Next
            ' sequence scores: Hi/Lo flags left by FairPlay part-2
            For r = 1 To UBound(Tab6Dat, 2)
                s = Tab6Dat(c, r)
                If s = "" Then Continue For
                If s.StartsWith("Hi") Then
                    Row = 9
                ElseIf s.StartsWith("Lo") Then
                    Row = 11
                Else
                    Row = 8
                End If
                JdgDat1(Row, Col) = CStr(Val(JdgDat1(Row, Col)) + 1)
                If Row <> 8 Then JdgDat1(13, Col) = CStr(Val(JdgDat1(13, Col)) + 1)
            Next
            PilotsPerJudge0(Jn) += UBound(Tab6Dat, 2)
            JdgDat1(15, Col) = CStr(PilotsPerJudge0(Jn))
            ' the judge's difference from the panel mean, by the pilots' team
            For r = 1 To UBound(Tab7Dat, 2)
                If UBound(Tab7Dat, 1) < UBound(Tab3Dat, 1) + 2 Then Exit For
                Pm = Val(Tab7Dat(UBound(Tab7Dat, 1), r)) + Val(Tab7Dat(UBound(Tab7Dat, 1) - 1, r))
                Sm = Val(Tab6Dat(c, r).Replace("Hi", "").Replace("Lo", "")) - Pm
                s = GetX("pilot" & Strings.Right(Tab7Dat(0, r), 3) & "_nat")
                If s = "" Then s = "---"
                For t = 19 To 58
                    If JdgDat1(t, 0) = "###" Or Strings.Left(JdgDat1(t, 0), 3) = s.PadRight(3).Substring(0, 3) Then Exit For
                Next
                If t > 58 Then Continue For
                If JdgDat1(t, 0) = "###" Then JdgDat1(t, 0) = s.PadRight(3).Substring(0, 3) & " " & s & "  000"
                TeamSums(t - 19, Col) += Sm
                TeamSums(40, Col) += Sm
                If Not Counted Then JdgDat1(t, 1) = CStr(Val(JdgDat1(t, 1)) + 1)
            Next
            Counted = True
            Dim RiTot As Double = Val(Strings.Left(JdgDat1(61, Col), InStr(JdgDat1(61, Col), "_") - 1))
            Dim RiCnt As Integer = CInt(Val(Strings.Right(JdgDat1(61, Col), 2)))
            ' the judge's ranking index, from his block of RI_ReportData (headed "c. Name")
            For r = 0 To UBound(RI_ReportData, 1)
                If (RI_ReportData(r, 1) & "").StartsWith(CStr(c) & ". ") Then RiTot += Val(RI_ReportData(r, 6)) : Exit For
            Next
            JdgDat1(61, Col) = CStr(RiTot) & "_" & CStr(RiCnt + 1).PadLeft(2, "0"c)
        Next
    End Sub

    ''' <summary>
    ''' Turns the cumulated JdgDat1 into the printed JdgDat2: team rows get their pilot counts and
    ''' each judge's mean difference ("1.25Hi", or "0.50Lo" when below the panel), SortList the
    ''' used judge columns in print order, and the PZ and pilot counts are copied over.
    ''' </summary>
    Private Sub Cumulations(ByRef JdgDat1(,) As String, ByRef JdgDat2(,) As String, ByRef SortList(,) As String, ByRef JdgPZ0(,) As String, ByRef JdgPZ1(,) As String, ByRef PilotsPerJudge0() As Integer, ByRef PilotsPerJudge1() As Integer, ByRef TotalMarks As Integer, FP As Integer, ByRef NumJdgs As Integer)
        Dim i, j, n As Integer
        Dim d As Double
        JdgDat2 = CType(JdgDat1.Clone, String(,))
        For i = 19 To 58
            If JdgDat2(i, 0) = "###" Then Continue For
            n = CInt(Val(JdgDat2(i, 1)))
            JdgDat2(i, 0) = Strings.Left(JdgDat2(i, 0), Len(JdgDat2(i, 0)) - 3) & CStr(n).PadLeft(3)   ' space-padded: the print reads the name up to the count
            JdgDat2(i, 1) = ""
            For j = 3 To 50
                If JdgDat2(0, j) = "###" Then Continue For
                If n = 0 Then JdgDat2(i, j) = "-" : Continue For
                d = TeamSums(i - 19, j) / n
                JdgDat2(i, j) = Format(Math.Abs(d), Df2) & If(d < 0, "Lo", "Hi")
            Next
        Next
        NumJdgs = 0
        ReDim SortList(1, 48)
        For j = 3 To 50
            If JdgDat2(0, j) <> "###" Then
                NumJdgs += 1
                SortList(0, NumJdgs) = CStr(j) : SortList(1, NumJdgs) = JdgDat2(1, j)
                d = TeamSums(40, j) / Math.Max(1, Val(JdgDat2(15, j)))
                JdgDat2(59, j) = Format(Math.Abs(d), Df2) & If(d < 0, "Lo", "Hi")
            End If
        Next
        ReDim Preserve SortList(1, Math.Max(NumJdgs, 1))
        ReDim JdgPZ1(2, 48)
        For j = 0 To 48
            For i = 0 To 2 : JdgPZ1(i, j) = JdgPZ0(i, j) : Next
        Next
        PilotsPerJudge1 = CType(PilotsPerJudge0.Clone, Integer())
    End Sub

    ''' <summary>
    ''' Splits a heading into two lines at its first space: A keeps the first part, B the rest.
    ''' </summary>
    Private Sub PnameSplit(ByRef A As String, ByRef B As String)
        If A Is Nothing Then A = "" : B = "" : Exit Sub
        Dim i As Integer = InStr(Trim(A), " ")
        A = Trim(A)
        If i > 0 Then
            B = Trim(Mid(A, i + 1))
            A = Strings.Left(A, i - 1)
        Else
            B = ""
        End If
    End Sub

End Class
