' Three output handlers share one preparation path for the team report picked in Combo_Reports.
' Each reads the full-team checkbox, the team member count and a report number taken from
' characters 4-5 of the selected item, then calls GetTheReport, which fills shared tables such as
' TeamDat and PrtMtx and sets shared status flags (OK, Calc_Abort, Calc_Prblm, NoCanDo). Print and
' preview pass PrintDocument1 to the print system in landscape. The CSV handler walks TeamDat rank
' by rank itself and builds a tab-separated text, which it writes through a save dialog. Much
' state passes between calls through shared fields, so the order of calls matters.
Partial Public Class Frm_ResultsTeamPrint
    Inherits System.Windows.Forms.Form

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles ToolStrip_Print.Click, Menu_Print.Click, Output_Print.Click,
        Menu_PrintDialog.Click, Output_PrintDialog.Click, ToolStrip_PrintDialog.Click
        Dim CalcFullTeam As Boolean = If(Chk_FullTeamSize.Checked, True, False)

        ' Shared mode flags and ReportType are reset before GetTheReport, so values left by an
        ' earlier report run don't carry over.
        WebSheets = False
        JdgAnalysis = False
        RepeatCalc = False
        ReportType = "TeamPrint"
        ' Val reads only leading digits, so an empty or non-numeric box gives 0.
        Dim fteam As Integer = CInt(Val(Txt_TeamMemNo.Text))
        ' If characters 4-5 of the item are "12", Cord is 12; Val(" 3") would give 3.
        Dim Cord As Integer = CInt(Val(Mid(Combo_Reports.SelectedItem.ToString(), 4, 2)))

        ' The form position is stored in shared fields before the report is built, with Y taken 14
        ' pixels higher.
        Xloc = Me.Location.X
        Yloc = Me.Location.Y - 14

        GetTheReport(CalcFullTeam, fteam, Cord, "Team")
        ' Drops the first five characters of the combo text and trims the rest, giving the default
        ' report name.
        RepNameDef = Trim(Mid(Combo_Reports.Text, 6, Len(Combo_Reports.Text) - 5))

        ' The checks run in a fixed order: abort, calculation problem, no team pilots, then OK
        ' still false, which is reported as missing marks.
        If Calc_Abort = True Then Exit Sub
        If Calc_Prblm = True Then Exit Sub
        If NoCanDo = True Then
            Msg_Text = "Report not possible ..."
            Msg_Text &= "¦There are no Team Pilots in this Report."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If
        If OK = False And Calc_Prblm = False Then
            MsgMarksMissing()
            Exit Sub
        End If
        If Calc_PzRaw = True Then ReportRawPZs()

        ' The paging counters are reset before every print job.
        PageNum = 1
        ReStartHere = 0

        SetLandscape(PrintDocument1)
        ' OK is set here so that the test below depends only on what happens after this point,
        ' such as the dialog branch.
        OK = True

        Try
            ' The path is chosen from the sender's ToString text. Contains is case-sensitive, so
            ' only text holding lowercase "dialog" opens the dialog.
            If sender.ToString.Contains("dialog") Then
                PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
            Else
                Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
            End If
            ' The fourth character of the shared Flags string is passed through to PrintTheJob.
            If OK Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text &= "¦Unknown fault with Print system."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "E"
            ShowMessage(Me)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the report like the print handler, but stores the report number in the shared
    ''' ReportNmbr and leaves Xloc, Yloc and the paging counters unchanged.
    ''' </summary>
    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles ToolStrip_Preview.Click, Menu_Preview.Click, Output_Preview.Click
        Dim CalcFullTeam As Boolean = If(Chk_FullTeamSize.Checked, True, False)

        WebSheets = False
        JdgAnalysis = False
        RepeatCalc = False
        ReportType = "TeamPrint"
        Dim fteam As Integer = CInt(Val(Txt_TeamMemNo.Text))
        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString(), 4, 2))

        GetTheReport(CalcFullTeam, fteam, ReportNmbr, "Team")
        RepNameDef = Trim(Mid(Combo_Reports.Text, 6, Len(Combo_Reports.Text) - 5))

        If Calc_Abort = True Then Exit Sub
        If Calc_Prblm = True Then Exit Sub
        If NoCanDo = True Then
            Msg_Text = "Report not possible ..."
            Msg_Text &= "¦There are no Team Pilots in this Report."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If
        If OK = False And Calc_Prblm = False Then
            MsgMarksMissing()
            Exit Sub
        End If
        If Calc_PzRaw = True Then ReportRawPZs()

        SetLandscape(PrintDocument1)

        ' The preview control must be bound to PrintDocument1 before the preview form is shown.
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1

        Try
            Frm_PreviewSheet.ShowDialog()
            ' PreviewToPrint is read after the preview closes. "Default" prints with a "Y" flag,
            ' "PrintDialog" prints with the shared Pset settings only when OK, and any other value
            ' prints nothing.
            Select Case PreviewToPrint
                Case "Default" : PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
            End Select
        Catch ex As Exception
            PreviewFail(ex)
            Exit Sub
        End Try
    End Sub


    Private Sub Output_CSV_Click(sender As Object, e As EventArgs) Handles Menu_CSV.Click, ToolStrip_CSV.Click, Output_ExcelCSV.Click
        Static sN As Integer = 0
        Dim RptDat, RptSeqInfo, RptName, Team, Team1, PilotNo, FlgsAllUsed, g6, csvFile As String
        Dim i, j, k As Integer
        Dim CalcFullTeam As Boolean
        Dim fteam As Integer
        Dim NUMPTS As String = Mid(CopyString, 45, 1)

        Xadd = 0 : Yadd = 0

        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString(), 4, 2))
        ' The settings key pads the report number to three digits, so report 7 reads
        ' "report007_seqs".
        RptDat = GetX("report" & ReportNmbr.ToString.PadLeft(3, "0") & "_seqs")

        RptName = Combo_Reports.SelectedItem.ToString
        Call FixBadChrs(RptName, False, True, False)

        ' The file name drops the first seven characters of the cleaned item text. An existing
        ' file with that name is deleted before the report is built, and the export stops if the
        ' delete fails.
        csvFile = DirWork & "/" & "Team Results for - " & Microsoft.VisualBasic.Right(RptName, Len(RptName) - 7)

        If My.Computer.FileSystem.FileExists(csvFile) Then
            Try
                My.Computer.FileSystem.DeleteFile(csvFile)
            Catch ex As Exception
                Msg_Text = "File problem ..."
                Msg_Text &= "¦Can't delete the existing '" & csvFile & "' - it may  be open"
                Msg_Text &= "¦in another application. Please resolve the problem and try again."
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
                ShowMessage(Me)
                Exit Sub
            End Try
        End If

        CalcFullTeam = If(Chk_FullTeamSize.Checked, True, False)
        fteam = Val(Txt_TeamMemNo.Text)
        Xloc = Me.Location.X
        Yloc = Me.Location.Y - 14

        GetTheReport(CalcFullTeam, fteam, ReportNmbr, "Team")
        RepNameDef = Trim(Mid(Combo_Reports.Text, 6, Len(Combo_Reports.Text) - 5))

        If Calc_Abort = True Then Exit Sub
        ' Unlike print and preview, only the abort flag and OK are checked here.
        If OK = False Then Exit Sub
        If Calc_PzRaw = True Then ReportRawPZs()

        MF_Both = GetX("report" & ReportNmbr.ToString.PadLeft(3, "0") & "_chkmforboth")
        ' Any value other than B, M or F falls back to "B".
        If MF_Both$ <> "B" And MF_Both$ <> "M" And MF_Both$ <> "F" Then MF_Both$ = "B"

        RptDat = GetX("report" & ReportNmbr.ToString.PadLeft(3, "0") & "_seqs")
        RptSeqInfo = GetX("report" & ReportNmbr.ToString.PadLeft(3, "0") & "_title")
        Call OptAdd_ProvOrFinal(RptSeqInfo, RptDat)

        g6 = "Team Results:  " & RptSeqInfo & vbCrLf
        g6 &= NameEvent & ", " & NameAirfield & ", " & NameDateRange & vbCrLf
        ' RptDat holds two characters per sequence, so a length of 2 means a single-sequence
        ' report.
        If Len(RptDat) = 2 Then
            If PrefixSeqRepts > "" Then
                g6 &= PrefixSeqRepts
            Else
                g6 &= "Single sequence Results" & vbCrLf & vbCrLf
            End If
        Else
            ' An "M" in column 0 of the last PrtMtx row selects the multi-level heading.
            If PrtMtx(UBound(PrtMtx), 0) = "M" Then
                g6 &= "Consolidated multi-level Results" & vbCrLf & vbCrLf
            Else
                g6 &= "Consolidated Results" & vbCrLf & vbCrLf
            End If
        End If

        ' Character 86 of ReportRecord must be "Y" for the trophy name to be added.
        If Mid(ReportRecord, 86, 1) = "Y" And Trim(NameMainTrophy) > "" Then g6 &= NameMainTrophy & vbCrLf

        If GetX("report" & ReportNmbr.ToString.PadLeft(3, "0") & "_chksponsor") = "Y" And Trim(NameSponsors) > "" Then g6 &= "Sponsored by: " & NameSponsors & vbCrLf
        Call GetxFlags()

        Trank = 1
        TeamsOK = False
        Vcount = 0
        VpFail = False
        Team = GetX("report" & ReportNmbr.ToString.PadLeft(3, "0") & "_chkpnomemchap")
        ' A setting of "2" or "4" turns on the pilot-number column.
        If Team = "2" Or Team = "4" Then
            OS_Pnum = 1
        Else
            OS_Pnum = 0
        End If
        If GetX("report" & ReportNmbr.ToString.PadLeft(3, "0") & "_chkmf") = "Y" Then
            OS_MF = 1
        Else
            OS_MF = 0
        End If
        If Chk_Level.Checked = True Then
            OS_Level = 1
        Else
            OS_Level = 0
        End If
        If GetX("report" & ReportNmbr.ToString.PadLeft(3, "0") & "_chkactype") = "Y" Then
            OS_AcTyp = 1
        Else
            OS_AcTyp = 0
        End If
        If GetX("report" & ReportNmbr.ToString.PadLeft(3, "0") & "_chkacreg") = "Y" Then
            OS_AcReg = 1
        Else
            OS_AcReg = 0
        End If

        Do
            Team = ""
            Me.Team = ""
            VpShtYN = ""
            FlgsAllUsed = Chr(Trank + 96)

            TeamRanked = False
            ' Finds the row whose last two characters in column Tcols, trimmed, equal Trank; " 3"
            ' matches rank 3. Exit For leaves rnk on that row. If no row matches, the outer loop
            ' ends, so ranks must run without gaps from 1.
            For rnk = 1 To UBound(TeamDat, 2)
                If TeamDat(Tcols, rnk) > "" Then
                    If Trim(Microsoft.VisualBasic.Right$(TeamDat(Tcols, rnk), 2)) = Trank Then
                        TeamRanked = True
                        Exit For
                    End If
                End If
            Next rnk

            If TeamRanked Then
                TeamsOK = True
                ' Row rnk is the team's first row; its column 0 holds the team name, which
                ' TeamSh2Long expands.
                Team = TeamDat(0, rnk)
                Call TeamSh2Long(Team)
                Tscore = 0
                TeamP1 = rnk

                ' Extra tabs on the team line keep it aligned with the optional pilot columns.
                g6 &= Trank & TAB
                If OS_Pnum = 1 Then g6 &= TAB
                If OS_MF = 1 Then g6 &= TAB
                g6 &= Team & TAB

                ' Column titles go only on the first team's line. They come from PrtMtx rows 7 to
                ' UBound-3.
                If Trank = 1 Then
                    If OS_Level = 1 Then g6 &= "Level" & TAB
                    If OS_AcTyp = 1 Then g6 &= "A/c Type" & TAB
                    If OS_AcReg = 1 Then g6 &= "A/c Reg'n" & TAB
                    For j = 7 To UBound(PrtMtx) - 3
                        g6 &= Trim(PrtMtx(j, 0)) & TAB
                    Next j
                    g6 &= "Totals" & TAB & "O/all %" & vbCrLf
                Else
                    g6 &= vbCrLf
                End If

                Tnxt = 0

                Do

                    ' Team1 gains one tab for each cell written in a pilot row, so the team total
                    ' written after the loop lands under the pilots' total column.
                    Team1 = TAB & TAB

                    g6 &= TeamDat(0, TeamP1 + Tnxt) & TAB

                    ' Column 1 holds the pilot number in its last three characters and the M/F
                    ' letter in its first.
                    PilotNo = Microsoft.VisualBasic.Right$(TeamDat(1, TeamP1 + Tnxt), 3)
                    If OS_Pnum = 1 Then
                        g6 &= PilotNo & TAB
                        Team1 &= TAB
                    End If

                    If OS_MF = 1 Then
                        Team = Microsoft.VisualBasic.Left$(TeamDat(1, TeamP1 + Tnxt), 1)
                        If Trim(Team) = "" Then Team = "-"
                        g6 &= Team & TAB
                        Team1 &= TAB
                    End If

                    g6 &= TeamDat(2, TeamP1 + Tnxt) & TAB

                    If OS_Level = 1 Then
                        g6 &= TeamDat(Tcols - 3, TeamP1 + Tnxt) & TAB
                        Team1 &= TAB
                    End If

                    If OS_AcTyp = 1 Then
                        g6 &= TeamDat(3, TeamP1 + Tnxt) & TAB ' AcTyp
                        Team1 &= TAB
                    End If
                    If OS_AcReg = 1 Then
                        g6 &= TeamDat(4, TeamP1 + Tnxt) & TAB ' AcReg
                        Team1 &= TAB
                    End If
                    For i = 5 To Tcols - 5
                        ' k is sequence number being scanned at present
                        k = Val(Mid(RptDat, 1 + ((i - 5) * 2), 2))

                        ' VpShtYN is cleared for each team and tested after this call; any value
                        ' other than "Y" marks the score.
                        Call GetScoreValidity(k, Val(PilotNo))
                        Team = TeamDat(i, TeamP1 + Tnxt)
                        If Team > "" Then
                            ' Numeric scores are shown to three decimals, and bracketed ones keep
                            ' their brackets: "[123.4]" becomes "[123.400]". Disq. and Blank
                            ' entries pass through unchanged.
                            If Team.Contains("Disq.") = False And Team.Contains("Blank") = False And Team.Contains("[") = False Then
                                Team = CDbl(Team).ToString("F3")
                            ElseIf Team.StartsWith("[") Then
                                Team = Team.Replace("[", "")
                                Team = Team.Replace("]", "")
                                Team = CDbl(Team).ToString("F3")
                                Team = "[" & Team & "]"
                            End If
                        End If
                        If VpShtYN <> "Y" Then
                            ' The diamond marks the score, and VpFail adds VpNote to the trailer.
                            Team = Team.Insert(0, "♦")
                            Vcount += 1
                            VpFail = True
                        End If
                        g6 &= Team & TAB
                        Team1 &= TAB
                    Next i

                    ' Column Tcols-4 holds the pilot's own total.
                    g6 &= Format$(CDbl(TeamDat(Tcols - 4, TeamP1 + Tnxt)), Df3) & TAB
                    Tnxt += 1
                    ' Tnxt goes back to 0 past the last row, or when the next row has a team total
                    ' in Tcols-1. The loop test then reads the first row's non-empty rank cell and
                    ' ends. Otherwise it continues while the next row's rank cell is empty.
                    If TeamP1 + Tnxt > UBound(TeamDat, 2) Then
                        Tnxt = 0
                    Else
                        If TeamDat(Tcols - 1, TeamP1 + Tnxt) <> "" Then Tnxt = 0
                    End If
                    g6 &= vbCrLf
                Loop While TeamDat(Tcols, rnk + Tnxt) = ""

                ' Tnxt is 0 here, so the team total comes from column Tcols-1 of the team's first
                ' row.
                g6 &= Team1 & Format$(CDbl(TeamDat(Tcols - 1, TeamP1 + Tnxt)), Df3) & TAB
                g6 &= vbCrLf

                Trank += 1

            End If

        Loop While TeamRanked = True

        If TeamsOK = False Then
            g6 &= "No Teams qualify in this report" & vbCrLf & vbCrLf
        ElseIf SF_ThisRpt = True Then
            g6 &= "Note! Score Adjustment Factors have been applied" & vbCrLf & vbCrLf
        Else
            g6 &= vbCrLf
        End If

        If VpFail Then g6 &= VpNote & vbCrLf

        Call FooterPeeps(ReportNmbr, 0)

        For i = 1 To 7
            If Trim(TxStore2(1, i)) > "" Then g6 &= TxStore2(1, i) & vbCrLf
        Next i

        Call MakeConVerTimeDate()

        g6 &= RptSeqInf$(1, 0) & vbCrLf
        Team = ""
        ' Each two-character sequence code forms a key such as "seq07_fps", and the values are
        ' joined. Each digit 1-4 found adds one method phrase.
        For i = 1 To Len(RptDat) Step 2
            Team = Team + GetX("seq" + Mid(RptDat, i, 2) + "_fps")
        Next i
        Team1 = "Calculations by"
        If InStr(Team, "1") <> 0 Then Team1 = Team1 & " FairPlay (scoring CJ sets the CHZ's) "
        If InStr(Team, "2") <> 0 Then Team1 = Team1 & " FairPlay (non-scoring CJ + CHZ Summary) "
        If InStr(Team, "3") <> 0 Then Team1 = Team1 & " Raw Grades (scoring CJ + majority HZ's) "
        If InStr(Team, "4") <> 0 Then Team1 = Team1 & " FairPlay (scoring CJ + CHZ Summary) "
        Team1 = Team1 & " method"
        ' Any single phrase gives at most 63 characters, while two or more go past 65, which turns
        ' "method" into "methods".
        If Len(Team1) > 65 Then Team1 = Team1 & "s"
        g6 &= Team1 & vbCrLf

        Dim saveFileDialog1 As New SaveFileDialog()
        RepNameDef = "Team Results for - " & RepNameDef
        Call FixBadChrs(RepNameDef, False, True, False)
        ' The dialog opens in the last-used WorkFolder, or in DirWork when none is set.
        If WorkFolder > "" Then
            saveFileDialog1.InitialDirectory = WorkFolder
        Else
            saveFileDialog1.InitialDirectory = DirWork
        End If
        saveFileDialog1.Filter = "Tab Separated Variable (CSV) files (*.csv)|*.csv"
        saveFileDialog1.FileName = RepNameDef
        saveFileDialog1.RestoreDirectory = False

        If saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If saveFileDialog1.FileName > "" Then
                ' This only warns; the save still goes ahead with that name.
                If UCase(saveFileDialog1.FileName) = UCase(DirWork) & "/" & "ALLOCATED_JUDGES" Then
                    MessageBox.Show(Me, "You haven't set filename!", "Warning!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                csvFile = saveFileDialog1.FileName
                j = LastSlash(csvFile)
                ' The chosen folder is kept in WorkFolder, so the next export starts there.
                WorkFolder = Microsoft.VisualBasic.Left$(csvFile, j - 1)
                Try
                    If My.Computer.FileSystem.FileExists(csvFile) Then
                        My.Computer.FileSystem.DeleteFile(csvFile)
                    End If
                Catch ex As Exception
                    Msg_Text = "Filename already in use ..."
                    Msg_Text &= "¦This file is open in another application and can't be over-written ..."
                    Msg_Text &= "¦Close the application and try again, or repeat this with a different filename."
                    Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
                    ShowMessage(Me)
                    Exit Sub
                End Try
                ' FileTx writes the whole built text g6 to the chosen file.
                FileTx(csvFile, g6)
            End If
        Else

        End If
    End Sub

End Class
