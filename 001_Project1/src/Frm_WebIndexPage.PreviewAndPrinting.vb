Partial Public Class Frm_WebIndexPage
    Inherits System.Windows.Forms.Form


    Private Sub Btn_TestInBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PreviewIndexPage.Click, Menu_PreviewIndex.Click, Ctx_Preview.Click
        Dim q As Integer
        ' SaveStay can leave OK False, and then the browser test stops here.
        OK = True            'Don't save if check mark held down
        SaveStay(sender, e)
        If Not OK Then Exit Sub
        Dim p, m, HdrLen As Integer
        Dim LineStart, LineEnd As Integer
        Dim t As String
        ' CSng needs Hsize to hold a number, or this line throws before anything is measured.
        ' The result is the font's point size.
        Dim HeaderFont As System.Drawing.Font = New System.Drawing.Font("MS PGothic", CSng(Hsize), FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        'Check to see if there is a logo and then calculate header width
        HdrLen = 0
        ' The logo width is scaled by the zoom percentage and rounded half up. For example,
        ' 333 px at 50% gives 166.5 + 0.5, so Int returns 167. Bmap is read only when the
        ' label does not show the no-logo text.
        If Not Lab_ImageSize.Text = "No logo set ..." Then HdrLen = CInt(Int(0.5 + Bmap.Width * IndexLogoZoom / 100))
        ' Removing CR LF pairs and spaces tests whether the header has any other character. A
        ' blank header adds no width.
        t = Txt_PageHeader1.Text.Replace(vbCrLf, "")
        t = t.Replace(" ", "")
        Dim BrowsePage As String
        If t > "" Then
            ' The cleanup runs before measuring, so the width is taken from the cleaned text.
            CleanUp_Txt_PageHeader1dotText(sender, e)
            If q = 0 Then
                StrSize = TextRenderer.MeasureText(Txt_PageHeader1.Text, HeaderFont)
                m = StrSize.Width                       '= null header text or one line of header text
            Else
                For p = 0 To q
                    If p = 0 Then                       'Dealing with first or only line of text
                        LineStart = 1
                        LineEnd = InStr(2, Txt_PageHeader1.Text, vbCrLf)
                    ElseIf p < q Then                   'Any two-line or intermediate text lines
                        ' Adding 2 steps past the two-character vbCrLf to the first character
                        ' of the next line.
                        LineStart = LineEnd + 2
                        LineEnd = InStr(LineStart, Txt_PageHeader1.Text, vbCrLf)
                    Else                                'Dealing with last line of text
                        LineStart = LineEnd + 2
                        LineEnd = Len(Txt_PageHeader1.Text)
                    End If
                    t = Mid(Txt_PageHeader1.Text, LineStart, LineEnd - LineStart)
                    StrSize = TextRenderer.MeasureText(t, HeaderFont)
                    If StrSize.Width > m Then
                        m = StrSize.Width
                    End If
                    LineStart = LineEnd + 2
                Next
            End If
        End If
        ' The total is the logo width plus the widest header line, and it is compared with the
        ' 800 px page width.
        HdrLen += m
        'Now check the folder and file existence, and display the page if OK
        BrowsePage = WebStoreFolder & "/" & "Rbrowse.htm"
        If My.Computer.FileSystem.FileExists(BrowsePage) Then
            ' The width warning does not block anything. The page still opens after the
            ' message.
            If HdrLen > 800 Then
                Msg_Text = "Your page logo + header text may be too wide ..."
                Msg_Text = Msg_Text & "¦" & "The width of your logo plus the longest header text line is " & HdrLen & "px. This"
                Msg_Text = Msg_Text & "¦" & "is greater than the normal index page width (800px), and may need attention." & "¦"
                Msg_Text = Msg_Text & "¦" & "Try splitting the header text into several shorter sections using the Enter key."
                Msg_Text = Msg_Text & "¦" & "You may also need to set a different logo size to match the revised header text."
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
                ShowMessage(Me)
            End If
            OpenWithHost(BrowsePage)
        Else
            Msg_Text = "Index page filename ...?" & "¦"
            Msg_Text = Msg_Text & "Either this Web Store Folder has Not been established Or a web"
            Msg_Text = Msg_Text & "¦" & "Index Page With this filename isn't available in the target folder." & "¦"
            Msg_Text = Msg_Text & "¦" & "To review this Index Page the designated Web Store Folder must"
            Msg_Text = Msg_Text & "¦" & "exist in your computer with this Index Page filed in it before the"
            Msg_Text = Msg_Text & "¦" & "page itself and the list of linked items can be shown." & "¦"
            Msg_Text = Msg_Text & "¦" & "Tip:  If your Web Store Folder is already established, make a small"
            Msg_Text = Msg_Text & "¦" & "change in this form, for example change the index page filename,"
            Msg_Text = Msg_Text & "¦" & "then save the revised setup and try again."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
        End If
    End Sub

    Private Sub Menu_seqlocking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_seqlocking.Click, ToolStrip_seqlocking.Click
        Frm_SequenceLocking.ShowDialog()
    End Sub

    Private Sub Btn_WebSysOverview_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_WebSys.Click, Ctx_MenuWebSystemOverview.Click
        ShowHelpPage(Me.Name.ToString & "0")                  'System general info 
    End Sub

    Private Sub HelpSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Help.Click, HelpSystemToolStripMenuItem.Click
        ShowHelpPage(Me.Name.ToString & "1")                  'Full help 
    End Sub

    Private Sub Output_WebFilesManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Upload.Click, ToolStrip_Upload.Click
        SaveStay(sender, e)
        GetMyPosition(Me)
        Frm_WebUploadManager.ShowDialog()
    End Sub

    Private Sub PrintDocument1_Print(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim s As String
        Dim PhysX As Integer
        Dim PhysY As Integer               'Variables used to generate page positioning on the report
        Dim moredata As Boolean
        Dim Rptnum As String
        ' Both values are horizontal offsets from PmrgL. 20 indents the descriptions and 370
        ' starts the filename column.
        PhysX = 20 : PhysY = 370 : moredata = False      'X & Y coordinates to place pages within printed report
        Xadd = 0 : Yadd = 0
        Ptf = True
        'Setup page title data 
        Select Case RestartHere
            Case 0
                PageCount = 1
                Page_Logo(sender, e)                        'Show the userdefined index page logo
            Case 1
                If Ptf Then PageContinued_From(e)
                Yadd = Yadd + 35
                GoTo 1015
            Case Else
                PageContinued_From(e)
                Yadd = Yadd + 35
                If S_Cnt >= F_Cnt Then GoTo 2150        'The break came after the last linked row
                GoTo 1258
        End Select
        e.Graphics.DrawString("Reference List of DRARATIA Web Filenames", FntArial_14B, Brushes.Black, PmrgL, PmrgT)
        'Show the file identity
        Yadd = Yadd + 32
        e.Graphics.DrawString("This contest file:", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 16
        e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_11R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 35
        'Get to work and generate the first table header rows for all judge files for each comp ors sequence
        Rptnum = "Web filenames in DRARATIA are automatically created using standard prefixes to"
        e.Graphics.DrawString(Rptnum, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 14
        Rptnum = "which the sequence number(s) and file suffix "".htm"" are concatenated:"
        e.Graphics.DrawString(Rptnum, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        'Reporting sequence info
        Yadd = Yadd + 20
        Rptnum = "For single-sequence results files:"
        e.Graphics.DrawString(Rptnum, FntArial_08I, Brushes.Black, PmrgL + PhysX, PmrgT + Yadd)
        Rptnum = "results_seq01"
        e.Graphics.DrawString(Rptnum, FntArial_08R, Brushes.Black, PmrgL + PhysY, PmrgT + Yadd)
        Yadd = Yadd + 17
        Rptnum = "For multi-sequence results files with linked sequences 01, 02 etc:"
        e.Graphics.DrawString(Rptnum, FntArial_08I, Brushes.Black, PmrgL + PhysX, PmrgT + Yadd)
        Rptnum = "results_seq01seq02"
        e.Graphics.DrawString(Rptnum, FntArial_08R, Brushes.Black, PmrgL + PhysY, PmrgT + Yadd)
        Yadd = Yadd + 17
        Rptnum = "For sub-sequence results files linked to the above:"
        e.Graphics.DrawString(Rptnum, FntArial_08I, Brushes.Black, PmrgL + PhysX, PmrgT + Yadd)
        Rptnum = "results_seq01 ... results_seq02 etc."
        e.Graphics.DrawString(Rptnum, FntArial_08R, Brushes.Black, PmrgL + PhysY, PmrgT + Yadd)
        Yadd = Yadd + 17
        Rptnum = "For Team results files that have linked sequences:"
        e.Graphics.DrawString(Rptnum, FntArial_08I, Brushes.Black, PmrgL + PhysX, PmrgT + Yadd)
        Rptnum = "team_seq01seq02"
        e.Graphics.DrawString(Rptnum, FntArial_08R, Brushes.Black, PmrgL + PhysY, PmrgT + Yadd)
        Yadd = Yadd + 17
        Rptnum = "For FPS or Raw-Score Pilots Marks Check Sheets:"
        e.Graphics.DrawString(Rptnum, FntArial_08I, Brushes.Black, PmrgL + PhysX, PmrgT + Yadd)
        Rptnum = "pilot_p007seq03 (pilot registration number + sequence number)"
        e.Graphics.DrawString(Rptnum, FntArial_08R, Brushes.Black, PmrgL + PhysY, PmrgT + Yadd)
        Yadd = Yadd + 17
        Rptnum = "For all judges single sequence FPS Analysis pages:"
        e.Graphics.DrawString(Rptnum, FntArial_08I, Brushes.Black, PmrgL + PhysX, PmrgT + Yadd)
        Rptnum = "JdgAn_seq01j02 (sequence number + Judge registration number)"
        e.Graphics.DrawString(Rptnum, FntArial_08R, Brushes.Black, PmrgL + PhysY, PmrgT + Yadd)
        Yadd = Yadd + 35
        RestartHere = 1
        'Reporting the Comp & Judges Rep title and descriptor.. 
        Rptnum = "The web results filenames auto-generated by this DRARATIA contest file:"
        e.Graphics.DrawString(Rptnum, FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 23
        'create a list of filenames actually used in this contest file
        RptNo = 1                                                   'Class report number 
        RepSfx = ""                                                 'Filename suffix string
        ' SeqData runs only on the pass that starts from the title page. Resumed pages do not
        ' call it again.
        SeqData()                                                   'Get comp sequence data
1015:       Rbrowse = "report" & RptNo.ToString.PadLeft(3, "0"c) & "_"  'File prefix for class #
        ' Reports are read in order from 1, and the first one with an empty title ends the
        ' list.
        If GetX(Rbrowse & "title") = "" Then GoTo 1554
        e.Graphics.DrawString("Report #" & RptNo & ":", FntArial_08R, Brushes.Black, PmrgL + PhysX, PmrgT + Yadd)
        Rptnum = GetX(Rbrowse & "title")
        e.Graphics.DrawString(Rptnum, FntArial_08R, Brushes.Black, PmrgL + 85, PmrgT + Yadd)
        RepSfx = ""
        Dim MultiStats As String = GetX(Rbrowse & "seqs")           'Get seqs processed in each report from db table 
        s = ""
        ' The seqs string holds two-character sequence numbers. After the loop F_Cnt is the
        ' count plus 1, so "0102" leaves F_Cnt = 3, and F_Cnt <= 2 means at most one sequence.
        For F_Cnt = 1 To Len(MultiStats) / 2
            Rptnum = Trim(Mid(MultiStats, 1 + (F_Cnt - 1) * 2, 2))  'sequence to process
            RepSfx &= "seq" & Rptnum                                'build the RepSfx string
        Next
        MultiStats = ""
        RepSfx = "results_" & RepSfx & ".htm"
        If F_Cnt <= 2 Then
            RepSfx &= "   (single sequence)"
            Rptnum = SeqDesc(8, Val(Mid(RepSfx, 12, 2)))
            ' SeqDesc(8, ...) returning "N" is shown as unlocked, and any other value as
            ' locked.
            If Rptnum = "N" Then
                s = "Unlocked"
            Else
                s = "Locked"
            End If
        Else
            RepSfx &= "   (multi sequence)"
        End If
        e.Graphics.DrawString(RepSfx, FntArial_08R, Brushes.Black, PmrgL + PhysY, PmrgT + Yadd)
        ' s is still empty for a multi-sequence report, so its heading row shows no status.
        ' Each linked row below shows its own.
        e.Graphics.DrawString(s, FntArial_08I, Brushes.Black, PmrgL + PhysY + 250, PmrgT + Yadd)
        'NOW CHECK FOR WHETHER THE ROW COUNT IS GREATER THAN 37 LINES
        Yadd = Yadd + 16
        ' The row limit keeps 135 units above the bottom margin clear for the footer, which is
        ' drawn at Pheight - PmrgB - 75.
        If Yadd > Pheight - PmrgB - 135 Then 'Ensure space for total lines at the foot 
            'We have too many lines, so break to a new page
            Yadd = Yadd + 25
            If Ptf Then PageContinued_On(e)
            PageCount = PageCount + 1
            ' RestartHere is 1 here: a single-sequence report is done, so the next page starts at the
            ' next report; a multi-sequence one starts again with its heading above its linked rows.
            If F_Cnt <= 2 Then RptNo += 1
            moredata = True : GoTo 8193         '....... to get a new page
        End If
        If F_Cnt > 2 Then
            ' Setting RestartHere to 2 makes a page break inside the linked rows resume at
            ' 1258 with the saved S_Cnt.
            S_Cnt = 1 : RestartHere = 2
1258:           e.Graphics.DrawString("and", FntArial_07I, Brushes.Black, PmrgL + PhysY + 10, PmrgT + Yadd + 1.8)
            ' Linked row S_Cnt takes the S_Cnt'th sequence of the seqs string.
            Rptnum = "results_seq" & Mid(GetX(Rbrowse & "seqs"), 2 * S_Cnt - 1, 2) & ".htm"
            s = SeqDesc(8, Val(Mid(Rptnum, 12, 2)))
            If s = "N" Then
                s = "Unlocked"
            Else
                s = "Locked"
            End If
            e.Graphics.DrawString(Rptnum, FntArial_08R, Brushes.Black, PmrgL + PhysY + 35, PmrgT + Yadd)
            e.Graphics.DrawString(s, FntArial_08I, Brushes.Black, PmrgL + PhysY + 250, PmrgT + Yadd)
            S_Cnt += 1             ' index       
            Yadd = Yadd + 16 'Advance by one row width 
            'NOW CHECK FOR WHETHER THE X ROW COUNT IS GREATER THAN 37 LINES
            If Yadd > Pheight - PmrgB - 135 Then 'Ensure space for total lines at the foot 
                'We have too many lines, so break to a new page
                Yadd = Yadd + 25
                PageContinued_On(e)
                PageCount = PageCount + 1
                moredata = True : GoTo 8193         '....... to get a new page
            End If
            ' With F_Cnt equal to the count plus 1, rows are printed for S_Cnt 1 up to the
            ' count. For example, "0102" prints seq01 and seq02.
            If S_Cnt >= F_Cnt Then GoTo 2150    'End of reporting sequence linked items
            GoTo 1258
        End If
2150:       Yadd = Yadd + 3
        ' Setting RestartHere back to 1 makes a later break resume at the next report, not
        ' inside the finished one.
        RptNo += 1
        RestartHere = 1
        GoTo 1015           'Process the next CLass
1554:       e.Graphics.DrawString("No more stored Reports in this DRARATIA contest file.", FntArial_08B, Brushes.Black, PmrgL, PmrgT + Yadd + 25)
8193:       'Now end of printing data . .  . do the next page type tags. 
        FooterType = 1 : FooterOfst = 0 : CalcType = ""
        'Normal footer text is printed here fixed at the bottom of the page
        Yadd = Pheight - PmrgB - 75
        FooterBuild("")
        FooterPrint(sender, e)                              'Build and print the sheets footer
        'Now test for more data and set the moredata flag accordingly
        If Not moredata Then    'extent of data
            e.HasMorePages = False
            ' Resetting here lets the next run start at the title page, even if BeginPrint is
            ' bypassed.
            RestartHere = 0
        Else
            e.HasMorePages = True                           'Otherwise footer and new page
        End If
    End Sub

    Private Sub WebFilenames_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_PrintFilenames.Click, Ctx_MenuPrintFilenames.Click
        SaveStay(sender, e)
        SetPortrait(PrintDocument1)
        OK = True        'Selects currently selected printer if check mark is pressed
        RepNameDef = "Web filenames report"
        ' The fourth character of Flags is passed as the preview, print or print-to-disk
        ' choice.
        PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False) 'Preview, print or print to disk....
    End Sub

    Public Sub WebFilenames_Preview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_PrevFilenames.Click, Ctx_MenuPreviewFilenames.Click
        'Either invoke a preview (call from another sub) or preview and print
        If Me.Visible Then SaveStay(sender, e)
        SetPortrait(PrintDocument1)
        OK = True        'Selects currently selected printer if check mark is pressed
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        RepNameDef = "Web Index Page Report"
        Try
            Frm_PreviewSheet.ShowDialog()                                    'Where timer clicks pass control to this
            Select Case PreviewToPrint
                Case "Default"
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    ' The job prints only when OK is still set, and it uses the printer
                    ' settings held in Pset.
                    If OK Then PrintDocument1.PrinterSettings = Pset.PrinterSettings : PrintDocument1.Print()
            End Select
        Catch ex As Exception
            PreviewFail(ex)
        End Try
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        'Clear the left mouse key if it was used to activate printing:  Prevents random screen selection
        ReleaseCapture()
        ' Every print or preview pass starts from the title page. Without this, a print after
        ' a preview would resume wherever the preview stopped.
        RestartHere = 0
        If SkipDialog Then                                    'Skipping selection of printer
            ' SkipDialog applies to one job only, so the following job shows the printer
            ' dialog again.
            SkipDialog = False
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                ' Cancelling the dialog cancels the whole print job.
                If .ShowDialog <> DialogResult.OK Then e.Cancel = True
            End With
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        ' The preview sheet's timer is restarted after every run, whether it was a preview or
        ' a real print.
        Frm_PreviewSheet.StartTimer()
    End Sub

End Class
