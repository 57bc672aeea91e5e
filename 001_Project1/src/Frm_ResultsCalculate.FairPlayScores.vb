Imports System.Math

Partial Public Class Frm_ResultsCalculate
    Inherits System.Windows.Forms.Form

    '===================================================================================================
    ' Process:      FairPlay_Scores
    '
    ' Description:  Normalise and calculate Means and SDs for each pilot and sequence
    '               this is a deep subroutine because Tab6Dat and Tab7Dat data are complex structures
    '===================================================================================================
    Private Sub FairPlay_Scores()
        ' Prepare judges matrices
        Dim Sd, U1, U2, SMN, U3, Mn, Sdj, Sdq, Sds, NSCq, Spms, SSD, Dfs, NSDf, FV, udiff, Unc, uSd As Double
        Dim Ci, Sc, Pscx, Scx, CNt, Cnt1, Cnt2, CNt3, Mx, y As Integer
        Dim jstr, MsgType As String

        ReDim SeqJdgDat(NumJdgs, 1)
        ' Initialise sequence arrays, store pilots' names and sequence names
        Mx = UBound(Tab6Dat, 2)
        ' Sized for the widest possible row, with two extra rows for the summary values and three
        ' extra columns for the judge statistics. It is trimmed once Psc2 is known.
        ReDim SeqNsc(NumJdgs + 2, Mx + 3)
        ReDim SeqFvs(NumJdgs, Mx)
        For Sc = 1 To Mx
            SeqNsc(0, Sc) = Tab6Dat(0, Sc)
            SeqFvs(0, Sc) = Tab6Dat(0, Sc)
        Next Sc
        For Ci = 1 To NumJdgs
            SeqNsc(Ci, 0) = Tab6Dat(Ci, 0)
            SeqFvs(Ci, 0) = Tab6Dat(Ci, 0)
        Next Ci
        ' Determine largest number of scores for each pilot by looping to find
        ' max number of non-blank tag ID entries along each row of the marks array
        Psc2 = 0
        For Ci = 1 To NumJdgs
            If FP <> 1 And Ci = CJ Then Continue For
            Mn = 0
            CNt = 0
            For Sc = 1 To Mx
                ' In VB a string compared with Nothing treats "" as equal, so blank cells are left
                ' out of the mean and the count.
                If Tab6Dat(Ci, Sc) <> Nothing Then
                    Mn = Mn + Tab6Dat(Ci, Sc)
                    CNt = CNt + 1
                End If
            Next Sc
            Mn = Mn / CNt
            ' Add pilot average
            SeqNsc(Ci, Mx + 1) = CStr(Mn)
            ' Psc2 becomes the largest count of filled cells on any judge's row. From here on it
            ' is used as the number of score columns.
            If CNt > Psc2 Then Psc2 = CNt
        Next Ci
        For Ci = 1 To NumJdgs
            ' The means must be copied down to column Psc2 + 1 before the ReDim Preserve below.
            ' That resize drops every column past Psc2 + 3.
            SeqNsc(Ci, Psc2 + 1) = SeqNsc(Ci, Mx + 1)
        Next Ci
        ' ******************************************************************************
        ' Insert table headings for pilots' scores and calculate normalised scores
        ' Prep the matrices in use: we stil have to redim but will preserve the arrays
        SeqNsc(0, Psc2 + 1) = "JdgMns"
        SeqNsc(0, Psc2 + 2) = "JdgSDs"
        SeqNsc(0, Psc2 + 3) = "JNrmMn"
        ' ReDim Preserve may only change the last dimension, so the row count stays at NumJdgs +
        ' 2.
        ReDim Preserve SeqNsc(NumJdgs + 2, Psc2 + 3)
        ReDim Preserve SeqFvs(NumJdgs, Psc2)
        ' Generate Sd Scores
        If (FP = 2 Or FP = 4) Then
            Pscx = 1
        Else
            Pscx = 0
        End If
        For Ci = 1 To NumJdgs
            If FP <> 1 And Ci = CJ Then Continue For
            Mn = 0
            For Sc = 1 To Psc2
                U1 = Tab6Dat(Ci, Sc) : U1 = U1 ^ 2
                Mn = Mn + U1
            Next Sc
            ' With a single score n - 1 would be 0, so the divisor is held at 1.
            If Psc2 = 1 Then
                Scx = 1
            Else
                Scx = Psc2 - 1
            End If
            U1 = SeqNsc(Ci, Psc2 + 1) : U2 = U1 ^ 2
            U3 = Mn - (Psc2 * U2)
            ' Sample SD from the sum of squares: (sum x^2 - n * mean^2) / (n - 1). For scores 6, 8
            ' and 10 that is (200 - 3 * 64) / 2 = 4, so SD = 2. Here n is Psc2, not the judge's
            ' own count.
            Sd = Sqrt(U3 / Scx)
            SeqNsc(Ci, Psc2 + 2) = CStr(Sd)
        Next Ci
        ' Setup judges as columns by looping rows to accumulate
        ' judges' average SDs and scores, pilots' scores by looping columns/sequences
        ' Calculate Mean SD of judges
        SMN = 0
        For Ci = 1 To NumJdgs
            SMN = SMN + SeqNsc(Ci, Psc2 + 2)
        Next Ci
        ' The skipped chief judge row never gets an SD written, so it adds nothing to the sum.
        ' With FP 2 or 4, Pscx takes it out of the count as well.
        SMN = SMN / (NumJdgs - Pscx)
        SeqNsc(NumJdgs + 1, Psc2 + 2) = CStr(SMN)
        tx = vbCrLf & "Generating sequence normalised scores ..." : Log_F12ReportProc(tx)
        ' Adjust sequence scores so that Sd of judges for given sequence is equal to the MnSd
        CNt3 = 0
        For Ci = 1 To NumJdgs
            If FP <> 1 And Ci = CJ Then Continue For
            For Sc = 1 To Psc2
                Sdj = SeqNsc(Ci, Psc2 + 1)              ' Av jdge score
                Sdq = Tab6Dat(Ci, Sc)                  ' (non-normalised) seq score
                Sds = SeqNsc(Ci, Psc2 + 2)              ' Sd jdges
                If Sdq > 0 And Sds > 0 Then
                    ' Rescales the score about the judge's own mean so that the judge's spread
                    ' matches SMN. With mean 7, judge SD 2, SMN 1 and score 9 it gives 7 + 2 * 0.5
                    ' = 8. Zero scores and judges with zero SD pass through unscaled.
                    NSCq = Sdj + (Sdq - Sdj) * (SMN / Sds)
                Else
                    NSCq = Sdq
                End If
                ' Rescaling can push low scores below zero, so they are clamped to 0. That makes
                ' them count as missing.
                If NSCq < 0 Then NSCq = 0
                ' Zero scores count as missing values, and this count is taken off the degrees of
                ' freedom further down.
                If NSCq = 0 Then CNt3 = CNt3 + 1
                SeqNsc(Ci, Sc) = CStr(NSCq)
            Next Sc
        Next Ci
        ' Sum pilot average scores from judges and sequences to get ScpSDs
        Spms = 0
        For Ci = 1 To NumJdgs
            If FP <> 1 And Ci = CJ Then Continue For
            Mn = 0
            For Sc = 1 To Psc2
                Mn = Mn + SeqNsc(Ci, Sc)
            Next Sc
            Spms = Spms + Mn
            SeqNsc(Ci, Psc2 + 3) = CStr(Mn / Psc2)
        Next Ci
        Spms = Spms / (Psc2 * (NumJdgs - Pscx))
        SeqNsc(NumJdgs + 2, Psc2 + 3) = CStr(Spms)
        ' calculate pilots' average sequence scores
        For Sc = 1 To Psc2
            Mn = 0
            For Ci = 1 To NumJdgs
                If FP <> 1 And Ci = CJ Then Continue For
                Mn = Mn + SeqNsc(Ci, Sc)
            Next Ci
            SeqNsc(NumJdgs + 2, Sc) = CStr(Mn / (NumJdgs - Pscx))
        Next Sc

        '===================================================================================================
        ' Calculate fitted values for all sequences generating FV matrix

        '        The fitted values in FV are constructed using the equation:

        '            FV = JdgMn + SeqMn - TotMn

        '        where:
        '            JdgMn   average score of this judge            (column mean; calculated for all judges)
        '            SeqMn   mean sequence score for this sequence  (row mean; calculated for all pilots)
        '            TotMn   total average score                    (total mean; calculated once only)

        tx = "Generating sequence fitted values ..." + vbCrLf : Log_F12ReportProc(tx)
        For Ci = 1 To NumJdgs
            If FP <> 1 And Ci = CJ Then Continue For
            For Sc = 1 To Psc2
                ' Additive fit: FV = judge mean + sequence mean - grand mean. With judge 7.2,
                ' sequence 6.8 and grand mean 7.0 it gives 7.0. All three come from the normalised
                ' scores, not the raw ones.
                SeqFvs(Ci, Sc) = CStr(CDbl(SeqNsc(Ci, Psc2 + 3)) + CDbl(SeqNsc(NumJdgs + 2, Sc)) - Spms)
            Next Sc
        Next Ci
        ' get sum of squared differences
        SSD = 0
        For Sc = 1 To Psc2
            For Ci = 1 To NumJdgs
                If FP <> 1 And Ci = CJ Then Continue For
                SSD = SSD + (SeqNsc(Ci, Sc) - SeqFvs(Ci, Sc)) ^ 2
            Next Ci
        Next Sc
        ' calc degrees of freedom, less the missing values
        Dfs = (Psc2 - 1) * (NumJdgs - Pscx - 1) - CNt3
        NSDf = Sqrt(SSD / Dfs)

        ' generate missing values report
        tx = "Number of Missing Values:  " + CStr(CNt3) : Log_F12ReportProc(tx)
        tx = "Degrees of Freedom:        " + CStr(Dfs) : Log_F12ReportProc(tx)
        tx = "Residual sum of Squares:   " + Format(SSD, Df3) : Log_F12ReportProc(tx)

        '===================================================================================================
        ' MAIN LOOP TO ESTIMATE THE UNCERTAINTY IN NORMALISED SEQUENCE SCORES
        '===================================================================================================
        tx = vbCrLf & "Reviewing the Uncertainty of normalised sequence scores ..." & vbCrLf : Log_F12ReportProc(tx)
        ReDim Tab7Dat(NumJdgs + 2, Psc2)
        PropFPSlog.Append(vbCrLf &
        "Scores:" & vbCrLf &
        vbCrLf &
        "Pilot        Raw       Norm        FV       UDP      Result" & vbCrLf)
        Cnt1 = 0 : Cnt2 = 0
        For Ci = 1 To NumJdgs
            ' Start the pilot's score record with the judge's pilot name
            Tab7Dat(Ci, 0) = Tab6Dat(Ci, 0)

            ' Skip the chief judge unless FP is 1
            If FP <> 1 And Ci = CJ Then Continue For

            ' loop for all sequences for this judge
            For Sc = 1 To Psc2
                ' set sequence name
                Tab7Dat(0, Sc) = Tab6Dat(0, Sc)
                NSCq = SeqNsc(Ci, Sc)                       ' seq score
                FV = SeqFvs(Ci, Sc)                         ' FV ...
                ' now calculate the uncertainty of a particular mark, given the FV
                udiff = Abs(FV - NSCq)
                ' The distance from the fit is expressed in units of the residual SD. SdSeqLo and
                ' SdSeqHi are thresholds on this scale.
                Unc = udiff / NSDf
                MsgType = ""
                If FPS2 = True Then
                    tx = ""
                    uSd = Unc
                    ' uSd is capped at SdSeqHi so the move fraction below never goes past 1 and
                    ' the adjusted score never overshoots FV. The uncapped Unc is still used to
                    ' pick the message tier.
                    If uSd > SdSeqHi Then uSd = SdSeqHi

                    y = Len(Trim(Tab6Dat(Ci, 0)))
                    ' A six-character label gets a leading zero, so every judge shows a two-digit
                    ' number.
                    If y = 6 Then jstr = "Judge 0" & Strings.Right(Trim(Tab6Dat(Ci, 0)), 1) Else jstr = "Judge " & Strings.Right(Trim(Tab6Dat(Ci, 0)), 2)
                    If Unc >= SdSeqHi Then
                        Cnt1 = Cnt1 + 1
                        If NSCq > FV Then
                            ' The check stops the prefix being added twice if the same cell is
                            ' flagged again.
                            If Not Tab6Dat(Ci, Sc).StartsWith("Hi") Then Tab6Dat(Ci, Sc) = "Hi" & Tab6Dat(Ci, Sc)
                            tx = "Pilot " & Strings.Right(SeqNsc(0, Sc), 3) & " " & jstr & "  Seq HIGH FAIL     Norm " & Format(CDbl(SeqNsc(Ci, Sc)), Df3).PadLeft(8) & " vs FV " & Format(CDbl(SeqFvs(Ci, Sc)), Df3).PadLeft(8)
                        Else
                            If Not Tab6Dat(Ci, Sc).StartsWith("Lo") Then Tab6Dat(Ci, Sc) = "Lo" & Tab6Dat(Ci, Sc)
                            tx = "Pilot " & Strings.Right(SeqNsc(0, Sc), 3) & " " & jstr & "  Seq LOW  FAIL     Norm " & Format(CDbl(SeqNsc(Ci, Sc)), Df3).PadLeft(8) & " vs FV " & Format(CDbl(SeqFvs(Ci, Sc)), Df3).PadLeft(8)
                        End If
                        MsgType = tx & "   unc'ty " & Format(Unc, Df3) & " vs crit " & SdSeqHi
                    ElseIf Unc >= SdSeqLo Then
                        Cnt2 = Cnt2 + 1
                        If NSCq > FV Then
                            tx = "Pilot " & Strings.Right(SeqNsc(0, Sc), 3) & " " & jstr & "  Seq High adjust   Norm " & Format(CDbl(SeqNsc(Ci, Sc)), Df3).PadLeft(8) & " vs FV " & Format(CDbl(SeqFvs(Ci, Sc)), Df3).PadLeft(8)
                        Else
                            tx = "Pilot " & Strings.Right(SeqNsc(0, Sc), 3) & " " & jstr & "  Seq Low  adjust   Norm " & Format(CDbl(SeqNsc(Ci, Sc)), Df3).PadLeft(8) & " vs FV " & Format(CDbl(SeqFvs(Ci, Sc)), Df3).PadLeft(8)
                        End If
                        MsgType = tx & "   unc'ty " & Format(Unc, Df3) & " vs crit " & SdSeqLo
                    End If

                    If uSd >= SdSeqLo Then
                        ' Linear move toward the fitted value: at uSd = SdSeqLo the score is
                        ' unchanged, and at uSd = SdSeqHi it becomes FV. With Lo 2, Hi 3, uSd 2.5,
                        ' Norm 8 and FV 7 it gives 8 + 0.5 * (7 - 8) = 7.5.
                        jstr = Format(NSCq + (uSd - SdSeqLo) / (SdSeqHi - SdSeqLo) * (FV - NSCq), Df6)      'move uncertain score towards the fitted value
                    Else
                        jstr = Format(NSCq, Df6).PadLeft(11)
                    End If
                    Tab7Dat(Ci, Sc) = jstr
                    ' tx is only non-empty when one of the fail or adjust messages above was
                    ' built, so only flagged scores reach the report.
                    If tx > "" Then
                        MsgType += "   Score: " & Format(Val(jstr), Df3).PadLeft(8)
                        Log_F12ReportProc(MsgType)
                    End If
                    ' Record the sequence score data in PropFP.log
                    FPS2log = Tab6Dat(0, Sc) ' sequence name, not pilot name !
                    FPS2log += " J" + CStr(Ci).PadRight(4)                                 ' add judge string
                    FPS2log += Format(Val(Tab6Dat(Ci, Sc).TrimStart("H"c, "i"c, "L"c, "o"c)), Df3).PadLeft(8)    'raw score
                    FPS2log += Format(NSCq, Df3).PadLeft(11)           'normalised score
                    FPS2log += Format(FV, Df3).PadLeft(11)             ' fitted value for this judge and sequence
                    FPS2log += Format(uSd, Df3).PadLeft(8)    ' uncertainty (capped)
                    FPS2log += Format(Val(Tab7Dat(Ci, Sc)), Df3).PadLeft(11)    ' processed final score
                    FPS2log += vbCrLf
                    PropFPSlog.Append(FPS2log)
                Else
                    y = Len(Trim(Tab6Dat(Ci, 0))) ' for display
                    If y = 6 Then jstr = "Judge 0" & Strings.Right(Trim(Tab6Dat(Ci, 0)), 1) Else jstr = "Judge " & Strings.Right(Trim(Tab6Dat(Ci, 0)), 2)
                    ' We need to handle the Hi and Lo replacements here ...
                    If (Unc > SdSeqLo) Then
                        Cnt1 = Cnt1 + 1
                        If NSCq > FV Then
                            Tab6Dat(Ci, Sc) = "Hi" & Tab6Dat(Ci, Sc)
                            tx = "Pilot " & Strings.Right(SeqNsc(0, Sc), 3) & " " & jstr & "  Seq HIGH FAIL   Norm " & Format(CDbl(SeqNsc(Ci, Sc)), Df3) & " vs FV " & Format(CDbl(SeqFvs(Ci, Sc)), Df3)
                        Else
                            Tab6Dat(Ci, Sc) = "Lo" & Tab6Dat(Ci, Sc)
                            tx = "Pilot " & Strings.Right(SeqNsc(0, Sc), 3) & " " & jstr & "  Seq LOW  FAIL   Norm " & Format(CDbl(SeqNsc(Ci, Sc)), Df3) & " vs FV " & Format(CDbl(SeqFvs(Ci, Sc)), Df3)
                        End If
                        MsgType = tx & "   unc'ty " & Format(Unc, Df3) & " vs crit " & SdSeqHi
                        Log_F12ReportProc(MsgType)
                        ' Without FPS2 there is no partial adjustment: any score beyond SdSeqLo is
                        ' replaced by its fitted value outright.
                        Tab7Dat(Ci, Sc) = SeqFvs(Ci, Sc)
                    Else
                        Tab7Dat(Ci, Sc) = SeqNsc(Ci, Sc)
                    End If
                End If
            Next Sc
        Next Ci
        ' Cnt1 counts scores replaced by FV and Cnt2 counts scores that were only adjusted. The
        ' second count exists only with FPS2 on.
        If Cnt1 > 0 Or Cnt2 > 0 Then
            If Cnt1 = 1 Then MsgType = "" Else MsgType = "s"
            If Cnt2 = 1 Then jstr = "" Else jstr = "s"
            If FPS2 = True Then
                tx = vbCrLf & Cnt2 & " sequence score" & jstr & " were adjusted and " & Cnt1 & " score" & MsgType & " were replaced by their Fitted Value."
            Else
                tx = vbCrLf & Cnt1 & " sequence score" & MsgType & " were replaced by their Fitted Value."
            End If
        Else
            tx = vbCrLf & "No scores were rejected."
        End If
        Log_F12ReportProc(tx & vbCrLf)
        ' The log routines run only after SeqNsc, SeqFvs and Tab7Dat have been fully written.
        Log_SeqInit()
        Log_SeqNormScores()
        Log_SeqFVs()
        Log_SeqFpScores()
        If FPS2 Then Log_FPS2()
    End Sub

    Private Sub CheckFPandSeqs()
        SeqData()
        ' ReportSeqs holds a two-character code for each sequence.
        NumSeqs = Len(ReportSeqs) / 2
        If NumSeqs = 0 Then
            ' set up closing message as theere are no seqs to process
            Msg_Text = "Nothing to do ..."
            Msg_Text += "¦There are no sequences linked to this report!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            ' Calc_FpKer = True with OK = False tells the caller to stop.
            Calc_FpKer = True : OK = False : Exit Sub
        End If

        Dim Sq As Integer
        Dim y As String

        ' now loop for each sequence number, checking K1 settings against seq type
        For Sq = 1 To NumSeqs
            ' Builds the key prefix from the Sq-th two-character code.
            y = "seq" & Mid(ReportSeqs, 1 + ((Sq - 1) * 2), 2) & "_"
            If GetX(y & "k123") = "K1" Then             ' loop to check K1 seq indexes have types
                If GetX(y & "type") = "" Then
                    ' ask for the missing type first; it is filed when given
                    My.Forms.Frm_ResultsSeqIdent.SeqNum = CInt(Val(Mid(ReportSeqs, 1 + ((Sq - 1) * 2), 2)))
                    My.Forms.Frm_ResultsSeqIdent.ShowDialog()
                    If OK Then SaveCtxFile()
                End If
                If GetX(y & "type") = "" Then
                    Msg_Text = "Some extra sequence data is required ..."
                    Msg_Text += "¦The sequence '" & SeqDesc(0, Sq) & "' has an old-style K1 setting. Please re-visit"
                    Msg_Text += "¦the Sequence Design form and reset all of the K1 sequences to new style designations."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                    Calc_FpKer = True : OK = False : Exit Sub
                End If
            End If
        Next
        ' When FPS2 is off, check that the fps1 settings are the CIVA values
        y = GetX("fps2_on")
        ' FPS2 is set before the criteria check, and that check runs only when FPS2 is off.
        If y = "Y" Then FPS2 = True Else FPS2 = False
        ' Check to see if FPS2 fs setting is CIVA and reset if not
        If y <> "Y" Then
            y = GetX("fps1_knownpc") + GetX("fps1_unkwnpc") + GetX("fps1_trigger")
            ' The three settings are joined as text and compared as one string, so each must match
            ' exactly, character for character.
            If y = "605030" Then
                ' All is OK - FPS settings are to CIVA and all seqs pass type test - run the calculate dialog loop
            Else
                Msg_Text = "FairPlay criteria problem ..."
                Msg_Text += "¦The FairPlay re-calculation criteria are not to CIVA standard or missing."
                Msg_Text += "¦Please use the CIVA button on the FairPlay form to reset them, then you"
                Msg_Text += "¦can re-run this process again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                Msg_BtnTxt = "Carry on anyway¦Abort calculations"
                Msg_BtnDlg = "YN"
                Msg_Type = "E"
                ' display messages
                If ShowMessage(Me) = "N" Then
                    Calc_FpKer = True : Calc_Abort = True : OK = False
                Else
                    ' continue with process regardles
                End If
            End If
        End If
    End Sub

    Private Sub Btn_Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Abort.Click
        Msg_Text = "Abort requested ..."
        Msg_Text += "¦Do you want to abort this process?"
        Msg_BtnTxt = "Yes - abort!¦No"
        Msg_BtnDlg = "YN"
        Msg_Type = "E"
        ' This only raises Calc_Abort and does not itself stop the running calculation.
        If ShowMessage(Me) = "Y" Then Calc_Abort = True
    End Sub

    Public Sub UpdateMe(ByVal tx As String)
        Lab_ActionDesc.Width = 350 : Lab_ActionDesc.Text = tx
        Lab_PilotsName.Invalidate() : Lab_PilotsName.Update()
        Lab_ActionDesc.Invalidate() : Lab_ActionDesc.Update()
        ' DoEvents lets the form repaint and process clicks such as Abort while a long calculation
        ' holds the UI thread.
        Visible = True : BringToFront() : Invalidate() : Update() : Application.DoEvents()
    End Sub

    Public Sub PilotDisqualified()
        Calc_Prblm = True
        Ptext1 = "Pilot " & RawShtInf(0, 24) & " disqualified: " & Trim(Lab_PilotsName.Text)
        ' RawShtInf(0, 5) must have at least 7 characters, because its first 7 are dropped.
        ' Strings.Right throws on a negative length.
        Ptext2 = "Sequence " & RawShtInf(0, 16) & ": " & RawShtInf(0, 9) & " - " & Strings.Right(RawShtInf(0, 5), Len(RawShtInf(0, 5)) - 7)
        My.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Add("   " + Ptext1)
        My.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Add("   " + Ptext2)
        My.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Add(" ")
    End Sub

    Public Sub FPtagsMissing()
        Calc_Prblm = True
        Ptext1 = "Pilot " & RawShtInf(0, 24) & " excluded:     " & Trim(Lab_PilotsName.Text)
        Ptext2 = "Sequence " & RawShtInf(0, 16) & ": " & RawShtInf(0, 9) & " - " & Strings.Right(RawShtInf(0, 5), Len(RawShtInf(0, 5)) - 7)
        Ptext3 = "Reason:          One or more FP SuperFamilies missing"
        My.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Add("   " + Ptext1)
        My.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Add("   " + Ptext2)
        My.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Add("   " + Ptext3)
        My.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Add(" ")
    End Sub

    Public Sub FigWithNoMarks(ByVal Pnum As Integer, ByVal Pname As String, ByVal Fig As Integer)
        Calc_Prblm = True
        ' Fig 0 or less produces the generic blank-mark line instead of naming a figure.
        If Fig > 0 Then
            Ptext1 = "Pilot " & Pnum & " " & Trim(Pname) & " / fig-" & Fig & " has no marks - zero used!"
        Else
            Ptext1 = "Pilot " & Pnum & " " & Trim(Pname) & " has at least one blank mark"
        End If
        Ptext2 = "Sequence " & RawShtInf(0, 16) & ": " & RawShtInf(0, 9) & " - " & Strings.Right(RawShtInf(0, 5), Len(RawShtInf(0, 5)) - 7)
        My.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Add("   " + Ptext1)
        My.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Add("   " + Ptext2)
        My.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Add(" ")
    End Sub

End Class
