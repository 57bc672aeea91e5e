' Writes the selected report's team results as a fixed-width plain-text table to a file in the
' work directory, then opens that file; the form's print-job start and end handlers are also here.
' The text path deletes any old file of the same name and calls GetTheReport, and only then reads
' TeamDat and PrtMtx. Report settings are read through GetX keys of the form "reportNNN_..." and
' choose the header lines and optional columns. Teams are written in rank order, each with its
' member rows and a totals row, and the footer from FooterPeeps and FooterBuild is added before
' FileTx writes the whole text in one call.
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class Frm_ResultsTeamPrint
    Inherits System.Windows.Forms.Form

#Region "Sub Routines"

    Private Sub Output_TextFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Textfile.Click, ToolStrip_Textfile.Click, Output_ASCIItextfile.Click
        Static NumberEm As Integer = 0
        Dim n, m As Integer
        Dim Tmc, filename, OutDta, Tmt1, Tmt2, Tmt3, Sep, AscCtl As String
        Dim LoLev As Boolean
        Dim LoLevInt As Integer

        AscCtl = Mid(CopyString, 45, 1)             ' so I can use the same video text string (from Print report) here and get control chrs to give a text table

        Xadd = 0 : Yadd = 0                         ' VIP this resets the X/Y modifiers

        ' The report number is taken from characters 4 and 5 of the combo entry. The same number,
        ' padded to three digits with "0", builds every GetX key below; report 7 gives
        ' "report007_seqs".
        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        Tmc = Combo_Reports.SelectedItem.ToString : FixBadChrs(Tmc, False, True, False)
        ' The first seven characters of the cleaned combo text are dropped to form the file name.
        filename = DirWork & "/" & "Team Results for - " & Microsoft.VisualBasic.Right(Tmc, Len(Tmc) - 7) & ".txt"
        ' An old file is deleted first. If it is locked, the user sees a message and nothing is
        ' written.
        If My.Computer.FileSystem.FileExists(filename) Then
            Try
                My.Computer.FileSystem.DeleteFile(filename)
            Catch ex As Exception
                Msg_Text = "File problem ..."
                Msg_Text = Msg_Text & "¦Can't delete the existing '" & filename & "' - it may  be open"
                Msg_Text = Msg_Text & "¦in another application. Please resolve the problem and try again."
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
                ShowMessage(Me)
                Return
            End Try
        End If
        If Chk_FullTeamSize.Checked Then LoLev = True Else LoLev = False
        LoLevInt = Val(Txt_TeamMemNo.Text)

        Xloc = Me.Location.X : Yloc = Me.Location.Y - 14  ' Modify Messages location, relative to the this Form location

        GetTheReport(LoLev, LoLevInt, ReportNmbr, "Team")

        RepNameDef = Trim(Mid(Combo_Reports.Text, 6, Len(Combo_Reports.Text) - 5))

        ' By this point the old file has already been deleted, so an aborted calculation leaves no
        ' text file.
        If Calc_Abort Or OK = False Then Return

        If Calc_PzRaw = True Then ReportRawPZs() ' messages the pre-score adjusted report raw scores if this report is SF adjusted

        MF_Both = GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_chkmforboth")
        ' Any setting other than B, M or F falls back to "B".
        If MF_Both <> "B" And MF_Both <> "M" And MF_Both <> "F" Then MF_Both = "B"
        Sep = GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_seqs")
        Tmc = GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_title")
        OptAdd_ProvOrFinal(Tmc, Sep)
        OutDta = "Team Results:  " & Tmc & vbCrLf
        OutDta = OutDta & NameEvent & ", " & NameAirfield & ", " & NameDateRange & vbCrLf
        ' Each sequence takes two characters in the "_seqs" string, so a length of 2 means a
        ' single-sequence report.
        If Len(Sep) = 2 Then
            If PrefixSeqRepts > "" Then
                OutDta = OutDta & PrefixSeqRepts & Tmc
            Else
                OutDta = OutDta & "Single sequence Results: " & Tmc
            End If
        Else
            If PrtMtx(UBound(PrtMtx), 0) = "M" Then OutDta = OutDta & "Consolidated multi-level Results" Else OutDta = OutDta & "Consolidated Results"
        End If
        If GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_chktrophy") = "Y" And Trim(NameMainTrophy) > "" Then OutDta = OutDta & vbCrLf & NameMainTrophy & vbCrLf
        If GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_chksponsor") = "Y" And Trim(NameSponsors) > "" Then OutDta = OutDta & "Sponsored by: " & NameSponsors & vbCrLf
        OutDta = OutDta & vbCrLf & vbCrLf

        Tmt1 = GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_seqs")
        GetxFlags()

        ' These are the fixed column widths. The pilot-number, M/F, level and aircraft widths stay
        ' 0 until their options switch them on further down.
        OS_Team = 5 : OS_Pnum = 0 : OS_MF = 0 : OS_Pilot = 27 : OS_Level = 0 : OS_AcTyp = 0 : OS_AcReg = 0 : OS_Score = 10 : OS_Ttls = 11 : OS_Pcnt = 11

        Trank = 1 : TeamsOK = False

        Do
            Tmc = "" : Team = ""
            ' Tmt2 is set here but never read in this routine.
            Tmt2 = Chr(Trank + 96)
            TeamRanked = False
            ' Finds the row whose rank column (Tcols) ends in the current rank. For example, "  3"
            ' trims to "3" and matches Trank = 3. If a rank has no row, the outer loop ends, so
            ' any teams after a gap in the ranks are not written.
            For rnk = 1 To UBound(TeamDat, 2)
                If TeamDat(Tcols, rnk) > "" Then
                    If Trim(Microsoft.VisualBasic.Right(TeamDat(Tcols, rnk), 2)) = Trank Then
                        TeamRanked = True
                        Exit For
                    End If
                End If
            Next

            If TeamRanked = True Then
                TeamsOK = True
                Tmc = TeamDat(0, rnk)
                TeamSh2Long(Tmc)
                Tscore = 0
                TeamP1 = rnk  ' the position of the team i.e. the team's first pilot
                If GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_chkpnomemchap") = "Y" Then OS_Pnum = 5
                If GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_chkmf") = "Y" Then OS_MF = 3
                If Chk_Level.Checked = True Then OS_Level = 5

                OutDta = OutDta & (Trank & ".").PadRight(5, Chr(32))
                ' The team name is padded across the pilot-number, M/F, pilot and level columns,
                ' so the next field starts where the aircraft or score columns begin.
                OutDta = OutDta & (Tmc).PadRight(27 + OS_Pnum + OS_MF + OS_Level, Chr(32))

                ' The column headings are written only once, on the same line as the first-ranked
                ' team.
                If Trank = 1 Then ' do the heading rows
                    If GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_actype") = "Y" Then OutDta = OutDta & "A/c Type".PadRight(16, Chr(32)) : OS_AcTyp = 16 : OS = OS_Team + OS_Pnum + OS_Pilot + OS_MF + OS_Level
                    If GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_acreg") = "Y" Then OutDta = OutDta & "A/c Reg'n".PadRight(11, Chr(32)) : OS_AcReg = 11 : OS = OS_Team + OS_Pnum + OS_Pilot + OS_MF + OS_Level + OS_AcTyp
                    OS = OS + OS_AcReg + OS_Score
                    ' Score headings come from row 0 of PrtMtx, from index 7 up to three below its
                    ' upper bound, each right-aligned in 10 characters.
                    For m = 7 To UBound(PrtMtx) - 3
                        OutDta = OutDta & Trim(PrtMtx(m, 0)).PadLeft(10, Chr(32))
                        If m > 7 Then OS = OS + 10
                    Next
                    OutDta = OutDta & "Totals".PadLeft(10, Chr(32))
                    OS = OS + OS_Ttls
                    OutDta = OutDta & "O/all %".PadLeft(11, Chr(32)) & vbCrLf
                    OS = OS + OS_Pcnt
                Else
                    OutDta = OutDta & vbCrLf
                End If
                ' Member rows start at the team's own row and go down from there. OS is rebuilt
                ' for each row as the running width of that row.
                Tnxt = 0
                Do
                    OutDta = OutDta & (TeamDat(0, TeamP1 + Tnxt)).PadRight(5, Chr(32))
                    OS = OS_Team
                    If OS_Pnum > 0 Then OutDta = OutDta & Microsoft.VisualBasic.Right(TeamDat(1, TeamP1 + Tnxt), 3).PadRight(5, Chr(32)) : OS = OS + OS_Pnum
                    ' The first character of column 1 is shown as the M/F marker, or "-" when it
                    ' is blank.
                    If OS_MF > 0 Then Tmc = Microsoft.VisualBasic.Left(TeamDat(1, TeamP1 + Tnxt), 1) : If Trim(Tmc) = "" Then Tmc = "-"
                    If OS_MF > 0 Then OutDta = OutDta & (Tmc).PadRight(3, Chr(32)) : OS = OS + OS_MF
                    OutDta = OutDta & (TeamDat(2, TeamP1 + Tnxt)).PadRight(27, Chr(32)) : OS = OS + OS_Pilot
                    If OS_Level > 0 Then
                        ' The level cell is left blank when that pilot has no level value.
                        If TeamDat(Tcols - 3, TeamP1 + Tnxt) > Nothing Then OutDta = OutDta & (TeamDat(Tcols - 3, TeamP1 + Tnxt)).PadRight(5, Chr(32)) Else OutDta = OutDta & "".PadRight(5, Chr(32))
                        OS = OS + OS_Level
                    End If
                    If GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_actype") = "Y" Then OutDta = OutDta & (TeamDat(3, TeamP1 + Tnxt)).PadRight(16, Chr(32)) : OS = OS + OS_AcTyp
                    If GetX("report" & (ReportNmbr).ToString.PadLeft(3, Chr(48)) & "_acreg") = "Y" Then OutDta = OutDta & (TeamDat(4, TeamP1 + Tnxt)).PadRight(11, Chr(32)) : OS = OS + OS_AcReg
                    OS = OS + OS_Score
                    For n = 5 To Tcols - 5
                        ' The score column n maps to a two-character sequence code. For example,
                        ' with Tmt1 = "0103", n = 5 reads "01" and n = 6 reads "03".
                        SequenceNumber = Val(Mid(Tmt1, 1 + ((n - 5) * 2), 2))
                        PilotNumber = Val(Microsoft.VisualBasic.Right(TeamDat(1, TeamP1 + Tnxt), 3))
                        GetScoreValidity(SequenceNumber, PilotNumber)

                        Tmc = TeamDat(n, TeamP1 + Tnxt) : If IsNumeric(Tmc) = True Then Tmc = CDbl(TeamDat(n, TeamP1 + Tnxt)).ToString("F2")
                        ' After GetScoreValidity is called for this sequence and pilot, any score
                        ' is prefixed with "♦" unless VpShtYN is "Y".
                        If Tmc > "" And VpShtYN <> "Y" Then Tmc = Tmc.Insert(0, "♦")
                        ' An empty cell becomes one space so that it still pads to a blank
                        ' 10-character cell.
                        If Trim(Tmc) = "" Then Tmc = " "
                        OutDta = OutDta & (Tmc).PadLeft(10, Chr(32))
                        If n > 5 Then OS = OS + 10
                    Next
                    OutDta = OutDta & CDbl(TeamDat(Tcols - 4, TeamP1 + Tnxt)).ToString("F2").PadLeft(11, Chr(32)) & vbCrLf
                    OS = OS + OS_Pcnt
                    Tnxt = Tnxt + 1
                    ' The member rows stop at the end of the array, or at the next row that has a
                    ' value in column Tcols-1. Resetting Tnxt to 0 makes the loop test read the
                    ' team's own ranked row, which ends the loop.
                    If TeamP1 + Tnxt > UBound(TeamDat, 2) Then
                        Tnxt = 0
                    Else
                        If TeamDat(Tcols - 1, TeamP1 + Tnxt) <> "" Then Tnxt = 0
                    End If
                Loop While TeamDat(Tcols, rnk + Tnxt) = ""
                ' The team total is right-aligned to the row width minus the percentage field.
                ' With no optional columns and three score columns, OS = 5+27+10+10+10+11 = 73, so
                ' the total is padded to 62 characters.
                OutDta = OutDta & CDbl(TeamDat(Tcols - 2, TeamP1 + Tnxt)).ToString("F2").PadLeft(OS - OS_Pcnt)
                Tmt3 = TeamDat(Tcols - 1, TeamP1 + Tnxt) : Tmt3 = CDbl(Tmt3).ToString("F2") : OutDta = OutDta & Tmt3.PadLeft(11, Chr(32)) & vbCrLf
                Trank = Trank + 1
            End If
        Loop While TeamRanked = True

        ' If no rank-1 team was found, a single notice line is written instead of the table.
        If TeamsOK = False Then
            OutDta = OutDta & "No Teams qualify in this report" & vbCrLf & vbCrLf
        Else
            If SF_ThisRpt Then OutDta = OutDta & "Note! Score Adjustment Factors have been applied" & vbCrLf & vbCrLf Else OutDta = OutDta & vbCrLf
        End If

        FooterPeeps(ReportNmbr, 0)
        ' Only the non-blank entries 1 to 7 of row 1 of TxStore2 are joined onto the output, after
        ' FooterPeeps has been called.
        For n = 1 To 7
            If Trim(TxStore2(1, n)) > "" Then
                OutDta = OutDta & TxStore2(1, n) ' this builds the whole print row one piece at a time
            End If
        Next
        OutDta = OutDta & vbCrLf & vbCrLf

        CalcType = ""
        FooterType = 2
        ' The footer key is "R" plus the padded report number, for example "R007". CalcType and
        ' FooterType are set just before the call, and FootLine(2) and FootLine(3) are read
        ' afterwards.
        FooterBuild("R" & (ReportNmbr).ToString.PadLeft(3, Chr(48)))

        Tmc = ""
        Tmc = ""
        ' Joins the "_fps" setting of every sequence in the report. The InStr tests below then
        ' name each calculation method that appears at least once.
        For n = 1 To Len(Tmt1) Step 2
            Tmc = Tmc + GetX("seq" & Mid(Tmt1, n, 2) & "_fps")
        Next n
        Tmt3 = "Calculations by"
        If InStr(Tmc, "1") Then Tmt3 = Tmt3 & " FairPlay (scoring CJ sets the CHZ's) "
        If InStr(Tmc, "2") Then Tmt3 = Tmt3 & " FairPlay (non-scoring CJ + CHZ Summary) "
        If InStr(Tmc, "3") Then Tmt3 = Tmt3 & " Raw Grades (scoring CJ + majority HZ's) "
        If InStr(Tmc, "4") Then Tmt3 = Tmt3 & " FairPlay (scoring CJ + CHZ Summary) "
        Tmt3 = Tmt3 & "method"
        ' One method phrase gives at most 62 characters and two give more than 90, so the length
        ' test adds "s" exactly when two or more methods are listed.
        If Len(Tmt3) > 65 Then Tmt3 = Tmt3 & "s"
        OutDta = OutDta & Tmt3 & vbCrLf
        OutDta = OutDta & FootLine(2) & vbCrLf
        OutDta = OutDta & FootLine(3)
        FileTx(filename, OutDta)

        ' This opens the file in the machine's own program for .txt files.
        OpenWithHost(filename)
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' The page counters and ReStartHere are reset here so that every print job starts again
        ' from page 1.
        ReleaseCapture()
        With Me
            PageNum = 1 : PageCount = 1
            ReStartHere = 0
            ' SkipDialog works once: the next job prints without the dialog and the flag is
            ' cleared. Otherwise the user must confirm in PrintDialog1, with print-to-file turned
            ' off, or the job is cancelled.
            If SkipDialog = True Then
                SkipDialog = False
            Else
                With PrintDialog1
                    .AllowPrintToFile = False
                    .Document = PrintDocument1
                    If .ShowDialog <> DialogResult.OK Then e.Cancel = True
                End With
            End If
        End With
    End Sub

    ''' <summary>
    ''' When the print job ends, the preview sheet's timer is started.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Frm_PreviewSheet.StartTimer()
    End Sub

#End Region

End Class
