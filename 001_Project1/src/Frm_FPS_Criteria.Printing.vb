' Prints or previews the form's FairPlay criteria settings as a one-page report, and repeats that
' page for extra copies. Menu and button clicks lead to Output_Print_Click or
' Output_Preview_Click. These first offer to save unsaved updates, then call ReviewReportTitle and
' stop when the shared OK flag is false. PrintDocument1 then raises BeginPrint, which can show the
' print dialog, then PrintPage once per copy, then EndPrint. The layout moves down the page with
' the shared offset Yadd, which is added to the top margin PmrgT. Copies are counted with the
' shared PrintCopy and PrintCopies values.
Partial Friend Class Frm_FPS_Criteria
    Inherits System.Windows.Forms.Form


    Private Sub Menu_Logo_Click(sender As Object, e As EventArgs) Handles Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPageSizeAndMarginsToolStripMenuItem.Click, Menu_Margins.Click
        ' Page size and margins are handled by the main form's shared setup routine.
        Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs)
    End Sub

    Private Sub PreviewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreviewToolStripMenuItem.Click
        Output_Preview_Click(e, New System.EventArgs)
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' Because e is passed as sender, Output_Print_Click sees the EventArgs type name in
        ' sender.ToString. That name holds no "dialog", so this route prints to the default
        ' printer.
        Output_Print_Click(e, New System.EventArgs)
    End Sub

    Private Sub PrintDocument1_Print(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim OriginalYadd As Integer
        Dim RecordText As String

        ' Ensure no residual starting points for print area
        Xadd = 0
        ' Xadd and Yadd are shared and the page is redrawn for every copy, so they must be reset
        ' here or each copy would start lower than the last.
        Yadd = 0
        PrintBGthisline = False

        ' Insert event logo at top of page
        Page_Logo(sender, e)

        ' Print report title (double height)
        e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT)
        ' The title sits at PmrgT with no offset, and the 28-unit step clears the 14pt bold line.
        Yadd += 28

        ' Now add headline details (next three lines)
        e.Graphics.DrawString("Contest:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        ' Values go in a second column 120 units right of the labels.
        e.Graphics.DrawString(NameEvent, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd += 14
        e.Graphics.DrawString("Venue:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(NameAirfield, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd += 14
        e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd += 35

        ' FPS operational criteria
        e.Graphics.DrawString("FairPlay operating criteria:", FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
        ' The spaces push "FPS" over the FPS column at +662, while "FPS2" sits near the FPS2
        ' column at +577.
        e.Graphics.DrawString("FPS2                   FPS", FntArial_08I, Brushes.Black, PmrgL + 590, PmrgT + Yadd)
        Yadd += 18     'next header line
        ' FPS2 has a lower and an upper bound on two rows, while FPS has a single value printed
        ' only on the Lo row.
        e.Graphics.DrawString("Figure grade confidence Standard Deviation:", FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString("Lo", FntArial_09I, Brushes.Black, PmrgL + 545, PmrgT + Yadd)
        e.Graphics.DrawString(Txt_FPS2figSDlower.Text & " SD", FntArial_10R, Brushes.Black, PmrgL + 577, PmrgT + Yadd)
        e.Graphics.DrawString(Txt_FPS1figSD.Text & " SD", FntArial_10R, Brushes.Black, PmrgL + 662, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString("Hi", FntArial_09I, Brushes.Black, PmrgL + 545, PmrgT + Yadd)
        e.Graphics.DrawString(Txt_FPS2figSDupper.Text & " SD", FntArial_10R, Brushes.Black, PmrgL + 577, PmrgT + Yadd)
        Yadd += 26
        e.Graphics.DrawString("Sequence score confidence Standard Deviation:", FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString("Lo", FntArial_09I, Brushes.Black, PmrgL + 545, PmrgT + Yadd)
        e.Graphics.DrawString(Txt_FPS2seqSDlower.Text & " SD", FntArial_10R, Brushes.Black, PmrgL + 577, PmrgT + Yadd)
        e.Graphics.DrawString(Txt_FPS1seqSD.Text & " SD", FntArial_10R, Brushes.Black, PmrgL + 662, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString("Hi", FntArial_09I, Brushes.Black, PmrgL + 545, PmrgT + Yadd)
        e.Graphics.DrawString(Txt_FPS2seqSDupper.Text & " SD", FntArial_10R, Brushes.Black, PmrgL + 577, PmrgT + Yadd)
        Yadd += 30
        ' generate right-justified strings for integers less than 10
        RecordText = Txt_FPSgroupMin.Text
        ' Val reads the leading number, and non-numeric text gives 0, so it is padded too. For
        ' example, "5" becomes "  5" and roughly lines up under a two-digit "15".
        If Val(RecordText) < 10 Then RecordText = "  " & RecordText
        e.Graphics.DrawString("Minimum allowable normalisation Group size:", FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
        ' This value column is at +571, while the three rows below use +666.
        e.Graphics.DrawString(RecordText & " Pilots", FntArial_10R, Brushes.Black, PmrgL + 571, PmrgT + Yadd)
        Yadd += 35
        RecordText = Txt_FPS1PcutNo.Text
        If Val(RecordText) < 10 Then RecordText = "  " & RecordText
        e.Graphics.DrawString("FPS test for scores less than (a) or (b) below if the number of competitors exceeds:", FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(RecordText & " Pilots", FntArial_10R, Brushes.Black, PmrgL + 666, PmrgT + Yadd)
        Yadd += 21
        RecordText = Txt_FPS1Pknown.Text
        If Val(RecordText) < 10 Then RecordText = "  " & RecordText
        e.Graphics.DrawString("  a)  For Q/Known/Free-Known/Free/4min, re-calculate scores for Pilots at or above:", FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(RecordText & " %", FntArial_10R, Brushes.Black, PmrgL + 666, PmrgT + Yadd)
        Yadd += 18
        RecordText = Txt_FPS1Punknown.Text
        If Val(RecordText) < 10 Then RecordText = "  " & RecordText
        e.Graphics.DrawString("  b)  For Free-Unknown etc, re-calculate scores for Pilots at or above:", FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(RecordText & " %", FntArial_10R, Brushes.Black, PmrgL + 666, PmrgT + Yadd)
        Yadd += 36

        ' SuperFamilies heading
        e.Graphics.DrawString("#", FntArial_08I, Brushes.Black, PmrgL + 12, PmrgT + Yadd)
        e.Graphics.DrawString("SuperFamily description", FntArial_08I, Brushes.Black, PmrgL + 40, PmrgT + Yadd)
        Yadd += 18
        OriginalYadd = Yadd
        ' Ten shaded strips, 400 wide and 16 high, are placed 18 apart, which leaves a 2-unit gap
        ' between them.
        For x As Integer = 0 To 9
            BackgroundStrips(e, PmrgL, PmrgT + Yadd, 400, 16)
            RecordText = x
            ' In the range 0 to 9 every index gets the two-space pad.
            If x < 10 Then RecordText = "  " & RecordText
            ' The extra 3 units drop the 8pt index into the middle of its 16-high strip.
            e.Graphics.DrawString(RecordText, FntArial_08I, Brushes.Black, PmrgL + 6, PmrgT + Yadd + 3)
            Yadd += 18
        Next
        ' The strips are drawn first and Yadd is then rewound, so the descriptions are drawn on
        ' top of the same ten rows rather than being hidden by the shading.
        Yadd = OriginalYadd
        ' Txt_SF00 to Txt_SF09 fill rows 0 to 9 in order.
        e.Graphics.DrawString(Txt_SF00.Text, FntArial_10R, Brushes.Black, PmrgL + 36, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString(Txt_SF01.Text, FntArial_10R, Brushes.Black, PmrgL + 36, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString(Txt_SF02.Text, FntArial_10R, Brushes.Black, PmrgL + 36, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString(Txt_SF03.Text, FntArial_10R, Brushes.Black, PmrgL + 36, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString(Txt_SF04.Text, FntArial_10R, Brushes.Black, PmrgL + 36, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString(Txt_SF05.Text, FntArial_10R, Brushes.Black, PmrgL + 36, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString(Txt_SF06.Text, FntArial_10R, Brushes.Black, PmrgL + 36, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString(Txt_SF07.Text, FntArial_10R, Brushes.Black, PmrgL + 36, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString(Txt_SF08.Text, FntArial_10R, Brushes.Black, PmrgL + 36, PmrgT + Yadd)
        Yadd += 18
        e.Graphics.DrawString(Txt_SF09.Text, FntArial_10R, Brushes.Black, PmrgL + 36, PmrgT + Yadd)
        Yadd += 65

        ' set up and print footers section
        FooterType = 1   ' Standard Footer - single line of "Produced by DRARATIA .."
        FooterOfst = 0   ' would overwrite last lines if data exceeded bottom margin
        CalcType = ""    ' no special text for this report header block
        ' FooterBuild must run before FooterPrint, which draws what was built.
        FooterBuild("")
        FooterPrint(sender, e)

        ' when printing completed, check number of copies and end accordingly
        PrintCopy += 1
        ' PrintCopy goes up after each page. If it enters at 1 with PrintCopies = 2, the first
        ' page makes it 2 (2 <= 2, so another page follows) and the second makes it 3, which ends
        ' the job after two pages.
        If PrintCopy <= PrintCopies Then
            ' Resetting PageCount makes each copy number itself as page 1.
            PageCount = 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Menu_Print.Click, Output_Print.Click, Menu_PrintDialog.Click, OutputList_PrintDialog.Click, ToolStripMenuItem1.Click

        ' check whether this form has unsaved updates and offer the opportunity to cancel and save updates
        If Me.IsUpdated Then
            ' On a yes answer SaveAndExit runs and printing carries on. Otherwise nothing prints.
            If SaveUpdatesYN() Then
                SaveAndExit(sender, e)
            Else
                Exit Sub
            End If
        End If

        ' get printer output Flags
        ReviewReportTitle("admin_txtfps")

        ' get menu text for report title
        SetOutputTitleText(Menu_TitleEdit)

        ' if no choices made then return with no action
        If Not OK Then Exit Sub

        ' Set printer option
        If sender.ToString.Contains("dialog") Then
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            ' Without the dialog, the printer name on Pset is set to the system default printer.
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If

        ' Exit if Printer Dialog cancelled
        If Not OK Then Exit Sub

        ' Output the report!
        PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)

    End Sub
    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Menu_Preview.Click, Output_Preview.Click

        ' check whether this form has unsaved updates and offer the opportunity to cancel and save updates
        If Me.IsUpdated Then
            If SaveUpdatesYN() Then
                SaveAndExit(sender, e)
            Else
                Exit Sub
            End If
        End If

        ' get printer output Flags
        ReviewReportTitle("admin_txtfps")

        ' get menu text for report title
        SetOutputTitleText(Menu_TitleEdit)

        ' if no choices made then return with no action
        If Not OK Then Exit Sub

        ' Force Landscape
        SetLandscape(PrintDocument1)

        ' Preview the report (hidden behind the Report Title form)
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        Try
            Frm_PreviewSheet.ShowDialog()

            ' Exit after check-print.
            Select Case PreviewToPrint
                Case "Default"
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
            End Select

        Catch ex As Exception
            ' Errors from showing the preview or from either print path are passed to PreviewFail.
            PreviewFail(ex)
        End Try
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Dim ShowPrintDialog As DialogResult

        ' only do all this if not previously printed
        ReleaseCapture()
        PageCount = 1
        ' SkipDialog works once: it suppresses a single dialog and is cleared, so the next
        ' BeginPrint shows the dialog unless something sets it again.
        If SkipDialog Then
            SkipDialog = False
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                ShowPrintDialog = .ShowDialog
                ' Any result other than OK cancels the whole job before a page is drawn.
                If ShowPrintDialog <> System.Windows.Forms.DialogResult.OK Then e.Cancel = True
            End With
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        ' EndPrint fires after a preview render and after real printing alike, so the timer starts
        ' in both cases.
        Frm_PreviewSheet.StartTimer()
    End Sub

End Class
