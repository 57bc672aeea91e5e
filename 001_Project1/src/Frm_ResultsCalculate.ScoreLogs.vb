' Turns the score tables, uncertainty group output and FPS2 notes of a results calculation into
' fixed-width plain-text logs. Each log routine builds a title from SeqTitle or the report title
' and calls KillOldLogFile to remove any earlier file of that name. It stops when the shared OK
' flag comes back False. The table logs F06 to F11 only store a file name and text in Log06 to
' Log10 and Log14, while the group summary, the FPS2 log and the PriMtx dump write their own files
' to DirLogN.
Imports Project1.Module_CtfToCtx
Imports Project1.Module_Messages
Imports Project1.Module_Variables
Imports System.IO
Imports System.Text

Partial Public Class Frm_ResultsCalculate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes Tab4Dat as tab-separated text, rows 0 to Tline - 1 and columns 0 to NumJdgs, into the
    ''' Log06 pair.
    ''' </summary>
    Private Sub Log_NormAndFV()
        'List Nmtx and FitVs
        Dim Logfile As New StringBuilder
        Dim hdr As String = "F06 (Tab4Dat) - Figure Normalised and Fitted Values for " + SeqTitle
        Dim txt As String
        Dim i, j As Int32
        Logfile.Append(hdr + vbCrLf + SoftVer + " at " + TimeNow + vbCrLf + vbCrLf)
        ' The log's title line takes hdr before FixBadChrs runs, so anything that call changes in
        ' hdr reaches only the deleted and stored file name.
        FixBadChrs(hdr, False, False, False)
        KillOldLogFile(hdr)
        If Not OK Then Exit Sub
        For i = 0 To (Tline - 1)
            For j = 0 To NumJdgs
                txt = Tab4Dat(j, i)
                ' An empty cell becomes one space so it still pads to width 9; text of 9 or more
                ' characters keeps its own length and can push later columns along.
                If txt = "" Then txt = Space(1)
                If Len(txt) < 9 Then txt = txt.PadLeft(9)
                Logfile.Append(txt + vbTab)
            Next
            Logfile.Append(vbCrLf)
        Next
        Logfile.Append(vbCrLf)
        ' Slot 0 holds the file name and slot 1 the text; nothing here writes it to disk.
        Log06(0) = hdr + ".txt"
        Log06(1) = Logfile.ToString

    End Sub

    ''' <summary>
    ''' Same title, cleanup and OK steps as Log_NormAndFV, applied to Tab6Dat with numbers shown to
    ''' Df4 in 12-wide columns.
    ''' </summary>
    Private Sub Log_SeqInit() 'Figure Scores with HiLo data pre-process.
        Dim LogFile As New System.Text.StringBuilder
        Dim hdr As String = "F07 (Tab6Dat) - Sequence scores with HiLo for " + SeqTitle
        Dim TX, HL As String
        Dim I, J As Int32
        LogFile.Append(hdr + vbCrLf + SoftVer + " at " + TimeNow + vbCrLf + vbCrLf)
        FixBadChrs(hdr, False, False, False)
        KillOldLogFile(hdr)
        If Not OK Then Exit Sub
        For I = 0 To UBound(Tab6Dat, 2)
            For J = 0 To NumJdgs
                TX = Tab6Dat(J, I)
                If I = 0 And J = 0 Then
                    TX = "Pilot"
                ElseIf (TX > "") And I > 0 And J > 0 And J <= NumJdgs Then
                    HL = "" : If Strings.Left(TX, 2) = "Hi" Or Strings.Left(TX, 2) = "Lo" Then
                        HL = Strings.Left(TX, 2)
                        TX = Strings.Right(TX, Len(TX) - 2)
                    Else
                        If TX = 0 Then TX = ""
                    End If
                    If Trim(TX) > "" Then
                        TX = HL & Format(CDbl(TX), Df4)
                    Else
                        TX = ""
                    End If
                End If
                ' Column 0 keeps its own width; every other column, the header row included, is
                ' trimmed and right-aligned to 12.
                If J > 0 Then TX = Trim(TX).PadLeft(12)
                LogFile.Append(TX + vbTab)
            Next
            LogFile.Append(vbCrLf)
        Next
        LogFile.Append(vbCrLf)
        Log07(0) = hdr + ".txt"
        Log07(1) = LogFile.ToString
    End Sub

    Private Sub Log_SeqNormScores()
        'Normalised Scores
        Dim Logfile As New System.Text.StringBuilder
        Dim hdr As String = "F08 (SeqNsc) - Sequence scores Normalised for " + SeqTitle
        Dim txt As String
        Dim I, J As Int32
        Logfile.Append(hdr + vbCrLf + SoftVer + " at " + TimeNow + vbCrLf + vbCrLf)
        FixBadChrs(hdr, False, False, False)
        KillOldLogFile(hdr)
        If Not OK Then Exit Sub
        For I = 0 To UBound(SeqNsc, 2)
            ' SeqNsc has two columns beyond the last judge, so this loop runs to NumJdgs + 2.
            For J = 0 To NumJdgs + 2
                txt = SeqNsc(J, I)
                ' Twelve spaces keep a blank data cell at full column width even though it skips
                ' the numeric branch.
                If txt = "" Then txt = Space(12)
                If I = 0 And J = 0 Then
                    txt = "Pilot"
                ElseIf I = 0 Then
                    txt = Trim(txt).PadLeft(12)
                ElseIf I > 0 And J > 0 And IsNumeric(txt) Then
                    txt = Format(CDbl(txt), Df4)
                    txt = txt.PadLeft(12)
                ElseIf I = 0 And J = NumJdgs + 1 Then
                    txt = "        Avge"
                End If
                Logfile.Append(txt + vbTab)
            Next
            Logfile.Append(vbCrLf)
        Next
        Logfile.Append(vbCrLf)
        Log08(0) = hdr + ".txt"
        Log08(1) = Logfile.ToString
    End Sub

    ''' <summary>
    ''' Uses the same layout as the other sequence logs, over SeqFvs and stored in Log09.
    ''' </summary>
    Private Sub Log_SeqFVs()
        'Fitted values
        Dim Logfile As New StringBuilder
        Dim hdr As String = "F09 (SeqFvs) - Sequence Fitted Values for " + SeqTitle
        Dim txt As String
        Dim i, j As Int32
        Logfile.Append(hdr + vbCrLf + SoftVer + " at " + TimeNow + vbCrLf + vbCrLf)
        FixBadChrs(hdr, False, False, False)
        KillOldLogFile(hdr)
        If Not OK Then Exit Sub
        For i = 0 To UBound(SeqFvs, 2)
            For j = 0 To NumJdgs
                txt = SeqFvs(j, i)
                ' An empty cell turns into one space before padding, so a blank data cell still
                ' fills 12 characters.
                If txt = "" Then txt = Space(1)
                If i = 0 And j = 0 Then
                    txt = "Pilot"
                ElseIf i = 0 And j > 0 Then
                    txt = Trim(txt).PadLeft(12)
                ElseIf i > 0 And j > 0 And j <= NumJdgs Then
                    If IsNumeric(txt) Then txt = Format(CDbl(txt), Df4)
                    txt = txt.PadLeft(12)
                End If
                Logfile.Append(txt + vbTab)
            Next
            Logfile.Append(vbCrLf)
        Next
        Logfile.Append(vbCrLf)
        Log09(0) = hdr + ".txt"
        Log09(1) = Logfile.ToString
    End Sub

    ''' <summary>
    ''' Applies the same formatting as Log_SeqFVs to Tab7Dat and stores the result in Log10.
    ''' </summary>
    Private Sub Log_SeqFpScores()
        'Final scores (Tab7Dat)
        Dim Logfile As New StringBuilder
        Dim hdr As String = "F10 (Tab7Dat) - Sequence Final Scores for " + SeqTitle
        Dim txt As String
        Dim i, j As Int32
        Logfile.Append(hdr + vbCrLf + SoftVer + " at " + TimeNow + vbCrLf + vbCrLf)
        FixBadChrs(hdr, False, False, False)
        KillOldLogFile(hdr)
        If Not OK Then Exit Sub
        For i = 0 To UBound(Tab7Dat, 2)
            For j = 0 To NumJdgs
                txt = Tab7Dat(j, i)
                If txt = "" Then txt = Space(1)
                If i = 0 And j = 0 Then
                    txt = "Pilot"
                ElseIf i = 0 And j > 0 Then
                    txt = Trim(txt).PadLeft(12)
                ElseIf i > 0 And j > 0 And j <= NumJdgs Then
                    If IsNumeric(txt) Then txt = Format(CDbl(txt), Df4)
                    txt = txt.PadLeft(12)
                End If
                Logfile.Append(txt + vbTab)
            Next
            Logfile.Append(vbCrLf)
        Next
        Logfile.Append(vbCrLf)
        Log10(0) = hdr + ".txt"
        Log10(1) = Logfile.ToString
    End Sub

    Private Sub Log_Results10dp()
        Dim hdr, pid, txt As String
        ' pidn is the last row index, where row 0 holds column titles, and pild is the last column
        ' index; both are held as strings and converted where used as numbers.
        Dim pidn As String = UBound(FinMtx, 2)
        Dim pild As String = UBound(FinMtx, 1)
        Dim showF09 As Int32 = CInt(pild - 10)
        ' The upper bound works out to pild + 1; output slots 1 to pild + 1 each take one column
        ' and slot 0 is unused.
        Dim ar(11 + showF09) As String
        Dim Logfile As New StringBuilder
        '*****************************************
        txt = GetX("report" + CStr(ReportNmbr).PadLeft(3, "0"c) + "_title")
        hdr = "F11 (FinMtx) - Scores to 10dp for report '" + txt + "'"
        Logfile.Append(hdr + vbCrLf + SoftVer + " at " + TimeNow + vbCrLf + vbCrLf)
        FixBadChrs(hdr, False, False, False)
        KillOldLogFile(hdr)
        If Not OK Then Exit Sub
        Dim X, Y, K As Int32
        For X = 0 To pidn
            For Y = 0 To pild
                If X = 0 Then
                    ' Row 0 prints labels straight away. With pild 12, columns 9 and 10 show the
                    ' titles held in FinMtx(8,0) and FinMtx(9,0), column 11 shows "Total score"
                    ' and column 12 shows "% scored".
                    Select Case Y
                        Case 0 : Logfile.Append("Rank".PadRight(6))
                        Case 1 : Logfile.Append("Level".PadRight(7))
                        Case 2 : Logfile.Append("P-No".PadRight(6))
                        Case 3 : Logfile.Append("Pilots name".PadRight(27))
                        Case 4 : Logfile.Append("Nat".PadRight(5))
                        Case 5 : Logfile.Append("H/C".PadRight(5))
                        Case 6 : Logfile.Append("A/c Type".PadRight(17))
                        Case 7 : Logfile.Append("A/c Reg".PadRight(12))
                        Case 8 : Logfile.Append(Trim(FinMtx(7, 0)).PadLeft(17))
                        Case pild - 1 : Logfile.Append("Total score".PadLeft(17))
                        Case pild : Logfile.Append("% scored".PadLeft(15))
                        Case Else : Logfile.Append(Trim(FinMtx(Y - 1, 0)).PadLeft(17))
                    End Select
                Else
                    pid = Trim(FinMtx(Y, X))
                    If pid = "" Or pid = Nothing Then
                        pid = Space(1)
                    ElseIf Y > 6 And Y < pild And IsNumeric(pid) Then
                        pid = Format(CDbl(pid), Df10)
                    End If
                    ' Data columns are placed out of order. Column 1 goes first, and the last
                    ' column is centred between three spaces in slot 2. Columns 0 and 2 to 6 fill
                    ' slots 3 to 8, and from column 7 on column Y lands in slot Y + 2. With pild
                    ' 12, column 11 lands in slot 13. When pild is at least 10, every slot is
                    ' rewritten on each row, so no value carries over.
                    Select Case Y
                        Case 1 : ar(1) = pid.PadLeft(3) + " "
                        Case pild - 2 : ar(pild) = pid.PadLeft(17)
                        Case pild - 1 : ar(pild + 1) = pid.PadLeft(15)
                        Case 0 : ar(3) = pid.PadRight(6)
                        Case 2 : ar(4) = pid.PadRight(27)
                        Case 3 : ar(5) = pid.PadRight(5)
                        Case 4 : ar(6) = pid.PadRight(5)
                        Case 5 : ar(7) = pid.PadRight(17)
                        Case 6 : ar(8) = pid.PadRight(12)
                        Case 7 : ar(9) = pid.PadLeft(17)
                        Case pild : If Trim(pid) = "" Then pid = Space(3)
                            ar(2) = Space(3) + pid + Space(3)
                        Case Else : ar(Y + 2) = pid.PadLeft(17)
                    End Select
                End If
            Next
            ' Row 0 was already appended label by label, so only data rows are emitted from ar.
            If X > 0 Then
                For K = 1 To (pild + 1)
                    Logfile.Append(ar(K))
                Next
            End If
            Logfile.Append(vbCrLf)
        Next
        Log14(0) = hdr + ".txt"
        Log14(1) = Logfile.ToString
    End Sub

    ''' <summary>
    ''' Scans the text in UncLog group by group and builds one summary row per group, holding
    ''' degrees of freedom, residual statistics, Kf, Fig and mean-square values. It then stores the
    ''' summary in Log11 and writes it to disk.
    ''' </summary>
    Private Sub Log_GroupSummary()
        Dim sx = New StringBuilder
        Dim pred, grp, code, kf, fig, dof, rssq, rsd, unc As String
        Dim pid, PS, PE, PC As Int32
        Dim MsPad As Int32 = 0
        Dim Headed As Boolean = False
        Dim hdr As String = "F15 - Group Summary for " + SeqTitle
        FixBadChrs(hdr, False, False, False)
        KillOldLogFile(hdr)
        If Not OK Then Exit Sub
        sx.AppendLine(hdr + vbCrLf + SoftVer + " at " + TimeNow + vbCrLf)
        ' When UncLog is empty the routine leaves without storing or writing anything, after the
        ' old file has already been deleted.
        unc = UncLog.ToString : If unc = "" Then Exit Sub
        PS = 1 : pid = 0

        Do
            ' Each pass finds the next line starting with "Group-", and the loop ends when none
            ' remain.
            PC = InStr(PS, unc, vbCrLf + "Group-")
            If PC = 0 Then Exit Do
            PS = PC + 2
            PE = InStr(PC + 2, unc, vbCrLf)

            ' pred runs from just after the leading line break up to and including the group
            ' line's own closing line break.
            pred = Mid(UncLog.ToString, PC + 2, PE - PC)
            ' Characters 7 and 8 follow "Group-", so "Group-12" gives 12 and "Group-3 " gives 3,
            ' padded to width 4.
            grp = CStr(Val(Mid(pred, 7, 2))).PadLeft(4)
            ' A group number below the previous one starts a second calculation pass, so a
            ' sub-heading is inserted and the tracker reset to 0.
            If Val(grp) < pid Then sx.Append(vbCrLf + "Re-calc excl. low-scoring pilots:" + vbCrLf + vbCrLf) : pid = 0 Else pid = Val(grp)
            PC = InStr(1, pred, "Degs.Freedom=")
            ' Each statistic is a fixed-width slice after its label: 3 characters for degrees of
            ' freedom, 10 for the residual sum of squares and 8 for the residual SD.
            dof = Trim(Mid(pred, PC + 13, 3)).PadLeft(6)
            PC = InStr(1, pred, "RS.Sq's=")
            rssq = Trim(Mid(pred, PC + 8, 10)).PadLeft(13)
            PC = InStr(1, pred, "R.StdDev=")
            rsd = Trim(Mid(pred, PC + 9, 8)).PadLeft(12)

            ' When the next line has an underscore at its third character, each row carries a
            ' two-character code; this shifts the Result read by 3 and adds a Code column.
            pred = Mid(unc, PE + 4, 13)
            If InStr(pred, "_") = 3 Then MsPad = 3 Else MsPad = 0

            ' The heading is chosen once from the first group, and every later row follows that
            ' layout.
            If Not Headed Then
                If MsPad = 0 Then
                    ty = "Group  Kf   Fig  Deg.Fr   RS.Sq's      Res.SD    MS:Hi/Lo   MS:HZ/AV"
                Else
                    ty = "Group Code  Kf   Fig  Deg.Fr   RS.Sq's      Res.SD    MS:Hi/Lo   MS:HZ/AV"
                End If
                sx.Append(ty + vbCrLf) : Headed = True
            End If

            PC = InStr(PE, unc, "Result") + 8
            ' These six characters start 8 past "Result", plus the code shift; Val reads Kf from
            ' the first three and Fig from the last two.
            pred = Mid(unc, PC + MsPad, 6)
            PS = InStr(PS, unc, vbCrLf) + 2                     'End of Group-1 line
            PS = InStr(PS, unc, vbCrLf) + 2                     'End of Pass-1 line
            PS = InStr(PS, unc, vbCrLf) + 2                     'End of Pass-2 line (ignored)
            ' After three line breaks PS points at the line following Pass-2, whose first two
            ' characters are the code.
            If MsPad = 3 Then code = Mid(unc, PS, 2).PadLeft(5) Else code = ""
            kf = CStr(Val(Strings.Left(pred, 3))).PadLeft(5)
            fig = CStr(Val(Strings.Right(pred, 2))).PadLeft(6)

            ty = grp + code + kf + fig + dof + rssq + rsd
            PC = InStr(PS, unc, "Pass-1")
            ' A colon straight after "Pass-1" means mean-square values follow; otherwise both
            ' columns print as 0.
            If Mid(unc, PC + 6, 1) = ":" Then
                ty += Trim(Mid(unc, PC + 8, 2)).PadLeft(9) 'MS:Hi
                PC = InStr(PS, unc, "Hi/Lo")
                ty += Trim(Mid(unc, PC + 10, 2)).PadLeft(11) 'MS:Lo
            Else
                ty += "        0          0"
            End If
            sx.Append(ty + vbCrLf)
            ' The next group search resumes from the Pass-1 line just read.
            PS = PC
        Loop

        sx.Append(vbCrLf + "See " + Invts + "F12 - Uncertainty data ..." + Invts + " for full details.")
        sx.Append(vbCrLf + "End of Group Summary Report")
        Log11(0) = hdr + ".txt" : Log11(1) = sx.ToString
        ' Unlike the table logs, this summary goes to DirLogN here as well as into Log11.
        If Log11(0) > "" Then File.WriteAllText(DirLogN + "/" + Log11(0), Log11(1))
    End Sub

    ''' <summary>
    ''' Builds the FPS2 log from PropFPSlog, the 60% rule interceptions and the RI averages, and
    ''' writes it straight to DirLogN; it runs only when FPS2 is set.
    ''' </summary>
    Private Sub Log_FPS2()
        If Not FPS2 Then Exit Sub
        Dim hdr As String = "F16 - FPS2 log for " + SeqTitle
        FixBadChrs(hdr, False, False, False)
        KillOldLogFile(hdr)
        If Not OK Then Exit Sub
        ' The two line breaks are appended to the shared PropFPSlog itself before it is copied, so
        ' each call leaves them there.
        PropFPSlog.Append(vbCrLf + vbCrLf) : FPS2log = PropFPSlog.ToString
        FPS2log += vbCrLf + SoftVer + " at " + TimeNow + vbCrLf
        FPS2log += "Log of 60% Rule interceptions:" + vbCrLf + vbCrLf
        If SixtyPC > "" Then FPS2log += SixtyPC Else FPS2log += "None"
        FPS2log += vbCrLf + vbCrLf + "Judge RI 'nearest-half-mark' averages:" + vbCrLf + vbCrLf
        FPS2log += "Pilot    Fig   RI AVG    FPS2 AVG" + vbCrLf
        FPS2log += RI_Averages + vbCrLf + "End"
        File.WriteAllText(DirLogN + "/" + hdr + ".txt", FPS2log)
    End Sub

    ''' <summary>
    ''' Warns that no output directory is set by filling the shared Msg_ fields before
    ''' ShowMessage(Me) shows the dialog.
    ''' </summary>
    Private Sub OutputProb()
        Msg_Text = "Directory problem!"
        Msg_Text += "¦The output directory hasn't been set."
        Msg_Text += "¦See menu File > Development etc."
        Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
        ShowMessage(Me)
    End Sub

    ''' <summary>
    ''' Adds one line to the F12 text in Log12(1), and each time the line announcing Group-1 appears
    ''' it adds DataKey after it. Any exception is caught and dropped, so the caller carries on.
    ''' </summary>
    Private Sub Log_F12ReportProc(ByVal tmp As String)
        Try
            If tmp.Contains("021_05_007  Judge e1") Then
                tmp = tmp
            End If

            Log12(1) += tmp + vbCrLf
            If tmp.Contains("Group-1 starting") Then Log12(1) += DataKey + vbCrLf

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets the shared OK flag to True, then deletes DirLogN/Fname.txt if it exists. If deletion
    ''' fails, Fname without its first character is added to FailNames, so "F15 - Group Summary..."
    ''' is listed as "15 - Group Summary...", and OK becomes False, which the callers check.
    ''' </summary>
    Private Sub KillOldLogFile(ByVal Fname As String) 'Fname = "Fxxx-name"
        OK = True
        If File.Exists(DirLogN + "/" + Fname + ".txt") Then
            Try
                File.Delete(DirLogN + "/" + Fname + ".txt")
            Catch ex As Exception
                FailNames += Strings.Right(Fname, Len(Fname) - 1) + vbCrLf
                OK = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Dumps PriMtx to PreMtx.txt in DirLogN, one line per entry of its second dimension, with
    ''' fixed column widths.
    ''' </summary>
    Private Sub DumpPriMtx()
        Dim L, N, n1, l1 As Int32
        Dim ar(1) As String
        Dim t As String
        Dim nx As String
        n1 = UBound(PriMtx, 2) : L = UBound(PriMtx, 1) : ReDim ar(n1)
        For N = 0 To n1
            For l1 = 0 To L
                t = Trim(PriMtx(l1, N))
                ' Columns 0 to 6 have set widths and the last two are right-aligned to 18 and 6;
                ' any other numeric column becomes Df10 at width 18.
                Select Case l1
                    Case 0, 1, 4 : t = t.PadRight(6)
                    Case 2 : t = t.PadRight(30)
                    Case 3 : t = t.PadRight(6)
                    Case 5 : t = t.PadRight(16)
                    Case 6 : t = t.PadLeft(8)
                    Case L - 1 : t = t.PadLeft(18)
                    Case L : t = t.PadLeft(6)
                    Case Else
                        If IsNumeric(t) Then t = Format(CDbl(t), Df10).PadLeft(18) Else t = t.PadLeft(18)
                End Select
                ar(N) += t
            Next
        Next
        ' Deletes any earlier dump before File_DumpMtx writes the new text.
        If My.Computer.FileSystem.FileExists(DirLogN + "/PreMtx.txt") Then My.Computer.FileSystem.DeleteFile(DirLogN + "/PreMtx.txt")
        nx = ""
        For N = 0 To n1
            nx += ar(N) + vbCrLf
        Next
        File_DumpMtx(DirLogN + "/PreMtx.txt", nx)
        ' The dump opens in the machine's own program for .txt files.
        OpenWithHost(DirLogN + "/PreMtx.txt")
    End Sub

End Class
