' Builds the team results grid from pilot results and leaves it in Module_Variables.TeamDat.
' GetTheReport runs the results calculation dialog and copies its matrix into PrtMtx. It keeps the
' pilots who have a team and pass the men/women filter, sorts them by team name and trims each
' team to TmaxSize members. It drops one-pilot teams and, if asked, short teams, then puts a total
' and an average on each team's first row. Full teams are ranked first ("F" labels) and short
' teams after them in the upper half ("S" labels). RemoveBlankArrayLines closes the gaps, and a
' last pass copies whole teams back in rank order.
Partial Public Class Frm_ResultsTeamPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TmaxSize is the team size used for trimming and for the short-team tests. ThisForm only
    ''' decides where the calculation dialog is positioned. The method returns before TeamDat is
    ''' touched if the calculation was aborted or OK was cleared. It sets NoCanDo when no pilot
    ''' qualifies.
    ''' </summary>
    Public Sub GetTheReport(ByVal Tfull As Boolean, ByVal TmaxSize As Integer, ByVal RepNo As Integer, ByVal ThisForm As String)
        Dim trueValue As Boolean = True
        ' These flags are read again after the calculation dialog closes, so they start from known
        ' values here.
        Module_Variables.NoCanDo = False
        Module_Variables.OK = True
        Module_Variables.SF_ThisRpt = False
        Module_Subs.GetSeqDtls(Module_Variables.ReportNmbr)
        Module_Subs.SeqData()
        MF_Both = CStr(Module_CtfToCtx.GetX(trep & "chkmforboth"))
        ' Any value other than B, M or F (either case for M and F) falls back to B, meaning both
        ' sexes. Lower-case m and f are kept and matched through UCase further down.
        If MF_Both <> "B" And MF_Both <> "M" And MF_Both <> "m" And MF_Both <> "F" And MF_Both <> "f" Then MF_Both = "B"
        ' Only a men-only or women-only report shows the warm-up panel and plays the sound before
        ' the calculation starts.
        If MF_Both <> "B" Then
            Pan_WarmUpMessage.Visible = True
            Pan_WarmUpMessage.Refresh()
            Module_Functions.DoSound("ting")
            Timer_WarmUp.Start()
        End If
        Module_Variables.Calc_FpKer = False
        Dim e, m, n, o, p, s, x, y, lastRow, secondCount, rowPtr As Integer
        Dim pilotSex, fullTeamsOnly, teamName, tmp, rawScore, cleanedScore, scoreText As String
        Dim scoreTotal, avgValue As Double
        Dim includePilot, swapped, trimmed, stopScan As Boolean
        Dim tempDat(,) As String
        ' The calculation dialog is placed at an offset from whichever form asked for the report.
        Select Case ThisForm
            Case "Team"
                Module_Variables.Xcalc = Me.Left + 150
                Module_Variables.Ycalc = Me.Top + 350
            Case Else
                Module_Variables.Xcalc = My.Forms.Frm_WebContestTeamReport.Left + 160
                Module_Variables.Ycalc = My.Forms.Frm_WebContestTeamReport.Top + 510
        End Select
        My.Forms.Frm_ResultsCalculate.Height = Module_Variables.ResCalcHt
        My.Forms.Frm_ResultsCalculate.ShowDialog()
        ' SF_ThisRpt was cleared above, so FctMtx is copied only if the calculation dialog set the
        ' flag. Clone gives PrtMtx an array of its own.
        Select Case Module_Variables.SF_ThisRpt
            Case trueValue
                PrtMtx = CType(Module_Variables.FctMtx.Clone(), String(,))
            Case Else
                PrtMtx = CType(Module_Variables.FinMtx.Clone(), String(,))
        End Select
        If Module_Variables.Calc_Abort Or Not Module_Variables.OK Then Exit Sub
        o = 0
        ' Tcols is one past PrtMtx's last column index, which gives TeamDat an extra column,
        ' TeamDat(Tcols, n), for the rank label. The row count is doubled: rows 1 to
        ' UBound(PrtMtx, 2) hold full teams, and short teams are moved into the rows above that
        ' later.
        Tcols = UBound(PrtMtx, 1) + 1
        ReDim Module_Variables.TeamDat(Tcols, UBound(PrtMtx, 2) * 2)
        ' Row 0 of PrtMtx is the header. The pilot number comes from the last three characters of
        ' column 0, and the sex is read under a key such as pilot007_sex for pilot 7.
        For n = 1 To UBound(PrtMtx, 2)
            Module_Variables.PilotNumber = CInt(Val(Strings.Right(PrtMtx(0, n), 3)))
            pilotSex = ""
            pilotSex = CStr(Module_CtfToCtx.GetX("pilot" & CStr(Module_Variables.PilotNumber).PadLeft(3, "0"c) & "_sex"))
            includePilot = True
            ' A pilot whose stored sex is neither M nor F passes either filter.
            If UCase(MF_Both) = "M" And pilotSex = "F" Then
                includePilot = False
            ElseIf UCase(MF_Both) = "F" And pilotSex = "M" Then
                includePilot = False
            End If
            ' A pilot is kept only with a team name in column 3, an empty column 4 and a value in
            ' the last column. o counts the kept pilots and is the row they are written to.
            If Trim(PrtMtx(3, n)) > "" And Trim(PrtMtx(4, n)) = "" And Trim(PrtMtx(Tcols - 1, n)) > "" And includePilot Then
                o = o + 1
                Module_Variables.TeamDat(0, o) = PrtMtx(3, n)
                ' Column 1 joins the sex letter and the three-digit number, for example F007.
                Module_Variables.TeamDat(1, o) = pilotSex & Strings.Right(PrtMtx(0, n), 3)
                Module_Variables.TeamDat(2, o) = PrtMtx(2, n)
                Module_Variables.TeamDat(3, o) = PrtMtx(5, n)
                Module_Variables.TeamDat(4, o) = PrtMtx(6, n)
                ' Score column p is taken from PrtMtx column p + 2. With Tcols = 12, scores fill
                ' columns 5 and 6 from PrtMtx columns 7 and 8, columns 7 to 9 take PrtMtx columns
                ' 9 to 11, and columns 10 to 12 are left for total, average and rank.
                For p = 5 To Tcols - 6
                    scoreText = ""
                    Module_Variables.TeamDat(p, 0) = PrtMtx(p + 2, 0)
                    rawScore = PrtMtx(p + 2, n)
                    cleanedScore = CStr(Module_Functions.CleanScore(rawScore))
                    ' Comparing with Nothing treats it as an empty string, so an empty raw score
                    ' leaves the cell empty. Bracketed values, "Disq." and the single space for
                    ' "Blank" are not numeric, so they are left out of the team total. Text that
                    ' CleanScore leaves unchanged is stored as an empty string.
                    If rawScore > Nothing Then
                        If IsNumeric(rawScore) Then
                            scoreText = Format(CDbl(rawScore), Module_Variables.Df2)
                        ElseIf rawScore <> cleanedScore Then
                            If cleanedScore = "Blank" Then
                                scoreText = " "
                            ElseIf cleanedScore = "Disq." Then
                                scoreText = cleanedScore
                            Else
                                scoreText = "[" & Format(CDbl(cleanedScore), Module_Variables.Df2) & "]"
                            End If
                        End If
                        Module_Variables.TeamDat(p, o) = scoreText
                    End If
                Next
                ' CDbl needs these two PrtMtx columns to hold numbers for every kept pilot. Column
                ' Tcols - 4 is averaged per team further down.
                Module_Variables.TeamDat(Tcols - 5, o) = CDbl(PrtMtx(Tcols - 3, n)).ToString()
                Module_Variables.TeamDat(Tcols - 4, o) = CDbl(PrtMtx(Tcols - 2, n)).ToString()
                Module_Variables.TeamDat(Tcols - 3, o) = PrtMtx(Tcols - 1, n)
            End If
        Next
        If o = 0 Then
            Module_Variables.NoCanDo = True
        Else
            ' Bubble sort by team name that swaps whole rows, label column included. Equal names
            ' are never swapped, so pilots keep their PrtMtx order within a team.
            Do
                swapped = False
                For n = 1 To o - 1
                    If Module_Variables.TeamDat(0, n) > Module_Variables.TeamDat(0, n + 1) Then
                        For p = 0 To Tcols
                            tmp = Module_Variables.TeamDat(p, n)
                            Module_Variables.TeamDat(p, n) = Module_Variables.TeamDat(p, n + 1)
                            Module_Variables.TeamDat(p, n + 1) = tmp
                        Next
                        swapped = True
                    End If
                Next
            Loop While swapped
            trimmed = False
            ' Every kept row sits in the lower half, since o cannot pass UBound(PrtMtx, 2).
            ' Example with TmaxSize = 3 and a team in rows 1 to 5: rows 4 and 5 are blanked, and n
            ' = p - 1 makes the next pass start at row 6. Blanked rows stay in place until
            ' RemoveBlankArrayLines.
            For n = 1 To CInt(UBound(Module_Variables.TeamDat, 2) / 2)
                stopScan = False
                teamName = Module_Variables.TeamDat(0, n)
                y = 0
                For p = n To UBound(Module_Variables.TeamDat, 2)
                    If Module_Variables.TeamDat(0, p) = teamName Then
                        y = y + 1
                        If y > TmaxSize Then
                            For e = 0 To Tcols
                                Module_Variables.TeamDat(e, p) = ""
                            Next
                            trimmed = True
                        ElseIf Module_Variables.TeamDat(0, p) <> teamName Then
                            stopScan = True
                            Exit For
                        End If
                    Else
                        Exit For
                    End If
                    If stopScan Then
                        Exit For
                    End If
                Next
                n = p - 1
            Next
            ' The inner loop counts one group of equal names and leaves n on its last row, so the
            ' For step lands on the next group's first row. With A, A, B, C, C, row 3 (B) is
            ' blanked.
            For n = 1 To UBound(Module_Variables.TeamDat, 2)
                teamName = Module_Variables.TeamDat(0, n)
                y = 0
                Do
                    If Module_Variables.TeamDat(0, n) = teamName Then
                        y = y + 1
                        n = n + 1
                        If n > UBound(Module_Variables.TeamDat, 2) Then
                            n = n - 1
                            Exit Do
                        End If
                    Else
                        n = n - 1
                        Exit Do
                    End If
                Loop
                If y = 1 Then
                    For e = 0 To Tcols
                        Module_Variables.TeamDat(e, n) = ""
                    Next
                End If
            Next
            ' Tfull is the "Full size teams only" box (flag 20 holds it inverted)
            fullTeamsOnly = If(Tfull, "Y", "N")
            ' A group with fewer than TmaxSize rows is cleared by walking back from its last row
            ' while the name still matches. With TmaxSize = 3, a two-pilot team disappears.
            If fullTeamsOnly = "Y" Then
                For n = 1 To UBound(Module_Variables.TeamDat, 2)
                    teamName = Module_Variables.TeamDat(0, n)
                    y = 0
                    Do
                        If Module_Variables.TeamDat(0, n) = teamName Then
                            y = y + 1
                            n = n + 1
                            If n > UBound(Module_Variables.TeamDat, 2) Then
                                n = n - 1
                                Exit Do
                            End If
                        Else
                            n = n - 1
                            Exit Do
                        End If
                    Loop
                    If y < TmaxSize Then
                        For p = n To 1 Step -1
                            If Module_Variables.TeamDat(0, p) = teamName Then
                                For e = 0 To Tcols
                                    Module_Variables.TeamDat(e, p) = ""
                                Next
                                trimmed = True
                            Else
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If
            ' The total adds only numeric score cells of the team's consecutive rows. The average
            ' divides the summed column Tcols - 4 by the member count p - n, so 950 and 900 give
            ' 925. Both values go on the team's first row, and n then jumps to the team's last
            ' row.
            For n = 1 To CInt(UBound(Module_Variables.TeamDat, 2) / 2)
                teamName = Module_Variables.TeamDat(0, n)
                If teamName > "" Then
                    scoreTotal = 0
                    avgValue = 0
                    For p = n To CInt(UBound(Module_Variables.TeamDat, 2) / 2)
                        If Module_Variables.TeamDat(0, p) = teamName Then
                            For s = 5 To Tcols - 6
                                If IsNumeric(Module_Variables.TeamDat(s, p)) Then scoreTotal += CDbl(Module_Variables.TeamDat(s, p))
                            Next
                            avgValue += CDbl(Module_Variables.TeamDat(Tcols - 4, p))
                        Else
                            Exit For
                        End If
                    Next
                    Module_Variables.TeamDat(Tcols - 2, n) = CStr(scoreTotal)
                    avgValue /= (p - n)
                    Module_Variables.TeamDat(Tcols - 1, n) = CStr(avgValue)
                    n = n + (p - n - 1)
                End If
            Next
            ' Only team first rows carry a total, so each team is checked once. A team with fewer
            ' than TmaxSize members is moved to the upper half from rowPtr on, and its rows below
            ' are blanked. With 40 pilot rows, TeamDat has 80 rows and short teams start at row
            ' 41.
            secondCount = 1
            rowPtr = CInt(UBound(Module_Variables.TeamDat, 2) / 2 + 1)
            If fullTeamsOnly <> "Y" Then
                For n = 1 To CInt(UBound(Module_Variables.TeamDat, 2) / 2)
                    If Module_Variables.TeamDat(Tcols - 2, n) > "" Then
                        y = 0
                        s = n
                        teamName = Module_Variables.TeamDat(0, n)
                        For p = n To UBound(Module_Variables.TeamDat, 2)
                            If Module_Variables.TeamDat(0, p) = teamName Then
                                y = y + 1
                            Else
                                Exit For
                            End If
                        Next
                        If y < TmaxSize Then
                            For e = n To p - 1
                                For m = 0 To Tcols
                                    Module_Variables.TeamDat(m, rowPtr) = Module_Variables.TeamDat(m, e)
                                    Module_Variables.TeamDat(m, e) = ""
                                Next
                                secondCount = secondCount + 1
                                rowPtr = rowPtr + 1
                            Next
                        End If
                        n = p - 1
                    End If
                Next
            End If
            ' Each pass labels the unlabelled lower-half team with the highest total. The strict
            ' comparison against a starting 0 means a team needs a total above zero. On a tie the
            ' earlier, alphabetically first row wins. The rank is padded to two characters, as in
            ' "F 1" or "F12".
            x = 1
            Do
                scoreTotal = 0
                p = 0
                For n = 1 To CInt(UBound(Module_Variables.TeamDat, 2) / 2)
                    If Module_Variables.TeamDat(Tcols, n) = "" Then
                        If Module_Variables.TeamDat(Tcols - 2, n) > "" Then
                            If CDbl(Module_Variables.TeamDat(Tcols - 2, n)) > scoreTotal Then
                                scoreTotal = CDbl(Module_Variables.TeamDat(Tcols - 2, n))
                                p = n
                            End If
                        End If
                    End If
                Next
                If p > 0 Then
                    Module_Variables.TeamDat(Tcols, p) = "F" & CStr(x).PadLeft(2)
                    x = x + 1
                Else
                    Exit Do
                End If
            Loop
            ' Upper-half teams continue the same numbering with an S prefix, so after three full
            ' teams the best short team gets "S 4".
            If secondCount > 0 Then
                Do
                    scoreTotal = 0
                    p = 0
                    For n = CInt(1 + UBound(Module_Variables.TeamDat, 2) / 2) To UBound(Module_Variables.TeamDat, 2)
                        If Module_Variables.TeamDat(Tcols, n) = "" Then
                            If Module_Variables.TeamDat(Tcols - 2, n) > "" Then
                                If CDbl(Module_Variables.TeamDat(Tcols - 2, n)) > scoreTotal Then
                                    scoreTotal = CDbl(Module_Variables.TeamDat(Tcols - 2, n))
                                    p = n
                                End If
                            End If
                        End If
                    Next
                    If p > 0 Then
                        Module_Variables.TeamDat(Tcols, p) = "S" & CStr(x).PadLeft(2)
                        x = x + 1
                    Else
                        Exit Do
                    End If
                Loop
            End If
            ' Labels sit only on team first rows, so RankTtl is the number of ranked teams.
            RemoveBlankArrayLines(Module_Variables.TeamDat)
            RankTtl = 0
            For n = 1 To UBound(Module_Variables.TeamDat, 2)
                If Module_Variables.TeamDat(Tcols, n) > "" Then
                    RankTtl = RankTtl + 1
                End If
            Next
            ' TeamDat is emptied at the same size and refilled from tempDat in rank order.
            ReDim tempDat(UBound(Module_Variables.TeamDat, 1), UBound(Module_Variables.TeamDat, 2))
            tempDat = CType(Module_Variables.TeamDat.Clone(), String(,))
            ReDim Module_Variables.TeamDat(UBound(Module_Variables.TeamDat, 1), UBound(Module_Variables.TeamDat, 2))
            p = 1
            n = 1
            rowPtr = 0
            x = 1
            lastRow = UBound(Module_Variables.TeamDat, 2)
            ' With no data rows left after compaction there is nothing to reorder.
            If UBound(Module_Variables.TeamDat, 2) = 0 Then
                ReDim tempDat(0, 0)
            Else
                ' n cycles through tempDat, wrapping to row 1 after lastRow. A label's last two
                ' characters give its rank, for example "F 1" gives " 1", then "1", then 1, and
                ' the prefix is ignored. Unlabelled teams are never copied.
                Do
                    Do
                        teamName = ""
                        If tempDat(Tcols, n) > "" Then
                            tmp = Trim(Strings.Right(tempDat(Tcols, n), 2))
                            If Val(tmp) = x Then
                                teamName = tempDat(0, n)
                                ' The ranked row and the following rows with the same team name go
                                ' to TeamDat from row p. They are blanked in tempDat so they
                                ' cannot match again.
                                Do
                                    For s = 0 To Tcols
                                        Module_Variables.TeamDat(s, p) = tempDat(s, n)
                                        tempDat(s, n) = ""
                                    Next
                                    p = p + 1
                                    n = n + 1
                                    If n > UBound(tempDat, 2) Then
                                        Exit Do
                                    End If
                                Loop While tempDat(0, n) = teamName
                                x = x + 1
                            End If
                        End If
                        ' This extra step can pass over the next team's first row, which the
                        ' wrap-around reaches on a later cycle.
                        n = n + 1
                        ' The inner loop ends only once every rank is placed. Setting rowPtr to 2
                        ' then ends the outer loop as well.
                        If x > RankTtl Then
                            rowPtr = 2
                            Exit Do
                        End If
                        If n > lastRow Then n = 1
                    Loop
                    rowPtr = rowPtr + 1
                Loop While rowPtr < 2
                ReDim tempDat(0, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves each non-blank row (judged by column 0) up into the first blank slot below it, keeping
    ''' order, and never touches row 0. n is the slot being filled and o is a row always after it.
    ''' Example: A, blank, blank, B, blank becomes A, B, and the three trailing blank rows are then
    ''' cut off.
    ''' </summary>
    Private Sub RemoveBlankArrayLines(ByRef SomeDat(,) As String)
        Dim e, m As Integer
        Dim n As Integer = 1
        Dim o As Integer = 2
        e = 0
        Dim done As Boolean = False
        Do
            If done Then
                Exit Do
            End If
            ' When slot n is blank, o moves past blank rows. If none remains, compaction is
            ' finished.
            If SomeDat(0, n) = "" Then
                Do
                    If SomeDat(0, o) = "" Then
                        o = o + 1
                        If o > UBound(SomeDat, 2) Then
                            done = True
                            Exit Do
                        End If
                    Else
                        Exit Do
                    End If
                Loop
                If done Then
                    Exit Do
                End If
                ' The moved row is blanked so the trailing-blank count below includes it.
                For m = 0 To UBound(SomeDat, 1)
                    SomeDat(m, n) = SomeDat(m, o)
                    SomeDat(m, o) = ""
                Next
            End If
            n = n + 1
            o = o + 1
            ' Once the fill slot reaches the last row and that row is blank, nothing below can
            ' remain to move.
            If n = UBound(SomeDat, 2) Then
                If SomeDat(0, n) = "" Then
                    done = True
                    Exit Do
                End If
            End If
        Loop Until o > UBound(SomeDat, 2)
        e = 0
        ' Counts the blank rows at the bottom, stopping at the first filled one.
        For m = UBound(SomeDat, 2) To 1 Step -1
            If SomeDat(0, m) = "" Then
                e = e + 1
            Else
                Exit For
            End If
        Next
        ' ReDim Preserve can only change the last dimension, so the width stays Tcols. If every
        ' data row is blank, only row 0 remains.
        ReDim Preserve SomeDat(Tcols, UBound(SomeDat, 2) - e)
    End Sub

End Class
