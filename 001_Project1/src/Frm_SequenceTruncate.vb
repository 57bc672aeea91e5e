Public Class Frm_SequenceTruncate
    Friend Pdata(0) As String
    Friend Kfacts(20) As Integer
    Friend SeqFigs, SeqNum, TruncFigs, RestartHere, Pilots, Ploop As Integer
    Friend Plines(0) As Integer
    Friend OldXloc, OldYloc As Integer


    Private Sub Frm_SequenceTruncate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim T1, T2 As String
        Dim M, N As Integer
        Dim Lkey As String
        OldXloc = Xloc : OldYloc = Yloc
        LocateForm(Me, Xloc, 70, Yloc, 35)                                                  ' Locate the form on-screen
        RepNameDef = "Sequence Truncation Report"
        SeqData()
        ' Characters 4-5 of the displayed sequence text; Val gives 0 if they aren't digits.
        SeqNum = Val(Mid(Frm_KfactorsAndPenalties.ComboSeq.Text, 4, 2))                     ' Get the number of the displayed sequence
        ' A "<seq01_active>" key in DraratiaCtx is taken as proof that sequences exist.
        M = InStr(DraratiaCtx, "<seq01_active>")
        If M < 1 Then                                                                       ' Sequences haven't been established yet
            Msg_Text = "Can't do this ..."
            Msg_Text = Msg_Text & "¦There are no sequences established yet!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            ' Exit Sub after Close keeps the rest of Load from running.
            Me.Close()
            Exit Sub
        End If
        Lkey = "seq" & SeqNum.ToString.PadLeft(2, "0") & "_"
        T1 = GetX(Lkey & "level")
        Lab_SeqName.Text = T1 + " - " + GetX(Lkey & "title")
        T2 = GetX(Lkey & "knownkfacts")
        SeqFigs = 0                                                                         ' Find how many figures are set-up K's 
        ' The known K's are 3-character fields for up to 20 figures; counting stops at the first
        ' blank field, so a gap ends the sequence.
        For M = 1 To 20
            If Trim$(Mid(T2, 1 + ((M - 1) * 3), 3)) > "" Then
                SeqFigs += 1
            Else : Exit For
            End If
        Next
        If SeqFigs = 0 Then
            Msg_Text = "Can't do this ..."
            Msg_Text = Msg_Text & "¦There aren't any figure K's set-up for this sequence!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Me.Close()
            Exit Sub
        End If
        Combo_FirstFig.Items.Clear() : Combo_LastFig.Items.Clear()
        For N = 1 To SeqFigs                                                                ' Set the combo-boxes
            ' The first-figure list stops one short of the last figure, unless there is only one.
            If N < SeqFigs Or SeqFigs = 1 Then Combo_FirstFig.Items.Add(" " & N)           ' Set the FirstFig list
            Combo_LastFig.Items.Add(" " & N)                                                ' Set the LastFig list
        Next

        Combo_FirstFig.SelectedIndex = 0
        Combo_LastFig.SelectedIndex = 0
        Combo_Pilots.Items.Clear()
        GetKfactors()
        Call DoFlagSettings()

        ' Setting SelectedIndex above already raises the change handlers before GetKfactors fills
        ' Kfacts; the Shown call runs them again with the loaded K's. PilotsAffected removes this
        ' handler so it fires only once.
        AddHandler Me.Shown, AddressOf Me.PilotsAffected                                    ' Call PilotsAffected on form-loading 
    End Sub
    Private Sub DoFlagSettings()
        GetxFlags()                                                                         ' Get Settings from DraratiaCtx
        ' Any character other than "N" at position 71, blank included, counts as on.
        If Mid(Flags, 71, 1) <> "N" Then                                                    'Print highlighter is on 
            ToolStrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            ToolStrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If
        SetTheHeaderStripColours(Me)                                                        ' Set the header-strip colours
    End Sub

    Private Sub PilotsAffected(sender As Object, e As EventArgs) Handles Combo_FirstFig.SelectedIndexChanged, Combo_LastFig.SelectedIndexChanged
        ' Room for 250 pilots; each call rebuilds the list from scratch and slot 0 stays unused.
        ReDim Pdata(250)
        Me.Refresh()
        RemoveHandler Me.Shown, AddressOf Me.PilotsAffected                                 ' Call PilotsAffected on form-loading 
        Lab_ReadingMarks.Text = "Reading" & vbCrLf & "Pilots marks"
        Lab_ReadingMarks.BackColor = Color.Red
        Lab_ReadingMarks.Visible = True
        Lab_ReadingMarks.BringToFront()
        Lab_ReadingMarks.Refresh()
        Combo_Pilots.Items.Clear()
        Lab_PilotsAffected.Text = "No Pilots affected"
        Dim Mkeysp As String
        Dim N As Integer = 0
        Mkeysp = "<marks_" & SeqNum.ToString.PadLeft(2, "0") & "p"                          'This is the keyword base we use to check, Pp (marks pilot level)
        For Pcount = 1 To PilotCount
            ' The key looks like "<marks_03p007" for sequence 3, pilot 7.
            If InStr(DraratiaCtx, Mkeysp & Pcount.ToString.PadLeft(3, "0")) > 0 Then            ' Found a pilot with marks entered                
                N += 1
                Pdata(N) = Pcount.ToString.PadLeft(3, "0") + "  " + GetxSomeName("pilot", Pcount)
            End If

        Next Pcount
        Lab_PilotsAffected.Text = N & " Pilots will be affected:"
        Lab_PilotsAffected.Refresh()
        ' Shrinking to N makes UBound(Pdata) the pilot count used by the delete routine.
        ReDim Preserve Pdata(N)
        If N > 0 Then
            ' Entries start with the zero-padded pilot number, so the sort is by pilot number; the
            ' empty slot 0 sorts ahead of them and is skipped when filling the list.
            Array.Sort(Pdata)
            For M = 1 To N
                Combo_Pilots.Items.Add(Pdata(M))
            Next
            Combo_Pilots.SelectedIndex = 0
            Combo_Pilots.Enabled = True
            Menu_DelFigs.Enabled = True
        Else : Combo_Pilots.Enabled = False
            Menu_DelFigs.Enabled = False
        End If
        Lab_ReadingMarks.Visible = False
        NewKtotal(sender, e)
    End Sub

    Private Sub GetKfactors()                                                               ' Puts the K-factors from the K-factor form into the array Kfacts
        Dim N As Int32
        For Each ctl In Frm_KfactorsAndPenalties.Kf_Panel.Controls
            If ctl.Name.StartsWith("Txt_Kf") Then
                ' The last two characters of the box name give the figure number, which indexes
                ' Kfacts (0 to 20).
                N = Val(Microsoft.VisualBasic.Right(ctl.Name, 2))
                Kfacts(N) = Val(ctl.text)
            End If
        Next
    End Sub

    Private Sub NewKtotal(sender As Object, e As EventArgs) Handles Combo_FirstFig.SelectedIndexChanged, Combo_LastFig.SelectedIndexChanged
        ' Val skips the leading space each combo item carries.
        If Val(Combo_FirstFig.SelectedItem) > Val(Combo_LastFig.SelectedItem) Then          ' Can't continue if first figure is more that last one 
            Combo_FirstFig.ForeColor = Color.White
            Combo_FirstFig.BackColor = Color.Red
            Combo_LastFig.ForeColor = Color.White
            Combo_LastFig.BackColor = Color.Red
            Lab_NewTotalK.Text = ".."
        Else
            Combo_FirstFig.ForeColor = Color.Black
            Combo_FirstFig.BackColor = Color.Honeydew
            Combo_LastFig.ForeColor = Color.Black
            Combo_LastFig.BackColor = Color.Honeydew
            Dim Totk As Integer = 0
            ' Sums every K outside the chosen range. Example: K's 10, 20, 30, 40 with range 2 to 3
            ' gives 50.
            For N = 1 To 20
                If N < Val(Combo_FirstFig.SelectedItem) Then Totk += Kfacts(N)
                If N > Val(Combo_LastFig.SelectedItem) Then Totk += Kfacts(N)
            Next
            Lab_NewTotalK.Text = Totk
        End If

    End Sub
    Private Sub ShowOutputMenu(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Btn_Output.MouseMove
        If OutputMenu.Visible = False Then                                                  'Popup window isn't visible so show it and add leave handler
            OutputMenu.Show(Btn_Output, 0, 0)
            ' The Visible test stops MouseMove from adding the leave handler again while the menu
            ' is open; HideOutputMenu removes it each time.
            AddHandler OutputMenu.MouseLeave, AddressOf HideOutputMenu
        End If
    End Sub
    Private Sub HideOutputMenu(sender As Object, e As System.EventArgs)                     'Popup window is showing so re-hide it and logout leave handler
        RemoveHandler OutputMenu.MouseLeave, AddressOf HideOutputMenu
        OutputMenu.Hide()
    End Sub

    Private Sub Btn_Delete_Click(sender As Object, e As EventArgs) Handles Btn_Delete.Click, Menu_DelFigs.Click
        Call CheckFirstLastFigs()
        If Not OK Then Exit Sub
        ' A total of 0 is taken to mean no figures would remain.
        If Lab_NewTotalK.Text = "0" Then
            Msg_Text = "No no no ..."
            Msg_Text = Msg_Text & "¦You can't delete all the figures - at least one must remain!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If
        Msg_Text = "Be careful please!"
        Msg_Text = Msg_Text & "¦DRARATIA will make a time-stamped Back-Up before carrying out this task.¦"
        Msg_Text = Msg_Text & "¦If you need to re-instate these figures you can close this contest file,"
        Msg_Text = Msg_Text & "¦open the Back-Up and re-name it with the original contest file name.¦"
        Msg_Text = Msg_Text & "¦Are you certain you want to do this?"
        Msg_BtnTxt = "Yes¦No"
        Msg_BtnDlg = "YN"
        Msg_Type = "E"
        If ShowMessage(Me) <> "Y" Then Exit Sub
        Dim Seqstring, Tstrng, Bstring, Mstring As String
        Dim Mfirst, Mlast As Integer
        Dim Knew(20) As String
        Dim Plines(15) As String
        Dim lns As String
        Dim Ploop, Knum, Fnum, Lnum, Lcount, M, N, P2 As Integer
        Mfirst = Combo_FirstFig.SelectedItem
        Mlast = Combo_LastFig.SelectedItem
        ' Figures before the range keep their slots; the next loop shifts the ones after the range
        ' down. Example: six figures, deleting 2 to 3, gives Knew = K1, K4, K5, K6 and leaves
        ' slots 5 to 20 empty, which blanks those boxes below.
        For Fnum = 1 To 20                                                                  ' Set up the beginning figures in the Knew array
            If Fnum < Mfirst Then
                Knew(Fnum) = Kfacts(Fnum)
            Else : Exit For
            End If
        Next
        Knum = Fnum - 1
        For Lnum = Fnum To 20                                                               'Put the last figures intothe Knew array
            ' Only non-zero K's are moved, so unused trailing slots never become figures.
            If Lnum > Mlast And Kfacts(Lnum) > 0 Then
                Knum += 1
                Knew(Knum) = Kfacts(Lnum)
            End If
        Next
        Lab_ReadingMarks.Text = "Updating ..."
        Lab_ReadingMarks.Visible = True
        ' The backup is taken before the K boxes or any marks change, so it holds the file as it
        ' was.
        MakeCtxBackup()                                                                     ' Make a Back-Up before continuing
        For Each ctl In Frm_KfactorsAndPenalties.Kf_Panel.Controls                          ' Reset all the K-factors on the screen
            If ctl.Name.startsWith("Txt_Kf") Then
                Fnum = Val(Microsoft.VisualBasic.Right(ctl.Name, 2))
                ctl.text = Knew(Fnum)
                ctl.Refresh()
            End If
        Next
        Frm_KfactorsAndPenalties.Lab_Total.Text = Lab_NewTotalK.Text                        'Set the total K from the K factors
        Dim Mkeysp, Tkeyp As String                                                         ' Set all the pilots net marks
        Dim P1 As Integer

        Mkeysp = "<marks_" & SeqNum.ToString.PadLeft(2, "0") & "p"                          'This is the keyword base we use to check, Pp (marks pilot level)

        ' UBound(Pdata) is the pilot count left by the last PilotsAffected run; with none affected
        ' it is 0 and no marks are touched.
        For Ploop = 1 To UBound(Pdata)                                                      ' Check each Pilot with entered marks               
            Tkeyp = Mkeysp & Microsoft.VisualBasic.Left$(Pdata(Ploop), 3)

            ReDim Plines(15)                                                                  ' Get all the lines together that relate to this Pilot 
            P1 = InStr(Lnum, DraratiaCtx, Tkeyp)                                                ' Find this Pilot lines
            ' The span runs from this pilot's first key to the end of the line holding the last
            ' one, so this pilot's lines are expected to sit together in DraratiaCtx.
            M = P1
            Do
                N = InStr(M + 1, DraratiaCtx, Tkeyp)
                If N > 0 Then
                    M = N
                Else
                    Exit Do
                End If
            Loop
            P2 = InStr(M, DraratiaCtx, vbCrLf) + 2
            Seqstring = Mid(DraratiaCtx, P1, (P2 - P1))                                         ' Have the lines we're interested in now
            Lnum = 0
            ' Each piece keeps its trailing CRLF so it can go straight back into DraratiaCtx. Plines
            ' has room for 15 lines per pilot.
            Do                                                                              ' NOTE that LNUM starts at ZERO here!
                Fnum = InStr(1, Seqstring, vbCrLf)
                Lnum += 1
                Plines(Lnum) = Mid(Seqstring, 1, Fnum + 1)                                  ' Put this line into the Pilot's lines
                Seqstring = Microsoft.VisualBasic.Right(Seqstring, Len(Seqstring) - Fnum - 1) ' Lose the current line
            Loop Until Seqstring = ""
            ReDim Preserve Plines(Lnum)                                                     ' Have the Pilot's lines loaded.


            For Lcount = 1 To Lnum
                ' Each mark line is the 13-character pilot key, four kept characters at 14-17,
                ' then 20 two-character marks from position 18, then a 38-character tail ending in
                ' the line break. Example: deleting figures 2 to 3 keeps chars 18-19 for figure 1
                ' and joins figure 4 onward from char 24.
                Tstrng = Mid(Plines(Lcount), 18, (Mfirst - 1) * 2)                          ' VB thinks the numbering is zero-based but we're not!
                Bstring = Trim(Mid(Plines(Lcount), 18 + Mlast * 2, 40 - (Mlast * 2)))
                Mstring = Tstrng & Bstring
                lns = Microsoft.VisualBasic.Right(Plines(Lcount), 38)
                ' The rebuilt line keeps the 17-character prefix and pads the mark field back to
                ' 40, so the tail sits at the same offset as before.
                Seqstring = Tkeyp & Mid(Plines(Lcount), 14, 4) & Mstring.PadRight(40) & lns
                Plines(Lcount) = Seqstring
            Next
            For Fnum = 1 To Lnum                                                            ' Now put these Pilot's lines back in the main-Draratia file
                ' A line is matched by its first 17 characters, so the key plus the four
                ' characters after it must pick out one line; Replace swaps every copy of the old
                ' line text.
                P1 = InStr(DraratiaCtx, Microsoft.VisualBasic.Left(Plines(Fnum), 17))           ' Find this line
                M = InStr(P1 + 1, DraratiaCtx, vbCrLf)
                Seqstring = Mid(DraratiaCtx, P1, (M - P1)) & vbCrLf
                DraratiaCtx = DraratiaCtx.Replace(Seqstring, Plines(Fnum))
            Next Fnum
        Next Ploop

        ' This runs after the mark lines are rewritten and before the save, so the saved file
        ' holds the new K's and the adjusted marks together.
        Frm_KfactorsAndPenalties.UpdateToDraratiaCtx(sender, e)                                 ' Calling this one will update any Pilots marks just entered
        Call SaveCtxFile()
        Lab_ReadingMarks.Text = "Update" & vbCrLf & "completed"
        Lab_ReadingMarks.BackColor = Color.Green
        Lab_ReadingMarks.Refresh()
        ' Keeps the green label visible for a second before closing; the form does not respond
        ' meanwhile.
        Threading.Thread.Sleep(1000)
        Me.Close()

    End Sub

    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click
        Frm_UserSettings.ShowDialog()
        SetTheHeaderStripColours(Me)
    End Sub
    Private Sub Backup_ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Backup_ToolStripMenuItem.Click, Menu_Backup.Click
        MakeCtxBackup()
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPageSizeAndMarginsToolStripMenuItem.Click, Menu_Margins.Click
        Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs)
    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles ToolStripLogo.Click, Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub
    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles ToolStrip_Highlight.Click, Menu_Highlight.Click
        Call Highlighter_Setting()
        Call DoFlagSettings()
    End Sub
    Private Sub CheckFirstLastFigs()
        OK = True
        If Val(Combo_LastFig.SelectedItem.ToString) < Val(Combo_FirstFig.SelectedItem.ToString) Then
            Msg_Text = "Can't do this ..."
            Msg_Text = Msg_Text & "¦The first figure number can't be more than the last!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            OK = False
        End If
    End Sub
    Private Sub Help_Click(sender As Object, e As System.EventArgs) Handles HelpSystemToolStripMenuItem.Click, Menu_Info.Click
        'We show the infoButton
        Xinf = Me.Left + Me.Width                                                           'Set the location of the info form
        Yinf = Me.Top
        ShowHelpPage(Me.Name.ToString)                                                      'Set the Help page to be shown in the object
    End Sub


    Private Sub PrintDocument1_Print(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Pstrng1, Pstrng2 As String
        Xadd = 0 : Yadd = 0
        PrintBGthisline = False                                                             'Reset whether we print a BackGd highlighter for tis line

        ' RestartHere carries state between PrintPage calls: 0 draws the report header, 1 a
        ' continuation note. Case 0 sets it to 1 so later pages skip the header.
        Select Case RestartHere

            Case 0                                                                          'This is a fresh print run
                Call Page_Logo(sender, e)
                e.Graphics.DrawString(RepNameDef, FntArial_14B, Brushes.Black, PmrgL, PmrgT)
                Yadd += 24
                e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 25
                e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
                e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
                Yadd += 14
                e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
                e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)

                Yadd += 28
                ' Example: figures 2 to 4 gives 3.
                TruncFigs = Val(Combo_LastFig.SelectedItem.ToString) - Val(Combo_FirstFig.SelectedItem.ToString) + 1
                If TruncFigs > 1 Then
                    Pstrng1 = "The " & Lab_SeqName.Text & " sequence is to have figures " & Combo_FirstFig.SelectedItem.ToString & " to " & Combo_LastFig.SelectedItem.ToString & " deleted,"
                    Pstrng2 = "leaving " & SeqFigs - TruncFigs & " figures remaining from the original " & SeqFigs & " with revised Total K = " & Lab_NewTotalK.Text
                Else
                    Pstrng1 = "The " & Lab_SeqName.Text & " sequence is to have figure " & Combo_FirstFig.SelectedItem.ToString & " deleted,"
                    Pstrng2 = "which will leave " & SeqFigs - 1 & " figures remaining from the original " & SeqFigs & " with revised Total K = " & Lab_NewTotalK.Text
                End If
                e.Graphics.DrawString(Pstrng1, FntArial_09R, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 16
                e.Graphics.DrawString(Pstrng2, FntArial_09R, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 28
                Pilots = Combo_Pilots.Items.Count()
                If Pilots = 0 Then
                    Pstrng1 = "There are no Pilots with marks entered that are affected by this operation."
                    e.Graphics.DrawString(Pstrng1, FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
                    ' With no pilots the pilot loop below is skipped and the footer goes on this
                    ' page.
                    Exit Select                                                             'Everthing drawn on this page
                End If
                Pstrng1 = "The following " & Pilots & " Pilots have marks entered that will be adjusted when these figures are deleted:"
                e.Graphics.DrawString(Pstrng1, FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 23
                Ploop = 1
                RestartHere = 1

            Case 1                                                                          'Restarting parts way through the drawn lines: add a header
                e.Graphics.DrawString("(continued from previous page)", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 35
        End Select


        If Pilots > 0 Then
            Do Until Ploop > Pilots
                Call BackgroundStrips(e, PmrgL + 45, PmrgT + Yadd, 250, 16)                 ' Do highlighter
                ' Ploop is 1-based while the combo items are 0-based.
                e.Graphics.DrawString(Combo_Pilots.Items(Ploop - 1), FntArial_10R, Brushes.Black, PmrgL + 50, PmrgT + Yadd)
                Yadd += 17
                Ploop += 1
                ' The check runs after each line; the 70
                ' leaves room for the continuation note.
                If Yadd + 70 > PrintMaxHeight Then                                          'Reached the bottom of the page.
                    Yadd += 20
                    e.Graphics.DrawString("(continued on next page)", FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
                    e.HasMorePages = True
                    Exit Sub
                End If

            Loop
        End If

        FooterType = 1                                                                     'We set-up LeftString as calculated figure - total K value
        FooterOfst = 0                                                                     'Offset of 0
        CalcType = ""

        Yadd += 17                                                                          'Line spaced below last line of report text
        FooterBuild("")
        FooterPrint(sender, e)

        e.HasMorePages = False
        RestartHere = 0                                                                     'We are at be beginning of the page
    End Sub                                                                                 'The report body printed ok

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Output_Print.Click, Menu_Print.Click, PrintToolStripMenuItem.Click
        Call CheckFirstLastFigs()
        If Not OK Then Exit Sub

        SetPortrait(PrintDocument1)
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        RestartHere = 0
        PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
    End Sub

    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Output_Preview.Click, Menu_Preview.Click, PreviewToolStripMenuItem.Click
        Call CheckFirstLastFigs()
        If Not OK Then Exit Sub
        SetPortrait(PrintDocument1)
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        ' The preview renders without the print dialog.
        SkipDialog = True
        RestartHere = 0
        ' The preview shows every page as one copy.
        PrintFirstPage = 1 : PrintLastPage = 999 : PrintCopy = 1 : PrintCopies = 1
        Try
            Frm_PreviewSheet.ShowDialog()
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

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ReleaseCapture()                                                                    'Allows Dialog drag
        PageCount = 1                                   ' Page number count
        RestartHere = 0                                                                     ' We are at be beginning of the page

        ' SkipDialog is one-shot: it is cleared here so the next job asks again unless set anew.
        ' Otherwise anything but OK from the dialog cancels the job.
        If SkipDialog Then
            SkipDialog = False
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then e.Cancel = True
            End With
        End If
    End Sub
    Private Sub PrintDocument1_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Call Frm_PreviewSheet.StartTimer()                                                  ' Sets the timer to momitor a change in the settings
    End Sub

End Class
