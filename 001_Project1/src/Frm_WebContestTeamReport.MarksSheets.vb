Partial Public Class Frm_WebContestTeamReport
    Inherits System.Windows.Forms.Form
    '----------+-----------------------------------------------------------------
    '          | CTABULAR code page declarations
    '==========+=================================================================

    Private Sub DeleteThisDiv(ByVal Ident As String, ByRef Source As String)
        Dim StartLoc, EndLoc As Integer

        ' For "theflag" both offsets sit one before their markers, so the flag block is cut and
        ' "<!--PilotPhoto-->" is kept. For "thephoto", Left keeps the photo marker's "<" and Right
        ' resumes just after the "<" of "<!--DivsEnd-->", so the cut span is replaced by the
        ' DivsEnd marker. Any other Ident leaves both at 0 and Source unchanged.
        Select Case Ident
            Case Is = "theflag"
                StartLoc = InStr(Source, "<!--NationalFlag-->", CompareMethod.Text) - 1
                EndLoc = InStr(Source, "<!--PilotPhoto-->", CompareMethod.Text) - 1
            Case Is = "thephoto"
                StartLoc = InStr(Source, "<!--PilotPhoto-->", CompareMethod.Text)
                EndLoc = InStr(Source, "<!--DivsEnd-->", CompareMethod.Text)
        End Select
        Source = Strings.Left(Source, StartLoc) + Strings.Right(Source, Len(Source) - EndLoc)

    End Sub
    Public Sub PrMarksSheets(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal RepSeq As Integer)

        Dim Str1 As String
        Dim Str2 As String

        Dim I, J As Integer
        Dim Nrows, Ncols As Integer


        GetSeqDtls(ReportNmbr)
        Dim MaxPils As Integer = UBound(RptSeqInf, 2)

        Nrows = UBound(RptSeqInf, 1)
        Ncols = UBound(RptSeqInf, 2)
        ReDim TxStore4(Nrows, Ncols)
        Array.Copy(RptSeqInf, TxStore4, (Nrows + 1) * (Ncols + 1)) 'FP

        ReDim TxStore1(UBound(TxStore4, 1), UBound(TxStore4, 2))
        Array.Copy(TxStore4, RptSeqInf, (Nrows + 1) * (Ncols + 1)) 'FP

        ' RptSeqInf(sequence of the report, 0 number .. 2 level)
        For I = 1 To UBound(TxStore4, 1)
            If Val(TxStore4(I, 0)) = RepSeq Then
                Level = TxStore4(I, 2)
                Exit For
            End If
        Next
        GetPilotsWithMarks(sender, e, Val(RepSeq))
        ' Only a value of 3 picks the raw-marks caption; anything else, including a non-numeric
        ' entry that Val turns into 0, picks the FairPlay one.
        Select Case CInt(Val(RawShtInf(0, 8)))
            Case Is = 3
                Str2 = "Building Raw Marks process sheets ..."
            Case Else
                Str2 = "Building FairPlay process marks sheets ..."
        End Select
        Frm_ResultsCalculate.UpdateMe(Str2)
        ' GetPilotsWithMarks leaves only slot 0 when no pilot qualifies, so no sheet is built.
        If UBound(PwithMarks) <= 0 Then Exit Sub

        ' Keys use SequenceNumber padded to two digits, so 5 gives "seq05_lock". A locked sequence
        ' whose fps is not "3" gets FairPlay sheets and any other gets raw sheets. Both loops skip
        ' a pilot whose gpdr flag is "N".
        Str1 = GetX("seq" + CStr(SequenceNumber).PadLeft(2, "0"c) + "_lock")
        Str2 = GetX("seq" + CStr(SequenceNumber).PadLeft(2, "0"c) + "_fps")
        If Str1 = "Y" And Str2 <> "3" Then
            For I = 1 To UBound(PwithMarks)
                PilotNo = PwithMarks(I)
                If CStr(GetX("pilot" + CStr(PilotNo).PadLeft(3, "0"c) + "_gpdr")) = "N" Then Continue For

                CreateWebFP_ProcShts(RepSeq)

            Next
            Me.Refresh()
        Else
            For I = 1 To UBound(PwithMarks)
                PilotNo = PwithMarks(I)
                If CStr(GetX("pilot" + CStr(PilotNo).PadLeft(3, "0"c) + "_gpdr")) = "N" Then Continue For

                CreateWebRawProcSht_PilDat(sender, e, RepSeq)
            Next
        End If
        Frm_ResultsCalculate.Pbx_ScoreSheets.Visible = True
        Frm_ResultsCalculate.Pbx_ScoreSheets.Refresh()

    End Sub
    Private Sub GetFreeUnkIdent(ByVal Pnum As Integer, ByVal Snum As Integer, ByRef Ident As String)
        ' Pnum 12 and Snum 3 read key "kseq03p012". Ident is its 81st character, or "" when the
        ' value is shorter.
        Dim Temp As String = GetX("kseq" + CStr(Snum).PadLeft(2, "0"c) + "p" + CStr(Pnum).PadLeft(3, "0"c))
        Ident = Mid(Temp, 81, 1)

    End Sub

End Class
