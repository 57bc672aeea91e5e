Imports System.Drawing.Printing

Partial Public Class Frm_FO_CreateAll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders one page per call. TabLine, RestartHere, PageCount and PrintCopy keep their values
    ''' between calls, so the next call resumes at the row and heading stage where this one stopped.
    ''' </summary>
    Private Sub PrintDocument1_Print(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'NOTE - This line prints each page
        '      ==============================
        'Sub called (possibly recursively) by any print command.
        'Prints a page layout to the printer - or preview screen,
        'or even metafile use for other purposes (eg RTF file creation).
        'Callers:
        '   Output_Print_Click / Output_Preview_Click / Output_Web_Click  (here)
        '   This sub (recursive call if several pages)
        'Calls:
        '   Page_Logo - For heading details
        '   PrintDlReport - For detaild content
        '   Footer - For page footer detail (name, page no)
        '-------------------------------------------------------------------------------
        Dim m As Integer                   'table width variable
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer
        Dim SeqTime As String
        Dim s As Integer = 0
        Dim ProbFound As Boolean
        Dim Y5 As Boolean

        Yadd = 0
        SetPortrait(PrintDocument1)
        OK = True

        'Form row columns are hdr- Seq, Flt, Name, Class, Type, Len, Col, Box, Freq, Final, Jdg1, Jdg2, Jdg3, Jdg4, Jdg5, Jdg6
        If RepNameDef.StartsWith("Flying Order - Seq:") Then s = 0 Else s = 40   'Single seq print use no. Else Group print includes Seq column
        ' This is the width of the row background strips. Example: a group print with flags gives
        ' 640 + 40 + 24 = 704.
        m = 640 + s
        If Mid$(Flags, 72, 1) = "Y" Then m += 24          'Leave space for flag
        'Decide which page to next print (first/last)
Start:
        ' Pages numbered below PrintFirstPage are counted but not drawn. A PageCount above
        ' PrintLastPage matches neither case, so Ptf keeps whatever value the previous pass left.
        Select Case PageCount
            Case Is < PrintFirstPage        ' Ignore pages before first wanted
                Ptf = False
            Case Is <= PrintLastPage        ' Must be between or = first and last pages
                Ptf = True
        End Select
        'Print only if in Page range - provided First/Last pages to print was 
        If Ptf = True Then Page_Logo(sender, e)

        ' Yadd is the offset below PmrgT. It is reset here so any offset left by Page_Logo does
        ' not carry into the body.
        Xadd = 0                            'Set L/h margin
        Yadd = 0                            'and T/h margin
        Y5 = False

        'Two sections of logo section depending on passes....
        Select Case RestartHere
            ' RestartHere 0 draws the full heading and restarts TabLine at 1. RestartHere 1 is a
            ' continuation page. RestartHere 2 jumps straight to the group block and also skips
            ' the column headings further down.
            Case 0
            Case 1
                If Ptf = True Then PageContinued_From(e)           'Pass 2, 3 ...
                Yadd = Yadd + 35
                ' A non-empty column 1 marks the first row of a sequence. If the page break fell
                ' just before such a row, the sequence heading is drawn again; otherwise printing
                ' carries on with pilot rows.
                If FO_Table(1, TabLine) > "" Then GoTo Next_Seq Else GoTo Restart 'If not 1st, it will be last sequence name - retain here
            Case 2
                GoTo Get_Direct_Start
        End Select

        If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(1), FntArial_14B, Brushes.Black, PmrgL, PmrgT + 5)       'LINE  1
        'Print heading details

        Yadd = Yadd + 32
        If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(2), FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)        'Line 2
        Yadd = Yadd + 25
        If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(3), FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(4), FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd = Yadd + 14
        If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(5), FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(6), FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd = Yadd + 14
        If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(7), FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(8), FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd = Yadd + 14
        If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(9), FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(10), FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        ' On a first page, the heading leaves Yadd at 32 + 25 + 14 + 14 + 14 + 20 = 119 below
        ' PmrgT.
        Yadd = Yadd + 20
        TabLine = 1
