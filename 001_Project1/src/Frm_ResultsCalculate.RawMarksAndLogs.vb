' Converts one pilot's raw judge marks for a sequence into rows of the shared Tab1Dat grid, then
' formats that grid and later working tables (Tab2Dat, RI_Norm, NrmDat, FtdDat, Tab3Dat) as
' tab-separated text logs. Each Log_ method keeps a file name in element 0 and the built text in
' element 1 of its LogNN array, so nothing reaches disk until FileSeqLogs or Log_FileOverall
' writes the pairs into DirLogN. RawMarksIn appends at the shared row counter Tline, and the log
' builders read rows 0 to Tline-1, so the builders expect the tables to be filled first. The
' shared OK flag decides both whether a pilot is loaded and whether a log is built.
Imports System.IO
Partial Public Class Frm_ResultsCalculate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one Tab1Dat row per figure that has a positive header value. Column 0 holds a composite
    ''' key and columns 1..m hold each listed judge's mark as converted text. Tline is not reset
    ''' here, so repeated calls for successive pilots keep appending below earlier rows.
    ''' </summary>
    Private Sub RawMarksIn(PilotNumber As Integer, SeqNum As Integer)

        Dim i, Jx, m, MJx As Integer
        Dim ChO, tm1, tm2 As String

        ' Row 0 receives the figure header values and column 0 receives each judge's role, so row
        ' and column indices 1 and up line up with PilotMarks.
        ReDim PJM(15, 23)                               ' 'Pilots marks (ie judges current pilots marks)

        Call SetRawShtInf(SeqNum, PilotNumber)          ' ' Reads parameter information into RawShtInf matrix

        SequenceNumber = SeqNum                         ' ' Matrix dimensions specified by setting SequenceNumber

        Call GetPilotMarks()

        ' A missing first cell, a "b" as its third character, or the Calc_NoMrk flag clears OK.
        ' The disqualified branch only writes a report line and leaves OK as it was.
        If PilotMarks(0, 0) = "" Or Mid(PilotMarks(0, 0), 3, 1) = "b" Then       ' Test pilot has complete set of marks & group

            OK = False

        ElseIf Calc_NoMrk Then

            OK = False

        ElseIf PilotMarks(0, 1).StartsWith("D") Then            ' "D" denotes disqualified

            tx = RawShtInf(0, 6) & " is disqualified in this sequence"
            Call Log_F12ReportProc(tx)
        End If

        ' When OK is false the pilot contributes no Tab1Dat rows and Tline stays unchanged.
        If OK = False Then

            tx = RawShtInf(0, 6) & " excluded - blanks in Raw Marks sheet"
            Call Log_F12ReportProc(tx)

            Exit Sub
        End If       ' ' If OK then copy pilots marks into judges marks array

        ' The chief judge's number is compared against the numeric value of the first two
        ' characters of each judge entry in RawShtInf row 1.
        Dim CJ As Integer = Val(RawShtInf(0, 7))

        ' Columns 1-20 take their headers from RawShtInf row 4 and columns 21-23 from row 3, so
        ' the judge rows are copied for all 23 columns either way.
        For i = 1 To 23

            If i <= 20 Then

                PJM(0, i) = RawShtInf(4, i)                                     ' ' Add Pilot partial short names to PJM's 1st row.

            ElseIf i > 20 Then

                PJM(0, i) = RawShtInf(3, i - 20)                                ' ' Adds Pilot full short names to PJM's 1st row

            End If

            For Jx = 1 To 15
                ' Only the chief judge's row is tagged "C" here. When FP is 4, the entry numbered
                ' 15 is then tagged "Smry", which overrides "C" if it is the same row.
                If Val(Strings.Left(RawShtInf(1, Jx), 2)) = CJ Then PJM(Jx, 0) = "C"    ' PJM(Jx,0) will have either J for Judge or C for ChiefJudge

                If FP = 4 And (Val(Strings.Left(RawShtInf(1, Jx), 2)) = 15) Then

                    PJM(Jx, 0) = "Smry"
                End If

                PJM(Jx, i) = PilotMarks(Jx, i)

            Next Jx

        Next i

        Dim tl As String = ""

        Dim UpT As Integer = UBound(Tab1Dat, 2)

        ' Only the last character is used, and it is compared with the number 2 below.
        Ktyp = Strings.Right(RawShtInf(0, 11), 1)

        For i = 1 To 23

            ' A header that is blank or zero fails this test, so that figure gets no row and does
            ' not advance Tline.
            If PJM(0, i) > 0 Then

                Dim Avge As Boolean = False

                ' This gives the row key a prefix. Figures 1-20 take their tag from K2tags, and
                ' 21, 22 and 23 take the fixed prefixes "01_", "00_" and "09_".
                If Ktyp = 2 And (RawShtInf(0, 8) <> "3") Then

                    Select Case i
                        Case Is <= 20
                            ChO = K2tags(i) & "_"

                        Case 21
                            ChO = "01_"

                        Case 22
                            ChO = "00_"

                        Case Else
                            ChO = "09_"
                    End Select

                Else
                    ChO = ""
                End If

                ' m counts only judge slots with a non-empty entry, so Tab1Dat columns are packed
                ' with no gaps even when some RawShtInf slots are empty.
                m = 0

                Dim UpJ As Integer = Val(RawShtInf(0, 0))          ' Gets number of judges for this contest

                For Jx = 1 To UpJ

                    ' The slot number Jx and the column m differ once an empty slot has been
                    ' skipped. For example, if slot 2 is empty, slot 3 writes to column 2.
                    If RawShtInf(1, Jx) > "" Then

                        m = m + 1

                        If m = 1 Then

                            ' Example: with no prefix, header "12", figure 5 and pilot 7 produce
                            ' the key "012_05_007". With Ktyp 2 and figure 21 the key becomes
                            ' "01_012_21_007".
                            tl = ChO & Format(Val(PJM(0, i)), "000") & "_" & Format(i, "00") & "_" & Format(PilotNumber, "000")
                            Tab1Dat(0, Tline) = tl

                        End If

                        ' The mark row is taken from the judge's own number in RawShtInf, not from
                        ' the slot position. When FP is 4, entry 50 reads row 15, the summary row.
                        MJx = Val(Strings.Left(RawShtInf(1, Jx), 2))

                        If FP = 4 And MJx = 50 Then
                            MJx = 15
                        End If

                        ' Two-letter codes are normalised to the forms later stages expect. Only
                        ' the upper-case and initial-capital spellings listed here are matched.
                        tm1 = Trim(PJM(MJx, i))
                        tm2 = ""

                        Select Case tm1

                            Case "HZ", "Hz"
                                tm2 = "HZ"
                            Case "AV", "Av"
                                tm2 = "AVGE" : Avge = True
                            Case "CA", "Ca"
                                tm2 = "CAVG"
                            Case "TN", "Tn"
                                tm2 = "10"
                            Case "SZ", "Sz"
                                tm2 = "SZ"
                            Case "PZ", "Pz"
                                tm2 = "PZ"

                            ' Blank codes become "" when FP is 2 or 4. This holds for every judge,
                            ' because the inner If statements only confirm the empty value that
                            ' tm2 already has. For any other FP value the code is kept unchanged.
                            Case "Bk", "Blk"

                                If FP = 2 Then

                                    If PJM(Jx, 0) = "C" Then

                                        tm2 = ""
                                    End If

                                ElseIf FP = 4 Then

                                    If PJM(Jx, 0) = "Smry" Then

                                        tm2 = ""
                                    End If

                                Else
                                    tm2 = tm1
                                End If

                            Case ""
                                tm2 = ""

                            ' Any other mark is treated as a number in tenths, so "85" becomes
                            ' 8.5. It must therefore convert to a number.
                            Case Else
                                tm2 = tm1 / 10
                        End Select

                        ' When RawShtInf(0, 8) is "2", the chief judge contributes only HZ calls
                        ' to the table, and every other grade from that judge is blanked.
                        If PJM(Jx, 0) = "C" And RawShtInf(0, 8) = "2" Then

                            If tm2 <> "HZ" Then
                                tm2 = ""
                            End If

                        End If

                        ' This write happens for every listed judge, so a blanked mark still fills
                        ' its column with "".
                        Tab1Dat(m, Tline) = tm2

                        ' Each PZ found under FPsetting 3 adds one "¦"-terminated entry to PzRaw
                        ' that names the sequence, pilot, judge slot and figure.
                        If tm2 = "PZ" And FPsetting = 3 Then

                            Calc_PzRaw = True       ' ' Has to be set to true for later processing calls from F7 command
                            PzRaw = PzRaw & "     Sequence " & RawShtInf(0, 16) & ", Pilot " & RawShtInf(0, 6) & ", Judge " & Jx & ", Figure " & i & "¦"

                        End If

                    End If

                Next Jx

                ' The row advances once per processed figure. When it passes the last Tab1Dat
                ' index the method stops, and any remaining figures for this pilot are dropped.
                Tline += 1
                If Tline > UpT Then Exit Sub

            End If

        Next i

    End Sub

    ''' <summary>
    ''' Writes each stored log whose name element is non-empty to DirLogN with File.WriteAllText, so
    ''' a log of the same name is replaced. Log12 and Log14 are left for Log_FileOverall.
    ''' </summary>
    Private Sub FileSeqLogs()           ' ' Early processing logging

        If Log00(0) > "" Then File.WriteAllText(DirLogN & "/" & Log00(0), Log00(1))         ' 'Log00=Tab1Dat
        If Log01(0) > "" Then File.WriteAllText(DirLogN & "/" & Log01(0), Log01(1))         ' 'Log01=Tab2Dat
        If Log02(0) > "" Then File.WriteAllText(DirLogN & "/" & Log02(0), Log02(1))         ' 'Log02=RI_Norm
        If Log03(0) > "" Then File.WriteAllText(DirLogN & "/" & Log03(0), Log03(1))   ' 'Log03=NrmDat
        If Log04(0) > "" Then File.WriteAllText(DirLogN & "/" & Log04(0), Log04(1))   ' 'Log04=FtdDat
        If Log05(0) > "" Then File.WriteAllText(DirLogN & "/" & Log05(0), Log05(1))             ' 'Log05=After AdjRT
        If Log06(0) > "" Then File.WriteAllText(DirLogN & "/" & Log06(0), Log06(1))             ' 'Log06=CalcSummary
        If Log07(0) > "" Then File.WriteAllText(DirLogN & "/" & Log07(0), Log07(1))             ' 'Log07=Cd720SumLog
        If Log08(0) > "" Then File.WriteAllText(DirLogN & "/" & Log08(0), Log08(1))             ' 'Log08=Cd969R12B
        If Log09(0) > "" Then File.WriteAllText(DirLogN & "/" & Log09(0), Log09(1))             ' 'Log09=Cd969R12E
        If Log10(0) > "" Then File.WriteAllText(DirLogN & "/" & Log10(0), Log10(1))             ' 'Log10=Cd554AdjPilot
        If Log11(0) > "" Then File.WriteAllText(DirLogN & "/" & Log11(0), Log11(1))             ' 'Log11=Cd554AdjPL5wd
        If Log13(0) > "" Then File.WriteAllText(DirLogN & "/" & Log13(0), Log13(1))          ' 'Log13=Sort by Group

        ' The uncorrected-marks log is written only when its StringBuilder holds text.
        If UncLog.ToString > "" Then File.WriteAllText(DirLogN & "/" & UncLogFname, UncLog.ToString)    ' ' Log of Uncorrected pilots figures marks - F6 function

    End Sub

    ''' <summary>
    ''' Writes the two whole-run logs, which are assembled outside this file, using the same name
    ''' and content convention.
    ''' </summary>
    Private Sub Log_FileOverall()       ' ' End of processing log

        If Log12(0) > "" Then File.WriteAllText(DirLogN & "/" & Log12(0), Log12(1))             ' 'Log12=Cd830RunCalcDyn
        If Log14(0) > "" Then File.WriteAllText(DirLogN & "/" & Log14(0), Log14(1))             ' 'Log14=Cd921FindLowestTixNew

    End Sub

    ''' <summary>
    ''' Builds the text of the Tab1Dat log into Log00 and leaves the file writing to FileSeqLogs.
    ''' </summary>
    Private Sub Log_RawGrades()

        Dim tx1 As String
        Dim blt As String
        Dim Li, Lj As Integer
        Dim Builder As New System.Text.StringBuilder()      ' ' Start Code to create file contents

        ' The heading is appended before FixBadChrs is called, so the heading text uses the title
        ' as first built.
        tx1 = "F00 (Tab1Dat) - Raw Grades Log for " & SeqTitle
        Builder.Append(tx1 & vbCrLf & SoftVer & " at " & TimeNow & vbCrLf & vbCrLf)
        FixBadChrs(tx1, False, False, False)
        Call KillOldLogFile(tx1)                                ' ' Deletes Log with same file name

        ' The old file is deleted before this check. With OK false, Log00 keeps its previous
        ' contents and nothing new is built.
        If OK = False Then Exit Sub                                    ' ' Never logged unless notification of disqualification > Blank as a result of marks blnks.

        Dim Jn As Integer = NumJdgs

        ' Rows 0 to Tline-1 are exactly the rows that RawMarksIn filled. Columns 0 to NumJdgs
        ' assume that judge columns were packed from 1.
        For Li = 0 To Tline - 1         ' ' Data filled from first Line - 0

            For Lj = 0 To Jn

                blt = Trim(Tab1Dat(Lj, Li))

                ' In the heading row, "Judge" and "ChJudge" prefixes are shortened, so "Judge3"
                ' becomes "J-3".
                If Li = 0 Then
                    If Strings.Left(blt, 5) = "Judge" Then
                        blt = "J-" & Strings.Right(blt, Len(blt) - 5)
                    ElseIf Strings.Left(Trim(blt), 7) = "ChJudge" Then
                        blt = "CJ-" & Strings.Right(blt, Len(blt) - 7)
                    End If
                Else
                    ' A literal "0" is replaced by D0. Whole-number judge marks are reformatted
                    ' with Df1, while fractional values and codes such as HZ pass through
                    ' unchanged.
                    If blt = "0" Then
                        blt = D0
                    Else
                        If Lj > 0 And (IsNumeric(blt)) Then
                            If Int(CDbl(blt)) = CDbl(blt) Then
                                blt = Format((CDbl(blt)), Df1)
                            End If
                        End If
                    End If
                End If

                ' Judge columns are right-aligned to width 5. The key column is left as it is.
                If Lj > 0 Then
                    blt = blt.PadLeft(5)
                End If

                Builder.Append(blt + vbTab)

            Next

            Builder.Append(vbCrLf)

        Next

        Log00(0) = tx1 & ".txt"
        Log00(1) = Builder.ToString

    End Sub

    ''' <summary>
    ''' Formats Tab2Dat into Log01 the same way as Log_RawGrades, except that the heading is added
    ''' only after the OK check and a trailing blank line ends the table.
    ''' </summary>
    Private Sub Log_RawHZfixed()

        Dim Builder As New System.Text.StringBuilder()      ' ' Start Code to create file contents
        Dim tx1 As String
        Dim Li, Lj As Integer
        Dim blt As String

        tx1 = "F01 (Tab2Dat) - Raw with HZ fixed for " & SeqTitle
        FixBadChrs(tx1, False, False, False)
        Call KillOldLogFile(tx1)                                ' ' Deletes Log with same file name
        If OK = False Then Exit Sub

        Builder.AppendLine(tx1 & vbCrLf & SoftVer & " at " & TimeNow & vbCrLf)

        Dim Jn As Integer = NumJdgs

        For Li = 0 To Tline - 1

            For Lj = 0 To Jn

                blt = Trim(Tab2Dat(Lj, Li))

                If Li = 0 Then
                    If Strings.Left(blt, 5) = "Judge" Then
                        blt = "J-" & Strings.Right(blt, Len(blt) - 5)
                    ElseIf Strings.Left(blt, 7) = "ChJudge" Then
                        blt = "CJ-" & Strings.Right(blt, Len(blt) - 7)
                    End If
                Else
                    If blt = "0" Then
                        blt = D0
                    Else
                        If Lj > 0 And (IsNumeric(blt)) Then
                            If Int(CDbl(blt)) = CDbl(blt) Then
                                blt = Format((CDbl(blt)), Df1)
                            End If
                        End If
                    End If
                End If
                If Lj > 0 Then
                    blt = blt.PadLeft(5)
                End If

                Builder.Append(blt + vbTab)

            Next

            Builder.Append(vbCrLf)

        Next

        Builder.Append(vbCrLf)

        Log01(0) = tx1 & ".txt"
        Log01(1) = Builder.ToString

    End Sub

    ''' <summary>
    ''' Formats RI_Norm into Log02, printing every numeric cell in a judge column with Df6 and
    ''' padding other cells to 8 characters.
    ''' </summary>
    Private Sub Log_RInorm()

        Dim tx1 As String
        Dim Li, Lj As Integer
        Dim blt As String
        Dim Builder As New System.Text.StringBuilder()      ' ' Start Code to create file contents

        tx1 = "F02 (RI_Norm) - Normalised Raw Grades for " & SeqTitle
        FixBadChrs(tx1, False, False, False)
        Call KillOldLogFile(tx1)
        If OK = False Then Exit Sub

        Builder.AppendLine(tx1 & vbCrLf & SoftVer & " at " & TimeNow & vbCrLf)

        Dim Jn As Integer = NumJdgs

        For Li = 0 To Tline - 1

            For Lj = 0 To Jn

                blt = Trim(RI_Norm(Lj, Li))

                ' An empty cell in any column before NumJdgs, including the key column, is shown
                ' as "AV". In the last judge column, an HZ is shown as "CHZ", and an empty cell
                ' stays empty.
                If blt = "" Then
                    Select Case Lj
                        Case Is < NumJdgs
                            blt = "AV"
                    End Select
                ElseIf Lj = NumJdgs And blt = "HZ" Then
                    blt = "CHZ"
                End If

                ' Only heading labels are padded here. Numeric cells get their width from Df6.
                If Li = 0 Then
                    If Strings.Left(blt, 5) = "Judge" Then
                        blt = ("J-" & Strings.Right(blt, Len(blt) - 5)).PadRight(8)
                    ElseIf Strings.Left(blt, 7) = "ChJudge" Then
                        blt = ("CJ-" & Strings.Right(blt, Len(blt) - 7)).PadRight(8)
                    End If
                End If

                If Lj > 0 Then
                    If IsNumeric(blt) Then
                        blt = Format((CDbl(blt)), Df6)
                    Else
                        blt = blt.PadRight(8)
                    End If
                End If

                Builder.Append(blt + vbTab)

            Next

            Builder.Append(vbCrLf)

        Next

        Log02(0) = tx1 & ".txt"
        Log02(1) = Builder.ToString()

    End Sub

    ''' <summary>
    ''' Accumulates NrmDat tables across calls: each call copies the existing Log03 text and then
    ''' appends one table under a group and pass label.
    ''' </summary>
    Private Sub Log_GrpA(GrpNo As Integer, FPpass As Integer)      ' ' Called from Sub RunCalcDyn_CD830 for two passes, producing 3 versions of NrmDat

        Dim tx1 As String
        Dim Li, Lj, Ux As Integer
        Dim blt As String
        Dim Builder As New System.Text.StringBuilder()      ' ' Start Code to create file contents

        tx1 = "F03 (NrmDat) - Normalised Grades For " & SeqTitle
        FixBadChrs(tx1, False, False, False)                                                '  Log segments have to be checked for double entries of the same Log-file file name from different subs. Always triggered from first processing sequence.

        ' The old file is deleted and a heading is added only when the buffer already holds text
        ' that does not begin with this sequence's title. Once the buffer starts with the title,
        ' later calls just append. The OK exit applies only on that path.
        If Log03(1) > Nothing Then
            If Log03(1).StartsWith(tx1) = False Then
                Call KillOldLogFile(tx1)                                '  So need to KillOldLogFile only from "select" point
                If OK = False Then Exit Sub
                Builder.AppendLine(tx1 & vbCrLf & SoftVer & " at " & TimeNow & vbCrLf)
            End If
        End If

        ' The "Tables Of Normalised Grades" caption is added only for group 1, pass 1.
        If GrpNo = 1 And FPpass = 1 Then
            Builder.Append("Tables Of Normalised Grades" & vbCrLf & vbCrLf)
        End If

        Builder.Append(Log03(1))

        ' Pass 3 is labelled as RI calculation data rather than by its pass number.
        If FPpass = 3 Then

            Builder.Append("Group-" & GrpNo & ", RI calculation data" & vbCrLf)
        Else
            Builder.Append("Group-" & GrpNo & ", pass-" & FPpass & vbCrLf)
        End If

        ' The last three rows of NrmDat are the raw count, average and standard deviation rows, so
        ' the row labels below count back from Ux.
        Ux = UBound(NrmDat, 2)          ' ' This returns the maximum table line width

        For Li = 0 To Ux

            For Lj = 0 To (NumJdgs + 2)

                ' Labels replace column 0 on the three summary rows and the row 0 headings of the
                ' two columns after the judges.
                If Lj = 0 And Li = (Ux - 2) Then
                    blt = "Raw Counts  "
                ElseIf Lj = 0 And Li = (Ux - 1) Then
                    blt = "Raw Averages"
                ElseIf Lj = 0 And Li = Ux Then
                    blt = "Raw StdDev's"
                ElseIf Lj = (NumJdgs + 1) And Li = 0 Then
                    blt = "Raw Count"
                ElseIf Lj = (NumJdgs + 2) And Li = 0 Then
                    blt = "Raw Avge"

                ElseIf Lj > 0 And Lj <= (NumJdgs) And Li > 0 And IsNumeric(NrmDat(Lj, Li)) Then

                    ' Numeric judge cells print as whole numbers padded to 8 on the count row, and
                    ' with Df6 elsewhere.
                    If Li = Ux - 2 Then
                        blt = CStr(Int(CDbl(NrmDat(Lj, Li)))).PadLeft(8)
                    Else
                        blt = Format((CDbl(NrmDat(Lj, Li))), Df6)
                    End If

                Else
                    ' The raw-average column is passed through CDbl, so a non-empty cell there has
                    ' to be numeric. Empty cells become 10 spaces.
                    If NrmDat(Lj, Li) > "" Then
                        If (Lj <= NumJdgs) And (Li = Ux - 2) Then
                            blt = CStr(NrmDat(Lj, Li)).PadLeft(8)
                        ElseIf Lj = (NumJdgs + 2) And Li > 0 Then
                            blt = Format((CDbl(NrmDat(Lj, Li))), Df6)
                        Else
                            blt = CStr(NrmDat(Lj, Li)).PadLeft(8)
                        End If
                    Else
                        blt = Space(10)
                    End If
                End If

                Builder.Append(blt + vbTab)

            Next

            Builder.Append(vbCrLf)

        Next

        Builder.Append(vbCrLf)

        Log03(0) = tx1 & ".txt"
        Log03(1) = Builder.ToString()

    End Sub

    ''' <summary>
    ''' Builds the FtdDat log into Log04. Group 1 starts a new heading, and later groups append to
    ''' the text already held.
    ''' </summary>
    Private Sub Log_GrpB(GrpNo As Integer)

        Dim tx1 As String
        Dim Li, Lj, Ux As Integer
        Dim blt As String
        Dim Builder As New System.Text.StringBuilder()      ' ' Start Code to create file contents

        tx1 = "F04 (FtdDat) - Fitted Values for " & SeqTitle
        FixBadChrs(tx1, False, False, False)
        Call KillOldLogFile(tx1)
        If OK = False Then Exit Sub

        ' The old file is deleted on every call, including groups after the first, because the
        ' text is rebuilt from the Log04(1) buffer each time.
        If GrpNo = 1 Then
            Builder.AppendLine(tx1 & vbCrLf & SoftVer & " at " & TimeNow & vbCrLf)
            Builder.Append("Tables of Fitted Values" & vbCrLf & vbCrLf)
        Else
            Builder.Append(Log04(1))
        End If

        Builder.Append("Group-" & GrpNo & " pass-")
        ' The pass label is read from the shared FP_Pass value, and any value other than 1 is
        ' labelled "2".
        If FP_Pass = 1 Then
            Builder.Append("1" & vbCrLf)
        Else
            Builder.Append("2" & vbCrLf)
        End If

        Ux = UBound(FtdDat, 2)

        For Li = 0 To Ux

            For Lj = 0 To NumJdgs + 1

                ' Judge cells are formatted one by one: blanks become 12 spaces, HZ gets an extra
                ' tab to keep the columns aligned, and numbers are printed with Df6.
                If Li > 0 And Lj > 0 And Lj <= (NumJdgs) Then

                    blt = FtdDat(Lj, Li)

                    If Trim(blt) = "" Then
                        blt = Space(12)
                    ElseIf blt = "HZ" Then
                        blt = blt & vbTab
                    ElseIf IsNumeric(blt) Then

                        blt = Format((CDbl(FtdDat(Lj, Li))), Df6)
                    End If

                ElseIf Lj = 0 And (Li > 0 And Li < Ux) Then

                    ' Row labels for FtdDat come from column 0 of NrmDat, so both tables need
                    ' matching row order.
                    blt = NrmDat(Lj, Li)

                ElseIf Li = 0 And Lj = (NumJdgs + 1) Then
                    blt = "Nrm P/fig Avg"
                ElseIf Li = Ux And Lj = 0 Then
                    blt = "Nrm Jdg Avg"

                ElseIf Li > 0 And Lj = (NumJdgs + 1) Then
                    ' The column after the judges holds the per-figure normalised averages, and it
                    ' must be numeric on every row below the heading.
                    blt = Format((CDbl(FtdDat(Lj, Li))), Df6)
                Else

                    ' Remaining cells, such as judge headings and the last row of averages, are
                    ' padded to 8, and an empty cell is printed as padded spaces.
                    blt = FtdDat(Lj, Li)
                    If (blt = "" Or blt = Nothing) Then
                        blt = Space(1)
                    End If
                    blt = blt.PadLeft(8)

                End If

                Builder.Append(blt + vbTab)

            Next

            Builder.Append(vbCrLf)

        Next

        Builder.Append(vbCrLf)

        Log04(0) = tx1 & ".txt"
        Log04(1) = Builder.ToString

    End Sub

    ''' <summary>
    ''' Formats Tab3Dat into Log05 with the same cell rules as Log_RawGrades.
    ''' </summary>
    Private Sub Log_RawHZmissing()

        Dim Builder As New System.Text.StringBuilder()      ' ' Start Code to create file contents
        Dim blt As String
        Dim tx1 As String
        Dim Li, Lj As Integer

        tx1 = "F05 (Tab3Dat) - Raw with Missing noted for " & SeqTitle
        Builder.Append(tx1 & vbCrLf & SoftVer & " at " & TimeNow & vbCrLf & vbCrLf)

        FixBadChrs(tx1, False, False, False)
        Call KillOldLogFile(tx1)
        ' The old file is deleted before this check, so when OK is false no file for this log
        ' remains and Log05 keeps its earlier contents.
        If OK = False Then Exit Sub

        For Li = 0 To Tline - 1

            For Lj = 0 To NumJdgs

                blt = Trim(Tab3Dat(Lj, Li))

                If Li = 0 Then
                    If Strings.Left(blt, 5) = "Judge" Then
                        blt = "J-" & Strings.Right(blt, Len(blt) - 5)
                    ElseIf Strings.Left(blt, 7) = "ChJudge" Then
                        blt = "CJ-" & Strings.Right(blt, Len(blt) - 7)
                    End If
                Else
                    If blt = "0" Then
                        blt = D0
                    Else
                        If Lj > 0 And (IsNumeric(blt)) Then
                            If Int(CDbl(blt)) = CDbl(blt) Then
                                blt = Format((CDbl(blt)), Df1)
                            End If

                        End If
                    End If
                End If

                If Lj > 0 Then
                    blt = blt.PadLeft(5)

                End If

                Builder.Append(blt + vbTab)

            Next

            Builder.Append(vbCrLf)

        Next

        Log05(0) = tx1 & ".txt"
        Log05(1) = Builder.ToString

    End Sub

End Class
