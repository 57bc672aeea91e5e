' Lays out a register of judges and assistants on PrintDocument1 for printing and preview, and
' builds the same register as an OutBlk grid for a spreadsheet export. The PrintPage handler runs
' once per page. It keeps its position between calls in shared fields: PageCount, RestartHere, Ln,
' Yadd and PrintCopy. This lets a list that runs out of room resume on the next page, and lets
' further copies start again from the top. BeginPrint must run first: it resets the page count and
' the restart point, and it may show the print dialog. The Print and Preview click handlers set
' the title and portrait orientation, then hand PrintDocument1 to the shared print routines or to
' the preview form.
Imports System.Drawing.Printing
Partial Public Class Frm_JudgeAsstRegister
    Inherits System.Windows.Forms.Form


#Region " Print Routines "

    ''' <summary>
    ''' Pages before PrintFirstPage are laid out with Ptf False, so nothing is drawn but Yadd and Ln
    ''' still advance. When such a page fills, the handler jumps back to NxtPage and lays out the
    ''' next page within the same call, so the first requested page is drawn onto the sheet this
    ''' event supplies. For example, with PrintFirstPage 2, page 1 is measured silently and page 2
    ''' is drawn in the first event.
    ''' </summary>
    Private Sub PrintDocument1_Print(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim NameNat, Memb, LegClass, Chapter As String
        Dim Wid, LnRec, TopOfs As Integer
        Dim FlagRec As Integer

        ' Cleared once per page event; the jump back to NxtPage does not clear it again.
        PrintBGthisline = False

NxtPage:
        'On Print Preview the graphic settings are reset after each page is previewed !
        '   Therefore the Page_Foot routine which contains page graphic additions must be called
        '   for EVERY NEW PAGE. In Print mode this is a waste so Call is optional depending on print or preview.

        If PageCount < PrintFirstPage Then
            ' Below the first requested page, layout runs without drawing.
            Ptf = False
        ElseIf PageCount <= PrintLastPage Then
            ' Past PrintLastPage, Ptf keeps its previous value; the overflow branches below end
            ' the copy instead.
            Ptf = True
        End If
        If Ptf Then Call Page_Logo(sender, e)
        'NOTE: e.HasMorePages set to False when limit of PrintLastPage is exceeded

        Xadd = 0 : Yadd = 0
        ' JudgeReg, AsstsReg and Flags are refreshed before any of them is read on this page.
        Call GetxJdgAstData()               'reload from JdgAst.Dat upon every page print
        ' Wid is the width of each row's background strip. It grows by 24 when flag icons are on
        ' (Flags position 72 "Y") and by 235 when the membership columns are shown, so with both
        ' it is 295+24+235 = 554.
        Wid = 295                           'this approximates end of Nation field
        If (Mid(Flags, 72, 1) = "Y") Then Wid = Wid + 24
        ' RestartHere 0 prints the event header and the judges heading. Values 1 and 2 skip them,
        ' leave room under the continuation note, and jump into the judge or assistant loop. Ln
        ' keeps the row stored at the previous page break, because the jump passes over the Ln = 1
        ' reset.
        Select Case RestartHere
            Case 0                      'starting new page (not continuing from previous)
                GoTo NewPage
            Case Else                   'continuing because ran out of space on previous
                If Ptf Then Call PageContinued_From(e)
                Yadd = Yadd + 35
                If RestartHere = 1 Then GoTo PointOfReEntry_here_4_5        'resuming JUDGES
                If RestartHere = 2 Then GoTo PointOfReEntry_here_5_5        'resuming ASSISTANTS
        End Select
NewPage:
        ' The header block moves Yadd down by 24+25+14+14+14+35 = 126 before the judges heading.
        If Ptf Then
            e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT) 'User definable title line 1
            Yadd = Yadd + 24
            e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)     'Event name line
            Yadd = Yadd + 25
            e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)                  'Organising Club
            Yadd = Yadd + 14
            e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)           'Start & end dates
            Yadd = Yadd + 14
            e.Graphics.DrawString("Contest Director:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameCD, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)               'Name Contest Director
            Yadd = Yadd + 14
            e.Graphics.DrawString("Contest Chief Judge:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameCJ, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)               'Name Chief Judge
            Yadd = Yadd + 35
        End If

        If Ptf Then
            e.Graphics.DrawString("Judges registered:", FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd = Yadd + 24
            e.Graphics.DrawString("Reg", FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)           '16/06
            e.Graphics.DrawString("Name", FntArial_08I, Brushes.Black, PmrgL + 40, PmrgT + Yadd)
            e.Graphics.DrawString("Nation", FntArial_08I, Brushes.Black, PmrgL + 250, PmrgT + Yadd)
            ' The membership columns are shown unless position 68 is "N". When shown, the flag is
            ' written back as "Y", so the assistant heading and every row, which test for "Y",
            ' follow the same choice. Any other value is treated as on and stored as "Y".
            If Mid(Flags, 68, 1) <> "N" Then
                e.Graphics.DrawString("Memb.#", FntArial_08I, Brushes.Black, PmrgL + 340, PmrgT + Yadd)
                e.Graphics.DrawString("Chapter", FntArial_08I, Brushes.Black, PmrgL + 430, PmrgT + Yadd)
                Mid$(Flags, 68, 1) = "Y" : Call PutxFlags()
                Wid = Wid + 235
            End If
            Yadd = Yadd + 15
        End If
        ' Register rows run from 1 to 48 in both JudgeReg and AsstsReg.
        Ln = 1
PointOfReEntry_here_4_5:
        Do
            ' Only rows with a name are drawn. Empty rows still pass through the page-fit check
            ' and advance Ln.
            If Trim(JudgeReg(0, Ln)) > "" Then
                If Ptf Then
                    BackgroundStrips(e, PmrgL, PmrgT + Yadd, Wid, 16)       '16/06
                    ' The register number is turned into text, and numbers below 10 get a leading
                    ' space so one- and two-digit numbers line up.
                    NameNat = Ln
                    If Ln < 10 Then NameNat = " " & NameNat
                    e.Graphics.DrawString(NameNat, FntArial_07I, Brushes.Black, PmrgL, PmrgT + Yadd + 4)
                    NameNat = Trim(JudgeReg(0, Ln)) : If NameNat = "" Then NameNat = "  -"
                    e.Graphics.DrawString(NameNat, FntArial_10R, Brushes.Black, PmrgL + 40, PmrgT + Yadd)
                    NameNat = Trim(JudgeReg(1, Ln))  '10/03/11
                    If Trim(NameNat) = "" Then NameNat = "  -"       '31/10/09
                    ' With flag icons on, the nation code is looked up in Flag_TLA. The FAI option
                    ' first replaces the nation text with "FAI". An index of 0 is treated like no
                    ' match, so no icon is drawn for it.
                    If Mid(Flags, 72, 1) = "Y" Then                     '09/05/10
                        If Mid(Flags, 9, 1) = "Y" Then NameNat = "FAI"  '09/05/10
                        TopOfs = Array.IndexOf(Flag_TLA, NameNat)
                        If TopOfs > 0 Then
                            Dim iconThumb As Image = Nothing
                            ' When the FAI checkbox is ticked, every row shows the same FAI image
                            ' whatever the nation. Otherwise the file name is the flag's name,
                            ' then its code, then "16.png".
                            If Chk_FAIflag.Checked Then
                                iconThumb = Image.FromFile(DirAppc & "/flags/FAI OfficialFAI16.png")
                            Else
                                iconThumb = Image.FromFile(DirAppc & "/flags/" & Flag_Name(TopOfs) & Flag_TLA(TopOfs) & "16.png")
                            End If
                            Dim thumbRect As New Rectangle(PmrgL + 252, CInt(PmrgT + Yadd + 0.5), 16, 16)
                            If Ptf Then e.Graphics.DrawImage(iconThumb, thumbRect)
                            ' Image.FromFile holds the file open until the image is disposed, so
                            ' it is released after every row.
                            iconThumb.Dispose()
                        End If
                    End If
                    ' TopOfs is reused as a horizontal offset. Without icons, the nation text
                    ' moves 24 left to PmrgL+250, under its heading. With icons it starts at 274,
                    ' to the right of the 16-wide icon placed at 252.
                    TopOfs = -24 : If Mid(Flags, 72, 1) = "Y" Then TopOfs = 0
                    e.Graphics.DrawString(NameNat, FntArial_10R, Brushes.Black, PmrgL + 274 + TopOfs, PmrgT + Yadd)    '26/14/16
                    If Mid(Flags, 68, 1) = "Y" Then
                        Memb = Trim(JudgeReg(2, Ln)) : If Memb = "" Then Memb = "  -"
                        e.Graphics.DrawString(Memb, FntArial_10R, Brushes.Black, PmrgL + 340, PmrgT + Yadd)
                        LegClass = Trim(JudgeReg(3, Ln)) : If LegClass = "" Then LegClass = "  -"
                        e.Graphics.DrawString(LegClass, FntArial_10R, Brushes.Black, PmrgL + 430, PmrgT + Yadd)
                    End If
                    ' Rows step 17 down while each strip is 16 high, leaving a one-unit gap.
                    Yadd = Yadd + 17          'continue down sheet
                End If
            End If
            'Does another line fit onto current page ?
PointOfReEntry_here_Retry:
            ' A page break is taken when fewer than 75 units remain, which leaves room for the
            ' continuation note and the footer margin. For example, with PrintMaxHeight 1000 and
            ' Yadd 930, 70 is below 75 and the page ends.
            If (PrintMaxHeight - Yadd) < 75 Then
                Yadd = Yadd + 20
                ' Records that the next page must resume inside the judge loop.
                RestartHere = 1
                If Ptf Then Call PageContinued_On(e)
                ' For a page that is not output, it is counted and layout restarts at NxtPage
                ' within this same event. Ln is not advanced, so the next page resumes at the
                ' current row.
                If Not Ptf Then                     'not needed on first page, so skip incrementing
                    PageCount = PageCount + 1 : GoTo NxtPage
                End If

                ' Moves past the row just drawn so the next page begins with the following row,
                ' never beyond 48.
                If Ln < 48 Then Ln += 1             'set for next unprinted line unless exceeds
                PageCount = PageCount + 1
                ' Returning with HasMorePages True makes the print system raise this handler
                ' again, which resumes through RestartHere.
                If PageCount <= PrintLastPage Then  '09/04/11
                    e.HasMorePages = True           'OK so start another page
                    Exit Sub
                End If
                'Here if e.HasMorePages was True, but PrintLastPage has been exceeded
                If PrintCopy < PrintCopies Then     '10/04/11
                    PrintCopy = PrintCopy + 1       '06/04/11
                    PageCount = 1
                    RestartHere = 0                 '06/04/11
                    e.HasMorePages = True           '09/04/11
                    Exit Sub
                Else
                    e.HasMorePages = False          '10/04/11
                    Exit Sub
                End If
            End If
            Ln = Ln + 1                             'advance to next line if fits
        Loop Until Ln > 48

        ' Gap between the end of the judges and the assistants heading.
        Yadd = Yadd + 27

        If Ptf Then e.Graphics.DrawString("Assistants registered:", FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
        ' Yadd advances even when nothing is drawn, so skipped pages measure the same as drawn
        ' ones.
        Yadd = Yadd + 24
        If Ptf Then
            e.Graphics.DrawString("Reg", FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)       '16/06
            e.Graphics.DrawString("Name", FntArial_08I, Brushes.Black, PmrgL + 40, PmrgT + Yadd)
            If Mid(Flags, 68, 1) = "Y" Then
                e.Graphics.DrawString("Memb.#", FntArial_08I, Brushes.Black, PmrgL + 340, PmrgT + Yadd)
                e.Graphics.DrawString("Chapter", FntArial_08I, Brushes.Black, PmrgL + 430, PmrgT + Yadd)
            End If
            Yadd = Yadd + 15
        End If
        Ln = 1
' Entry point for RestartHere 2, which passes over the judges and both headings.
PointOfReEntry_here_5_5:
        Do
PointOfReEntry_here_Retry_2:
            ' Same row layout as the judge loop, reading AsstsReg; the icon, offset and strip
            ' rules above apply unchanged.
            If Trim(AsstsReg(0, Ln)) > "" Then
                If Ptf Then
                    BackgroundStrips(e, PmrgL, PmrgT + Yadd, Wid, 16)       '16/06
                    NameNat = Ln
                    If Ln < 10 Then NameNat = " " & NameNat
                    e.Graphics.DrawString(NameNat, FntArial_07I, Brushes.Black, PmrgL, PmrgT + Yadd + 4)
                    NameNat = Trim(AsstsReg(0, Ln)) : If NameNat = "" Then NameNat = "  -"    '26/04/11
                    e.Graphics.DrawString(NameNat, FntArial_10R, Brushes.Black, PmrgL + 40, PmrgT + Yadd)   '26/04/11
                    NameNat = Trim(AsstsReg(1, Ln)) '10/03/11
                    If Trim(NameNat) = "" Then NameNat = "  -"       '31/10/09
                    If Mid(Flags, 72, 1) = "Y" Then                     '09/05/10
                        If Mid(Flags, 9, 1) = "Y" Then NameNat = "FAI"  '09/05/10
                        TopOfs = Array.IndexOf(Flag_TLA, NameNat)
                        If TopOfs > 0 Then
                            Dim iconThumb As Image = Nothing
                            If Chk_FAIflag.Checked Then
                                iconThumb = Image.FromFile(DirAppc & "/flags/FAI OfficialFAI16.png")
                            Else
                                iconThumb = Image.FromFile(DirAppc & "/flags/" & Flag_Name(TopOfs) & Flag_TLA(TopOfs) & "16.png")
                            End If
                            Dim thumbRect As New Rectangle(PmrgL + 252, CInt(PmrgT + Yadd + 0.5), 16, 16)
                            If Ptf Then e.Graphics.DrawImage(iconThumb, thumbRect)
                            iconThumb.Dispose()
                        End If
                    End If
                    TopOfs = -24 : If Mid(Flags, 72, 1) = "Y" Then TopOfs = 0
                    e.Graphics.DrawString(NameNat, FntArial_10R, Brushes.Black, PmrgL + 274 + TopOfs, PmrgT + Yadd)    '26/14/16
                    If Mid(Flags, 68, 1) = "Y" Then
                        Memb = Trim(AsstsReg(2, Ln))
                        If Memb = "" Then Memb = "  -"
                        e.Graphics.DrawString(Memb, FntArial_10R, Brushes.Black, PmrgL + 340, PmrgT + Yadd)
                        LegClass = Trim(AsstsReg(3, Ln))
                        If LegClass = "" Then LegClass = "  -"
                        e.Graphics.DrawString(LegClass, FntArial_10R, Brushes.Black, PmrgL + 430, PmrgT + Yadd)
                    End If
                    Yadd = Yadd + 17          'continue down sheet
                End If
            End If
            'Does another line fit onto current page ?
PointOfReEntry_here__5_5_retry:
            If (PrintMaxHeight - Yadd) < 75 Then
                Yadd = Yadd + 20
                ' The next page resumes in the assistant loop rather than the judge loop.
                RestartHere = 2
                If Ptf Then Call PageContinued_On(e)
                If Not Ptf Then                     'not needed on first page, so skip incrementing
                    PageCount = PageCount + 1 : GoTo NxtPage
                End If

                If Ln < 48 Then Ln += 1             'set for next unprinted line unless exceeds
                PageCount = PageCount + 1
                If PageCount <= PrintLastPage Then  '09/04/11
                    e.HasMorePages = True           'OK so start another page
                    Exit Sub
                End If
                'Here if e.HasMorePages was True, but PrintLastPage has been exceeded
                If PrintCopy < PrintCopies Then     '10/04/11
                    PrintCopy = PrintCopy + 1
                    PageCount = 1
                    RestartHere = 0
                    e.HasMorePages = True
                    Exit Sub
                Else
                    e.HasMorePages = False          '10/04/11
                    Exit Sub
                End If
            End If
            Ln = Ln + 1
        Loop Until Ln > 48

        ' Reached only when both lists have finished on this page.
        Yadd = Yadd + 25         'move down sheet before printing footer

        ' FooterType 1 builds the footer and then draws it on this page, unlike the export, which
        ' builds it without printing.
        FooterType = 1
        FooterOfst = 0                              'normal alignment forxportreview
        CalcType = ""
        Call FooterBuild("")                        ' build footer for report
        Call FooterPrint(sender, e)

        ' One copy is finished. If copies remain, the page count and restart point are reset so
        ' the next page event prints the whole register again. For example, with PrintCopy 1 and
        ' PrintCopies 2, it becomes 2 and one more copy follows; the next pass reaches 3 and ends
        ' the job.
        PrintCopy = PrintCopy + 1                   '06/04/11
        If PrintCopy <= PrintCopies Then            '06/04/11
            RestartHere = 0              '07/04/11 added
            PageCount = 1                           '06/04/11
            e.HasMorePages = True
        Else
            e.HasMorePages = False                  '06/04/11
        End If
    End Sub

    ''' <summary>
    ''' Shared by six menu and toolbar items. The title review runs first, and OK set False by it
    ''' cancels the print.
    ''' </summary>
    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles PrintToolStrip.Click, Menu_Print.Click, OutputList_Print.Click, Menu_PrintDialog.Click, ToolStrip_PrintDialog.Click, OutputList_PrintDialog.Click
        Call ReviewReportTitle("admin_txtjdgastreg")
        SetOutputTitleText(Menu_TitleEdit)
        If OK = False Then Exit Sub

        ' Clears any leftover restart point so the first page starts with the header.
        RestartHere = 0
        OK = True                                   'incase error ?
        SetPortrait(PrintDocument1)                 'hmmmm, why oh why ...  Works though

        OK = True
        ' Items whose ToString text contains lower-case "dialog" open the printer dialog; the
        ' others send to the default printer through Pset.
        If sender.ToString.Contains("dialog") Then
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If
        Try
            ' Mid(Flags, 4, 1) is passed through to PrintTheJob. Any exception there is reported
            ' as a general print error message rather than escaping the click handler.
            If OK Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text &= "¦Unknown fault with Print system."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "E"
            ShowMessage(Me)
        End Try             '08/02
    End Sub

    ''' <summary>
    ''' Attaches PrintDocument1 to the preview control and shows the preview modally, which drives
    ''' the same PrintPage handler. After the preview closes, PreviewToPrint chooses a follow-up.
    ''' "Default" prints through PrintTheJob. "PrintDialog" prints with Pset's printer settings, but
    ''' only if OK is still True. Any other value just returns.
    ''' </summary>
    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles PreviewToolStrip.Click, Menu_Preview.Click, OutputList_Preview.Click
        Call ReviewReportTitle("admin_txtjdgastreg")
        SetOutputTitleText(Menu_TitleEdit)
        If OK = False Then Exit Sub

        SetPortrait(PrintDocument1)
        OK = True                                   '19/11/13 ? needed after Cancel in dialog ??

        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1

        'Can throw exception if size of report is too large for printer !!
        Try
            Frm_PreviewSheet.ShowDialog()                   '09/04/11 [ was Show ???]
            Select Case PreviewToPrint
                Case "Default"                                  '08/06/11    'default printer
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                    Exit Sub
                Case "PrintDialog"                              '08/06/11    'print with selection
                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings    '17/06/11
                        PrintDocument1.Print()                                  '17/06/11
                    End If
            End Select                                          '08/06/11
        Catch ex As Exception
            ' Exceptions from rendering or printing, for example a report too large for the
            ' printer, go to PreviewFail.
            PreviewFail(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before the first page of every print or preview pass. It resets PageCount and
    ''' RestartHere so each pass starts at the header.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ReleaseCapture()        'register mouse action as no-longer-idle to prevent screen saver activation
        PageCount = 1
        RestartHere = 0

        ' SkipDialog is one-shot: it is cleared here so only the current pass skips the dialog.
        If SkipDialog Then
            SkipDialog = False
            Exit Sub
        End If

        'set up defaults to start from beginning
        With PrintDialog1
            .AllowPrintToFile = False
            .Document = PrintDocument1
            ' The OK result needs no action. Cancelling sets e.Cancel, so the job stops before any
            ' page is laid out.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then     '29/02
            Else
                e.Cancel = True                 '16/06/11
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs after every print or preview pass.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Frm_PreviewSheet.StartTimer()
    End Sub
