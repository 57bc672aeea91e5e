Imports System.Text

Partial Public Class Frm_WebContestTeamReport
    Inherits System.Windows.Forms.Form

    '----------+-----------------------------------------------------------------
    '          | Web results pages: the contest table (PrtMtx of the calculation),
    '          | the team table (TeamDat) and the pilots' raw marks sheets, each
    '          | written from its ConSys_*.htm template into the Web Store Folder.
    '==========+=================================================================

    Private Sub CreateWebResults(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'called by Output_Preview_Click()
        Dim Mtx(,) As String
        Dim Rows As New StringBuilder
        Dim RowTx, CellTx, Tx As String
        Dim Last, n, c, Sq As Integer
        Dim BgOnOff As Boolean

        CheckWebStoreFolder()
        If Calc_Abort Then Exit Sub
        ' The calculation leaves the factored table in FctMtx when score factors apply.
        Mtx = CType(If(SF_ThisRpt, FctMtx, FinMtx).Clone, String(,))
        ' The score sheets (flag 49) were written by the calculation, sequence by sequence; each
        ' score then links to its pilot's page.

        Last = UBound(Mtx, 1)
        Rmaster = My.Computer.FileSystem.ReadAllText(DirAppc & "/ConSys_ResultsPage.htm")
        WebPageHeaders(Rmaster, Txt_ContRepTitle.Text)

        'header row: position, pilot, nation, aircraft, each sequence, total, %
        RowTx = "<tr>"
        For Each c In ResultCols(Last)
            RowTx &= "<th>" & Trim(Mtx(c, 0)) & "</th>"
        Next
        Rmaster = TxReplace(Rmaster, "<!--TableHead-->", RowTx & "</tr>", 1)

        For n = 1 To UBound(Mtx, 2)
            If Trim(Mtx(0, n)) = "" Then Continue For
            ' As the printed results: higher class pilots excluded, pilots with a blank (unmarked) or
            ' disqualified sequence left out when the report excludes them
            If GetX(Rtok & "hcranking") = "E" And GetX("pilot" & Strings.Right(Mtx(0, n), 3) & "_hc1") = "H" Then Continue For
            If ReportLeavesOut(Mtx, n, Rtok) Then Continue For
            RowTx = "<!--L1-->" & vbCrLf & "<tr>"
            For Each c In ResultCols(Last)
                CellTx = Trim(Mtx(c, n))
                If c >= 7 And c <= Last - 2 And IsNumeric(CellTx) Then CellTx = Format(CDbl(CellTx), Df2)
                ' a disqualified sequence: "#Disq." in italics, "#Blank" empty
                CellTx = CellTx.Replace("#Disq.", DisqItalics).Replace("#Blank", "")
                If c = Last - 1 And IsNumeric(CellTx) Then CellTx = Format(CDbl(CellTx), Df3) & "%"
                If c >= 7 And c < Last - 2 And CellTx > "" Then
                    Tx = "pilot_p" & Strings.Right(Mtx(0, n), 3) & "s" & Mid(ReportSeqs, 2 * (c - 6) - 1, 2) & ".htm"
                    If My.Computer.FileSystem.FileExists(WebStoreFolder & "/" & Tx) Then
                        CellTx = "<a href=" & Chr(34) & Tx & Chr(34) & ">" & CellTx & "</a>"
                    End If
                End If
                RowTx &= "<td bgcolor=" & Chr(34) & "#FFFFFF" & Chr(34) & ">" & CellTx & "</td>"
            Next
            RowTx &= "</tr>" & vbCrLf
            AltLineColour(BgOnOff, ResultCols(Last).Count, RowTx)
            Rows.Append(RowTx)
        Next
        Rmaster = TxReplace(Rmaster, "<!--TableRows-->", Rows.ToString, 1)
        DeleteLineLabels(Rmaster)

        ResetUploadDriver(WebStoreFolder & "/" & ResFname, Rmaster)
        FileTx(WebStoreFolder & "/" & ResFname, Rmaster)
        SendSupportFiles()
    End Sub

    ''' <summary>
    ''' The table columns shown: position, pilot, nation, aircraft type, the sequence scores,
    ''' total and percentage (column 0 pilot key, 4 HC and 6 registration are not shown).
    ''' </summary>
    Private Function ResultCols(ByVal Last As Integer) As List(Of Integer)
        Dim Cols As New List(Of Integer) From {1, 2, 3, 5}
        For c As Integer = 7 To Last - 1
            Cols.Add(c)
        Next
        Return Cols
    End Function

    ''' <summary>Fills the title, contest, version, date and refresh markers of a results template.</summary>
    Private Sub WebPageHeaders(ByRef Page As String, ByVal Title As String)
        GetxFlags()
        Page = TxReplace(Page, "Results: header_0", Title, 1)
        Page = TxReplace(Page, "contest_date", NameEvent & " at " & NameAirfield & ", " & NameDateRange, 1)
        Page = TxReplace(Page, "DRARATIA_ver", SoftVer, 1)
        Page = TxReplace(Page, "made_date", MakeConVerTimeDate(), 1)
        ' Flag 10: "Final" once every sequence of the report is locked, as the printed results say
        Dim ProvFinal As String = ""
        OptAdd_ProvOrFinal(ProvFinal, ReportSeqs)
        If ProvFinal > "" Then ProvFinal = Mid(ProvFinal, 4) & " results"
        Page = TxReplace(Page, "prov_final", ProvFinal, 1)
        ' Flag 40: pages reload themselves every 5 minutes.
        If Mid(Flags, 40, 1) = "Y" Then
            Page = TxReplace(Page, "<!--Refresh-->", "<meta http-equiv=" & Chr(34) & "refresh" & Chr(34) & " content=" & Chr(34) & "300" & Chr(34) & ">", 1)
        End If
    End Sub

    Private Sub CreateTeamWebResults(ByVal TeamFileName As String)
        'called by Output_Preview_Click(); TeamDat is made by Frm_ResultsTeamPrint.GetTheReport
        Dim Rows As New StringBuilder
        Dim RowTx As String
        Dim n, c, Tc As Integer
        Dim BgOnOff As Boolean

        CheckWebStoreFolder()
        If Calc_Abort Then Exit Sub
        If NoCanDo Then
            Msg_Text = "No team results ...¦¦No pilots of this report are members of a team."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I" : ShowMessage(Me)
            Exit Sub
        End If
        Rmaster = My.Computer.FileSystem.ReadAllText(DirAppc & "/ConSys_TeamResultsPage.htm")
        WebPageHeaders(Rmaster, Txt_TeamRepTitle.Text)
        Tc = Frm_ResultsTeamPrint.Tcols
        RowTx = "<tr><th>Team</th><th>Pilot</th>"
        For c = 5 To Tc - 6
            RowTx &= "<th>" & Trim(Frm_ResultsTeamPrint.PrtMtx(c + 2, 0)) & "</th>"
        Next
        RowTx &= "<th>Total</th><th>Team total</th><th>Average</th><th>Rank</th></tr>"
        Rmaster = TxReplace(Rmaster, "<!--TableHead-->", RowTx, 1)

        For n = 1 To UBound(TeamDat, 2)
            If Trim(TeamDat(0, n)) = "" Then Continue For
            RowTx = "<!--L1-->" & vbCrLf & "<tr>" & TeamCell(TeamDat(0, n)) &
                    TeamCell(GetxSomeName("pilot", CInt(Val(Strings.Right(TeamDat(1, n), 3)))))
            For c = 5 To Tc - 6
                RowTx &= TeamCell(TeamDat(c, n))
            Next
            RowTx &= TeamCell(FmtScore(TeamDat(Tc - 5, n))) & TeamCell(FmtScore(TeamDat(Tc - 2, n))) &
                     TeamCell(FmtScore(TeamDat(Tc - 1, n))) & TeamCell(Strings.Right(TeamDat(Tc, n), 2)) & "</tr>" & vbCrLf
            AltLineColour(BgOnOff, Tc - 4, RowTx)
            Rows.Append(RowTx)
        Next
        Rmaster = TxReplace(Rmaster, "<!--TableRows-->", Rows.ToString, 1)
        DeleteLineLabels(Rmaster)

        ResetUploadDriver(WebStoreFolder & "/" & TeamFileName, Rmaster)
        FileTx(WebStoreFolder & "/" & TeamFileName, Rmaster)
        SendSupportFiles()
    End Sub

    Private Function TeamCell(ByVal Tx As String) As String
        Return "<td bgcolor=" & Chr(34) & "#FFFFFF" & Chr(34) & ">" & Trim(Tx) & "</td>"
    End Function

    Private Function FmtScore(ByVal Tx As String) As String
        If IsNumeric(Tx) Then Return Format(CDbl(Tx), Df2)
        Return Tx
    End Function

    ''' <summary>
    ''' A pilot's raw marks sheet for sequence RepSeq (sequences not calculated by FairPlay):
    ''' one row per judge of the panel with the marks of each figure, written to
    ''' pilot_pNNNsSS.htm from ConSys_PilotRawPage.htm.
    ''' </summary>
    Private Sub CreateWebRawProcSht_PilDat(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal RepSeq As Integer)
        Dim Nj, Nf, r, c As Integer
        Dim Tx, PageName As String
        Dim BgOnOff As Boolean

        SetRawShtInf(RepSeq, PilotNo)
        SequenceNumber = RepSeq : PilotNumber = PilotNo
        If GetPilotMarks() = 0 Then Exit Sub
        Nj = CInt(Val(RawShtInf(0, 0)))
        Nf = CInt(Val(RawShtInf(0, 1)))
        If Nf < 1 Or Nf > 23 Then Nf = 20
        Rmaster = My.Computer.FileSystem.ReadAllText(DirAppc & "/ConSys_PilotRawPage.htm")
        Phdr(Rmaster, RepSeq)

        TxRawMarks.Clear()
        TxRawMarks.Append("<tr><th>Judge</th>")
        For c = 1 To Nf
            TxRawMarks.Append("<th>" & c & "</th>")
        Next
        For c = 1 To 3                                  ' the overall K's (positioning ...), marks columns 21-23
            If RawShtInf(2, c) > "" Then TxRawMarks.Append("<th>" & Trim(Mid(RawShtInf(2, c), 5)) & "</th>")
        Next
        TxRawMarks.Append("</tr>" & vbCrLf)
        For r = 1 To Math.Min(Nj, 15)
            If Trim(PilotMarks(r, 1)) = "" Then Continue For
            Tx = "<!--L1-->" & vbCrLf & "<tr>" & TeamCell(RawShtInf(1, r))
            For c = 1 To Nf
                Tx &= TeamCell(RawMark(PilotMarks(r, c)))
            Next
            For c = 1 To 3
                If RawShtInf(2, c) > "" Then Tx &= TeamCell(RawMark(PilotMarks(r, 20 + c)))
            Next
            Tx &= "</tr>" & vbCrLf
            AltLineColour(BgOnOff, Nf + 1 + CInt(Val(RawShtInf(0, 2))), Tx)
            TxRawMarks.Append(Tx)
        Next
        Rmaster = TxReplace(Rmaster, "<!--TableRows-->", TxRawMarks.ToString, 1)
        DeleteLineLabels(Rmaster)

        ' Pilot 7 and sequence 3 give "pilot_p007s03", the name the results table links to.
        PageName = "pilot_p" & Format(PilotNo, "000") & "s" & Format(RepSeq, "00") & ".htm"
        ResetUploadDriver(WebStoreFolder & "/" & PageName, Rmaster)
        FileTx(WebStoreFolder & "/" & PageName, Rmaster)
    End Sub

    Private Sub Phdr(ByRef Page As String, ByVal RepSeq As Integer)
        Dim Nm As String = CStr(GetxSomeName("pilot", PilotNo))
        Dim Nt As String = CStr(GetX("pilot" & Format(PilotNo, "000") & "_nat"))
        If Nt > "" Then Nm &= " (" & Nt & ")"
        Page = TxReplace(Page, "pilot_name", Nm, 1)
        Page = TxReplace(Page, "seq_title", Trim(Mid(RawShtInf(0, 5), 8)) & " - " & Trim(Mid(RawShtInf(0, 9), 5)), 1)
        Page = TxReplace(Page, "contest_date", NameEvent & " at " & NameAirfield & ", " & NameDateRange, 1)
        Page = TxReplace(Page, "DRARATIA_ver", SoftVer, 1)
    End Sub

    ''' <summary>Marks are stored in tenths ("85" is 8.5); other codes (HZ, PZ, A ...) stand as they are.</summary>
    Private Function RawMark(ByVal Mk As String) As String
        If IsNumeric(Mk) Then Return Format(Val(Mk) / 10, "0.0")
        Return Mk
    End Function

End Class
