' Prints a judge analysis for one flight sequence, one page per call of the PrintPage handler, and
' works through the judges in JdgAnalysisList in turn. The field RestartHere records where the
' next page resumes: 0 starts a judge, 1 and 2 continue the main table and its summary and
' histogram, 3 to 5 the anomaly review, 6, 7, 10 and 8 the style and ranking index section, and 9
' moves to the next judge. Before each early exit the handler sets e.HasMorePages and leaves the
' row cursors NextN, Pt and Ps in fields, so the next call can jump straight back to the matching
' label. Which sections print depends on Chk_Main, Chk_Sub1, Chk_Sub2 and RI_ReportReqd, and Yadd
' carries the running vertical offset below PmrgT throughout.
Partial Public Class Frm_JudgeAnalysisIndividual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call draws one page. The variables declared here start fresh on every call, so anything
    ''' that must survive a page break (RestartHere, NextN, Pt, Ps, Pr, Yadd, Jteam, JdgAnomaly,
    ''' RIbarMax, TLAsUsed, Jri) is kept outside this method.
    ''' </summary>
    Private Sub PrintDocument1_Print(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        '''''''''''''''''''''''''''''''''''' Page set-up printing '''''''''''''''''''''''''''''''''''

        Dim BoxHgt, Jcpb As Integer
        ' Column 0 holds the count over all judges and column JudgeNum holds this judge's count;
        ' the figure anomalies summary reads rows 1 to 9.
        Dim CumulativeScoreAnoms(9, 16) As Integer            ' First Index is Seq num, second is the Judge num
        Dim OgSpacing, BoxWid As Integer
        Dim Yline As Integer
        Dim Modulus As Double
        Dim ValueInitial, AVinitial As String
        Dim I, N, M, P, D As Integer
        Dim XLoc, XLst As Integer
        Dim JudgeOK, HzPoint As Boolean
        Dim WdStr2, YadStr As String
        Dim WideStr As Integer
        Dim YfirstLine, Ytitle As Integer
        Dim CumulScoreAnom, CumulScoreTot As Integer
        Dim BarPms As Integer
        Dim XnInit, BoxOfst As Integer
        Dim AV_Function, SD_Function As Double
        Dim AVpan_Function, SDpan_Function As Double
        Dim JImax As Double
        Dim HistVal As Double
        Dim Jdg_RankNum As String
        Dim Zeros As Integer
        Dim PaxNum As Integer
        Dim JudgeNum As String
        Dim JudgeType As String
        Dim CompareStr As String
        Dim UsedAsInStr As String
        Dim HiLoStr As String
        Dim Fnt As Font

        ' The logo is drawn first on every page, whatever section follows.
        Call Page_Logo(sender, e)

        ' Mid takes the 4th and 5th characters of the chosen item, so an item with "03" in those
        ' places gives sequence 3.
        SequenceNumber = Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2))      ' Reset after use elsewhere
        Call SetRawShtInf(SequenceNumber, 0)   ' called to set CalcType for later use

        ' The array is local, so it is filled again on every page, including pages that never
        ' reach the summary.
        Call BuildCumulativeMrkAnoms(CumulativeScoreAnoms)

        Jdg_RankNum = RoundNmbr(SmryDat(1, 11), 2)      ' Use Judge RI here