#End Region

#Region "Create OutBlk data for OOo Calc"
    ''' <summary>
    ''' Fills OutBlk with the column first and the row second, using five columns, 0 to 4. Header
    ''' lines go in rows 0–6, the judges heading in row 8, column titles in row 9, and judges from
    ''' row 10. Only named rows take a grid row, but column 0 keeps the register number, so gaps in
    ''' the register show as gaps in numbering.
    ''' </summary>
    Private Sub TableRepData()
        Dim x As Integer
        Dim NameNat, ChiefJudgeCl, Memb, ChptrCl As String

        ' Sized well above the largest possible use: 10 header rows, 48 judges, 3 rows around the
        ' assistants heading, 48 assistants and 1 blank row come to 110 rows before the footer.
        ReDim OutBlk(4, 200)                'large enough pro tem
        Call GetxJdgAstData()

        ' Takes the first judge whose trimmed name equals NameCJ exactly and appends that judge's
        ' nation, untrimmed, to the chief judge line. If none matches, the line shows the name
        ' alone.
        ChiefJudgeCl = ""
        For x = 1 To 48
            If Trim(JudgeReg(0, x)) = NameCJ Then       '26/04/11   Chief Judge
                ChiefJudgeCl = " - " & JudgeReg(1, x)
                Exit For
            End If
        Next x

        OutBlk(0, 0) = RepNameUsr                   '15/03/11   User entered reportname
        OutBlk(0, 1) = NameEvent & ", " & NameAirfield         'report what
        OutBlk(0, 3) = "Organising Club:" : OutBlk(2, 3) = NameClub     'Organising Club
        OutBlk(0, 4) = "Contest date:" : OutBlk(2, 4) = NameDateRange   'report date & start times '10/02/11
        OutBlk(0, 5) = "Contest Director:" : OutBlk(2, 5) = NameCD      'Contest Director
        OutBlk(0, 6) = "Chief Judge:" : OutBlk(2, 6) = NameCJ & ChiefJudgeCl        'Chief Judge

        OutBlk(0, 8) = "Judges Registered:"
        OutBlk(1, 9) = "Name"           'Judge name column heading
        OutBlk(2, 9) = "Nation"         'Judge Nation column heading
        OutBlk(3, 9) = "Memb.#"         'Judge BGA numbner column heading
        OutBlk(4, 9) = "Chapter"        'Judge Class column heading

        ' RegRows is always the next free grid row.
        Dim RegRows As Integer = 10
        Ln = 1
        Do
            If Trim(JudgeReg(0, Ln)) > "" Then             'there's a Judge Reg name
                OutBlk(0, RegRows) = CStr(Ln).PadLeft(2)      'left pad Judge number
                NameNat = Trim(JudgeReg(0, Ln))             'output Judge name, Nation
                If NameNat = "" Then NameNat = "  -"
                OutBlk(1, RegRows) = NameNat        'output Judge name, Nation
                NameNat = Trim(JudgeReg(1, Ln))
                If NameNat = "" Then NameNat = "  -"
                OutBlk(2, RegRows) = NameNat        'output Judge name, Nation
                Memb = Trim(JudgeReg(2, Ln))
                If Memb = "" Then Memb = "  -"
                OutBlk(3, RegRows) = Memb       'output Judge BGA member #
                ChptrCl = Trim(JudgeReg(3, Ln))
                If ChptrCl = "" Then ChptrCl = "  -"
                OutBlk(4, RegRows) = ChptrCl       'output Judge chapter
                RegRows += 1
            End If
            Ln += 1
        Loop Until Ln > 48

        ' Leaves one blank row, then the heading, then column titles with no nation column, and
        ' data two rows below the heading. For example, 3 judges fill rows 10–12, so the heading
        ' lands in 14, the titles in 15 and the assistants from 16.
        RegRows += 1
        OutBlk(0, RegRows) = "Assistants Registered:"
        OutBlk(1, RegRows + 1) = "Name"             'Asst name column heading
        OutBlk(3, RegRows + 1) = "Memb.#"           'Judge BGA numbner column heading
        OutBlk(4, RegRows + 1) = "Chapter"          'Judge Class column heading
        RegRows += 2
        Ln = 1
        Do
            If Trim(AsstsReg(0, Ln)) > "" Then               'there's an Assistant name
                OutBlk(0, RegRows) = CStr(Ln).PadLeft(2)      'print judges # (check OK for XL
                NameNat = Trim(AsstsReg(0, Ln))             'output Judge name, etc
                If NameNat = "" Then NameNat = "  -"
                OutBlk(1, RegRows) = NameNat        'output Assistant name
                Memb = Trim(AsstsReg(2, Ln))
                If Memb = "" Then Memb = "  -"
                OutBlk(3, RegRows) = Memb       'output Assistant BGA member #
                ChptrCl = Trim(AsstsReg(3, Ln))
                If ChptrCl = "" Then ChptrCl = "  -"
                OutBlk(4, RegRows) = ChptrCl       'output Assistant chapter
                RegRows += 1
            End If
            Ln += 1
        Loop Until Ln > 48

        ' One blank row before the footer.
        RegRows += 1

        CalcType = ""
        FooterType = 2
        Call FooterBuild("")      'build footer without print
        OutBlk(0, RegRows) = FootLine(2) : RegRows += 1
        OutBlk(0, RegRows) = FootLine(3) : RegRows += 1

        ' ReDim Preserve may only change the last dimension, so the row count shrinks to the rows
        ' used plus two spare, while all five columns and their contents are kept.
        ReDim Preserve OutBlk(4, RegRows + 2)        'keep entries - adjust array size to data
    End Sub
#End Region

End Class
