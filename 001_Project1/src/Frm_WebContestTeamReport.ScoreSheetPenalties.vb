' Fills the penalties and totals part of the HTML score-sheet template held in TxPensToEnd, then
' joins all the sheet parts into TxFinalSheet. When penalties apply, one row template cut from the
' text is copied in before the <!--P4--> marker once per penalty, and its PnTxt, PnDat and PnCst
' placeholders are filled in. Penalty counts and marks come from PilotMarks for the row picked by
' JdgCpb, while labels, values and bounds come from RawShtInf. The running sum in TtlPen then
' feeds the penalty text, the subtotal, FinalScore and the percentage. The other sheet parts must
' already be built, because the last step concatenates them.
Imports System.Text
Imports VB = Microsoft.VisualBasic
Partial Public Class Frm_WebContestTeamReport
    Inherits System.Windows.Forms.Form
    Private Sub ScoreSheetPenalties()
        Dim d1 As Integer, P3 As Integer, P4 As Integer, Nm As String, Res As String, Rsp As String, Fd As String, St As String, Val2 As Double
        Dim TotPen As Double, Dwnr As Double, Up As Double, Vt As Double, PltMk As Double
        ' And binds tighter than Or, so this branch runs when flag 81 is not "Y", or when both
        ' penalty counts are zero.
        If Mid(Flags, 81, 1) <> "Y" Or Val(RawShtInf(0, 3)) = 0 And Val(RawShtInf(0, 4)) = 0 Then ' No penalties set.
            P3 = InStr(TxPensToEnd, "<!--P3-->", CompareMethod.Text)
            P4 = InStr(TxPensToEnd, "<!--P4-->", CompareMethod.Text)
            ' Left keeps the "<" at P3 and Right starts just after P4's "<". The result drops the
            ' P3 marker and its block but leaves the <!--P4--> marker whole.
            TxPensToEnd = VB.Left(TxPensToEnd, P3) & VB.Right(TxPensToEnd, Len(TxPensToEnd) - P4)
        Else ' Penalties to be recorded
            Dim PnSng As Boolean
            Dim PnLine As Boolean
            P3 = InStr(TxPensToEnd, "<!--P31-->", CompareMethod.Binary)
            P4 = InStr(TxPensToEnd, "<!--P4-->", CompareMethod.Binary)
            ' Fd is the row template: from the <!--P31--> marker up to, but not including,
            ' <!--P4-->. Every inserted copy therefore carries that marker too.
            Fd = Mid(TxPensToEnd, P3, P4 - P3)
            Rsp = ""
            Res = ""
            If Val(RawShtInf(0, 3)) > 0 Then
                TtlPen = 0
                ' The first two characters of RawShtInf(1,1) choose the PilotMarks row that both
                ' penalty blocks read.
                JdgCpb = Val(VB.Left(RawShtInf(1, 1), 2))
                d1 = 1
                Do
                    If RawShtInf(2, 3 + d1) > "" Then
                        ' A new row copy is added only when no PnTxt placeholder is left unfilled,
                        ' so an unfilled row already in the text is reused first.
                        If InStr(TxPensToEnd, "PnTxt", 0) = 0 Then
                            Val2 = InStr(TxPensToEnd, "<!--P4-->", 0)
                            St = Fd : Rsp = VB.Left(TxPensToEnd, Val2 - 1)
                            Res = VB.Right(TxPensToEnd, Len(TxPensToEnd) - Val2 + 1)
                            If PnSng Then PnSng = False Else PnSng = True
                            TxPensToEnd = Rsp & St & Res
                        End If
                        Val2 = Val(PilotMarks(JdgCpb, 23 + d1))
                        Dwnr = Val(RawShtInf(3, 3 + d1))
                        ' The first three characters of the stored label are dropped before it is
                        ' indented for display.
                        St = Microsoft.VisualBasic.Right(RawShtInf(2, 3 + d1), Len(RawShtInf(2, 3 + d1)) - 3)
                        St = "&nbsp; &nbsp; &nbsp; " & St
                        Select Case Val2
                            Case 0
                                ' For example, a count of 2 with a value of 10 shows "2 x 10" and
                                ' a cost of "20.00". A zero count shows "-".
                                Rsp = "-" : Res = Val2 * Dwnr
                            Case Else
                                Rsp = Val2 & " x " & Dwnr : Res = Val2 * Dwnr
                        End Select
                        TxPensToEnd = TxReplace(TxPensToEnd, "PnTxt", "   " & St, 1)
                        TxPensToEnd = TxReplace(TxPensToEnd, "PnDat", Rsp, 1)
                        TxPensToEnd = TxReplace(TxPensToEnd, "PnCst", Res & ".00", 1)
                        If Val2 > 0 Then TtlPen += Val2 * Dwnr
                    End If
                    d1 += 1
                Loop Until d1 > 8
            End If
            If Val(RawShtInf(0, 4)) > 0 Then ' Pattern depth or KG misplacements
                d1 = 1
                Do ' Lines
                    Dwnr = Val(RawShtInf(3, 12 + (3 * (d1 - 1)))) ' Minimum marks
                    Up = Val(RawShtInf(3, 13 + (3 * (d1 - 1)))) ' Maximum marks
                    Vt = Val(RawShtInf(3, 14 + (3 * (d1 - 1)))) ' Per point deduction
                    PltMk = Val(PilotMarks(JdgCpb, 31 + d1)) ' Pilot's mark
                    PnLine = False
                    St = Fd
                    If d1 = 1 And PltMk > 0 Then
                        Val2 = InStr(TxPensToEnd, "<!--P4-->", 0)
                        Rsp = VB.Left(TxPensToEnd, Val2 - 1)
                        Res = VB.Right(TxPensToEnd, Len(TxPensToEnd) - Val2 + 1)
                        If PnSng Then PnSng = False Else PnSng = True
                        TxPensToEnd = Rsp & St & Res
                        PnLine = True
                        ' The penalty is how far the mark falls outside the [min, max] range. For
                        ' example, with min 3, max 5 and a mark of 7, the penalty is 2, and with a
                        ' deduction of 10 per point it costs 20.
                        If PltMk < Dwnr Then TotPen = Dwnr - PltMk Else If PltMk > Up Then TotPen = PltMk - Up Else TotPen = 0
                        TtlPen += TotPen * Vt
                    Else ' Must be a column - Line 2; Column 1
                        If d1 = 2 And Dwnr > 0 And Up > 0 And PilotMarks(JdgCpb, 31 + d1) > "" Then
                            ' If pilots score is less than the minimum then penalty is from pilot's score to minimum mark.
                            ' If pilots score is within the min and max bounds then no penalty is tallied. Don't check KG.
                            ' if pilot's score exceed both the lower and upper bounds, the upper bound is used against pilot's score
                            Val2 = InStr(TxPensToEnd, "<!--P4-->", 0)
                            Rsp = VB.Left(TxPensToEnd, Val2 - 1)
                            Res = VB.Right(TxPensToEnd, Len(TxPensToEnd) - Val2 + 1)
                            ' PnSng flips with each inserted row. Here a row inserted while it was
                            ' False gets the #ECF7FF background instead of #FFFFFF.
                            If PnSng Then PnSng = False Else St = St.Replace("#FFFFFF", "#ECF7FF") : PnSng = True
                            TxPensToEnd = Rsp & St & Res
                            PnLine = True
                            If PltMk < Dwnr Then TotPen = Dwnr - PltMk Else If PltMk > Up Then TotPen = PltMk - Up Else TotPen = 0
                            TtlPen += TotPen * Vt
                        ElseIf d1 = 2 And Dwnr = 0 And Up = 0 And PilotMarks(JdgCpb, 31 + d1) > "" Then ' No KG at all
                            Val2 = InStr(TxPensToEnd, "<!--P4-->", 0)
                            Rsp = VB.Left(TxPensToEnd, Val2 - 1)
                            Res = VB.Right(TxPensToEnd, Len(TxPensToEnd) - Val2 + 1)
                            If PnSng Then PnSng = False Else St = St.Replace("#FFFFFF", "#ECF7FF") : PnSng = True
                            TxPensToEnd = Rsp & St & Res
                            PnLine = True
                            ' With both bounds zero, the whole mark counts as penalty points.
                            TotPen = PltMk
                            TtlPen += TotPen * Vt ' Um, assume that all points are KG
                        End If
                    End If
                    If PnLine Then
                        Select Case TotPen
                            Case 0
                                Rsp = "-"
                            Case Else
                                Rsp = TotPen & " x " & Vt
                        End Select
                        If d1 = 1 Then St = Microsoft.VisualBasic.Right(RawShtInf(2, 12), Len(RawShtInf(2, 12)) - 3)
                        If d1 = 2 Then St = Microsoft.VisualBasic.Right(RawShtInf(2, 15), Len(RawShtInf(2, 15)) - 3)
                        St = "&nbsp; &nbsp; &nbsp; " & St
                        Res = TotPen * Vt
                        TxPensToEnd = TxReplace(TxPensToEnd, "PnDat", Rsp, 1)
                        TxPensToEnd = TxReplace(TxPensToEnd, "PnTxt", "   " & St, 1)
                        TxPensToEnd = TxReplace(TxPensToEnd, "PnCst", Res & ".00", 1)
                    End If
                    d1 += 1
                Loop Until d1 > 2
            End If
        End If
        TtlK = Val(RawShtInf(0, 10))                                ' the sequence's total K (figures and overall K's)
        ' The total K adds the sequence's stored K to two extra K values read through GetX, using
        ' keys built from the sequence number.
        TtlK += Val(GetX("seq" & Format(SequenceNumber, "00_kmaxdiff"))) + Val(GetX("seq" & Format(SequenceNumber, "00_kmaxsame")))
        ' The maximum points are ten per K, so a total K of 250 gives 2500.
        Nm = TtlK * 10.0
        If Min_wd = False Then TxPensToEnd = TxReplace(TxPensToEnd, "MxP", Nm, 1)
        Nm = TtlPltScore
        If Min_wd = False Then TxPensToEnd = TxReplace(TxPensToEnd, "Ptotal", Format(CDbl(Nm), Df2), 1)
        If TtlPen > 0 Then
            ' Min_wd chooses a shorter wording. It also skips the MxP and Ptotal replacements
            ' above.
            If Min_wd = True Then St = "Penalties = " & TtlPen Else St = "Minus " & TtlPen & " penalties"
        Else
            St = "No penalties"
        End If
        TxPensToEnd = TxReplace(TxPensToEnd, "PenTot", St, 1)
        Nm = TtlPltScore - TtlPen
        ' FinalScore keeps the score net of penalties, formatted with Df2.
        FinalScore = Format(CDbl(Nm), Df2)
        If TtlPen > 0 Then Nm = FinalScore Else Nm = ""
        Rsp = TtlPltScore - TtlPen
        TxPensToEnd = TxReplace(TxPensToEnd, "PsUbT", Format(CDbl(Rsp), Df2), 1)
        ' The percentage is the net score over the maximum. For example, a score of 2000 with 20
        ' in penalties and a total K of 250 gives 100 × 1980 / 2500 = 79.2.
        St = Format(100.0 * ((TtlPltScore - TtlPen) / (10 * TtlK)), Df2)
        TxPensToEnd = TxReplace(TxPensToEnd, "PrEfP", St, 1)
        TxPensToEnd = TxReplace(TxPensToEnd, "DRARATIA_ver", SoftVer, 1)
        ' The parts are joined in sheet order, with this penalties-and-totals text last.
        TxFinalSheet = TxUpperPart & TxFigHeader & TxRawMarks.ToString() & JscoreLine1 & TxRawScores & TxPensToEnd
    End Sub
End Class
