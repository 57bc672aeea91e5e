Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Drawing.Printing
Partial Public Class Frm_PilotRegister
    Inherits System.Windows.Forms.Form

#Region " Print Routines "

    ''' <summary>
    ''' Each call draws one page, but page position is carried between calls in PageCount,
    ''' RestartHere, Rp, Lv1 and Yadd. Pages before PrintFirstPage are laid out without drawing, so
    ''' row positions on later pages match a full print.
    ''' </summary>
    Private Sub PrintDocument1_Print(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim k, Wid, Xc As Integer
        Dim Str01, Str02 As String

        PrintBGthisline = False

' Control comes back here when a page is only being counted, so the next page is laid out within
' the same PrintPage event and no blank page is sent out.
NxtPage:
        'On Print Preview the graphic settings are reset after each page is previewed,
        '   so the logo is drawn for every page that is printed.
        If PageCount < PrintFirstPage Then
            ' Before the first wanted page nothing is drawn, but every row still moves Yadd as if
            ' it were printed.
            Ptf = False
        ElseIf PageCount <= PrintLastPage Then
            Ptf = True
        End If
        If Ptf Then Call Page_Logo(sender, e)

        ' Yadd is the vertical offset below the top margin PmrgT, reset to the top for every page.
        Xadd = 0 : Yadd = 0
        Wid = PxtrWidth
        ' A continuation page skips the title block and goes straight to the headings; Rp and Lv1
        ' keep the row and level reached on the previous page.
        If RestartHere > 0 Then                     'continuing because ran out of space on previous
            If Ptf Then Call PageContinued_From(e)
            Yadd = Yadd + 35
            GoTo PointOfReEntry
        End If

        If Ptf Then
            ' The title block uses 24 + 25 + 14 + 14 + 20 = 97 units of height, or 111 when the
            ' confidential line below is added.
            e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT) 'User definable title line 1
            Yadd = Yadd + 24
            e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)     'Event name line
            Yadd = Yadd + 25
            e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
            Yadd = Yadd + 14
            e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
            Yadd = Yadd + 14
            ' Flag 70 also shows the ID column, so the confidentiality line appears whenever the
            ' ID codes can be printed.
            If Mid(Flags, 70, 1) = "Y" Then
                e.Graphics.DrawString("SCORING OFFICE COPY - STRICTLY CONFIDENTIAL", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd = Yadd + 14
            End If
            Yadd = Yadd + 20
        End If
        ' Rp restarts at the first sorted row. Lv1 holds "#", so the first row prints a level
        ' heading unless its level is itself "#".
        Rp = 0 : Lv1 = "#"

PointOfReEntry:
        ' Column headings on every page
        If Ptf Then
            ' Each column draws at Xc, then Xc moves on by that column's width; a column with zero
            ' width is left out. With PmrgL 50 and PfstCol 30, "Pilot name" starts at 80.
            Xc = PmrgL
            If PfstCol > 0 Then e.Graphics.DrawString("Pno", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += PfstCol
            e.Graphics.DrawString("Pilot name", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += MxPlen
            e.Graphics.DrawString("M/F", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += MfCol
            If JnrCol > 0 Then e.Graphics.DrawString("Junior", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += JnrCol
            If RkyCol > 0 Then e.Graphics.DrawString("Rookie", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += RkyCol
            If MemNumCol > 0 Then e.Graphics.DrawString("Memb.#", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += MemNumCol
            If MemRegCol > 0 Then e.Graphics.DrawString(ChapterOrLicense, FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += MemRegCol
            e.Graphics.DrawString("A/c type", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += ACtypCol
            e.Graphics.DrawString("A/c Reg'n", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += ACregCol
            e.Graphics.DrawString("Multi", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += MultiCol
            e.Graphics.DrawString("Active?", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += ActvCol
            e.Graphics.DrawString("Status-1", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += Status1Col
            If TeamWCol > 0 Then e.Graphics.DrawString("Team", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += TeamWCol
            If Level2Col > 0 Then e.Graphics.DrawString("Level-2", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += Level2Col
            If Status2Col > 0 Then e.Graphics.DrawString("Status-2", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += Status2Col
            If BCnumCol > 0 Then e.Graphics.DrawString("ID №", FntArial_08I, Brushes.Black, Xc, PmrgT + Yadd) : Xc += BCnumCol
        End If
        ' Yadd moves on even when nothing is drawn, so pages that are only counted break at the
        ' same rows as printed ones.
        Yadd = Yadd + 15

        ' Column 0 of each RegDat2 row holds the index of a list view item, so rows print in
        ' RegDat2's level order, not the list's display order.
        Do While Rp <= UBound(RegDat2)
            k = Val(RegDat2(Rp, 0))
            Level = LstV_Reg.Items(k).SubItems(Lvl1).Text
            ' A withdrawn pilot is left out unless flag 60 includes non-active pilots.
            If LstV_Reg.Items(k).SubItems(Lact).Text = "No" And Mid(Flags, 60, 1) <> "Y" Then
                ' Rp must move on before Continue Do, or the loop would test the same row for
                ' ever.
                Rp += 1
                Continue Do
            End If
            ' Lv1 keeps the short level before LevShToLong runs, so the next row is compared with
            ' the same short form. A new level costs 6 + 19 = 25 units before its first row.
            If Lv1 <> Level Then                    'new level heading
                Lv1 = Level
                LevShToLong(Level)
                If Trim(Level) = "" Then Level = "Level not set"
                Yadd = Yadd + 6
                If Ptf Then e.Graphics.DrawString(Level, FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd = Yadd + 19
            End If
            If Ptf Then
                BackgroundStrips(e, PmrgL, PmrgT + Yadd, Wid, 16)
                With LstV_Reg.Items(k)
                    Xc = PmrgL
                    If PfstCol > 0 Then e.Graphics.DrawString(Trim(.Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += PfstCol
                    e.Graphics.DrawString(Trim(.SubItems(Lnam).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += MxPlen
                    e.Graphics.DrawString(Trim(.SubItems(Lsex).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += MfCol
                    If JnrCol > 0 Then e.Graphics.DrawString(Trim(.SubItems(Ljnr).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += JnrCol
                    If RkyCol > 0 Then e.Graphics.DrawString(Trim(.SubItems(Lrok).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += RkyCol
                    If MemNumCol > 0 Then e.Graphics.DrawString(Trim(.SubItems(Lmem).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += MemNumCol
                    If MemRegCol > 0 Then e.Graphics.DrawString(Trim(.SubItems(Lchp).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += MemRegCol
                    e.Graphics.DrawString(Trim(.SubItems(Ltyp).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += ACtypCol
                    e.Graphics.DrawString(Trim(.SubItems(Lreg).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += ACregCol
                    e.Graphics.DrawString(Trim(.SubItems(Lmul).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += MultiCol
                    ' Only the exact text "Yes" prints as Active; anything else, blank included,
                    ' prints as Withdrawn.
                    If .SubItems(Lact).Text = "Yes" Then Str01 = "Active" Else Str01 = "Withdrawn"
                    e.Graphics.DrawString(Str01, FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += ActvCol
                    Str02 = Trim(.SubItems(Lhc1).Text)
                    ' "H/C" and "Ind" are printed as they stand; a blank or any other value prints
                    ' as "Full".
                    If Str02 = "H/C" Or Str02 = "Ind" Then Str01 = Str02 Else Str01 = "Full"
                    e.Graphics.DrawString(Str01, FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += Status1Col
                    If TeamWCol > 0 Then e.Graphics.DrawString(Trim(.SubItems(Lnat).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += TeamWCol
                    ' The level-2 and status-2 cells are both written inside this block, so their
                    ' layout follows Level2Col.
                    If Level2Col > 0 Then
                        Str01 = Trim(.SubItems(Lvl2).Text)
                        LevShToLong(Str01)
                        ' A level of "???" or blank becomes "  -". The status test below is then
                        ' skipped, so the status-2 cell also prints "  -".
                        If Trim(Str01) = "???" Or Trim(Str01) = "" Then Str01 = "  -"
                        e.Graphics.DrawString(Str01, FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += Level2Col
                        If Str01 <> "  -" Then
                            Str02 = Trim(.SubItems(Lhc2).Text)
                            If Str02 = "H/C" Or Str02 = "Ind" Then Str01 = Str02 Else Str01 = "Full"
                        End If
                        e.Graphics.DrawString(Str01, FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd) : Xc += Status2Col
                    End If
                    If BCnumCol > 0 Then e.Graphics.DrawString(Trim(.SubItems(Labc).Text), FntArial_09R, Brushes.Black, Xc, PmrgT + Yadd)
                End With
            End If
            ' Each pilot row takes 17 units.
            Yadd = Yadd + 17
            Rp += 1
            'Does another line fit onto current page ?
            If (PrintMaxHeight - Yadd) < 75 And Rp <= UBound(RegDat2) Then
                Yadd = Yadd + 20
                RestartHere = 1
                If Ptf Then Call PageContinued_On(e)
                PageCount = PageCount + 1
                ' A page that was only counted does not end the event; the next page starts at
                ' once at NxtPage with Yadd back at 0.
                If Not Ptf Then GoTo NxtPage
                If PageCount <= PrintLastPage Then
                    ' The next PrintPage event resumes at PointOfReEntry because RestartHere is 1.
                    e.HasMorePages = True           'OK so start another page
                    Exit Sub
                End If
                'Here if PrintLastPage has been exceeded
                If PrintCopy < PrintCopies Then
                    PrintCopy = PrintCopy + 1
                    PageCount = 1
                    RestartHere = 0
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                End If
                Exit Sub
            End If
        Loop

        ' The footer goes after the last row, 25 units lower, on the same page.
        Yadd = Yadd + 25         'move down sheet before printing footer
        FooterType = 1
        FooterOfst = 0
        CalcType = ""
        Call FooterBuild("")                        ' build footer for report
        Call FooterPrint(sender, e)

        ' Each copy ends with the footer. While copies remain, the counters are reset so the next
        ' PrintPage event begins the register again.
        PrintCopy = PrintCopy + 1
        RestartHere = 0
        PageCount = 1
        e.HasMorePages = (PrintCopy <= PrintCopies)
    End Sub

    ''' <summary>
    ''' Sets the column widths and the page orientation for the register, and sorts it by level
    ''' into RegDat2, ready for printing or previewing.
    ''' </summary>
    Private Sub PrepareRegisterPrint()
        ' OK is shared with the helpers called below, and the callers read it after this method
        ' returns.
        OK = True
        If LstV_Reg.Items.Count = 0 Then
            Msg_Text = "Nothing to output ..."
            Msg_Text &= "¦No pilots are registered yet."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            OK = False
            Exit Sub
        End If
        ReviewReportTitle("admin_txtpilotreg")
        SetOutputTitleText(Menu_TitleEdit)
        ' ReviewReportTitle may have set OK to False, and the print stops here.
        If OK = False Then Exit Sub
        ' Setting RestartHere to 0 makes the first page start with the title block, not a
        ' continuation header.
        RestartHere = 0
        ' Name length, column widths, total width and the sorted rows are worked out again on
        ' every print or preview, so they follow the current list and flags.
        GetMaxPnameLen()
        SetPrintColWidths()
        CalcTotalPrintWidth()
        Build_RegDat2()
        ' OK is set back to True at the end, so a value a helper left in OK does not stop the
        ' caller.
        OK = True
    End Sub

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles ToolStrip_Print.Click, Menu_Print.Click, Output_Print.Click, ToolStrip_PrintDialog.Click, Menu_Dialog.Click, Output_Dialog.Click
        PrepareRegisterPrint()
        If OK = False Then Exit Sub
        ' Only a caller whose text contains lowercase "dialog" gets the printer dialog.
        If sender.ToString.Contains("dialog") Then
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            ' Without a dialog, the job goes to the printer that GetDefaultPrinter returns.
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If
        Try
            ' Position 4 of Flags is passed on to PrintTheJob as it stands.
            If OK Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text &= "¦Unknown fault with Print system."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "E"
            ShowMessage(Me)
        End Try
    End Sub

    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles ToolStrip_Preview.Click, Menu_Preview.Click, Output_Preview.Click
        PrepareRegisterPrint()
        If OK = False Then Exit Sub

        ' The preview control renders PrintDocument1 through the same PrintPage handler, so all
        ' the page state above is used for the preview too.
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        Try
            Frm_PreviewSheet.ShowDialog()
            ' The value left in PreviewToPrint when the preview closes decides what is printed;
            ' any value other than these two prints nothing.
            Select Case PreviewToPrint
                Case "Default"                                  'default printer
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"                              'print with selection
                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
            End Select
        Catch ex As Exception
            PreviewFail(ex)
        End Try
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ReleaseCapture()        'register mouse action as no-longer-idle to prevent screen saver activation
        ' The counters are reset for every job, so a print that follows a preview starts again at
        ' page 1 and the first row.
        PageCount = 1
        RestartHere = 0
        Rp = 0

        ' SkipDialog works only once: it is cleared here, so the next job shows the dialog again
        ' unless a caller sets it.
        If SkipDialog Then
            SkipDialog = False
            Exit Sub
        End If

        With PrintDialog1
            .AllowPrintToFile = False
            .Document = PrintDocument1
            ' Any answer other than OK cancels the job before the first page is drawn.
            If .ShowDialog <> Windows.Forms.DialogResult.OK Then e.Cancel = True
        End With
    End Sub

    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Frm_PreviewSheet.StartTimer()
    End Sub
#End Region

#Region " Web page "
    ''' <summary>
    ''' Writes the register, as the CSV export lays it out, into an HTML table in the web store
    ''' folder as wregs_pilots.htm (the "wregs_" prefix is the web registration page type).
    ''' </summary>
    Private Sub Output_Web_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemWebPage.Click, Menu_WebPage.Click, OutputWeb.Click
        Dim i, j As Integer
        Dim Cell As String
        ReviewReportTitle("admin_txtpilotreg")
        SetOutputTitleText(Menu_TitleEdit)
        ' ReviewReportTitle can clear OK and end the export before any data is gathered.
        If Not OK Then Exit Sub
        ' TableRepData fills OutBlk; if it clears OK, no file is written.
        TableRepData()
        If Not OK Then Exit Sub
        GetStoredWSFpath()
        ' When no folder is stored, CreateNewWSFpath is tried. If the folder is still empty, the
        ' export stops without writing.
        If WebStoreFolder = "" Then CreateNewWSFpath(Cell)
        If WebStoreFolder = "" Then Exit Sub

        Dim Hm As New System.Text.StringBuilder
        Hm.Append("<html>" & vbCrLf & "<head>" & vbCrLf & "<meta charset=""utf-8"">" & vbCrLf)
        ' HtmlEncode escapes characters such as < and & in the title and in every cell, so the
        ' text cannot break the table markup.
        Hm.Append("<title>" & System.Net.WebUtility.HtmlEncode(RepNameUsr) & "</title>" & vbCrLf & "</head>" & vbCrLf)
        Hm.Append("<body style=""font-family: Verdana, Arial; font-size: 9pt"">" & vbCrLf)
        Hm.Append("<table cellpadding=""3"" cellspacing=""0"">" & vbCrLf)
        ' In OutBlk the second index runs over rows and the first over columns, so OutBlk(j, i) is
        ' column j of row i.
        For i = 0 To UBound(OutBlk, 2)
            Hm.Append("<tr>")
            For j = 0 To UBound(OutBlk, 1)
                Cell = OutBlk(j, i)
                ' The first cell of the first row is the title, drawn bold across 15 columns; Exit
                ' For skips the rest of that row.
                If i = 0 And j = 0 Then
                    Hm.Append("<td colspan=""15""><b>" & System.Net.WebUtility.HtmlEncode(Cell) & "</b></td>")
                    Exit For
                End If
                Hm.Append("<td>" & System.Net.WebUtility.HtmlEncode(Cell) & "</td>")
            Next j
            Hm.Append("</tr>" & vbCrLf)
        Next i
        Hm.Append("</table>" & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        FileTx(WebStoreFolder & "/wregs_pilots.htm", Hm.ToString)

        Msg_Text = "Web page created ..."
        Msg_Text &= "¦" & WebStoreFolder & "/wregs_pilots.htm"
        Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
        ShowMessage(Me)
    End Sub
#End Region

End Class
