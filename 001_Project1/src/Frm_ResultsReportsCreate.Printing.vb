' Prints a summary of the results reports set up for an event: a page heading, then for each
' report its title, the active sequences it uses, how results are ranked, which sections it
' includes and which pilots it covers. The PrintPage handler keeps its place between calls in
' RestartHere and the static idx and SeqFrom, so a page break can resume exactly where it stopped.
' Pages outside PrintFirstPage to PrintLastPage are laid out but not drawn, and the layout loops
' straight on to the next page. The Print and Preview handlers reset the shared counters, set
' portrait and check the title before handing PrintDocument1 on, and BeginPrint resets the
' counters again for each run.
Imports System.Printing
Imports System.Printing.PrintQueue
Imports System.Drawing.Printing

Partial Friend Class Frm_ResultsReportsCreate
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Both margin entries open the page setup held on the main form.
    ''' </summary>
    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_Margins.Click, Toolstrip_Margins.Click
        Frm_MainForm.PageSetUpForPrinting(e, New EventArgs())
    End Sub

    ''' <summary>
    ''' The toolbar logo button and the Logo menu entry below open the same logo dialog.
    ''' </summary>
    Private Sub ToolStrip_LogoPrinting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStrip_LogoPrinting.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub ToolStripLogo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    '* Print_Document control
    '* -=-=-=-=-=-=-=-=-=-=-=-

    Private Sub PrintDocument1_Print(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim Dta As String
        Dim Rep As String
        Dim Txt As String
        ' Static so the current report index and the first sequence to print survive between
        ' PrintPage calls; resuming a report or its sequence list depends on them.
        Static idx As Integer
        Static SeqFrom As Integer
        Dim Idt As Integer
        Dim Xtr, Ytr, Ztr As String
        Dim SkipTo As Boolean = False


' Reached at the start of every call and again by GoTo when a page is skipped, so hidden pages are
' laid out exactly like printed ones and later page breaks fall in the same places.
PageStart:
        '*
        '* set Print Page Control
        '*    
        If PageCount < PrintFirstPage Then
            Ptf = False
        ElseIf PageCount <= PrintLastPage Then
            Ptf = True
        End If
        If Ptf = True Then
            Page_Logo(sender, e)
        End If

        ' Yadd is the running vertical offset below the top margin PmrgT and grows as each line is
        ' placed.
        Xadd = 0
        Yadd = 0

        ' RestartHere records where the previous page broke so this handler can resume there on
        ' the next call: 1 resumes at Includes, 2 at Participants, 3 at the next report, 4 at the
        ' next sequence (SeqFrom). Zero means a fresh copy that starts with the page heading.
        If RestartHere = 0 Then
        Else
            ' A continuation page gets its "continued from" marker and 30 units of space before
            ' jumping to the saved resume point.
            If Ptf = True Then
                PageContinued_From(e)
            End If
            Yadd += 30
            Select Case RestartHere
                Case 1
                    GoTo Includes
                Case 2
                    GoTo Participants
                Case 3
                    GoTo NextReport
                Case 4
                    GoTo ResumeSeqs
            End Select
        End If

        '*
        '* print page heading
        '*
        If Ptf = True Then
            ' The heading is written only on a fresh copy, that is when RestartHere is zero.
            e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT + 5)
        End If

        Yadd += 30
        If Ptf = True Then
            e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
        End If

        Yadd += 20
        If Ptf = True Then
            e.Graphics.DrawString("Organising Club:", FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
        End If

        If Ptf = True Then
            e.Graphics.DrawString(NameClub, FntArial_10R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        End If

        Yadd += 35

        ' A fresh copy always starts from the first report.
        Rep = ""
        idx = 1

        '* extract details of chosen Seqs
        '* 
        SeqData()

' Entry point for each report, reached again from NextReport with idx advanced.
LeadIn: '* =-=-=-   Leading Seqs & Title

        RestartHere = 1
        SeqFrom = 1
        ' Each report's keys share a prefix built from idx padded to three digits, so idx 7 gives
        ' "report007_".
        Rep = "report" & idx.ToString.PadLeft(3, "0"c) & "_"

        Dim k As Integer = InStr(DraratiaCtx, "<" & Rep)
        ' A report exists only if its prefix appears after "<" in DraratiaCtx; the first missing
        ' index ends the list, so report numbers must run without gaps.
        If InStr(DraratiaCtx, "<" & Rep) < 1 Then
            '* no more Reports to List
            GoTo EndOfReports
        End If

        ' Rseqs holds two-character sequence numbers run together, e.g. "0103" for sequences 1 and
        ' 3.
        Rseqs = GetX(Rep & "seqs")

        Dta = "Report " + idx.ToString.PadRight(3) + "    " + GetX(Rep & "title") + ".  "

        If Ptf = True Then
            e.Graphics.DrawString(Dta, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
        End If

        Yadd += 25

        Dta = "Sequence:"
        ' More than one two-character entry means more than one sequence, so the label turns
        ' plural.
        If Len(Rseqs) > 2 Then
            Dta = "Sequences:"
        End If

        If Ptf = True Then
            e.Graphics.DrawString(Dta, FntArial_08R, Brushes.Black, PmrgL + 10, PmrgT + Yadd + 1)
        End If

' Resuming on a new page skips the earlier assignment of Rep, so the prefix is rebuilt here.
ResumeSeqs:
        Rep = "report" & idx.ToString.PadLeft(3, "0"c) & "_"
        Idt = 1
        ' Steps through the two-character entries from SeqFrom; for "0103", entry 2 is read from
        ' position 3 and gives sequence 3.
        For NumSeqs = SeqFrom To Len(Rseqs) / 2
            Idt = Val(Mid(Rseqs, 1 + ((NumSeqs - 1) * 2), 2))

            '* if Seq not marked as Active 
            '*
            If SeqDesc(1, Idt) <> "Active" Then GoTo NextSeq

            If Ptf = True Then
                e.Graphics.DrawString(Idt, FntArial_08I, Brushes.Black, PmrgL + 95, PmrgT + Yadd)
            End If

            ' The upward nudge of 2 and the 19 added later give a net 17 units per printed
            ' sequence.
            Yadd -= 2
            Xtr = SeqDesc(0, Idt)
            Ytr = Microsoft.VisualBasic.Left(SeqDesc(2, Idt), 3)
            Ztr = SeqDesc(3, Idt)
            Dta = SeqDesc(7, Idt)
            Txt = "FPS"
            If FPS2 = True Then Txt &= "2"

            ' The code in SeqDesc(7) chooses the description; for "4" with FPS2 set it reads
            ' "<first three chars>, FPS2, scoring CJ, Summary Sheet", and any other code is
            ' printed as it stands.
            Select Case Dta

                Case "1"
                    Dta = Ytr & ", " & Txt & ", scoring CJ, no Summary Sheet"
                Case "2"
                    Dta = Ytr & ", " & Txt & ", non-scoring CJ, Summary Sheet"
                Case "3"
                    Dta = Ytr & ", Raw Score sequence"
                Case "4"
                    Dta = Ytr & ", " & Txt & ", scoring CJ, Summary Sheet"
            End Select

            ' Only one excluded sequence is compared, as a two-digit string such as "03".
            If GetX(Rep & "seqexcld") = Idt.ToString.PadLeft(2, "0"c) Then
                If Ptf = True Then
                    Dta &= "  (scores excl.)"
                End If
            End If

            If Ptf = True Then
                e.Graphics.DrawString(Xtr, FntArial_09R, Brushes.Black, PmrgL + 115, PmrgT + Yadd + 1)
            End If

            If Ptf = True Then
                e.Graphics.DrawString(Dta, FntArial_08I, Brushes.Black, PmrgL + 430, PmrgT + Yadd + 1)
            End If

            Yadd += 19

NextSeq:
            ' Fewer than 120 units left ends the page; inactive sequences also reach this test
            ' through NextSeq, and SeqFrom is set so the next page resumes with the following
            ' entry.
            If PrintMaxHeight - Yadd < 120 Then
                '* end page and send to printer
                Yadd += 25
                RestartHere = 4
                SeqFrom = NumSeqs + 1
                If Ptf = True Then
                    PageContinued_On(e)
                End If

                ' An unprinted page returns nothing to the printer, so layout goes straight on to
                ' the next page within this same call.
                If Ptf = False Then
                    PageCount += 1
                    GoTo PageStart
                End If

                PageCount += 1
                ' Within range another PrintPage call is requested; past the last page, a further
                ' copy restarts from the heading, otherwise the run ends.
                If PageCount <= PrintLastPage Then
                    e.HasMorePages = True
                    Exit Sub

                ElseIf PrintCopy < PrintCopies Then
                    '* end of a printCopy
                    NumRecs = 1
                    RestartHere = 0
                    PrintCopy += 1
                    PageCount = 1
                    e.HasMorePages = True
                    Exit Sub

                Else '* End of  -=-=*ALL COPIES PRINTED*=-=-
                    e.HasMorePages = False
                    Exit Sub
                End If
            End If

        Next

        Yadd += 8

        If Ptf = True Then
            e.Graphics.DrawString("Rank Order:", FntArial_08R, Brushes.Black, PmrgL + 10, PmrgT + Yadd)
        End If

        ' "S" ranks by total scores; any other value, including an empty one, ranks by percentage.
        If GetX(Rep & "scoreby") = "S" Then
            Txt = "total Scores"
        Else
            Txt = "Percentage scored"
        End If

        If Ptf = True Then
            e.Graphics.DrawString("Sequence results are ranked by " & Txt, FntArial_08R, Brushes.Black, PmrgL + 95, PmrgT + Yadd)
        End If

        Yadd += 15

        ' A break here resumes at Includes, since RestartHere is still 1.
        If PrintMaxHeight - Yadd < 120 Then
            '* end page and send to printer
            Yadd += 25
            RestartHere = 1
            If Ptf = True Then
                PageContinued_On(e)
            End If
            If Ptf = False Then
                PageCount += 1
                GoTo PageStart
            End If

            PageCount += 1
            If PageCount <= PrintLastPage Then
                e.HasMorePages = True
                Exit Sub
            ElseIf PrintCopy < PrintCopies Then
                '* end of a printCopy
                NumRecs = RecRec
                RestartHere = 0
                PrintCopy += 1
                PageCount = 1
                e.HasMorePages = True
                Exit Sub
            Else
                '* End of  -=-=*ALL COPIES PRINTED*=-=-
                e.HasMorePages = False
                Exit Sub
            End If
        End If

Includes:
        '* =-=-=   Inclusions

        If Ptf = True Then
            e.Graphics.DrawString("Includes:", FntArial_08R, Brushes.Black, PmrgL + 10, PmrgT + Yadd)
        End If

        Rep = "report" & idx.ToString.PadLeft(3, "0"c) & "_"

        ' Each flag is printed before its label, at a fixed horizontal offset so the six items
        ' line up on one row.
        Dta = GetX(Rep & "chktrophy")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : Trophy", FntArial_08R, Brushes.Black, PmrgL + 95, PmrgT + Yadd)
        End If

        Dta = GetX(Rep & "chksponsor")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : Sponsors", FntArial_08R, Brushes.Black, PmrgL + 170, PmrgT + Yadd)
        End If

        Dta = GetX(Rep & "chkfd")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : Flight Director", FntArial_08R, Brushes.Black, PmrgL + 260, PmrgT + Yadd)
        End If

        Dta = GetX(Rep & "chkassts")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : Assistants", FntArial_08R, Brushes.Black, PmrgL + 380, PmrgT + Yadd)
        End If

        Dta = GetX(Rep & "chkkeystaff")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : Key staff", FntArial_08R, Brushes.Black, PmrgL + 475, PmrgT + Yadd)
        End If

        Dta = GetX(Rep & "chkjury")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : Jury members", FntArial_08R, Brushes.Black, PmrgL + 590, PmrgT + Yadd)
        End If

        Yadd += 13

        If PrintMaxHeight - Yadd < 120 Then
            '* end page and send to printer
            Yadd += 25
            ' A break after the Includes row resumes at Participants.
            RestartHere = 2
            If Ptf = True Then
                PageContinued_On(e)
            End If
            If Ptf = False Then
                PageCount += 1
                GoTo PageStart
            End If

            PageCount += 1
            If PageCount <= PrintLastPage Then
                e.HasMorePages = True
                Exit Sub
            ElseIf PrintCopy < PrintCopies Then
                '* end of a printCopy
                NumRecs = RecRec
                PrintCopy += 1
                PageCount = 1
                RestartHere = 0
                e.HasMorePages = True
                Exit Sub
            Else
                '* End of  -=-=*ALL COPIES PRINTED*=-=-
                e.HasMorePages = False
                Exit Sub
            End If
        End If

Participants:
        '* =-=-=   Participants data

        RestartHere = 1

        Rep = "report" & idx.ToString.PadLeft(3, "0"c) & "_"

        Dta = GetX(Rep & "chknat")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : Teams", FntArial_08R, Brushes.Black, PmrgL + 95, PmrgT + Yadd)
        End If

        Dta = GetX(Rep & "chkactype")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : A/c Type", FntArial_08R, Brushes.Black, PmrgL + 170, PmrgT + Yadd)
        End If

        Dta = GetX(Rep & "chkacreg")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : A/c Registration", FntArial_08R, Brushes.Black, PmrgL + 260, PmrgT + Yadd)
        End If

        Dta = GetX(Rep & "chkmf")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : Pilots M/F", FntArial_08R, Brushes.Black, PmrgL + 380, PmrgT + Yadd)
        End If

        Dta = GetX(Rep & "chkmforboth")
        If Ptf = True Then
            e.Graphics.DrawString(Dta & " : Both M/F pilots", FntArial_08R, Brushes.Black, PmrgL + 475, PmrgT + Yadd)
        End If

        ' A maps to all pilots, J to juniors only and R to rookies only; any other value, empty
        ' included, prints as "N : All Pilots".
        Dta = GetX(Rep & "junrky")
        If Ptf = True Then
            Select Case Dta
                Case "A"
                    Dta = "Y : All Pilots"
                Case "J"
                    Dta = "Y : Juniors Only"
                Case "R"
                    Dta = "Y : Rookies Only"
                Case Else
                    Dta = "N : All Pilots"
            End Select
            e.Graphics.DrawString(Dta, FntArial_08R, Brushes.Black, PmrgL + 590, PmrgT + Yadd)
        End If

        Yadd += 35

        If PrintMaxHeight - Yadd < 120 Then
            '* end page and send to printer
            Yadd += 25
            ' A break after the participants row resumes at NextReport, so the next report starts
            ' on the new page.
            RestartHere = 3
            If Ptf = True Then
                PageContinued_On(e)
            End If
            If Ptf = False Then
                PageCount += 1
                GoTo PageStart
            End If

            PageCount += 1
            If PageCount <= PrintLastPage Then
                e.HasMorePages = True
                Exit Sub
            ElseIf PrintCopy < PrintCopies Then
                '* end of a printCopy
                NumRecs = RecRec
                PrintCopy += 1
                PageCount = 1
                RestartHere = 0
                e.HasMorePages = True
                Exit Sub
            Else
                '* End of  -=-=*ALL COPIES PRINTED*=-=-
                e.HasMorePages = False
                Exit Sub
            End If
        End If

NextReport:
        ' Moves on to the next report key and loops back to LeadIn, where the missing-key check
        ' ends the list.
        idx += 1
        GoTo LeadIn


EndOfReports:
        '* add Footer if end of print run
        '*
        FooterType = 1
        FooterOfst = 0
        CalcType = ""
        FooterBuild("")
        FooterPrint(sender, e)


        '* end of the last printCopy - all printing done.
        PrintCopy += 1
        ' PrintCopy counts the copies already finished; while more remain, counters reset and
        ' another PrintPage call starts the next copy at page 1.
        If PrintCopy <= PrintCopies Then
            RestartHere = 0
            PageCount = 1
            NumRecs = 1
            e.HasMorePages = True
        Else
            '* End of  -=-=*ALL COPIES PRINTED*=-=-
            e.HasMorePages = False
        End If

    End Sub


    ''' <summary>
    ''' Holds the same page-break logic as the inline blocks, with Rstt as the resume point; for an
    ''' unprinted page it sets SkipTo instead of jumping, so a caller must test SkipTo and return to
    ''' PageStart itself.
    ''' </summary>
    Private Sub RptPageContinue(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal Rstt As Integer, ByRef SkipTo As Boolean)
        '* end page and send to printer
        '*
        If PrintMaxHeight - Yadd < 120 Then
            Yadd += 25
            RestartHere = Rstt
            If Ptf = True Then
                PageContinued_On(e)
            End If
            If Ptf = False Then
                PageCount += 1
                SkipTo = True

            Else

                PageCount += 1
                If PageCount <= PrintLastPage Then
                    e.HasMorePages = True
                    Exit Sub

                ElseIf PrintCopy < PrintCopies Then
                    '* end of a printCopy
                    NumRecs = RecRec
                    RestartHere = 0
                    PrintCopy += 1
                    PageCount = 1
                    e.HasMorePages = True
                    Exit Sub

                Else
                    '* End of  -=-=*ALL COPIES PRINTED*=-=-
                    e.HasMorePages = False

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared by every print entry; the sender's ToString text must contain lowercase "dialog" to
    ''' go through the print dialog, and otherwise the default printer is chosen.
    ''' </summary>
    Private Sub Output_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Print.Click, ToolStrip_Print.Click, Output_Print.Click, OutputPrint.Click, Menu_PrintDialog.Click, Output_PrintDialog.Click, ToolStrip_PrintDialog.Click
        '* PreConditions
        '*
        PageNum = 1
        NumRecs = 1
        NumSeqs = 0
        FilSeqs = 1
        SeqNo = 1
        RestartHere = 0

        '* SetPortrait
        '*
        SetPortrait(PrintDocument1)

        '* ReviewTitleText
        '*
        OK = True
        ' The title checks can clear OK, which stops printing before any printer is chosen.
        ReviewReportTitle("admin_txtresultsreps")
        '* check for empty title text
        SetOutputTitleText(Menu_TitleEdit)
        If OK = False Then Exit Sub

        If sender.ToString.Contains("dialog") Then
            '* PrinterDialog
            '*
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If

        '* PrintTheJob
        '*
        If OK = True Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)

    End Sub

    ''' <summary>
    ''' Runs the same setup as printing, then shows the document in the preview sheet.
    ''' </summary>
    Private Sub Output_Preview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Preview.Click, ToolStrip_Preview.Click, Output_Preview.Click, OutputPreview.Click
        '* PreConditions
        '*
        PageNum = 1
        NumRecs = 1
        NumSeqs = 0
        FilSeqs = 1
        SeqNo = 1
        RestartHere = 0

        '* SetPortrait
        '*
        SetPortrait(PrintDocument1)

        '* ReviewTitleText
        '*
        OK = True
        ReviewReportTitle("admin_txtresultsreps")
        '* check for empty title text
        SetOutputTitleText(Menu_TitleEdit)
        If OK = False Then Exit Sub

        '* Preview Control
        '*
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        ' After the preview closes, PreviewToPrint chooses between printing with the default setup
        ' and printing with the settings chosen in the dialog.
        Try
            Frm_PreviewSheet.ShowDialog()

            Select Case PreviewToPrint
                Case "Default"
                    '* PrinterDialog
                    '*
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK = True Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
            End Select

        Catch ex As Exception
            ' Any failure while showing the preview or printing from it goes to PreviewFail.
            PreviewFail(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs before each print or preview pass, so every pass starts at page 1 of copy 1 whatever an
    ''' earlier pass left behind.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        '* (Notes: "PCs reset to default = True" by RunREPs calling routine)
        ReleaseCapture()

        PageCount = 1
        PageNum = 1
        NumRecs = 1
        NumSeqs = 0
        FilSeqs = 1
        SeqNo = 1
        RestartHere = 0
        PrintCopy = 1

        '* print only to pre-loaded Printer
        If SkipDialog = True Then
            ' SkipDialog is used once: it bypasses the dialog for this run and is then cleared.
            SkipDialog = False
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                ' Closing the dialog with anything other than OK cancels the whole run.
                If .ShowDialog() <> Windows.Forms.DialogResult.OK Then
                    e.Cancel = True
                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' Starts the preview sheet's timer after each print pass ends.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.EndPrint
        '* to prevent lingering effect of the PrintDialog control when Preview Window closed by USeR
        Frm_PreviewSheet.StartTimer()
    End Sub


End Class