Get_Direct_Start:
        '   Print first section on the separate on each page
        ' The group layout is used only when the selected item starts with "G". The sequence
        ' list stops at the first empty column 2.
        If ComboSeq.SelectedItem.ToString.StartsWith("G") Then
            If Ptf = True Then e.Graphics.DrawString("Group title:", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
            If Ptf = True Then e.Graphics.DrawString(FO_Table(1, 1), FntArial_08B, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
            Yadd = Yadd + 16
            If Lab_Version.Text <> "F/O 1st Version" Then
                If Ptf = True Then e.Graphics.DrawString("Flying Order:", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
                If Ptf = True Then e.Graphics.DrawString(Lab_Version.Text.Replace("F/O ", ""), FntArial_08B, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
                Yadd = Yadd + 16
            End If
            If Ptf = True Then e.Graphics.DrawString("Sequences:", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
            For o = 0 To UBound(FO_Table, 2) - TabLine
                SeqTime = FO_Table(2, o + TabLine)
                If SeqTime > "" Then
                    If Ptf = True Then e.Graphics.DrawString(Strings.Left(SeqTime, 3), FntArial_08B, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
                    ' The first 3 characters go at +120 and everything after the 6th at +160.
                    ' An entry shorter than 6 characters gives a negative length, and
                    ' Strings.Right throws on that.
                    If Ptf = True Then e.Graphics.DrawString(Strings.Right(SeqTime, Len(SeqTime) - 6), FntArial_08B, Brushes.Black, PmrgL + 160, PmrgT + Yadd)
                    Yadd = Yadd + 16
                Else
                    Exit For
                End If
            Next
        End If
        ' Every page after this one takes the continuation path.
        RestartHere = 1                     'Next pass is restart after logo
Next_Seq:
        If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
            Yadd = Yadd + 8
            If Ptf = True Then e.Graphics.DrawString("Sequence title:", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
            If Ptf = True Then e.Graphics.DrawString(FO_Table(1, TabLine), FntArial_08B, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
            Yadd = Yadd + 16
            If Ptf = True Then e.Graphics.DrawString("Category:", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
            If Ptf = True Then e.Graphics.DrawString(FO_Table(2, TabLine), FntArial_08B, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
            Yadd = Yadd + 16
            If Lab_Version.Text <> "F/O 1st Version" Then
                If Ptf = True Then e.Graphics.DrawString("Flying Order:", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
                If Ptf = True Then e.Graphics.DrawString(Lab_Version.Text.Replace("F/O ", ""), FntArial_08B, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
                Yadd = Yadd + 16
            End If
        End If
        Yadd = Yadd + 10
        '========================================================================================================================
        'Last section of page - display for every page......

        'Find out if we have a scores file - then print headings
        ProbFound = False                    'Flag to show if data series headings can be printed.
        ' Only the current sequence's rows are scanned, stopping at the next title row. Heading 21
        ' is printed only if one of them has a value in column 13.
        For n = TabLine + 1 To UBound(FO_Table, 2)
            If FO_Table(1, n) > "" Then Exit For
            If FO_Table(13, n) > "" Then
                ProbFound = True
                Exit For
            End If
        Next n
        If RestartHere < 2 Then
            If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(11), FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)       'Print last line above the table.
            If s > 0 And Ptf = True Then e.Graphics.DrawString(FO_RptHdr(12), FntArial_08I, Brushes.Black, PmrgL + 30, PmrgT + Yadd)
            If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(13), FntArial_08I, Brushes.Black, PmrgL + 50 + s, PmrgT + Yadd)
            If ProbFound = True And Ptf = True Then e.Graphics.DrawString(FO_RptHdr(21), FntArial_08I, Brushes.Black, PmrgL + 220 + s, PmrgT + Yadd)
            If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(14), FntArial_08I, Brushes.Black, PmrgL + 250 + s, PmrgT + Yadd)
            If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(15), FntArial_08I, Brushes.Black, PmrgL + 300 + s, PmrgT + Yadd)
            If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(16), FntArial_08I, Brushes.Black, PmrgL + 440 + s, PmrgT + Yadd)
            If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(17), FntArial_08I, Brushes.Black, PmrgL + 530 + s, PmrgT + Yadd)
            If Ptf = True Then e.Graphics.DrawString(FO_RptHdr(18), FntArial_08I, Brushes.Black, PmrgL + 600 + s, PmrgT + Yadd)
            Yadd = Yadd + 8
        End If
        '-------------------------------------------------
        'Print line detail - pass after pass - continues to print pre-printed section
        '-------------------------------------------------
Restart:
        Do
            SeqTime = Trim(FO_Table(3, TabLine))
            ' A row whose column 3 matches a group sub-heading gets a shaded heading strip and an
            ' extra 28 units before the pilot row.
            If SeqTime = GrpHdr1 Or SeqTime = GrpHdr2 Or SeqTime = GrpHdr3 Then
                PrintBGthisline = False
                If Ptf = True Then BackgroundStrips(e, PmrgL, PmrgT + Yadd, m, 17)
                If Ptf = True Then e.Graphics.DrawString(SeqTime, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd + 10)
                Yadd = Yadd + 28
            End If
            ' A page before the range takes its rows without drawing them.
            If Ptf = False Then GoTo Next_Row
            SeqTime = Trim(FO_Table(4, TabLine))
            ' Subtracting the measured width right-aligns the order number so it ends near PmrgL +
            ' 25.
            p = GetStringWide(FntArial_09R, SeqTime)
            BackgroundStrips(e, PmrgL, PmrgT + Yadd, m, 17)
            e.Graphics.DrawString(SeqTime, FntArial_10R, Brushes.Black, PmrgL + 25 - p, PmrgT + Yadd)
            If s > 0 Then
                SeqTime = (FO_Table(6, TabLine))
                e.Graphics.DrawString(SeqTime, FntArial_10R, Brushes.Black, PmrgL + 30, PmrgT + Yadd)
            End If
            e.Graphics.DrawString(FO_Table(7, TabLine), FntArial_10R, Brushes.Black, PmrgL + 30 + s, PmrgT + Yadd)
            e.Graphics.DrawString(FO_Table(13, TabLine), FntArial_10R, Brushes.Black, PmrgL + 225 + s, PmrgT + Yadd)
            SeqTime = FO_Table(8, TabLine)
            'Shorten box text for Bronze Medal series
            If SeqTime = "Full" Then SeqTime = ""
            e.Graphics.DrawString(SeqTime, FntArial_10R, Brushes.Black, PmrgL + 260 + s, PmrgT + Yadd)
            e.Graphics.DrawString(FO_Table(9, TabLine), FntArial_10R, Brushes.Black, PmrgL + 300 + s, PmrgT + Yadd)
            e.Graphics.DrawString(FO_Table(10, TabLine), FntArial_10R, Brushes.Black, PmrgL + 440 + s, PmrgT + Yadd)
            SeqTime = FO_Table(11, TabLine)
            ' An empty column 11 prints "-" so the cell never looks blank.
            If SeqTime = "" Then SeqTime = "-"
            p = GetStringWide(FntArial_10R, SeqTime)
            ' The text is centred on x = 546 + s. Example: a width of 10 starts it at 541 + s.
            e.Graphics.DrawString(SeqTime, FntArial_10R, Brushes.Black, PmrgL + 546 - CInt(p / 2) + s, PmrgT + Yadd)
            SeqTime = FO_Table(12, TabLine)
            ' A match at index 0 fails the o > 0 test, so it gets no flag, the same as no match.
            ' After this step, o holds the text offset instead: 24 when a flag is drawn, else 0.
            o = Array.IndexOf(Flag_TLA, SeqTime)
            If o > 0 And Mid$(Flags, 72, 1) = "Y" Then
                ' Image.FromFile throws if the png for this country is not in the flags folder
                ' under DirAppc.
                Dim imgToPrint As System.Drawing.Image = System.Drawing.Image.FromFile(DirAppc & "/flags/" & Flag_Name(o) & Flag_TLA(o) & "16.png")
                Dim r As System.Drawing.Rectangle = New Rectangle((PmrgL + 602 + s), CInt(PmrgT + Yadd + 0.5), 16, 16) 'X, Y, W, H
                If Ptf = True Then
                    With e.Graphics
                        .DrawImage(imgToPrint, r)
                    End With
                End If
                o = 24
            ElseIf o = -1 And Mid$(Flags, 72, 1) = "Y" Then
                o = 0
            Else
                o = 0
            End If
            e.Graphics.DrawString(SeqTime, FntArial_10R, Brushes.Black, PmrgL + 600 + o + s, PmrgT + Yadd)
Next_Row:
            TabLine += 1
            Yadd = Yadd + 18                            'Depends on width of app name - must have 2 or 3 lines
            ' A page ends once fewer than 70 units remain below the current row. Example: with
            ' PrintMaxHeight 1000 and Yadd 931, only 69 remain, so a new page starts.
            If PrintMaxHeight - Yadd < 70 Then
                Yadd = Yadd + 25                        'Leave a little space before footer
                ' The "continued" note is drawn only when rows remain for the next page.
                If Ptf = True And TabLine <= UBound(FO_Table, 2) Then PageContinued_On(e)
                If Ptf = False Then
                    PageCount += 1                      'Either Print not started, or ... 
                    GoTo Start                          'Loop back to Start line
                Else
                    PageCount += 1
                    ' Once no rows remain the copy ends at Fin, also past the range's last page: Fin draws
                    ' the footer and counts the copy.
                    If PageCount <= PrintLastPage Or TabLine > UBound(FO_Table, 2) Then  'Stop here IF more lines to print...
                        If TabLine <= UBound(FO_Table, 2) Then
                            e.HasMorePages = True
                            Exit Sub
                        Else
                            ' No more rows remain, so the page just counted is taken back before
                            ' the footer is drawn at Fin.
                            PageCount -= 1              'If last line of last page - take off extra PageCount addition
                            Exit Do
                        End If
                    ElseIf PrintCopy < PrintCopies Then
                        PrintCopy += 1
                        PageCount = 1                   'Set up ready to print again ....
                        RestartHere = 0
                        If TabLine <= UBound(FO_Table, 2) Then
                            e.HasMorePages = True               'More copies wanted?
                            Exit Sub
                        Else
                            PageCount -= 1          'If last line of last page - take off extra PageCount addition
                            Exit Do
                        End If
                    Else
                        Exit Sub                        'Last page of the range printed
                    End If
                End If
            End If

            ' A new title row adds a 20-unit gap and draws the next sequence's heading on the same
            ' page.
            If TabLine > UBound(FO_Table, 2) Then Exit Do
            If FO_Table(1, TabLine) > "" Then
                Yadd = Yadd + 20
                GoTo Next_Seq
            End If
        Loop

' Reached at the end of the table, with Ptf False too when the range starts after the last page.
' The footer is drawn here, then the copy count decides whether another copy follows.
Fin:    'Must be the end of the table .....

        Yadd = Yadd + 18                        'Not sure I need this - perhaps it's for the blue underline
        FooterType = 1
        FooterOfst = 0
        CalcType = ""
        FooterBuild("")
        FooterPrint(sender, e)
        PrintCopy += 1
        ' PrintCopy is counted up after each finished copy. The job continues while it stays
        ' within PrintCopies.
        If PrintCopy <= PrintCopies Then
            RestartHere = 0
            PageCount = 1
            e.HasMorePages = True
            Exit Sub
        End If
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Starts the preview sheet's timer once the job ends, whether it was previewed or printed.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        'Called when print job finished, ie after PrintDocument1_Print sub completes
        'This line - Frm_PreviewSheet.StartTimer()  - enables closure of Cancel window when all bits done.
        'This situation does not appear to occur for dirct printing
        Frm_PreviewSheet.StartTimer()  'Ensure its closed after use
    End Sub

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Menu_Dialog.Click, Output_Dialog.Click, ToolStrip_Dialog.Click, Menu_Print.Click, Output_Print.Click, ToolStrip_Print.Click
        'Single print for individual sequence flying order.
        'This calls multiple printing - from 1 to many flying orders in a list
        'Callers:
        ' Output_Dialog.Click, ToolStrip_Dialog.Click, Menu_Dialog.Click
        'Calls:
        ' CheckFoConsecutive - Used to be used to check group and sequence flying orders in order.
        '                      Issue some text to warn if we must print the flying order with at least some out of order
        ' CantUseIncFoMsg
        ' SaveFlyOrder - Called if updates have been made to flying order
        ' BuildFOdata - Read of flying order seq data from either saved flyord or scores summary
        ' ReviewReportTitle
        ' SetOutputTitleText
        ' PrintDialogShow
        ' PrintTheJob
        ' GetDefaultPrinter
        '----------------------------------------------------------------------------------------------------------------------
        CheckFoConsecutive()
        If OK = False Then
            CantUseIncFoMsg()
            Exit Sub
        End If
        ' Unsaved edits are saved first so BuildFOdata reads the current order.
        If IsUpdated = True Then SaveFlyOrder(sender, e)
        BuildFOdata()
        If OK = False Or FordProb = True Then Exit Sub
        ReviewReportTitle("admin_txtflyorder")
        SetOutputTitleText(Menu_TitleEdit)

        If OK = False Then Exit Sub

        Try
            ' Both multi-print flags are cleared so this single print does not carry on a multiple
            ' run.
            PrintMultiFO = False        'Turn off if on (ie used to do selected sequences)
            FO_MultiPrint = ""          'Turn off further multiple calls
            Pset.Landscape = False
            ' Contains is case-sensitive. Only a sender whose ToString holds lower-case "dialog"
            ' gets the print dialog; every other sender goes to the default printer.
            If sender.ToString.Contains("dialog") = True Then
                Call PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
            Else
                Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
            End If
            If OK = True Then Call Output_Print_Driver(sender, e)
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text &= "¦Unknown fault with Print system."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)
        End Try
    End Sub

    Private Sub Output_Print_Driver(sender As Object, e As EventArgs)
        'Called both by Output_Print_Click and by the Output_Multiple_Click, to choose printer and print flying order.
        'Callers:
        ' Output_Print_Click
        ' Output_Multiple_Click
        'Calls:
        ' PrintTheJob
        '-----------------------------------------------------------------------------------------------------------

        Pset.Landscape = False
        PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid$(Flags, 4, 1), False)
    End Sub

    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Menu_Preview.Click, Output_Preview.Click, ToolStrip_Preview.Click
        'Preview individual Flying order - when not doing several sequences (which also call preview sub at end)
        'Callers:
        'Output_Preview.Click, Menu_Preview.Click
        'Calls:
        ' CheckFoConsecutive
        ' CantUseIncFoMsg
        ' SaveFlyOrder
        ' ReviewReportTitle
        ' SetOutputTitleText
        ' BuildFOdata
        ' OutPut_Preview_Driver
        '-------------------------------------------------------------------------------------------
        'Have for a single sequence, or several, with a preskip to cancel the second call, flag "FO_MultiPrint"
        'Replaced with code as above, but... BuildFOData has its own FO_MultiPrint check.

        CheckFoConsecutive()
        If OK = False Then
            CantUseIncFoMsg()
            Exit Sub
        End If
        If IsUpdated = True Then SaveFlyOrder(sender, e)
        ' Unlike print and web output, the title key here adds the first 5 characters of the
        ' selected item.
        ReviewReportTitle("admin_txtflyorder" & Strings.Left(ComboSeq.SelectedItem.ToString, 5))
        SetOutputTitleText(Menu_TitleEdit)
        If OK = False Then Exit Sub
        BuildFOdata()
        If OK = False Or FordProb = True Then Exit Sub
        PrintMultiFO = False        'Turn off if on (ie used to do selected sequences)
        FO_MultiPrint = ""          'Turn off further multiple calls

        Output_Preview_Driver(sender, e)            'Can be called from elsewhere if array FO_table already populated
    End Sub

    Private Sub Output_Preview_Driver(sender As Object, e As EventArgs)
        'Core of Flying order preview - called both from Output_Preview_Click and Output_Multiple_Click

        Call SetPortrait(PrintDocument1)
        OK = True
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1    'Print preview bit, if there is to be one
        ' This keeps BeginPrint from opening the print dialog while the preview renders.
        SkipDialog = True
        Try
            Frm_PreviewSheet.ShowDialog()
            ' The preview form sets PreviewToPrint to say whether, and how, to print after it
            ' closes.
            Select Case PreviewToPrint
                Case "Default"
                    Call PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    '.....this one does a direct print using printer triggers in Printdialog6
                    If OK = True Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
            End Select           'The print preview window sets "true" just before it closes...
        Catch ex As Exception
            Call PreviewFail(ex)
        End Try
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        'Called when the print job is begun - before  PrintDocument1_Print sub.
        '---------------------------------------------------------------------------------------------------
        ReleaseCapture()
        ' Page state is reset at the start of every job, so a preview and a later print of the
        ' same document both begin at page 1.
        PageCount = 1
        RestartHere = 0
        ' SkipDialog lasts for one job only. It is cleared here so the next job shows the dialog
        ' again.
        If SkipDialog = True Then
            SkipDialog = False  're-set in case....
        Else
            Dim pDialog As PrintDialog = PrintDialog1
            pDialog.AllowPrintToFile = False
            pDialog.Document = PrintDocument1
            RestartHere = 0
            Dim result As DialogResult = pDialog.ShowDialog()
            ' Any result other than OK cancels the whole job before any page is rendered.
            If (result <> System.Windows.Forms.DialogResult.OK) Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Output_Multiple_Click(sender As Object, e As EventArgs) Handles Menu_OutputMultiple.Click, OutputMultiple.Click, ToolStripMultipleFO.Click
        'Callers:
        'Output_Multiple.Click, Menu_Multiple.Click
        'Calls:
        '   SaveFlyOrder
        '   BuildFOdata
        '   OutPut_Print_Driver
        '   OutPut_Preview_Driver
        '-------------------------------------------------------------------------------------------------------------
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        If IsUpdated = True Then SaveFlyOrder(sender, e)
        Frm_FO_SeveralSeqPrint.ShowDialog()  'Get order of seq nos. Put seq or grp nos. into array FO_Multiple()
        BuildFOdata()
        ' Nothing is output if the selection dialog left no mode or no entry in FO_Multiple(0).
        If FO_MultiPrint = "" Or FO_Multiple(0) = 0 Then Exit Sub
        PrintOptionsOK = False          'Set flag to ensure variables not saved into d/set and HTML output reset
        '--------------------------------------------------------------------------------------------------------------------------
        Select Case FO_MultiPrint
            Case "Preview"
                ' "Start" marks that a multiple run has begun before the driver is called.
                FO_MultiPrint = "Start"
                Output_Preview_Driver(sender, e)
            Case "Print"
                FO_MultiPrint = "Start"
                Output_Print_Driver(sender, e)
        End Select
        '--------------------------------------------------------------------------------------------------------
        PrintMultiFO = False            'Turn off flag
    End Sub

    ''' <summary>
    ''' Does a linear search of FO_Multiple(1) to FO_Multiple(100) for NthSeq and returns the
    ''' matching index, or 0 if there is none. Element 0 is never searched, and the array needs at
    ''' least 101 elements.
    ''' </summary>
    Private Function NextSeqNo(ByRef NthSeq As Integer, ByVal SeqsToPrint As Integer) As Integer
        'Callers:
        '   Output_Preview_Click / Output_Print_Click (html) only
        'Calls:
        '   none
        '-------------------------------------------------------------------------------------------------------------
        'Pull next sequence no. to print from array FO_Multiple, >NthSeq(seq no. printed) to use to print next.
        '-------------------------------------------------------------------------------------------------------------
        Dim n As Integer = 1
        Do While n <= 100
            If FO_Multiple(n) = NthSeq Then
                NextSeqNo = n       'Return number of next sequence to print from FO_Multiple
                Exit Function
            End If
            n += 1
        Loop
        NextSeqNo = 0

    End Function

    Private Sub Output_Web_Click(sender As Object, e As EventArgs) Handles Menu_WebFO.Click, OutputWeb.Click, ToolStrip_Web.Click
        'Output flying order for the web
        'Callers:
        'Output_Web.Click
        'Calls:
        ' CheckFoConsecutive
        ' CantUseIncFoMsg
        ' SaveFlyOrder
        ' ReviewReportTitle
        ' SetOutputTitleText
        ' BuildFOdata
        ' Get_FOversionNumber
        '   WebFlyOrders
        '---------------------------------------------------------------------------------
        CheckFoConsecutive()
        If OK = False Then
            CantUseIncFoMsg()
            Exit Sub
        End If
        If IsUpdated = True Then SaveFlyOrder(sender, e)
        ReviewReportTitle("admin_txtflyorder")
        SetOutputTitleText(Menu_TitleEdit)
        If OK = False Then Exit Sub
        BuildFOdata()
        If OK = False Or FordProb = True Then Exit Sub
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Call Get_FOversionNumber()
        TrgtLview = LstV_FlyOrd
        Call WebFlyOrders(ComboSeq.SelectedItem.ToString())

    End Sub
End Class
