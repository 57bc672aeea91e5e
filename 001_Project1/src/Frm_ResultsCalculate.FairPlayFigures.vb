' Runs the FairPlay figure calculation for one sequence by splitting the pilots in Tab3Dat into
' groups at the markers set by MakeGroups and, per group, normalising each judge's marks to the
' group average and mean spread, building fitted values from judge and pilot averages, and rating
' every mark's uncertainty against the pooled residual deviation. Marks whose uncertainty passes
' SdFigHi are rewritten in Tab3Dat as MS:LO, MS:HI or MS:PZ, and a pilot with too many anomalies
' gets MS:60 in each judge cell, after which the group is normalised again. Pass 2 writes the
' corrected values into Tab4Dat, blending normalised and fitted values in FPS2 mode, and pass 3
' reruns the analysis on the restored marks to fill RI_Norm. Each group's Tab3Dat cells are
' changed in place and put back to the state they had before pass 3, while UncLog, PropFPSlog,
' SixtyPC, RI_Averages and AVsAndSDs accumulate across groups.
Partial Public Class Frm_ResultsCalculate
    Inherits System.Windows.Forms.Form

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '    FAIR PLAY part-1 - Normalisation and FVs
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub FairPlay_Figures()

        ' Dimension variables ...
        Dim Col, PN, Jno, Row, RowX, RowY, ColZ As Integer
        ' GrpHi is the highest pilot index in Tab3Dat and FirstPil/LastPil bound the current group
        ' in that absolute numbering; RowCntCol is the group's pilot count and sizes NrmDat,
        ' FtdDat and ThisGrp, whose pilot index runs from 1 within the group, so absolute pilot P
        ' sits at local index P - FirstPil + 1.
        Dim GrpHi, FirstPil, LastPil, RowCntCol As Integer
        ' MissCnt counts failed marks plus 60% rule hits in a pass and decides whether pass 1
        ' loops back through StartPass; HzAvCnt counts HZ and AVGE style entries and is used only
        ' in the log summary; RowZ and ZJ are per-pilot anomaly totals for the 60% rule.
        Dim RowZ, MissCnt, HzAvCnt, PZint, ColX As Integer
        Dim SeqTotNonZeroNrm, FigTotNonZeroNrm As Double
        Dim SeqTotNonZeroAvgeNrm, FigTotNonZeroAvgeNrm As Double
        Dim SumSqNrm, SdNrm As Double
        Dim OppJudge, ZR, ZF, ZQ, ZD, ZX, ZK, ZL, ZJ, ZW, ZA, ZB As Double
        Dim RsSq, DoF, RStdDev, PZavge, Frac As Double
        Dim StrA, StrB, StrC, StrE, StrK, StrP, sFig, PassC As String
        Dim StrGrpB, StrJD, StrNrm, StrFtd, StrResid, StrUdp, StrRes As String
        ' TabFig holds the fitted values captured at StartPass after the 60% rule has fired, so
        ' MS:60 cells can be read back as numbers; ThisGrp holds the group's Tab3Dat cells as they
        ' were when pass 3 began and is written back when the group is finished.
        Dim TabFig(1, 1), ThisGrp(1, 1) As String
        ' IsPZ is reassigned for every judge cell before it is read, so its starting value has no
        ' effect.
        Dim IsPZ As Boolean = True
        ' TabFigLoaded stays set for the rest of a group once any pilot triggers the 60% rule;
        ' FtdDatFlg marks that the current pilot's row has already been switched to MS:60, so the
        ' remaining judges of that pilot keep matching the rule without the row being rewritten
        ' again.
        Dim TabFigLoaded, FtdDatFlg As Boolean

        ' ******* Commence calculations *********
        SixtyPC = ""
        ' SixtyPC and RI_Averages collect text across every group of this call, so they are
        ' cleared once here rather than per group.
        RI_Averages = ""
        If FPS2 Then
            tx = "FPS2 part-1 ..."
        Else
            tx = "FPS part-1 ..."
        End If
        Log_F12ReportProc(tx)

        '### Check minimum group size & stop if necessary ...
        OK = True
        ' The category number is read once from the sheet header; it decides how the chief judge
        ' is found, whether the chief judge's marks are skipped (every category but 1), and
        ' whether one judge is dropped from the SD divisor and the 60% threshold (categories 2 and
        ' 4).
        Dim CatIdNo As Integer = CInt(RawShtInf(0, 8))

        ' check if there's any changed pilots in Tab3
        Call ValidatexFPSstatus()

        ' Check anomaly SD's are defined
        If FPS2 = True Then
            ' In FPS2 mode any of the four anomaly limits below 0.5 shows the message, sets
            ' Calc_Abort and leaves before any table is touched.
            If SdFigLo < 0.5 Or SdFigHi < 0.5 Or SdSeqLo < 0.5 Or SdSeqHi < 0.5 Then
                Msg_Text = "Proportional FPS data problem ..."
                Msg_Text += "¦One or more of the anomaly SD's is no good:¦ "
                Msg_Text += "Figure SD Lo = " & SdFigLo & ", Hi = " & SdFigHi & ", Score SD Lo = " & SdSeqLo & ", Hi = " & SdSeqHi & "¦ "
                Msg_Text += "¦Please go to File > Contest Admin > FairPlay System,"
                Msg_Text += "¦Show CIVA settings then Use them in this contest."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                Call ShowMessage(Me)
                Calc_Abort = True : Exit Sub
            End If
        End If

        ' For Catagories 1 & 2 find any 'ChJu' chief judge, for other cats use value set in 'RawShtInf(0, 18)'
        If CatIdNo >= 1 And CatIdNo <= 2 Then
            ' For categories 1 and 2 the chief judge is the first judge whose heading begins with
            ' "ChJu"; if none matches, CJ keeps whatever value it already held.
            For Col = 1 To NumJdgs
                If Tab3Dat(Col, 0).StartsWith("ChJu") = True Then
                    CJ = Col : Exit For
                End If
            Next
        Else
            ' Other categories read the chief judge's column number from RawShtInf(0, 18) through
            ' Val, so non-numeric text there gives 0.
            CJ = CInt(Val(RawShtInf(0, 18)))
        End If

        ' Make sure min and normal group sizes are right ...
        If FPSMinGrp < 11 Or FPSMinGrp > 50 Then
            ' The minimum group size must lie between 11 and 50 inclusive; outside that range only
            ' the message is shown and the whole calculation is skipped, without Calc_Abort or
            ' Calc_Error being set.
            OK = False
        End If

        ' Proceed into the FPS algorithm ...
        If OK = False Then
            Msg_Text = "FPS problem ..."
            Msg_Text += "¦There's an FPS data problem - the set minimum Group size is no good!"
            Msg_Text += "¦Please go to File > FPS Criteria to sort this out, and try again."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
        Else

            '### Process the FPS criteria ...
            GrpHi = UBound(Tab3Dat, 2)
            ' The normal group size is fixed for 2 to 10 pilots with marks; for any other count it
            ' is the minimum size rounded up to a whole multiple of the pilot count, e.g. minimum
            ' 25 with 11 pilots gives Int(25/11 + 0.99) = 3, times 11 = 33, while minimum 22 with
            ' 11 pilots stays at 22.
            Select Case PwithMks
                Case 2, 3, 4
                    FPSNrmGrp = 12
                Case 5
                    FPSNrmGrp = 15
                Case 6 : FPSNrmGrp = 12
                Case 7 : FPSNrmGrp = 14
                Case 8 : FPSNrmGrp = 16
                Case 9 : FPSNrmGrp = 18
                Case 10 : FPSNrmGrp = 20
                Case Else : FPSNrmGrp = CInt(Int((FPSMinGrp / PwithMks) + 0.99) * PwithMks)
            End Select

            ' Make the markers ...
            ReDim Markers(GrpHi)
            ' MakeGroups fills Markers so that a pilot index carrying "N" or "S" begins a new
            ' group; the group loop below tests only those two values.
            Call MakeGroups(GrpHi, FPSMinGrp, FPSNrmGrp, Markers)

            ' Copy Tab3Dat into Tab3DatCopy ...
            ReDim Tab3DatCopy(Tab3Dat.GetUpperBound(0), Tab3Dat.GetUpperBound(1))
            ' Tab3DatCopy keeps the marks as they were before any FPS marker is written, and pass
            ' 3 rebuilds each group from it. Array.Copy walks both two-dimensional arrays in
            ' row-major order, so copying the full element count gives a cell-for-cell copy
            ' because both arrays are given identical bounds just above.
            Array.Copy(Tab3Dat, Tab3DatCopy, (Tab3Dat.GetUpperBound(0) + 1) * (Tab3Dat.GetUpperBound(1) + 1))

            ' ### Decide FP criteria for X-Comp or BS & support category (averaging on/off)
            Dim USE(15) As Integer
            ' USE maps judge number to a slot in the judge analysis table: the non-empty entries
            ' of RawShtInf(6, 1..AvgeLimit) are packed into USE(1), USE(2) and so on, skipping
            ' blanks. A judge whose USE value is 3 has its averages summed into AVsAndSDs row 5
            ' and its SDs into row 6.
            Row = 1
            Dim AvgeLimit As Integer = 15
            ' Category 4 reads one column fewer from that sheet row.
            If CatIdNo = 4 Then AvgeLimit = 14
            For Col = 1 To AvgeLimit
                ' Comparing against "" this way accepts any non-empty text, which CInt then has to
                ' convert.
                If RawShtInf(6, Col) > "" Then
                    USE(Row) = CInt(RawShtInf(6, Col))
                    Row += 1
                End If
            Next

            ' Start grouping Pilots ...
            FirstPil = 1 : GrpNo = 0

            ' If proportional FPS calcs & log file is empty, add the header row
            If FPS2 And PropFPSlog.ToString = "" Then
                ' The PropFPSlog header is written only in FPS2 mode and only while the log is
                ' empty, so later calls append under the existing header; the pass heading and
                ' column titles below are appended on every call, FPS2 or not.
                PropFPSlog.Append("Proportional FPS log for " & SeqTitle & vbNewLine)
                PropFPSlog.Append("Prop.FPS confidence settings:  Figures: " & SdFigLo & " / " & SdFigHi & ", Scores: " & SdSeqLo & " / " & SdSeqHi & vbNewLine)
                PropFPSlog.Append("J = Judge, M = Judge when Figure UDP > SDfigHi (= missing)" & vbNewLine)
            End If
            If FPS1_ReCalc = False Then
                ' PassC is used here as the log heading for this call and is reused later as the
                ' status text for each pass.
                PassC = "Figures: 1st FPS calculation - " & PwithMks & " pilots"
            Else
                PassC = "2nd FPS calculation - " & PwithMks & " pilots"
            End If
            PropFPSlog.Append(PassC & vbNewLine & vbNewLine)
            PropFPSlog.Append("SF_KKK_FF_PPP        Raw      Norm       F/Value     UDP      Result" & vbNewLine)

            ' Each turn of this loop handles one group: passes 1 to 3 run inside the inner Do,
            ' then RI_Norm is filled from pass 3's tables, the group's Tab3Dat cells are put back
            ' and FirstPil moves past the group.
            Do ' ### Start group loop ...

                ' Every group starts on pass 1; FP_Pass is also reset after the group's RI data is
                ' taken.
                FP_Pass = 1
                GrpNo += 1

                tx = vbNewLine & "Group-" & GrpNo & " starting ..."
                Log_F12ReportProc(tx)

                ' Look for start of next group to find the upper limit ...
                For Row = FirstPil + 1 To GrpHi
                    ' The group ends just before the next pilot marked "N" or "S"; e.g. FirstPil 1
                    ' with the next marker at pilot 13 gives LastPil 12 and 12 pilots in the
                    ' group.
                    If Markers(Row) = "N" Or Markers(Row) = "S" Then
                        LastPil = Row - 1 : Exit For
                    End If
                Next Row
                ' When no marker is found the For loop finishes with Row = GrpHi + 1, which is how
                ' the last group is made to run to GrpHi.
                If Row > GrpHi Then LastPil = GrpHi

                ' Work out number of pilots in this group ...
                RowCntCol = LastPil - FirstPil + 1
                ' Cleared for each new group so fitted values captured in an earlier group are
                ' never read back here.
                TabFigLoaded = False

