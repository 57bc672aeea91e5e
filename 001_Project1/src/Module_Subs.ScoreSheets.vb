''' <summary>
''' Score-sheet data for one pilot in one sequence, the sequence combo order, and the small
''' shared dialogs (score adjustment, held score sheets).
''' </summary>
Partial Module Module_Subs

    ''' <summary>
    ''' Loads RawShtInf for sequence SeqNo and pilot PilNo (0 = the sequence only):
    ''' (0,0) judges on the panel, (0,1) figures, (0,2) active overall K's, (0,3) active penalties
    ''' 1-8, (0,4) active penalties 9-10, (0,5) level code (7 wide) + title, (0,6) pilot number
    ''' (5 wide) + name, (0,7) chief judge's panel place, (0,8) fps, (0,9) level code + level name,
    ''' (0,10) total K, (0,11) K style, (0,14) pilot's nation, (0,16) sequence, (0,17) fly-order
    ''' place, (0,18) summary column (FPS 4), (0,19) HZ style, (0,21) "S" the chief judge scores, "N" not (FPS 2),
    ''' (0,24) pilot number; (1,j) panel place j as "NN Name (NAT)" (NN the clipboard number),
    ''' (6,j) its judge register number, (1,16) the chief judge's register number;
    ''' (2,1..3) overall K titles, (2,4..13) penalty titles, each "Pnn " + title; (3,a) their values;
    ''' (4,0) free figures of a K3 sequence, (4,f) figure K's; (5,f) figure codes, (5,21) FU version.
    ''' FailCode names what is missing ("NoSeqKs", "NoJudges", "NoCJ").
    ''' </summary>
    Public Function SetRawShtInf(ByVal SeqNo As Integer, ByVal PilNo As Integer) As Boolean
        Dim Sk As String = "seq" & CStr(SeqNo).PadLeft(2, "0"c) & "_"
        Dim Kn, Kp, Jd, Tx As String
        Dim n, f As Integer
        ReDim RawShtInf(6, 24)
        FailCode = ""
        '--- panel
        Jd = CStr(GetX(Sk & "judges"))
        n = 0
        For j = 1 To Len(Jd) Step 4
            Tx = Mid(Jd, j, 4)
            If Trim(Tx) > "" AndAlso n < 15 Then
                ' "NN Name (NAT)": the panel place (clipboard number), the judge's name and team;
                ' the register number goes in row 6.
                Dim Rg As Integer = CInt(Val(Mid(Tx, 1, 2)))
                Dim Jk As String = "judge" & CStr(Rg).PadLeft(2, "0"c) & "_"
                n += 1
                RawShtInf(1, n) = CStr(n).PadLeft(2, "0"c) & " " & If(Rg = 50, "Summary", Trim(CStr(GetxSomeName("jg", Rg)))) &
                                  " (" & Strings.Left(CStr(GetX(Jk & "nat")), 3).PadRight(3) & ")"
                RawShtInf(6, n) = CStr(Rg)
                If Mid(Tx, 4, 1) = "C" AndAlso RawShtInf(0, 7) = "" Then
                    RawShtInf(0, 7) = CStr(n) : RawShtInf(1, 16) = CStr(Rg)
                End If
            End If
        Next
        RawShtInf(0, 0) = CStr(n)
        RawShtInf(0, 8) = CStr(GetX(Sk & "fps"))
        If RawShtInf(0, 7) = "" Then RawShtInf(0, 7) = "0"
        RawShtInf(0, 18) = If(RawShtInf(0, 8) = "4", CStr(n), "0")
        If n = 0 Then FailCode = "NoJudges" Else If RawShtInf(0, 8) = "2" And RawShtInf(0, 7) = "0" Then FailCode = "NoCJ"
        '--- sequence
        RawShtInf(0, 11) = CStr(GetX(Sk & "k123"))
        Tx = CStr(GetX(Sk & "level"))
        RawShtInf(0, 5) = Tx.PadRight(7) & CStr(GetX(Sk & "title"))
        Dim Lv As String = Tx : LevShToLong(Lv)
        RawShtInf(0, 9) = Tx.PadRight(4) & If(Lv = "???", "", Lv)
        RawShtInf(0, 16) = CStr(SeqNo)
        RawShtInf(0, 19) = CStr(GetX(Sk & "hzstyle"))
        RawShtInf(0, 21) = If(RawShtInf(0, 8) = "2", "N", "S")
        '--- figures: the known K's (3 wide), then the pilot's own K's (3 wide plus a code)
        Kn = CStr(GetX(Sk & "knownkfacts"))
        Kp = CStr(GetX("k" & Sk.Replace("_", "") & "p" & CStr(PilNo).PadLeft(3, "0"c)))
        f = 0
        If RawShtInf(0, 11) <> "K2" Then
            For i = 1 To 20
                Tx = Trim(Mid(Kn, 1 + (i - 1) * 3, 3))
                If Tx = "" Then Exit For
                f += 1 : RawShtInf(4, f) = Tx
            Next
        End If
        Dim Nk As Integer = f
        If RawShtInf(0, 11) <> "K1" Then
            For i = 1 To 20
                Tx = Trim(Mid(Kp, 1 + (i - 1) * 4, 3))
                If Tx = "" Or f >= 20 Then Exit For
                f += 1 : RawShtInf(4, f) = Tx : RawShtInf(5, f) = Mid(Kp, i * 4, 1)
            Next
            RawShtInf(5, 21) = Trim(Mid(Kp, 81))
        End If
        RawShtInf(4, 0) = CStr(If(RawShtInf(0, 11) = "K3", f - Nk, 0))
        RawShtInf(0, 1) = CStr(f)
        If f = 0 Then FailCode = "NoSeqKs"
        '--- overall K's and penalties
        Dim Ttl As Double = 0
        For i = 1 To f : Ttl += Val(RawShtInf(4, i)) : Next
        n = 0
        For i = 1 To 3
            If GetX(Sk & "oak" & i & "active") = "A" Then
                n += 1
                RawShtInf(2, i) = ("K" & i).PadRight(4) & CStr(GetX(Sk & "oak" & i & "title"))
                RawShtInf(3, i) = CStr(GetX(Sk & "oak" & i & "value"))
                Ttl += Val(RawShtInf(3, i))
            End If
        Next
        RawShtInf(0, 2) = CStr(n)
        RawShtInf(0, 10) = CStr(Ttl)
        n = 0
        For i = 1 To 10
            Tx = Sk & "pen" & CStr(i).PadLeft(2, "0"c)
            If GetX(Tx & "active") = "A" Then
                If i <= 8 Then n += 1
                RawShtInf(2, i + 3) = ("P" & CStr(i).PadLeft(2, "0"c)).PadRight(4) & CStr(GetX(Tx & "title"))
                RawShtInf(3, i + 3) = CStr(If(i <= 8, GetX(Tx & "value"), GetX(Tx & "maxval")))
            End If
        Next
        RawShtInf(0, 3) = CStr(n)
        RawShtInf(0, 4) = CStr(If(RawShtInf(2, 12) > "", 1, 0) + If(RawShtInf(2, 13) > "", 1, 0))
        '--- pilot
        If PilNo > 0 Then
            Dim Pk As String = "pilot" & CStr(PilNo).PadLeft(3, "0"c) & "_"
            RawShtInf(0, 6) = CStr(PilNo).PadLeft(3, "0"c) & "  " & CStr(GetxSomeName("pilot", PilNo))
            RawShtInf(0, 14) = Strings.Left(CStr(GetX(Pk & "nat")), 3)
            RawShtInf(0, 24) = CStr(PilNo).PadLeft(3, "0"c)
            Dim Fo As String = CStr(GetX(Sk & "flyorder"))
            For i = 1 To Len(Fo) Step 3
                If Val(Mid(Fo, i, 3)) = PilNo Then RawShtInf(0, 17) = CStr((i + 2) \ 3) : Exit For
            Next
        End If
        If RawShtInf(0, 17) = "" Then RawShtInf(0, 17) = "0"
        Return FailCode = ""
    End Function

    ''' <summary>
    ''' Loads PilotMarks for SequenceNumber and PilotNumber from the &lt;marks_SSpPPPJrr&gt; lines:
    ''' row r (1-15) is the r-th panel place of RawShtInf ("J50" for the summary column in place
    ''' 15): file codes two characters a column for 1-23 (figures 1-20 in tenths, "Tn", "HZ" ...,
    ''' then the overall K's), three a column for 24-33 (penalty counts, times); column 0 the
    ''' judge's register number. Row 0 ("J00") holds the status code (3) and the disqualification reason;
    ''' PilotMarks(0, 0) is the count of rows found plus "c" (complete) or "b" (some missing), ""
    ''' when none.
    ''' </summary>
    Public Function GetPilotMarks() As Integer
        Dim Mk As String = "marks_" & CStr(SequenceNumber).PadLeft(2, "0"c) & "p" & CStr(PilotNumber).PadLeft(3, "0"c) & "J"
        Dim Ln As String
        Dim Found As Integer = 0
        Dim Nj As Integer = CInt(Val(RawShtInf(0, 0)))
        SeqPil = "<" & Mk
        ReDim PilotMarks(15, 33)
        For r = 1 To Math.Min(Nj, 15)
            PilotMarks(r, 0) = RawShtInf(6, r)
            Ln = CStr(GetX(Mk & CStr(r).PadLeft(2, "0"c)))
            If Ln = "" And r = 15 Then Ln = CStr(GetX(Mk & "50"))
            If Ln > "" Then
                Found += 1
                For c = 1 To 23
                    PilotMarks(r, c) = Trim(Mid(Ln, 2 * c - 1, 2))
                Next
                For c = 24 To 33
                    PilotMarks(r, c) = Trim(Mid(Ln, 47 + (c - 24) * 3, 3))
                Next
            End If
        Next
        Ln = CStr(GetX(Mk & "00"))
        PilotMarks(0, 1) = If(Ln > "", Strings.Left(Ln, 3), "N00")
        PilotMarks(0, 2) = Mid(Ln & " ", 4).Trim
        PilotMarks(0, 0) = If(Found = 0, "", CStr(Found).PadLeft(2, "0"c) & If(Found >= Nj, "c", "b"))
        Return Found
    End Function

    ''' <summary>
    ''' Re-fills a sequence/group combo in the order chosen by the radio buttons (number, level,
    ''' title), keeping the choice in Flags position 87 ("N", "L", "T") and the selected line.
    ''' </summary>
    Public Function SequenceComboSort(ByVal ThisForm As Form, ByVal ThisCombo As ComboBox, ByVal RadNumber As RadioButton,
                                      ByVal RadLevel As RadioButton, ByVal RadTitle As RadioButton, Optional ByVal FPS_Only As Boolean = False) As Boolean
        Dim Lines As Integer
        Dim Sel As String = ""
        If ThisCombo.SelectedItem IsNot Nothing Then Sel = Strings.Left(ThisCombo.SelectedItem.ToString, 5)
        GetxFlags()
        Mid(Flags, 87, 1) = If(RadLevel.Checked, "L", If(RadTitle.Checked, "T", "N"))
        PutxFlags()
        ThisCombo.Items.Clear()
        FillSeqGrpCombo(ThisForm, ThisCombo, "", Lines, FPS_Only)
        For i = 0 To ThisCombo.Items.Count - 1
            If Sel > "" AndAlso ThisCombo.Items(i).ToString.StartsWith(Sel) Then ThisCombo.SelectedIndex = i : Exit For
        Next
        Return True
    End Function

    ''' <summary>Shows the pilots' score adjustment factors (Frm_ScoreAdjustment) over ThisForm.</summary>
    Public Function ScoreFactors_Show(ByVal ThisForm As Form) As Boolean
        GetxPilotCount()
        Frm_ScoreAdjustment.ShowDialog(ThisForm)
        Return True
    End Function

    ''' <summary>Lists the score sheets held back for the Chief Judge's approval.</summary>
    Public Sub HeldScoreSheetList(ByVal sender As Object, ByVal e As EventArgs)
        Dim Held(CountOf(DraratiaCtx, "<scoreappr")) As String
        Dim Cnt As Integer
        GetHeldScoreSheetData(Held, Cnt)
        If Cnt = 0 Then
            Msg_Text = "Held score sheets ...¦¦There are no score sheets waiting for approval."
        Else
            Msg_Text = "Held score sheets ...¦¦These score sheets await approval by the Chief Judge:¦"
            For i = 0 To Cnt - 1 : Msg_Text &= "¦   ●  " & Held(i) : Next
        End If
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"
        ShowMessage(Nothing)
    End Sub

    Private Function CountOf(ByVal Txt As String, ByVal Find As String) As Integer
        If String.IsNullOrEmpty(Txt) Then Return 0
        Return (Txt.Length - Txt.Replace(Find, "").Length) \ Find.Length
    End Function

    ''' <summary>
    ''' Loads the sequence details of results report RepNo: ReportSeqs (two digits per sequence),
    ''' RepSqs, and RptSeqInf(1..RepSqs, 0..4) = sequence number, title, level, fps, K style.
    ''' SF_ThisRpt is set when a sequence of the report applies score adjustment factors.
    ''' </summary>
    Public Function GetSeqDtls(ByVal RepNo As Integer) As Integer
        Dim Sk As String
        ReportSeqs = CStr(GetX("report" & CStr(RepNo).PadLeft(3, "0"c) & "_seqs"))
        RepSqs = Len(ReportSeqs) \ 2
        ReDim RptSeqInf(RepSqs, 4)
        Calc_Abort = False
        For i = 1 To RepSqs
            Sk = "seq" & Mid(ReportSeqs, 2 * i - 1, 2) & "_"
            RptSeqInf(i, 0) = Mid(ReportSeqs, 2 * i - 1, 2)
            RptSeqInf(i, 1) = CStr(GetX(Sk & "title"))
            RptSeqInf(i, 2) = CStr(GetX(Sk & "level"))
            RptSeqInf(i, 3) = CStr(GetX(Sk & "fps"))
            RptSeqInf(i, 4) = CStr(GetX(Sk & "k123"))
            If GetX(Sk & "scoreadj") = "Y" Then SF_ThisRpt = True
        Next
        If RepSqs = 0 Then OK = False
        Return RepSqs
    End Function

End Module
