' Builds and prints a report that lists the judges and assistants allocated to each sequence,
' followed by everyone registered. TableRepData fills the shared OutBlk grid row by row, and the
' PrintPage handler reads that grid back by fixed row positions and by offsets from its upper
' bound. A page break saves the resume point in RestartHere, and the next PrintPage call jumps
' straight to that label without rebuilding the grid. PageCount, PrintFirstPage and PrintLastPage
' decide through Ptf whether a page is drawn or only laid out, and PrintCopy repeats the whole
' report. Output_Print_Click saves the data, sets the title and printer, then starts the job.
Partial Public Class Frm_JudgeAsstsPanels
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid layout: row 0 is the title and row 1 the event, rows 3-6 hold a label in column 0 and a
    ''' value in column 2, and the sequence rows start at row 8. Sequence rows use columns 0-4 for
    ''' the position, judge name, judge nation, assistant name and assistant nation. The two name
    ''' lists and two footer lines come last.
    ''' </summary>
    Private Sub TableRepData()

        ' 500 rows is working space; the final ReDim Preserve trims it to the rows actually used.
        ReDim OutBlk(7, 500)
        Dim Thing As String = ""
        Dim jdgseq As String
        Dim i As Integer = 1
        ' Searches register slots 1-48 for the chief judge. A non-empty column 1 is appended after
        ' " - ", and if no slot matches, the suffix stays empty.
        Do
            If Trim(JudgeReg(0, i)) = NameCJ Then
                If JudgeReg(1, i) > "" Then Thing = " - " & JudgeReg(1, i)
                Exit Do
            End If
            i += 1
        Loop Until i > 48

        OutBlk(0, 0) = RepNameUsr
        OutBlk(0, 1) = NameEvent & ", " & NameAirfield
        OutBlk(0, 3) = "Organising Club:"
        OutBlk(2, 3) = NameClub
        OutBlk(0, 4) = "Contest date:"
        OutBlk(2, 4) = NameDateRange
        OutBlk(0, 5) = "Contest Director:"
        OutBlk(2, 5) = NameCD
        OutBlk(0, 6) = "Chief Judge:"
        OutBlk(2, 6) = NameCJ & Thing

        Dim OutRow As Integer = 8
        ' The printer tests row 8 for this text to skip the sequence section.
        If ComboSeq.Items.Count = 0 Then
            OutBlk(0, 8) = "There are no sequences set up yet."
            OutRow = 10
        Else

            Dim Flt As Integer
            Dim NrJudges As Integer
            SqRef = 1
            DoneOnce = False
            Dim Jopt, Aopt, JudgeX As String
            JudgeX = ""
            Do
                ' Uses the first 43 characters of the list item. For a 20-character jdgseq, Thing
                ' becomes characters 8-10, then " - ", then characters 12-20.
                jdgseq = Trim(Microsoft.VisualBasic.Left(ComboSeq.Items(SqRef - 1).ToString, 43))
                Thing = Mid(jdgseq, 8, 3) & " - " & Trim(Microsoft.VisualBasic.Right(jdgseq, Len(jdgseq) - 11))

                ' Characters 4-5 of the item convert to the sequence number and are zero-padded
                ' into the stored keys. For example, 3 gives "seq03_judges" and "seq03_assts".
                Flt = Mid(ComboSeq.Items(SqRef - 1).ToString, 4, 2)
                JudgeX = GetX("seq" & CStr(Flt).PadLeft(2, "0") & "_judges")
                Aopt = GetX("seq" & CStr(Flt).PadLeft(2, "0") & "_assts")
                NrJudges = 0
                i = 1
                ' Reads JudgeX as 15 slots of 4 characters, with slot i starting at 1+(i-1)*4; for
                ' example, slot 2 covers characters 5-8. Characters 3-4 of a slot are its role,
                ' and only AJ, AC and NC count as judges.
                Do
                    Jopt = Trim(Mid(JudgeX, 1 + (i - 1) * 4, 4))
                    If Jopt > "" Then
                        Jopt = Mid(Jopt, 3, 2)
                        If Jopt = "AJ" Or Jopt = "AC" Or Jopt = "NC" Then NrJudges += 1
                    End If
                    i += 1
                Loop Until i > 15
                If NrJudges > 0 Then
                    Thing &= ",  " & NrJudges & " judges"
                Else
                    Thing &= " ....  no Judges allocated"
                End If
                OutBlk(0, OutRow) = "Sequence " & Format(Flt, "00") & ":  " & Thing
                OutRow += 1
                ' The column header row is written once, right after the first sequence, so it
                ' always sits at row 9. The printer draws it from there.
                If Not DoneOnce Then
                    OutBlk(0, OutRow) = "Judges"
                    OutBlk(1, OutRow) = "Nation"
                    OutBlk(2, OutRow) = "Assistants"
                    OutBlk(3, OutRow) = "Nation"
                    OutRow += 1
                    DoneOnce = True
                End If
                Thing = ""
                Jclip = 1
                Do
                    ' The same slot layout as above: characters 1-2 are the judge's register
                    ' index, and character 4 (the role's second letter) sets the label. AJ in slot
                    ' 3 gives "J3", while AC and NC both end in C and show "CJ".
                    Jopt = Mid(JudgeX, 3 + (Jclip - 1) * 4, 2)
                    If Jopt = "AJ" Or Jopt = "AC" Or Jopt = "NC" Then

                        Dim JRef, ARef As Integer
                        JRef = Mid(JudgeX, 1 + (Jclip - 1) * 4, 2)
                        Dim TMP As String = Mid(JudgeX, 4 + (Jclip - 1) * 4, 1)
                        If TMP = "C" Then
                            Thing = "CJ"
                        Else
                            Thing = TMP & Jclip
                        End If
                        OutBlk(0, OutRow) = Thing
                        Thing = JudgeReg(0, JRef)
                        OutBlk(1, OutRow) = Thing
                        Thing = JudgeReg(1, JRef)
                        OutBlk(2, OutRow) = Thing
                        ' Assistant indexes use 2 characters per slot, so slot 3 reads characters
                        ' 5-6 of Aopt.
                        ARef = Cval(Mid(Aopt, 1 + (Jclip - 1) * 2, 2))
                        Thing = AsstsReg(0, ARef)
                        OutBlk(3, OutRow) = Thing
                        Thing = GetX("asst" & CStr(ARef).PadLeft(2, "0") & "_nat")
                        OutBlk(4, OutRow) = Thing
                        OutRow += 1
                    End If
                    Jclip += 1
                Loop Until Jclip > 15
                ' Leaves a blank row between sequence blocks.
                OutRow += 1
                SqRef += 1
            Loop Until SqRef > ComboSeq.Items.Count
        End If

        OutBlk(0, OutRow) = "List of registered Judges:"
        Thing = ""
        OutRow += 1
        i = 1
        Do
            If Trim(JudgeReg(0, i)) > "" Then
                jdgseq = JudgeReg(0, i)
                If Trim(JudgeReg(1, i)) > "" Then jdgseq &= " - " & JudgeReg(1, i)
                Thing &= jdgseq & ", "
            End If
            i += 1
        Loop Until i > 48
        If Thing > "" Then
            ' Drops the trailing ", " and ends the list with a full stop. The row is written only
            ' when at least one judge is registered.
            Thing = Microsoft.VisualBasic.Left(Thing, Len(Thing) - 2) & "."
            OutBlk(0, OutRow) = Thing
            OutRow += 1

        End If
        OutRow += 1
        OutBlk(0, OutRow) = "List of registered Assistants:"
        OutRow += 1
        Thing = ""
        i = 1
        Do
            If Trim(AsstsReg(0, i)) > "" Then
                jdgseq = AsstsReg(0, i)
                If Trim(AsstsReg(1, i)) > "" Then jdgseq &= " - " & AsstsReg(1, i)
                Thing &= jdgseq & ", "
            End If
            i += 1
        Loop Until i > 48
        If Thing > "" Then
            Thing = Microsoft.VisualBasic.Left(Thing, Len(Thing) - 2) & "."
            OutBlk(0, OutRow) = Thing
        Else
            OutBlk(0, OutRow) = "None registered"
        End If
        ' Leaves a blank row before the two footer lines.
        OutRow += 2
        CalcType = ""
        FooterType = 2
        FooterBuild("")
        OutBlk(0, OutRow) = FootLine(2)
        OutRow += 1
        OutBlk(0, OutRow) = FootLine(3)
        OutRow += 1
        ' After this trim, the upper bound row is empty. With a judges list present, UBound-9 is
        ' the blank row before the lists, UBound-8 and -7 hold the judges heading and line, and
        ' UBound-5 and -4 hold the assistants heading and line. The printer relies on these
        ' offsets.
        ReDim Preserve OutBlk(7, OutRow)

    End Sub

    ''' <summary>
    ''' Runs once per printed page. Local variables restart each call, so progress through the grid
    ''' is carried in OutLn, Yadd, RestartHere and DoneOnce.
    ''' </summary>
    Private Sub PrintDocument1_Print(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim Bit1, Bit2 As String
        Dim Chop As Integer
        Dim i As Integer
' Reached again within the same call when a page outside the print range has been laid out without
' drawing, so the next page is laid out at once.
PrintStart:
        Dim GotoX, GotoY As Integer
        ' Pages before PrintFirstPage are laid out but not drawn. Past PrintLastPage, Ptf keeps
        ' its previous value.
        If PageCount < PrintFirstPage Then
            Ptf = False
        ElseIf PageCount <= PrintLastPage Then
            Ptf = True
        End If
        If Ptf Then Page_Logo(sender, e)

        Xadd = 0 ' Left-right horizontal mnove
        Yadd = 0 ' Vertical displacement down the page

        ' Continuation pages skip the header and resume where the last page stopped. A value of 1
        ' resumes the sequence rows at OutLn, 2 resumes at the name lists, and 3 resumes at the
        ' footer.
        Select Case RestartHere
            Case 0
            Case Else
                If Ptf Then PageContinued_From(e)
                Yadd += 35
                If RestartHere = 1 Then GoTo Resume1
                If RestartHere = 2 Then GoTo Resume4
                If RestartHere = 3 Then GoTo PrintFoot
        End Select

        ' The grid is rebuilt only on a fresh start, so the OutLn positions saved across pages
        ' stay valid.
        TableRepData()

        RestartHere = 0

        If Ptf Then
            ' Event and Title
            e.Graphics.DrawString(OutBlk(0, 0), FntArial_14B, Brushes.Black, PmrgL, PmrgT) ' Main Report Title
            Yadd += 24
            e.Graphics.DrawString(OutBlk(0, 1), FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd) ' Event name etc
            Yadd += 25
            e.Graphics.DrawString(OutBlk(0, 3), FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd) ' Org Club
            e.Graphics.DrawString(OutBlk(2, 3), FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd) ' Org Club details
            Yadd += 14
            e.Graphics.DrawString(OutBlk(0, 4), FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd) ' Contest Date
            e.Graphics.DrawString(OutBlk(2, 4), FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd) ' Contest Date details
            Yadd += 14
            e.Graphics.DrawString(OutBlk(0, 5), FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd) ' Contest Director
            e.Graphics.DrawString(OutBlk(2, 5), FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd) ' Contest Director details
            Yadd += 14
            e.Graphics.DrawString(OutBlk(0, 6), FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd) ' Chief Judge
            e.Graphics.DrawString(OutBlk(2, 6), FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd) ' Chief Judge details
            Yadd += 25

        End If

        SqRef = 1
        Yadd += 10

        If OutBlk(0, 8).StartsWith("There are") Then
            e.Graphics.DrawString(OutBlk(0, 8), FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 20
            GoTo PrintFoot
        End If

        ' The sequence rows begin at row 8.
        OutLn = 8
        DoneOnce = False
Resume1:
        Do
            GotoY = 700
            GotoX = 290

            If OutBlk(0, OutLn) = "" Then OutBlk(0, OutLn) = " " ' Cope with flt/date ref not set up
            ' The first 12 characters ("Sequence 03:") are drawn in italic, and the rest is drawn
            ' in bold, 75 units to the right.
            If OutBlk(0, OutLn).StartsWith("Sequence") Then
                PrintBGthisline = False
                If Ptf Then
                    e.Graphics.DrawString(Microsoft.VisualBasic.Left(OutBlk(0, OutLn), 12), FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd + 1) ' Sequence number
                    Bit1 = Microsoft.VisualBasic.Right(OutBlk(0, OutLn), Len(OutBlk(0, OutLn)) - 12) ' Rest of the line
                    e.Graphics.DrawString(Bit1, FntArial_09B, Brushes.Black, PmrgL + 75, PmrgT + Yadd)
                End If
                OutLn += 1
                Yadd += 21
            Else
                ' The first non-sequence row is the header at row 9. After drawing it, OutLn jumps
                ' to 10 so the header is not drawn again as a judge row. DoneOnce is reset only on
                ' a fresh start, so continuation pages do not repeat the header.
                If Not DoneOnce Then
                    Yadd += 5
                    If Ptf Then
                        e.Graphics.DrawString(OutBlk(0, 9), FntArial_07I, Brushes.Black, PmrgL, PmrgT + Yadd) ' Judges, Nation
                        e.Graphics.DrawString(OutBlk(2, 9), FntArial_07I, Brushes.Black, PmrgL + GotoX, PmrgT + Yadd) ' Assts
                    End If
                    DoneOnce = True
                    OutLn = 10
                    Yadd += 18
                End If

                If Ptf Then
                    ' Only rows with content get a background strip, so blank separator rows stay
                    ' plain.
                    If Trim(OutBlk(0, OutLn)) > "" Then BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, 520, 17)

                    e.Graphics.DrawString(OutBlk(0, OutLn), FntArial_09R, Brushes.Black, PmrgL, PmrgT + Yadd) ' Judge
                    e.Graphics.DrawString(OutBlk(1, OutLn), FntArial_09R, Brushes.Black, PmrgL + 25, PmrgT + Yadd) ' Judge name
                    Bit2 = Trim(OutBlk(2, OutLn))
                    ' IndexOf returns -1 when the code is not found, and the test i > 0 also
                    ' excludes entry 0. Flags character 72 set to "Y" turns on flag images, and
                    ' the nation text then moves 24 units right to clear the 16-pixel flag.
                    i = Array.IndexOf(Flag_TLA, Bit2)
                    If i > 0 And Mid(Flags, 72, 1) = "Y" Then
                        Dim myImage As Image = Image.FromFile(DirAppc & "/flags/" & Flag_Name(i) & Flag_TLA(i) & "16.png")
                        Dim flagRectangle = New Rectangle(PmrgL + 192, PmrgT + Yadd + 1, 16, 16)
                        e.Graphics.DrawImage(myImage, flagRectangle)
                        myImage.Dispose()
                    End If
                    i = 0
                    If Mid(Flags, 72, 1) = "Y" Then i = 24
                    e.Graphics.DrawString(Bit2, FntArial_10R, Brushes.Black,
                                          PmrgL + 190 + i, PmrgT + Yadd) ' Judge Nat
                    e.Graphics.DrawString(OutBlk(3, OutLn), FntArial_09R, Brushes.Black, PmrgL + GotoX, PmrgT + Yadd) ' Asst
                    Bit2 = Trim(OutBlk(4, OutLn))
                    i = Array.IndexOf(Flag_TLA, Bit2)
                    If i > 0 And Mid(Flags, 72, 1) = "Y" Then
                        Dim myImage As Image = Image.FromFile(DirAppc & "/flags/" & Flag_Name(i) & Flag_TLA(i) & "16.png")
                        Dim flagRectangle = New Rectangle(PmrgL + GotoX + 170, PmrgT + Yadd + 1, 16, 16)
                        e.Graphics.DrawImage(myImage, flagRectangle)
                        myImage.Dispose()
                    End If
                    e.Graphics.DrawString(Bit2, FntArial_10R, Brushes.Black,
                                          PmrgL + GotoX + 192, PmrgT + Yadd) ' Asst Nat
                End If
                OutLn += 1
                Yadd += 17
                ' With under 70 units left, the page ends and RestartHere = 1 resumes the rows
                ' next time. A drawn page asks for more pages while PrintLastPage allows,
                ' otherwise starts the next copy from a fresh build, otherwise stops. An undrawn
                ' page jumps back to PrintStart to lay out the next page.
                If PrintMaxHeight - Yadd < 70 Then
                    Yadd += 20
                    RestartHere = 1
                    If Ptf Then PageContinued_On(e)
                    If Ptf Then
                        PageCount += 1
                        If PageCount <= PrintLastPage Then
                            e.HasMorePages = True
                            Exit Sub
                        End If
                        If PrintCopy < PrintCopies Then
                            PrintCopy += 1
                            PageCount = 1
                            RestartHere = 0
                            e.HasMorePages = True
                            Exit Sub
                        End If
                        e.HasMorePages = False
                        Exit Sub
                    Else
                        PageCount += 1
                        GoTo PrintStart
                    End If
                End If
            End If

        Loop Until OutLn > UBound(OutBlk, 2) - 9

        Yadd += 10

        ' Check there is enough room for the rest
        If PrintMaxHeight - Yadd < 70 Then
            Yadd += 20
            ' The same break handling as for the rows, but it resumes at the name lists.
            RestartHere = 2
            If Ptf Then PageContinued_On(e)
            If Ptf Then
                PageCount += 1
                If PageCount <= PrintLastPage Then
                    e.HasMorePages = True
                    Exit Sub
                End If
                If PrintCopy < PrintCopies Then
                    PrintCopy += 1
                    PageCount = 1
                    RestartHere = 0
                    e.HasMorePages = True
                    Exit Sub
                End If
                e.HasMorePages = False
                Exit Sub
            Else
                PageCount += 1
                GoTo PrintStart
            End If
        End If
        ' Not room - force new page 
        If Yadd > PrintMaxHeight - 250 Then
            ' If less than 250 units remain, the name lists move to the next page. Unlike the
            ' check above, this path always asks for another page.
            Yadd += 20
            RestartHere = 2
            If Ptf Then PageContinued_On(e)
            PageCount += 1
            e.HasMorePages = True
            Exit Sub
        End If

Resume4:

        ' The judges heading sits at UBound-8 (see TableRepData).
        Chop = UBound(OutBlk, 2) - 8

        If Ptf Then e.Graphics.DrawString(OutBlk(0, Chop), FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 17
        Chop += 1


        Bit1 = OutBlk(0, Chop)  ' Names of judges
        ' SplitNameLine fills TxStore1(1, 1..) and leaves an empty entry after the last line,
        ' which ends the drawing loop.
        SplitNameLine(Bit1)
        i = 1
        Do
            If Ptf Then e.Graphics.DrawString(TxStore1(1, i), FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 14
            i += 1
        Loop While TxStore1(1, i) > ""
        Yadd += 6

        ' The assistants heading sits at UBound-5.
        Chop = UBound(OutBlk, 2) - 5
        If Ptf Then e.Graphics.DrawString(OutBlk(0, Chop), FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 17
        Chop += 1


        Bit1 = OutBlk(0, Chop)  ' Names of assistants
        SplitNameLine(Bit1)
        i = 1
        Do
            If Ptf Then e.Graphics.DrawString(TxStore1(1, i), FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 14
            i += 1
        Loop While TxStore1(1, i) > ""

' The footer is reached directly when there are no sequences, or on resume with RestartHere = 3.
PrintFoot:
        FooterType = 1
        FooterOfst = 0
        CalcType = ""
        Yadd += 15
        FooterBuild("")
        FooterPrint(sender, e)

        ' Finishing a copy restarts at page 1 with a fresh grid if more copies are wanted.
        PrintCopy += 1
        If PrintCopy <= PrintCopies Then
            RestartHere = 0
            PageCount = 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Splits a comma-separated list into as many lines as its measured width needs. For example, a
    ''' width of 1300 with PrintMaxWidth 500 gives Int(2.6)+1 = 3 lines. Each line ends at the first
    ''' comma found from the point Len/Breaks into the remaining text.
    ''' </summary>
    Private Sub SplitNameLine(str As String)
        ReDim TxStore1(1, 8)
        Dim Xlen, UseBrea, Breaks, i As Integer
        TxStore1(1, 1) = str
        Xlen = GetStringWide(FntArial_08B, str)
        Breaks = Int(Xlen / PrintMaxWidth) + 1
        ' Room for every line, and one empty entry after the last to end the drawing loops.
        ReDim Preserve TxStore1(1, Breaks + 1)
        If Breaks = 1 Then Exit Sub ' Does not take up more than one line ...

        ' Break text into multiple lines
        ' Find best fit break
        i = 1
        Do
            ' For 90 remaining characters and 3 breaks, the search starts at character 30. On the
            ' last pass the search starts at the end, so normally no comma is found and the whole
            ' remainder is taken.
            UseBrea = InStr(CInt(Len(str) / Breaks), str, ",", CompareMethod.Text)
            If UseBrea = 0 Then UseBrea = Len(str)
            TxStore1(1, i) = Microsoft.VisualBasic.Left(str, UseBrea)
            ' Removes the comma's line plus one more character, the space after the comma, so the
            ' next line does not start with a blank.
            If UseBrea < Len(str) Then str = Microsoft.VisualBasic.Right(str, Len(str) - (UseBrea + 1))
            Breaks -= 1
            i += 1
        Loop While Breaks > 0


    End Sub

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Output_Print.Click, Menu_Print.Click, ToolStrip_Print.Click, Output_Dialog.Click, Menu_PrintDialog.Click, ToolStrip_PrintDialog.Click
        ' Printing stops if OK is false after the save or after the title step.
        Menu_SaveStay_Click(sender, e)
        If Not OK Then Exit Sub
        ReviewReportTitle("admin_txtjdgastpanels")
        SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then Exit Sub
        SetPortrait(PrintDocument1)
        OK = True
        ' The dialog path is taken when the sender's text contains lowercase "dialog"; otherwise
        ' the default printer is used without a dialog.
        If sender.ToString.Contains("dialog") Then
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If
        ' Any exception from the print job is shown to the user as an error message instead of
        ' being raised.
        Try
            If OK Then
                PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
            End If
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text &= "¦Unknown fault with Print system."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)
        End Try

    End Sub

End Class