ThishereStart:
        ' Val reads only the first two characters of JdgHeader, so a header starting "12" gives
        ' judge 12 and one starting "3 " gives 3. JudgeType is everything after those two
        ' characters.
        JudgeNum = Val(Microsoft.VisualBasic.Left(JdgHeader, 2))
        JudgeType = Microsoft.VisualBasic.Right(JdgHeader, Len(JdgHeader) - 2)

        ' RestartHere 0 begins a judge with the main page. Points 3 and 6 begin fresh pages of
        ' later sections, so Yadd goes back to 0 and no continuation note is printed. Point 9
        ' moves on to the next judge, and any other value resumes a section that a page break cut
        ' off.
        Select Case RestartHere

            Case Is = 0             ' First time through this routine
                Call BuildCumulativeMrkAnoms(CumulativeScoreAnoms)

            Case Is = 3
                Yadd = 0
                GoTo ThishereTwo
            Case Is = 6
                Yadd = 0
                GoTo ThishereSix
            Case Is = 9
                GoTo ThishereNine

            Case Else               ' Re-run this routine
                ' Every resume in the middle of a section gets this note at the top margin and
                ' starts its content 25 below it. The inner Select then jumps back to the label
                ' where the previous page stopped.
                e.Graphics.DrawString("Judge " & JudgeNum & " " & JudgeType & "  . . . . continued from previous page", FntArial_06I, Brushes.Black, PmrgL, PmrgT)
                Yadd = 25

                Select Case RestartHere          ' Skip to correct re-starting point
                    Case Is = 1
                        GoTo ThishereOneGoHere
                    Case Is = 2
                        GoTo ThishereThree
                    Case Is = 4
                        GoTo ThishereFour
                    Case Is = 5
                        GoTo ThishereFive
                    Case Is = 7
                        GoTo ThishereSeven
                    Case Is = 8
                        GoTo ThishereEleven
                    Case Is = 10
                        GoTo ThishereTen
                End Select

        End Select

        ' The main page prints only when Chk_Main is checked; otherwise control falls through to
        ' the anomaly review at ThishereTwo.
        If Chk_Main.Checked Then
            Yadd = 0

            Call ShowColourCodes(e)
            e.Graphics.DrawString("Single Sequence FPS Analysis for Judge " & Val(JudgeNum) & " " & JudgeType, FntArial_10B, Brushes.Black, PmrgL, PmrgT)

            Yadd += 18
            e.Graphics.DrawString(NameEvent & ", " & NameAirfield & ", " & NameDateRange, FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 16
            e.Graphics.DrawString(SeqHeader, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 16

            ' A non-empty second entry in VpList is taken as the sign that visiting pilots are
            ' present, and VpNote is then printed in red; without it 20 is added instead of 16.
            YadStr = VpList(1)
            ' In VB a string compared with Nothing is compared with the empty string, so ">
            ' Nothing" means non-empty here and in the same tests further down.
            If YadStr > Nothing Then                               ' Visiting pilot note
                e.Graphics.DrawString(VpNote, FntArial_07I, Brushes.Red, PmrgL, PmrgT + Yadd)
                Yadd += 16
            Else
                Yadd += 20
            End If

            ' From here a page break resumes at point 1, with NextN as the first JdgMain row to
            ' print. JdgAnomaly is cleared so that only boxes drawn for this judge decide whether
            ' the anomaly review page follows.
            RestartHere = 1
            JdgAnomaly = False
            NextN = 1

ThishereOneGoHere:
            WdStr2 = JdgMain(0, 0)
            e.Graphics.DrawString(WdStr2, FntArial_06R, Brushes.Black, PmrgL, PmrgT + Yadd)

            XnInit = 100           ' Set initial start point for chart
            ' XLst is the last column index of JdgMain. Columns 1 to XLst-4 are the K and JRI
            ' columns, and the last four, XLst-3 to XLst, are printed separately, so with XLst =
            ' 12 the heading loop covers columns 1 to 8.
            XLst = UBound(JdgMain, 1)        ' work out whether 6 or 8 K's are used (- 3 or 5 below)

            BoxOfst = 0
            BoxWid = 40                 ' Set the width of the box to be overwritten

            ' Each heading is right-aligned against the right edge of its 40-wide box, plus 6;
            ' with XnInit 100 and I = 1 that edge is PmrgL + 180.
            For I = 1 To UBound(JdgMain, 1) - 4             ' Do Title line with "K's, JRI & Fps
                Wdstr2 = JdgMain(I, 0)
                WideStr = GetStringWide(FntArial_09R, Wdstr2)
                Xpos = PmrgL + XnInit + ((I + 1) * BoxWid) - WideStr + 6
                e.Graphics.DrawString(Wdstr2, FntArial_06R, Brushes.Black, Xpos, PmrgT + Yadd)
            Next

            ' Xp is the x of the block after the last K column: with XLst = 12 it is PmrgL + 100 +
            ' 10 + 9 × 40 = PmrgL + 470. The heading for the final four columns and the width of
            ' the background strips are both placed from it.
            Xp = PmrgL + XnInit + 10 + ((XLst - 3) * BoxWid)
            Wdstr2 = "No.              /  FP"
            e.Graphics.DrawString(Wdstr2, FntArial_06R, Brushes.Black, Xp, PmrgT + Yadd)
            Wdstr2 = "RI              J-rank    Diff"
            e.Graphics.DrawString(Wdstr2, FntArial_06I, Brushes.Black, Xp + 33, PmrgT + Yadd)
            Wdstr2 = "From RI marks x K's:"
            e.Graphics.DrawString(Wdstr2, FntArial_06I, Brushes.Black, Xp + 34, PmrgT + Yadd - 11)

            Yadd += 17
            ' YfirstLine is the y of the first row on this page. The anomaly boxes find their row
            ' as YfirstLine plus 29 per pilot pair, so it must be reset on every page.
            YfirstLine = Yadd
            JudgeOK = False

            PrintBGthisline = True

            ' JdgMain rows come in pairs, one pair per pilot: odd P is the top line with the marks
            ' and even P is the line below it, while the last row gets formatting of its own. Page
            ' breaks are only taken after an even row, so NextN is always odd and a pair is never
            ' split across pages.
            For P = NextN To UBound(JdgMain, 2)             ' Each row, that is each pilot combo

                If P < UBound(JdgMain, 2) Then
                    Call BackgroundStrips(e, PmrgL, PmrgT + Yadd + 12, Xp + 65, 13)
                End If

                OgSpacing = 0
                AVinitial = ""
                ' The team check runs for the top line of a pair, and only when JdgHeader is
                ' longer than five characters and so can end in a bracketed team. A pilot cell
                ' "Name - ABC" gives AVinitial "ABC", and a header ending "(ABC)" sets Jteam to
                ' "ABC". A match sets JudgeOK, so the line below draws a box around the pair.
                If ((Int(P / 2) = P / 2) = False) And (P < UBound(JdgMain, 2)) And (Len(JdgHeader) > 5) Then

                    Wdstr2 = JdgMain(0, P + 1)              ' Index down to the next line to see if there is a number (if not, then skip)
                    JudgeOK = False
                    If JdgMain(0, P).Contains(" - ") Then       ' If Pilot name contains a hyphen, then is from another country
                        CompareStr = JdgMain(0, P)
                        AVinitial = Mid(CompareStr, Len(CompareStr) - 2, 3)
                    End If

                    YadStr = Microsoft.VisualBasic.Right(JdgHeader, 5)
                    If YadStr.StartsWith("(") And YadStr.EndsWith(")") Then
                        Jteam = Mid(YadStr, 2, 3)               ' Jteam is a stored value
                    End If

                    If AVinitial = Jteam And AVinitial > Nothing And Len(AVinitial) = 3 Then
                        JudgeOK = True
                    End If

                Else
                    ' On even rows this blank is replaced further down, so only the last row is
                    ' printed with an empty name.
                    Wdstr2 = ""
                End If

                ' On the top line, when a team suffix was found, the last six characters (" - "
                ' and the three-letter code) are cut off before the name is looked up in VpList. A
                ' match past index 0 shows the name with a diamond and the team; otherwise the
                ' full cell text is used. The pilot number (P + 1) / 2 goes in front, so P = 5
                ' prints "3: ".
                If (P / 2 = Int(P / 2)) = False And P < UBound(JdgMain, 2) Then
                    YadStr = JdgMain(0, P)
                    If AVinitial > Nothing Then
                        YadStr = Microsoft.VisualBasic.Left(YadStr, Len(YadStr) - 6)
                    End If

                    PaxNum = System.Array.IndexOf(VpList, YadStr)
                    If PaxNum > 0 Then
                        Wdstr2 = YadStr & " ♦ " & AVinitial
                    Else
                        Wdstr2 = JdgMain(0, P)
                    End If

                    Wdstr2 = Wdstr2.Insert(0, CStr(((P + 1) / 2)) & ": ")
                ElseIf P < UBound(JdgMain, 2) Then
                    Wdstr2 = JdgMain(0, P)
                    OgSpacing = GetStringWide(FntArial_07R, CStr(P / 2) & ": ")
                    If JudgeOK = True Then
                        JdgAnomaly = True
                        DrawRoundedRectangle(e, PmrgL - 3, PmrgT + Yadd - 15, XnInit + 40, 27, 3, 2)
                    End If
                End If

                e.Graphics.DrawString(Wdstr2, FntArial_07R, Brushes.Black, PmrgL + OgSpacing, PmrgT + Yadd)

                ' Mark cells are right-aligned at the right edge of box I, which is PmrgL + 100 +
                ' (I + 1) × 40. Top-line values are navy italic and sit 2 further left; the flags
                ' AV, PZ and HZ sit 3 more to the left, and the last row 6 more.
                For I = 1 To UBound(JdgMain, 1) - 4       ' Each column, that is each K1, etc., and JRI

                    If (P / 2 = Int(P / 2)) = False Then
                        Wdstr2 = JdgMain(I, P)
                        WideStr = GetStringWide(FntArial_07I, Wdstr2)
                        If Wdstr2 = "AV" Or Wdstr2 = "PZ" Or Wdstr2 = "HZ" Then WideStr += 3
                        If P = UBound(JdgMain, 2) Then WideStr += 6
                        e.Graphics.DrawString(Wdstr2, FntArial_07I, Brushes.Navy, PmrgL + XnInit + ((I + 1) * BoxWid) - WideStr - 2, PmrgT + Yadd)

                    Else
                        Wdstr2 = JdgMain(I, P)
                        WideStr = GetStringWide(FntArial_07R, Wdstr2)
                        e.Graphics.DrawString(Wdstr2, FntArial_07R, Brushes.Black, PmrgL + XnInit + ((I + 1) * BoxWid) - WideStr, PmrgT + Yadd)
                    End If

                Next

                ' The four trailing columns exist only on the top line; the line below prints only
                ' its Asmnt cell. BoxOfst is the height added after the row: 13 for a top line and
                ' 16 for the line below. Each pair therefore takes 29, the step the anomaly boxes
                ' use.
                If (P / 2 = Int(P / 2)) = False Then
                    Wdstr2 = JdgMain(UBound(JdgMain, 1) - 3, P)        ' This is the 0.6 column for this pilot
                    WideStr = GetStringWide(FntArial_07I, Wdstr2)
                    e.Graphics.DrawString(Wdstr2, FntArial_07I, Brushes.Black, PmrgL + XnInit + ((UBound(JdgMain, 1) - 2) * BoxWid) - WideStr - 5, PmrgT + Yadd)

                    Wdstr2 = JdgMain(UBound(JdgMain, 1) - 2, P)        ' This is the Asmnt column for this pilot
                    WideStr = GetStringWide(FntArial_07I, Wdstr2)
                    If P = UBound(JdgMain, 2) Then WideStr += 10
                    e.Graphics.DrawString(Wdstr2, FntArial_07I, Brushes.Black, PmrgL + XnInit + ((UBound(JdgMain, 1) - 1) * BoxWid) - WideStr + 5, PmrgT + Yadd)

                    Wdstr2 = JdgMain(UBound(JdgMain, 1) - 1, P)
                    WideStr = GetStringWide(FntArial_07I, Wdstr2)
                    e.Graphics.DrawString(Wdstr2, FntArial_07I, Brushes.Black, PmrgL + XnInit + (UBound(JdgMain, 1) * BoxWid) - WideStr - 12, PmrgT + Yadd)

                    Wdstr2 = JdgMain(UBound(JdgMain, 1), P)
                    WideStr = GetStringWide(FntArial_07I, Wdstr2)
                    e.Graphics.DrawString(Wdstr2, FntArial_07I, Brushes.Black, PmrgL + XnInit + ((UBound(JdgMain, 1) + 1) * BoxWid) - WideStr - 25, PmrgT + Yadd)
                    BoxOfst = 13
                Else
                    Wdstr2 = JdgMain(UBound(JdgMain, 1) - 2, P)        ' This is the Asmnt column for this pilot
                    WideStr = GetStringWide(FntArial_07I, Wdstr2)
                    e.Graphics.DrawString(Wdstr2, FntArial_07R, Brushes.Black, PmrgL + XnInit + ((UBound(JdgMain, 1) - 1) * BoxWid) - WideStr + 5, PmrgT + Yadd)
                    BoxOfst = 16
                End If

                ' Anomalies are boxed only from the top line of a pair, and only while P is below
                ' UBound - 1. M counts the pairs already printed on this page: with NextN = 7 and
                ' P = 11, M = 2, so the boxes start at YfirstLine + 58 - 2.
                If (Int(P / 2) = P / 2) = False And P < (UBound(JdgMain, 2) - 1) Then

                    M = (P - NextN) / 2

                    For I = 1 To UBound(JdgMain, 1) - 4       ' Each column, that is each K1, etc.

                        HzPoint = False

                        Wdstr2 = JdgMain(I, P)              ' Set up value in top row, and
                        YadStr = JdgMain(I, P + 1)             ' YadStr is directly below Wdstr2, in the row below

                        If YadStr = "CHZ" Then YadStr = "HZ"

                        ' The first matching case sets the style value passed as BoxHgt: a number
                        ' over HZ gives 4, HZ over a number gives 2, and spz over a non-zero
                        ' number or over HZ gives 1. AV gives 1, and a cell starting Lo gives 2,
                        ' Hi gives 4 and 6R gives 2. The order matters, because each later test is
                        ' reached only when every earlier one failed.
                        If IsNumeric(Wdstr2) And YadStr = "HZ" Then

                            HzPoint = True
                            BoxHgt = 4

                        ElseIf Wdstr2 = "HZ" And IsNumeric(YadStr) Then

                            HzPoint = True
                            BoxHgt = 2

                        ElseIf Wdstr2 = spz And IsNumeric(YadStr) And Val(YadStr) <> 0 Then           ' Trap for this format

                            HzPoint = True
                            BoxHgt = 1

                        ElseIf Wdstr2 = spz And YadStr = "HZ" Then

                            HzPoint = True
                            BoxHgt = 1

                        ElseIf Wdstr2 = "AV" Then

                            HzPoint = True
                            BoxHgt = 1

                        ElseIf Microsoft.VisualBasic.Left(Wdstr2, 2) = "Lo" Then

                            HzPoint = True
                            BoxHgt = 2

                        ElseIf Microsoft.VisualBasic.Left(Wdstr2, 2) = "Hi" Then

                            HzPoint = True
                            BoxHgt = 4

                        ElseIf Microsoft.VisualBasic.Left(Wdstr2, 2) = "6R" Then

                            HzPoint = True
                            BoxHgt = 2
                        End If

                        If HzPoint = True Then

                            JdgAnomaly = True
                            DrawRoundedRectangle(e, PmrgL + XnInit + (I * BoxWid), PmrgT + YfirstLine + (M * 29) - 2, 34, 27, BoxHgt, 2)

                        End If
                    Next

                    ' A non-numeric Asmnt value is an assessment flag. A value starting "Hi"
                    ' gets style 4 and anything else gets 2. The box is 55 wide and starts 11
                    ' left of the column so that it covers the wider text.
                    If IsNumeric(JdgMain(UBound(JdgMain, 1) - 2, P)) = False Then

                        JdgAnomaly = True
                        If JdgMain(UBound(JdgMain, 1) - 2, P).StartsWith("Hi") Then
                            BoxHgt = 4
                        Else
                            BoxHgt = 2
                        End If
                        DrawRoundedRectangle(e, PmrgL + XnInit + ((UBound(JdgMain, 1) - 2) * BoxWid) - 11, PmrgT + YfirstLine + (M * 29) - 2, 55, 27, BoxHgt, 2)

                    End If

                End If

                ' A page break is taken only after the second line of a pair, when less than 50 is
                ' left above PrintMaxHeight. RestartHere stays at 1, and NextN points at the top
                ' line of the next pair.
                Yadd += BoxOfst
                If ((P / 2 = Int(P / 2)) And (Yadd + 50 > PrintMaxHeight)) Then

                    e.HasMorePages = True
                    PageCount += 1
                    NextN = P + 1
                    Yadd += 10
                    e.Graphics.DrawString("Judge " & JudgeNum & " - " & Trim(JudgeType) & " . . . . continued on next page", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
                    Call PagePrintedAtOn(e)

                    Exit Sub
                End If

            Next

            Yadd += 5        ' Print the total of K's

ThishereThree:
            ' Point 2 restarts here, at the summary and histogram block. That block needs 170 of
            ' height, and if that much is not left the whole block moves to the next page.
            RestartHere = 2

            If (Yadd + 170) > PrintMaxHeight Then
                Yadd += 27
                e.Graphics.DrawString("Judge " & JudgeNum & " - " & Trim(JudgeType) & " . . . . continued on next page", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
                Call PagePrintedAtOn(e)
                PageCount += 1
                e.HasMorePages = True
                Exit Sub
            End If
            Yadd += 25
            YfirstLine = Yadd

            For N = 1 To 9

                If ContFileYear >= 23 And (N = 2 Or N = 5) Then
                    ' skip when N is 2 or 5 during 2023 & beyond due to change in seq lengths
                Else

                    If N > 1 And N < 9 Then
                        OgSpacing = 5
                    Else
                        OgSpacing = 0
                    End If

                    If N < 9 Then
                        ' Rows 1 to 8 print a range built from the first and last four characters
                        ' of SmryDat(0, N), with the upper value right-aligned at 68. Row 9 prints
                        ' its whole label.
                        YadStr = Trim(Microsoft.VisualBasic.Left(SmryDat(0, N), 4))
                        CompareStr = Trim(Microsoft.VisualBasic.Right(SmryDat(0, N), 4))
                        Wdstr2 = "to"
                        e.Graphics.DrawString(Wdstr2, FntArial_07I, Brushes.Black, PmrgL + 25, PmrgT + Yadd)
                    Else
                        YadStr = Trim(SmryDat(0, N))
                        CompareStr = ""
                    End If

                    Wdstr2 = YadStr
                    e.Graphics.DrawString(Wdstr2, FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)
                    Wdstr2 = CompareStr
                    WideStr = GetStringWide(FntArial_07R, Wdstr2)
                    e.Graphics.DrawString(Wdstr2, FntArial_07R, Brushes.Black, PmrgL + 68 - WideStr, PmrgT + Yadd)

                    ' The judge's count comes from this judge's column and the total from column
                    ' 0, and a zero in either prints "- ". For an Integer, Case Nothing is the
                    ' same test as Case 0.
                    CumulScoreAnom = CumulativeScoreAnoms(N, JudgeNum)
                    Select Case CumulScoreAnom
                        Case Is = Nothing, 0
                            ValueInitial = "- "
                        Case Else
                            ValueInitial = Val(CumulScoreAnom)
                    End Select
                    CumulScoreTot = CumulativeScoreAnoms(N, 0)
                    Select Case CumulScoreTot
                        Case Is = Nothing, 0
                            UsedAsInStr = "- "
                        Case Else
                            UsedAsInStr = Val(CumulScoreTot)
                    End Select
                    Wdstr2 = ValueInitial
                    WideStr = GetStringWide(FntArial_07I, Wdstr2)
                    e.Graphics.DrawString(Wdstr2, FntArial_07R, Brushes.Navy, PmrgL + 100 - WideStr, PmrgT + Yadd)
                    Wdstr2 = UsedAsInStr
                    WideStr = GetStringWide(FntArial_07I, Wdstr2)
                    e.Graphics.DrawString(Wdstr2, FntArial_07R, Brushes.Navy, PmrgL + 125 - WideStr, PmrgT + Yadd)
                    e.Graphics.DrawLine(Pens.DarkGray, PmrgL + 135, PmrgT + Yadd + 5, PmrgL + 210, PmrgT + Yadd + 5)      ' Horizontal line
                    e.Graphics.DrawLine(Pens.DarkGray, PmrgL + 135, PmrgT + Yadd, PmrgL + 135, PmrgT + Yadd + 10)        ' First vertical line
                    e.Graphics.DrawLine(Pens.DarkGray, PmrgL + 210, PmrgT + Yadd, PmrgL + 210, PmrgT + Yadd + 10)       ' Last vertical line

                    Select Case CumulScoreTot
                        Case Is = Nothing, 0
                            Call DrawGradientBar(e, PmrgL + 138, PmrgT + Yadd + 2, 0, 6)
                        Case Else
                            ' The bar length is this judge's share of all anomalies on a 75-pixel
                            ' scale, truncated: 3 of 10 gives Int(22.5) = 22. A result below 8,
                            ' meaning a share under about 10.7%, is drawn with zero length. A zero
                            ' total never reaches this division.
                            Modulus = Int((CumulScoreAnom / CumulScoreTot) * 75)
                            If Modulus < 8 Then
                                Call DrawGradientBar(e, PmrgL + 138, PmrgT + Yadd + 2, 0, 6)
                            Else
                                Call DrawGradientBar(e, PmrgL + 138, PmrgT + Yadd + 2, Modulus, 6)
                            End If
                    End Select

                    Yadd += 13

                End If

            Next

            ' Skipping rows 2 and 5 removes 2 × 13 = 26, so adding it back keeps Ytitle where nine
            ' rows would put it. The titles and chart below are drawn at fixed offsets above
            ' Ytitle.
            If ContFileYear >= 23 Then                  ' This extra space when new format layout
                Yadd += 26
            End If

            Ytitle = Yadd

            e.Graphics.DrawString("Figure Anomalies Summary", FntArial_08B, Brushes.Black, PmrgL - 3, PmrgT + Ytitle - 145)
            e.Graphics.DrawString("Distribution of Raw Marks - Judge " & JudgeNum & " vs. Panel", FntArial_08B, Brushes.Black, PmrgL + 234, PmrgT + Ytitle - 132)
            e.Graphics.DrawString("Judge    O/all", FntArial_06I, Brushes.Navy, PmrgL + 72, (PmrgT + Ytitle - 130))
            e.Graphics.DrawString("This Judge and O/all totals from all Judges", FntArial_06I, Brushes.Navy, PmrgL, PmrgT + Ytitle + 2)

            ' Set what the Judge Number is, Chief or Normal judge of no 1-9

            If JdgHeader.Contains(" Chief Judge") Then
                WdStr2 = "Chief Judge"
            Else
                WdStr2 = "Judge " & Val(Microsoft.VisualBasic.Left(JdgHeader, 2))         ' First part of header is Judge number, first 2 chrs ONLY
            End If

            e.Graphics.DrawString("Ranking Index for " & WdStr2 & " = " & Jdg_RankNum, FntArial_07R, Brushes.Black, PmrgL + 234, PmrgT + Ytitle - 111)


            ' Need to establish the highest of the values between the Judge total and the Panel total and thereby set the height scale

            If Val(HistDat(1, 0)) > Val(HistDat(2, 0)) Then     ' Find which is greater
                JImax = HistDat(1, 0)
            Else
                JImax = HistDat(2, 0)
            End If

            ' Modulus maps JImax onto the 115 pixels between the zero and max lines: with JImax =
            ' 20, a bin of 10 comes out 57.5 high before it is stored in the Integer Yline.
            Modulus = 115 / JImax
            ' Here AVpan_Function and SDpan_Function serve as a bar width of 6 and a gap of 8; the
            ' ranking index section later overwrites them with the panel's average and spread.
            AVpan_Function = 6
            SDpan_Function = 8
            XnInit = 230


            e.Graphics.DrawLine(Pens.DarkGray, PmrgL + XnInit + 3, PmrgT + Ytitle - 115, PmrgL + XnInit + 490, PmrgT + Ytitle - 115)      ' Horizontal max line

            e.Graphics.DrawLine(Pens.DarkGray, PmrgL + XnInit + 3, PmrgT + Ytitle, PmrgL + XnInit + 490, PmrgT + Ytitle)   ' Horizontal 0 line


            ' Each of the 24 bins is 2 × 6 + 8 = 20 wide. The judge bar starts 7 left of the bin
            ' point and the panel bar 1 right of it, so for D = 1 they start at PmrgL + 243 and
            ' PmrgL + 251. A bin whose value is 0 or less draws no bar.
            For D = 1 To 24

                XLoc = PmrgL + XnInit + (((2 * AVpan_Function) + SDpan_Function) * D) - AVpan_Function - 1
                HistVal = Val(HistDat(1, D))

                If HistVal > 0 Then
                    Yline = PmrgT + Ytitle - (HistVal * Modulus)
                    WideStr = PmrgT + Ytitle - Yline                                     ' Scaled height for graph
                    Call DrawBar(e, XLoc, Yline, AVpan_Function, WideStr, 1, False, 0, True, True, False)
                End If

                XLoc = PmrgL + XnInit + (((2 * AVpan_Function) + SDpan_Function) * D) + 1
                HistVal = HistDat(2, D)

                If HistVal > 0 Then
                    Yline = PmrgT + Ytitle - (HistVal * Modulus)
                    WideStr = PmrgT + Ytitle - Yline                                     ' Scaled height for graph
                    Call DrawBar(e, XLoc, Yline, AVpan_Function, WideStr, 8, False, 0, True, True, True)
                End If

                ' The bin label is drawn rotated 270 degrees so that it reads upwards, with its
                ' origin 7 left of the panel bar; the last label sits 5 lower.
                Wdstr2 = HistDat(0, D)
                ' The page's transform is kept before each label and restored after it so that
                ' the translation and rotation never carry over to later drawing.
                Dim Upright = e.Graphics.Save()

                If D < 24 Then
                    e.Graphics.TranslateTransform(XLoc - 7, Ytitle + 84)
                Else
                    e.Graphics.TranslateTransform(XLoc - 7, Ytitle + 89)
                End If

                e.Graphics.RotateTransform(270)
                e.Graphics.DrawString(Wdstr2, FntArial_07I, Brushes.Black, 0, 0)
                e.Graphics.Restore(Upright)

            Next

            ' The scale is labelled at the top line with JImax truncated to a whole number, and
            ' with 0 at the bottom.
            Wdstr2 = Int(JImax)
            e.Graphics.DrawString(Wdstr2, FntArial_06I, Brushes.Black, PmrgL + XnInit + 495, PmrgT + Ytitle - 120)
            e.Graphics.DrawString("max", FntArial_06I, Brushes.Black, PmrgL + XnInit + 495, PmrgT + Ytitle - 112)
            e.Graphics.DrawString("0", FntArial_06I, Brushes.Black, PmrgL + XnInit + 495, PmrgT + Ytitle - 6)

            e.Graphics.DrawString("This Judge:   Raw Marks", FntArial_06I, Brushes.Black, PmrgL + 28, PmrgT + Ytitle + 18)
            e.Graphics.DrawString("Panel Avge:  After FPS", FntArial_06I, Brushes.Black, PmrgL + 28, PmrgT + Ytitle + 29)
            ' The legend repeats the two bar styles, 1 for the judge and 8 for the panel.
            Call DrawBar(e, PmrgL + 2, PmrgT + Ytitle + 20, 18, 6, 1, False, 0, False, True, False)
            Call DrawBar(e, PmrgL + 2, PmrgT + Ytitle + 30, 18, 6, 8, False, 0, False, True, True)

            Yadd += 38
            FooterType = 2
            FooterOfst = 0
            CalcType = RawShtInf(0, 8)
            ' The footer is built for "S" plus the sequence number padded to two digits, so
            ' sequence 3 gives "S03".
            Call FooterBuild("S" & SequenceNumber.ToString.PadLeft(2, "0"c))
            Yadd += 10
            Call FooterPrint(sender, e)

            ' The next page is chosen in this order. The anomaly review comes only if Chk_Sub1 is
            ' checked and a box was drawn; otherwise the style and ranking index section if
            ' Chk_Sub2 is checked; otherwise the next judge if one remains. When none applies,
            ' HasMorePages stays False and printing ends.
            If Chk_Sub1.Checked And JdgAnomaly = True Then
                e.HasMorePages = True                           ' Set printer for another page as only part completed so far
                RestartHere = 3
            ElseIf Chk_Sub2.Checked Then
                e.HasMorePages = True
                RestartHere = 6
            ElseIf Jpoint + 1 <= UBound(JdgAnalysisList, 2) Then
                e.HasMorePages = True
                RestartHere = 9
            End If

            If e.HasMorePages Then
                PageCount += 1
            End If

            Exit Sub
        End If

        '''''''''''''''''''''''''''' NEXT PRINT DOCUMENT ''''''''''''''''''''''''''''''''''''

ThishereTwo:

        If Chk_Sub1.Checked Then

            ' Both analysis tables are rebuilt for JdgCpbToAnal, and JdgMa and JdgSa are tested
            ' afterwards to see whether marking and score anomalies exist.
            Call CreateJudgeMainAnalysisTable(JdgCpbToAnal, SeqSel, Level, MarksOK, Pilots, JdgHeader, Jindx, Jcol, JudgeName, Jpoint, SeqHeader)
            Call CreateJudgeSubAnalysisTable(JdgCpbToAnal, MarksOK, JdgSa, JdgMa, Jcol, Jindx)


            Yadd = 0

            ' Need to search the subtables and see if any marking or score anoms are recorded, and if there are, then introduce new print page

            If JdgMa = False And JdgSa = False Then
                ' With neither kind of anomaly the review is skipped, and the same page goes on to
                ' the style and ranking index section.
                GoTo Thishere4
            End If

            ' The colour key is printed here only when the main page did not print it.
            If Chk_Main.Checked = False Then Call ShowColourCodes(e)

            e.Graphics.DrawString("Judges Anomaly Review for Judge-" & Val(JudgeNum) & " " & JudgeType, FntArial_10B, Brushes.Black, PmrgL, PmrgT)

            Yadd += 18
            e.Graphics.DrawString(NameEvent & ", " & NameAirfield & ", " & NameDateRange, FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 16
            e.Graphics.DrawString(SeqHeader, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 32

            '''''''''''''''''''''''''''''''''''''''' PRINT MARKING ANOMALY LINES ''''''''''''''''''''''''''''''''''''''''''

            RestartHere = 4
            ' A page break from here resumes at point 4 with Pt, the JdgSubM row of the next
            ' anomaly to print. Each anomaly takes rows Pt and Pt + 1.
            Pt = 1

ThishereFour:

            BoxOfst = 0
            BoxWid = 70
            XnInit = 140


            ' The judge column headings come from row 0 of Tab6Dat. A name starting ChJudge prints
            ' as Ch.Judge, one like Judge3 prints as Judge 3, and anything else prints as CHZ's.
            ' Each heading is right-aligned 12 left of its 70-wide box edge, and Xp ends as the x
            ' of the last heading, which sets the width of the background strips below.
            For I = 1 To UBound(Tab6Dat, 1) - 1                             ' Each column, that is each judge
                WdStr2 = Tab6Dat(I, 0)

                If WdStr2.StartsWith("ChJudge") Then
                    WdStr2 = "Ch.Judge"
                ElseIf WdStr2.StartsWith("Judge") Then
                    WdStr2 = "Judge " & Microsoft.VisualBasic.Right(WdStr2, Len(WdStr2) - 5)
                Else
                    WdStr2 = "CHZ's"
                End If

                ' Jth is the position of JdgCpbToAnal in Jlist, or -1 when it is absent.
                Jth = System.Array.IndexOf(Jlist, JdgCpbToAnal)                 ' Establish at what point in the vector list is the Jcpb in.

                WideStr = GetStringWide(FntArial_06R, WdStr2)
                Xp = PmrgL + XnInit + ((I + 1) * BoxWid) - WideStr - 12
                e.Graphics.DrawString(WdStr2, FntArial_06R, Brushes.Black, Xp, PmrgT + Yadd)

            Next


            ' The heading and rows print only when Chk_Sub1 is checked and marking anomalies
            ' exist. On a resume the loop picks up at the saved Pt.
            If JdgMa And Chk_Sub1.Checked Then  ' This test provides the heading if there are any entries in the table

                e.Graphics.DrawString("Marking anomalies:", FntArial_07B, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 19

                Do

                    PrintBGthisline = True
                    Call BackgroundStrips(e, PmrgL, PmrgT + Yadd + 13, Xp - 15, 13)

                    ' JdgSubM columns are: 1 the pilot name, 2 the team, 3 and 4 printed together
                    ' on the second line, 5 the mark code, and 6 up to UBound - 1 one entry per
                    ' judge.
                    WdStr2 = JdgSubM(1, Pt)                         ' Printing the pilot name
                    PaxNum = System.Array.IndexOf(VpList, WdStr2)       ' Search the table for VP names
                    If PaxNum > 0 Then
                        WdStr2 += " ♦ "
                    End If

                    YadStr = Trim(JdgSubM(2, Pt))            ' Printing the team, if there is one
                    If YadStr > Nothing Then
                        WdStr2 += YadStr
                    End If

                    WideStr = GetStringWide(FntArial_07R, WdStr2)
                    e.Graphics.DrawString(WdStr2, FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)         ' Title Row

                    ' Codes 21, 22 and 23 are named marks; any other code is a figure number, so 7
                    ' prints "Fig-7".
                    If JdgSubM(5, Pt) = "21" Then       ' Printing the type of mark
                        WdStr2 = "Position"
                    ElseIf JdgSubM(5, Pt) = "22" Then
                        WdStr2 = "Harmony"
                    ElseIf JdgSubM(5, Pt) = "23" Then
                        WdStr2 = "O/all K #3"
                    Else
                        WdStr2 = "Fig-" & JdgSubM(5, Pt)
                    End If
                    WideStr = GetStringWide(FntArial_06I, WdStr2)

                    e.Graphics.DrawString(WdStr2, FntArial_06I, Brushes.Black, PmrgL + 190, PmrgT + Yadd + 1)         ' 1 pixel down for spacing consistency

                    YadStr = ""

                    ' YadStr becomes Y when any judge's top entry is CHZ; a numeric zero in the
                    ' row below is then shown as HZ.
                    For I = 6 To UBound(JdgSubM, 1) - 1

                        If JdgSubM(I, Pt) = "CHZ" Then YadStr = "Y"

                    Next

                    For I = 6 To UBound(JdgSubM, 1) - 1

                        WdStr2 = JdgSubM(I, Pt)            ' Pick a score entry

                        ' GetJudgeCpbNumber gives Jcpb for column I, and only the analysed judge's
                        ' entry gets a box. Entries are right-aligned 6 left of PmrgL + 140 + (I -
                        ' 4) × 70; for I = 6 that edge is PmrgL + 280, and the 50-wide box runs
                        ' from PmrgL + 230 to 280.
                        Call GetJudgeCpbNumber(I, Jcpb)         ' Determine from which judge the score entry came from

                        If JdgCpbToAnal = Jcpb Then

                            WideStr = GetStringWide(FntArial_07R, WdStr2)
                            e.Graphics.DrawString(WdStr2, FntArial_07I, Brushes.Navy, PmrgL + XnInit + ((I - 4) * BoxWid) - WideStr - 6, PmrgT + Yadd)

                            ' The style value is 2 for an entry starting Lo, 1 for 6R, and 4 for
                            ' anything else.
                            If WdStr2.StartsWith("Lo") Then
                                BoxHgt = 2
                            ElseIf WdStr2.StartsWith("6R") Then
                                BoxHgt = 1
                            Else
                                BoxHgt = 4
                            End If

                            DrawRoundedRectangle(e, PmrgL + XnInit + ((I - 4) * BoxWid) - 50, PmrgT + Yadd - 1, XnInit - 90, 27, BoxHgt, 2)

                        Else                                            ' Print the other judge's score here

                            WideStr = GetStringWide(FntArial_07I, WdStr2)
                            e.Graphics.DrawString(WdStr2, FntArial_07I, Brushes.Navy, PmrgL + XnInit + ((I - 4) * BoxWid) - WideStr - 6, PmrgT + Yadd)

                        End If

                        ' Write the HZ line under the CHZ mark

                        WdStr2 = JdgSubM(I, Pt + 1)
                        ' AndAlso keeps CDbl from running on text that is not numeric.
                        If IsNumeric(WdStr2) AndAlso CDbl(WdStr2) = 0 And YadStr = "Y" Then WdStr2 = "HZ"
                        WideStr = GetStringWide(FntArial_07R, WdStr2)
                        e.Graphics.DrawString(WdStr2, FntArial_07R, Brushes.Black, PmrgL + XnInit + ((I - 4) * BoxWid) - WideStr - 6, PmrgT + Yadd + 14)

                    Next

                    WdStr2 = JdgSubM(3, Pt) & "  " & JdgSubM(4, Pt)
                    WideStr = GetStringWide(FntArial_07R, WdStr2)
                    e.Graphics.DrawString(WdStr2, FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd + 14)

                    ' A pilot from the judge's own team, with Jteam non-empty, gets a box around
                    ' the name and team and counts as an anomaly.
                    If Trim(JdgSubM(2, Pt)) = Trim(Jteam) And Trim(Jteam) > Nothing Then
                        JdgAnomaly = True           ' Pilot is from the judge's team - set Flag
                        DrawRoundedRectangle(e, PmrgL - 1, PmrgT + Yadd - 1, XnInit + 40, 27, 3, 2)
                    End If

                    Yadd += 32

                    ' Each anomaly uses 32 of height and two table rows. A break needs less than
                    ' 75 left and further rows still to print; Pt is kept so that point 4
                    ' continues from it.
                    Pt += 2

                    If Yadd + 75 > PrintMaxHeight And Pt <= UBound(JdgSubM, 2) Then

                        Yadd += 17
                        PageCount += 1
                        Yadd += 10
                        e.Graphics.DrawString("Judge " & JudgeNum & " - " & Trim(JudgeType) & " . . . . continued on next page", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
                        Call PagePrintedAtOn(e)

                        e.HasMorePages = True
                        Exit Sub
                    End If
                Loop Until Pt > UBound(JdgSubM, 2)

            End If

            ' Score anomalies start from row 1 of JdgSubS, and a break from here on resumes at
            ' point 5.
            RestartHere = 5
            Pt = 1

            '''''''''''''''''''''''''''''''''''''''' PRINT SCORE ANOMALY LINES ''''''''''''''''''''''''''''''''''''''''''

ThishereFive:

            BoxOfst = 0
            BoxWid = 70
            XnInit = 140

            ' The layout is the same as the marking list, but the per-judge entries run from
            ' column 6 to UBound - 2 and no mark type is printed.
            If JdgSa And Chk_Sub1.Checked Then       ' This test provides the heading if there are any entries in the table

                Yadd += 15
                e.Graphics.DrawString("Score anomalies:", FntArial_07B, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 19

                Do

                    PrintBGthisline = True
                    Call BackgroundStrips(e, PmrgL, PmrgT + Yadd + 13, Xp - 25, 13)

                    WdStr2 = JdgSubS(1, Pt)                         ' Printing the pilot name

                    YadStr = Trim(JdgSubS(2, Pt))            ' Printing the team, if there is one
                    If YadStr > Nothing Then
                        WdStr2 += " - " & YadStr
                    End If

                    WideStr = GetStringWide(FntArial_08R, WdStr2)
                    e.Graphics.DrawString(WdStr2, FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd)

                    For I = 6 To UBound(JdgSubS, 1) - 2

                        WdStr2 = JdgSubS(I, Pt)                     ' Pick a score entry
                        WideStr = GetStringWide(FntArial_07B, WdStr2)
                        Call GetJudgeCpbNumber(I, Jcpb)         ' Determine from which judge the score entry came from

                        If JdgCpbToAnal = Jcpb Then

                            e.Graphics.DrawString(WdStr2, FntArial_07I, Brushes.Navy, PmrgL + XnInit + ((I - 4) * BoxWid) - WideStr, PmrgT + Yadd)

                            ' For the analysed judge, an entry starting Lo gets style 2 and any
                            ' other non-empty entry gets 4; an empty entry keeps the style of the
                            ' previous box. The 60-wide box ends at the text's right edge, PmrgL +
                            ' 140 + (I - 4) × 70.
                            If WdStr2 > Nothing Then
                                If WdStr2.StartsWith("Lo") Then
                                    BoxHgt = 2
                                Else
                                    BoxHgt = 4
                                End If
                            End If

                            DrawRoundedRectangle(e, PmrgL + XnInit + ((I - 4) * BoxWid) - 60, PmrgT + Yadd - 1, XnInit - 80, 27, BoxHgt, 2)

                        Else

                            e.Graphics.DrawString(WdStr2, FntArial_07R, Brushes.Navy, PmrgL + XnInit + ((I - 4) * BoxWid) - WideStr, PmrgT + Yadd)

                        End If

                        ' The second line keeps the same split: italic for the analysed judge and
                        ' regular for the others.
                        WdStr2 = JdgSubS(I, Pt + 1)
                        WideStr = GetStringWide(FntArial_07B, WdStr2)
                        If JdgCpbToAnal = Jcpb Then
                            e.Graphics.DrawString(WdStr2, FntArial_07I, Brushes.Black, PmrgL + XnInit + ((I - 4) * BoxWid) - WideStr, PmrgT + Yadd + 14)
                        Else
                            e.Graphics.DrawString(WdStr2, FntArial_07R, Brushes.Black, PmrgL + XnInit + ((I - 4) * BoxWid) - WideStr, PmrgT + Yadd + 14)
                        End If

                    Next

                    WdStr2 = JdgSubS(3, Pt) & "  " & JdgSubS(4, Pt)
                    WideStr = GetStringWide(FntArial_07R, WdStr2)
                    e.Graphics.DrawString(WdStr2, FntArial_07R, Brushes.Black, PmrgL, PmrgT + Yadd + 14)

                    If Trim(JdgSubS(2, Pt)) = Trim(Jteam) And Trim(Jteam) > Nothing Then
                        JdgAnomaly = True           ' Pilot is from the judge's team - set Flag
                        DrawRoundedRectangle(e, PmrgL - 1, PmrgT + Yadd - 1, XnInit + 40, 27, 3, 2)
                    End If

                    Yadd += 32


                    Pt += 2
                    ' The break test requires Pt below UBound, and the loop stops once Pt reaches
                    ' UBound.
                    If Yadd + 75 > PrintMaxHeight And Pt < UBound(JdgSubS, 2) Then

                        Yadd += 17
                        PageCount += 1
                        Yadd += 10
                        e.Graphics.DrawString("Judge " & JudgeNum & " - " & Trim(JudgeType) & " . . . . continued on next page", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd + 10)
                        Call PagePrintedAtOn(e)

                        e.HasMorePages = True
                        Exit Sub
                    End If
                Loop Until Pt >= UBound(JdgSubS, 2)

            End If

            FooterType = 2
            FooterOfst = 0
            Yadd += 17
            CalcType = RawShtInf(0, 8)
            Call FooterBuild("S" & SequenceNumber.ToString.PadLeft(2, "0"c))
            Call FooterPrint(sender, e)

            RestartHere = 6                ' restarting on the next page, post-anomalies listing, ready to print the remaining details
            ' Another page is requested only when the ranking index section is wanted or a judge
            ' remains. Point 6 then either prints that section or, with RI_ReportReqd False, goes
            ' straight on to the next judge.
            If RI_ReportReqd Or Jpoint + 1 <= UBound(JdgAnalysisList, 2) Then
                e.HasMorePages = True
                PageCount += 1
            End If
            Exit Sub

        End If

Thishere4:

ThishereSix:

        ' Without RI_ReportReqd this section is skipped, and control moves to the next judge on
        ' the same page.
        If RI_ReportReqd = False Then GoTo ThishereNine
        Yadd = 0

        If Chk_Main.Checked = False And Chk_Sub1.Checked = False Then Call ShowColourCodes(e)

        e.Graphics.DrawString("Judges Style and Ranking Index Analysis for Judge-" & Val(JudgeNum) & " " & JudgeType, FntArial_10B, Brushes.Black, PmrgL, PmrgT)

        Yadd += 18
        e.Graphics.DrawString(NameEvent & ", " & NameAirfield & ", " & NameDateRange, FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 16
        e.Graphics.DrawString(SeqHeader, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 22
        e.Graphics.DrawString("Judging style:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 32

        ' Each judge's block in RI_ReportData is N rows long: a header row at M, which holds the
        ' judge's column label in column 1 and the RI in column 6, followed by N - 1 pilot rows.
        ' The default start assumes the blocks are in column order, so with N = 11 and Jcol = 3, M
        ' = 22.
        N = CInt(RI_ReportData(0, 0)) + 1                        ' From the first line, get the number of K's used in the sequence
        M = (Jcol - 1) * N

        ' The judge's block is the one headed with his column ("3. Name"), as the non-scoring
        ' chief judge of FPS 2 has no block and the blocks after his move up.
        For I = 0 To UBound(RI_ReportData, 1) Step N
            If (RI_ReportData(I, 1) & "").StartsWith(Jcol & ". ") Then M = I
        Next

        Call CumulateAVsAndSDs()                              ' Build AV's & SD's for judge & pan for each K

        Try

            ' Judge Jindx has its average in row 2 × Jindx - 1 and its spread in row 2 × Jindx, so
            ' judge 3 uses rows 5 and 6. The panel uses rows 97 and 98, all in column 2.
            AV_Function = AVsAndSDs((Jindx * 2) - 1, 2)
            AVpan_Function = AVsAndSDs(97, 2)
            SD_Function = AVsAndSDs((Jindx * 2), 2)
            SDpan_Function = AVsAndSDs(98, 2)

        Catch ex As Exception

            ' Any exception in the block above shows this message and leaves without setting
            ' HasMorePages, so printing stops with this page.
            Msg_Text = "Issue in Sequence number " & SequenceNumber & " analysis ...¦"
            Msg_Text &= "A problem has occurred that is probably caused by your Chief Judge"
            Msg_Text &= "¦not being the highest number judge, and your report is incomplete.¦"
            Msg_Text &= "¦Please re-open the Judging Panels form and move the Chief Judge"
            Msg_Text &= "¦to the last position, then return here to re-run this analysis.¦"
            Msg_Text &= "¦All other judge numbers can remain unchanged."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"

            Call ShowMessage(Me)
            Exit Sub

        End Try

        Dim LPen As New Pen(Color.Black, 0.3)
        e.Graphics.DrawLine(LPen, PmrgL + 8, PmrgT + Yadd, PmrgL + 408, PmrgT + Yadd)          ' Horizontal top line
        e.Graphics.DrawLine(LPen, PmrgL + 8, PmrgT + Yadd + 20, PmrgL + 408, PmrgT + Yadd + 20)  ' Horizontal bottom line

        ' The scale runs from 0 to 10 across 400 pixels, 40 per unit, with tick marks above and
        ' below both bar rows.
        For I = 0 To 10
            e.Graphics.DrawLine(LPen, PmrgL + 8 + (I * 40), PmrgT + Yadd - 6, PmrgL + 8 + (I * 40), PmrgT + Yadd + 6)
            e.Graphics.DrawLine(LPen, PmrgL + 8 + (I * 40), PmrgT + Yadd + 14, PmrgL + 8 + (I * 40), PmrgT + Yadd + 26)
            e.Graphics.DrawString(Format(I, Df1), FntArial_06R, Brushes.Black, PmrgL + (I * 40), PmrgT + Yadd + 26)
        Next

        e.Graphics.DrawString("Judge", FntArial_06R, Brushes.Black, PmrgL + 11, PmrgT + Yadd - 12)
        e.Graphics.DrawString("Panel", FntArial_06R, Brushes.Black, PmrgL + 11, PmrgT + Yadd + 8)

        ' Each bar starts at the average minus SD and is SD × 80 wide, which is twice SD on the
        ' 40-per-unit scale, so it spans average ± SD. An average of 7 with SD 0.5 starts 260
        ' along and is 40 wide.
        Call DrawBar(e, PmrgL + 5 + CInt(400 * (AV_Function - SD_Function) / 10), PmrgT + Yadd - 2, CInt(SD_Function * 80), 5, 1, False, 0, False, True, False)
        Call DrawBar(e, PmrgL + 5 + CInt(400 * (AVpan_Function - SDpan_Function) / 10), PmrgT + Yadd + 17, CInt(SDpan_Function * 80), 5, 8, False, 0, False, True, True)

        Wdstr2 = "Judge average mark = " & Format(AV_Function, Df2) & ", mean spread of marks (2xSD) = " & Format(SD_Function * 2, Df2)
        e.Graphics.DrawString(Wdstr2, FntArial_06R, Brushes.Black, PmrgL + 425, PmrgT + Yadd - 5)
        Wdstr2 = "Panel average mark = " & Format(AVpan_Function, Df2) & ", mean spread of marks (2xSD) = " & Format(SDpan_Function * 2, Df2)
        e.Graphics.DrawString(Wdstr2, FntArial_06R, Brushes.Black, PmrgL + 425, PmrgT + Yadd + 15)

        Yadd += 45

        ' Print Judge's RI value

        Try
            ' Jri comes from the header row of the judge's block. The rows printed next run from
            ' Ps = M + 1 to Pt = M + N - 1, Pr keeps the first of them for the bar scale, and
            ' breaks from here resume at point 7.
            Jri = RI_ReportData(M, 6)
            Wdstr2 = "Judge RI = " & Jri
            e.Graphics.DrawString(Wdstr2, FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 23
            RestartHere = 7
            Ps = M + 1
            Pr = Ps
            Pt = M + (N - 1)
            SequenceNumber = SequenceNumber

        Catch ex As Exception

            Msg_Text = "Issue in Sequence number " & SequenceNumber & " analysis ...¦"
            Msg_Text &= "A problem has occurred that is probably caused by your Chief Judge"
            Msg_Text &= "¦not being the highest number judge, and your report is incomplete.¦"
            Msg_Text &= "¦Please re-open the Judging Panels form and move the Chief Judge"
            Msg_Text &= "¦to the last position, then return here to re-run this analysis.¦"
            Msg_Text &= "¦All other judge numbers can remain unchanged."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"

            Call ShowMessage(Me)
            Exit Sub

        End Try

ThishereSeven:

        ' Point 7 resumes here, so the column headings are repeated on every page of the list, and
        ' OK and Zeros are reset with them.
        e.Graphics.DrawString("Pilots not ranked correctly", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 12
        e.Graphics.DrawString("Judge raw", FntArial_06I, Brushes.Black, PmrgL + 250, PmrgT + Yadd)
        e.Graphics.DrawString("Bias", FntArial_06I, Brushes.Black, PmrgL + 309, PmrgT + Yadd)
        e.Graphics.DrawString("Panel", FntArial_06I, Brushes.Black, PmrgL + 355, PmrgT + Yadd)
        e.Graphics.DrawString("Score", FntArial_06I, Brushes.Black, PmrgL + 430, PmrgT + Yadd)
        e.Graphics.DrawString("Judge", FntArial_06I, Brushes.Black, PmrgL + 493, PmrgT + Yadd)
        e.Graphics.DrawString("Panel", FntArial_06I, Brushes.Black, PmrgL + 553, PmrgT + Yadd)
        e.Graphics.DrawString("Rank", FntArial_06I, Brushes.Black, PmrgL + 628, PmrgT + Yadd)
        e.Graphics.DrawString("RI value", FntArial_06I, Brushes.Black, PmrgL + 700, PmrgT + Yadd)
        e.Graphics.DrawString("Percent", FntArial_06I, Brushes.Black, PmrgL + 770, PmrgT + Yadd)
        e.Graphics.DrawString("RI elements ranked by", FntArial_06I, Brushes.Black, PmrgL + 835, PmrgT + Yadd)
        Yadd += 10
        e.Graphics.DrawString("Pilot", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString("Team", FntArial_06I, Brushes.Black, PmrgL + 127, PmrgT + Yadd)
        e.Graphics.DrawString("A/c type", FntArial_06I, Brushes.Black, PmrgL + 161, PmrgT + Yadd)
        e.Graphics.DrawString("Norm score", FntArial_06I, Brushes.Black, PmrgL + 245, PmrgT + Yadd)
        e.Graphics.DrawString("Hi / Lo", FntArial_06I, Brushes.Black, PmrgL + 300, PmrgT + Yadd)
        e.Graphics.DrawString("FPS score", FntArial_06I, Brushes.Black, PmrgL + 340, PmrgT + Yadd)
        e.Graphics.DrawString("difference", FntArial_06I, Brushes.Black, PmrgL + 414, PmrgT + Yadd)
        e.Graphics.DrawString("rank", FntArial_06I, Brushes.Black, PmrgL + 500, PmrgT + Yadd)
        e.Graphics.DrawString("rank", FntArial_06I, Brushes.Black, PmrgL + 560, PmrgT + Yadd)
        e.Graphics.DrawString("difference", FntArial_06I, Brushes.Black, PmrgL + 612, PmrgT + Yadd)
        e.Graphics.DrawString("per pilot", FntArial_06I, Brushes.Black, PmrgL + 700, PmrgT + Yadd)
        e.Graphics.DrawString("of total", FntArial_06I, Brushes.Black, PmrgL + 775, PmrgT + Yadd)
        e.Graphics.DrawString("decreasing size", FntArial_06I, Brushes.Black, PmrgL + 835, PmrgT + Yadd)
        Yadd += 16

        OK = True
        Zeros = 0

        ' Mid takes the three characters before the last one, so a JudgeType ending "(ABC)" gives
        ' ABC.
        Jteam = Mid(JudgeType, Len(JudgeType) - 3, 3)       ' Get the Judge team if one there
        PrintBGthisline = False

ThishereEight:

        ' A row whose rank difference in column 8 is zero prints in italic. The "Pilots ranked
        ' correctly" heading goes above the first such row on the page, and setting Zeros to 12
        ' stops it printing again on that page.
        If Val(RI_ReportData(Ps, 8)) = 0 Then
            Fnt = FntArial_07I
            OK = False
        Else
            Fnt = FntArial_07R
        End If

        If OK = False And Zeros = 0 Then
            Zeros = 12
            Yadd += Zeros
            e.Graphics.DrawString("Pilots ranked correctly", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 20
        End If

        JudgeOK = False
        Call BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, 808, 13)

        Wdstr2 = RI_ReportData(Ps, 1)                        ' First col is Pilot name

        PaxNum = System.Array.IndexOf(VpList, Wdstr2)
        If PaxNum > 0 Then
            Wdstr2 &= " ♦ "                                       ' Identify in list that pilot is a VP
        End If
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL, PmrgT + Yadd)

        ' Column 0 holds the team in its first three characters and the Hi/Lo flag in its last
        ' three. A non-empty team equal to Jteam boxes the pilot's name and team.
        Wdstr2 = Trim(Microsoft.VisualBasic.Left(RI_ReportData(Ps, 0), 3))              ' Team 3-character code
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL + 128, PmrgT + Yadd)

        If Trim(Microsoft.VisualBasic.Left(RI_ReportData(Ps, 0), 3)) > Nothing And Microsoft.VisualBasic.Left(RI_ReportData(Ps, 0), 3) = Jteam Then JudgeOK = True

        Wdstr2 = RI_ReportData(Ps, 2)
        WideStr = GetStringWide(Fnt, Wdstr2)
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL + 160, PmrgT + Yadd)

        ' Columns 3 and 4 are right-aligned under their headings at 300 and 390.
        Wdstr2 = RI_ReportData(Ps, 3)
        WideStr = GetStringWide(Fnt, Wdstr2)
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL + 300 - WideStr, PmrgT + Yadd)

        HiLoStr = Trim(Microsoft.VisualBasic.Right(RI_ReportData(Ps, 0), 3))
        ' An empty flag prints as "- ", and Lo is moved 2 to the right.
        If HiLoStr = Nothing Then

            HiLoStr = "- "

        End If
        WideStr = GetStringWide(Fnt, HiLoStr)
        If HiLoStr = "Lo" Then WideStr -= 2
        e.Graphics.DrawString(HiLoStr, Fnt, Brushes.Black, PmrgL + 330 - WideStr, PmrgT + Yadd)

        Wdstr2 = RI_ReportData(Ps, 4)
        WideStr = GetStringWide(Fnt, Wdstr2)
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL + 390 - WideStr, PmrgT + Yadd)

        Wdstr2 = Format(CDbl(RI_ReportData(Ps, 5)), Df2)       ' Score
        WideStr = GetStringWide(Fnt, Wdstr2)
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL + 462 - WideStr, PmrgT + Yadd)

        Wdstr2 = RI_ReportData(Ps, 6)       ' Judge Rank
        WideStr = GetStringWide(Fnt, Wdstr2)
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL + 522 - WideStr, PmrgT + Yadd)

        Wdstr2 = RI_ReportData(Ps, 7)       ' Panel Rank
        WideStr = GetStringWide(Fnt, Wdstr2)
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL + 582 - WideStr, PmrgT + Yadd)

        Wdstr2 = RI_ReportData(Ps, 8)       ' Judge-Panel Rank
        WideStr = GetStringWide(Fnt, Wdstr2)
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL + 655 - WideStr, PmrgT + Yadd)

        ' When the RI value is zero and the rank difference is exactly "0", a padded zero replaces
        ' the formatted number. Its width was measured from the formatted text first, so the zero
        ' starts where the number would have.
        Wdstr2 = Format(CDbl(RI_ReportData(Ps, 9)), Df3)       ' Level of RI
        WideStr = GetStringWide(Fnt, Wdstr2)
        If Val(Wdstr2) = 0 And RI_ReportData(Ps, 8) = "0" Then
            Wdstr2 = "0     "
        End If
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL + 741 - WideStr, PmrgT + Yadd)

        ' Get RIbarMax here to set the bar chart

        If Ps = Pr Then RIbarMax = CDbl(RI_ReportData(Ps, 9))

        ' RIbarMax is set from the first pilot row Pr and kept outside this method, so rows on
        ' later pages use the same scale. A row's bar is 80 × its RI value / RIbarMax: 0.10
        ' against 0.40 gives 20 pixels.
        If CDbl(RI_ReportData(Ps, 9)) > 0 And RIbarMax > 0 Then
            BarPms = 80 * (CDbl(RI_ReportData(Ps, 9)) / RIbarMax)                    ' Figure Bar value for possible plotting
        Else
            BarPms = 0
        End If

        Wdstr2 = Format(CDbl(RI_ReportData(Ps, 10)) * 100, Df2) & "%"
        WideStr = GetStringWide(Fnt, Wdstr2)
        ' The percent column gets the same padded zero when the share is zero.
        If CDbl(RI_ReportData(Ps, 10)) = 0 Then
            Wdstr2 = "0     "
        End If
        e.Graphics.DrawString(Wdstr2, Fnt, Brushes.Black, PmrgL + 812 - WideStr, PmrgT + Yadd)
        If JudgeOK = True Then
            DrawRoundedRectangle(e, PmrgL - 3, PmrgT + Yadd, 157, 11, 3, 2)
        End If

        ' Only positive bar lengths are drawn. A rank difference starting + gives style 3 and any
        ' other gives 2, and JudgeOK is passed to DrawBar for the own-team row.
        If BarPms > Nothing Then
            If RI_ReportData(Ps, 8).StartsWith("+") Then
                BoxHgt = 3
            Else
                BoxHgt = 2
            End If
            DrawBar(e, PmrgL + 837, PmrgT + Yadd + 2, BarPms, 6, BoxHgt, False, 0, False, JudgeOK, True)
        End If

        Yadd += 14

        ' A break is taken only when a further row remains. Ps is advanced first so that point 7
        ' resumes at the next row, and the last row always goes on to the totals.
        If Yadd + 50 > PrintMaxHeight Then

            If Ps + 1 <= Pt Then
                Ps += 1
                Yadd += 17
                PageCount += 1
                Yadd += 10
                Call PagePrintedAtOn(e)
                e.Graphics.DrawString("Judge " & JudgeNum & " - " & Trim(JudgeType) & " . . . . continued on next page", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
                e.HasMorePages = True
                Exit Sub
            End If

        End If


        Ps += 1
        If Ps <= Pt Then GoTo ThishereEight

        Yadd += 6

        ' The totals line prints Jri as read from the block header, and 100% in the percent
        ' column.
        e.Graphics.DrawString("Total Index:", FntArial_07B, Brushes.Black, PmrgL + 610, PmrgT + Yadd)     ' set Judge's rank
        Wdstr2 = Jri
        WideStr = GetStringWide(FntArial_07B, Wdstr2)
        e.Graphics.DrawString(Wdstr2, FntArial_07B, Brushes.Black, PmrgL + 740 - WideStr, PmrgT + Yadd)
        WideStr = GetStringWide(FntArial_07B, "100%")
        e.Graphics.DrawString("100%", FntArial_07B, Brushes.Black, PmrgL + 806 - WideStr, PmrgT + Yadd)


        ' Check for end of page printing point here
        Yadd += 25

        ' The totals need 50 below them; otherwise the next page starts at point 10, the chart
        ' step.
        If (Yadd + 50 > PrintMaxHeight) Then
            Yadd += 17
            PageCount += 1
            Yadd += 10
            Call PagePrintedAtOn(e)
            e.Graphics.DrawString("Judge " & JudgeNum & " - " & Trim(JudgeType) & " . . . . continued on next page", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
            RestartHere = 10        ' next restart Print point number should be 10
            e.HasMorePages = True
            Exit Sub
        End If

ThishereTen:

        TLAsUsed = 0                            ' Add up how many TLAs are present

        Jri = RoundNmbr(Jri, 2)

        For I = 1 To 41
            If RI_Compare(49, I) > Nothing Then
                TLAsUsed += 1
            End If
        Next

        If TLAsUsed < 1 Or RI_ReportReqd = False Then GoTo ThishereEleven_TeamsPrintHere

        ' The chart needs 200 of height. If that much is not left, point 8 resumes at
        ' ThishereEleven on the next page, reusing TLAsUsed and Jri, which are kept outside this
        ' method.
        If (Yadd + 200 > PrintMaxHeight) Then

            Yadd += 17
            PageCount += 1
            RestartHere = 8     ' next restart Print point number should be 8
            Yadd += 10
            Call PagePrintedAtOn(e)
            e.Graphics.DrawString("Judge " & JudgeNum & " - " & Trim(JudgeType) & " . . . . continued on next page", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.HasMorePages = True
            Exit Sub

        End If

ThishereEleven:

        ' Judge Pic Creation

        Call RiJudgeNationChart("J", JudgeName, Jteam, TLAsUsed, 0, Jri, 1, e, Yadd)

ThishereEleven_TeamsPrintHere:

        If RI_ReportReqd Then
            FooterType = 2 ' Type = 1 is Panel, = 2 is a judge
            FooterOfst = 0
            CalcType = RawShtInf(0, 8)
            Call FooterBuild("S" & SequenceNumber.ToString.PadLeft(2, "0"c))
            Call FooterPrint(sender, e)
        End If

        ' When another judge is listed, that judge's tables are built now and the next page begins
        ' at point 9, which advances Jpoint to that judge and builds the tables again before
        ' printing. With no judge left, HasMorePages is False and the job ends.
        RestartHere = 9
        If Jpoint + 1 <= UBound(JdgAnalysisList, 2) Then
            MarksOK = True
            JdgCpbToAnal = JdgAnalysisList(0, Jpoint + 1)
            Call CreateJudgeMainAnalysisTable(JdgCpbToAnal, SeqSel, Level, MarksOK, Pilots, JdgHeader, Jindx, Jcol, JudgeName, Jpoint, SeqHeader)
            Call CreateJudgeSubAnalysisTable(JdgCpbToAnal, MarksOK, JdgSa, JdgMa, Jcol, Jindx)
            e.HasMorePages = True
            PageCount += 1
            Exit Sub
        End If

        e.HasMorePages = False

        Exit Sub

ThishereNine:

        ' RestartHere goes back to 0 so that ThishereStart treats the next judge as a first pass,
        ' and that judge's first page is drawn on this same page.
        RestartHere = 0
        If Jpoint + 1 <= UBound(JdgAnalysisList, 2) Then
            Jpoint += 1
            JdgCpbToAnal = JdgAnalysisList(0, Jpoint)
            Call CreateJudgeMainAnalysisTable(JdgCpbToAnal, SeqSel, Level, MarksOK, Pilots, JdgHeader, Jindx, Jcol, JudgeName, Jpoint, SeqHeader)
            Call CreateJudgeSubAnalysisTable(JdgCpbToAnal, MarksOK, JdgSa, JdgMa, Jcol, Jindx)
            If MarksOK Then

                ' Only judges whose marks are valid are printed. Otherwise the next judge in
                ' the list is tried.
                GoTo ThishereStart

            Else
                GoTo ThishereNine
            End If

        Else
            ' Once the list is exhausted without a judge whose marks are valid, printing ends.
            e.HasMorePages = False
        End If

        Exit Sub

    End Sub

End Class
