' Lays out a team results report for the PrintPage event, one page per call, and its While loop
' also steps through pages before PrintFirstPage without drawing, so printing can start on any
' page. Progress across calls is kept in form-level state: ReStartHere chooses whether a call
' begins a new report, resumes at the next team, resumes inside a team at member Tnxt, or goes
' straight to the closing notes, while Tline, Trank, Tnxt, Yadd and PageCount hold the position.
' TeamDat rows are read in order: a row whose rank column ends with the current rank opens a team,
' and the rows after it with an empty rank column are its members. Every draw is guarded by Ptf,
' so skipped pages get the same layout and page breaks as printed ones. After the last team, the
' footer is built and printed, and PrintCopy decides whether another copy starts again from page
' 1.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class Frm_ResultsTeamPrint
    Inherits Form

    ''' <summary>
    ''' Each call either draws one page and returns with HasMorePages set, or loops internally over
    ''' pages that fall before PrintFirstPage. It leaves the report state ready for the next call.
    ''' </summary>
    Private Sub PrintDocument1_Print(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        'NOTE: The very start of the print routine must follow the same procedure as for life reports as
        'below, in order to correctly drop out a page (possibly the registration page) that is not being printed.
        'Make sure that when schedules are printed that exactly this same scheme is used.

        Const Star As Boolean = True

        ' J is reused for the flag indent, the medal column count and the wrap loop. N keeps the x
        ' position of the Totals column so the team total can be lined up under the member totals.
        Dim I, J, K, N As Integer
        ' Both start as Nothing and are only used after ScoreFactSetup has been called for a score
        ' cell.
        Dim MyBrush As Brush = Nothing
        Dim MyFont As Font = Nothing

        ' Hre is a scratch string reused for every setting read and every piece of text drawn.
        Dim Hre As String = ""
        'Loop around for a new page
        While True
            'Start of horrible page break control. Does printing pages need to be acted upon?
            Dim PgC As Integer = PageCount
            ' PgC counts pages from 1 within the current copy, so pages below PrintFirstPage are
            ' laid out but not drawn.
            If PgC < PrintFirstPage Then 'Not yet at a printing page
                Ptf = False
            ElseIf PgC <= PrintLastPage Then 'This is a printing page
                Ptf = True
            End If

            ' The logo is drawn only on pages that are really printed. Skipped pages still run the
            ' layout below.
            If Ptf = True Then
                Call Page_Logo(sender, e)
            End If

            ' ReStartHere 0 means a fresh report or a fresh copy. Any higher value means this page
            ' continues a report that broke on the page before.
            Select Case ReStartHere
                Case 0

                    '********************************************  NOTE ON READING THE FLAGS SETTINGS **********************************************

                    '.^ When print preview gets a flag set wrong (e.g. uninitialised) then it will call for a recalc of the results
                    '.^ returns and then re-build the report variables. However that cannot be done as the print formatting is reading the flags
                    '.^ too and is now getting message "re-open the input form first"...
                    '.^ The solution adopted is to refresh the flags variable after ComboBox_PPV_SelectedIndexChanged has run
                    '.^ That seems to work !!

                    '********************************************************************************************************************************

                    Xadd = 0 : Yadd = 0

                    ' These are the column widths of the row layout, reset for each report. The
                    ' optional columns start at 0 and are widened below only when their setting is
                    ' on.
                    OS = 0 : OS_Team = 35 : OS_Pnum = 0 : OS_MF = 0 : OS_Pilot = 140 : OS_Level = 0 : OS_AcTyp = 0 : OS_AcReg = 0 : OS_Score = 62 : OS_Ttls = 75 : OS_Pcnt = 50
                    ' The M/F column gets 17 units only when this report's chkmf setting is "Y".
                    If GetX(Rtok & "chkmf") = "Y" Then OS_MF = 17
                    ' Character 34 of Flags switches on the Level column.
                    If Mid(Flags, 34, 1) = "Y" Then OS_Level = 30
                    Hre = GetX("report" & CStr(ReportNmbr).PadLeft(3, "0") & "_chkpnomemchap")
                    If Hre = "2" Or Hre = "4" Then '2 = Suffix, 4 = Prefix - i.e. correct value is 2 or 4
                        OS_Pnum = 30
                    Else
                        OS_Pnum = 0
                    End If

                    ' OS_Master is the sum of the columns in front of the score area. With every
                    ' option on it is 35 + 30 + 140 + 17 + 30 = 252; with none it is 35 + 140 =
                    ' 175.
                    OS_Master = OS_Team + OS_Pnum + OS_Pilot + OS_MF + OS_Level

                    'This is a continuation page from a jump back
                Case Is > 0
                    ' On a continuation page, the "continued from" note comes first and the report
                    ' name follows 24 units lower. The team rows then start at Yadd 54.
                    Xadd = 0 : Yadd = 0
                    If Ptf = True Then Call PageContinued_From(e)
                    Yadd += 24
                    If Ptf = True Then e.Graphics.DrawString(RepNameDef, FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
                    Yadd += 30

            End Select

            'End of pagebreak control. From here, decide where to start...
            Select Case ReStartHere
                ' After the continuation header, the saved restart state decides where drawing
                ' resumes, so the report header below is not drawn again.
                Case 1
                    Hre = ""
                    GoTo RestartPoint1 'Restart this report (team) at the next team
                ' Resumes in the middle of a team at member Tnxt, which was kept from the page
                ' before.
                Case 2
                    GoTo RestartPoint2 'Restart this team, next pilot entry
                ' All teams were already drawn, and the page broke before the closing notes, so
                ' only those notes and the footer are left.
                Case 3
                    GoTo EndOfTeams
            End Select

            '--------------------------------------------------- Start of new report ----------------------------------------------------

            Call GetxFlags()

            ' Characters 4 and 5 of the selected item give the report number. For example, "07"
            ' gives 7 and Rtok "report007_", the prefix for every per-report setting read with
            ' GetX.
            ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
            Rtok = "report" & CStr(ReportNmbr).PadLeft(3, "0") & "_"

            '.^
            'Get Report preamble from the Full size teams only box: only complete team scores, otherwise the N highlights where scores were inserted
            '      Flags(24) holds the reportnumber to which these should be copied. If not parent or child then zero
            '              ^^Note. This test is spurious if that can be badly initialised as it almost always is
            '.^

            FullTeamReqd = Chk_FullTeamSize.Checked
            ' FSteams starts as "F" and turns to "S" at the first team row starting with "S", so
            ' the smaller-teams heading is drawn once at most.
            FSteams = "F"

            ' Tcols and Trows are the upper bounds of TeamDat, so column Tcols is the rank column.
            ' Row scanning starts at row 1, and the first rank looked for is 1.
            Tcols = UBound(TeamDat, 1) : Trows = UBound(TeamDat, 2) : Tline = 1 : Trank = 1 : Vlft = 0 : Vcount = 0
            Dim Hre2 As String = ""
            ' Both flags are reset for each report. TeamsOK later chooses between the "No Teams
            ' qualify" line and the score factor note.
            NatMsgUsed = False : TeamsOK = False

            ' SeqsVar holds two characters per sequence. A length of 2 below therefore means a
            ' report on one sequence.
            Dim SeqsVar As String = GetX(Rtok & "seqs")
            RepNameDef = Trim(Mid(Combo_Reports.Text, 6, Len(Combo_Reports.Text) - 5))   ' each job adds the suffix once, its later pages too
            OptAdd_ProvOrFinal(RepNameDef, SeqsVar)

            ' The title sits 5 units below the top margin. Every later line is placed by adding to
            ' Yadd, so the order of these header steps sets the vertical spacing.
            If Ptf = True Then e.Graphics.DrawString("Team Results:  " & RepNameDef, FntArial_14B, Brushes.Black, PmrgL, PmrgT + 5)

            Yadd += 30

            ' Trophy and sponsor lines are added only when the report setting is "Y" and the name
            ' is not blank. Each one moves Yadd by its own line height.
            If GetX(Rtok & "chktrophy") = "Y" And Trim(NameMainTrophy) > "" Then
                If Ptf = True Then e.Graphics.DrawString(NameMainTrophy, FntArial_12B, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 22
            End If

            If GetX(Rtok & "chksponsor") = "Y" And Trim(NameSponsors) > "" Then
                If Ptf = True Then e.Graphics.DrawString("Sponsored by: " & NameSponsors, FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 24
            End If

            If Ptf = True Then e.Graphics.DrawString(NameEvent & ", " & NameAirfield & ", " & NameDateRange, FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 16

            ' A single sequence uses PrefixSeqRepts as its subtitle when that text is set, and a
            ' fixed text otherwise.
            If Len(SeqsVar) = 2 Then
                If PrefixSeqRepts > "" Then
                    If Ptf = True Then e.Graphics.DrawString(PrefixSeqRepts, FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
                Else
                    If Ptf = True Then e.Graphics.DrawString("Single sequence Results", FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
                End If
            Else
                ' Column 0 of the last row of PrtMtx being "M" selects the multi-level wording.
                If PrtMtx(UBound(PrtMtx, 1), 0) = "M" Then
                    If Ptf = True Then e.Graphics.DrawString("Consolidated multi-level Report", FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
                Else
                    If Ptf = True Then e.Graphics.DrawString("Consolidated Results", FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
                End If
            End If

            Yadd += 30

RestartPoint1:
            ' From here the restart state is 1, so a page break before the next team resumes at
            ' this same Tline on the next call.
            ReStartHere = 1
            Rtxt = TeamDat(Tcols, Tline)
            ' An empty rank column marks a member row, which is passed over here; members are
            ' drawn from their team row.
            If Rtxt > "" Then
                ' The last two characters of the rank column are compared with Trank. Team rows of
                ' other ranks are skipped, and the scan repeats until RankTtl is passed.
                If Val(Trim(Microsoft.VisualBasic.Right(Rtxt, 2))) = Trank Then
                    TeamsOK = True
                    ' A team is not started within 50 units of the page bottom. The break happens
                    ' before any of the team is drawn.
                    If Yadd > PrintMaxHeight - 50 Then
                        Yadd += 30
                        If Ptf = True Then Call PageContinued_On(e)
                        Yadd = 0
                        'Try new page
                        If Ptf = True Then
                            ' The same break handling appears three times. Within PrintLastPage
                            ' another page is asked for. Past it, a further copy restarts the
                            ' report at page 1 with ReStartHere 0, and otherwise printing ends.
                            PageCount += 1
                            If PageCount <= PrintLastPage Then
                                e.HasMorePages = True
                                Exit Sub
                            Else
                                If PrintCopy < PrintCopies Then
                                    PrintCopy += 1
                                    PageCount = 1
                                    ReStartHere = 0
                                    e.HasMorePages = True
                                    Exit Sub
                                Else
                                    e.HasMorePages = False
                                    Exit Sub
                                End If
                            End If
                        Else
                            ' On a skipped page nothing is returned to the print system. The loop
                            ' lays out the next page in this same call, and ReStartHere tells it
                            ' where to resume.
                            PageCount += 1
                            Continue While
                        End If
                    End If

                    Hre = ""
                    Select Case FullTeamReqd
                        Case Star
                            ' When full-size teams only are wanted, the first team starting with
                            ' "S" ends the team list. The smaller teams are then never ranked.
                            If FSteams = "F" And Rtxt.StartsWith("S") Then GoTo EndOfTeams
                    End Select

                    ' Otherwise, the first such team gets a heading once. After that heading,
                    ' medal strips are no longer drawn.
                    If FSteams = "F" And Rtxt.StartsWith("S") Then
                        FSteams = "S" 'Print a note about National team only teams
                        Tnxt = 0
                        Hre = "Ranking of smaller national Teams"
                        If Ptf = True Then
                            e.Graphics.DrawString(Hre, FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
                            NatMsgUsed = True
                            Yadd += 30
                        End If
                    End If

                    Hre = GetX(Rtok & "medals")
                    ' This is a string comparison, so any setting outside "1" to "8" by that
                    ' ordering falls back to medal scheme 1.
                    If Hre < "1" Or Hre > "8" Then
                        Hre = "1"
                    End If

                    ' Characters 1 to 3 of Meds switch the strips for ranks 1 to 3.
                    Meds = Medals(Val(Hre))

                    OS = OS_Master

                    If Ptf = True Then

                        ' J is the number of sequence columns beyond the first. For example, with
                        ' UBound 11 it is 2, and with OS 252 the strip width is 252 + 360 + 69 =
                        ' 681.
                        J = UBound(PrtMtx, 1) - 9
                        MedWide = OS + 360 + (J - 1) * 69

                        Select Case Trank
                            Case 1
                                If Mid(Meds, 1, 1) = "Y" And Not NatMsgUsed Then DrawMedalStrip(e, 10, PmrgL - 2, PmrgT + Yadd - 2, MedWide, True)
                            Case 2
                                If Mid(Meds, 2, 1) = "Y" And Not NatMsgUsed Then DrawMedalStrip(e, 11, PmrgL - 2, PmrgT + Yadd - 2, MedWide, True)
                            Case 3
                                If Mid(Meds, 3, 1) = "Y" And Not NatMsgUsed Then DrawMedalStrip(e, 12, PmrgL - 2, PmrgT + Yadd - 2, MedWide, True)
                        End Select
                    End If

                    J = 0
                    ' Column 0 of the team row holds the team name, which is also the key for the
                    ' flag image.
                    Hre2 = Trim(TeamDat(0, Tline))

                    If GetX(Rtok & "chknat") = "Y" Then

                        ' The flag is looked up only when this report's chknat setting is "Y". J
                        ' stays 0 otherwise, so the name is not indented.
                        Dim Fimg1 As Image = GetFlagImage(Hre2, 48)
                        ' The team name moves right by 26 only when a flag image was found and the
                        ' page is printed. The anti-alias mode stays on for the rest of this page's
                        ' drawing.
                        If OK And Ptf = True Then
                            Dim Bounds As New Rectangle(PmrgL + OS_Team + 2, PmrgT + Yadd - 4, 20, 20)
                            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
                            e.Graphics.DrawImage(Fimg1, Bounds)
                            J = 26
                        End If
                    End If

                    'Should be truncated to fit the name field!
                    TeamSh2Long(Hre2)
                    Tscore = 0
                    TeamP1 = Tline
                    ' The rank goes at a fixed 8 units in, and the team name goes at the team
                    ' column plus the flag indent.
                    If Ptf = True Then e.Graphics.DrawString(CStr(Trank), FntArial_09B, Brushes.Black, PmrgL + 8, PmrgT + Yadd - 1)
                    If Ptf = True Then e.Graphics.DrawString(Hre2, FntArial_09B, Brushes.Black, PmrgL + OS_Team + J, PmrgT + Yadd - 1)

                    If OS_Level > 0 Then
                        Hre = "Level"
                        If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_07I, Brushes.Black, PmrgL + OS - 40, PmrgT + Yadd + 1)
                    End If

                    ' Column headings are drawn only on the first team's row. The aircraft type
                    ' and registration widths are set there and then used for every member row of
                    ' the report.
                    If Trank = 1 Then
                        If GetX(Rtok & "chkactype") = "Y" Then
                            Hre = "A/c Type"
                            OS_AcTyp = 95
                            If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_07I, Brushes.Black, PmrgL + OS, PmrgT + Yadd + 1)
                        End If
                        ' OS is advanced even when a column is off, because its width stays 0 in
                        ' that case.
                        OS += OS_AcTyp

                        If GetX(Rtok & "chkacreg") = "Y" Then
                            Hre = "A/c Reg'n"
                            OS_AcReg = 70
                            If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_07I, Brushes.Black, PmrgL + OS, PmrgT + Yadd + 1)
                        End If
                        OS += OS_AcReg

                        OS += OS_Score
                        ' Headings for the sequence columns come from column 0 of PrtMtx. Each is
                        ' right-aligned on its column edge by subtracting its measured width, and
                        ' the columns are 70 apart after the first.
                        For N = 7 To UBound(PrtMtx, 1) - 3
                            Hre = Trim(PrtMtx(N, 0))
                            Hre2 = GetStringWide(FntArial_07I, Hre)
                            If N > 7 Then OS += 70
                            If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_07I, Brushes.Black, PmrgL + OS - Hre2 + 3, PmrgT + Yadd + 1)
                        Next

                        Hre = "Totals"
                        Hre2 = GetStringWide(FntArial_07I, Hre)
                        OS += OS_Ttls
                        If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_07I, Brushes.Black, PmrgL + OS - Hre2, PmrgT + Yadd + 1)

                        Hre = "O/all %"
                        Hre2 = GetStringWide(FntArial_07I, Hre)
                        OS += OS_Pcnt
                        If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_07I, Brushes.Black, PmrgL + OS - Hre2 + 2, PmrgT + Yadd + 1)
                    End If

                    'Report values
                    Yadd += 21
                    ' Tnxt counts members from the team row, so member rows are read at TeamP1 +
                    ' Tnxt.
                    Tnxt = 0

RestartPoint2:
                    ' From here a page break resumes at this member. TeamP1 and Tnxt survive
                    ' across calls, which makes that possible.
                    ReStartHere = 2
                    '______________________________________________________________________________________________________________________________

                    'Report values
                    OS = 0 'Pilot ID, name, a/c type,reg'n
                    ' The last three characters of TeamDat column 1 give the pilot number. It is
                    ' used to look up the score factor and the validity of each score.
                    PilotNumber = Val(Microsoft.VisualBasic.Right(TeamDat(1, TeamP1 + Tnxt), 3))
                    Hre = TeamDat(0, TeamP1 + Tnxt)
                    If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08R, Brushes.Black, PmrgL + OS, PmrgT + Yadd)

                    OS = OS_Team
                    If OS_Pnum > 0 Then
                        Hre = Microsoft.VisualBasic.Right(TeamDat(1, TeamP1 + Tnxt), 3)
                        If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08R, Brushes.Black, PmrgL + OS, PmrgT + Yadd)
                        OS += OS_Pnum
                    End If

                    'Grp M/F
                    If OS_MF > 0 Then
                        ' The first character of column 1 is the M/F group. A blank group is shown
                        ' as "-".
                        Hre = Microsoft.VisualBasic.Left(TeamDat(1, TeamP1 + Tnxt), 1)
                        If Trim(Hre) = "" Then Hre = "-"
                        If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08R, Brushes.Black, PmrgL + OS, PmrgT + Yadd)
                        OS += OS_MF
                    End If

                    Hre = TeamDat(2, TeamP1 + Tnxt)
                    If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08R, Brushes.Black, PmrgL + OS, PmrgT + Yadd)

                    OS += OS_Pilot
                    If OS_Level > 0 Then
                        ' The level sits three columns before the rank column. It is drawn 10
                        ' units left of its column start.
                        Hre = TeamDat(Tcols - 3, TeamP1 + Tnxt)
                        If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08R, Brushes.Black, PmrgL + OS - 10, PmrgT + Yadd)
                        OS += OS_Level
                    End If

                    If GetX(Rtok & "chkactype") = "Y" Then
                        Hre = TeamDat(3, TeamP1 + Tnxt)
                        If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08R, Brushes.Black, PmrgL + OS, PmrgT + Yadd)
                        OS += OS_AcTyp
                    End If

                    If GetX(Rtok & "chkacreg") = "Y" Then
                        Hre = TeamDat(4, TeamP1 + Tnxt)
                        If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08R, Brushes.Black, PmrgL + OS, PmrgT + Yadd)
                        OS += OS_AcReg
                    End If

                    OS += OS_Score
                    ' Score columns run from 5 to Tcols - 6, one per sequence. Column K reads the
                    ' sequence number at characters 1 + (K - 5) * 2 of seqs; for example K = 6
                    ' reads characters 3 and 4.
                    For K = 5 To Tcols - 6
                        SeqsVar = GetX(Rtok & "seqs")
                        SequenceNumber = Val(Mid(SeqsVar, 1 + ((K - 5) * 2), 2))
                        Dim ScFact As String = GetPilotScoreFactor(PilotNumber, SequenceNumber)
                        ScoreFactSetup(MyBrush, MyFont, SF_ThisRpt, ScFact)
                        GetScoreValidity(SequenceNumber, PilotNumber)
                        Hre = ""
                        Vlft = 0
                        Dim TmpStr As String
                        Dim Sgl As String = TeamDat(K, TeamP1 + Tnxt)
                        Dim CSgl As String = CleanScore(Sgl)
                        ' Plain scores are multiplied by the pilot's score factor and shown with
                        ' two decimals. Bracketed scores keep their brackets around the factored
                        ' value. "Disq." and "Blank" are shown as cleaned text.
                        If Trim(Sgl) > vbNullString Then
                            If Not CSgl.Contains("Disq.") And Not CSgl.Contains("Blank") And Not Sgl.Contains("[") Then
                                Hre = (CDbl(Sgl) * CDbl(ScFact)).ToString("F2")
                            Else
                                If Sgl.StartsWith("[") Then
                                    Dim TempS As String = "["
                                    TmpStr = TempS & (CDbl(CSgl) * CDbl(ScFact)).ToString("F2") & "]"
                                    Hre = TmpStr
                                Else
                                    Hre = CSgl
                                End If
                            End If
                        End If
                        'Scores
                        If Hre = Df2 Then Hre = ""
                        ' The width is measured before any marker is added. Vlft then moves the
                        ' text left by 15 so the "♦ " marker fits.
                        Hre2 = GetStringWide(FntArial_08R, Hre)
                        If K > 5 Then
                            OS += 70
                        End If
                        'NO Local var modifications below this line
                        If VpShtYN <> "Y" Then
                            Hre = Hre.Insert(0, "♦ ")
                            Vlft = 15 : Vcount += 1
                            VpFail = True
                        End If
                        'modifications of the local variable Hre are complete, now display it
                        If Hre = "Disq." Or Hre = "Blank" Or K = ColExcl Then
                            If Ptf = True Then e.Graphics.DrawString(Hre, MyFont, Brushes.Black, PmrgL + OS - Hre2 - Vlft, PmrgT + Yadd)
                        Else
                            If Hre.StartsWith("[") Then
                                If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08I, MyBrush, PmrgL + OS - Hre2 - Vlft, PmrgT + Yadd)
                            Else
                                If Ptf = True Then e.Graphics.DrawString(Hre, MyFont, MyBrush, PmrgL + OS - Hre2 - Vlft, PmrgT + Yadd)
                            End If

                        End If
                    Next

                    ' The member total and percentage come from columns Tcols - 5 and Tcols - 4.
                    ' They are right-aligned on the Totals and percentage column edges.
                    Hre = CDbl(TeamDat(Tcols - 5, TeamP1 + Tnxt)).ToString("F2")
                    Hre2 = GetStringWide(FntArial_08R, Hre)
                    OS += OS_Ttls
                    N = OS
                    If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08R, Brushes.Black, PmrgL + OS - Hre2, PmrgT + Yadd)

                    Hre = CDbl(TeamDat(Tcols - 4, TeamP1 + Tnxt)).ToString("F3")
                    Hre2 = GetStringWide(FntArial_08R, Hre)
                    OS += OS_Pcnt
                    If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08R, Brushes.Black, PmrgL + OS - Hre2, PmrgT + Yadd)
                    '______________________________________________________________________________________________________________________________

                    Yadd += 16
                    Tnxt += 1
                    ' Three cases follow. The end of the table closes the team. A full page with
                    ' another member of this team to come saves ReStartHere 2 so the next page
                    ' continues with member Tnxt. An empty rank column on the next row means
                    ' another member of this team.
                    If TeamP1 + Tnxt > Trows Then
                        ' Past the last row, Tnxt is reset and the team totals are drawn as usual.
                        Tnxt = 0
                    ElseIf Yadd > 0 And Yadd > PrintMaxHeight - 50 And TeamDat(Tcols, TeamP1 + Tnxt) = "" Then
                        Yadd += 30
                        If Ptf = True Then Call PageContinued_On(e)
                        ReStartHere = 2
                        Yadd = 0
                        'Try new page 
                        If Ptf = True Then
                            PageCount += 1
                            If PageCount <= PrintLastPage Then
                                e.HasMorePages = True
                                Exit Sub
                            Else
                                If PrintCopy < PrintCopies Then
                                    PrintCopy += 1
                                    PageCount = 1
                                    ReStartHere = 0
                                    e.HasMorePages = True
                                    Exit Sub
                                Else
                                    e.HasMorePages = False
                                    Exit Sub
                                End If
                            End If
                        Else
                            PageCount += 1
                            Continue While
                        End If
                    ElseIf TeamDat(Tcols, TeamP1 + Tnxt) = "" Then
                        ' The next row has an empty rank column, so it belongs to this team and
                        ' the member loop repeats.
                        GoTo RestartPoint2
                    End If

                    ' The team total and percentage come from columns Tcols - 2 and Tcols - 1 of
                    ' the team row. They are drawn on the line after the last member, under the
                    ' member totals at N and the percentage edge at OS.
                    Hre = CDbl(TeamDat(Tcols - 2, Tline)).ToString("F2")
                    Hre2 = GetStringWide(FntArial_08B, Hre)
                    If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08B, Brushes.Black, PmrgL + N - Hre2, PmrgT + Yadd)
                    Hre = CDbl(TeamDat(Tcols - 1, Tline)).ToString("F3")
                    Hre2 = GetStringWide(FntArial_08R, Hre)
                    If Ptf = True Then e.Graphics.DrawString(Hre, FntArial_08R, Brushes.Black, PmrgL + OS - Hre2, PmrgT + Yadd)

                    Yadd += 30
                    Trank += 1
                Else
                    'No action, but must process teamno/rank
                End If
                ' Tline moves past the team row in both branches. Reaching the end of TeamDat ends
                ' the team list, even if RankTtl has not been reached.
                Tline += 1
                If Tline > Trows Then GoTo RestartPoint4

            Else
                Tline += 1 '______________________________This line stops TM0000, for eg
                If Tline > Trows Then GoTo RestartPoint4
            End If
            ' Scanning restarts at RestartPoint1 with the next Tline, so the team of rank Trank
            ' may lie anywhere below.
            If Trank <= RankTtl Then GoTo RestartPoint1 'Reload the report