' Target of the GoTo taken when pass 1 found anomalies; pass 2 restarts here so TabFig can be
' filled from pass 1's FtdDat before FtdDat is resized and rebuilt below.
StartPass:
                ' Keep the fitted values once the 60% rule has been invoked ...
                If TabFigLoaded = True Then
                    ' Once the 60% rule has fired, TabFig becomes a copy of the current FtdDat
                    ' with the same local layout (judge first, pilot-in-group second), so an MS:60
                    ' cell is replaced by that earlier fitted value in every sweep of the
                    ' following pass.
                    ReDim TabFig(FtdDat.GetUpperBound(0), FtdDat.GetUpperBound(1))
                    Array.Copy(FtdDat, TabFig, (FtdDat.GetUpperBound(0) + 1) * (FtdDat.GetUpperBound(1) + 1))
                Else
                    ' Without a 60% hit TabFig is reset to a small empty table.
                    ReDim TabFig(1, 1)
                End If

                '### Start loop for the figures passes
                Do

                    ' record pass number
                    If FP_Pass = 3 Then
                        ' The inner loop runs pass 1, then pass 2, then pass 3. Pass 2 reruns
                        ' normalisation only when pass 1 marked something; otherwise Tab4Dat is
                        ' written straight from pass 1's tables. Pass 3 leaves the loop through
                        ' Exit Do.
                        PassC = " - calculating RI data ..."
                        sFig = "... RI"
                        tx = "FairPlay Group " & GrpNo & PassC
                    Else
                        PassC = " - normalisation and fitted values ..."
                        sFig = "... data pass-" & FP_Pass
                        tx = "FairPlay Group " & GrpNo & " pass " & Trim(FP_Pass) & PassC
                    End If
                    Call UpdateMe(tx)
                    ' If Calc_Abort is set when UpdateMe returns, the routine leaves at once,
                    ' mid-group, with Tab3Dat still holding whatever markers have been written so
                    ' far.
                    If Calc_Abort = True Then Exit Sub

                    ' On pass 3 save this group's data and mark the PZ corrected entries as averages ...
                    If FP_Pass = 3 Then

                        ' Pass 3 first saves the group's marked cells in ThisGrp, then rebuilds
                        ' the group in Tab3Dat from the untouched copy, turning only MS:PZ cells
                        ' into AVGE; the analysis below therefore runs on the original marks plus
                        ' those averages, and ThisGrp is written back after the RI data is taken.
                        ReDim ThisGrp(NumJdgs, LastPil - FirstPil + 1)
                        For PN = FirstPil To LastPil
                            For Jno = 1 To NumJdgs
                                ThisGrp(Jno, PN - FirstPil + 1) = Tab3Dat(Jno, PN)
                            Next Jno
                        Next PN

                        For PN = FirstPil To LastPil
                            For Jno = 1 To NumJdgs
                                StrE = Tab3DatCopy(Jno, PN)
                                If Tab3Dat(Jno, PN) <> "MS:PZ" Then
                                    Tab3Dat(Jno, PN) = StrE
                                Else
                                    Tab3Dat(Jno, PN) = "AVGE"
                                End If
                            Next Jno
                        Next PN

                    End If

                    ' ### Load the blank NrmDat and FtdDat tables ...
                    ReDim NrmDat(NumJdgs + 2, RowCntCol + 3)
                    ' NrmDat and FtdDat are rebuilt on every pass. Both are indexed judge first
                    ' and pilot-in-group second, with index 0 holding names; NrmDat uses columns
                    ' RowCntCol+1 to +3 for each judge's count, average and SD and rows NumJdgs+1
                    ' and +2 for each pilot's count and average, while FtdDat uses row NumJdgs+1
                    ' and column RowCntCol+1 for pilot and judge averages of the normalised marks.
                    ReDim FtdDat(NumJdgs + 1, RowCntCol + 1)
                    ' The data key sits in the corner cell of NrmDat, where pilot names (column 0
                    ' of each row index) and judge names (row 0) meet.
                    NrmDat(0, 0) = DataKey

                    ' Load Judge names ...
                    For Jno = 1 To NumJdgs
                        NrmDat(Jno, 0) = Tab3Dat(Jno, 0)
                        FtdDat(Jno, 0) = Tab3Dat(Jno, 0)
                    Next Jno

                    SeqTotNonZeroNrm = 0 : SeqTotNonZeroAvgeNrm = 0

                    ' Load pilot names and pilot averages, plus Grand Totals of Group ...
                    For PN = FirstPil To LastPil
                        ' First sweep: for each pilot, count and average the non-zero numeric
                        ' marks of every judge except the chief judge (outside category 1), while
                        ' building the same totals across the whole group for the group average.
                        NrmDat(0, PN - FirstPil + 1) = Tab3Dat(0, PN)
                        FigTotNonZeroNrm = 0 : FigTotNonZeroAvgeNrm = 0

                        GrpNo = GrpNo
                        For Jno = 1 To NumJdgs

                            ' Outside category 1 the chief judge's marks take no part in any
                            ' average; only an HZ is carried into NrmDat and the cell is otherwise
                            ' left unset, so later IsNumeric tests pass over it.
                            If CatIdNo <> 1 And Jno = CJ Then
                                If Tab3Dat(Jno, PN) = "HZ" Then
                                    NrmDat(Jno, PN - FirstPil + 1) = "HZ"
                                End If

                            Else
                                StrE = Tab3Dat(Jno, PN)

                                ' Make sure anomoly marks are replaced by proper scores ...
                                Call FixCAVGinFPS(StrE)
                                ' An empty mark after FixCAVGinFPS stops the whole calculation:
                                ' the message names the pilot by the last three characters of its
                                ' key, the judge by its heading with the first five (Ju…) or seven
                                ' (ChJu…) characters removed, and the sequence from RawShtInf,
                                ' then Calc_Error is set and the routine exits with the group only
                                ' partly processed.
                                If StrE = "" Then
                                    StrP = Tab3Dat(Jno, 0)
                                    If StrP.StartsWith("Ju") Then
                                        StrB = Strings.Right(Tab3Dat(Jno, 0), Len(Tab3Dat(Jno, 0)) - 5)
                                    ElseIf StrP.StartsWith("ChJu") Then
                                        StrB = Strings.Right(Tab3Dat(Jno, 0), Len(Tab3Dat(Jno, 0)) - 7)
                                    End If
                                    StrA = Strings.Right(Tab3Dat(0, PN), 3)
                                    StrE = GetX("pilot" & StrA & "_name1") + " " + GetX("pilot" & StrA & "_name2")
                                    tx = GetX("pilot" & StrA & "_nat")
                                    If tx > "" Then
                                        StrE = StrE & " (" & tx & ")"
                                    End If
                                    tx = "sequence-" & RawShtInf(0, 16) & " " & Strings.Right(RawShtInf(0, 9), Len(RawShtInf(0, 9)) - 4)
                                    tx += " - " & Strings.Right(RawShtInf(0, 5), Len(RawShtInf(0, 5)) - 7)
                                    Msg_Text = "Missing mark ..."
                                    Msg_Text += "¦Pilot " & StrA & " " & StrE & " has blank marks from Judge " & StrB
                                    Msg_Text += " in" & "¦" & tx & ".¦ "
                                    Msg_Text += "¦Please resolve this anomaly and then run the results again."
                                    Msg_BtnTxt = "O"
                                    Msg_BtnDlg = "Y"
                                    Msg_Type = "I"
                                    Call ShowMessage(Me)
                                    Calc_Error = True : Exit Sub
                                End If

                                ' if entry in TabFig then return it otherwise leave it as is
                                If StrE = "MS:60" Then StrE = TabFig(Jno, PN - FirstPil + 1)

                                ' rename HZ>FV and PZ>FV entries back to HZ or PZ
                                ' ignore PZ>AV entries (for now) and collect average score from all but PZ scores ...
                                If FP_Pass = 3 Then
                                    ' On pass 3 combined entries are reduced before counting:
                                    ' anything starting "HZ>" becomes HZ, anything ending ">HZ"
                                    ' loses that suffix and is counted as the number left, and
                                    ' "AV>…" or "PZ>AV" become AVGE, so only real numbers feed the
                                    ' averages; a cell reading 7.5>HZ is counted as 7.5.
                                    If StrE.StartsWith("HZ>") Then
                                        StrE = "HZ"
                                    ElseIf StrE.EndsWith(">HZ") Then
                                        StrE = Strings.Left(StrE, Len(StrE) - 3)
                                    ElseIf StrE.StartsWith("AV>") Or StrE = "PZ>AV" Then
                                        StrE = "AVGE"
                                    End If
                                End If

                                ' collect the non zero numeric marks ....
                                If StrE <> "0" And StrE <> "0" & Dc & "0" Then
                                    If IsNumeric(StrE) Then
                                        FigTotNonZeroNrm += 1
                                        SeqTotNonZeroNrm += 1
                                        Try
                                            FigTotNonZeroAvgeNrm += StrE
                                            SeqTotNonZeroAvgeNrm += StrE
                                        Catch ex As Exception
                                        End Try
                                    End If
                                End If
                            End If

                        Next Jno

                        ' A pilot with no usable marks keeps a count and average of 0.
                        If FigTotNonZeroNrm > 0 Then
                            FigTotNonZeroAvgeNrm /= FigTotNonZeroNrm
                        End If
                        NrmDat(NumJdgs + 1, PN - FirstPil + 1) = FigTotNonZeroNrm
                        NrmDat(NumJdgs + 2, PN - FirstPil + 1) = FigTotNonZeroAvgeNrm

                    Next PN

                    ' The group average is taken over every counted mark of every pilot, not over
                    ' the pilot averages, so pilots with more counted marks weigh more; marks 8
                    ' and 7 for one pilot and 6 alone for another give 21 / 3 = 7.0, not 6.75.
                    SeqTotNonZeroAvgeNrm /= SeqTotNonZeroNrm
                    tx = RawShtInf(0, 16)
                    NrmDat(NumJdgs + 1, RowCntCol + 1) = SeqTotNonZeroNrm
                    NrmDat(NumJdgs + 2, RowCntCol + 2) = SeqTotNonZeroAvgeNrm

                    ' ... FPS: collect average F/V and SD data for each judge (sum of all groups)
                    If JdgAnalysis And FP_Pass = 1 And FPS1_ReCalc = False Then
                        ' Grand FVs average collector
                        ZD = AVsAndSDs(97, CJAseq) + SeqTotNonZeroAvgeNrm
                        ' On the first pass of a first calculation with JdgAnalysis on, the group
                        ' average is added into row 97 of AVsAndSDs for the current CJAseq; after
                        ' the last group these sums are divided by the number of groups.
                        AVsAndSDs(97, CJAseq) = ZD
                    End If

                    ' calculate and save each judge's count and average of the non zero marks
                    For Jno = 1 To NumJdgs       'skip the CJ unless it's category 1

                        ' Second sweep, per judge across the group's pilots, using the same marker
                        ' handling and zero exclusion as the first, so a judge's count and average
                        ' (stored in NrmDat columns RowCntCol+1 and +2) come from the same cells
                        ' as the pilot totals.
                        FigTotNonZeroNrm = 0 : FigTotNonZeroAvgeNrm = 0
                        If CatIdNo <> 1 And Jno = CJ Then Continue For

                        For PN = FirstPil To LastPil

                            StrE = Tab3Dat(Jno, PN)
                            Call FixCAVGinFPS(StrE)
                            ' If any data points contained 'MS:60' anomaly marker then grab original value from TabFig variable
                            If StrE = "MS:60" Then StrE = TabFig(Jno, PN - FirstPil + 1)
                            ' rename HZ>FV and PZ>FV entries back to HZ or PZ
                            ' ignore PZ>AV entries (for now) and collect average score from all but PZ scores ...
                            If FP_Pass = 3 Then
                                If StrE.StartsWith("HZ>") Then
                                    StrE = "HZ"
                                ElseIf StrE.EndsWith(">HZ") Then
                                    StrE = Strings.Left(StrE, Len(StrE) - 3)
                                ElseIf StrE.StartsWith("AV>") Or StrE = "PZ>AV" Then
                                    StrE = "AVGE"
                                End If
                            End If

                            If StrE <> "0" And StrE <> "0" & Dc & "0" Then
                                If IsNumeric(StrE) Then
                                    FigTotNonZeroNrm += 1
                                    Try
                                        FigTotNonZeroAvgeNrm += StrE
                                    Catch ex As Exception
                                    End Try
                                End If
                            End If
                        Next PN

                        If FigTotNonZeroNrm > 0 Then
                            FigTotNonZeroAvgeNrm /= FigTotNonZeroNrm
                        End If
                        NrmDat(Jno, RowCntCol + 1) = FigTotNonZeroNrm
                        NrmDat(Jno, RowCntCol + 2) = FigTotNonZeroAvgeNrm
                        ' ... FPS: collect avge F/V and SD data for each judge, sum dataset for all groups
                        If JdgAnalysis And FP_Pass = 1 And FPS1_ReCalc = False Then
                            ' Each judge's group average is added into AVsAndSDs row USE(Jno)*2-1,
                            ' once per group and only on the first pass of a first calculation.
                            ZD = AVsAndSDs((USE(Jno) * 2) - 1, CJAseq) + FigTotNonZeroAvgeNrm
                            AVsAndSDs((USE(Jno) * 2) - 1, CJAseq) = ZD
                        End If

                    Next Jno

                    '  calculate each judge's standard deviation
                    For Jno = 1 To NumJdgs        'skip the CJ unless it's category 1

                        ' Third sweep: each judge's sample SD from the sum of squares, sqrt((sum
                        ' of x² minus n × mean²) / (n - 1)), over the same marks as the count and
                        ' average; marks 6, 7 and 8 give 149 - 3 × 49 = 2, divided by 2, an SD of
                        ' 1.
                        SumSqNrm = 0
                        If CatIdNo <> 1 And Jno = CJ Then Continue For

                        For PN = FirstPil To LastPil

                            StrE = Tab3Dat(Jno, PN)
                            Call FixCAVGinFPS(StrE)
                            If StrE = "MS:60" Then StrE = TabFig(Jno, PN - FirstPil + 1)
                            If FP_Pass = 3 Then
                                If StrE.StartsWith("HZ>") Then
                                    StrE = "HZ"
                                ElseIf StrE.EndsWith(">HZ") Then
                                    StrE = Strings.Left(StrE, Len(StrE) - 3)
                                ElseIf StrE.StartsWith("AV>") Or StrE = "PZ>AV" Then
                                    StrE = "AVGE"
                                End If
                            End If

                            If StrE <> "0" And StrE <> "0" & Dc & "0" Then
                                If IsNumeric(StrE) Then
                                    SumSqNrm += (CDbl(StrE) ^ 2)
                                End If
                            End If
                        Next PN

                        Try
                            ' The count and average are read back from NrmDat as stored by the
                            ' second sweep, so both sweeps must keep the same marker and zero
                            ' handling or the SD will not match the average.
                            FigTotNonZeroNrm = CDbl(NrmDat(Jno, RowCntCol + 1))
                            FigTotNonZeroAvgeNrm = CDbl(NrmDat(Jno, RowCntCol + 2))
                        Catch ex As Exception
                        End Try

                        ' Number of marks * average^2
                        ZQ = FigTotNonZeroNrm * (FigTotNonZeroAvgeNrm ^ 2)
                        ' Adjusted sum of squares
                        ZR = SumSqNrm - ZQ
                        ' Adjusted number of marks - 1
                        ZF = FigTotNonZeroNrm - 1
                        ' Adjusted SD ...
                        If ZR > 0 And ZF > 0 Then
                            ' A single counted mark (n - 1 = 0) or a non-positive adjusted sum
                            ' gives an SD of 0, which later switches off the rescaling for that
                            ' judge.
                            SdNrm = Math.Sqrt(ZR / ZF)
                        Else
                            SdNrm = 0
                        End If
                        NrmDat(Jno, RowCntCol + 3) = SdNrm

                        ' ... FPS: collect judge's StdDev data and sum it here
                        If JdgAnalysis And FP_Pass = 1 And FPS1_ReCalc = False Then
                            ' The judge's SD is summed into AVsAndSDs row USE(Jno)*2 under the
                            ' same first-pass condition as the averages.
                            ZD = AVsAndSDs((USE(Jno) * 2), CJAseq) + SdNrm
                            AVsAndSDs((USE(Jno) * 2), CJAseq) = ZD
                        End If

                    Next Jno

                    ' ### Work out the average SD for this group ...
                    OppJudge = 0
                    ' Mean judge SD for the group: the SD cells of all judges are summed, with the
                    ' chief judge's cell holding no SD outside category 1, and the divisor drops
                    ' one judge only for categories 2 and 4; e.g. SDs 0.8, 1.0, 1.2 and 1.0 with
                    ' no judge dropped give 1.0.
                    For Jno = 1 To NumJdgs
                        Try
                            OppJudge += CDbl(NrmDat(Jno, RowCntCol + 3))
                        Catch ex As Exception
                        End Try
                    Next Jno
                    ' leave the CJ out of the count for categories 2 and 4 ...
                    If CatIdNo = 2 Or CatIdNo = 4 Then
                        Col = 1
                    Else
                        Col = 0
                    End If
                    OppJudge /= NumJdgs - Col

                    NrmDat(NumJdgs + 2, RowCntCol + 3) = OppJudge

                    ' ... FPS: collect average of SDs (=98) and sum it here
                    If JdgAnalysis And FP_Pass = 1 And FPS1_ReCalc = False Then
                        ' The group's mean SD is summed into AVsAndSDs row 98 under the same
                        ' first-pass condition.
                        ZD = AVsAndSDs(98, CJAseq) + OppJudge
                        AVsAndSDs(98, CJAseq) = ZD
                    End If

                    ' ### Start normalising for each judge ---
                    For PN = FirstPil To LastPil

                        ' Fourth sweep: each counted mark is rescaled as group average + (mark -
                        ' judge average) × (mean SD / judge SD), then clipped at zero; e.g. group
                        ' average 7.0, judge average 6.5, mark 7.0, mean SD 1.0 and judge SD 0.8
                        ' give 7.0 + 0.5 × 1.25 = 7.625.
                        For Jno = 1 To NumJdgs

                            If CatIdNo <> 1 And Jno = CJ Then Continue For

                            ' if entry in TabFig then return it otherwise leave it as is
                            StrE = Tab3Dat(Jno, PN)
                            Call FixCAVGinFPS(StrE)
                            ' MS:60 cells are replaced from TabFig here as in the earlier sweeps,
                            ' so a pilot caught by the 60% rule enters normalisation with its
                            ' earlier fitted values as marks.
                            If StrE = "MS:60" Then StrE = TabFig(Jno, PN - FirstPil + 1)

                            ' rename HZ>FV and PZ>FV entries back to HZ or PZ
                            If FP_Pass = 3 Then
                                ' In this sweep pass 3 turns MS:PZ into PZ>AV and leaves an
                                ' existing PZ>AV unchanged, so such cells reach NrmDat as text
                                ' rather than as AVGE.
                                If StrE.StartsWith("HZ>") Then
                                    StrE = "HZ"
                                ElseIf StrE.EndsWith(">HZ") Then
                                    StrE = Strings.Left(StrE, Len(StrE) - 3)
                                ElseIf StrE.StartsWith("AV>") Then
                                    StrE = "AVGE"
                                ElseIf StrE = "MS:PZ" Then
                                    StrE = "PZ>AV"
                                End If
                            End If

                            ' Normalise non zero numerics, keep everything else as it is ...
                            If StrE <> "0" And StrE <> "0" & Dc & "0" And IsNumeric(StrE) Then
                                ZR = NrmDat(NumJdgs + 2, RowCntCol + 2)
                                ZF = StrE
                                ZQ = NrmDat(Jno, RowCntCol + 2)
                                ZD = NrmDat(NumJdgs + 2, RowCntCol + 3)
                                ZX = NrmDat(Jno, RowCntCol + 3)

                                ' ... FPS: Calc normalised figs and scores
                                ' if the judge's SD is zero then do no adjustment
                                If ZX <> 0 Then
                                    ' A judge whose SD is 0 gets every counted mark set to the
                                    ' group average instead of dividing by zero.
                                    ZK = ZR + ((ZF - ZQ) * (ZD / ZX))
                                Else
                                    ZK = ZR
                                End If

                                ' if a figure or score is negative make it zero
                                If ZK < 0 Then ZK = 0

                                ' save the data
                                NrmDat(Jno, PN - FirstPil + 1) = ZK
                                ' ### Fix a very weird rounding error here ....
                                tx = Format(ZK, Df6)
                                Select Case tx
                                    Case "7.727589" : ZK = ZK
                                    Case "7.745162" : ZK = ZK
                                    Case "7,752313" : ZK = ZK
                                End Select

                            Else
                                ' Zero marks and text markers are copied through unchanged, so
                                ' NrmDat cells can hold "0", HZ, SZ, PZ and other markers
                                ' alongside numbers.
                                NrmDat(Jno, PN - FirstPil + 1) = StrE
                            End If
                        Next Jno
                    Next PN

                    ' Log pass A ...
                    Call Log_GrpA(GrpNo, FP_Pass)

                    ' ### Work out the total average score for each pilot ...
                    SeqTotNonZeroAvgeNrm = 0 : Col = 0
                    ' Pilot averages for the fitted values use the normalised marks, this time
                    ' counting SZ, PZ and zero marks as 0, so a zero does pull the average down;
                    ' normalised 7.0, 8.0 and PZ give a pilot average of 5.0. The chief judge's
                    ' column is skipped explicitly only in category 2, and Col counts every mark
                    ' used, for the grand average.
                    For RowX = 1 To RowCntCol

                        FigTotNonZeroNrm = 0 : Row = 0
                        For Jno = 1 To NumJdgs

                            StrE = NrmDat(Jno, RowX)
                            If StrE = "SZ" Or StrE = "PZ" Then
                                StrE = "0"
                            End If
                            ' Ignore the CJ's data in category 2 ...
                            If CatIdNo = 2 And Jno = CJ Then Continue For

                            If IsNumeric(StrE) Then
                                SeqTotNonZeroAvgeNrm += StrE
                                FigTotNonZeroNrm += StrE
                                Row += 1
                                Col += 1
                            End If

                        Next Jno

                        ' A pilot with no numeric normalised cells gets no pilot average in
                        ' FtdDat.
                        If Row > 0 Then
                            StrE = FigTotNonZeroNrm / Row
                            FtdDat(NumJdgs + 1, RowX) = StrE
                        End If

                    Next RowX

                    ' The grand average is taken over all marks used for the pilot averages and
                    ' stored at FtdDat(NumJdgs+1, RowCntCol+1).
                    SeqTotNonZeroAvgeNrm /= Col
                    FtdDat(NumJdgs + 1, RowCntCol + 1) = SeqTotNonZeroAvgeNrm

                    ' work out judge average - HZ and PZ entries count as zero ...
                    For Jno = 1 To NumJdgs

                        ' Judge averages over the same normalised cells, again with SZ and PZ
                        ' counted as zero, skipping the chief judge outside category 1.
                        FigTotNonZeroAvgeNrm = 0 : Row = 0
                        If CatIdNo <> 1 And Jno = CJ Then Continue For

                        For RowX = 1 To RowCntCol
                            StrE = NrmDat(Jno, RowX)
                            If StrE = "SZ" Or StrE = "PZ" Then
                                StrE = "0"
                            End If
                            If IsNumeric(StrE) Then
                                FigTotNonZeroAvgeNrm += StrE
                                Row += 1
                            End If
                        Next RowX

                        If Row > 0 Then
                            FtdDat(Jno, RowCntCol + 1) = FigTotNonZeroAvgeNrm / Row
                        End If
                    Next Jno

                    ' ... end work out the total averages for pilot and judge ---

                    ' ### Start fitted values ....
                    For RowX = 1 To RowCntCol

                        ' Fitted value for each judge and pilot: judge average + pilot average -
                        ' grand average, clipped at zero; e.g. judge average 7.2, pilot average
                        ' 6.8 and grand average 7.0 give 7.0. Cells whose mark is neither numeric
                        ' nor one of the listed markers, such as a plain HZ, receive no fitted
                        ' value.
                        FtdDat(0, RowX) = Tab3Dat(0, FirstPil + RowX - 1)
                        For Jno = 1 To NumJdgs
                            ' Outside category 1 the chief judge's column in FtdDat receives only
                            ' HZ.
                            If CatIdNo <> 1 And Jno = CJ Then
                                If Tab3Dat(Jno, RowX + FirstPil - 1) = "HZ" Then
                                    FtdDat(Jno, RowX) = "HZ"
                                End If
                            Else

                                StrE = Tab3Dat(Jno, RowX + FirstPil - 1)

                                ' Make sure anomoly marks are replaced by proper scores ...
                                Call FixCAVGinFPS(StrE)
                                If FP_Pass = 3 Then
                                    If StrE.StartsWith("HZ>") Then
                                        StrE = "HZ"
                                    ElseIf StrE.EndsWith(">HZ") Then
                                        StrE = Strings.Left(StrE, Len(StrE) - 3)
                                    End If
                                End If

                                ' If FigMark is numeric or SZ or PZ or an anomaly marker then treat it normally ....
                                If IsNumeric(StrE) Or StrE = "SZ" Or StrE = "PZ" _
                                    Or StrE = "HZ>FV" Or StrE = "AVGE" _
                                    Or StrE = "MS:LO" Or StrE = "MS:PZ" _
                                    Or StrE = "MS:HI" Or StrE = "MS:60" Then

                                    Try
                                        ZR = FtdDat(Jno, RowCntCol + 1)
                                        ZF = FtdDat(NumJdgs + 1, RowX)
                                    Catch ex As Exception
                                    End Try
                                    ' Unadjusted fitted values
                                    ZD = ZR + ZF - SeqTotNonZeroAvgeNrm

                                    ' if a figure or score is negative make it zero
                                    If ZD < 0 Then ZD = 0

                                    ' A fitted value of magnitude 0.000005 or less is stored as D0
                                    ' instead; the threshold text is assembled with Dc between the
                                    ' digits, as in the zero-mark tests above.
                                    If Math.Abs(ZD) > CDbl("0" & Dc & "000005") Then
                                        FtdDat(Jno, RowX) = ZD
                                    Else
                                        ' There is a presentation problem here in the results !!!
                                        ' ... set all F-Values less than 5e-6 to startup value
                                        FtdDat(Jno, RowX) = D0
                                    End If
                                End If
                            End If
                        Next Jno
                    Next RowX


                    ' The uncertainty analysis and the anomaly checks run on passes 1 and 3; pass
                    ' 2 relies on the uncertainties that pass 1 left in TabUDPf.
                    If FP_Pass <> 2 Then
                        ' ****************************************************************
                        ' Data Uncertainty analysis Grp X ------------
                        ' ****************************************************************
                        RsSq = 0 : Row = 0
                        ' Calculate sum of residual squares ....
                        For RowX = 1 To RowCntCol
                            ' Residual sum of squares over cells whose mark is numeric, SZ or PZ,
                            ' using normalised minus fitted with SZ and PZ normalised as 0; every
                            ' other entry is counted in Row instead and later reduces the degrees
                            ' of freedom.
                            For Jno = 1 To NumJdgs
                                ' Ignore the CJ's data unless it's category 1
                                If CatIdNo <> 1 And Jno = CJ Then Continue For
                                StrE = Tab3Dat(Jno, RowX + FirstPil - 1)
                                Call FixCAVGinFPS(StrE)
                                If IsNumeric(StrE) Or StrE = "SZ" Or StrE = "PZ" Then
                                    StrB = NrmDat(Jno, RowX)
                                    If StrB = "SZ" Or StrB = "PZ" Then
                                        StrB = "0"
                                    End If
                                    If IsNumeric(StrB) Then
                                        ZD = StrB : ZF = FtdDat(Jno, RowX)
                                        ZQ = ZD - ZF : ZR = ZQ ^ 2 : RsSq += ZR
                                    End If
                                Else
                                    Row += 1
                                End If

                            Next Jno
                        Next RowX

                        ' leave the CJ out of the count for categories 2 and 4 ...
                        If CatIdNo = 2 Or CatIdNo = 4 Then
                            ' Col drops the chief judge from the judge count in categories 2 and
                            ' 4. The degrees of freedom are (pilots - 1) × (judges - Col - 1)
                            ' minus the Row count, e.g. 12 pilots, 7 judges in category 2 and 3
                            ' such entries give 11 × 5 - 3 = 52, and RStdDev is the square root of
                            ' the residual sum over that.
                            Col = 1
                        Else
                            Col = 0
                        End If

                        ' Correct the DoF with the deduced number anomalies
                        DoF = ((RowCntCol - 1) * (NumJdgs - Col - 1)) - Row
                        ' Pooled estimable uncertainty
                        RStdDev = Math.Sqrt(RsSq / DoF)

                        ' ### If data uncertainty analysis log file is empty, add the header row
                        If GrpNo = 1 And FP_Pass = 1 Then
                            ' The uncertainty log header is written once per call, on pass 1 of
                            ' the first group: a first calculation sets UncLogFname and writes the
                            ' confidence settings (both limits in FPS2 mode, only the high ones
                            ' otherwise), while a recalculation writes a line naming PcntLimit
                            ' instead.
                            If FPS1_ReCalc = False Then
                                UncLogFname = "F12 - Uncertainty data for " & SeqTitle
                                Call FixBadChrs(UncLogFname, False, False, False)
                                UncLogFname &= ".txt"
                                Call KillOldLogFile(UncLogFname)
                                ty = "Judge Grade Uncertainty Analysis for " & SeqTitle & vbNewLine

                                If FPS2 = True Then
                                    ty &= "Prop.FPS confidence settings:  Figures: " & SdFigLo & " / " & SdFigHi & ", Scores: " & SdSeqLo & " / " & SdSeqHi & ", Min Grp: " & FPSMinGrp & vbNewLine & vbNewLine
                                Else
                                    ty &= "FPS confidence settings:  Figures: " & SdFigHi & ", Scores: " & SdSeqHi & ", Min Grp: " & FPSMinGrp & vbNewLine & vbNewLine
                                End If

                                ' a results recalculation without the bad apple pilots ...
                            Else
                                ty = "Re-calculation excluding pilots scoring less than " & PcntLimit & "%" & vbNewLine
                            End If
                            UncLog.Append(ty)
                        End If

                        ' Only pass 1 reaches this summary, since pass 2 skips the whole block; it
                        ' gives the pilot count, degrees of freedom, residual sum and RStdDev.
                        If FP_Pass < 3 Then
                            If FPS1_ReCalc = False Then
                                tx = " (all " & UBound(Pilots, 2) & " pilots): "
                            Else
                                tx = " (top " & UBound(Pilots, 2) & " pilots): "
                            End If
                            ty = "Group-" & Format(GrpNo, "00") & tx & "Degs.Freedom=" & Int(DoF) & " RS.Sq's=" & Format(RsSq, Df6) & " R.StdDev=" & Format(RStdDev, Df6) & vbNewLine
                            UncLog.AppendLine(ty)

                            ' and write out a summary table that can be copied directly to the spreadsheet ...
                            If Ktyp = 2 Then ty = "Fc_" Else ty = ""
                            ' The table heading is prefixed with "Fc_" when Ktyp is 2; one row per
                            ' judge and pilot follows from the loop below.
                            ty &= "KKK_ff_PPP Jno   Grade    Normalised    Fitted Val      Residual   Uncertainty       Result"
                            UncLog.AppendLine(ty)
                        End If
                        ' ... end FPS: Data Uncertainty analysis Grp X -----
                        ' ****************************************************************


                        ' Take a copy of Tab4Dat to hold the uncertainties ....
                        TabUDPf = CType(Tab4Dat.Clone, String(,))

                        ' Now can do the 60% rule ...
                        MissCnt = 0 : HzAvCnt = 0 : StrGrpB = ""
                        ' Per-pilot anomaly scan: every judge's cell is classified against SdFigLo
                        ' and SdFigHi, failed marks are rewritten in Tab3Dat, and the 60% rule is
                        ' tested after each judge.
                        For RowY = 1 To RowCntCol

                            ' For each pilot, RowZ counts HZ/AVGE style entries and logged failed
                            ' marks, ZJ sums failed marks (1 each) plus partial FPS2 anomaly
                            ' levels, and FtdDatFlg notes that the pilot's row has already been
                            ' set to MS:60.
                            RowZ = 0 : ZJ = 0 : FtdDatFlg = False

                            For ColZ = 1 To NumJdgs

                                ' Fill the strings for this judge's table row
                                StrGrpB = NrmDat(0, RowY) & " J" & Format(ColZ, "00")
                                StrJD = "" : StrNrm = "" : StrFtd = "" : StrResid = "" : StrUdp = "" : StrRes = ""

                                StrE = Tab3Dat(ColZ, RowY + FirstPil - 1)
                                ' StrC is the chief judge's entry for this pilot; an HZ there is
                                ' reported as confirmed and blocks the 60% rewrite.
                                StrC = Tab3Dat(CJ, RowY + FirstPil - 1)

                                Call FixCAVGinFPS(StrE)
                                ' IsPZ reflects the mark after FixCAVGinFPS and decides whether a
                                ' low fail becomes MS:LO or is handled as a PZ.
                                If StrE = "PZ" Then
                                    IsPZ = True
                                Else
                                    IsPZ = False
                                End If

                                ' reject CJ's figure data unless it's category 1
                                If CatIdNo <> 1 And ColZ = CJ Then
                                    'write strE to JD as text only - not a number
                                    If StrE = "HZ" Then
                                        ' For the chief judge outside category 1 only an HZ is
                                        ' shown, as CHZ, and none of the fail tests run for that
                                        ' judge; the 60% test after them still does.
                                        StrJD = "CHZ".PadLeft(8)
                                    End If

                                Else

                                    ' Convert numeric data only to text for table purposes ....
                                    If IsNumeric(StrE) Then
                                        ' Numeric marks are shown in Df1 format; entries
                                        ' containing ">HZ", "HZ>" or "AVGE" add to both RowZ and
                                        ' HzAvCnt.
                                        StrE = Format(CDbl(StrE), Df1)

                                    ElseIf StrE.Contains(">HZ") _
                                        Or StrE.Contains("HZ>") _
                                        Or StrE.Contains("AVGE") Then
                                        HzAvCnt += 1 : RowZ += 1
                                    End If

                                    ' Padd number of decimal places ...
                                    StrJD = StrE.PadLeft(8)

                                    ' Convert normalised numeric data to text and padd for table purposes  ....
                                    StrE = NrmDat(ColZ, RowY)
                                    ' SZ and PZ are treated as 0 here, and any non-numeric
                                    ' normalised cell gives ZR = 0 with its text shown in the
                                    ' table.
                                    If StrE = "SZ" Or StrE = "PZ" Then StrE = "0"
                                    If IsNumeric(StrE) Then
                                        StrNrm = Format(CDbl(StrE), Df6).PadLeft(14)
                                        ZR = CDbl(StrE)
                                    Else
                                        StrNrm = StrE.PadLeft(14)
                                        ZR = 0
                                    End If
                                    ' ... Note: negative normalised data is now filtered to zero
                                    If ZR < 0 Then ZR = 0

                                    ' Lay judge's fitted value
                                    StrB = FtdDat(ColZ, RowY)
                                    ' The fitted value falls back to 0 when FtdDat holds nothing
                                    ' numeric, as for a cell that received no fitted value.
                                    If StrB = Nothing Then StrB = ""
                                    If IsNumeric(StrB) Then
                                        ZF = CDbl(FtdDat(ColZ, RowY))
                                        StrFtd = Format(CDbl(StrB), Df6).PadLeft(14)
                                    Else
                                        ZF = 0
                                        StrFtd = Format(0, Df6).PadLeft(14)
                                    End If
                                    ' Residuals
                                    ZD = ZR - ZF : StrResid = Format(ZD, Df6).PadLeft(14)

                                    ' Uncertainty ...
                                    If IsNumeric(StrE) Then
                                        ' Uncertainty is |normalised - fitted| / RStdDev; a
                                        ' residual of -0.9 with RStdDev 0.45 gives 2.0.
                                        ' Non-numeric normalised cells get 0 with the text "none",
                                        ' and every value is stored in TabUDPf at the absolute
                                        ' pilot index for pass 2.
                                        ZX = Math.Abs(ZD / RStdDev)
                                        StrUdp = Format(ZX, Df6).PadLeft(14)
                                    Else
                                        ZX = 0 : StrUdp = "   >  none    "
                                    End If
                                    TabUDPf(ColZ, RowY + FirstPil - 1) = ZX

                                    ' And only record data if pilot has a failed figure mark
                                    If IsNumeric(StrE) And ZX > SdFigHi Then

                                        ' A mark fails when its normalised value is numeric and
                                        ' its uncertainty exceeds SdFigHi; each fail adds one to
                                        ' MissCnt and ZJ, but is logged and rewritten only if the
                                        ' mark in Tab3Dat is numeric, SZ and PZ counting as 0.
                                        MissCnt += 1 : ZJ += 1

                                        ' Get 'original' fig value from pass 1 data ...
                                        StrA = Tab3Dat(ColZ, FirstPil + RowY - 1)
                                        If StrA = "SZ" Or StrA = "PZ" Then StrA = "0"
                                        If IsNumeric(StrA) Then

                                            ' Fix the judge into the text ...
                                            If Tab3Dat(ColZ, 0).Contains("ChJudge") Then
                                                ' Judge label for the report: a heading containing
                                                ' "ChJudge" loses its first seven characters, any
                                                ' other its first five, and what is left is padded
                                                ' to two digits, so a trailing 3 becomes "Judge 03".
                                                StrE = Tab3Dat(ColZ, 0)
                                                StrE = StrE.Remove(0, 7)
                                                StrE = "Judge " & StrE.PadLeft(2, "0"c)
                                            Else
                                                StrE = Tab3Dat(ColZ, 0)
                                                StrE = StrE.Remove(0, 5)
                                                StrE = "Judge " & StrE.PadLeft(2, "0"c)
                                            End If

                                            ' Fix up figure data for display ...
                                            StrB = Tab1Dat(ColZ, RowY + FirstPil - 1)
                                            ' The raw mark for the report comes from Tab1Dat,
                                            ' shown to one decimal place when numeric.
                                            If IsNumeric(StrB) Then StrB = Format(CDbl(StrB), "0.0")

                                            ' ContFileYear below 19 uses the older rules: a low
                                            ' fail on a PZ mark always becomes MS:PZ shown as
                                            ' PZ>FV, and the report line is not edited on later
                                            ' passes.
                                            Select Case ContFileYear
                                                Case Is < 19

                                                    ' Normalised value below the fitted value = Fig LOW fail  ...
                                                    If ZR < ZF Then
                                                        ' A normalised value below the fitted one counts as
                                                        ' a low fail in JdgPerf column 3; otherwise it is a
                                                        ' high fail in column 4 and the cell becomes MS:HI.
                                                        JdgPerf(ColZ, 3) = Val(JdgPerf(ColZ, 3)) + 1
                                                        StrE = StrE & "  Fig LOW fail   Raw " & StrB
                                                        StrE = StrE.PadRight(35)
                                                        StrE = StrE & "Norm " & Format(ZR, Df4) & " vs FV " & Format(ZF, Df4)

                                                        ' not a PZ >> accept as normal low anomaly
                                                        If IsPZ = False Then
                                                            Tab3Dat(ColZ, RowY + FirstPil - 1) = "MS:LO"
                                                            ' a PZ >> replace it with the F-Value
                                                        Else
                                                            Tab3Dat(ColZ, RowY + FirstPil - 1) = "MS:PZ"
                                                            StrJD = "   PZ>FV"
                                                        End If
                                                        StrRes = "    >  Lo fail, use FV"

                                                    Else
                                                        ' Normalised value above the fitted value = Fig HIGH fail
                                                        JdgPerf(ColZ, 4) = Val(JdgPerf(ColZ, 4)) + 1
                                                        StrE = StrE & "  Fig HIGH fail  Raw " & StrB
                                                        StrE = StrE.PadRight(35) & "Norm "

                                                        ' round figure mark to one decimal point only, not two ...
                                                        StrB = Format(ZR, Df4)
                                                        StrE = StrE & Strings.Left(StrB, 6) & " vs FV " & Format(ZF, Df4)

                                                        ' FPS2: tab3Dat method
                                                        Tab3Dat(ColZ, RowY + FirstPil - 1) = "MS:HI"
                                                        StrRes = "    >  Hi fail, use FV"
                                                    End If

                                                    ' The report line starts with the pilot key and ends
                                                    ' with the uncertainty against SdFigLo, followed by
                                                    ' "/SdFigHi" in FPS2 mode.
                                                    StrE = Tab3Dat(0, RowY + FirstPil - 1) & "  " & StrE & "   unc'ty " & Format(ZX, Df4) & " vs crit " & SdFigLo
                                                    If FPS2 = True Then StrE = StrE & "/" & SdFigHi

                                                    Call Log_F12ReportProc(StrE)
                                                    RowZ += 1

                                                ' From ContFileYear 19 a low fail on a PZ mark
                                                ' becomes MS:PZ as before unless PZrawAvge() is
                                                ' true, in which case every PZ of that pilot is
                                                ' replaced by the average of the numeric marks in
                                                ' the same row, rounded to a half point.
                                                Case Else

                                                    ' version 19 and later
                                                    If ZR < ZF Then
                                                        StrRes = "    >  Lo fail, use FV"
                                                        ' Normalised value below the fitted value = Fig LOW fail  ...
                                                        JdgPerf(ColZ, 3) = Val(JdgPerf(ColZ, 3)) + 1
                                                        StrE = StrE & "  Fig LOW fail   Raw " & StrB
                                                        StrE = StrE.PadRight(35)
                                                        StrE = StrE & "Norm " & Format(ZR, Df4) & " vs FV " & Format(ZF, Df4)

                                                        If IsPZ = False Then
                                                            Tab3Dat(ColZ, RowY + FirstPil - 1) = "MS:LO"

                                                        ElseIf IsPZ = True And PZrawAvge() Then
                                                            ' The average runs over every judge column of
                                                            ' Tab3Dat for this pilot, the chief judge's
                                                            ' included, and stays 0 when there are no numeric
                                                            ' marks.
                                                            Row = 0 : PZavge = 0
                                                            For Col = 1 To UBound(Tab3Dat, 1)
                                                                StrA = Tab3Dat(Col, RowY + FirstPil - 1)
                                                                If IsNumeric(StrA) Then
                                                                    PZavge += StrA : Row += 1
                                                                End If
                                                            Next Col
                                                            If PZavge > 0 Then PZavge /= Row

                                                            ' whole number of the averaged PZ score for 2021 and later
                                                            Select Case ContFileYear
                                                                Case Is >= 21
                                                                    PZint = CInt(Fix(Math.Abs(PZavge)))
                                                                Case Is > 22
                                                                    PZint = CInt(Fix(PZavge))
                                                            End Select

                                                            ' round averaged PZ score to nearest half point
                                                            If ContFileYear >= 21 Then
                                                                ' Rounding to the nearest half point: a fraction
                                                                ' below 0.25 is dropped, 0.25 to below 0.75 becomes
                                                                ' .5 and the rest rounds up, so 6.3 gives 6.5 and
                                                                ' 6.8 gives 7.0; earlier years only round when the
                                                                ' text of the average does not already end in Dc &
                                                                ' "0" or Dc & "5".
                                                                Frac = PZavge - PZint
                                                                Select Case Frac
                                                                    Case Is < 0.25 : Frac = 0
                                                                    Case Is < 0.75 : Frac = 0.5
                                                                    Case Is >= 0.75 : Frac = 1.0
                                                                End Select
                                                                ' reassign rounded value back to the average
                                                                PZavge = PZint + Frac
                                                            Else
                                                                If Not CStr(PZavge).EndsWith(Dc & "0") And Not CStr(PZavge).EndsWith(Dc & "5") Then
                                                                    PZint = CInt(Fix(PZavge))
                                                                    Frac = PZavge - PZint
                                                                    Select Case Frac
                                                                        Case Is < 0.25 : Frac = 0
                                                                        Case Is < 0.75 : Frac = 0.5
                                                                        Case Is >= 0.75 : Frac = 1.0
                                                                    End Select
                                                                    PZavge = PZint + Frac
                                                                End If
                                                            End If

                                                            ' Now loop through the data set here passing the average in as 'PZ' value
                                                            For Col = 1 To UBound(Tab3Dat, 1) - 1
                                                                ' Each PZ cell of the pilot, over judges 1 to UBound
                                                                ' - 1, receives the rounded average as Df1 text, so
                                                                ' on the next pass it is normalised as an ordinary
                                                                ' numeric mark.
                                                                If Tab3Dat(Col, RowY + FirstPil - 1) = "PZ" Then
                                                                    Tab3Dat(Col, RowY + FirstPil - 1) = Format(PZavge, Df1)
                                                                End If
                                                            Next Col
                                                            StrRes = "    >  PZ fail, use Avge Norm"
                                                            ' The report text is cut to its first 31 characters
                                                            ' and completed with the replacement average.
                                                            StrE = Strings.Left(StrE, 31) & " replaced by Norm Avge " & Format(PZavge, Df1)

                                                        Else
                                                            Tab3Dat(ColZ, RowY + FirstPil - 1) = "MS:PZ"
                                                            StrJD = "   PZ>FV"
                                                        End If

                                                    Else
                                                        ' Normalised value above the fitted value = Fig HIGH fail  ...
                                                        JdgPerf(ColZ, 4) = Val(JdgPerf(ColZ, 4)) + 1
                                                        StrE = StrE & "  Fig HIGH fail  Raw " & StrB
                                                        StrE = (StrE.PadRight(35)) & "Norm "

                                                        ' round figure mark to one decimal point only, not two ...
                                                        StrB = Format(ZR, Df4)
                                                        StrE = StrE & Strings.Left(StrB, 6) & " vs FV " & Format(ZF, Df4)
                                                        ' FPS2: tab3Dat method
                                                        Tab3Dat(ColZ, RowY + FirstPil - 1) = "MS:HI"
                                                        StrRes = "    >  Hi fail, use FV"
                                                    End If

                                                    ' add the uncertainty against the criteria ...
                                                    StrE = Tab3Dat(0, RowY + FirstPil - 1) & "  " & StrE & "   unc'ty " & Format(ZX, Df4) & " vs crit " & SdFigLo
                                                    If FPS2 = True Then StrE = StrE & "/" & SdFigHi

                                                    ' on a later pass include the replacement figures ...
                                                    If FP_Pass > 1 Then
                                                        ' On pass 3, the only later pass that reaches here,
                                                        ' the report line is rewritten to show the value
                                                        ' pass 2 placed in Tab4Dat: after the word "Avge"
                                                        ' for a PZ average, otherwise after the text that
                                                        ' precedes " Norm".
                                                        Col = InStr(StrE, "Avge", CompareMethod.Binary)
                                                        If Col > 0 Then
                                                            StrE = Strings.Left(StrE, Col + 4) & Tab4Dat(ColZ, RowY + FirstPil - 1)
                                                        Else
                                                            Col = InStr(StrE, " Norm", CompareMethod.Binary)
                                                            StrE = Strings.Left(StrE, Col - 2) & "replaced by 2nd pass FV " & Tab4Dat(ColZ, RowY + FirstPil - 1)
                                                        End If
                                                    End If

                                                    Call Log_F12ReportProc(StrE)
                                                    RowZ += 1
                                            End Select

                                        Else
                                            ' original fig had no numerical value
                                            If StrC = "HZ" Then
                                                ' When the mark in Tab3Dat is not numeric, no marker
                                                ' is written and the table shows a confirmed HZ if
                                                ' the chief judge gave HZ, otherwise "Fitted value".
                                                StrRes = "    >  Confirmed Hard Zero"
                                            Else
                                                StrRes = "    >  Fitted value"
                                            End If
                                        End If

                                    ElseIf IsNumeric(StrE) = False Then
                                        ' Not a fig mark
                                        If StrE = "HZ" Or StrC = "HZ" Then
                                            ' A non-numeric normalised cell is reported as a
                                            ' confirmed HZ when either this judge's or the chief
                                            ' judge's entry is HZ, and as a fitted value
                                            ' otherwise.
                                            StrRes = "    >  Confirmed Hard Zero"
                                        Else
                                            StrRes = "    >  Fitted value"
                                        End If

                                    ElseIf IsNumeric(StrE) And ZX > SdFigLo And ZX < SdFigHi Then
                                        ' Numeric value between upper and lower anomaly limits
                                        ' ... FPS: add up the level of anomaly for this pilot/figure
                                        ZR = (ZX - SdFigLo) / (SdFigHi - SdFigLo)
                                        ' Between SdFigLo and SdFigHi the mark is kept but adds a
                                        ' partial anomaly level (ZX - Lo) / (Hi - Lo) to ZJ; e.g.
                                        ' Lo 1.0, Hi 3.0 and ZX 2.5 give 0.75.
                                        ZJ += ZR
                                        StrRes = "    >  FPS2 Anomaly " & Format(ZR, Df3)

                                    ElseIf IsNumeric(StrE) And ZX <= SdFigLo Then
                                        ' Numeric value below lower anomaly limit
                                        StrRes = "       Normalised data"
                                    End If

                                End If

                                ' Fig TotMis is greater than 60% of judge total ...
                                Select Case RawShtInf(0, 8)
                                    ' The 60% threshold is 0.6 × judges with one judge dropped for
                                    ' categories 2 and 4, so 8 judges in category 2 give 4.2. FPS2
                                    ' compares ZJ and the other mode RowZ; because the test
                                    ' follows every judge, the rule fires as soon as the running
                                    ' total passes the threshold, and FtdDatFlg keeps it firing
                                    ' for the pilot's remaining judges.
                                    Case 2, 4 : Col = 1
                                    Case Else : Col = 0
                                End Select

                                If (FPS2 = True And ZJ > ((NumJdgs - Col) * 0.6)) _
                                    Or (FPS2 = False And RowZ > ((NumJdgs - Col) * 0.6)) Or FtdDatFlg = True Then

                                    StrA = Tab3Dat(0, FirstPil + RowY - 1)
                                    ' Only pass 1 lists the pilot in SixtyPC, with its totals
                                    ' against the threshold and its name; the Contains test on the
                                    ' key keeps it from being listed twice.
                                    If FP_Pass < 3 Then
                                        If SixtyPC.Contains(StrA) = False Then
                                            SixtyPC &= StrA.PadRight(15)
                                            If FPS2 = True Then
                                                SixtyPC &= ("Total FPS2 Level Of Anomaly " & Format(ZJ, Df3)).PadRight(34)
                                                SixtyPC &= ("vs. 0.6 x " & (NumJdgs - Col) & " = " & Format(0.6 * (NumJdgs - Col), Df3)).PadRight(22)
                                                SixtyPC &= ("Number of FPS Missing Values " & RowZ)
                                            Else
                                                SixtyPC &= ("Number of FPS Missing Values " & RowZ).PadRight(32)
                                                SixtyPC &= ("vs. 0.6 x " & (NumJdgs - Col) & " = " & Format(0.6 * (NumJdgs - Col), Df3)).PadRight(22)
                                            End If
                                            StrE = GetX("pilot" & Strings.Right(StrA, 3) & "_name1") + " " + GetX("pilot" & Strings.Right(StrA, 3) & "_name2")
                                            SixtyPC &= "   " & StrE
                                        End If
                                    End If

                                    ' use CJ's figure data to decide.....
                                    StrE = Tab3Dat(CJ, RowY + FirstPil - 1)
                                    ' The rule rewrites marks only when the chief judge's entry
                                    ' for the pilot is not HZ; TabFigLoaded then makes the next
                                    ' StartPass keep the current fitted values for the MS:60
                                    ' cells, and MissCnt rises for every judge handled while the
                                    ' rule holds, which forces the loop back after pass 1.
                                    Call FixCAVGinFPS(StrE)
                                    If StrE <> "HZ" Then
                                        If ColZ <> CJ Then
                                            StrRes = "    >  60% Rule invoked"
                                        Else
                                            StrRes = "   Total FPS2 uncertainty " & Format(ZJ, Df3) & " v " & (NumJdgs - Col) & "x0.6 = " & Format((NumJdgs - Col) * 0.6, Df3) & " ... The 60% Rule applies to this Pilot/Figure"
                                        End If
                                        TabFigLoaded = True
                                        MissCnt += 1
                                        ' record that the 60% rule was invoked for this pilot/figure ...
                                        If FtdDatFlg = False Then
                                            ' Every judge's cell for the pilot becomes MS:60, the
                                            ' chief judge excluded outside category 1, except that
                                            ' with FPS2 off from ContFileYear 16 an existing AVGE
                                            ' cell is kept.
                                            For Col = 1 To NumJdgs
                                                If CatIdNo <> 1 And Col = CJ Then Continue For
                                                ' in the new system without FPS2 the 'AVGE' entries are kept
                                                If FPS2 Or ContFileYear < 16 Or Tab3Dat(Col, RowY + FirstPil - 1) <> "AVGE" Then
                                                    Tab3Dat(Col, RowY + FirstPil - 1) = "MS:60"
                                                End If
                                            Next Col
                                            FtdDatFlg = True
                                        End If
                                    End If
                                End If

                                ' write the table row for this judge ...
                                ty = StrGrpB & StrJD & StrNrm & StrFtd & StrResid & StrUdp & StrRes
                                ' Table rows go to UncLog only on pass 1, so the log shows the
                                ' analysis of the original marks.
                                If FP_Pass = 1 Then UncLog.AppendLine(ty)

                            Next ColZ

                        Next RowY

                        ' ... FPS: Write the missing data summary to the log files ...
                        If FP_Pass = 1 Then
                            ' Any fail or 60% hit in pass 1 sends the group back to StartPass for
                            ' pass 2, which normalises again with the markers now in Tab3Dat.
                            If MissCnt > 0 Then
                                tx = vbNewLine & "Missing data points in Group-" & GrpNo & " Pass-1: "
                                tx &= MissCnt & " Hi/Lo and " & HzAvCnt & " HZ/AV."
                                UncLog.Append(tx & vbNewLine & vbNewLine)
                                tx &= vbNewLine & "Loop back for 2nd Pass / re-normalisation and FV generation." & vbNewLine
                                Call Log_F12ReportProc(tx)

                                ' FP_Pass = 2 ... Loop back for repeat analysis with anomaly corrected data
                                FP_Pass = 2 : GoTo StartPass

                            Else
                                ' With no fails, FP_Pass becomes 2 without rerunning anything, so
                                ' the pass-2 branch below writes Tab4Dat straight from pass 1's
                                ' NrmDat, FtdDat and TabUDPf.
                                tx = "No data points were set to 'missing' in Group-" & GrpNo & " Pass-1."
                                Call Log_F12ReportProc(tx)
                                UncLog.Append(vbNewLine & tx & vbNewLine & vbNewLine)
                                ' ... FPS: Log pass A ...'
                                Call Log_GrpA(GrpNo, FP_Pass)
                                FP_Pass = 2
                            End If
                        End If
                    End If

                    If FP_Pass = 1 Then
                        FP_Pass = 3

                    ElseIf FP_Pass = 2 Then
                        ' ... FPS: Pass 2 F/V corrected data overwrite in tab4dat ...
                        For RowX = 1 To RowCntCol
                            ' Pass 2 writes every judge cell of the group into Tab4Dat. Entries
                            ' still numeric in Tab3Dat, MS:60 cells read back from TabFig
                            ' included, take the normalised value, unless FPS2 is on with distinct
                            ' limits; then the capped uncertainty picks normalised below SdFigLo,
                            ' fitted at SdFigHi, and a blend between, e.g. normalised 7.0, fitted
                            ' 8.0, limits 1 and 3 and uncertainty 2 give 7.0 + 0.5 × 1.0 = 7.5.
                            For Jno = 1 To NumJdgs
                                ' StrK is the chief judge's entry for this pilot; an HZ there
                                ' forces a 0 for a judge whose entry is not numeric.
                                StrK = Tab3Dat(CJ, RowX + FirstPil - 1)
                                If CatIdNo <> 1 And Jno = CJ Then
                                    ' For the Chief Judge save their HZs but ignore all other data ....
                                    If Tab3Dat(Jno, RowX + FirstPil - 1) = "HZ" Then
                                        ' Outside category 1 the chief judge's column in Tab4Dat
                                        ' receives only HZ.
                                        Tab4Dat(Jno, RowX + FirstPil - 1) = "HZ"
                                    End If
                                Else
                                    ' Get 'original' figure mark from pass 1 data ...
                                    StrA = Tab3Dat(Jno, RowX + FirstPil - 1)
                                    Call FixCAVGinFPS(StrA)
                                    If StrA = "MS:60" Then StrA = TabFig(Jno, RowX)
                                    If StrA = "SZ" Or StrA = "PZ" Then StrA = "0"
                                    'Get normalised data
                                    StrB = NrmDat(Jno, RowX)
                                    If StrB = "SZ" Or StrB = "PZ" Then StrB = "0"

                                    ' ... FPS: read the uncertainty, limited to the upper criteria
                                    ZL = CDbl(TabUDPf(Jno, RowX + FirstPil - 1))
                                    ' Capping the uncertainty at SdFigHi keeps the blend fraction
                                    ' at 1 or below, so the result never passes the fitted value.
                                    If ZL > SdFigHi Then ZL = SdFigHi
                                    ZF = CDbl(FtdDat(Jno, RowX))

                                    ' if numeric...
                                    If IsNumeric(StrA) Then
                                        ' without FPS2 use the normalised data
                                        If FPS2 = False Or SdFigHi = SdFigLo Then
                                            Tab4Dat(Jno, RowX + FirstPil - 1) = Format(CDbl(StrB), Df6)
                                        Else
                                            ZR = CDbl(StrB)
                                            ' if UDPf is less than Lo contest value then use the normalised data
                                            Select Case ZL
                                                Case Is < SdFigLo : Tab4Dat(Jno, RowX + FirstPil - 1) = Format(CDbl(StrB), Df6)

                                                Case Else
                                                    ZX = ZL
                                                    ' if UDPf is at the Hi contest value then use the FV value ...
                                                    If ZX >= SdFigHi Then
                                                        Tab4Dat(Jno, RowX + FirstPil - 1) = Format(ZF, Df6)
                                                    Else
                                                        ' If UDPf is between the Lo and Hi contest values then synthesise a new fitted value ...
                                                        Tab4Dat(Jno, RowX + FirstPil - 1) = Format(ZR + ((ZL - SdFigLo) / (SdFigHi - SdFigLo) * (ZF - ZR)), Df6)
                                                    End If

                                                    ' Each FPS2 cell whose uncertainty reaches SdFigLo
                                                    ' is logged as pilot key, "J" with the judge heading
                                                    ' minus its first five characters, raw mark,
                                                    ' normalised, fitted, uncertainty and result.
                                                    FPS2log = Tab4Dat(0, RowX + FirstPil - 1)

                                                    ' create the log data step by step
                                                    StrA = " J" & Strings.Right(Tab4Dat(Jno, 0), Len(Tab4Dat(Jno, 0)) - 5)
                                                    FPS2log &= StrA.PadRight(4)
                                                    FPS2log &= Format(Val(Tab1Dat(Jno, RowX + FirstPil - 1)), Df1).PadLeft(7)
                                                    FPS2log &= Format(Val(NrmDat(Jno, RowX)), Df6).PadLeft(12)
                                                    FPS2log &= Format(Val(FtdDat(Jno, RowX)), Df6).PadLeft(12)
                                                    FPS2log &= Format(ZL, Df3).PadLeft(9)
                                                    FPS2log &= Format(Val(Tab4Dat(Jno, RowX + FirstPil - 1)), Df6).PadLeft(12) & vbNewLine
                                                    PropFPSlog.Append(FPS2log)
                                            End Select

                                        End If
                                    Else

                                        ' else Defaulting here ...
                                        If StrA = "HZ" Or StrK = "HZ" Then
                                            ' Non-numeric entries: HZ from the judge or the chief
                                            ' judge gives 0, AVGE or a ">FV" entry gives the
                                            ' fitted value, and anything else takes the fitted
                                            ' value unless FPS2 is on with distinct limits.
                                            Tab4Dat(Jno, RowX + FirstPil - 1) = Format(0, Df6)

                                        ElseIf StrA = "AVGE" Or Strings.Right(StrA, 3) = ">FV" Then
                                            Tab4Dat(Jno, RowX + FirstPil - 1) = Format(ZF, Df6)

                                        Else
                                            If FPS2 = False Or SdFigHi = SdFigLo Then
                                                Tab4Dat(Jno, RowX + FirstPil - 1) = Format(ZF, Df6)

                                            Else
                                                ' In FPS2 mode the blend starts from ZR: 0 when the
                                                ' raw Tab1Dat mark is SZ, PZ or HZ, otherwise the
                                                ' fitted value itself for MS: and ">FV" entries,
                                                ' otherwise the raw mark, so an MS: entry with a
                                                ' numeric raw mark ends at the fitted value whatever
                                                ' its uncertainty.
                                                StrE = Tab1Dat(Jno, RowX + FirstPil - 1)        ' collect  Tab1Dat value
                                                If Strings.Right(StrB, 2) = "HZ" Then ZR = 0

                                                If StrE = "SZ" Or StrE = "PZ" Or StrE = "HZ" Then
                                                    ZR = 0

                                                ElseIf StrA.StartsWith("MS:") Or StrA.EndsWith(">FV") Then
                                                    ZR = ZF

                                                Else
                                                    ZR = CDbl(StrE)
                                                End If

                                                'if UDPf is less than lowest threshold then use the raw data
                                                Select Case ZL
                                                    Case Is < SdFigLo : Tab4Dat(Jno, RowX + FirstPil - 1) = Format(ZR, Df6)

                                                    Case Else
                                                        ZX = ZL
                                                        ' if UDPf is 0 or at the highest threshold then use the FV value ...
                                                        Select Case ZX
                                                            ' A zero uncertainty, or one at SdFigHi, takes the
                                                            ' fitted value; cells logged from this branch carry
                                                            ' "M" instead of "J".
                                                            Case 0, Is >= SdFigHi
                                                                Tab4Dat(Jno, RowX + FirstPil - 1) = Format(ZF, Df6)

                                                            Case Else
                                                                ' otherwise synthesise a new fitted value ...
                                                                Tab4Dat(Jno, RowX + FirstPil - 1) = Format(ZR + ((ZL - SdFigLo) / (SdFigHi - SdFigLo) * (ZF - ZR)), Df6)
                                                        End Select

                                                        FPS2log = Tab4Dat(0, RowX + FirstPil - 1)

                                                        'create the log data
                                                        StrA = " M" & Strings.Right(Tab4Dat(Jno, 0), Len(Tab4Dat(Jno, 0)) - 5)
                                                        FPS2log &= StrA.PadRight(4)
                                                        FPS2log &= Format(Val(Tab1Dat(Jno, RowX + FirstPil - 1)), Df1).PadLeft(7)
                                                        FPS2log &= Format(Val(NrmDat(Jno, RowX)), Df6).PadLeft(12)
                                                        FPS2log &= Format(Val(FtdDat(Jno, RowX)), Df6).PadLeft(12)
                                                        FPS2log &= Format(ZL, Df3).PadLeft(9)
                                                        FPS2log &= Format(Val(Tab4Dat(Jno, RowX + FirstPil - 1)), Df6).PadLeft(12) & vbNewLine
                                                        PropFPSlog.Append(FPS2log)
                                                End Select
                                            End If
                                        End If
                                    End If
                                End If
                            Next Jno
                        Next RowX

                        ' increment the pass marker and loop back for a final time to do the 'AVGE' sort stuff ....
                        FP_Pass = 3

                    Else
                        ' Pass 3 ends the group's pass loop, leaving NrmDat and FtdDat holding
                        ' pass 3's tables for the RI step.
                        Exit Do
                    End If

                Loop
                ' >>>> end of all group passes
                '=======================================================================

                ' load the RI data for this group .....
                For RowY = 1 To RowCntCol
                    ' RI_Norm is filled from pass 3's tables and Tab3Dat. With ContFileYear 16 or
                    ' later and FPS2 off, AVGE and MS:PZ cells take the fitted value and the rest
                    ' the normalised value, the chief judge contributing only HZ outside category
                    ' 1.
                    For ColZ = 1 To NumJdgs
                        StrE = Tab3Dat(ColZ, RowY + FirstPil - 1)
                        Call FixCAVGinFPS(StrE)

                        If ContFileYear >= 16 And FPS2 = False Then

                            Select Case StrE
                                Case "AVGE", "MS:PZ"
                                    ' Would seem that the fitted values are going into the aggregate scores here (!!!)
                                    RI_Norm(ColZ, RowY + FirstPil - 1) = FtdDat(ColZ, RowY)

                                Case Else
                                    If CatIdNo <> 1 And ColZ = CJ Then
                                        ' For the Chief Judge don't copy over non-hard zero data ....
                                        If Tab3Dat(ColZ, RowY + FirstPil - 1) = "HZ" Then
                                            RI_Norm(ColZ, RowY + FirstPil - 1) = "HZ"
                                        End If
                                    Else
                                        ' This is the normal option ...
                                        RI_Norm(ColZ, RowY + FirstPil - 1) = NrmDat(ColZ, RowY)
                                    End If
                            End Select

                        Else

                            ' Otherwise AVGE cells take a rounded raw average in FPS2 mode when
                            ' the raw mark is not PZ, else the fitted value; MS:60 and the other
                            ' entries follow below.
                            Select Case StrE
                                Case "AVGE"
                                    ' Change(s) for 2015 results to RI calcs
                                    If FPS2 And Tab1Dat(ColZ, RowY + FirstPil - 1) <> "PZ" Then

                                        ' The average is over the raw Tab1Dat marks of judges
                                        ' whose cell is not AVGE, leaving out a "ChJudge" column
                                        ' in category 2, and every AVGE cell of that pilot gets
                                        ' the same rounded value; e.g. raw 7, 8 and 8 average
                                        ' 7.667, whose fraction 0.667 rounds to 0.5, giving 7.5.
                                        Col = 0 : ZW = 0
                                        For Row = 1 To NumJdgs
                                            If RawShtInf(0, 8) = "2" And Tab3Dat(Row, 0).StartsWith("ChJudge") = True Then
                                                Continue For
                                            End If
                                            If Tab3Dat(Row, RowY + FirstPil - 1) <> "AVGE" Then
                                                Col += 1 : ZW += Val(Tab1Dat(Row, RowY + FirstPil - 1))
                                            End If
                                        Next Row

                                        ZA = (ZW / Col)
                                        ColX = CInt(Int(ZA))
                                        ZB = ZA - ColX

                                        ' .0  to .24  round down to 0
                                        ' .25 to .74  round to 0.5
                                        ' .75 to .99  round up to one whole point
                                        Select Case ZB
                                            Case Is < 0.25 : ZB = 0
                                            Case Is >= 0.75 : ZB = 1
                                            Case Else : ZB = 0.5
                                        End Select

                                        ' push the rounded average into the averaged fields for this step ...
                                        For Row = 1 To NumJdgs
                                            If Tab3Dat(Row, RowY + FirstPil - 1) = "AVGE" Then
                                                RI_Norm(Row, RowY + FirstPil - 1) = Format(ColX + ZB, Df1)
                                            End If
                                        Next Row

                                        ' build a string of log data to go into the output file ....
                                        StrA = Tab3Dat(0, RowY + FirstPil - 1)
                                        ' One RI_Averages line per AVGE cell: pilot number from
                                        ' the last three characters of the key, judge number, two
                                        ' characters taken from six places before the end of the
                                        ' key, the rounded average and the Tab4Dat value.
                                        RI_Averages &= "P" & Strings.Right(StrA, 3)
                                        RI_Averages &= " J" & ColZ
                                        RI_Averages &= CStr(Val(Mid(StrA, Len(StrA) - 5, 2))).PadLeft(4)
                                        RI_Averages &= "      " & Format(ColX + ZB, Df1) & "       "
                                        RI_Averages &= Format(Val(Tab4Dat(ColZ, RowY + FirstPil - 1)), Df3)
                                        RI_Averages &= vbNewLine

                                    Else
                                        RI_Norm(ColZ, RowY + FirstPil - 1) = FtdDat(ColZ, RowY)
                                    End If

                                ' An MS:60 cell gets the fitted value only where the original mark
                                ' in Tab3DatCopy was PZ; any other MS:60 cell leaves RI_Norm as it
                                ' was.
                                Case "MS:60"
                                    ' use the fitted value where the original mark was a PZ
                                    If Tab3DatCopy(ColZ, RowY + FirstPil - 1) = "PZ" Then
                                        RI_Norm(ColZ, RowY + FirstPil - 1) = FtdDat(ColZ, RowY)
                                    End If

                                Case Else
                                    If CatIdNo <> 1 And ColZ = CJ Then
                                        ' For the Chief Judge don't copy over non-hard zero data ....
                                        If Tab3Dat(ColZ, RowY + FirstPil - 1) = "HZ" Then
                                            RI_Norm(ColZ, RowY + FirstPil - 1) = "HZ"
                                        End If
                                    Else
                                        ' This is the normal option ...
                                        RI_Norm(ColZ, RowY + FirstPil - 1) = NrmDat(ColZ, RowY)
                                    End If
                            End Select

                        End If

                    Next ColZ
                Next RowY

                ' Log pass B ...
                Call Log_GrpB(GrpNo)

                ' re-instate this group's data .....
                FP_Pass = 1

                ' Tab3Dat is put back to the state saved in ThisGrp when pass 3 began, so the
                ' markers from passes 1 and 2 stay in place while pass 3's own changes are
                ' dropped; FirstPil then moves past this group and the loop runs while it is below
                ' GrpHi.
                For RowY = FirstPil To LastPil
                    For ColZ = 1 To NumJdgs
                        Tab3Dat(ColZ, RowY) = ThisGrp(ColZ, RowY - FirstPil + 1)
                    Next ColZ
                Next RowY

                ' ... on to the next group
                FirstPil += RowCntCol
            Loop While FirstPil < GrpHi
            ' >>>> end of group loop

            ' ### Average the judge analysis data over the groups
            If FPS1_ReCalc = False Then
                ' After the last group, each positive sum in AVsAndSDs rows 1 to 98 for CJAseq is
                ' divided by GrpNo, turning per-group totals into averages; zero and negative
                ' entries are left as they are.
                If JdgAnalysis Then
                    Col = 1
                    Do
                        If AVsAndSDs(Col, CJAseq) > 0 Then
                            AVsAndSDs(Col, CJAseq) = AVsAndSDs(Col, CJAseq) / GrpNo
                        End If
                        Col += 1
                    Loop Until Col > 98
                End If
            End If

            ' remember to re-load in the data key ...
            Tab3Dat(0, 0) = DataKey
            ' ... FPS: Log RawTab3Dat HZ missing data list
            Call Log_RawHZmissing()

        End If
    End Sub
End Class
