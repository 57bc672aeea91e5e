Option Explicit On
Imports System.Drawing.Printing
Partial Friend Class Frm_ResultsReportPrint
    Inherits System.Windows.Forms.Form

    Private Sub Print_RankProgressReports(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles Print_RankProgReport.PrintPage
        Dim J As Integer
        Dim K As Integer
        Dim Nmtx As String
        Dim Rnk As String
        Dim Rtx As String
        Dim Stx As String
        Dim X As Integer
        Dim Z1 As String
        Dim ScVal As Double
        Dim Npos As String
        Dim HC As Integer
        Dim LvlCount As Integer
        Dim Rankdatafrom As Integer
        Dim X0 As Integer
        Dim Y0 As Integer
        Dim Xpo As Integer
        Dim Ypo As Integer
        Dim PenCls As Pen
        Dim BshClr As System.Drawing.Brush
        Dim PenLine As Pen
        Dim curv As Single
        Dim XN As Integer
        Dim YN As Integer
        Dim HChgs As Integer
        Rankdatafrom = UBound(AllDat)
        PenCls = New Pen(Brushes.Red)
        BshClr = Brushes.White
        PenLine = New Pen(Brushes.LightGray)
        Try
        curv = 0.5
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        PenCls.Width = 1
        'FOR EACH REPORT  AFTER THE FIRST PAGE
        Z1 = Combo_Reports.SelectedItem.ToString
        ' Drops the first 8 characters of the selected item. The item must be selected and at
        ' least 8 characters long, or Mid throws.
        RepNameDef = Trim(Mid(Z1, 9, Len(Z1) - 8))
        ' PrintPage runs once per page, and ReStartHere picks which page to draw. PrgRpts "1", "2"
        ' and "3" ask for the text page, the rank plot or the score plot alone. "4" is text and
        ' rank, "5" is text and score, "6" is rank and score, and "7" is all three. The first
        ' matching GoTo wins.
        Select Case ReStartHere

            Case 0                      'This executes once for each report
                If PrgRpts = "1" Or PrgRpts = "4" Or PrgRpts = "5" Or PrgRpts = "7" Then GoTo LayoutTextReport
                If PrgRpts = "2" Or PrgRpts = "4" Or PrgRpts = "6" Or PrgRpts = "7" Then GoTo Layout1
                If PrgRpts = "3" Or PrgRpts = "5" Or PrgRpts = "6" Or PrgRpts = "7" Then GoTo Layout2

            Case 1                      'Rank progress report entered for each pilot name & pos
                If PrgRpts = "2" Or PrgRpts = "4" Or PrgRpts = "6" Or PrgRpts = "7" Then GoTo Layout1
                If PrgRpts = "3" Or PrgRpts = "5" Or PrgRpts = "6" Or PrgRpts = "7" Then GoTo Layout2

            Case 2                      'Score progress report entered for each pilot name & pos
                If PrgRpts = "3" Or PrgRpts = "5" Or PrgRpts = "6" Or PrgRpts = "7" Then GoTo Layout2

            ' Any other ReStartHere value returns without drawing and leaves HasMorePages unset.
            Case Else
                Exit Sub

        End Select

        '=========================================================================================
LayoutTextReport:
        RnkNo = 1
        PageNum += 1
        HC = 0          'initialise the Half Cycle count to 0
        Stx = ""
        Nmtx = ""
        Rtx = ""
        Rpt_Header(sender, e)
        Yadd = -9
        e.Graphics.DrawString("Data is in rank order per cycle.  DRARATIA Pilot No's Red on 1st entry, Black in subsequent cycles, " &
                              "F/O steps " & CalcFrom & " to " & CalcUntil & " of " & Fpts, FntArial_07R, Brushes.Black,
                              PmrgL - 32, PmrgT + Yadd)
        Yadd = Yadd + 15
        PageCount = 1
        Hstep = 22
        RptColumnTexts(sender, e)
        PrintBGthisline = False
        Do
            Yadd = Yadd + 15
            BackgroundStrips(e, PmrgL - 26, PmrgT + Yadd, 200 + (Itns * Hstep), 13)
            ' Val drops leading zeros, for example "012" becomes "12", and PadLeft below restores
            ' three digits.
            Npos = Val(RnkPrg(Itns + 1, RnkNo))  'name pos is where the name no starts
            NameAndRank(Nmtx, Rtx, HC)           'get the name & rank for this cycle
            'Print the rank this cycle from cc=0 to the name pos,all black text for cyc 2 on
            For X = 1 To Itns                    'Rank this cycle, Pno, Pos, Name, Rank Chg
                ' An entry is red in the first column, or where it matches the entry in row Npts+1
                ' of the same column. Otherwise it is black.
                If X = 1 Or RnkPrg(X, RnkNo) = RnkPrg(X, Npts + 1) Then
                    e.Graphics.DrawString(RnkPrg(X, RnkNo), FntArial_08B, Brushes.Red,
                                           PmrgL - 52 + (X * Hstep), PmrgT + Yadd)
                    'print the red underscores if this pilot was in this position on cycle zero / 1
                    If X <= NumPts And RnkPrg(X, RnkNo) > "" Then
                        Xpo = PmrgL - 50 + (X * Hstep)
                        Ypo = PmrgT + Yadd + 12
                        e.Graphics.DrawLine(PenCls, New Point(Xpo, Ypo), New Point(Xpo + 18, Ypo))
                    End If

                Else
                    e.Graphics.DrawString(RnkPrg(X, RnkNo), FntArial_08R, Brushes.Black,
                                          PmrgL - 52 + (X * Hstep), PmrgT + Yadd)
                End If
            Next
            ' After the For loop X is Itns+1, so the columns that follow are placed one step past
            ' the last cycle.
            e.Graphics.DrawString(Rtx, FntArial_08I, Brushes.Black,
                                  PmrgL - 44 + (X * Hstep), PmrgT + Yadd) 'print rank change
            ' Column Itns+2 holds the pilot number and Itns+1 the name pos. The same layout is
            ' read in the plot below.
            Rnk = RnkPrg(X + 1, RnkNo)
            Stx = GetStringWide(FntArial_07R, Rnk)
            e.Graphics.DrawString(Rnk, FntArial_08R, Brushes.Black,
                 PmrgL + 22 - Val(Stx) + (X * Hstep), PmrgT + Yadd)    'print the pilot number

            e.Graphics.DrawString(Npos.PadLeft(3, "0"c), FntArial_08R, Brushes.Black,
                 PmrgL + 26 + (X * Hstep), PmrgT + Yadd)    'print the name pos
            e.Graphics.DrawString(Nmtx, FntArial_08R, Brushes.Black,
                 PmrgL + 53 + (X * Hstep), PmrgT + Yadd)    'print the pilot name
            RnkNo += 1
            ' The body runs once before this test, so at least one row is drawn even when Npts is
            ' 0.
            If RnkNo > Npts Then Exit Do
        Loop
        Rpt_Footer(sender, e)
        Yadd += 12
        PagePrintedAtOn(e)
        ' Only the text-only choice ends here. Every other choice goes on to a plot page.
        Select Case PrgRpts
            Case "1"
                e.HasMorePages = False
            Case Else
                ReStartHere = 1
                PageCount += 1
                e.HasMorePages = True
        End Select
        Exit Sub

        '=========================================================================================
Layout1:
        'Draw the Plot with a pen for each rank for each cycle
        e.Graphics.DrawString("Progression of Pilot Rankings Report: " & RepNameDef & ", " & NameEvent, FntArial_09B,
                         Brushes.Black, PmrgL - 32, PmrgT - 25)
        Yadd = 6
        RnkNo = 1
        Hstep = 22
        HC = 0          'initialise the Half Cycle count to 0
        RptColumnTexts(sender, e)
        Yadd = -9
        e.Graphics.DrawString("Data is in rank order per cycle, F/O steps " &
               CalcFrom & " to " & CalcUntil & " of " & Fpts, FntArial_07R, Brushes.Black, PmrgL - 32, PmrgT + Yadd)
        Yadd = Yadd + 25
        ' The latest cycle sits on the last grid column. For example, Itns=5 gives PmrgL+70 here
        ' and in DrawGrid. Lines are then drawn right to left, back through the cycles.
        Xpo = PmrgL - 40 + Itns * Hstep
        X0 = Xpo
        Ypo = PmrgT + Yadd + 15
        Y0 = Ypo

        '... DRAW THE GRID ON THE PLOT
        OK = True        'Draw the grid lines
        DrawGrid(sender, e, PenLine, Ypo)

        '... PLOT DATA FOR A PILOT AND NAME
        LvlCount = 0
        PenLine.Width = 2
        Nmtx = ""
        Rtx = ""
        Stx = ""
        Do
            ' GetPenColour sets BshClr as well, so the line, dots and texts of one pilot share a
            ' colour.
            PenLine.Brush = GetPenColour(LvlCount, BshClr)
            Yadd = Yadd + 15
            NameAndRank(Nmtx, Rtx, HC)
            Xpo = X0
            ' Each rank is 15 units lower. For example, rank 4 plots at Y0 + 45.
            Ypo = Y0 + ((RnkNo - 1) * 15)
            Dim RectCir As New Rectangle(Xpo - 4, Ypo - 3, 6, 6)
            e.Graphics.FillEllipse(BshClr, RectCir)                  'on latest cycle
            e.Graphics.DrawString(Rtx, FntArial_08R, BshClr,
                                  PmrgL - 45 + ((Itns + 1) * Hstep), PmrgT + Yadd - 7)
            Rnk = RnkPrg(Itns + 2, RnkNo)
            Stx = GetStringWide(FntArial_07R, Rnk)
            e.Graphics.DrawString(Rnk, FntArial_08R, BshClr,
                                  PmrgL + 22 - Val(Stx) + ((Itns + 1) * Hstep), PmrgT + Yadd - 7)
            Npos = RnkPrg(Itns + 1, RnkNo)
            e.Graphics.DrawString(Npos & "  " & Nmtx, FntArial_08R, BshClr,
                                  PmrgL + 25 + ((Itns + 1) * Hstep), PmrgT + Yadd - 7)


            ' Exit For leaves only the K search. A column where the pilot is not found leaves Xpo
            ' unchanged, and the search goes on in the next column.
            For J = Itns - 1 To 1 Step -1                  'Start previous half cycle and work back through the data
                For K = 1 To Npts
                    If RnkPrg(J, K) = "" Then                   'could be an extra pilot added with zero rank change
                        Dim RectCir1 As New Rectangle(Xpo - 4, Ypo - 3, 6, 6)
                        e.Graphics.FillEllipse(BshClr, RectCir1)
                        Exit For
                    End If
                    ' Npos here is the raw string, so the match is by exact text.
                    If RnkPrg(J, K) = Npos Then                 'Spin through the data to get the rank number
                        XN = Xpo - Hstep
                        YN = Y0 + ((K - 1) * 15)
                        e.Graphics.DrawLine(PenLine, New Point(Xpo, Ypo), New Point(XN, YN))               ' Then plot this point
                        Xpo = XN
                        Ypo = YN
                        If J = 1 Then
                            Dim RectCir2 As New Rectangle(Xpo - 4, Ypo - 3, 6, 6)
                            e.Graphics.FillEllipse(BshClr, RectCir2)
                        End If
                        Exit For
                    End If
                Next
            Next
            LvlCount += 1
            ' Only ten colours exist, so pilot 11 reuses the colour of pilot 1.
            If LvlCount = 10 Then LvlCount = 0
            RnkNo += 1
            If RnkNo > Npts Then Exit Do
        Loop

        Yadd = Yadd - 7
        Rpt_Footer(sender, e)
        Yadd = Yadd + 12
        PagePrintedAtOn(e)

        ' After the rank plot, choices that include the score plot go on to it.
        Select Case PrgRpts
            Case "3", "5", "6", "7"                     'do this report
                ReStartHere = 2
                PageCount += 1
                e.HasMorePages = True
                Exit Sub
            Case Else
                e.HasMorePages = False
                Exit Sub
        End Select

        '=========================================================================================
Layout2:
        'To create the pilot scores plot for each pilots name and pos of name
        e.Graphics.DrawString("Progression of Pilot Scores Report: " & RepNameDef & ", " & NameEvent, FntArial_09B,
                             Brushes.Black, PmrgL - 32, PmrgT - 25)
        Yadd = 6
        Hstep = 22
        RptColumnTexts(sender, e)
        Yadd = -9
        e.Graphics.DrawString("Data is in scores order per cycle, F/O steps " &
               CalcFrom & " to " & CalcUntil & " of " & Fpts, FntArial_07R, Brushes.Black, PmrgL - 32, PmrgT + Yadd)
        Yadd = Yadd + 25
        Xpo = PmrgL - 40 + Itns * Hstep
        X0 = Xpo
        Ypo = PmrgT + Yadd + 15
        Y0 = Ypo

        '... DRAW THE GRID ON THE PLOT
        PgHt = 610
        ' The plot is at least 610 high and grows to 15 per pilot. For example, LoPilot 50 gives
        ' 750.
        If PgHt < LoPilot * 15 Then PgHt = LoPilot * 15
        ' HiScore must exceed LoScore. For example, PgHt 610 with HiScore 100 and LoScore 50 gives
        ' ScVal 12.2, so a score of 75 plots at Y0 + 305.
        ScVal = PgHt / (HiScore - LoScore)
        ' OK must be set before DrawGrid, which reads it. It is reused as a loop flag further
        ' down.
        OK = False        'Draw the grid lines
        DrawGrid(sender, e, PenLine, Ypo)

        '... PLOT DATA FOR A PILOT AND NAME
        LvlCount = 0
        PenLine.Width = 2
        RnkNo = 1
        HC = 0          'initialise the Half Cycle count to 0
        Nmtx = ""
        Rtx = ""
        Stx = ""
        Do
            Npos = AllDat(Rankdatafrom - 2, RnkNo) 'get the name pos
            NameAndRank(Nmtx, Rtx, HC)          'get the name & rank
            Rnk = AllDat(Rankdatafrom - 1, RnkNo) 'get the score
            ' The loop ends at the first pilot whose score is non-numeric or below LoScore, so no
            ' later pilot is plotted.
            If Val(Rnk) < LoScore Or Not IsNumeric(Rnk) Then
                e.Graphics.DrawString("Scores less than 50% are not shown", FntArial_08I, Brushes.Black,
                                      PmrgL - 45 + ((Itns + 1) * Hstep), PmrgT + Yadd + 20)
                Exit Do
            End If
            PenLine.Brush = GetPenColour(LvlCount, BshClr)
            Yadd = Yadd + 15
            Xpo = X0
            Ypo = Y0 + ((HiScore - Val(Rnk)) * ScVal)
            e.Graphics.DrawString(Rtx, FntArial_08R, BshClr,
                                  PmrgL - 45 + ((Itns + 1) * Hstep), PmrgT + Yadd - 7)
            Rnk = Format(Val(Rnk), Df2)
            Stx = GetStringWide(FntArial_07R, Rnk)
            e.Graphics.DrawString(Rnk, FntArial_08R, BshClr,
                                  PmrgL + 22 - Val(Stx) + ((Itns + 1) * Hstep), PmrgT + Yadd - 7)

            e.Graphics.DrawString(Npos & "  " & Nmtx, FntArial_08R, BshClr,
                                  PmrgL + 25 + ((Itns + 1) * Hstep), PmrgT + Yadd - 7)

            ' add a small circle on the current cycle point
            Dim RectCir As New Rectangle(Xpo - 4, Ypo - 3, 6, 6)
            e.Graphics.FillEllipse(BshClr, RectCir)

            HChgs = 0
            ' PtRoute has Itns+1 slots. Each earlier cycle that matches uses one slot, so the
            ' matched cycles must not exceed Itns.
            Dim PtRoute(Itns) As Point
            PtRoute(HChgs) = New Point(Xpo - 1, Ypo)    'Set point for the latest Rnk=0 score
            ' Rows come in pairs. Row J-1 holds the name pos and row J holds the score for one
            ' earlier cycle, working back two rows at a time.
            For J = Rankdatafrom - 3 To 0 Step -2
                OK = False
                For K = 1 To Npts               ' look for the previous cycle having the same name pos
                    If AllDat(J - 1, K) = Npos Then
                        HChgs += 1                  'accumulate a count of the Half Cycle changes
                        Xpo -= Hstep
                        Rnk = AllDat(J, K)          'Rnk holds the points score
                        Ypo = Y0 + ((HiScore - Val(Rnk)) * ScVal)
                        PtRoute(HChgs) = New Point(Xpo - 1, Ypo)    'Set point for the next half cycle
                        OK = True
                        Exit For
                    End If
                Next
                ' The route ends at the first cycle without this pilot once at least one match has
                ' been found. OK is cleared so the dot is not drawn a second time below.
                If Not OK And HChgs > 0 Then
                    Dim RectCir2 As New Rectangle(Xpo - 4, Ypo - 3, 6, 6)
                    e.Graphics.FillEllipse(BshClr, RectCir2)  'put small cirle on start of the route
                    OK = False
                    Exit For
                End If
            Next

            ' OK is still True only when the last searched cycle matched, which means the route
            ' ran all the way back.
            If OK Then
                Dim RectCir2 As New Rectangle(Xpo - 4, Ypo - 3, 6, 6)
                e.Graphics.FillEllipse(BshClr, RectCir2)    'put small cirle on start of the route
            End If

            'create a curved line thru all points on this route through history of this pilot & rank
            ReDim Preserve PtRoute(HChgs)
            ' DrawCurve needs at least two points, hence HChgs > 0. The ReDim above trims the
            ' unused slots, which would otherwise plot as (0,0).
            If HChgs > 0 Then e.Graphics.DrawCurve(PenLine, PtRoute, curv)

            LvlCount += 1
            If LvlCount = 10 Then LvlCount = 0
            RnkNo += 1
            If RnkNo > Npts Then Exit Do

        Loop

        ' The footer is placed below the full plot height, not below the last pilot row.
        Yadd = PgHt + 30
        Rpt_Footer(sender, e)
        Yadd = Yadd + 12
        PagePrintedAtOn(e)
        ' The score plot is always the last page.
        e.HasMorePages = False
        Finally
            PenCls.Dispose()
            PenLine.Dispose()
        End Try

    End Sub

    Private Sub NameAndRank(ByRef Pname As String, ByRef Rnk As String, ByRef HCofst As Integer)
        'uses HC =0 for entry to cycle 2 on first name/pos (Itns=2) else =1 for the 2nd cycle (Itns=3)
        Try
            ' Errors are swallowed. Pname and Rnk then keep the values they held before, which in
            ' the calling loops are the previous pilot's.
            Dim PosNo As Integer = Val(RnkPrg(Itns + 1, RnkNo))  'name pos is where the name no starts
            Pname = GetxSomeName("pilot", PosNo)
            ' Callers here pass HC = 0, so Rnk equals RnkNo.
            Rnk = RnkNo - HCofst                'name rank for this cycle
            ' Pads one-digit ranks so they line up, for example "7" becomes "  7".
            If Val(Rnk) < 10.0 Then Rnk = "  " & Rnk
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DrawGrid(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs, PenLine As Pen, Vpnt0 As Integer)
        Dim X As Integer
        Dim Y As Integer
        PenLine.Width = 1
        PenLine.SetLineCap(System.Drawing.Drawing2D.LineCap.Round, System.Drawing.Drawing2D.LineCap.Round, System.Drawing.Drawing2D.DashCap.Round)

        ' True draws the rank grid, one row per pilot. False draws the taller score grid with
        ' columns only.
        If OK Then  'do the columns with 1 per cycle change
            ' For example, Npts 20 gives columns ending at Vpnt0 + 290.
            Y = Vpnt0 + (Npts * 15) - 10
        Else        'do the columns with a line every new cycle
            Y = PgHt + 100
        End If
        For X = 1 To Itns           'draw the vertical columns
            e.Graphics.DrawLine(PenLine, New Point(PmrgL - 18 + ((X - 1) * Hstep), Vpnt0 - 7),
                                New Point(PmrgL - 18 + ((X - 1) * Hstep), Y))

        Next

        If Not OK Then Exit Sub
        For X = 1 To Npts       'draw the horizontal rows
            e.Graphics.DrawLine(PenLine, New Point(PmrgL - 26, Vpnt0 + ((X - 1) * 15)),
                                New Point(PmrgL - 24 + (Itns * Hstep) - 8, Vpnt0 + ((X - 1) * 15)))
        Next

    End Sub

    ''' <summary>
    ''' A Cno outside 0 to 9 returns BshClr unchanged.
    ''' </summary>
    Private Function GetPenColour(Cno As Integer, ByRef BshClr As Brush)
        Select Case Cno
            Case 0
                BshClr = Brushes.DarkTurquoise
            Case 1
                BshClr = Brushes.DarkOrange
            Case 2
                BshClr = Brushes.Black
            Case 3
                BshClr = Brushes.DarkOrchid
            Case 4
                BshClr = Brushes.LimeGreen
            Case 5
                BshClr = Brushes.Blue
            Case 6
                BshClr = Brushes.Red
            Case 7
                BshClr = Brushes.Teal
            Case 8
                BshClr = Brushes.Magenta
            Case 9
                BshClr = Brushes.Gray
        End Select
        Return BshClr
    End Function

    Private Sub Rpt_Header(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)
        '... PAGE HEADINGS
        e.Graphics.DrawString("Progression of Pilot Ranking - Text Report: " & RepNameDef & ", " & NameEvent, FntArial_09B,
                          Brushes.Black, PmrgL - 32, PmrgT - 25)
    End Sub

    Private Sub RptColumnTexts(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim offst As Integer
        offst = 41

        If Hstep < 25 Then offst = 48
        Dim X As Integer
        ' X ends at CalcFrom+Itns, which places the heading one column past the last step number.
        For X = CalcFrom To CalcFrom + Itns - 1     'shows F/O steps numbers board on one sheet
            e.Graphics.DrawString(X, FntArial_07I, Brushes.Black,
               PmrgL - offst + ((X - CalcFrom + 1) * Hstep), PmrgT + Yadd + 1)
        Next
        e.Graphics.DrawString("Rank    Scores    Pno   Name", FntArial_07I, Brushes.Black,
                         PmrgL - 51 + ((X - CalcFrom + 1) * Hstep), PmrgT + Yadd + 1)
    End Sub

    Private Sub Rpt_Footer(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Yadd = Yadd + 20
        Dim X As Integer
        Dim All As Integer = 0
        ' Column 1 has no change, so the totals start at cycle 2. Row 0 of RnkPrg holds the change
        ' counts per cycle.
        For X = 2 To Itns           'create a line showing the rank changes thru each cycle
            Dim rnkx = RnkPrg(0, X)
            ' A blank entry prints "  -" and adds 0 to the total, since Val of an empty string is
            ' 0.
            If rnkx > Nothing Then
                If Val(rnkx) < 10.0 Then rnkx = "  " & rnkx
            Else
                rnkx = "  -"
            End If
            e.Graphics.DrawString(rnkx, FntArial_07I, Brushes.Black,
                    PmrgL - 52 + (X * Hstep), PmrgT + Yadd)
            All += Val(RnkPrg(0, X))    'accumulate this cycles rank change
        Next
        e.Graphics.DrawString("Total rank changes: " & All, FntArial_07I, Brushes.Black,
                        PmrgL - 44 + (X * Hstep), PmrgT + Yadd)
        Yadd = Yadd + 16
        Dim SdFg As String = GetX("fps1_figsd")                     'rep the start of FPS
        Dim SdSq As String = GetX("fps1_seqsd")
        Dim Mng As String = GetX("fps1_mingroup")
        Dim Tfre As String = GetX("fps1_knownpc")
        Dim Tunk As String = GetX("fps1_unkwnpc")
        ValidatexFPSstatus()
        Dim Fpsx As String
        Dim ugAllCalc As String
        ' The recalc details are shown only when fps2_on is not "N" and FPS2 is off.
        If GetX("fps2_on") <> "N" And FPS2 = False Then
            Fpsx = "  ReCalc at " & GetX("fps1_trigger")
            Fpsx = Fpsx & "  Free=" & Tfre
            Fpsx = Fpsx & "  Unk=" & Tunk
        Else
            Fpsx = "  Recalc is Off"
        End If
        If FPS2 Then
            ugAllCalc = "Using proportional FPS2:  FigSDLo=" & SdFigLo & "  FigSDHi=" & SdFigHi & "  ScoreSDLo=" & SdSeqLo & "  ScoreSDHi=" & SdSeqHi
        Else
            ugAllCalc = "Using normal FPS:  FigSD=" & SdFg & "  ScoreSD=" & SdSq
        End If
        ugAllCalc = ugAllCalc & "  MinRows=" & Mng & Fpsx
        Dim Paper As String
        Paper = PprSze.Kind.ToString
        ' The paper name is shown only when it is not A4, for example "Letter".
        If Paper <> "A4" Then ugAllCalc = ugAllCalc & "  Paper=" & Paper
        e.Graphics.DrawString(ugAllCalc, FntArial_07I, Brushes.Black, PmrgL - 23, PmrgT + Yadd)

    End Sub

End Class
