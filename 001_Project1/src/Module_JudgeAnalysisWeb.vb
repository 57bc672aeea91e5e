' Builds one HTML analysis page per judge for a sequence. It reads an HTML template, cuts it into
' sections at its marker comments, fills each section's placeholder tokens from module-level
' tables, and writes the page into the web store folder. InitialiseWebAnalysis drives the work: it
' checks that results exist, builds the judge list from the sequence header and counts anomalies
' once. For each judge it then calls the MakeJfile_ and chart writers in template order, and all
' of them append to one shared StringBuilder. The module fields carry state between writers, so
' call order matters: MakeJfile_Header sets Jteam and JrankIndx, and MakeJfile_RawAndFPSmarks sets
' WidthNew before the page is finished.
Imports System.IO
Imports System.Text
Module Module_JudgeAnalysisWeb

    ''' <summary>
    ''' Count of teams shown in the per-nation chart. CheckRIperNATused sets it first, then
    ''' GetRIcontributionData receives it ByRef as Ntla and overwrites it with the number of
    ''' distinct team codes found.
    ''' </summary>
    Friend TLAsUsed As Integer
    ''' <summary>
    ''' Page width worked out in MakeJfile_RawAndFPSmarks from the number of mark columns. It is
    ''' later put in place of every width of 1100 in the finished page.
    ''' </summary>
    Friend WidthNew As Integer
    ''' <summary>
    ''' Ranking index rounded to two places, set in MakeJfile_Header. At the end of each judge's
    ''' page it fills the RiJdGtOt token.
    ''' </summary>
    Friend JrankIndx As Double
    ''' <summary>
    ''' Team code of the judge on the current page. MakeJfile_Header sets it from the trailing
    ''' "(XYZ)" of the name, or to three spaces when there is none. The row writers compare pilot
    ''' team codes against it to tint same-team rows.
    ''' </summary>
    Friend Jteam, JrankInd As String
    ''' <summary>
    ''' NamJnat is the tinted name-cell attribute text. MakeJfile_RawAndFPSmarks gives it width 235,
    ''' while the two anomaly writers give it width 210, so its value depends on which writer ran
    ''' last.
    ''' </summary>
    Friend NamPnat1, NamJnat As String
    Friend PnameNorm, PnameTemp As String
    Friend NamNorm As String
    Friend TopBnrW As String
    ''' <summary>
    ''' Set per row by the table writers when the pilot's team code equals Jteam; it selects the
    ''' tinted name-cell attributes.
    ''' </summary>
    Friend JP_SameTeam As Boolean

    ''' <summary>
    ''' Writes the analysis pages for sequence SeqNum. It returns without writing anything when the
    ''' last row of Tab7Dat has no positive value. It also returns early, skipping the logo copies
    ''' at the end, when a judge's clipboard number is 15 or when CreateJudgeMainAnalysisTable
    ''' clears RtnPilotNames.
    ''' </summary>
    Public Sub InitialiseWebAnalysis(SeqNum)
        Dim JdgCpb, JdgCol, Jindx As Integer
        Dim MarkAnomalies, ScoreAnomalies As Boolean
        ' Anomaly counts by category (rows 1 to 9) and judge. Column 0 holds the total over all
        ' judges, columns 1 to 15 hold each clipboard number, and column 16 holds the largest
        ' per-judge count.
        Dim NumAnomsByJudge(9, 16) As Integer
        Dim Jdgs(15) As Integer
        Dim NumCols, Jdg, Jcount, Tstart, Idx, JdgPcol As Integer
        Dim Sole, Sole1, Sole2, Sole3, Sole4, Sole5, Sole6, Sole7, Sole8 As Integer
        Dim SmaryOnlyPg As Integer
        Dim Sfile, Sfile1, Sfile2, Sfile3, Sfile4, Sfile5, Sfile6 As String
        Dim Sfile7, Sfile8, Sfile9, Sfile10, Tfile, Jname, JgmtAn As String
        Dim NumStr, SeqHeader, JdgHeader, JdgStr, Jsole As String
        Dim RtnPilotNames As Boolean
        Dim Sm As New System.Text.StringBuilder
        Dim Jm As New System.Text.StringBuilder

        LoadCtxFile()
        Frm_ResultsCalculate.Height = ResCalcHt
        Frm_ResultsCalculate.Refresh()

        ' Name-cell template with the PnAmE1 token that the row writers fill.
        PnameNorm = vbTab & vbTab & "<font face=" & Chr(34) _
            & "Verdana" & Chr(34) & " style=" & Chr(34) _
            & "font-size: 8pt" & Chr(34) & ">PnAmE1</font></td>"

        ' Scans columns 1 to the upper bound of the last Tab7Dat row. Column 0 is never examined,
        ' and one positive value is enough to go on.
        Tstart = UBound(Tab7Dat, 2)
        SmaryOnlyPg = 0
        OK = False
        For Idx = 1 To Tstart
            If Val(Tab7Dat(UBound(Tab7Dat, 1), Idx)) > 0 Then
                OK = True
                Exit For
            End If
        Next

        If OK = False Then Exit Sub

        Jname = "" : JgmtAn = ""
        SeqHeader = "" : JdgHeader = ""
        Jteam = "" : Jcount = 0
        SequenceNumber = CInt(SeqNum)
        JdgAnalysis = True
        GetxJdgAstData()
        ' The judges string for the sequence is read in four-character groups. Characters 1-2 are
        ' the register number, character 3 must be "A" for the judge to be included, and a "C" in
        ' character 4 adds " - CJ". For example, "07AC" adds register 7 with the suffix " - CJ".
        JdgHeader = GetX("seq" & CStr(SeqNum).PadLeft(2, CChar("0")) & "_judges")
        ' Rows of JdgAnalysisList: 0 clipboard number, 1 display name, 2 scoring text, 3 team, 4
        ' "True"/"False". Column 0 is unused and judges fill columns 1 to Jcount in header order.
        ReDim JdgAnalysisList(4, 15)
        NumStr = Strings.Left(SeqDesc(2, CInt(SeqNum)), 3)
        FPsetting = CInt(Val(RawShtInf(0, 8)))
        If FPsetting = 4 Then
            JdgPcol = 14
        Else
            JdgPcol = 15
        End If
        NamPnat1 = "width=" & Chr(34) & "235" & Chr(34) &
             " bgcolor=" & Chr(34) & "#E1DBFD" & Chr(34)

        ' Settings 1 to 3 read fifteen four-character groups and any other setting reads fourteen.
        ' For example, setting 4 parses characters 1 to 56 of the header.
        Select Case FPsetting
            Case 1, 2, 3
                NumCols = 15
            Case Else
                NumCols = 14
        End Select

        For Idx = 1 To NumCols
            JdgStr = Mid(JdgHeader, 1 + (Idx - 1) * 4, 4)
            If Mid(JdgStr, 3, 1) = "A" Then
                Jcount = Jcount + 1
                Jsole = ""
                If Mid(JdgStr, 4, 1) = "C" Then Jsole = " - CJ"
                JdgRegToJdgClpNo(CInt(Val(Mid(JdgStr, 1, 2))), JdgCpb)
                JdgAnalysisList(0, Jcount) = CStr(JdgCpb)
                Jteam = JudgeReg(0, CInt(Val(Mid(JdgStr, 1, 2))))
                ' Register entry 50 is listed with fixed placeholder text and "False" instead of a
                ' name and team from JudgeReg.
                If Mid(JdgStr, 1, 2) = "50" Then
                    JdgAnalysisList(1, Jcount) = "CHZsmry"
                    JdgAnalysisList(2, Jcount) = "N/scoring"
                    JdgAnalysisList(3, Jcount) = " "
                    JdgAnalysisList(4, Jcount) = "False"
                Else
                    JdgAnalysisList(1, Jcount) =
                        JudgeReg(0, CInt(Val(Mid(JdgStr, 1, 2)))) & Jsole
                    JdgAnalysisList(2, Jcount) = "Scoring"
                    JdgAnalysisList(3, Jcount) = Jteam
                    JdgAnalysisList(4, Jcount) = "True"
                End If
            End If
        Next Idx

        ' Refreshes WebJdgAnalysis from the JdgAn files already in the web store folder. This runs
        ' before this call writes any new page, so it reflects only earlier output.
        SetWebJdgAnalSeqFlags()

        ' Counts are built once per sequence and the same table is handed to every judge's page.
        BuildCumulativeMrkAnoms(NumAnomsByJudge)

        For Jdg = 1 To Jcount
            RtnPilotNames = True
            Sm.Length = 0
            JdgCpb = CInt(Val(JdgAnalysisList(0, Jdg)))
            ' Clipboard number 15 ends the whole routine, not just this judge.
            If JdgCpb = 15 Then Exit Sub

            ' Jname, Jindx, JdgCol and SeqHeader are read after this call, and this method assigns
            ' them nothing but their initial values.
            CreateJudgeMainAnalysisTable(JdgCpb, CInt(SeqNum), NumStr,
                                         RtnPilotNames, Tstart, Jname,
                                         Jindx, JdgCol, JgmtAn, Jdg, SeqHeader)

            If Not RtnPilotNames Then
                Exit Sub
            Else
                ' The column heading is turned into the form label, for example "Judge3" becomes
                ' "Judge 3:  ". A heading starting with "ChJu" leaves only the name.
                JdgHeader = Tab1Dat(JdgCol, 0)

                If JdgHeader.StartsWith("Judge") Then
                    JdgHeader = "Judge " & JdgHeader.Replace("Judge", "") & ":  "
                ElseIf JdgHeader.StartsWith("ChJu") Then
                    JdgHeader = ""
                End If

                ' Drops the first two characters of Jname and rewrites a trailing "(XYZ)" as "-
                ' XYZ". For example, "Name (ABC)" gives "Name - ABC". The length guard keeps the
                ' Mid position at 1 or more for short names.
                Jsole = Trim(Strings.Right(Jname, Len(Jname) - 2))
                If Jsole.EndsWith(")") And Len(Jsole) > 4 Then
                    If Mid(Jsole, Len(Jsole) - 4, 1) = "(" Then
                        Jsole = Strings.Left(Jsole, Len(Jsole) - 5) & "- " &
                            Mid(Jsole, Len(Jsole) - 3, 3)
                    End If
                End If
                Frm_ResultsCalculate.Lab_JudgeIdent.Text = JdgHeader & Jsole
                Frm_ResultsCalculate.Lab_JudgeIdent.Refresh()

                CreateJudgeSubAnalysisTable(JdgCpb, RtnPilotNames, ScoreAnomalies,
                                            MarkAnomalies, JdgCol, Jindx)

                ' The contest file year picks which single-judge template is read from the
                ' application folder.
                If ContFileYear < 23 Then ' old conreg system
                    JdgHeader = "/ConSys_JudgeAnalysisSingle_PZ.htm"
                Else
                    JdgHeader = "/ConSys_JudgeAnalysisSingle.htm"
                End If
                Tfile = File.ReadAllText(DirAppc & JdgHeader)

                ' Cuts the template into consecutive slices. Each Sole is just past the closing
                ' marker of its section, so every slice runs from the previous marker's end to its
                ' own. All markers must exist and appear in this order; otherwise a Mid length
                ' goes negative and the call raises.
                Sole = InStr(Tfile, "<!-- EndHeader -->") + 19
                Sfile3 = Mid(Tfile, 1, Sole)
                Sole1 = InStr(Tfile, "<!-- RawNormEnd -->") + 20
                Sfile4 = Mid(Tfile, Sole, Sole1 - Sole)
                Sole2 = InStr(Tfile, "<!-- FrevEnd -->") + 17
                Sfile5 = Mid(Tfile, Sole1, Sole2 - Sole1)
                Sole3 = InStr(Tfile, "<!-- RevAnomEnd -->") + 20
                Sfile6 = Mid(Tfile, Sole2, Sole3 - Sole2)
                Sole4 = InStr(Tfile, "<!-- RevStyleEnd -->") + 21
                Sfile7 = Mid(Tfile, Sole3, Sole4 - Sole3)
                Sole5 = InStr(Tfile, "<!-- PilotRankEnd -->") + 22
                Sfile8 = Mid(Tfile, Sole4, Sole5 - Sole4)
                Sole6 = InStr(Tfile, "<!-- RIperNatEnd -->") + 21
                Sfile9 = Mid(Tfile, Sole5, Sole6 - Sole5)
                Sole7 = InStr(Tfile, "<!-- JfavoursEnd -->") + 21
                Sfile10 = Mid(Tfile, Sole6, Sole7 - Sole6)
                ' The footer slice stops at the start of its end marker, so the text from that
                ' marker on is not copied into the page.
                Sole8 = InStr(Tfile, "<!-- JfooterEnd -->")
                Sfile1 = Mid(Tfile, Sole7, Sole8 - Sole7)

                JdgHeader = Tab1Dat(JdgCol, 0)
                JdgStr = ""
                If JdgHeader.StartsWith("Judge") Then
                    JdgHeader = "Judge " & JdgHeader.Replace("Judge", "") & ":  "
                End If

                Jsole = Strings.Right(Jname, Len(Jname) - 2)
                If Jsole.EndsWith(")") And
                            Mid(Jsole, Len(Jsole) - 4, 1) = "(" Then
                    Jsole = Strings.Left(Jsole, Len(Jsole) - 5) & "- " &
                         Mid(Jsole, Len(Jsole) - 3, 3)
                End If

                ' The writers append in the same order as the template's sections, so the page
                ' reads top to bottom. Sfile6 goes to both anomaly writers, and each one takes its
                ' own part by its MAcols or SAcols markers.
                MakeJfile_Header(Sfile3, JdgCpb, Jname, SeqHeader, Sm)

                MakeJfile_RawAndFPSmarks(Sfile4, Jname, Sm)

                MakeJfile_RevDistmarks(Sfile5, Jname, JdgCpb, NumAnomsByJudge, Sm)

                MakeJfile_MarkAnomalies(Sfile6, MarkAnomalies, JdgCpb, Sm)

                MakeJfile_ScoreAnomalies(Sfile6, ScoreAnomalies, JdgCpb, Sm)

                MakeJfile_StyleGraphic(Sfile7, Jindx, Sm)

                MakeJfile_RIdata(Sfile8, JdgCol, Sm)

                ' Sets TLAsUsed for this judge's row of RI_Compare. The returned value is ignored,
                ' and GetRIcontributionData replaces the count inside the next call.
                CheckRIperNATused(Jindx)

                MakeJChartRIperNation(Sfile9, Sfile10, Jindx, Jname, Sm)

            End If

            ' The footer, file name and width substitutions run after the If for every judge
            ' processed.
            CalcType = RawShtInf(0, 8)
            FooterType = 12
            FooterBuild("S" & CStr(SeqNum).PadLeft(2, CChar("0")))
            ' Puts the two built footer lines, separated by a line break, in place of the
            ' report-info token.
            Sfile1 = TxReplace(Sfile1, "DRARATIA-Report-Info", FootLine(1) & "<br>" & FootLine(2), 1)
            Sm.Append(Sfile1)
            TopBnrW = "width=" & Chr(34) & "1100" & Chr(34)
            ' File name from sequence and clipboard number, for example sequence 3 and judge 7
            ' give "/JdgAn_s03j07.htm". SetWebJdgAnalSeqFlags reads the numbers back from
            ' characters 8-9 and 11-12 of that name.
            Sfile = WebStoreFolder & "/JdgAn_s" & Format(SeqNum, "00") & "j" & Format(JdgCpb, "00") & ".htm"
            ' Every width of 1100 in the page becomes the WidthNew worked out for this judge's
            ' mark table.
            Sfile2 = TopBnrW.Replace("1100", CStr(WidthNew))
            Sm = Sm.Replace(TopBnrW, Sfile2)
            Sm = Sm.Replace("RiJdGtOt", Format(JrankIndx, "#0.00"))
            FileTx(Sfile, Sm.ToString)

        Next Jdg

        Frm_ResultsCalculate.Pbx_JudgeAnalysis.Visible = True
        Frm_ResultsCalculate.Pbx_JudgeAnalysis.Refresh()
        ' The two images are copied only when absent from the web store folder, and each copy is
        ' then marked in the upload list.
        If Not My.Computer.FileSystem.FileExists(WebStoreFolder & "/DRARATIA-v501-150.png") Then
            My.Computer.FileSystem.CopyFile(
                DirAppc & "/DRARATIA-v501-150.png",
                WebStoreFolder & "/DRARATIA-v501-150.png", True)
            ResetUploadDriver(DirAppc & "/DRARATIA-v501-150.png",
                              WebStoreFolder & "/DRARATIA-v501-150.png")
        End If
        If Not My.Computer.FileSystem.FileExists(WebStoreFolder & "/FairPlay-Report-logo.jpg") Then
            My.Computer.FileSystem.CopyFile(
                DirAppc & "/FairPlay-Report-logo.jpg",
                WebStoreFolder & "/FairPlay-Report-logo.jpg", True)
            ResetUploadDriver(DirAppc & "/FairPlay-Report-logo.jpg",
                              WebStoreFolder & "/FairPlay-Report-logo.jpg")
        End If
    End Sub

    ''' <summary>
    ''' Fills the page header: title, heading with clipboard number and name, event line, sequence
    ''' header, ranking index and the valid-pilots note. J_Header is ByRef, so the caller's template
    ''' slice is changed as well. This call also sets Jteam and JrankIndx for the later writers.
    ''' </summary>
    Private Sub MakeJfile_Header(ByRef J_Header As String, JdgCpb As Integer,
                                 JdgHeader As String, SeqHeader As String,
                                 ByRef Smaster As StringBuilder)

        Dim Jname, Sy As String

        ' The two leading characters of the judge label are dropped, as in InitialiseWebAnalysis.
        Jname = Trim(Strings.Right(JdgHeader, Len(JdgHeader) - 2))
        Jteam = ""
        ' For "Name (ABC)" (length 10), Mid from position 7 gives "ABC", and the left five
        ' characters plus "- ABC" give "Name - ABC". Without a closing bracket, Jteam becomes
        ' three spaces, which matches no trimmed team code in the row writers.
        If Jname.EndsWith(")") Then
            Jteam = Mid(Jname, Len(Jname) - 3, 3)
            Jname = Strings.Left(Jname, Len(Jname) - 5) & "- " & Jteam
        Else
            Jteam = "   "
        End If

        J_Header = TxReplace(J_Header, "<title>Single Judge Analysis</title>",
                       "<title>Judge: " & Jname & "</title>", 1)

        Sy = "Sequence FPS Analysis for Judge " & CStr(JdgCpb) & ":&nbsp;&nbsp;" & Jname
        J_Header = TxReplace(J_Header, "SingleSeqJdgAnal", Sy, 1)
        J_Header = TxReplace(J_Header, "ConLevDat", NameEvent & ", " & NameAirfield & ", " & NameDateRange, 1)
        J_Header = TxReplace(J_Header, "LevProg", SeqHeader, 1)

        ' Kept in the module field so the RiJdGtOt token at the end of the page shows the same
        ' rounded value.
        JrankIndx = RoundNmbr(SmryDat(1, 11), 2)
        Sy = "Ranking Index = " & Format(JrankIndx, "#0.00")
        J_Header = TxReplace(J_Header, "RiJdG", Sy, 1)

        ' With no first entry in VpList, a single space replaces the note token so no placeholder
        ' text remains.
        If VpList(1) > "" Then
            J_Header = TxReplace(J_Header, "PilotsNotValid", VpNote, 1)
        Else
            J_Header = TxReplace(J_Header, "PilotsNotValid", " ", 1)
        End If

        Smaster.Append(J_Header)

    End Sub

    ''' <summary>
    ''' Builds the main marks table: a header row of figure names, then for each pilot a marks strip
    ''' with coloured cells and rank cells, followed by a comparison strip and, last, the totals and
    ''' cumulative rows. JdgMain stores pilots as row pairs: odd rows hold this judge's marks, even
    ''' rows the comparison values, and the final row the totals. Columns 1 to Mcols-4 are figures
    ''' and the last four are rank data.
    ''' </summary>
    Private Sub MakeJfile_RawAndFPSmarks(ByRef J_RawNorm As String, JdgHeader As String,
                                         ByRef Smaster As StringBuilder)
        Dim MarksCol1, MarksCol2, MarksRow1, MarksRow2, FigHeader As String
        Dim PilotStrip, JMarkCell, JMarkEnd, RankCells, DraratiaType As String
        Dim FpMarkCell, FpMarkEnd, RiPilotCell, TotalsRow, TotalCell As String
        Dim TotalCellEnd, Cumulative, MixStrip, DraratiaStrip, GenBlankStrip As String
        Dim MixTemp, JgRnKtIf, JgRnKtPA, GrayTemp, JudgeName As String
        Dim PilotName, Stx, FigNumber, FlgNorm, FlgVm, FlgHz, FlgAV As String
        Dim JgRnKtVm, JgRnKtHz, JgRnKtAv, JgRnKtPl, PenaltyPZ, FlgRI, PilotKey As String
        Dim Mcols, Idz, Idh, Idy As Integer
        Dim Sole, Sole1, Sole2, Sole3, Sole4, Sole5, Sole6, Sole7, Sole8 As Integer
        Dim Sole9, Sole10, Sole11, Sole12, Sole13, Sole14, Sole15, Sole16 As Integer
        Dim FPSstripWid, Idx As Integer
        Dim Pname As New System.Text.StringBuilder

        MarksCols = UBound(JdgMain) - 5
        MarksRows = ((UBound(JdgMain, 2) - 1) / 2) - 1
        Pname.Length = 0

        ' Each template fragment stops before its token (FiGnO, JgMrK1, FpMrK1, TtL1), and the
        ' matching end fragment starts just after it. The loop then appends a value between a
        ' fragment and its end piece instead of substituting it. For example, JMarkEnd starts six
        ' characters past "JgMrK1".
        Sole = InStr(J_RawNorm, "<!-- Mcols0 -->")
        MarksCol1 = Mid(J_RawNorm, 1, Sole - 1)
        Sole1 = InStr(J_RawNorm, "<!-- Mcols1 -->") + 14
        MarksCol2 = Mid(J_RawNorm, Sole, (3 + Sole1) - Sole)
        Sole2 = InStr(J_RawNorm, "FiGnO")
        MarksRow1 = Mid(J_RawNorm, (Sole1 + 3), (Sole2 - Sole1) - 3)
        Sole3 = InStr(J_RawNorm, "<!-- Mcols2 -->")
        MarksRow2 = Mid(J_RawNorm, (Sole2 + 5), (Sole3 - Sole2) - 6)

        Sole4 = InStr(J_RawNorm, "<!-- Mrows1 -->")
        FigHeader = Mid(J_RawNorm, Sole3, Sole4 - Sole3)
        Sole5 = InStr(J_RawNorm, "<!-- Pcols1 -->")
        PilotStrip = Mid(J_RawNorm, Sole4, Sole5 - Sole4)
        Sole6 = InStr(J_RawNorm, "JgMrK1")
        JMarkCell = Mid(J_RawNorm, Sole5, Sole6 - Sole5)
        Sole7 = InStr(J_RawNorm, "<!-- Pcols2 -->")
        JMarkEnd = Mid(J_RawNorm, (Sole6 + 6), (Sole7 - Sole6) - 6)
        Sole8 = InStr(J_RawNorm, "<!-- Pcols4 -->")
        RankCells = Mid(J_RawNorm, Sole7, Sole8 - Sole7)
        Sole9 = InStr(J_RawNorm, "<!-- Fcols1 -->")
        DraratiaType = Mid(J_RawNorm, Sole8, Sole9 - Sole8)
        Sole10 = InStr(J_RawNorm, "FpMrK1")
        FpMarkCell = Mid(J_RawNorm, Sole9, (Sole10 - Sole9))
        Sole11 = InStr(J_RawNorm, "<!-- Fcols2 -->")
        FpMarkEnd = Mid(J_RawNorm, Sole10 + 6, (Sole11 - Sole10) - 6)
        Sole12 = InStr(J_RawNorm, "<!-- Mrows2 -->")
        RiPilotCell = Mid(J_RawNorm, Sole11, Sole12 - Sole11)
        Sole13 = InStr(J_RawNorm, "<!-- Tcols1 -->")
        TotalsRow = Mid(J_RawNorm, Sole12, (Sole13 - Sole12))
        Sole14 = InStr(J_RawNorm, "TtL1")
        TotalCell = Mid(J_RawNorm, Sole13, (Sole14 - Sole13))
        Sole15 = InStr(J_RawNorm, "<!-- Tcols2 -->")
        TotalCellEnd = Mid(J_RawNorm, Sole14 + 4, (Sole15 - Sole14) - 4)
        Sole16 = InStr(J_RawNorm, "<!-- RawNormEnd -->")
        Cumulative = Mid(J_RawNorm, Sole15, (Sole16 - Sole15))

        ' These attribute strings must match the template text exactly, because cells are coloured
        ' by swapping the plain FlgNorm or JgRnKtVm text for a coloured version.
        FlgNorm = "width=" & Chr(34) & "50" & Chr(34)
        FlgVm = "width=" & Chr(34) & "50" & Chr(34) &
             " bgcolor=" & Chr(34) & "#FFDDDD" & Chr(34)
        FlgHz = "width=" & Chr(34) & "50" & Chr(34) &
             " bgcolor=" & Chr(34) & "#D0FFD0" & Chr(34)
        FlgAV = "width=" & Chr(34) & "50" & Chr(34) &
             " bgcolor=" & Chr(34) & "#FFFFBB" & Chr(34)
        FlgRI = "width=" & Chr(34) & "50" & Chr(34) &
             " bgcolor=" & Chr(34) & "#DEDEDE" & Chr(34)
        JgRnKtVm = "width=" & Chr(34) & "75" & Chr(34)
        JgRnKtHz = "width=" & Chr(34) & "75" & Chr(34) &
             " bgcolor=" & Chr(34) & "#FFDDDD" & Chr(34)
        JgRnKtAv = "width=" & Chr(34) & "75" & Chr(34) &
             " bgcolor=" & Chr(34) & "#D0FFD0" & Chr(34)
        JgRnKtPl = "width=" & Chr(34) & "75" & Chr(34) &
             " bgcolor=" & Chr(34) & "#FFFFB9" & Chr(34)
        PenaltyPZ = "<font-weight: 700; font-style:italic color=" &
             Chr(34) & "#0000FF" & Chr(34) & ">PZ"
        NamNorm = "width=" & Chr(34) & "235" & Chr(34)  ' std nam box wid
        NamJnat = "width=" & Chr(34) & "235" & Chr(34) &
             " bgcolor=" & Chr(34) & "#E1DBFD" & Chr(34)

        Idx = UBound(JdgMain, 2)
        Mcols = UBound(JdgMain, 1)
        ' Width grows by 50 for each column beyond five. For example, Mcols 12 gives 490 + 7 × 50
        ' = 840, which replaces the 490 in both header fragments and later the 1100 across the
        ' page.
        WidthNew = 490 + ((Mcols - 5) * 50)
        MarksCol1 = TxReplace(MarksCol1, "490", CStr(WidthNew), 1)
        MarksCol2 = TxReplace(MarksCol2, "490", CStr(WidthNew), 1)

        FPSstripWid = 1
        MarksCol1 = MarksCol1 & MarksCol2
        GenBlankStrip = ""

        ' Walks the pilot row pairs. After the loop Idy is two past the last pair, which is the
        ' totals row whenever the upper bound is odd.
        For Idy = 1 To Idx - 1 Step 2
            PnameTemp = NamJnat
            JudgeName = Trim(JdgMain(0, Idy))
            ' A label starting with "+" or "-" loses everything up to its first space.
            If JudgeName.StartsWith("+") Or JudgeName.StartsWith("-") Then
                Idh = InStr(JudgeName, " ")
                JudgeName = Strings.Right(JudgeName, Len(JudgeName) - Idh)
            End If

            PilotName = JdgMain(0, Idy + 1)

            Stx = ""
            JP_SameTeam = False
            ' A label whose last three characters are uppercase and whose last six contain "-"
            ' carries a team code. That code is compared with Jteam to decide the tinted name
            ' cell.
            If Strings.Right(JudgeName, 3) = UCase(Strings.Right(JudgeName, 3)) And
                    Strings.Right(JudgeName, 6).Contains("-") Then
                Stx = Trim(Strings.Right(JudgeName, 3))
                If Stx = Jteam Then
                    JP_SameTeam = True
                Else
                    JP_SameTeam = False
                End If
            Else
                PilotName = ""
            End If 'The above block works out if the judge & pilot are same team

            MixStrip = PilotStrip
            ' PrAnK1 receives the running strip number, starting at 1 and rising by one per pilot.
            MixStrip = TxReplace(MixStrip, "PrAnK1", CStr(FPSstripWid), 1)
            If JP_SameTeam = True Then
                MixStrip = TxReplace(MixStrip, NamNorm, NamJnat, 1)
            End If
            ' Removing the trailing six characters (" - ABC") leaves the key that is used for the
            ' VpList lookup and for matching RI_ReportData rows below.
            If InStr(JudgeName, " - ") > 0 Then
                FigNumber = Strings.Left(JudgeName, (Len(JudgeName) - 6))
            Else
                FigNumber = JudgeName
            End If
            PilotKey = FigNumber

            ' IndexOf must be above 0, so an entry in VpList slot 0 never triggers the diamond
            ' separator.
            If System.Array.IndexOf(VpList, FigNumber) > 0 Then JudgeName = JudgeName.Replace(" - ", " ♦ ")
            MixStrip = TxReplace(MixStrip, "PnAmE1", JudgeName, 1)

            MixTemp = RankCells
            GrayTemp = RiPilotCell
            ' A comparison-row label that starts with a space loses its first five characters
            ' before it fills the AcTyPe1 token.
            If JdgMain(0, Idy + 1).StartsWith(" ") = False Then
                FigNumber = Trim(JdgMain(0, Idy + 1))
            Else
                FigNumber = Strings.Right(JdgMain(0, Idy + 1), Len(JdgMain(0, Idy + 1)) - 5)
            End If
            DraratiaStrip = DraratiaType
            DraratiaStrip = TxReplace(DraratiaStrip, "AcTyPe1", "&nbsp " & FigNumber, 1)
            ' GenBlankStrip is reset for every pilot pair, so only the totals cells appended
            ' during the last pair reach the page.
            GenBlankStrip = TotalsRow

            For Idz = 1 To Mcols - 4
                ' The figure header row is built during the first pair only, with one header cell
                ' per figure column.
                If Idy = 1 Then
                    MarksCol1 = MarksCol1 & MarksRow1 & JdgMain(Idz, 0) & MarksRow2
                End If
                JgRnKtIf = JMarkCell
                JgRnKtPA = JMarkEnd
                If Idy < UBound(JdgMain, 2) Then
                    If Idy / 2 <> Int(Idy / 2) Then
                        JudgeName = Trim(JdgMain(Idz, Idy))
                        PilotName = Trim(JdgMain(Idz, Idy + 1))

                        ' The first matching case picks the cell colour: "Lo" uses FlgVm, "Hi"
                        ' uses FlgHz, "AV" or "6R" uses FlgAV, and a PZ against CHZ or a positive
                        ' number also uses FlgAV. HZ against HZ stays plain, while a plain value
                        ' against CHZ, or HZ against anything but CHZ, turns grey.
                        If JudgeName = Nothing Then
                            JudgeName = " "
                        ElseIf JudgeName.StartsWith("Lo") Then
                            JgRnKtIf = TxReplace(JgRnKtIf, FlgNorm, FlgVm, 1)
                        ElseIf JudgeName.StartsWith("Hi") Then
                            JgRnKtIf = TxReplace(JgRnKtIf, FlgNorm, FlgHz, 1)
                        ElseIf JudgeName = "AV" Or JudgeName.StartsWith("6R") Then
                            JgRnKtIf = TxReplace(JgRnKtIf, FlgNorm, FlgAV, 1)
                        ElseIf JudgeName = "PZ" And (PilotName = "CHZ" Or
                                                (IsNumeric(PilotName) And Val(PilotName)) > 0) Then
                            JgRnKtIf = TxReplace(JgRnKtIf, FlgNorm, FlgAV, 1)
                        ElseIf JudgeName = "HZ" And PilotName = "HZ" Then
                        ElseIf JudgeName <> "HZ" And JudgeName <> "PZ" And
                                                PilotName = "CHZ" Then
                            JgRnKtIf = TxReplace(JgRnKtIf, FlgNorm, FlgRI, 1)
                        ElseIf JudgeName = "HZ" And PilotName <> "CHZ" Then
                            JgRnKtIf = TxReplace(JgRnKtIf, FlgNorm, FlgRI, 1)
                        ElseIf JudgeName = "HZ" And PilotName <> "HZ" Then
                            JgRnKtIf = TxReplace(JgRnKtIf, FlgNorm, FlgRI, 1)
                        End If

                        Stx = JudgeName
                        ' "Lo " and "Hi " are stripped only for this test, so a "Lo PZ" cell shows
                        ' the PenaltyPZ markup instead of its text.
                        If Stx.StartsWith("Lo ") Or Stx.StartsWith("Hi ") Then
                            Stx = Strings.Right(Stx, Len(Stx) - 3)
                        End If

                        If Stx <> "PZ" Then
                            JgRnKtIf = JgRnKtIf & JudgeName
                        Else
                            JgRnKtIf = JgRnKtIf & PenaltyPZ
                        End If

                        MixStrip = MixStrip & JgRnKtIf & JMarkEnd

                        ' Writes "CHZ" back into JdgMain itself, so anything reading the table
                        ' afterwards sees CHZ where HZ was.
                        If JdgMain(Idz, Idy + 1) = "HZ" Then
                            JdgMain(Idz, Idy + 1) = "CHZ"
                        End If
                        DraratiaStrip = DraratiaStrip & FpMarkCell & JdgMain(Idz, Idy + 1) & FpMarkEnd
                        GenBlankStrip = GenBlankStrip & TotalCell & JdgMain(Idz, Idx) & TotalCellEnd
                    End If
                End If
            Next Idz

            ' The rank-cell colour comes from the first two characters of column Mcols-2: "Lo"
            ' uses JgRnKtHz, "Hi" uses JgRnKtAv, and "AV"/"6R" use JgRnKtPl. Any other value
            ' leaves the plain cells.
            JudgeName = Trim(JdgMain(Mcols - 2, Idy))
            If JudgeName = Nothing Then
                JudgeName = " "
            End If
            Select Case Mid(JudgeName, 1, 2)
                Case Is = "Lo"
                    MixTemp = TxReplace(RankCells, JgRnKtVm, JgRnKtHz, 1)
                Case Is = "Hi"
                    MixTemp = TxReplace(RankCells, JgRnKtVm, JgRnKtAv, 1)
                Case Is = "AV", "6R"
                    MixTemp = TxReplace(RankCells, JgRnKtVm, JgRnKtPl, 1)
            End Select
            MixTemp = TxReplace(MixTemp, "RvNo1", JdgMain(Mcols - 3, Idy), 1)
            MixTemp = TxReplace(MixTemp, "RiFpJ", JudgeName, 1)
            MixTemp = TxReplace(MixTemp, "JgRnK1", JdgMain(Mcols - 1, Idy), 1)
            MixTemp = TxReplace(MixTemp, "RdIf1", JdgMain(Mcols, Idy), 1)
            MixStrip = MixStrip & MixTemp

            ' Takes the first RI_ReportData row whose column 1 contains the pilot key. The test is
            ' a substring match, so a key inside a longer name can match that row first.
            For Idh = 1 To UBound(RI_ReportData, 1)
                If RI_ReportData(Idh, 1).Contains(PilotKey) Then
                    GrayTemp = TxReplace(GrayTemp, "RiFpP", RI_ReportData(Idh, 4), 1)
                    Exit For
                End If
            Next
            DraratiaStrip = DraratiaStrip & GrayTemp
            Pname.Append(MixStrip & DraratiaStrip)

            FPSstripWid = FPSstripWid + 1
        Next Idy

        ' Idy now indexes the row after the last pair, and its three rank columns fill the
        ' cumulative totals.
        Cumulative = TxReplace(Cumulative, "TtL2", JdgMain(Mcols - 3, Idy), 1)
        Cumulative = TxReplace(Cumulative, "TtL3", JdgMain(Mcols - 2, Idy), 1)
        Cumulative = TxReplace(Cumulative, "TtL4", JdgMain(Mcols, Idy), 1)
        GenBlankStrip = GenBlankStrip & Cumulative
        Smaster.Append(MarksCol1 & FigHeader & Pname.ToString & GenBlankStrip & vbNewLine)

    End Sub

    ''' <summary>
    ''' Draws the paired histogram over 24 bins and the table of nine anomaly categories, in which
    ''' this judge's count is shown beside the count for all judges. A proportional bar is added
    ''' when the judge holds a large enough share.
    ''' </summary>
    Private Sub MakeJfile_RevDistmarks(ByRef J_FPSrev As String, JdgHeader As String,
                                            JdgCpb As Integer, AnomsByJudge(,) As Integer,
                                       ByRef Smaster As StringBuilder)

        Dim BarHt, JdgCount, PilCount, HzCount, RevRowNo, Sole4 As Integer
        Dim Sole, Sole1, Sole2, Sole3, MaxMarks As Integer
        Dim HistDist As Double
        Dim RevDistGraph, Histogram, RevFigBar, RevAnomDistEnd As String
        Dim HistStrip, BarStrip, HzStrip, HistLabel, HzFillString, RevStrip, RevHistBar As String
        Dim Capture As Single

        Sole = InStr(J_FPSrev, "<!-- Histogram strips -->")
        RevDistGraph = Mid(J_FPSrev, 1, Sole - 1)
        Sole1 = InStr(J_FPSrev, "<!-- Frev2 -->")
        Histogram = Mid(J_FPSrev, Sole, Sole1 - Sole)
        Sole2 = InStr(J_FPSrev, "<!-- Frev3 -->")
        RevFigBar = Mid(J_FPSrev, Sole1, Sole2 - Sole1)
        Sole3 = InStr(J_FPSrev, "<!-- FrevEnd -->")
        RevAnomDistEnd = Mid(J_FPSrev, Sole2, Sole3 - Sole2)

        ' The taller of the two series sets the vertical scale.
        If Val(HistDat(1, 0)) > Val(HistDat(2, 0)) Then
            MaxMarks = CInt(HistDat(1, 0))
        Else
            MaxMarks = CInt(HistDat(2, 0))
        End If
        Sole4 = InStr(Histogram, "MxNoMaRkS") - 5
        Histogram = TxReplace(Histogram, "MxNoMaRkS",
                              CStr(Int(MaxMarks)), Sole4)
        ' Scales the largest count to 142 units. For example, MaxMarks 71 gives 2 per mark, so a
        ' bin of 30 draws 60 high at y = 92.
        HistDist = 142 / MaxMarks
        Sole4 = InStr(Histogram, "<!-- Histogram strips -->")
        ' Every bar in the template starts as this same placeholder. Each replacement takes the
        ' next occurrence from Sole4, two per bin, and Sole4 then moves 75 characters on for the
        ' next bin.
        HistStrip = "y='142' height='10.1'"

        For RevRowNo = 1 To 24
            ' Empty bins are written back into HistDat as "0".
            If HistDat(1, RevRowNo) = Nothing Then HistDat(1, RevRowNo) = "0"
            BarHt = CInt(HistDat(1, RevRowNo) * HistDist)
            Capture = BarHt : Adjust_Ht(Capture) : BarHt = CInt(Capture)
            ' The y value is 152 minus the height, so all bars share the baseline at 152.
            BarStrip = "y='" & CStr(152 - BarHt) & "' " & 'top remains 152
                        "height='" & CStr(BarHt) & "'"

            Histogram = TxReplace(Histogram, HistStrip, BarStrip, Sole4)

            If HistDat(2, RevRowNo) = Nothing Then HistDat(2, RevRowNo) = "0"
            BarHt = CInt(HistDat(2, RevRowNo) * HistDist)
            Capture = BarHt : Adjust_Ht(Capture) : BarHt = CInt(Capture)
            BarStrip = "y='" & CStr(152 - BarHt) & "' " & 'top remains 152
                        "height='" & CStr(BarHt) & "'"
            Histogram = TxReplace(Histogram, HistStrip, BarStrip, Sole4)

            Sole4 = Sole4 + 75
        Next RevRowNo

        RevAnomDistEnd = TxReplace(RevAnomDistEnd, "Judge X", "Judge " & CStr(JdgCpb), 1)

        HistLabel = ""
        HzFillString = ".stop2 { stop-color: #xxxxxx;"
        RevStrip = "<rect x='5' y='4' rx='3' ry='3' width='8' height='7' style='fill:#b0ffb0' />"
        RevHistBar = "<rect x='5' y='4' rx='3' ry='3' width='?' height='7' fill='url(#Gradient1)' />"

        ' In contest files from year 23 onward, categories 2 and 5 are left out.
        For RevRowNo = 1 To 9

            If ContFileYear >= 23 And (RevRowNo = 2 Or RevRowNo = 5) Then
                Continue For
            End If

            JdgCount = AnomsByJudge(RevRowNo, JdgCpb)
            ' A zero count is shown as "- " instead of a number.
            Select Case JdgCount
                Case 0, Is = 0
                    HistStrip = "- "
                Case Else
                    HistStrip = CStr(Val(JdgCount))
            End Select
            PilCount = AnomsByJudge(RevRowNo, 0)
            Select Case PilCount
                Case 0, Is = 0
                    BarStrip = "- "
                Case Else
                    BarStrip = CStr(Val(PilCount))
            End Select
            ' Each row takes the first remaining MdJ, MdP and FrevBar tokens, so the template
            ' needs one token set for each row rendered.
            RevFigBar = TxReplace(RevFigBar, "MdJ", HistStrip, 1)
            RevFigBar = TxReplace(RevFigBar, "MdP", BarStrip, 1)

            Select Case PilCount
                Case 0, Is = 0
                    RevFigBar = TxReplace(RevFigBar, "<!-- FrevBar -->", RevStrip, 1)
                Case Else
                    ' Bar length is the judge's share of the all-judges count times 78, truncated.
                    ' For example, 3 of 10 gives 23. Lengths below 8 use the fixed small green
                    ' marker instead.
                    HzCount = CInt(Int(JdgCount / PilCount * 78))
                    If HzCount < 8 Then
                        RevFigBar = TxReplace(RevFigBar, "<!-- FrevBar -->", RevStrip, 1)
                    Else
                        HzStrip = RevHistBar
                        HzStrip = TxReplace(HzStrip, "'?'", "'" & CStr(HzCount) & "'", 1)
                        RevFigBar = TxReplace(RevFigBar, "<!-- FrevBar -->", HzStrip, 1)
                    End If
            End Select

        Next

        Smaster.Append(RevDistGraph & Histogram & RevFigBar & RevAnomDistEnd)

    End Sub

    ''' <summary>
    ''' Writes the mark-anomaly table from JdgSubM, or a "(none)" header when JdgMa is false.
    ''' JdgSubM holds rows in pairs: the first row of a pair has the name (1), team (2), type text
    ''' (3, 4), figure code (5) and judge columns (6 to UBound-1), and the second row holds the
    ''' values shown beneath.
    ''' </summary>
    Private Sub MakeJfile_MarkAnomalies(J_RevAnom As String,
                                        JdgMa As Boolean, JdgCpb As Integer,
                                        ByRef Smaster As StringBuilder)

        Dim JPcpb As Integer
        Dim Frev1, Frev2, Frev3, Fmark, MarkAnomText, MarkAnomBoxes As String
        Dim MarkFill, MarkVMfm, MarkPcol2, MarkPcol3, CHZdetect, Spx, PnameTxt As String
        Dim MarkVMtemp, MarkAnomEnd, MarkRowJ, MarkRowF, Style1, Style2 As String
        Dim JgRnKtVm, JgRnKtHz, JgRnKtAv, JgRnKtPl, JgRnKtRd, TitleWidth As String
        Dim PcolWidth, JMAnumCols, JMArowIndx, Idy, Idz As Integer
        Dim JPfig, Sole1, Sole2, Sole3, Sole4, Sole5, Sole6, Sole7, Sole8, Sole9 As Integer
        Dim JMArowNo As Integer

        JPfig = InStr(J_RevAnom, "<!-- MAcols1 -->")
        Frev1 = Mid(J_RevAnom, 1, JPfig - 1)
        Sole1 = InStr(J_RevAnom, "<!-- MAcols2 -->")
        Frev2 = Mid(J_RevAnom, JPfig, Sole1 - JPfig)
        Sole2 = InStr(J_RevAnom, "<!-- MAcols3 -->")
        Frev3 = Mid(J_RevAnom, Sole1, Sole2 - Sole1)
        Sole3 = InStr(J_RevAnom, "<!-- MAcols4 -->")
        Fmark = Mid(J_RevAnom, Sole2, Sole3 - Sole2)
        Sole4 = InStr(J_RevAnom, "<!-- MAcols5 -->")
        MarkAnomText = Mid(J_RevAnom, Sole3, Sole4 - Sole3)
        Sole5 = InStr(J_RevAnom, "<!-- MAcols6 -->")
        MarkAnomBoxes = Mid(J_RevAnom, Sole4, Sole5 - Sole4)
        Sole6 = InStr(J_RevAnom, "<!-- MAcols7 -->")
        MarkFill = Mid(J_RevAnom, Sole5, Sole6 - Sole5)
        Sole7 = InStr(J_RevAnom, "<!-- MAcols8 -->")
        MarkVMfm = Mid(J_RevAnom, Sole6, Sole7 - Sole6)
        Sole8 = InStr(J_RevAnom, "<!-- MAcols9 -->")
        MarkPcol2 = Mid(J_RevAnom, Sole7, Sole8 - Sole7)
        Sole9 = InStr(J_RevAnom, "<!-- SAcols0 -->")
        MarkPcol3 = Mid(J_RevAnom, Sole8, Sole9 - Sole8)

        JgRnKtVm = "width=" & Chr(34) & "75" & Chr(34)
        JgRnKtHz = "width=" & Chr(34) & "75" & Chr(34) &
             " bgcolor=" & Chr(34) & "#FFDDDD" & Chr(34)
        JgRnKtAv = "width=" & Chr(34) & "75" & Chr(34) &
             " bgcolor=" & Chr(34) & "#D0FFD0" & Chr(34)
        JgRnKtPl = "width=" & Chr(34) & "75" & Chr(34) &
             " bgcolor=" & Chr(34) & "#FFFFBB" & Chr(34)
        JgRnKtRd = "width=" & Chr(34) & "75" & Chr(34) &
             " bgcolor=" & Chr(34) & "#DEDEDE" & Chr(34)
        TitleWidth = "width=" & Chr(34) & "210" & Chr(34)
        NamJnat = "width=" & Chr(34) & "210" & Chr(34) &
             " bgcolor=" & Chr(34) & "#E1DBFD" & Chr(34)

        If JdgMa = True Then
            ' With n extra judge columns, the width is 440 + (n - 1) × 75 and the header shows 100
            ' more. For example, n = 3 gives 590 and 690. The two start positions aim at two
            ' different 440 values in the header.
            JMAnumCols = UBound(JdgSubM, 1) - 8
            JMArowIndx = (UBound(JdgSubM, 2) / 2) - 1

            If JMAnumCols > 0 Then
                PcolWidth = 440 + ((JMAnumCols - 1) * 75)
                Frev1 = TxReplace(Frev1, "440", CStr(100 + PcolWidth), 45)
                Frev1 = TxReplace(Frev1, "440", CStr(100 + PcolWidth), 275)
                ' Appends n further copies of each column fragment to the one already there,
                ' giving n + 1 judge columns.
                Spx = Frev2 : PnameTxt = MarkAnomText : MarkVMtemp = MarkVMfm
                For Idy = 1 To JMAnumCols
                    Frev2 = Frev2 & Spx
                    MarkAnomText = MarkAnomText & PnameTxt
                    MarkVMfm = MarkVMfm & MarkVMtemp
                Next Idy
            End If

            MarkAnomEnd = Frev1 & Frev2 & Frev3
            MarkRowJ = Fmark & MarkAnomText & MarkAnomBoxes
            MarkRowF = MarkFill & MarkVMfm

            ' Judge names fill the "Judge x1" tokens in Tab6Dat order. Under setting 2 the chief
            ' judge is shown without a number and goes to "Judge x2" with the CHZ column. Under
            ' the other settings the chief judge keeps the number and only CHZ uses "Judge x2".
            Select Case FPsetting
                Case 2
                    For Idy = 1 To (UBound(Tab6Dat, 1) - 1)
                        Spx = Tab6Dat(Idy, 0)
                        If Spx.StartsWith("ChJudge") Then
                            Spx = "Ch.Judge"
                        ElseIf Spx.StartsWith("Judge") Then
                            Spx = "Judge " & Strings.Right(Spx, Len(Spx) - 5)
                        Else
                            Spx = "CHZ's"
                        End If
                        If Spx <> "Ch.Judge" And Spx <> "CHZ's" Then
                            MarkAnomEnd = TxReplace(MarkAnomEnd, "Judge x1", Spx, 1)
                        Else
                            MarkAnomEnd = TxReplace(MarkAnomEnd, "Judge x2", Spx, 1)
                        End If
                    Next Idy
                Case Else
                    For Idy = 1 To (UBound(Tab6Dat, 1) - 1)
                        Spx = Tab6Dat(Idy, 0)
                        If Spx.StartsWith("ChJudge") Then
                            Spx = "Ch.Judge " & Strings.Right(Spx, Len(Spx) - 7)
                        ElseIf Spx.StartsWith("Judge") Then
                            Spx = "Judge " & Strings.Right(Spx, Len(Spx) - 5)
                        Else
                            Spx = "CHZ's"
                        End If
                        If Spx.Contains("CHZ") Then
                            MarkAnomEnd = TxReplace(MarkAnomEnd, "Judge x2", Spx, 1)
                        Else
                            MarkAnomEnd = TxReplace(MarkAnomEnd, "Judge x1", Spx, 1)
                        End If
                    Next Idy
            End Select

            Smaster.Append(MarkAnomEnd)
            JMArowNo = 1
            Do
                Style1 = MarkRowJ : Style2 = MarkRowF
                ' The team code is used to tint the name cell when it equals the page judge's
                ' team.
                Spx = Trim(JdgSubM(2, JMArowNo))
                If Spx > "" Then Spx = " - " & Spx
                If Trim(JdgSubM(2, JMArowNo)) = Jteam Then
                    JP_SameTeam = True
                Else
                    JP_SameTeam = False
                End If

                If JP_SameTeam = True Then
                    Style1 = TxReplace(Style1, TitleWidth, NamJnat, 1)
                End If
                PnameTxt = JdgSubM(1, JMArowNo)
                If System.Array.IndexOf(VpList, PnameTxt) > 0 Then Spx = Spx.Replace(" - ", " ♦ ")
                Style1 = TxReplace(Style1, "PnAmE1", PnameTxt & Spx, 1)

                ' Figure codes 21 to 23 show the matching RawShtInf label with its "K01 ", "K02 "
                ' or "K03 " prefix removed, and other codes show as "Fig-" plus the code.
                Select Case JdgSubM(5, JMArowNo)
                    Case Is = "21"
                        Spx = RawShtInf(2, 1).Replace("K01 ", "")
                    Case Is = "22"
                        Spx = RawShtInf(2, 2).Replace("K02 ", "")
                    Case Is = "23"
                        Spx = RawShtInf(2, 3).Replace("K03 ", "")
                    Case Else
                        Spx = "Fig-" & JdgSubM(5, JMArowNo)
                End Select
                JPfig = InStr(Style1, "FiGnO2") - 100
                Style1 = TxReplace(Style1, "FiGnO2", Spx, JPfig)

                CHZdetect = ""
                Spx = ""
                ' A row counts as having a CHZ when any of its judge columns holds "CHZ". This
                ' changes both the grey colouring and the zero-to-HZ rule below.
                For Idz = 6 To UBound(JdgSubM, 1) - 1
                    If JdgSubM(Idz, JMArowNo) = "CHZ" Then
                        CHZdetect = "Y"
                        Exit For
                    End If
                Next Idz

                For Idz = 6 To UBound(JdgSubM, 1) - 1

                    Spx = JdgSubM(Idz, JMArowNo)
                    ' Only the column that GetJudgeCpbNumber maps to this page's judge is
                    ' coloured. Every column still fills its next JgMrK2 token in order.
                    Frm_JudgeAnalysisIndividual.GetJudgeCpbNumber(Idz, JPcpb)
                    If JdgCpb = JPcpb And JPfig > 0 Then
                        JPfig = InStr(Style1, "JgMrK2") - 120
                        If Spx = "Lo PZ" Then
                            Style1 = TxReplace(Style1, JgRnKtVm, JgRnKtPl, JPfig)
                        ElseIf Spx.StartsWith("Lo") Then
                            Style1 = TxReplace(Style1, JgRnKtVm, JgRnKtHz, JPfig)
                        ElseIf Spx.StartsWith("Hi") Then
                            Style1 = TxReplace(Style1, JgRnKtVm, JgRnKtAv, JPfig)
                        ElseIf Spx.StartsWith("AV") Or Spx.StartsWith("6R") Then
                            Style1 = TxReplace(Style1, JgRnKtVm, JgRnKtPl, JPfig)
                        ElseIf (CHZdetect <> "Y" And Spx = "HZ") Or
                                    (CHZdetect = "Y" And Spx <> "HZ") Then
                            Style1 = TxReplace(Style1, JgRnKtVm, JgRnKtRd, JPfig)
                        End If
                    End If
                    JPfig = InStr(Style1, "JgMrK2") - 50
                    Style1 = TxReplace(Style1, "JgMrK2", Spx, JPfig)

                    '       If the cell in the next row contain a value that is zero per chance, then insert HZ:
                    Spx = JdgSubM(Idz, JMArowNo + 1)
                    If Spx > "" Then ' The contents is either number or PZ
                        ' A numeric zero is shown as "HZ" only in rows that contain a CHZ.
                        If IsNumeric(Spx) AndAlso CDbl(Spx) = 0 And CHZdetect = "Y" Then Spx = "HZ"
                        JPfig = InStr(Style2, "FpMrK2") - 50
                        Style2 = TxReplace(Style2, "FpMrK2", Spx, JPfig)
                    End If

                Next Idz
                Spx = "&nbsp " & JdgSubM(3, JMArowNo) & "  " & JdgSubM(4, JMArowNo)
                JPfig = InStr(Style2, "TyPe1") - 50
                Style2 = TxReplace(Style2, "TyPe1", Spx, JPfig)

                Smaster.Append(Style1 & Style2 & MarkPcol2)

                ' Moves to the next row pair and stops once the pair's first row passes the
                ' table's upper bound.
                JMArowNo = JMArowNo + 2 : If JMArowNo > UBound(JdgSubM, 2) Then Exit Do

            Loop

        Else

            Frev1 = TxReplace(Frev1, "Mark anomalies",
                              "Mark anomalies (none)", 1)
            Smaster.Append(Frev1)

        End If

        Smaster.Append(MarkPcol3)

    End Sub

    ''' <summary>
    ''' Writes the score-anomaly table from JdgSubS, with judge columns 6 to UBound-3 and the same
    ''' row pairing as the mark table. When JdgSa is false it writes a "(none)" header that closes
    ''' the row and table itself. The tail fragment is appended in both cases.
    ''' </summary>
    Private Sub MakeJfile_ScoreAnomalies(J_RevAnom As String,
                                         JdgSa As Boolean, JdgCpb As Integer,
                                         ByRef Smaster As StringBuilder)

        Dim SAhead, JMark, JScor, SArow, SAcell, SArowEnd, SAfp, SAfpCell As String
        Dim JgNam, JMarkTemp, SAcellTemp, SAfpTemp As String
        Dim MarkAnomEnd As String = ""
        Dim ScoreRow As String = ""
        Dim ScoreFpRow As String = ""
        Dim SAtail As String = ""
        Dim Style1, Style2, JgRnKtVm, JgRnKtHz, JgRnKtAv, TitleWidth As String
        Dim PcolWidth, JSAnumCols, CJcpb, JSArowNo, Idx, Idz As Integer
        Dim Sole, Sole1, Sole2, Sole3, Sole4, Sole5, Sole6, Sole7, Sole8, Sole9 As Integer
        Dim Idy As Integer

        Sole = InStr(J_RevAnom, "<!-- SAcols0 -->")
        Sole1 = InStr(J_RevAnom, "<!-- SAcols1 -->")
        SAhead = Mid(J_RevAnom, Sole, Sole1 - Sole)

        Sole8 = InStr(J_RevAnom, "<!-- SAcols8 -->")
        Sole9 = InStr(J_RevAnom, "<!-- RevAnomEnd -->")
        SAtail = Mid(J_RevAnom, Sole8, Sole9 - Sole8)

        JgRnKtVm = "width=" & Chr(34) & "75" & Chr(34)
        JgRnKtHz = "width=" & Chr(34) & "75" & Chr(34) &
                     " bgcolor=" & Chr(34) & "#FFDDDD" & Chr(34)
        JgRnKtAv = "width=" & Chr(34) & "75" & Chr(34) &
             " bgcolor=" & Chr(34) & "#D0FFD0" & Chr(34)
        TitleWidth = "width=" & Chr(34) & "210" & Chr(34)
        NamJnat = "width=" & Chr(34) & "210" & Chr(34) &
             " bgcolor=" & Chr(34) & "#E1DBFD" & Chr(34)

        If JdgSa = True Then
            Sole2 = InStr(J_RevAnom, "<!-- SAcols2 -->")
            JMark = Mid(J_RevAnom, Sole1, Sole2 - Sole1)
            Sole3 = InStr(J_RevAnom, "<!-- SAcols3 -->")
            JScor = Mid(J_RevAnom, Sole2, Sole3 - Sole2)
            Sole4 = InStr(J_RevAnom, "<!-- SAcols4 -->")
            SArow = Mid(J_RevAnom, Sole3, Sole4 - Sole3)
            Sole5 = InStr(J_RevAnom, "<!-- SAcols5 -->")
            SAcell = Mid(J_RevAnom, Sole4, Sole5 - Sole4)
            Sole6 = InStr(J_RevAnom, "<!-- SAcols6 -->")
            SArowEnd = Mid(J_RevAnom, Sole5, Sole6 - Sole5)
            Sole7 = InStr(J_RevAnom, "<!-- SAcols7 -->")
            SAfp = Mid(J_RevAnom, Sole6, Sole7 - Sole6)
            Sole8 = InStr(J_RevAnom, "<!-- SAcols8 -->")
            SAfpCell = Mid(J_RevAnom, Sole7, Sole8 - Sole7)
            JSAnumCols = UBound(JdgSubS, 1) - 9
            JSArowNo = (UBound(JdgSubS, 2) / 2) - 1
            ' When JSAnumCols is 0 or less, the row templates and the header stay empty.
            If JSAnumCols > 0 Then
                ' With n extra columns the header width is 460 + (n - 1) × 75, replacing the 365
                ' in the template. For example, n = 2 gives 535.
                PcolWidth = 460 + ((JSAnumCols - 1) * 75)
                SAhead = TxReplace(SAhead, "365", CStr(PcolWidth), 1)
                JMarkTemp = JMark : SAcellTemp = SAcell : SAfpTemp = SAfpCell
                For Idx = 1 To JSAnumCols
                    JMark = JMark & JMarkTemp : SAcell = SAcell & SAcellTemp
                    SAfpCell = SAfpCell & SAfpTemp
                Next Idx
                MarkAnomEnd = SAhead & JMark & JScor
                ScoreRow = SArow & SAcell & SArowEnd
                ScoreFpRow = SAfp & SAfpCell & "</tr>" & vbNewLine
            End If
            ' The chief judge is always shown here as "Ch.Judge" without a number, whatever the
            ' setting, and all names fill "Judge x1" tokens in Tab6Dat order.
            For Idz = 1 To (UBound(Tab6Dat, 1) - 1)
                JgNam = Tab6Dat(Idz, 0)
                If JgNam.StartsWith("ChJudge") Then
                    JgNam = "Ch.Judge"
                ElseIf JgNam.StartsWith("Judge") Then
                    JgNam = "Judge " & Strings.Right(JgNam, Len(JgNam) - 5)
                Else
                    JgNam = "CHZ's"
                End If
                MarkAnomEnd = TxReplace(MarkAnomEnd, "Judge x1", JgNam, 1)
            Next Idz
            Smaster.Append(MarkAnomEnd)
            Idy = 1
            Do
                Style1 = ScoreRow : Style2 = ScoreFpRow : JgNam = Trim(JdgSubS(2, Idy))
                If JgNam > "" Then JgNam = " - " & JgNam
                PnameTemp = NamJnat
                If Trim(JdgSubS(2, Idy)) = Jteam Then
                    JP_SameTeam = True
                Else
                    JP_SameTeam = False
                End If
                If JP_SameTeam = True Then
                    Style1 = TxReplace(Style1, TitleWidth, NamJnat, 1)
                End If
                Style1 = TxReplace(Style1, "PnAmE1", JdgSubS(1, Idy) & JgNam, 1)
                JgNam = "&nbsp " & JdgSubS(3, Idy) & "  " & JdgSubS(4, Idy)
                Style2 = TxReplace(Style2, "TyPe1", JgNam, 1)
                For Idz = 6 To UBound(JdgSubS, 1) - 3
                    Frm_JudgeAnalysisIndividual.GetJudgeCpbNumber(Idz, CJcpb)
                    ' The search for each cell starts 200 characters before its JgScOr3 token so
                    ' that TxReplace reaches the width attribute in front of it. Only the page
                    ' judge's column gets the "Lo" or "Hi" colour.
                    Sole = InStr(Style1, "JgScOr3") - 200
                    If JdgCpb = CJcpb Then
                        If JdgSubS(Idz, Idy).StartsWith("Lo") Then
                            Style1 = TxReplace(Style1, JgRnKtVm, JgRnKtHz, Sole)
                        ElseIf JdgSubS(Idz, Idy).StartsWith("Hi") Then
                            Style1 = TxReplace(Style1, JgRnKtVm, JgRnKtAv, Sole)
                        End If
                    End If
                    Style1 = TxReplace(Style1, "JgScOr3", JdgSubS(Idz, Idy), Sole)
                    Style2 = TxReplace(Style2, "FpScOr3", JdgSubS(Idz, Idy + 1), Sole)
                Next Idz
                Smaster.Append(Style1 & Style2)

                Idy = Idy + 2
            Loop Until Idy > UBound(JdgSubS, 2)

        Else
            SAhead = TxReplace(SAhead, "Score anomalies",
                                  "Score anomalies (none)", 1)
            Smaster.Append(SAhead & "</tr>" & vbNewLine & "</table>" & vbNewLine)
        End If

        Smaster.Append(SAtail)

    End Sub

    ''' <summary>
    ''' Draws two horizontal bars, one for the judge and one for the panel. Each spans from average
    ''' minus SD, scaled by 442/10, with a width of SD × 90. For example, an average of 6 and an SD
    ''' of 0.5 give x = 243 and a width of 45. The labels show the averages and twice each SD.
    ''' </summary>
    Private Sub MakeJfile_StyleGraphic(ByRef J_MarkStyle As String, Jindx As Integer,
                                       ByRef Smaster As StringBuilder)

        Dim StyleRI_Strips, StyleText, StyleBox, StyleBar, StyleFill As String
        Dim Sole, Sole1, Sole2 As Integer

        Sole = InStr(J_MarkStyle, "<!-- Style and RI graphic panel -->")
        StyleRI_Strips = Mid(J_MarkStyle, 1, Sole - 1)
        Sole1 = InStr(J_MarkStyle, "<!-- Jstyle -->")
        StyleText = Mid(J_MarkStyle, (Sole - 1), Sole1 - Sole)
        Sole2 = InStr(J_MarkStyle, "<!-- RevStyleEnd -->")
        StyleBox = Mid(J_MarkStyle, Sole1, (Sole2 - Sole1))

        Dim JstyleAVcol, PstyleAV, JstyleSD, PstyleSD As Single

        ' AVsAndSDs stores each judge's average at row 2 × Jindx - 1 and SD at 2 × Jindx, with the
        ' panel values at rows 97 and 98, all for the CJAseq column.
        JstyleAVcol = AVsAndSDs(Jindx * 2 - 1, CJAseq)
        PstyleAV = AVsAndSDs(97, CJAseq)
        JstyleSD = AVsAndSDs(Jindx * 2, CJAseq)
        PstyleSD = AVsAndSDs(98, CJAseq)

        StyleBar = "<rect x='" & Int((CSng(442) * (JstyleAVcol - JstyleSD)) / 10) _
                        & "' y='" & "41" & "' rx='4' ry='4' " &
                        "width='" & Int(JstyleSD * 90) & "' height='" & "7" &
                        "' style='fill:#1e90ff' />"

        StyleFill = "<rect x='" & Int((442 * (PstyleAV - PstyleSD)) / 10) _
                        & "' y='" & "63" & "' rx='4' ry='4' " &
                        "width='" & Int(PstyleSD * 90) & "' height='" & "7" &
                        "' style='fill:#ffff00;stroke:black;" &
                        "stroke-width:0.3' />"

        ' The fixed start positions, from 2800 to 3140, mean each search begins well into the
        ' section.
        J_MarkStyle = TxReplace(J_MarkStyle, "<!-- Jstyle -->", TAB & TAB & StyleBar, 2800)
        J_MarkStyle = TxReplace(J_MarkStyle, "<!-- Pstyle -->", TAB & TAB & StyleFill, 3000)

        J_MarkStyle = TxReplace(J_MarkStyle, "JdGaVmK", Format(JstyleAVcol, "#.00"), 3140)
        J_MarkStyle = TxReplace(J_MarkStyle, "MnSpRd1", Format(JstyleSD * 2, "#.00"), 3140)
        J_MarkStyle = TxReplace(J_MarkStyle, "PaNaVmK", Format(PstyleAV, "#.00"), 3140)
        J_MarkStyle = TxReplace(J_MarkStyle, "MnSpRd2", Format(PstyleSD * 2, "#.00"), 3140)

        Smaster.Append(J_MarkStyle)

    End Sub

    ''' <summary>
    ''' Lists each pilot's ranking-index contribution for one judge, splitting rows by the sign in
    ''' column 8. Nonzero rows go to the judge block with a small coloured bar, and zero rows go to
    ''' the pilot block. A section is appended only when it received at least one row, while PZstrip
    ''' is always appended.
    ''' </summary>
    Private Sub MakeJfile_RIdata(J_RIranking As String, Jcol As Integer,
                                 ByRef Smaster As StringBuilder)
        Dim Rtest As Boolean = True
        Dim HiLoTxt, Stty, RIhead, JudgeRunningRI, TitleRunningRI, JudgeRIend As String
        Dim PilotHead, PilotRunningCount, PilotRunningRank, PZstrip As String
        Dim JGRIStrip, PZrow, PnameJgNamFocus, NatToIncl, DraratiaTxt, PilMarmCount As String
        Dim RIaverage, TotalMarks, JrAnKtPl, PrAnKtPl As String
        Dim JgRnKtRd, JgRnKtVm, JgRnKtAv, RItotals, TitleACwidth, TitleD, OzOk As String
        Dim ACsepS As String
        Dim Pname As New StringBuilder
        Dim Jname As New StringBuilder
        Dim Srw, PZS, SRnA, SRnJ, Idx As Integer
        Dim Sole, Sole1, Sole2, Sole3, Sole4, Sole5, Sole6, Sole7 As Integer
        Dim St, Sk, En As Integer
        Dim JrIndxPilot, JrIndxBox As Single
        Dim PtestRI As Boolean = True
        Dim JtestRI As Boolean = True

        ACsepS = "&nbsp;&nbsp;&nbsp;&nbsp; "
        TitleACwidth = "width=" & Chr(34) & "252" & Chr(34)
        TitleD = "width=" & Chr(34) & "252" & Chr(34) &
            " bgcolor=" & Chr(34) & "#E1DBFD" & Chr(34)

        SRnA = 0 : SRnJ = 0 : PilMarmCount = ""
        Sole = InStr(J_RIranking, "<!-- SRrow1 -->")
        RIhead = Mid(J_RIranking, 1, (Sole - 1))
        Sole1 = InStr(J_RIranking, "<!-- SRrow2 -->")
        JudgeRunningRI = Mid(J_RIranking, (Sole - 1), (Sole1 - Sole))
        Sole2 = InStr(J_RIranking, "<!-- SRrow3 -->")
        TitleRunningRI = Mid(J_RIranking, Sole1, (Sole2 - Sole1))
        Sole3 = InStr(J_RIranking, "<!-- SRrow4 -->")
        JudgeRIend = Mid(J_RIranking, Sole2, (Sole3 - Sole2))
        Sole4 = InStr(J_RIranking, "<!-- SRrow5 -->")
        PilotHead = Mid(J_RIranking, Sole3, (Sole4 - Sole3))
        Sole5 = InStr(J_RIranking, "<!-- SRrow6 -->")
        PilotRunningCount = Mid(J_RIranking, Sole4, (Sole5 - Sole4))
        Sole6 = InStr(J_RIranking, "<!-- SRrow7 -->")
        PilotRunningRank = Mid(J_RIranking, Sole5, (Sole6 - Sole5))
        Sole7 = InStr(J_RIranking, "<!-- PilotRankEnd -->")
        PZstrip = Mid(J_RIranking, Sole6, (Sole7 - Sole6))
        ' RI_ReportData(0, 0) gives the rows per judge block, and Srw adds one for the block's own
        ' header row. For example, 9 gives Srw 10, and Jcol 3 then reads rows 21 to 29.
        Srw = CInt(Val(RI_ReportData(0, 0)) + 1)

        Sk = ((Jcol - 1) * Srw) + 1 : St = Sk : En = ((Jcol - 1) * Srw) + Srw - 1

        ' A block outside the array yields "0" here, so the scale factor stays 0.
        Try
            Stty = RI_ReportData(Sk, 10)
        Catch ex As Exception
            Stty = CStr(0)
        End Try

        JrIndxPilot = 0
        ' Scales bars so that the block's first row draws 110 × 1.05 = 115 wide after truncation.
        ' The other rows are sized in proportion to their column-10 value.
        If Stty > 0 Then JrIndxPilot = CSng(1.05 / RI_ReportData(Sk, 10))

        Pname.Length = 0
        Pname.Append(PilotHead)
        Jname.Length = 0
        Jname.Append(RIhead)
        ' Any exception in the loop ends the block quietly, and the rows built up to that point
        ' are still written.
        Try
            Do
                PZS = CInt(Val(RI_ReportData(Sk, 8)))
                PnameJgNamFocus = RI_ReportData(Sk, 1)
                OzOk = PnameJgNamFocus
                NatToIncl = Trim(Strings.Left(RI_ReportData(Sk, 0), 3))
                If System.Array.IndexOf(VpList, PnameJgNamFocus) > 0 Then
                    PnameJgNamFocus = PnameJgNamFocus & " ♦ " & NatToIncl
                Else
                    PnameJgNamFocus = PnameJgNamFocus & " - " & NatToIncl
                End If

                DraratiaTxt = RI_ReportData(Sk, 2)

                ' Finds the pilot's rank value in JdgMain (the Mcols-2 column of the marks table)
                ' and strips "Hi " or "Lo ". If no label matches, the value from the previous row
                ' is kept.
                For Idx = 1 To UBound(JdgMain, 2) Step 2
                    If JdgMain(0, Idx).Contains(OzOk) = True Then
                        PilMarmCount = JdgMain(UBound(JdgMain, 1) - 2, Idx)
                        If IsNumeric(PilMarmCount) = False Then
                            Select Case Strings.Left(PilMarmCount, 3)
                                Case "Hi ", "Lo "
                                    PilMarmCount = PilMarmCount.Remove(0, 3)
                            End Select
                        End If
                        Exit For
                    End If
                Next
                HiLoTxt = Trim(Strings.Right(RI_ReportData(Sk, 0), 3))
                If HiLoTxt > "" Then
                    HiLoTxt = HiLoTxt & "&nbsp;"
                Else : HiLoTxt = "-&nbsp;&nbsp;"
                End If
                RIaverage = RI_ReportData(Sk, 4)
                If IsNumeric(RIaverage) And IsNumeric(PilMarmCount) Then
                    ' Absolute gap between the average and the pilot's value, filled only when
                    ' both are numeric.
                    TotalMarks = Format(Math.Abs(RIaverage - PilMarmCount), Df2) & ACsepS
                Else
                    TotalMarks = ACsepS
                End If
                JrAnKtPl = RI_ReportData(Sk, 6) & ACsepS
                PrAnKtPl = RI_ReportData(Sk, 7) & ACsepS

                RItotals = ""
                Select Case PZS
                    Case Is <> 0
                        SRnJ = SRnJ + 1
                        ' JtestRI flips after each judge row, so the rows alternate between the
                        ' two judge-row templates. PtestRI does the same for the pilot rows.
                        If JtestRI = Rtest Then
                            JGRIStrip = JudgeRunningRI
                        Else
                            JGRIStrip = TitleRunningRI
                        End If
                        If NatToIncl = Jteam Then
                            JGRIStrip = TxReplace(JGRIStrip, TitleACwidth, TitleD, 1)
                        End If
                        JtestRI = Not JtestRI
                        JgRnKtRd = RI_ReportData(Sk, 8) & ACsepS
                        JgRnKtVm = Format(CDbl(RI_ReportData(Sk, 9)), Df2)
                        ' A zero value paired with a column-8 entry of "0" is shown as a plain
                        ' "0".
                        If Val(JgRnKtVm) = 0 And RI_ReportData(Sk, 8) = "0" Then JgRnKtVm = "0"
                        JrIndxBox = RI_ReportData(Sk, 10)
                        JgRnKtAv = Format(100.0 * JrIndxBox, Df2) & "%"
                        ' Positive contributions draw green and negative ones orange-red. A bar is
                        ' filled when the pilot's team is the judge's own, and drawn as an outline
                        ' otherwise.
                        Select Case Val(PZS)
                            Case Is > 0
                                If Jteam = NatToIncl Then
                                    RItotals = "<rect x='5' y='1' rx='4' ry='4' " &
                                    "width='" & Int(110 * JrIndxBox * JrIndxPilot) &
                                    "' height='" & "7" &
                        "' style='fill:#00cc00' />"
                                Else
                                    RItotals = "<rect x='5' y='1' rx='4' ry='4' " &
                                    "width='" & Int(110 * JrIndxBox * JrIndxPilot) &
                                    "' height='" & "6" &
                        "' style='fill:#ffffff;stroke-width:1;stroke:#008237' />"
                                End If
                            Case Is < 0
                                If Jteam = NatToIncl Then
                                    RItotals = "<rect x='5' y='1' rx='4' ry='4' " &
                                               "width='" & Int(110 * JrIndxBox * JrIndxPilot) &
                                       "' height='" & "7" &
                        "' style='fill:#ff4400' />"
                                Else
                                    RItotals = "<rect x='5' y='1' rx='4' ry='4' " &
                                               "width='" & Int(110 * JrIndxBox * JrIndxPilot) &
                                       "' height='" & "6" &
                        "' style='fill:#ffffff;stroke-width:1;stroke:#ff4400' />"
                                End If
                        End Select
                        JGRIStrip = TxReplace(JGRIStrip, "PnAmE4", PnameJgNamFocus, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "AcTyPe4", DraratiaTxt, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "JsCoRe4", PilMarmCount, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "HiLo4", HiLoTxt, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "PaNsC4", RIaverage, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "PsCdIf4", TotalMarks, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "JrAnK4", JrAnKtPl, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "PrAnK4", PrAnKtPl, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "RdIfF4", JgRnKtRd, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "RiPiL4", JgRnKtVm, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "PcNt4", JgRnKtAv, 1)
                        JGRIStrip = TxReplace(JGRIStrip, "<!-- RIcont -->",
                               TAB & TAB & RItotals, 1)

                        Jname.Append(JGRIStrip)

                    Case Else
                        SRnA = SRnA + 1
                        If PtestRI = Rtest Then
                            PZrow = PilotRunningCount
                        Else
                            PZrow = PilotRunningRank
                        End If

                        If NatToIncl = Jteam Then
                            PZrow = TxReplace(PZrow, TitleACwidth, TitleD, 1)
                        End If
                        PtestRI = Not PtestRI
                        PZrow = TxReplace(PZrow, "PnAmE5", PnameJgNamFocus, 1)
                        PZrow = TxReplace(PZrow, "AcTyPe5", DraratiaTxt, 1)
                        PZrow = TxReplace(PZrow, "JsCoRe5", PilMarmCount, 1)
                        PZrow = TxReplace(PZrow, "PaNsC5", RIaverage, 1)
                        PZrow = TxReplace(PZrow, "PsCdIf5", TotalMarks, 1)
                        PZrow = TxReplace(PZrow, "JrAnK5", JrAnKtPl, 1)
                        PZrow = TxReplace(PZrow, "PrAnK5", PrAnKtPl, 1)
                        Pname.Append(PZrow)
                End Select
                Sk = Sk + 1
            Loop Until Sk > En
        Catch ex As Exception
        End Try

        If SRnJ > 0 Then
            Smaster.Append(Jname)
            Smaster.Append(JudgeRIend)
        End If
        If SRnA > 0 Then
            Smaster.Append(Pname)
        End If
        Smaster.Append(PZstrip)

    End Sub

    ''' <summary>
    ''' Counts the entries in this judge's RI_Compare row, columns 1 to 42, that are neither empty
    ''' nor numeric, and stores the total in TLAsUsed.
    ''' </summary>
    Private Function CheckRIperNATused(Jindx As Integer)
        Dim Idx As Integer
        TLAsUsed = 0

        For Idx = 1 To 42
            If RI_Compare(Jindx, Idx) > "" And IsNumeric(RI_Compare(Jindx, Idx)) = False Then
                TLAsUsed = TLAsUsed + 1
            End If
        Next
        Return TLAsUsed

    End Function

    ''' <summary>
    ''' Draws the per-team ranking-index chart for one judge. GetRIcontributionData gives each
    ''' team's summed contribution, which is sorted from most to least favoured, then drawn as
    ''' scaled bars with rotated labels and a summary bar. When no team codes are found, both
    ''' sections are emptied and nothing is appended.
    ''' </summary>
    Private Sub MakeJChartRIperNation(ByRef J_RIperNat As String, ByRef J_Favours As String,
                                      Jindx As Integer, JdgHeader As String,
                                      ByRef Smaster As StringBuilder)

        Dim RIstart, Jcount, Jn As Integer
        Dim Jmax, Jmin, JtaS, Omax, Omin As Single
        Dim Jname, Spx, JudgeRI, JrLabel, strHO, TextStrip, strJRLablBRI As String
        Dim RIvalsCumulative(0, 0) As String
        Dim PperNat(0) As String : Dim NatsOrder(0) As String
        Dim NamesArray() As String
        Dim FullItemNames(6) As String
        Dim Idx, Sli, Sri1, TextX, RIbarDepth, RiTotNed, RiTotHt As Integer
        Dim Jn1d, Nindx, JtaR, JtaN As Single
        Dim RIvals() As Single

        Jname = Trim(Strings.Right(JdgHeader, Len(JdgHeader) - 2))

        GetRIcontributionData(Jname, RIvalsCumulative, PperNat, NatsOrder, TLAsUsed,
                                  Jmax, Jmin, Omax, Omin, Jcount)
        If TLAsUsed > 0 Then

            ' Beyond four teams the label x positions move right. For example, 5 teams turn 120
            ' and 123 into 70 and 73.
            If TLAsUsed > 4 Then
                Spx = CStr(50 + ((TLAsUsed - 4) * 20))
                JudgeRI = CStr(Val(Spx) + 3)
                J_Favours = TxReplace(J_Favours, "<text x=" & Invts & "120",
                                      "<text x=" & Invts & Spx, RIstart)
                J_Favours = TxReplace(J_Favours, "<text x=" & Invts & "123",
                                      "<text x=" & Invts & JudgeRI, RIstart)
            End If

            ' The baseline grows 20 per team from 15, for example 135 for six teams.
            RIbarDepth = 15 + (20 * TLAsUsed)
            Jn1d = JtaS
            JudgeRI = "<rect x='7' y='110' width='" & CStr(RIbarDepth) &
                            "' height='" & "1" & "' style='fill:#bbbbbb' />"
            RIstart = InStr(J_Favours, "<!-- RI-totals0 -->")
            J_Favours = TxReplace(J_Favours, "<!-- RI-totals1 -->",
                                  TAB & TAB & JudgeRI, RIstart)

            ' Both branches work out to half the difference between |Jmax| and |Jmin|. For
            ' example, Jmax 3 and Jmin -1 give JtaS = 1, and JtaR is found the same way for all
            ' judges.
            If Math.Abs(Jmax) > Math.Abs(Jmin) Then
                JtaS = ((Math.Abs(Jmax) + Math.Abs(Jmin)) / 2) - Math.Abs(Jmin)
            Else : JtaS = -(Math.Abs(Jmin) - ((Math.Abs(Jmax) + Math.Abs(Jmin)) / 2))
            End If

            If Math.Abs(Omax) > Math.Abs(Omin) Then
                JtaR = ((Math.Abs(Omax) + Math.Abs(Omin)) / 2) - Math.Abs(Omin)
            Else : JtaR = -(Math.Abs(Omin) - ((Math.Abs(Omax) + Math.Abs(Omin)) / 2))
            End If

            ' Scales the overall spread to 140 units. For example, Omax 4 and Omin -3 give 20 per
            ' unit, and a spread of zero falls back to a scale of 1.
            If Math.Abs(Omax) + Math.Abs(Omin) <> 0 Then
                Nindx = 140 / (Math.Abs(Omax) + Math.Abs(Omin))
            Else : Nindx = 1
            End If

            JtaN = JtaS * Nindx
            ' A scaled value within ±7 draws a minimum bar at 107, then raised to height 7.
            ' Otherwise a positive value rises from 113 and a negative one hangs from 107. For
            ' example, JtaS 1 at scale 20 gives y = 93 and height 20.
            If JtaN < 7 And JtaN > -7 Then
                RiTotNed = 107 : RiTotHt = 6
            ElseIf JtaN > 0 Then
                RiTotNed = CInt(113 - JtaN) : RiTotHt = CInt(JtaN)
            ElseIf JtaN < 0 Then
                RiTotNed = 107 : RiTotHt = CInt(-JtaN)
            Else
                RiTotNed = CInt(JtaN) : RiTotHt = RiTotNed
            End If
            If RiTotHt < 7 Then RiTotHt = 7
            JudgeRI = "<rect x='11' y='" & CStr(RiTotNed) &
                "' rx='3' ry='3'" &
                " width='" & "7" & "' height='" & CStr(RiTotHt) &
                "' style='fill:#1e90ff'/>"
            J_Favours = TxReplace(J_Favours, "<!-- RI-totals3 -->",
                                  TAB & TAB & JudgeRI, RIstart)
            If RiTotNed = 107 Then
                J_Favours = TxReplace(J_Favours, "-50", "22", RIstart)
            End If
            ReDim NamesArray(TLAsUsed - 1)
            ReDim RIvals(TLAsUsed - 1)

            ' Chief-judge prefixes are removed before matching. If no row label contains the name,
            ' Jn stays 0 and the chart reads row 0, which holds team codes.
            Spx = Jname
            If Spx.Contains("Chief Judge (scoring) - ") Then
                Spx = Jname.Replace("Chief Judge (scoring) - ", "")
            ElseIf Spx.Contains("Chief Judge (n/scoring) - ") Then
                Spx = Jname.Replace("Chief Judge (n/scoring) - ", "")
            End If
            For Idx = 1 To UBound(RIvalsCumulative, 1)
                If RIvalsCumulative(Idx, 0).Contains(Spx) Then
                    Jn = Idx
                    Exit For
                End If
            Next
            ' Each cell holds a value in its first seven characters and the team code in its last
            ' three. After sorting by value with the names alongside, both arrays are reversed so
            ' the most favoured team comes first.
            For Sli = 0 To TLAsUsed - 1
                If IsNumeric(Trim(Strings.Left(RIvalsCumulative(Jn, Sli + 1), 7))) Then
                    RIvals(Sli) = CdBx(Trim(Strings.Left(RIvalsCumulative(Jn, Sli + 1), 7)))
                End If
                NamesArray(Sli) = Strings.Right(RIvalsCumulative(Jn, Sli + 1), 3)
            Next

            Array.Sort(RIvals, NamesArray)
            Array.Reverse(RIvals)
            Array.Reverse(NamesArray)

            J_RIperNat = TxReplace(J_RIperNat, "AvGb1", Format(JtaS, Df2), RIstart)
            J_RIperNat = TxReplace(J_RIperNat, "AvGb2", Format(JtaR, Df2), RIstart)
            J_RIperNat = TxReplace(J_RIperNat, "MxNb1", Format(Jmax, Df2), RIstart)
            J_RIperNat = TxReplace(J_RIperNat, "MiNb1", Format(Jmin, Df2), RIstart)
            J_RIperNat = TxReplace(J_RIperNat, "MxNb2", Format(Omax, Df2), RIstart)
            J_RIperNat = TxReplace(J_RIperNat, "MiNb2", Format(Omin, Df2), RIstart)

            For Sli = 1 To TLAsUsed
                Jn1d = CdBx(RIvals(Sli - 1))
                Spx = NamesArray(Sli - 1)
                Idx = Array.IndexOf(NatsOrder, Spx)
                Sri1 = CInt(Val(PperNat(Idx)))
                JrLabel = Spx & " x " & CStr(Sri1)
                strHO = ""
                ' Scaled values within ±3 draw a white minimum bar. Other values are drawn at
                ' least 6 high: a value of 0.2 at scale 20 is raised to 0.3, giving height 6 at y
                ' = 107. Positive labels sit at x = -50 and the others at 22.
                JtaN = Jn1d * Nindx
                If JtaN < 3 And JtaN > -3 Then
                    RiTotNed = 107 : RiTotHt = 7
                    strJRLablBRI = "#ffffff;stroke:black;stroke-width:0.3"
                    TextX = -50
                ElseIf Jn1d > 0 Then
                    If (Jn1d * Nindx < 6) Then Jn1d = 6 / Nindx
                    RiTotNed = CInt(113 - (Jn1d * Nindx)) : RiTotHt = CInt(Jn1d * Nindx)
                    strJRLablBRI = "#00cc00" : TextX = -50
                ElseIf Jn1d < 0 Then
                    If (Jn1d * Nindx > -6) Then Jn1d = -6 / Nindx
                    RiTotNed = 107 : RiTotHt = CInt(-Jn1d * Nindx)
                    strJRLablBRI = "#ff4400" : TextX = 22
                Else
                    RiTotNed = CInt(Jn1d * Nindx) : RiTotHt = RiTotNed
                    strJRLablBRI = "#1e90ff" : TextX = 22
                End If
                If TextX = -50 Then
                    Idx = 120
                Else : Idx = 48
                End If

                ' The judge's own team gets a tinted backing strip behind its label.
                Select Case Spx
                    Case Is = Jteam
                        strHO = "<rect x='" & 27 + ((Sli - 1) * 20) & "' y='" & CStr(Idx) &
                    "' width='" & "16" & "' height='" & "55" &
                        "' style='fill:#E1DBFD' />"
                End Select

                TextStrip = "<text x=" & Invts & CStr(TextX) & Invts &
                                     " y=" & Invts & CStr(38 + ((Sli - 1) * 20)) &
                                         Invts & " transform=" & Invts &
                                            "rotate(-90,60,60)" & Invts &
                                              " font-family=" & Invts &
                                              "Verdana" & Invts &
                                     " font-size=" & Invts &
                                              "10" & Invts & ">" & JrLabel & "</text>"
                ' Each group is inserted just after the marker, so later teams appear earlier in
                ' the text. Their positions come from the x and y values, not from text order.
                J_Favours = TxReplace(J_Favours, "<!-- RI-totals2 -->",
                                      "<!-- RI-totals2 -->" & vbNewLine & TAB & TAB & "<g>" &
                                      TAB & TAB & strHO & vbNewLine & TAB & TAB & TextStrip & vbNewLine & TAB & TAB & "</g>", RIstart)

                If RiTotHt = 0 Then RiTotHt = 6
                If RiTotNed = 0 Then RiTotNed = 107
                Select Case Spx
                    Case Is = Jteam
                        JudgeRI = "<rect x='" & 31 + ((Sli - 1) * 20) _
                       & "' y='" & CStr(RiTotNed) & "' rx='3' ry='3' " &
                      "width='" & "6" & "' height='" & CStr(RiTotHt) &
                      "' style='fill:" & strJRLablBRI & "' />"
                    Case Else
                        JudgeRI = "<rect x='" & 31 + ((Sli - 1) * 20) _
                      & "' y='" & CStr(RiTotNed) & "' rx='3' ry='3' " &
                      "width='" & "6" & "' height='" & CStr(RiTotHt) &
                      "' style='fill:#ffffff; stroke-width:1;stroke:" & strJRLablBRI & "' />"
                End Select

                J_Favours = TxReplace(J_Favours, "<!-- RIgraphic0 -->",
                                      "<!-- RIgraphic0 -->" & vbNewLine & TAB & TAB & JudgeRI, RIstart)
            Next

        Else
            J_RIperNat = ""
            J_Favours = ""
            Exit Sub

        End If

        FullItemNames(1) = "Ranking Index totals"
        FullItemNames(2) = "per nation Using the"
        FullItemNames(3) = "+/- rank differences"
        FullItemNames(4) = "to show national bias"
        FullItemNames(5) = "from the most to the"
        FullItemNames(6) = "least favoured teams."
        For Idx = 1 To 6
            JudgeRI = TAB & TAB & "<svg height=" & Chr(34) & "250" & Chr(34) &
                           " width=" & Chr(34) & "600" & Chr(34) & ">" & vbNewLine

            JudgeRI = JudgeRI & TAB & TAB & "<text x=" & Chr(34) &
                                     CStr(30 + (Sli * 20)) & Chr(34) & " y="

            JudgeRI = JudgeRI & CStr(60 + (Idx * 13)) & " font-family=" &
                                            Chr(34) & "Verdana" & Chr(34)

            JudgeRI = JudgeRI & "font-size=" & Chr(34) & "10" & Chr(34) &
                           " font-style=" & Chr(34) & "italic" & Chr(34) & ">"

            JudgeRI = JudgeRI & FullItemNames(Idx) & vbNewLine

            JudgeRI = JudgeRI & TAB & TAB & "</text>" & vbNewLine &
                           TAB & TAB & "</svg>"
            J_Favours = TxReplace(J_Favours, "<!-- RIgraphic" & CStr(Idx) & " -->",
                                                       JudgeRI, RIstart)
        Next

        Smaster.Append(J_RIperNat & J_Favours)

    End Sub

    ''' <summary>
    ''' Builds a table with one row per judge and one column per team code, holding the signed sum
    ''' of each judge's contributions to that team's pilots. It also returns the per-team counts and
    ''' the extremes for the named judge (Jmax/Jmin) and for all judges (Omax/Omin).
    ''' </summary>
    Private Sub GetRIcontributionData(Jname As String, ByRef RIvalsCumulative(,) As String,
                             ByRef PperNat() As String, ByRef NatsOrder() As String,
                             ByRef Ntla As Integer, ByRef Jmax As Single, ByRef Jmin As Single,
                             ByRef Omax As Single, ByRef Omin As Single, ByRef Jcount As Integer)

        Dim Sli, Idx, Sx, Idf, RowNo, Jsx As Integer
        Dim RI, RIval, dRIminus As Single
        Dim RIstr, Jpx, Sign, Pilnat As String
        Dim ParentData As Boolean = False

        Jsx = Val(RI_ReportData(0, 0)) : Ntla = 0
        ' Team codes are the distinct first three characters of column 0, skipping "Hi", "Lo" and
        ' blanks. They start at index 1 and allow room for 40.
        ReDim NatsOrder(40) ' good for about 20 judges, so lots of pilots
        For Idx = 1 To UBound(RI_ReportData, 1)
            Pilnat = Trim(Strings.Left(RI_ReportData(Idx, 0), 3))
            If Pilnat > "" And Pilnat <> "Hi" And Pilnat <> "Lo" Then
                If Array.IndexOf(NatsOrder, Pilnat) < 1 Then
                    Ntla = Ntla + 1 : NatsOrder(Ntla) = Pilnat
                End If
            End If
        Next

        ' The judge count is read from RawShtInf and reduced by one when column 21 is "N" or the
        ' setting is "4".
        Jcount = CInt(Val(RawShtInf(0, 0)))

        If RawShtInf(0, 21) = "N" Then
            Jcount = Jcount - 1
        ElseIf RawShtInf(0, 8) = "4" Then
            Jcount = Jcount - 1
        End If

        ReDim Preserve NatsOrder(Ntla)
        ReDim RIvalsCumulative(Jcount, Ntla) : ReDim PperNat(Ntla)
        RI = 0 : RowNo = 0 : Jpx = ""
        ' Steps from one block header to the next. Each header's text after its first "." becomes
        ' the row label with "RI = " and column 6 appended, and a label with no ")" gets " (n/a)".
        For Sli = 0 To UBound(RI_ReportData, 1) - 1 Step Jsx + 1
            Pilnat = RI_ReportData(Sli, 1)
            If Pilnat.EndsWith(")") = False Then
                ' avoids DNF pilots messing the RI by ranking
                Pilnat = Pilnat & " (n/a)"
            End If
            Idf = InStr(Pilnat, ".")
            Pilnat = Trim(Mid(Pilnat, Idf + 1, Len(Pilnat) - Idf))
            Pilnat = Pilnat & "   " & "RI = " & RI_ReportData(Sli, 6)
            RIvalsCumulative(RowNo + 1, 0) = Pilnat
            RowNo = RowNo + 1
            ' Each member row adds or subtracts its column-9 value, rounded to three places,
            ' according to the first character of column 8. PperNat is counted only during the
            ' first block, so it holds that block's rows per team.
            For Sx = Sli + 1 To Sli + Jsx
                Jpx = Trim(Mid(RI_ReportData(Sx, 0), 1, 3))
                Sign = Mid(RI_ReportData(Sx, 8), 1, 1)
                RI = CDbl(RI_ReportData(Sx, 9))
                RIstr = Format(RI, "0.000")
                Idf = Array.IndexOf(NatsOrder, Jpx)
                If Idf > 0 And Jpx > "" Then
                    RIvalsCumulative(0, Idf) = Jpx : If ParentData = False Then PperNat(Idf) = CStr(PperNat(Idf) + 1)
                    Select Case Sign
                        Case Is = "+"
                            RIvalsCumulative(RowNo, Idf) = CStr(CDbl(RIvalsCumulative(RowNo, Idf)) + CDbl(RIstr))
                        Case Is = "-"
                            RIvalsCumulative(RowNo, Idf) = CStr(CDbl(RIvalsCumulative(RowNo, Idf)) - CDbl(RIstr))
                    End Select
                End If
            Next Sx
            ParentData = True
        Next

        ' Empty cells become "0.000  ". Each cell is then padded to eight characters and the team
        ' code is appended, for example "1.25" for team ABC becomes "1.25    ABC".
        For Sli = 1 To Jcount
            For Sx = 1 To Ntla
                If RIvalsCumulative(Sli, Sx) = "" Then RIvalsCumulative(Sli, Sx) = "0.000  "
                RIvalsCumulative(Sli, Sx) = RIvalsCumulative(Sli, Sx).PadRight(8) & RIvalsCumulative(0, Sx)
            Next
        Next

        ' Swaps neighbouring cells until a pass makes no change, which leaves each judge's row in
        ' descending order of its first six characters.
        For Sli = 1 To Jcount
            Do
                OK = True
                For Sx = 1 To Ntla - 1
                    If CdBx(Strings.Left(RIvalsCumulative(Sli, Sx), 6)) <
                    CdBx(Strings.Left(RIvalsCumulative(Sli, Sx + 1), 6)) Then
                        Pilnat = RIvalsCumulative(Sli, Sx)
                        RIvalsCumulative(Sli, Sx) = RIvalsCumulative(Sli, Sx + 1)
                        RIvalsCumulative(Sli, Sx + 1) = Pilnat
                        OK = False
                    End If
                Next
            Loop Until OK
        Next

        ' Only rows whose label contains the judge's name set Jmax and Jmin, while every row sets
        ' Omax and Omin. The minimum keeps the most negative value, and both stay 0 when nothing
        ' qualifies. The 24 characters removed are the "Chief Judge (scoring) - " prefix.
        Jmax = 0 : Jmin = 0 : Omax = 0 : Omin = 0
        If Jname.Contains("Chief Judge (scoring) - ") Then
            Jname = Strings.Right(Jname, Len(Jname) - 24)
        End If
        For Sli = 1 To Jcount
            For Sx = 1 To Ntla
                RIval = CSng(CdBx(Trim(Strings.Left(RIvalsCumulative(Sli, Sx), 7))))
                If RIvalsCumulative(Sli, 0).Contains(Jname) Then
                    If RIval > CdBx(Jmax) Then Jmax = RIval
                    dRIminus = CSng(CdBx(Jmin))
                    If RIval < 0 Then
                        If Math.Abs(RIval) > Math.Abs(dRIminus) Then Jmin = RIval
                    End If
                End If
                If RIval > CdBx(Omax) Then Omax = RIval
                dRIminus = CSng(CdBx(Omin))
                If RIval < 0 Then
                    If Math.Abs(RIval) > Math.Abs(dRIminus) Then Omin = RIval
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Zero is left as is, values below 6 are raised to 6, and larger values are rounded. For
    ''' example, 3.4 becomes 6 and 12.6 is rounded by RoundNmbr. The result is True for any nonzero
    ''' height.
    ''' </summary>
    Private Function Adjust_Ht(ByRef Ht As Single) As Boolean
        Select Case Ht
            Case Is = 0
            Case Is < 6
                Ht = 6
            Case Else
                Ht = RoundNmbr(Ht, 0)
        End Select
        If Ht = 0 Then Return False Else Return True

    End Function

    ''' <summary>
    ''' Rebuilds WebJdgAnalysis as one row per sequence with 16 flags. For each JdgAn file, it sets
    ''' slot 0 and the judge's slot from the two-digit sequence and judge numbers in the name, and
    ''' skips sequences beyond SeqDesc.
    ''' </summary>
    Private Function SetWebJdgAnalSeqFlags() As Boolean

        Dim DirWebUploadFiles As New IO.DirectoryInfo(WebStoreFolder)
        Dim FilesInDir As IO.FileInfo() = DirWebUploadFiles.GetFiles
        ReDim WebJdgAnalysis(UBound(SeqDesc, 2), 15)
        Dim FileItem As IO.FileInfo, SeqIndx As Integer

        For Each FileItem In FilesInDir
            If FileItem.Name.StartsWith("JdgAn") Then
                SeqIndx = CInt(Val(Mid(FileItem.Name.ToString(), 8, 2)))
                If SeqIndx > UBound(SeqDesc, 2) Then Continue For
                WebJdgAnalysis(SeqIndx, 0) = True
                WebJdgAnalysis(SeqIndx, CInt(Val(Mid(FileItem.Name.ToString(), 11, 2)))) = True
            End If
        Next

    End Function

    ''' <summary>
    ''' Counts mark anomalies from the codes in Tab3Dat, per judge and in total, for nine
    ''' categories. Numeric cells are skipped and the first matching code wins. Under setting 2
    ''' counting stops at the first chief-judge row. Column 16 ends up holding each category's
    ''' largest count over clipboard numbers 1 to 15.
    ''' </summary>
    Public Sub BuildCumulativeMrkAnoms(ByRef AnomsByJudge(,) As Integer)
        ReDim AnomsByJudge(9, 16)
        Dim Jcpb, PilMarmCount As String
        Dim FPsetting As Integer = CInt(Val(RawShtInf(0, 8)))
        Dim JgCpb, Idx, Idy, Revs As Integer

        For Idx = 1 To UBound(Tab3Dat, 1)
            Jcpb = Tab3Dat(Idx, 0)
            If FPsetting = 2 And Jcpb.StartsWith("Ch") Then Exit For
            If Jcpb.StartsWith("Ch") Then
                JgCpb = CInt(Val(Jcpb.Replace("ChJudge", "")))
            Else
                JgCpb = CInt(Val(Jcpb.Replace("Judge", "")))
            End If
            For Idy = 1 To UBound(Tab3Dat, 2)
                PilMarmCount = Tab3Dat(Idx, Idy)
                If IsNumeric(PilMarmCount) Then Continue For
                ' Order matters: "SZ>" and "PZ>" are tested before the ">HZ" ending, so "PZ>HZ"
                ' counts in category 2, not 1.
                If PilMarmCount = "HZ>FV" Then
                    AnomsByJudge(6, 0) += 1 : AnomsByJudge(6, JgCpb) += 1
                ElseIf Strings.Left(PilMarmCount, 3) = "SZ>" Or Strings.Left(PilMarmCount, 3) = "PZ>" Then
                    AnomsByJudge(2, 0) += 1 : AnomsByJudge(2, JgCpb) += 1
                ElseIf PilMarmCount = "AV>HZ" Then
                    AnomsByJudge(3, 0) += 1 : AnomsByJudge(3, JgCpb) += 1
                ElseIf PilMarmCount = "AVGE" Then
                    AnomsByJudge(4, 0) += 1 : AnomsByJudge(4, JgCpb) += 1
                ElseIf PilMarmCount = "MS:HI" Then
                    AnomsByJudge(8, 0) += 1 : AnomsByJudge(8, JgCpb) += 1
                ElseIf PilMarmCount = "MS:PZ" Then
                    AnomsByJudge(5, 0) += 1 : AnomsByJudge(5, JgCpb) += 1
                ElseIf PilMarmCount = "PZ" Then
                    If Val(Tab4Dat(Idx, Idy)) <> "0" Then
                        AnomsByJudge(5, 0) += 1 : AnomsByJudge(5, JgCpb) += 1
                    End If
                ElseIf PilMarmCount = "MS:60" Then
                    AnomsByJudge(9, 0) += 1 : AnomsByJudge(9, JgCpb) += 1
                ElseIf Strings.Right(PilMarmCount, 3) = ">HZ" Then
                    AnomsByJudge(1, 0) += 1 : AnomsByJudge(1, JgCpb) += 1
                ElseIf PilMarmCount = "MS:LO" Then
                    If Tab2Dat(Idx, Idy) = "SZ" Or
                        Tab2Dat(Idx, Idy) = "PZ" Then
                        AnomsByJudge(5, 0) += 1 : AnomsByJudge(5, JgCpb) += 1
                    ElseIf IsNumeric(Tab2Dat(Idx, Idy)) = True Then
                        AnomsByJudge(7, 0) += 1 : AnomsByJudge(7, JgCpb) += 1
                    End If
                End If
            Next Idy
        Next Idx
        For Idx = 1 To 9
            Revs = 0
            ' Column 16 changes only when a count exceeds the running maximum, so it stays 0 for a
            ' category with no anomalies.
            For Idy = 1 To 15
                If AnomsByJudge(Idx, Idy) > Revs Then
                    Revs = AnomsByJudge(Idx, Idy)
                    AnomsByJudge(Idx, 16) = Revs
                End If
            Next Idy
        Next Idx
    End Sub

    ''' <summary>
    ''' Marks a web file to be sent again ("S" before its name in the upload list of the FTPdata
    ''' file) when NewText differs from what is stored at FileName, or FileName is not there yet.
    ''' Called before each page or support file is written into the Web Store Folder.
    ''' </summary>
    Public Sub ResetUploadDriver(ByVal FileName As String, ByVal NewText As String)
        Dim Fname As String
        Dim Ocp As Integer
        ' An unchanged file keeps its current status in the upload list.
        If File.Exists(FileName) AndAlso File.ReadAllText(FileName) = NewText Then Exit Sub
        Fname = Mid(FileName, LastSlash(FileName) + 1)
        GetFTPdataFile()
        ' The last line of the list may have no line end, so the search runs on the list plus one.
        Ocp = InStr(FtpDataFile & vbCrLf, vbLf & "N" & Fname & vbCr)
        If Ocp = 0 Then Ocp = InStr(FtpDataFile & vbCrLf, vbLf & "U" & Fname & vbCr)
        ' Ocp points at the line feed, so Ocp + 1 is the status letter of that entry. Only entries
        ' marked N or U change to S, and a name not in the list leaves the file untouched.
        If Ocp > 0 Then
            Mid(FtpDataFile, Ocp + 1, 1) = "S"
            StoreFTPdataFile()
        End If
    End Sub

End Module
