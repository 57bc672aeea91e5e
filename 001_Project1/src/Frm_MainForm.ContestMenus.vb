' Handles the main form's menu and context-menu clicks, mostly by recording the form's position
' with GetMyPosition and opening another form modally, or by passing a help address or file path
' to OpenWithHost. ContestAdmin, SetMainMenus_FileOpen and ShowMainFormText together move the form
' into its file-open state: admin data is loaded, menus are switched and the header labels are
' filled from the shared Name* variables. ClearVars undoes that state, resetting those variables
' and the labels to "-" placeholders. PageSetUpForPrinting edits the shared Pset through
' PageSetupDialog1, converting the margins and refusing a printable area that is too small.
' Several handlers set shared values (PilotNumber, SeqToUse, PTMcall, WorkStarted, CopyString)
' before showing a form, so those assignments must stay ahead of ShowDialog.
Partial Friend Class Frm_MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled from NameFD by ShowMainFormText and reset to "-" by ClearVars.
    ''' </summary>
    Public WithEvents TextFD As System.Windows.Forms.Label
    ''' <summary>
    ''' SetMainMenus_FileOpen switches these items. Open, example contest and archive fetch are
    ''' enabled only while no file is open, and close and change-name only while one is.
    ''' </summary>
    Private WithEvents menu_file_getarchfile As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents menu_file_examplecontest As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents menu_file_close As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents menu_file_open As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_file_changename As System.Windows.Forms.ToolStripMenuItem


    ''' <summary>
    ''' The dialog handlers record the position before ShowDialog because ShowDialog blocks until
    ''' the dialog closes, so anything placed after it would run too late.
    ''' </summary>
    Private Sub menu_registration_changename_Click(sender As Object, e As EventArgs) Handles menu_registration_changename.Click
        GetMyPosition(Me)
        Frm_ContestFileChange.ShowDialog()
    End Sub

    ''' <summary>
    ''' One handler can serve two menu entries, because a menu item's ToString returns its text.
    ''' Text containing "Import" (a case-sensitive match) sets ImpExp_Show to 0, and any other text
    ''' sets it to 1, before the archive form opens.
    ''' </summary>
    Private Sub menu_registration_archive_Click(sender As Object, e As EventArgs)
        If sender.ToString.Contains("Import") Then
            Frm_PhotoArchive.ImpExp_Show = 0
        Else : Frm_PhotoArchive.ImpExp_Show = 1
        End If
        GetMyPosition(Me)
        Frm_PhotoArchive.ShowDialog()
    End Sub

    Private Sub menu_registration_pictures_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_PhotoManager.ShowDialog()
    End Sub

    Sub menu_registration_register_Click(eventSender As Object, eventArgs As EventArgs) Handles menu_registration_registerps.Click
        GetMyPosition(Me)
        Frm_PilotRegister.ShowDialog()
    End Sub

    Sub menu_registration_allocatejudges_Click(eventSender As Object, eventArgs As EventArgs) Handles menu_registration_allocatejudges.Click
        GetMyPosition(Me)
        Frm_JudgeAsstsPanels.ShowDialog()
    End Sub

    Private Sub menu_registration_FO_All_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_FO_CreateAll.ShowDialog()
    End Sub

    Private Sub menu_registration_FO_multiseqs_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_FO_MixedLevListGroups.ShowDialog()
    End Sub


    Private Sub menu_marks_rawscoresheets_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_PilotToMark.ShowDialog()
    End Sub

    Private Sub menu_marks_rawsheets_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_RawMarkSheets.ShowDialog()
    End Sub

    Private Sub menu_marks_procsheets_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_ProcMarkSheets.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clearing PilotNumber, SequenceNumber and SeqToUse first means no pilot or sequence left over
    ''' from earlier work is carried into the disqualify form.
    ''' </summary>
    Private Sub menu_marks_disqualify_Click(sender As Object, e As EventArgs)
        PilotNumber = 0
        SequenceNumber = 0
        Frm_PilotDisqualify.SeqToUse = ""
        GetMyPosition(Me)
        Frm_PilotDisqualify.ShowDialog()
    End Sub

    Private Sub menu_Marks_KeySettings_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_KeyMarkSettings.ShowDialog()
    End Sub

    Private Sub menu_marks_SequenceLock_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_SequenceLocking.ShowDialog()
    End Sub

    Private Sub menu_remote_URI_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_RemoteFilesServerSetup.ShowDialog()
    End Sub

    Private Sub menu_remote_sendpackages_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_RemoteFilesGenerator.ShowDialog()
    End Sub

    Private Sub menu_remote_enterdata_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_RemoteFilesMarksEnter.ShowDialog()
    End Sub

    Private Sub menu_remote_sendresultsfile_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_RemoteFilesResultsCSV.ShowDialog()
    End Sub

    Private Sub menu_results_ReportLogo_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub menu_results_webcontestresults_Click(sender As Object, e As EventArgs) Handles menu_results_webresults.Click
        GetMyPosition(Me)
        ' PTMcall is forced to False on every opening from this menu, so a True left behind by
        ' another caller does not carry over.
        Frm_WebContestTeamReport.PTMcall = False
        Frm_WebContestTeamReport.ShowDialog()
    End Sub

    Sub menu_results_makecontestreports_Click(eventSender As Object, eventArgs As EventArgs) Handles menu_results_makenew.Click
        GetMyPosition(Me)
        Frm_ResultsReportsCreate.ShowDialog()
    End Sub

    Private Sub menu_results_webindexpage_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_WebIndexPage.ShowDialog()
    End Sub

    Private Sub menu_results_webfilenamesreport_Click(sender As Object, e As EventArgs)
        ' Runs the web index form's preview handler directly, passing this menu's sender and e,
        ' without showing that form.
        Frm_WebIndexPage.WebFilenames_Preview_Click(sender, e)
    End Sub

    Private Sub menu_results_run_Click(sender As Object, e As EventArgs) Handles menu_results_printresults.Click
        GetMyPosition(Me)
        Frm_ResultsReportPrint.ShowDialog()
    End Sub

    Private Sub menu_results_team_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_ResultsTeamPrint.ShowDialog()
    End Sub

    Private Sub menu_results_judgeanalysis_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_JudgeAnalysisIndividual.ShowDialog()
    End Sub

    Private Sub menu_results_penaltiesreports_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_PenaltiesReport.ShowDialog()
    End Sub

    Private Sub menu_results_overalljudgeanalysis_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_JudgeAnalysisOverall.ShowDialog()
    End Sub

    ''' <summary>
    ''' Lets the user pick a process log and hands it to OpenWithHost, reporting a failure in a
    ''' message box.
    ''' </summary>
    Public Sub menu_results_processlogs_Click(sender As Object, e As EventArgs)
        Dim F1 As New OpenFileDialog()
        ' GetFileLocs runs first so that DirLogN holds the log folder the file dialog starts in.
        GetFileLocs()
        With F1
            .InitialDirectory = DirLogN & "/"
            .Filter = "FP Process Log files (.txt)|*.txt"
            .FileName = ""
            .RestoreDirectory = False
        End With
        ' The log display form is shown modelessly before the file dialog, so it is already open
        ' while a file is chosen.
        Frm_LogFilesDisplay.Show()
        If F1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                ' A False return from OpenWithHost is turned into an exception, so a refused open
                ' and a thrown error both land in the same Catch and show the same message.
                If Not OpenWithHost(F1.FileName) Then Throw New Exception(F1.FileName)
            Catch ex As Exception
                ' Msg_Text, Msg_BtnTxt, Msg_BtnDlg and Msg_Type are shared fields that are filled
                ' in first and then read by ShowMessage(Me).
                Msg_Text = "Problem ..."
                Msg_Text &= "¦Can't find NotePad - please note the file path"
                Msg_Text &= "¦and use NotePad to open the file separately."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
            End Try
        End If
    End Sub

    Private Sub menu_results_seqdiagrams_Click(sender As Object, e As EventArgs)
        ' WorkStarted is reset before each opening, so the editor never starts out marked as
        ' already working.
        Frm_SequenceImageEditor.WorkStarted = False
        GetMyPosition(Me)
        Frm_SequenceImageEditor.ShowDialog()
    End Sub

    Private Sub menu_web_uploadclient_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_WebUploadManager.ShowDialog()
    End Sub

    Private Sub menu_web_webclientcredentials_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_WebServerSetUp.ShowDialog()
    End Sub

    Private Sub menu_web_explorer_Click(sender As Object, e As EventArgs)
        ' The FTP data file information is fetched with "Explore" before the explorer opens, and
        ' CopyString is set in the same step.
        GetFtpDataFileInfo("Explore")
        GetMyPosition(Me)
        CopyString = "MainForm"
        Frm_WebFilesExplorer.ShowDialog()
    End Sub

    ''' <summary>
    ''' The help items pass a fixed address to OpenWithHost and ignore its result, unlike the log
    ''' handler, which checks it.
    ''' </summary>
    Private Sub menu_help_acroarchive_Click(sender As Object, e As EventArgs)
        OpenWithHost("https://www.scoring-help.example/contest_datafiles/DRARATIA-contestfiles.htm")
    End Sub

    Private Sub menu_help_problems_Click(sender As Object, e As EventArgs)
        OpenWithHost("https://www.scoring-help.example/Get%20help.htm")
    End Sub

    Private Sub Menu_help_RemoteTabletSystem_Click_1(sender As Object, e As EventArgs)
        OpenWithHost("https://www.scoring-help.example/pdf/DRARATIA_RemoteTabletSystem_v2.pdf")
    End Sub

    Private Sub menu_help_civaresults_Click(sender As Object, e As EventArgs)
        OpenWithHost("https://www.civa-results.com")
    End Sub

    Private Sub menu_help_civanews_Click(sender As Object, e As EventArgs)
        OpenWithHost("https://www.civa-news.com")
    End Sub

    Private Sub menu_help_checkupdate_Click(sender As Object, e As EventArgs) Handles menu_help_checkupdate.Click
        StartUpdateReview()
    End Sub

    Private Sub menu_help_check_ACROupdates_Click(sender As Object, e As EventArgs)
        OpenWithHost("https://www.scoring-help.example/index.html")
    End Sub

    Private Sub menu_help_developmentlog_Click(sender As Object, e As EventArgs)
        ' Shown with Show rather than ShowDialog, so the development log stays open beside the
        ' main form.
        Frm_DevelopmentLog.Show()
    End Sub

    Sub menu_help_about_Click(eventSender As Object, eventArgs As EventArgs) Handles menu_help_about.Click
        Frm_ACROabout.ShowDialog()
    End Sub

    Private Sub menu_help_PrintedOutput_Click(sender As Object, e As EventArgs)
        OpenWithHost("https://www.scoring-help.example/DRARATIA-Format-Explanations.htm")
    End Sub

    ''' <summary>
    ''' Runs the IAC file generator and, if it produced a file, opens that file and sends the user
    ''' on to judge registration.
    ''' </summary>
    Private Sub Ctx_IACfileGenerator_Click(sender As Object, e As EventArgs) Handles Ctx_IACfileGenerator.Click
        Frm_CreateIACcontestfile.ShowDialog()
        ' OK together with a non-empty NewDraratiaFile means a file was created. VB compares
        ' Nothing as "", so Nothing also fails the > "" test. The new file's path is then taken
        ' from CopyString.
        If OK And NewDraratiaFile > "" Then
            ContestFilePath = CopyString
            Call OpenAnDraratiaFile(sender, e)
            Msg_Text = "A Contest Chief Judge must now be declared"
            Msg_Text &= "¦The Judge Registration form will now be opened, and you must"
            Msg_Text &= "¦set the Overall Contest Chief Judge and Save/Exit this form."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            ' After the file is open and the message has been shown, the judges registration
            ' handler runs at once, so the chief judge is set before anything else is done.
            menu_registration_judges_Click(sender, e)
        End If
    End Sub

    Private Sub Ctx_KfactorsEditor_Click(sender As Object, e As EventArgs) Handles Ctx_KfactorsEditor.Click
        Frm_KpFileEditCreate.ShowDialog()
    End Sub

    Private Sub Btn_PrintSetup_Click(sender As Object, e As EventArgs) Handles Menu_PrintingAndWeb.Click
        ' Records the form's top-left corner in Xloc and Yloc directly instead of calling
        ' GetMyPosition.
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_PhotoPrintFormats.ShowDialog()
    End Sub

    Private Sub Ctx_DataMap_Click(sender As Object, e As EventArgs) Handles Ctx_DataMap.Click
        OpenWithHost(DirAppc & "/Ctx File Tokens.pdf")
    End Sub

    Private Sub Ctx_OpenInNotepad_Click(sender As Object, e As EventArgs) Handles Ctx_OpenInNotepad.Click
        ' The contest file is saved first, so the copy opened by the host program holds the
        ' current data.
        SaveCtxFile()
        OpenWithHost(ContestFilePath)
    End Sub

    Private Sub Ctx_AltHelpSystem_Click(sender As Object, e As EventArgs) Handles Ctx_AltHelpSystem.Click
        OpenWithHost(DirAppc & "/The DRARATIA v5.1 Help System.pdf")
    End Sub

    Private Sub Ctx_v4editor_Click(sender As Object, e As EventArgs) Handles Ctx_v4editor.Click
        ' Any error from Process.Start is caught and dropped, so if the editor program is missing
        ' the click simply does nothing.
        Try
            Process.Start(DirAppc & "/DRARATIA v4 File Editor.exe")
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Brings the form into its file-open state once admin data has been loaded.
    ''' </summary>
    Sub ContestAdmin(sender As Object, e As EventArgs)
        GetAdminData()
        ' OK is set by GetAdminData. When it is False, menus, labels and multi-registrations stay
        ' as they were.
        If Not OK Then
            Exit Sub
        End If
        ValidatexFPSstatus()
        SetMainMenus_FileOpen(sender, e, True)
        ShowMainFormText()
        SetAllMultiRegs()
        ' The pilot sort order is reset to 0 for each newly administered contest.
        PilotSort = 0
    End Sub

    ''' <summary>
    ''' Every item takes either FileIsOpen or its negation. A call with True enables the contest
    ''' menus and disables the open/create items, and a call with False reverses each one.
    ''' </summary>
    Public Sub SetMainMenus_FileOpen(Sender As Object, e As EventArgs, FileIsOpen As Boolean)
        Me.menu_filehandler.Enabled = Not FileIsOpen
        Me.menu_file_open.Enabled = Not FileIsOpen
        Me.menu_file_examplecontest.Enabled = Not FileIsOpen
        Me.menu_file_close.Enabled = FileIsOpen
        Me.menu_file_changename.Enabled = FileIsOpen
        Me.menu_file_savecopyas.Enabled = FileIsOpen
        Me.menu_file_savebackup.Enabled = FileIsOpen
        Me.menu_file_usersettings.Enabled = FileIsOpen
        Me.menu_file_emailcopy.Enabled = FileIsOpen
        Me.menu_file_fpscriteria.Enabled = FileIsOpen
        Me.menu_file_getarchfile.Enabled = Not FileIsOpen
        Me.menu_sequence.Enabled = FileIsOpen
        Me.menu_registration.Enabled = FileIsOpen
        Me.menu_marks.Enabled = FileIsOpen
        Me.menu_results.Enabled = FileIsOpen
        Me.Ctx_savebackup.Enabled = FileIsOpen
        Me.Ctx_OpenInNotepad.Enabled = FileIsOpen
        Me.Ctx_IACfileGenerator.Enabled = Not FileIsOpen
    End Sub

    Public Sub ShowMainFormText()
        ' A Static local is created on the first call and kept afterwards, so every call reuses
        ' one ToolTip instead of adding a new one.
        Static TT As New ToolTip
        ' ".ctx" is appended even when ContestFilePath is empty, so the label always ends in that
        ' extension.
        TextFilename.Text = GetCtxFilename(ContestFilePath) & ".ctx"
        ' An empty path sets the tooltip to "", so it does not go on showing the path of a closed
        ' file.
        If ContestFilePath > "" Then
            TT.SetToolTip(TextFilename, "Filepath = " & ContestFilePath)
        Else
            TT.SetToolTip(TextFilename, "")
        End If
        ' GetAdminData runs again here so that the Name* values and GetX settings read below
        ' reflect the current file, even when the caller has just loaded them.
        GetAdminData()
        ContFileURN = GetX("admin_fileurn")
        ' stored as its character code ("059" for ";"), as the tablets' results form writes it
        If GetX("tablet_delimiter") > "" Then RTsep = Chr(Val(GetX("tablet_delimiter")))
        ' The labels take the Name* values as they stand after GetAdminData.
        TextEventName.Text = NameEvent
        TextAirfield.Text = NameAirfield
        TextMainTrophy.Text = NameMainTrophy
        TextDateRange.Text = NameDateRange
        TextClubName.Text = NameClub
        TextSponsors.Text = NameSponsors
        TextCD.Text = NameCD
        TextCJ.Text = NameCJ
        TextSD.Text = NameSD
        TextFD.Text = NameFD
        Dim K As Integer = LastSlash(ContestFilePath)

        ' Set_LabStatus runs last, after all the header labels have been filled.
        Set_LabStatus()
    End Sub


    ''' <summary>
    ''' Resets the shared contest variables and the header labels, ready for no file being open.
    ''' </summary>
    Public Sub ClearVars()
        ContestFilePath = ""
        NameEvent = ""
        NameAirfield = ""
        ContestFilePath = ""
        NameMainTrophy = ""
        NameDateRange = ""
        NameClub = ""
        NameSponsors = ""
        NameCD = ""
        NameCJ = ""
        NameSD = ""
        NameFD = ""
        SdFigLo = 0.0
        SdFigHi = 0.0
        SdSeqLo = 0.0
        SdSeqHi = 0.0
        PilotNumber = 0
        Tnum = 0
        ' Only LevelShort/LevelLong 1 to 12 and TeamShort/TeamLong 1 to 40 are cleared. Any other
        ' elements keep their values.
        For I As Integer = 1 To 12
            LevelShort(I) = ""
            LevelLong(I) = ""
        Next
        For I As Integer = 1 To 40
            TeamShort(I) = ""
            TeamLong(I) = ""
        Next
        ' Labels get "-" rather than "", so an empty field still shows as a placeholder.
        TextEventName.Text = "-"
        TextClubName.Text = "-"
        TextAirfield.Text = "-"
        TextMainTrophy.Text = "-"
        TextDateRange.Text = "-"
        TextSponsors.Text = "-"
        TextCD.Text = "-"
        TextCJ.Text = "-"
        TextSD.Text = "-"
        TextFD.Text = "-"
        TextPilotsEntered.Text = "-"
        TextFilename.Text = "-"
        ' After this, SeqRecs is Nothing, so code that reads it must first check for no records.
        SeqRecs = Nothing
    End Sub

    ''' <summary>
    ''' Lets the user edit page margins and orientation, and writes accepted values into Pset.
    ''' </summary>
    Public Sub PageSetUpForPrinting(sender As Object, e As EventArgs)
        Dim Right1, Left1, Bottom1, Top1 As Integer
        Dim newR, newL, newT, newB As Integer
        Dim Landscaped As Boolean = False
        Dim Landscape1 As Boolean
        Dim XXchar, YYchar As Integer
        ' The dialog starts from Pset. The margins and orientation are saved before it opens, both
        ' for comparison and to restore them if the result is rejected.
        PageSetupDialog1.PageSettings = Pset
        Right1 = PageSetupDialog1.PageSettings.Margins.Right
        Left1 = PageSetupDialog1.PageSettings.Margins.Left
        Top1 = PageSetupDialog1.PageSettings.Margins.Top
        Bottom1 = PageSetupDialog1.PageSettings.Margins.Bottom
        Landscape1 = PageSetupDialog1.PageSettings.Landscape
        ' Cancel skips everything below, so Pset and the saved values are left untouched.
        If PageSetupDialog1.ShowDialog() = DialogResult.OK Then
            If PageSetupDialog1.PageSettings.Landscape Then
                Landscaped = True
            Else : Landscaped = False
            End If
            ' Each margin is scaled by 2.5 and snapped to a multiple of 50. For example, 100 gives
            ' 100/20 + 0.5 = 5.5, Int gives 5, and 50 * 5 = 250. Int floors, so adding 0.5 first
            ' rounds to the nearest step of 20. This undoes Windows' metric dialog, which hands an
            ' unchanged margin back as about 1/2.54 of it; a margin handed back as it was given,
            ' give or take the dialog's rounding (Mono's dialog, Windows' in inches), is kept.
            newR = If(Math.Abs(PageSetupDialog1.PageSettings.Margins.Right - Right1) <= 2, Right1, 50 * Int(PageSetupDialog1.PageSettings.Margins.Right / 20 + 0.5))
            newL = If(Math.Abs(PageSetupDialog1.PageSettings.Margins.Left - Left1) <= 2, Left1, 50 * Int(PageSetupDialog1.PageSettings.Margins.Left / 20 + 0.5))
            newT = If(Math.Abs(PageSetupDialog1.PageSettings.Margins.Top - Top1) <= 2, Top1, 50 * Int(PageSetupDialog1.PageSettings.Margins.Top / 20 + 0.5))
            newB = If(Math.Abs(PageSetupDialog1.PageSettings.Margins.Bottom - Bottom1) <= 2, Bottom1, 50 * Int(PageSetupDialog1.PageSettings.Margins.Bottom / 20 + 0.5))
            ' PaperSize gives its sizes in hundredths of an inch.
            Pheight = PageSetupDialog1.PageSettings.PaperSize.Height
            Pwidth = PageSetupDialog1.PageSettings.PaperSize.Width

            ' Width is converted by ×2.54, margins are taken off, and the result is divided by
            ' 2.54 again. For example, Pwidth 827 with margins of 250 and 250 gives 2100.58 − 500
            ' = 1600.58, then 630.15, which becomes 630 when stored as an Integer and so passes
            ' the 500 check.
            XXchar = (Pwidth * 2.54 - newR - newL) / 2.54
            YYchar = (Pheight * 2.54 - newT - newB) / 2.54

            ' Or checks both sides, so either dimension below 500 rejects the result. The saved
            ' margins and orientation are put back, and Exit Sub leaves before newR to newB or
            ' Landscaped reach Pset.
            If XXchar < 500 Or YYchar < 500 Then
                Msg_Text = "The printable area is a bit small!"
                Msg_Text &= "¦Please review your page margins and"
                Msg_Text &= "¦the page orientation and try again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                PageSetupDialog1.PageSettings.Margins.Right = Right1
                PageSetupDialog1.PageSettings.Margins.Left = Left1
                PageSetupDialog1.PageSettings.Margins.Top = Top1
                PageSetupDialog1.PageSettings.Margins.Bottom = Bottom1
                PageSetupDialog1.PageSettings.Landscape = Landscape1
                Exit Sub
            End If
            ' Only accepted values reach Pset, and the dialog is then pointed back at Pset so the
            ' next opening starts from them.
            Pset.Margins.Right = newR
            Pset.Margins.Left = newL
            Pset.Margins.Top = newT
            Pset.Margins.Bottom = newB
            Pset.Landscape = Landscaped
            PageSetupDialog1.PageSettings = Pset
        End If
    End Sub


    ''' <summary>
    ''' The timer is stopped before Close so that it cannot fire again while the form is closing.
    ''' </summary>
    Private Sub CloseMeDown(sender As Object, e As EventArgs)
        CloseDownTimer.Stop()
        Me.Close()
    End Sub

End Class
