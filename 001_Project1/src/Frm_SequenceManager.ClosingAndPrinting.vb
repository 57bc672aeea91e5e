' Handles the sequence manager form's closing and its printed report of sequences. Closing saves
' pending edits unless the discard-and-exit command cleared IsUpdated first, then stores the form
' height and re-enables the main form's file menus. The print and preview commands confirm the
' report title, set the landscape layout and pass PrintDocument1 to the print helpers or the
' preview sheet. BeginPrint resets paging, then PrintPage draws one page per call. Level, SeqCount
' and ReStartHere are kept between calls so each page resumes where the previous one stopped, and
' PrintCopy repeats the document for each copy.
Option Explicit On
Imports Project1.Module_Subs
Imports Project1.Module_Functions
Imports Project1.Module_Messages
Imports Project1.Module_Variables
Imports Project1.Module_Records
Imports Project1.Module_CtfToCtx
Imports System.Drawing.Printing

Partial Public Class Frm_SequenceManager
    Inherits System.Windows.Forms.Form


    Private Sub Menu_DiscardExit_Click(sender As Object, e As EventArgs) Handles Menu_DiscardExit.Click, ToolStrip_DiscardExit.Click
        ' Clearing the flag before Close stops FormIsClosing from saving the edits.
        IsUpdated = False
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        Me.Close()
    End Sub

    Private Sub FormIsClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Edits are saved only while IsUpdated is set, with the form data handed over before the
        ' ctx file is written; the discard path skips both steps.
        If IsUpdated Then
            SaveDataToCtxFile(sender, e)
            SaveCtxFile()
        End If

        PutFormHeight(Me.Name, Me.Height)
        SetIsUpdated(False)
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
    End Sub

    ''' <summary>
    ''' Each call draws one page. Rows are grouped by level: a sequence belongs to Level when the
    ''' first three characters of SeqDesc(2, n) equal LevelShort(Level), so all nseq sequences are
    ''' scanned once for each of levels 1 to 12.
    ''' </summary>
    Private Sub PrintDocument1_Print(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrintBGthisline = False
        Dim lines As Integer
        Dim nxt As String
        Dim csd As String
        Dim IsHdr As Boolean
        Dim colrs As Boolean

        ' * * S T A R T    O F    P A G E  * *
        If PageCount < PrintFirstPage Then
            Ptf = False
        ElseIf PageCount <= PrintLastPage Then
            Ptf = True
        End If
        Xadd = 0
        Yadd = 0
        ' ReStartHere 0 marks the top of a copy, where the title block is drawn and the counters
        ' start at level 1, sequence 1; later pages draw only the continuation heading.
        Select Case ReStartHere
            Case 0
                ' * * * * * START OF DOCUMENT * * * *
                If Ptf Then
                    Page_Logo(sender, e)
                    e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT)
                    Yadd = Yadd + 24

                    e.Graphics.DrawString(NameEvent + ", " + NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
                    Yadd = Yadd + 25
                    e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
                    e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
                    Yadd = Yadd + 14
                    e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
                    e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
                    Yadd = Yadd + 14
                    e.Graphics.DrawString("Contest Director:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
                    e.Graphics.DrawString(NameCD, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
                    Yadd = Yadd + 14
                    e.Graphics.DrawString("Chief Judge:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
                    e.Graphics.DrawString(NameCJ, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
                    Yadd = Yadd + 27
                End If
                ReStartHere = 1
                Level = 1
                SeqCount = 1
                ' The upper bound of the second dimension is taken, so sequences run from index 1
                ' to nseq and index 0 is never printed.
                nseq = UBound(SeqDesc, 2)

            Case Else
                If Ptf Then PageContinued_From(e)
                Yadd = Yadd + 17

                If Ptf Then e.Graphics.DrawString(RepNameDef, FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd = Yadd + 30
        End Select

        ' colrs puts the column headings once per page, above the first row drawn on that page.
        colrs = False
        While True
            If Level > 12 Then Exit While
            ' IsHdr is reset for each level, so a level heading appears before its first row, and
            ' again on a new page if that level continues there.
            IsHdr = False
            While True
                'Description plus sequence heading.
                If Strings.Left(SeqDesc(2, SeqCount), 3) = LevelShort(Level) Then
                    If Not IsHdr Then
                        Yadd = Yadd + 8
                        IsHdr = True
                        If Ptf Then
                            lines = GetStringWide(FntArial_10R, LevelLong(Level))
                            e.Graphics.DrawString(LevelLong(Level), FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
                            e.Graphics.DrawString("   (" + LevelShort(Level) + ")", FntArial_10R, Brushes.Black, PmrgL + lines, PmrgT + Yadd)
                            PrintBGthisline = False
                        End If
                        Yadd = Yadd + 20
                    End If
                    If Not colrs Then
                        colrs = True
                        If Ptf Then
                            e.Graphics.DrawString("Sequence number and title", FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
                            e.Graphics.DrawString("Status", FntArial_08I, Brushes.Black, PmrgL + 335, PmrgT + Yadd)
                            e.Graphics.DrawString("Rpt.header", FntArial_08I, Brushes.Black, PmrgL + 400, PmrgT + Yadd)
                            e.Graphics.DrawString("K-factors", FntArial_08I, Brushes.Black, PmrgL + 480, PmrgT + Yadd)
                            e.Graphics.DrawString("Max K", FntArial_08I, Brushes.Black, PmrgL + 625, PmrgT + Yadd)
                            e.Graphics.DrawString("Calculations", FntArial_08I, Brushes.Black, PmrgL + 685, PmrgT + Yadd)
                        End If
                        Yadd = Yadd + 17
                    End If

                    ' The strip is requested for every row, drawn or not; the x offsets that
                    ' follow (0, 25, 335, 400, 480, 665, 685) line up with the column headings.
                    BackgroundStrips(e, PmrgL, PmrgT + Yadd, PrintMaxWidth - 15, 16)

                    If Ptf Then
                        nxt = Trim(SeqDesc(0, SeqCount))
                        e.Graphics.DrawString(Format(SeqCount, "00"), FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
                        e.Graphics.DrawString(nxt, FntArial_10R, Brushes.Black, PmrgL + 25, PmrgT + Yadd)
                        nxt = SeqDesc(1, SeqCount)
                        ' Shortened to fit the Status column, which is 65 units wide between 335
                        ' and 400.
                        If nxt = "Not active" Then nxt = "N/active"
                        e.Graphics.DrawString(nxt, FntArial_10R, Brushes.Black, PmrgL + 335, PmrgT + Yadd)
                    End If
                    If Ptf Then e.Graphics.DrawString(SeqDesc(4, SeqCount), FntArial_10R, Brushes.Black, PmrgL + 400, PmrgT + Yadd)

                    nxt = ""
                    ' A K1 sequence is labelled by the code in field 10. A blank code gives the
                    ' old-style label, and an unrecognised code leaves the column empty. Any type
                    ' other than K1 or K2 is shown as K3.
                    Select Case SeqDesc(3, SeqCount)
                        Case "K1"
                            If Trim(SeqDesc(10, SeqCount)) = "" Then
                                nxt = K1_Oldstyle
                            Else
                                If SeqDesc(10, SeqCount) = "Knwn" Then
                                    nxt = K1_Known
                                ElseIf SeqDesc(10, SeqCount) = "Unkn" Then
                                    nxt = K1_Unknown
                                ElseIf SeqDesc(10, SeqCount) = "4mFr" Then
                                    nxt = K1_4minFree
                                End If
                            End If
                        Case "K2"
                            nxt = "Free K's (K2)"
                        Case Else
                            nxt = "Mixed K's (K3)"
                    End Select
                    If Ptf Then e.Graphics.DrawString(nxt, FntArial_10R, Brushes.Black, PmrgL + 480, PmrgT + Yadd)

                    nxt = Trim(SeqDesc(5, SeqCount))
                    csd = Trim(SeqDesc(6, SeqCount))

                    ' Max K joins fields 5 and 6. A K3 with 120 and 30 shows "120+30". Otherwise a
                    ' "0" in field 5 is dropped, so 0 and 45 show "45", while 130 and 0 show
                    ' "130".
                    If SeqDesc(3, SeqCount) = "K3" And nxt > "" And csd > "" Then
                        nxt = nxt + "+" + csd
                    Else
                        If nxt = "0" Then
                            nxt = ""
                        ElseIf csd = "0" Then
                            csd = ""
                        End If
                        nxt = nxt + csd
                    End If
                    lines = GetStringWide(FntArial_10R, nxt)
                    ' Right-aligned by subtracting the measured width, so the text ends at 665, 20
                    ' units before the Calculations column.
                    If Ptf Then e.Graphics.DrawString(nxt, FntArial_10R, Brushes.Black, PmrgL + 665 - lines, PmrgT + Yadd)

                    ' Field 7 codes 1, 2 and 4 select named calculation texts; any other value,
                    ' blank included, shows ScRawMkAll.
                    Select Case SeqDesc(7, SeqCount)
                        Case "1"  'Sc&Fp&Sc&Cj(N)N&Sk?
                            nxt = ScFpScCJNs
                        Case "2"  'Sc&Fp&Ns&Cj&Ss
                            nxt = ScFpNsCJSs
                        Case "4"  'Sc&Fp&Sc&Cj&Ss
                            nxt = ScFpScCJSs
                        Case Else
                            nxt = ScRawMkAll
                    End Select
                    If Ptf Then e.Graphics.DrawString(nxt, FntArial_10R, Brushes.Black, PmrgL + 685, PmrgT + Yadd)
                    Yadd = Yadd + 17
                End If

                SeqCount += 1
                ' On the last index a full page still breaks, and printing resumes at the next level.
                If PmrgT + Yadd > PrintMaxHeight - 20 Then
                    If SeqCount > nseq Then
                        SeqCount = 1
                        Level += 1
                    End If
                    Yadd = Yadd + 20
                    If Ptf Then PageContinued_On(e)
                    PrintBGthisline = False
                    e.HasMorePages = True
                    PageCount += 1
                    ' Past the last chosen page the copy ends here.
                    If PageCount <= PrintLastPage Then Return
                    GoTo CopyDone
                End If
                If SeqCount > nseq Then
                    Exit While
                End If
            End While
            SeqCount = 1
            Level += 1
        End While
        ' Reached only after level 12 is done; the footer closes the copy below the last row.
        Yadd = Yadd + 35
        FooterType = 1
        FooterOfst = 0
        CalcType = ""
        FooterBuild("")
        FooterPrint(sender, e)

CopyDone:
        ' Each finished copy is counted here. While more copies remain, resetting ReStartHere and
        ' PageCount makes the next call redraw the title block, and page numbers are matched
        ' against the page range again.
        PrintCopy = PrintCopy + 1
        If PrintCopy <= PrintCopies Then
            ReStartHere = 0
            PageCount = 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Serves both the direct print and the print-with-dialog commands, and stops if the title
    ''' review leaves OK False.
    ''' </summary>
    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Output_Print.Click, Output_PrintDialog.Click, Menu_Print.Click, Menu_PrintDialog.Click, Toolstrip_Print.Click, ToolStrip_PrintDialog.Click
        Dim TitleTag As String = "admin_txtseqs"
        ReviewReportTitle(TitleTag)
        SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then
            Exit Sub
        End If
        SetLandscape(PrintDocument1)    ' the margins and page size, as the preview sets them

        Try
            ' The branch depends on whether the sender's ToString text contains "dialog", matched
            ' case-sensitively. Otherwise Pset is pointed at the default printer.
            If sender.ToString.Contains("dialog") Then
                PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
            Else
                Pset.PrinterSettings.PrinterName = GetDefaultPrinter()

            End If
            ' The fourth character of Flags is passed to PrintTheJob, and the job runs only if OK
            ' is still set after the dialog step.
            If OK Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text += "¦Unknown fault with Print system."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)
        End Try
    End Sub
    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Output_Preview.Click, Menu_Preview.Click, Toolstrip_Preview.Click
        Dim TitleTag As String = "admin_txtseqs"
        ReviewReportTitle(TitleTag)
        SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then
            Exit Sub
        End If

        SetLandscape(PrintDocument1)

        ' The preview control renders PrintDocument1, so the same PrintPage logic builds the
        ' preview pages.
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        Try
            Frm_PreviewSheet.ShowDialog()
            ' PreviewToPrint, set from the preview sheet, picks what follows. "Default" goes
            ' through PrintTheJob, "PrintDialog" prints at once with the settings held in Pset,
            ' and any other value prints nothing.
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
            PreviewFail(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Runs before each pass over the document and resets the page count and resume point, so every
    ''' run starts at the title block.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Dim PrintDlg As PrintDialog

        ReleaseCapture() 'Release the mouse
        PageCount = 1
        ReStartHere = 0
        ' SkipDialog holds for one run only and is cleared here so the next run shows the dialog;
        ' a cancelled dialog cancels the whole run.
        If SkipDialog Then
            SkipDialog = False
            Exit Sub
        End If
        PrintDlg = PrintDialog1
        PrintDlg.AllowPrintToFile = False
        PrintDlg.Document = PrintDocument1
        If PrintDlg.ShowDialog() <> DialogResult.OK Then
            e.Cancel = True
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Frm_PreviewSheet.StartTimer()
    End Sub

End Class
