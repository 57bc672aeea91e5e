Partial Friend Class Frm_PilotMarkSheet
    Inherits Form

    Private Sub CheckMarksForm(sender As Object, e As EventArgs)
        '
        'Basic check of number of marks/blanks
        Dim Dindx, CondMarkThisFig, S1, S2, Fe, Fa, Ja, Fi, Far, D0count, JdgIdx, FirstChzFig As Integer
        Dim IP, JCx, Ji(20) As Integer
        Dim Fic, Code, FicLbl, Dummy, LogFN, Kcat, Dye, Dumb, FirstColumn As String
        Dim Response, CHZ9file As String
        ' This has the same shape as PilotMarks, so the flat element count given to Array.Copy
        ' fills it exactly.
        Dim Pilot_markDT(15, 33) As String
        Dim Xxx As Object
        Dim Texti As TextBox
        Dim NoOfJudges As Double
        Dim Specific(,) As String
        Dim CHZflag, Draratia913 As Boolean

        ' These flags are reset on every call so one check does not inherit the previous result.
        PenFocussed = False    'Pen box not focussed
        PenZero = False     'Pen penalty field blank
        PenNonZero = False  'Pen penalty field non-zero
        CHZflag = False
        TimeSlot = False
        Fic = ""
        FicLbl = ""
        FigCount = CInt(RawShtInf(0, 1))   'Total number of all figures in scoresheet 
        JudgeCount = CInt(RawShtInf(0, 0)) 'Total number of judges solicited
        MarksGiven = False
        MarksBlank = 0
        PensBlank = 0
        PensGiven = False
        Draratia913 = False
        '
        Array.Copy(PilotMarks, Pilot_markDT, (UBound(PilotMarks, 1) + 1) * (UBound(PilotMarks, 2) + 1))
        ReDim PilotMarks(15, 33) 'Clear the marks store, the penalty columns are copied back below
        ' Only non-blank penalty cells (columns 24 to 33) are restored. Mark columns are rebuilt
        ' from the text boxes further down.
        For Fa = 1 To 15
            For Ja = 24 To 33
                If Trim(Pilot_markDT(Fa, Ja)) > "" Then
                    PilotMarks(Fa, Ja) = Pilot_markDT(Fa, Ja)
                End If
            Next Ja
        Next Fa
        '
        If KeyText <> "Batch Print" Then
            OK = False    'Pre-set indicator that at least 1 mark has been entered to the marks sheet
            NoPrint = False '
            For Fa = 1 To TB_Ctrls.Count
                Fic = TB_Ctrls(Fa).name
                Select Case Mid(Fic, 1, 1)    'Search for various mark marks
                    Case "F", "K"   'Flag marks fields
                        If Trim(TB_Ctrls(Fa).text) > "" Then
                            MarksGiven = True
                        End If
                    Case "P", "T"
                        'Penalty and time fields
                        If Trim(TB_Ctrls(Fa).text) > "" Then
                            PensGiven = True
                        End If
                End Select
                ' Scanning stops once both kinds have been seen. The flags only mean at least one
                ' was found.
                If MarksGiven And PensGiven = True Then
                    Exit For
                End If
            Next Fa
            If MarksGiven = False And PensGiven = False Then
                ' A wholly blank sheet is only queried when the contest text already holds a marks
                ' tag for this pilot, e.g. "<marks_03p007J" for sequence 3, pilot 7. Otherwise OK
                ' is set and nothing is stored.
                If InStr(DraratiaCtx, "<marks_" & CStr(SequenceNumber).PadLeft(2, "0"c) & "p" & CStr(PilotNumber).PadLeft(3, "0"c) & "J") > 0 Then
                    Draratia913 = True
                    Response = DirBack & "/Backup " & CStr(GetTimeDateStamp()) & " - " & GetContestFilename(ContestFilePath) & ".ctx"
                    Msg_Text = "Important ..."
                    Msg_Text = Msg_Text & "¦You are trying to file a completely blank sheet for this pilot although some marks or"
                    Msg_Text = Msg_Text & "¦penalties have already been stored in the contest file."
                    Msg_Text = Msg_Text & "¦¦Please select either -"
                    Msg_Text = Msg_Text & "¦¦    ●  Exit - to complete the entry of all marks and penalties for this Pilot, or¦"
                    Msg_Text = Msg_Text & "¦    ●  Delete all - to remove the marks sheet for this Pilot from the contest file."
                    Msg_Text = Msg_Text & "¦        Note this is absolutely a one-way trip, the data CAN NOT be recovered!"
                    Msg_BtnTxt = "Exit unchanged¦Delete this Pilot's sheet!"
                    Msg_BtnDlg = "YN"
                    Msg_Type = "E"
                    Response = ShowMessage(Me)
                    ' N is the second button, the delete, which cannot be undone. With either
                    ' answer the sheet is not saved.
                    If Response = "N" Then
                        Call DeletePilotMarksData(SequenceNumber, PilotNumber)
                    End If
                    NoPrint = True
                    SaveCloseFlag = False
                    Exit Sub
                Else
                    OK = True
                    Exit Sub
                End If
            End If
        End If

        '
        '=====================================================================================================================================
        ' This section of code is executed if DRARATIA is called from Compile Results if a score has to be changed. It checks if DRARATIA is already
        ' running, in which case no harm has been done because either no action has yet been taken on the pilot sheet (so the original file has
        ' ben superceded by an revised score file) or a revised score file has already been created. If DRARATIA isn't yet running we have to let it
        ' run and then create the revised score file.
        If FormIsOpen AndAlso Slock = "Y" And Btn_SaveAndClose.Enabled = False Then
            'Revised score file already created, so skip the checks
        Else
            '=====================================================================================================================================
            '
            '=====================================================================================================================================
            'Invoke logic check routine
            Call GetMarksStatus()
            '
            '=================================================================================================================================
            'If 4 min average flight has zero time (worst case scenario) check if this is genuinely the case.
            If T9bad Then
                Msg_Text = "Really ... ?"
                Msg_Text = Msg_Text & "¦Please check the 4-minute Freestyle times you have entered"
                Msg_Text = Msg_Text & "¦¦You should record here the duration of the flight in minutes"
                Msg_Text = Msg_Text & "¦and seconds and DRARATIA will calculate any penalty that is due."
                Msg_Text = Msg_Text & "¦¦A " & Invts & "zero" & Invts & " time could lead to a 3m 30s penalty ... !"
                Msg_BtnTxt = "Ooops! Re-enter the times"
                Msg_BtnDlg = "Y"
                Msg_Type = "E"
                Call ShowMessage(Me)
                '
                'Set focus to the minutes box
                For Each Xxx In Panel_Pens.Controls
                    If Xxx.name = "T9m" Then
                        Texti = Xxx
                        Texti.Focus()
                        Exit For
                    End If
                Next
                'Ensure (Save & Close) won't invoke mini-compile 
                OK = False
                Exit Sub
            End If
            '
            '=================================================================================================================================
            ' If time-out penalty has raised a red flag option to put in a zero value in the field
            If T10bad Then
                Response = RawShtInf(2, 15)
                ' The first 4 characters of the slot label are dropped before it is shown.
                Response = Strings.Right(Response, Len(Response) - 4)
                Msg_Text = "Really ... ?"
                Msg_Text = Msg_Text & "¦Please review the '" & Response & "' slot on this Pilot's form.¦"
                Msg_Text = Msg_Text & "¦If this is a Time penalty then for zero press Enter or click 'Zero Time-Out"
                Msg_Text = Msg_Text & "¦Recorded', or click 'Input the penalty directly' and enter the correct number."
                Msg_BtnTxt = "Zero Time-Out Recorded¦Input the penalty directly"
                ' With "NY" the first button returns N, so only "Input the penalty directly" exits
                ' for editing. The other button falls through and writes zero into T10.
                Msg_BtnDlg = "NY"
                Msg_Type = "I"
                If ShowMessage(Me) = "Y" Then
                    OK = False  'Ensure (Save & Close) won't invoke mini-compile 
                    Exit Sub
                End If
                For Each Xxx In Panel_Pens.Controls
                    If Xxx.name = "T10" Then
                        Texti = Xxx
                        Texti.Text = "0"  'Set field to zero (normal default for nothing)
                        Texti.Refresh() 'Ensure it shows the new time
                        ' Pause so the user sees the zero before the checks continue.
                        Threading.Thread.Sleep(500)   'half a second
                        Exit For
                    End If
                Next
            End If
            '=================================================================================================================================
            '==================================================================================================================================
            ' If some marks or penalties are left blank then ask what should be done with them
            '
            'Find if entire sheet is filled except marks
            Fe = 0 'Pilot not completely unmarked
            ' Fe 1 means only marks are blank, 2 only penalties, 3 both. Case 3 does not need
            ' MarksGiven. Blank marks with no mark given and no blank penalty fall through as Fe
            ' 0.
            If MarksGiven And MarksBlank > 0 And PensBlank = 0 Then
                Fe = 1
            ElseIf MarksGiven And MarksBlank = 0 And PensBlank > 0 Then
                Fe = 2
            ElseIf MarksBlank > 0 And PensBlank > 0 Then
                Fe = 3
            Else
                'Must be a rarity ... a fully filled in sheet
                'Go straight into figure analysis loop
            End If
            If Fe > 0 Then  'Call dialogue that will allow postponement, abandonment or termination
                ReDim Tab5Dat(1, 2)
                If MarksBlank = 1 Then
                    Code = " mark"
                Else
                    Code = " marks"
                End If
                If PensBlank = 1 Then
                    Dye = " penalty"
                Else
                    Dye = " penalties"
                End If
                Select Case Fe
                    Case 1
                        Tab5Dat(0, 1) = "This marks sheet has " & CStr(MarksBlank) & " blank" & Code
                        ' A or B tells the blanks dialog which case it serves. Its answer (Back,
                        ' Auto or Void) is read back from this same cell.
                        Tab5Dat(0, 2) = "A"
                    Case 2
                        Tab5Dat(0, 1) = "This marks still has " & CStr(PensBlank) & " blank" & Dye
                        Tab5Dat(0, 2) = "B"
                    Case 3
                        Tab5Dat(0, 1) = "This marks sheet has " & CStr(MarksBlank) & " blank" & Code & " and " & CStr(PensBlank) & " blank" & Dye
                        Tab5Dat(0, 2) = "A"
                End Select
                Frm_MarksPenaltiesBlank.ShowDialog()
                '
                'Reponses are -
                '   Back - Resume editing with current marks and penalties
                '   Auto - set blank penalties to zero
                '   Void - Resume editing, unless Save & Stay was used
                Select Case Tab5Dat(0, 2)
                    Case "Back"
                        Ctx_Save.Enabled = True
                        IsUpdated = True
                        If FirstBlankMark > "" Then
                            TB_Ctrls(FirstBlankMark).focus()
                        Else
                            TB_Ctrls(FirstBlankPen).focus()
                        End If
                        OK = False  'Ensure (Save & Close) won't invoke mini-compile 
                        Exit Sub
                    Case "Auto"
                        'Keep the entry of the current field, then fill blank penalties with zero
                        If PlaceNow > "" Then
                            Dummy = TB_Ctrls(PlaceNow).text
                        ElseIf FirstBlankPen > "" Then
                            Dummy = TB_Ctrls(FirstBlankPen).text
                        Else
                            'Can't happen!
                            Exit Sub
                        End If
                        '
                        'Get control type - and TimeSlot flag
                        For Fa = 1 To TB_Ctrls.Count
                            Fic = TB_Ctrls(Fa).name
                            ' Only blank P boxes are zeroed. T boxes are left as entered and only
                            ' set TimeSlot.
                            If Fic.StartsWith("P") Then
                                If TB_Ctrls(Fic).text = "" Then TB_Ctrls(Fic).text = "0"
                            ElseIf Fic.StartsWith("T") Then
                                TimeSlot = True
                            End If
                        Next Fa
                        If Dummy > "" Then
                            'Put back the entry of the current field
                            TB_Ctrls(PlaceNow).text = Dummy
                        End If
                        PenaltiesLabel()
                        ' Saving stops here unless PenaltiesLabel has left OK true.
                        If OK = False Then Exit Sub  'Hide the error message shown
                    Case "Void"
                        ' Save & Stay does not void the sheet. It carries on with the checks with
                        ' SaveCloseFlag set.
                        If sender.name = "Btn_SaveStay" Then
                            'Don't void sheet at this juncture
                            SaveCloseFlag = True
                        Else
                            Ctx_Save.Enabled = True
                            IsUpdated = True
                            If FirstBlankMark > "" Then
                                TB_Ctrls(FirstBlankMark).focus()
                            Else
                                TB_Ctrls(FirstBlankPen).focus()
                            End If
                            OK = False  'Ensure (Save & Close) won't invoke mini-compile 
                        End If
                        PenaltiesLabel()
                        If OK = False Then Exit Sub  'Hide the error message shown
                End Select
            End If
            ' If some marks or penalties are left blank
            '==================================================================================================================================
            'Gather the marks given by each judge for each figure
            ReDim Specific(JudgeCount, FigCount + 3) 'One set of columns for each marks flagged by judges
            For Fa = 1 To TB_Ctrls.Count
                'Figure marks and category marks only
                Fic = TB_Ctrls(Fa).name
                ' Box names read as type letter, two-digit figure, separator, two-digit judge,
                ' e.g. F03J07 is figure 3 from judge 7. Boxes ending in 50 are the placeholder
                ' sub-column and are left out.
                If (Fic.StartsWith("F") Or Fic.StartsWith("K")) And Not Fic.EndsWith("50") Then
                    Kcat = Mid(Fic, 1, 1)
                    Ja = Val(Mid(Fic, 5, 2))
                    ' The judge number is replaced by its position in JdgMatrix, which becomes the
                    ' row in Specific.
                    JdgIdx = Array.IndexOf(JdgMatrix, Ja)
                    Fic = Mid(Fic, 2, 2) + Format(JdgIdx, "00")
                    Select Case Kcat
                        Case "F"
                            Specific(Val(Mid(Fic, 3, 2)), Val(Mid(Fic, 1, 2))) = TB_Ctrls(Fa).text
                        Case "K"
                            ' Category columns follow the figure columns, so Specific holds
                            ' FigCount figures plus up to 3 categories.
                            Specific(Val(Mid(Fic, 3, 2)), Val(Mid(Fic, 1, 2)) + FigCount) = TB_Ctrls(Fa).text
                    End Select
                End If
            Next Fa
            OK = True
            IP = JudgeCount
            ' In settings 2 and 4 the last judge row is left out of the all-averages test.
            If FPsetting = 2 Or FPsetting = 4 Then
                IP -= 1
            End If
            '
            'Test for too many AV or CA
            For Fa = 1 To FigCount + 3
                S1 = 0
                For Ja = 1 To IP
                    If Trim(Specific(Ja, Fa)) = "AV" Or Trim(Specific(Ja, Fa)) = "CA" Then
                        S1 += 1
                    End If
                Next Ja
                ' After Exit For, Fa stays on the offending column, and the message below relies
                ' on that.
                If S1 = IP Then
                    OK = False
                    Exit For
                End If
            Next Fa
            If OK = False Then  'Report the figure that has only averages
                If Fa <= FigCount Then
                    Fic = "Figure " & CStr(Fa)
                Else
                    ' A category column maps back to category 1 to 3, and the first 4 characters
                    ' of its label are dropped before it is shown.
                    LogFN = RawShtInf(2, Fa - FigCount)
                    Fic = Strings.Right(LogFN, Len(LogFN) - 4)
                End If
                Msg_Text = "Unacceptable entries detected ..."
                Msg_Text = Msg_Text & "¦" & Fic & " cannot all be Averages as it would not be possible to calculate"
                Msg_Text = Msg_Text + "¦a score for it. Please enter a valid mark for at least one judge.¦"
                Msg_Text = Msg_Text + "¦If this is not acceptable you can request approval from the Chief Judge to"
                Msg_Text = Msg_Text + "¦set one or more judges marks to zero or a suggested non-zero value to"
                Msg_Text = Msg_Text + "¦create an appropriate solution."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "C"
                Call ShowMessage(Me)
                Exit Sub
            End If
        End If
        '
        'Now transfer all data mechanically from an ordered set of arrays onto marks and penalty DT
        MarksBlank = 0
        OK = True
        ' Fi and Far carry over between iterations. Only the figure-01 box of a judge row sets Fi,
        ' and every later box is stored in row Fi. This relies on TB_Ctrls listing each row's
        ' figure-01 box first.
        For Fa = 1 To TB_Ctrls.Count
            Fic = TB_Ctrls(Fa).name
            Select Case Mid(Fic, 1, 1)  ''Find type of field
                Case "F"    'Mark Flag given
                    Far = Val(Mid(Fic, 2, 2))
                    CondMarkThisFig = Val(Mid(Fic, 5, 2))
                    If Far = 1 Then
                        S2 = CondMarkThisFig
                        ' In the Expert setting the placeholder column 50 is looked up as judge
                        ' 15, and its judge index is stored in row 15.
                        If S2 = 50 And FPsetting = 4 Then S2 = 15
                        Dindx = 0
                        Call JdgClpToJdgIndNo(S2, Dindx, False)
                        If Dindx = 0 Then
                            Msg_Text = "Mystery, suspense ..."
                            Msg_Text = Msg_Text & "¦Judge-" & CStr(S2) & " has run away!"
                            Msg_BtnTxt = "O"
                            Msg_BtnDlg = "Y"
                            Msg_Type = "I"
                            Call ShowMessage(Me)
                        Else
                            'Save the judge index for this row
                            Fi = CondMarkThisFig
                            If CondMarkThisFig = 50 Then Fi = 15
                            PilotMarks(Fi, 0) = CStr(Dindx)
                        End If
                    End If
                Case "K"    'Category letter for conditioned mark
                    '       Add 20 so Fig 1 Cat A = col 21 in PilotMarks()
                    Far = Val(Mid(Fic, 2, 2)) + 20
                    CondMarkThisFig = Val(Mid(Fic, 5, 2))
                Case "P", "T"  'It's a penalty category
                    '	P01==>24, P02==>25, etc etc (Refer to Pilot mark array cols)
                    Far = Val(Mid(Fic, 2, 2)) + 23
                    If Far = 35 Then Far = 33
            End Select
            Dumb = Trim(TB_Ctrls(Fa).text)
            ' T9m and T9s both land in column 32, because Val("9m") is 9 and 23 is added. Minutes
            ' are stored as seconds and the seconds box then adds to that same cell, so 3 and 45
            ' give 180, then 225. T9m must therefore come before T9s in TB_Ctrls.
            If Fic = "T9m" Then Dumb = CStr(Val(Dumb) * 60)
            If Fic = "T9s" Then
                Dumb = CStr(Val(PilotMarks(Fi, Far)) + Val(Dumb))  'Add extra seconds to the total time for first 4 minutes
            End If
            If Dumb > "" Then
                MarksGiven = True
            Else
                ' Blank cells are stored as "Bk". Light grey boxes are not counted as blank, and
                ' neither are the chief judge's boxes in setting 2.
                Dumb = "Bk"
                If CType(TB_Ctrls(Fa).forecolor, Color) <> Color.LightGray Then
                    If CondMarkThisFig = CJnum And FPsetting = 2 Then
                        'Don't add to MarksBlank ......
                    Else
                        MarksBlank += 1
                    End If        'The Chief Judge doesn't need to average a mark
                End If
                ' FicLbl keeps the name of a blank field while the count stands at one.
                If MarksBlank = 1 Then FicLbl = Fic
            End If
            PilotMarks(Fi, Far) = Dumb
        Next Fa
        '
        'Copy the penalty columns from the last mark row up to all the rows above it
        Dim FinalIcon As Integer = Fi - 1 'Fi holds last actual mark row in array
        ' Penalty boxes are written only into the row Fi that was current when they were read.
        ' This copies columns 24 to 33 from that row upward, so rows 1 to Fi-1 carry the same
        ' penalties.
        If CondMarkThisFig > 1 Then
            For Fa = FinalIcon To 1 Step -1 ' Start one row before the last filled mark row
                For Ja = 24 To 33 'The penalty columns
                    PilotMarks(Fa, Ja) = PilotMarks((Fa + 1), Ja)
                Next Ja
            Next Fa
        End If
        '
        ' Put pilot Status in Summary row
        Code = ""
        If Disqualified Then
            ' The status is D plus the two-digit figure, e.g. D07 for figure 7, or N00 when the
            ' pilot is not disqualified.
            Code = "D" & Format(DisqualFigNo, "00")
        Else
            Code = "N00"
        End If
        PilotMarks(0, 1) = Code
        PilotMarks(0, 2) = DisqualReason
        '
        S1 = 0
        ReDim Ji(20)
        ' FPsetting is reloaded from the sheet here, replacing any value used above.
        FPsetting = RawShtInf(0, 8)
        ZchkThisPilot = RawShtInf(0, 24) & RawShtInf(0, 16).PadLeft(2, "0"c) & "N"
        '
        'If a D0 appears, check if it is to be analysed
        If FPsetting = 3 Then
            'To be left untouched
            Exit Sub
        End If
        JCx = Val(RawShtInf(0, 0))
        If FPsetting = 4 Then   'Expert setting
            'Chief judge's ranking value is not relevant at this point, CJnum is used as the marker for the place holder sub-column
            CJnum = 50
            JCx -= 1            'One judge fewer in Expert setting
        Else
            'Chief judge's ranking value is relevant
            CJnum = Val(RawShtInf(1, 16)) '
        End If
        LogFN = "_" & CStr(SequenceNumber).PadLeft(2, "0"c) & "p" & CStr(PilotNumber).PadLeft(3, "0"c) & "J15"
        ' A "_SSpPPPJ15" tag in the contest text, e.g. "_02p014J15" for sequence 2, pilot 14,
        ' makes judge 15 the chief judge column.
        If InStr(DraratiaCtx, LogFN) > 0 Then CJnum = 15
        CHZ9file = ""
        If ZchkThisPilot.EndsWith("N") Then
            'So analyse whether any judge has put a CHZ down for the set of marks analysed
            Mid(ZchkThisPilot, 6, 1) = "Y"
            ' Only figure columns 1 to 20 are checked. Ji(0) flags that at least one figure needs
            ' a query.
            For Fa = 1 To 20
                'Count number of judges who put down a D0 or an HZ for this figure
                D0count = 0
                FirstColumn = ""
                For Ja = 1 To 15
                    ' FirstColumn is the chief judge's entry for this figure. It stays blank if no
                    ' row carries CJnum in column 0.
                    If Val(PilotMarks(Ja, 0)) = CJnum Then
                        FirstColumn = PilotMarks(Ja, Fa)
                        Exit For
                    End If
                Next Ja
                For Ja = 1 To 15
                    Select Case PilotMarks(Ja, Fa)
                        Case D0, "HZ"
                            D0count += 1
                    End Select
                Next Ja
                'If half or more of the judges put down a D0 or HZ and the Chief Judge did not put a CHZ down
                NoOfJudges = JCx / 2
                If D0count >= NoOfJudges And FirstColumn <> "CHZ" Then
                    Ji(0) = 1   '1=At least one figure to query
                    Ji(Fa) = 1
                End If
            Next Fa
            FirstChzFig = 0
            If Ji(0) > 0 Then
                For Fa = 1 To 20
                    If Ji(Fa) > 0 And CHZ9file = "" Then
                        CHZ9file = " " & CStr(Fa)
                        If FirstChzFig = 0 Then FirstChzFig = Fa
                    ElseIf Ji(Fa) > 0 Then
                        CHZ9file = CHZ9file + ", " & CStr(Fa)
                    End If
                Next Fa
            End If
            If InStr(CHZ9file, ",") > 0 Then CHZ9file = "s" & CHZ9file
            ' CHZquery is set before the message is shown, so the question is not put again while
            ' it stays set.
            If CHZ9file > "" And CHZquery = False Then  'Ask whether editing should be resumed ...
                LogFN = "In figure" & CHZ9file & " half or more of the Judges"
                If InStr(CHZ9file, ",") > 0 Then
                    LogFN = LogFN & " have "
                Else
                    LogFN = LogFN & " has "
                End If
                LogFN = LogFN & "given a " & D0 & " or¦an HZ mark, but the "
                If FPsetting <> 4 Then
                    LogFN = LogFN & "Chief Judge has not given a CHZ."
                Else
                    LogFN = LogFN & "Summary Sheet does not have a CHZ."
                End If
                LogFN = LogFN & "¦¦Do you want to go back and revise the CHZ column first?"
                Msg_Text = "Possible CHZ required ..."
                Msg_Text = Msg_Text & "¦" & LogFN
                Msg_BtnTxt = "Yes - go back and change it!¦No it's OK, carry on"
                Msg_BtnDlg = "YN"
                Msg_Type = "I"
                CHZquery = True
                If ShowMessage(Me) = "Y" Then
                    ' If the target box cannot be found or focused, the method ends without
                    ' setting OK.
                    Try
                        ' When FPsetting is 2, the box of the judge in RawShtInf(0, 7) gets
                        ' focus, otherwise the CJnum box, both in the first queried figure.
                        Select Case FPsetting
                            Case 2
                                Fic = "F" + Format(FirstChzFig, "00") + "J" + Format(Val(RawShtInf(0, 7)), "00")
                            Case Else
                                Fic = "F" + Format(FirstChzFig, "00") + "J" + Format(CJnum, "00")
                        End Select
                        TB_Ctrls(Fic).Focus()
                        OK = False
                    Catch ex As Exception
                        Exit Sub
                    End Try
                    Exit Sub
                End If
            End If
        End If
    End Sub
End Class