RestartPoint4:
            ' The closing notes and footer need 90 units. If less room is left, the page breaks
            ' with ReStartHere 3, and the next call jumps straight to EndOfTeams.
            If Yadd > PrintMaxHeight - 90 Then

                Yadd += 30

                If Ptf = True Then Call PageContinued_On(e)

                ReStartHere = 3
                Yadd = 0
                'Try new page 
                If Ptf = True Then
                    PageCount += 1
                    If PageCount <= PrintLastPage Then
                        e.HasMorePages = True
                        Exit Sub
                    Else
                        If PrintCopy < PrintCopies Then
                            PrintCopy += 1
                            PageCount = 1
                            ReStartHere = 0
                            e.HasMorePages = True
                            Exit Sub
                        Else
                            e.HasMorePages = False
                            Exit Sub
                        End If
                    End If
                Else
                    PageCount += 1
                    Continue While
                End If
            End If
            ' Reached once the team list is finished on a page with room left for the closing
            ' notes.
            Exit While
        End While

EndOfTeams:

        ' With no team of the first rank found, only the "No Teams qualify" line is drawn. The
        ' score factor note appears only when teams were printed and SF_ThisRpt is set.
        If Not TeamsOK Then
            If Ptf = True Then e.Graphics.DrawString("No Teams qualify in this report", FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 40
        Else
            If SF_ThisRpt Then
                If Ptf = True Then e.Graphics.DrawString(Sfacts, FntArial_07I, Brushes.DarkRed, PmrgL, PmrgT + Yadd)
                Yadd += 10
            End If
        End If
        If VpFail Then
            Hre = "   " & VpNote
            If Ptf Then e.Graphics.DrawString(Hre, FntArial_07I, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 10
        End If
        ' Character 74 of Flags adds the lists that FooterPeeps leaves in TxStore2 rows 1 to 7.
        ' Each non-blank row is wrapped to PrintMaxWidth at ", " and drawn one line per piece.
        If Mid(Flags, 74, 1) = "Y" Then 'Y/N print comps?
            Call FooterPeeps(ReportNmbr, 0)
            For I = 1 To 7
                If Trim(TxStore2(1, I)) > vbNullString Then
                    Hre = TxStore2(1, I)
                    SplitString(Hre, PrintMaxWidth, ", ", FntArial_08R)
                    For J = 1 To UBound(SplitTxt, 1)
                        If Ptf = True Then
                            Yadd += 14
                            e.Graphics.DrawString(SplitTxt(J), FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
                        End If
                    Next J
                End If
            Next I

        End If

        Yadd += 20

        'Report name additions now build up the footer
        FooterType = 2 : FooterOfst = 0
        ' CalcType joins the "_fps" setting of each sequence in seqs, in order. For example,
        ' "0103" gives the values of seq01_fps and seq03_fps.
        CalcType = ""
        Dim SeqsLst As String = GetX(Rtok & "seqs")
        For I = 1 To Len(SeqsLst) Step 2
            Hre = GetX("seq" & Mid(SeqsLst, I, 2) & "_fps")
            CalcType += Hre
        Next
        ' The footer key is "R" plus the three-digit report number, for example "R007".
        Call FooterBuild("R" & CStr(ReportNmbr).PadLeft(3, "0"))
        Call FooterPrint(sender, e)

        'Stop further work on the current sequence
        '-----------------------------------------
        Pn = 1 : ReStartHere = 0
        ' A report that ends on this page counts as one finished copy. If copies remain, the next
        ' call starts the report again from page 1 with ReStartHere 0.
        PrintCopy += 1
        If PrintCopy <= PrintCopies Then
            ReStartHere = 0
            PageCount = 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

        'End of next page control.
        '-------------------------

    End Sub 'Sub part PrintDocument1_Print

End Class 'Frm_ResultsTeamPrint
