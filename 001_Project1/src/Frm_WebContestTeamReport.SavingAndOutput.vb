' Handles the settings form for a web contest and team results report: it picks the web store
' folder, checks titles and team size, saves the report settings, builds the HTML results pages
' and then opens them in the browser or passes them to the upload manager. Settings are written as
' keyed values through PutX and as single characters at fixed positions of the Flags string (19,
' 20 and 75), each read back or stored with GetxFlags and PutxFlags. The shared OK flag reports
' success between calls, and each caller checks it before going on. IsUpdated, set through
' SetIsupdated, marks unsaved edits; Sub_SaveStay clears it, and preview and close call it only
' while it is set. Preview runs in a fixed order: save if changed, calculate in GetWebStuffReady,
' write the contest and/or team HTML, then show the browser.
Imports System.IO

Partial Public Class Frm_WebContestTeamReport
    Inherits System.Windows.Forms.Form

    Private Sub Btn_Browse_Click(sender As Object, e As EventArgs) Handles Btn_BrowseContRep.Click
        Dim FBDpath As New FolderBrowserDialog

        ' A string compare with "" is true for any non-empty text, so the revise question is asked
        ' only when a folder is already set, and a refusal (OK False) ends the browse.
        If Lab_WebStoreFolder.Text > "" Then
            WSFqueryRevise()
            If OK = False Then Exit Sub
        End If

        ' With no folder yet, the dialog starts in My Documents; otherwise it starts in the
        ' current folder.
        If Lab_WebStoreFolder.Text = "" Then
            FBDpath.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            FBDpath.SelectedPath = Lab_WebStoreFolder.Text
        End If

        ' The label and WebStoreFolder are updated only on OK, so a cancelled dialog changes
        ' nothing and does not mark the form changed.
        If FBDpath.ShowDialog = Windows.Forms.DialogResult.OK Then
            Lab_WebStoreFolder.Text = FBDpath.SelectedPath
            WebStoreFolder = FBDpath.SelectedPath
            SetIsupdated(True)
        End If
    End Sub

    Private Sub Data_Changed(sender As Object, e As EventArgs) Handles Lab_ContWebFilename.TextChanged,
        Lab_TeamWebFileName.TextChanged

        SetIsupdated(True)
    End Sub

    Private Sub Btn_WebSysOverview_Click(sender As Object, e As EventArgs) Handles Menu_Info.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub Sub_SaveStay(sender As Object, e As EventArgs, ByVal ThisRptNo As Integer)
        'called by SaveClose_Click() 
        '           Output_Preview_Click() 
        '           Frm_ResultsRun_FormClosed()
        Dim IncFullPsize As Boolean = True
        Dim tmp As String
        Dim Nr As String
        Dim RptHdr As String
        Dim RptTitl As String
        Dim Rtok As String

        ' OK starts True so that callers see success unless a title check below fails; the folder
        ' question alone never clears it.
        OK = True
        tmp = Trim(Lab_WebStoreFolder.Text)
        ' The placeholder caption "Browse To Set folder ..." counts as no folder. Answering No
        ' still lets the save go on without a folder.
        If tmp = "Browse To Set folder ..." Or tmp = "" Then
            Msg_Text = "Data missing ..."
            Msg_Text += "¦There isn't a valid Web Store Folder set."
            Msg_Text += "¦Do you want to rectify that now?"
            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            Nr = ShowMessage(Me)
            If Nr = "Y" Then CreateNewWSFpath(Lab_WebStoreFolder.Text)
        End If
        If WebStoreFolder > "" Then StoreNewWSFpath()

        ' Each ticked report must have a title. A missing title ends the save before any setting
        ' is written and leaves IsUpdated set.
        If Chk_RunContestResults.Checked Then
            If Trim(Txt_ContRepTitle.Text) = "" Then
                Msg_Text = "Contest Report title required ..."
                Msg_Text += "¦Please give your Results Report a title!"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                OK = False
                Exit Sub
            Else
                Txt_ContRepTitle.BackColor = Color.Ivory
            End If
        End If
        If Chk_RunTeamResults.Checked Then
            If Trim(Txt_TeamRepTitle.Text) = "" Then
                Msg_Text = "Team Report title required ..."
                Msg_Text += "¦Please give your Team Report a title!"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                OK = False
                Exit Sub
            End If
        End If

        GetxFlags()
        ' IncFullPsize is always True, so this writes the team size only when Chk_FullTeamSize is
        ' ticked. The size is stored as a letter counted from "A": 4 gives Chr(4 + 64) = "D".
        If Chk_FullTeamSize.Checked <> IncFullPsize Then
            'no changes
        Else
            Mid(Flags, 19, 1) = Chr(Val(Txt_TeamMemNo.Text) + 64)
        End If
        PutxFlags()

        Rad_RepSortNum.Select()
        Rad_RepSortNum.Focus()
        Txt_ContRepTitle.Refresh()
        Txt_TeamRepTitle.Refresh()

        tmp = Trim(Txt_ContRepTitle.Text)
        If tmp > "" Then
            ' Titles use a two-digit key while the report keys below use three digits: report 7
            ' gives "web_mainrpt07" but "report007_".
            RptHdr = "web_mainrpt" + CStr(ThisRptNo).PadLeft(2, "0")
            PutX(RptHdr, tmp)
        End If

        tmp = Trim(Txt_TeamRepTitle.Text)
        If tmp > "" Then
            RptHdr = "web_teamrpt" + CStr(ThisRptNo).PadLeft(2, "0")
            PutX(RptHdr, tmp)
        End If

        RptTitl = ""
        ' Output mode: "B" for both reports, "R" for contest only, "T" for team only, and empty
        ' when neither is ticked.
        If Chk_RunContestResults.Checked = True And Chk_RunTeamResults.Checked = True Then
            RptTitl = "B"
        Else
            If Chk_RunContestResults.Checked = True And Chk_RunTeamResults.Checked = False Then
                RptTitl = "R"
            Else
                If Chk_RunContestResults.Checked = False And Chk_RunTeamResults.Checked = True Then
                    RptTitl = "T"
                End If
            End If
        End If
        Rtok = "report" + Trim(CStr(ThisRptNo)).PadLeft(3, "0") + "_"
        PutX(Rtok + "weboutput", RptTitl)

        ' The three-letter code is split into one key per letter, e.g. "RDE" gives hcranking "R",
        ' disq "D", unmarked "E".
        HorsDisqUnmk = Make_HorsDisqUnmk()
        PutX(Rtok + "hcranking", Mid(HorsDisqUnmk, 1, 1))
        PutX(Rtok + "disq", Mid(HorsDisqUnmk, 2, 1))
        PutX(Rtok + "unmarked", Mid(HorsDisqUnmk, 3, 1))

        tmp = ""
        Dim tmpFOLD As String = ""
        Dim tmpDATE As String = ""
        GetFTPdatafileCopy(tmpFOLD, tmpDATE, tmp)
        ' When the third value is still empty after the copy call, the FTP data file information
        ' is fetched for "WebReport".
        If tmp = "" Then GetFtpDataFileInfo("WebReport")

        ' The web output button is enabled only while at least one report is ticked.
        If Chk_RunContestResults.Checked = False And Chk_RunTeamResults.Checked = False Then
            Btn_WebOut.Enabled = False
        Else
            Btn_WebOut.Enabled = True
        End If

        SaveCtxFile()
        OK = True
        ' Clearing IsUpdated here is what stops FormClosing and preview from saving a second time.
        SetIsupdated(False)
    End Sub

    ''' <summary>
    ''' Builds a three-letter code in a fixed order: handicap (R within, B below, else E), then
    ''' disqualified (D text, B blank, else E), then unmarked (E exclude, else I).
    ''' </summary>
    Private Function Make_HorsDisqUnmk() As String
        'called by Sub_SaveStay()

        Dim tmp As String

        If Rad_HcWithin.Checked = True Then
            tmp = "R"
        ElseIf Rad_HcBelow.Checked = True Then
            tmp = "B"
        Else
            tmp = "E"
        End If
        If Rad_DisqAsText.Checked = True Then
            tmp += "D"
        ElseIf Rad_DisqAsBlank.Checked = True Then
            tmp += "B"
        Else
            tmp += "E"
        End If
        If Rad_ExcludeUnmarked.Checked = True Then
            tmp += "E"
        Else
            tmp += "I"
        End If

        Return tmp
    End Function

    Private Sub Btn_TeamInsert_Click(sender As Object, e As EventArgs) Handles Btn_TeamInsert.Click
        ' Takes up to 50 characters from position 8 of the selected report entry as the report
        ' name, so the combo entries must keep that layout.
        Txt_TeamRepTitle.Text = "Team Results: " + Trim(Mid(Combo_Reports.SelectedItem.ToString, 8, 50))
        Txt_TeamRepTitle.BackColor = Color.Ivory
        SetIsupdated(True)
    End Sub

    Private Sub TeamMemNo_KeyPress(ByVal eventSender As Object, ByVal eventArgs As KeyPressEventArgs) Handles Txt_TeamMemNo.KeyPress

        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)

        ' Backspace (8) is let through; any other key outside "0"–"9" becomes 0 and is marked
        ' Handled, so it never reaches the text box.
        If KeyAscii = 8 Then
            'back space key - let it go
        Else
            If KeyAscii < CShort(Asc("0")) Or KeyAscii > CShort(Asc("9")) Then
                KeyAscii = 0
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        Else
            SetIsupdated(True)
        End If
        SetIsupdated(True)
    End Sub

    Private Sub Txt_TeamMemNo_LostFocus(sender As Object, e As EventArgs) Handles Txt_TeamMemNo.LostFocus
        'called to check that Text_TeamMemNo.Text is OK and adjust things so that they
        'reflect how the file IS now. Until that file is SAVED they can be changed, if
        'different to these factors. This is just IN CASE the file is NOT saved.
        GetxFlags()
        ' Sizes must be numeric and between 1 and 25. On failure the message is shown and neither
        ' Flags nor the box is changed.
        If Val(Txt_TeamMemNo.Text) < 1 Or
           Val(Txt_TeamMemNo.Text) > 25 Or
           Not IsNumeric(Txt_TeamMemNo.Text) Then
            Msg_Text = "Team size not acceptable ..."
            Msg_Text += "¦The number of Pilots in a Team must be 1-25."
            Msg_Text += "¦Please set a number between these two limits."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        Txt_TeamMemNo.Refresh()
        My.Application.DoEvents()

        Dim WkgChar = Trim(Txt_TeamMemNo.Text)
        If WkgChar = "" Then
            WkgChar = "3"
            Mid(Flags, 19, 1) = "C"
            Chk_FullTeamSize.Checked = True
            Txt_TeamMemNo.Enabled = True
            Mid(Flags, 20, 1) = "Y"
        Else
            ' The size is stored in Flags position 19 as a letter, 1 as "A" up to 25 as "Y", and
            ' the box is then disabled.
            Mid(Flags, 19, 1) = Chr(Val(Txt_TeamMemNo.Text) + 64)
            Txt_TeamMemNo.Enabled = False
        End If
        Txt_TeamMemNo.Text = WkgChar
        PutxFlags()

    End Sub

    ''' <summary>
    ''' The form stays open when the save fails (OK False, a report checked without its title).
    ''' Closing raises FormClosing, which runs Sub_SaveStay again only while IsUpdated is still set.
    ''' </summary>
    Private Sub SaveClose_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        ' KeepGoing is reset before the save, so the form closes only when nothing during the save
        ' set it and OK is still True.
        KeepGoing = False
        Sub_SaveStay(sender, e, ReportNmbr)
        If KeepGoing = False And OK Then Me.Close()
    End Sub

    Private Sub Frm_ResultsRun_FormClosed(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'called by SaveClose_Click() or the [X]? close, Form Close
        If IsUpdated = True Then
            Sub_SaveStay(sender, e, ReportNmbr)
        End If
        ' The folder path, FTP data and context file are written on every close, whether or not a
        ' save ran.
        StoreNewWSFpath()
        PutWSFintoFTP_data()
        SaveCtxFile()
        ' Before this form goes, the main form's file-open menus are set again and the report info
        ' form is closed.
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        Frm_ResultsReportInfo.Close()
    End Sub

    Private Sub Menu_Flags_Click(sender As Object, e As EventArgs) Handles ToolStrip_Flags.Click
        NatFlag_OnOrOff() : DoFlagSettings(sender, e)
    End Sub

    Private Sub ReportsDesignerToolStripMenuItem(sender As Object, e As EventArgs) Handles Menu_Designer.Click, ToolStripMenuItemResultsReportDesigner.Click
        Dim tmpup As Boolean
        ' The changed state is captured before the designer opens and restored after the reload,
        ' so reloading the form and its filed information does not leave it different.
        tmpup = IsUpdated

        Frm_ResultsReportsCreate.ShowDialog()

        ' The saved location values are copied back into Xloc and Yloc before the reload.
        Xloc = Txloc
        Yloc = Tyloc

        Frm_WebReports_Load(sender, e)
        DisplayFiledInfo(sender, e)

        SetIsupdated(tmpup)
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles Menu_Photo.Click, Ctx_PhotoManager.Click, ToolStripMenuItem1.Click
        Frm_PhotoManager.ShowDialog()
    End Sub

    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click
        Frm_UserSettings.ShowDialog() : DoFlagSettings(sender, e)
    End Sub

    Private Sub ShowFPScriteriaForm(sender As Object, e As EventArgs) Handles ToolStrip_ShowFPScriteria.Click
        Frm_FPS_Criteria.ShowDialog()
        ' Sets a fixed position before the form data is reloaded after the criteria dialog closes.
        Xloc = 60 : Yloc = 15
        Frm_WebReports_Load(sender, e)
    End Sub

    Private Sub HelpSystem_Click(sender As Object, e As EventArgs) Handles HelpSystemToolStripMenuItem.Click
        ShowHelpPage(Me.Name.ToString & "1")
    End Sub

    Private Sub Btn_WebSysOverview_Click_1(sender As Object, e As EventArgs) Handles Menu_WebSys.Click, Ctx_MenuWebSystemOverview.Click
        ShowHelpPage(Me.Name.ToString & "0")
    End Sub

    Private Sub ToolStrip_ScoreAdjustment_Click(sender As Object, e As EventArgs) Handles ToolStrip_ScoreAdjustment.Click
        ScoreFactors_Show(Me)
    End Sub

    Private Sub Ctx_SeqLocking_Click(sender As Object, e As EventArgs) Handles Ctx_SeqLocking.Click, Menu_Locking.Click
        Frm_SequenceLocking.ShowDialog()

    End Sub

    Private Sub Output_WebFilesUpload_Click(sender As Object, e As EventArgs) Handles Output_FtpManager.Click, CtxMenu_UploadManager.Click, Menu_Upload.Click
        'calls the ftp print webfiles upload form.
        GetMyPosition(Me)
        Frm_WebUploadManager.ShowDialog()
    End Sub

    Private Sub FairPlayProcessLogsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FairPlayProcessLogsToolStripMenuItem.Click
        Frm_MainForm.menu_results_processlogs_Click(sender, e)
    End Sub

    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Output_Preview.Click, Menu_Preview.Click, CtxMenu_OutputPreview.Click
        Dim tmpHTML As String
        Dim FailHTML As String
        Dim Upload_Fname As String


        OK = True
        ' Previewing needs a web store folder, and unsaved edits are saved first; either failure
        ' stops before any calculation.
        CheckWSFmessage(sender, e)
        If OK = False Then Exit Sub
        If IsUpdated Then
            Sub_SaveStay(sender, e, ReportNmbr)
            If OK = False Then Exit Sub
        End If

        'Check if user switched off the broswer window display
        If sender.ToString = "Create web files and Display in Browser" And
            Chk_ShowHide.Checked = False Then
            Msg_Text = "Browser display of Results is turned off ...¦"
            Msg_Text += "Do you want to turn Browser Display ON again?¦"
            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) = "Y" Then
                Chk_ShowHide.Checked = True
                Chk_ShowHide.Text = BrowserOn
                Chk_ShowHide.ForeColor = Color.Black : Chk_ShowHide.Refresh()
                Mid(Flags, 75, 1) = "Y"
                PutxFlags()
                SaveCtxFile()
            End If
        End If

        ' The context file is reloaded and the comparison table built before the calculation; the
        ' file names are cleared so GetWebStuffReady fills them through its ByRef parameters.
        LoadCtxFile()
        CreateRiComparisonTable()
        ResFname = "" : TeamFname = ""
        WebSheets = True
        ReportType = "Web"

        Frm_ResultsCalculate.Height = ResCalcHt
        GetWebStuffReady(sender, e, ResFname, TeamFname)
        ' The score sheets were made by that calculation; later (printed) calculations make none
        WebSheets = False

        ' An abort or problem produces no normal pages. Only the no-marks case offers a
        ' placeholder page, and declining sets Calc_Abort.
        If Calc_Abort = True Or Calc_Prblm = True Then
            If Calc_NoMrk = True Then
                Msg_Text = "Handling results pages with no marks entered ..."

                Msg_Text += "¦There are no marks stored for one or more sequences.¦"
                Msg_Text += "¦Do you want to publish a " + Invts + "No results yet" + Invts + " web page?¦"
                Msg_BtnTxt = "Yes¦No"
                Msg_BtnDlg = "YN"
                Msg_Type = "I"
                If ShowMessage(Me) = "Y" Then
                    ' The placeholder comes from an HTML template in DirAppc. Its title keeps only
                    ' the text before any "●", e.g. "Spring Open ● Round 2" becomes "Spring Open".
                    Rmaster = File.ReadAllText(DirAppc + "/" + "ConSys_ResultsPageNoMarks.htm")

                    tmpHTML = Txt_ContRepTitle.Text
                    If tmpHTML.Contains("●") Then
                        Dim Xpos As Integer = InStr(tmpHTML, "●")
                        tmpHTML = Trim(Strings.Left(tmpHTML, Xpos - 1))
                    End If
                    Rmaster = TxReplace(Rmaster, "Results: header_0", tmpHTML, 1)

                    MakeConVerTimeDate()
                    Rmaster = TxReplace(Rmaster, "DRARATIA_ver", SoftVer, 1)


                    'save the info
                    If Chk_RunContestResults.Checked Then
                        Upload_Fname = Lab_ContWebFilename.Text.Replace("""", "")
                        FailHTML = Lab_WebStoreFolder.Text + "/" + Upload_Fname
                        ResetUploadDriver(FailHTML, Rmaster)
                        FileTx(WebStoreFolder + "/" + Upload_Fname, Rmaster)
                    End If
                Else
                    Calc_Abort = True
                End If
            End If
        Else
            ' On success, raw results are reported when Calc_PzRaw is set, and a notice appears
            ' when the report contains score adjustment factors.
            If Calc_PzRaw Then ReportRawPZs()

            If SF_ThisRpt Then
                Msg_Text = "Score adjustment factors detected!¦"
                Msg_Text += "¦One or more pilots included in this process have Score¦"
                Msg_Text += "Adjustment Factors set. These adjusted results can NOT¦"
                Msg_Text += "be shown in web pages.¦"
                Msg_Text += "¦To make web output showing them you will need to create¦"
                Msg_Text += "pdf's using the Print stream output, upload them and link¦"
                Msg_Text += "to these files instead."

                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I" : ShowMessage(Me)
            End If

            ' The ticked reports choose what is written: contest only, team only, or contest first
            ' and then the team file. Each step stops the whole preview when an abort or problem
            ' is flagged.
            If Chk_RunContestResults.Checked And Chk_RunTeamResults.Checked = False Then
                'Do HTML only for Contest
                CreateWebResults(sender, e)
                If Calc_Abort = True Or Calc_Prblm = True Then Exit Sub
            ElseIf Chk_RunContestResults.Checked = False And Chk_RunTeamResults.Checked Then
                'Do HTML only for team
                CreateTeamWebResults(TeamFname)
                If Calc_Abort = True Or Calc_Prblm = True Then Exit Sub
            ElseIf Chk_RunContestResults.Checked And Chk_RunTeamResults.Checked Then
                'Do HTML for both contest and team
                'The team file is an extension of the contest file.
                CreateWebResults(sender, e)
                If Calc_Abort = True Or Calc_Prblm = True Then Exit Sub
                CreateTeamWebResults(TeamFname)
                If Calc_Abort = True Or Calc_Prblm = True Then Exit Sub
            End If

            ' Flags position 75 turns the browser off only when it holds a value other than "Y";
            ' an empty value counts as on.
            Select Case Mid(Flags, 75, 1)
                Case "", "Y"
                    ShowTheBrowser(sender, e)
                Case Else
            End Select
            Lab_PropFPS.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the team file before the contest file. An error while opening either shows one "File
    ''' Not found" message, and any file not yet opened stays closed.
    ''' </summary>
    Private Sub ShowTheBrowser(sender As Object, e As EventArgs)
        'shows both if both are run
        Try
            If Chk_RunTeamResults.Checked = True Then
                OpenWithHost(Lab_WebStoreFolder.Text + "/" + TeamFname)
            End If

            If Chk_RunContestResults.Checked = True Then
                OpenWithHost(Lab_WebStoreFolder.Text + "/" + ResFname)
            End If

        Catch ex As Exception
            Msg_Text = "File Not found"
            Msg_Text += "¦The expected web results file has Not been created ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        End Try
    End Sub

    Private Sub Output_UploadToWeb(sender As Object, e As EventArgs) Handles Output_Upload.Click, Menu_AutoUpload.Click, CtxMenu_OutputUpload.Click
        OK = True
        CheckWSFmessage(sender, e)
        If OK = False Then Exit Sub

        LoadCtxFile()
        ' AutoUpload is set before the preview, but GetWebStuffReady sets it back to False
        ' whenever a report is ticked; AutoWebUpload is set only after the pages are built, and
        ' the upload manager then opens.
        AutoUpload = True
        Output_Preview_Click(sender, e)
        AutoWebUpload = True

        GetMyPosition(Me)
        Frm_WebUploadManager.ShowDialog()
        Lab_PropFPS.Visible = False
    End Sub

    Private Sub CheckWSFmessage(sender As Object, e As EventArgs)
        'called by Sub Output_Preview_Click(), Output_UploadToWeb()
        '
        'this checks that IF a WebStoreFolder path entry EXISTS in the module.
        'If not, display a message to the user.
        '
        If Trim(Lab_WebStoreFolder.Text) = "" Then
            Msg_Text = "Unable To proceed ..."
            Msg_Text += "¦Please Set the Contest Report target folder!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            OK = False
        End If
    End Sub

    Private Sub GetWebStuffReady(sender As Object, e As EventArgs, ByRef ResFname As String, ByRef TeamFname As String)
        'called by    Output_Preview_Click()

        Dim PrtFullPsize As Boolean
        Dim TxtNum As Integer
        Dim WarmUps As Boolean

        ' With no report ticked, only the message is shown and both file names stay empty.
        If (Chk_RunContestResults.Checked = False) And (Chk_RunTeamResults.Checked = False) Then
            Msg_Text = "Oops ..."
            Msg_Text += "¦There are no reports requested ..."
            Msg_Text += "¦Please check the Main Or Team Report And Try again."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        Else
            AutoUpload = False
            JdgAnalysis = True
            ValidatexFPSstatus()
            If FPS2 = True Then
                Lab_PropFPS.Visible = True : Me.Refresh()
            End If

            SeqData()
            '
            Dim pz As Integer
            Dim GotLockedSeqs As Integer = 0
            Dim tmpint, tmpPes As String
            '
            'check for Locked Seqs and pilots
            For pz = 1 To Len(ReportSeqs) / 2
                tmpPes = Trim(Mid(ReportSeqs, 1 + (pz - 1) * 2, 2))
                If SeqDesc(7, CInt(tmpPes)) <> "3" And SeqDesc(8, CInt(tmpPes)) <> "Y" Then
                    GotLockedSeqs += 1
                End If
            Next
            If GotLockedSeqs > 0 Then
                Pan_LockUnlockMessage.Visible = True : Pan_LockUnlockMessage.Refresh()
                DoSound("ting") : Timer_LockMsg.Start()
            End If

            'Mark Pzs who have warm-ups unchecked.
            WarmUps = SetWUpilotsInfo()
            If WarmUps Then
                Pan_WarmUpMessage.Visible = True : Pan_WarmUpMessage.Refresh()
                DoSound("ting")
                Timer_WarmUp.Start()
            End If

            'Resume processing
            If Chk_FullTeamSize.Checked = True Then
                PrtFullPsize = True
            Else
                PrtFullPsize = False
            End If
            ' CDbl raises an error on non-numeric text, so Txt_TeamMemNo must hold a number here.
            TxtNum = CDbl(Txt_TeamMemNo.Text)

            ' The report number is read from characters 4–5 of the selected entry, e.g. "07" there
            ' gives 7. It is stored in the shared ReportNmbr that later saves use.
            ReportNmbr = CInt(Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2)))

            CJAseq = 0
            Calc_FpKer = False
            GetSeqDtls(ReportNmbr)
            ' Stops when the sequence details of the report could not be loaded.
            If OK = False Then Exit Sub

            CheckCombinedSeqs()

            ' Rtok must be set before CheckCombinedSeqs, which reads its keys.
            Rtok = "report" + Trim(CStr(ReportNmbr)).PadLeft(3, "0") + "_"
            If Rad_ExcludeUnmarked.Checked = True Then
                tmpint = "E"
            Else
                tmpint = "I"
            End If
            PutX(Rtok + "unmarked", Rpt_Unm)

            NumLinks = UBound(RptSeqInf, 2)
            JdgAnalysis = True
            RI_ReportReqd = True
            ReportType = "Web"

            ReportSeqs = GetX("report" + Trim(CStr(ReportNmbr)).PadLeft(3, "0") + "_seqs")

            ' The calculation output is placed at this form's X, 215 pixels below its top.
            Xloc = Me.Location.X
            Yloc = Me.Location.Y + 215

            ' Runs the calculation for the web report, with full team size and member count. The
            ' flags it leaves are checked just below.
            Frm_ResultsTeamPrint.GetTheReport(PrtFullPsize, TxtNum, ReportNmbr, "WebReport")

            RepNameDef = Trim(Mid(Combo_Reports.Text, 6, Len(Combo_Reports.Text) - 7))

            If Calc_Abort = True Or Calc_Prblm = True Then Exit Sub

            ResFname = Lab_ContWebFilename.Text.Replace("""", "")
            TeamFname = Lab_TeamWebFileName.Text.Replace("""", "")

            ' Combined sequences are worked out again after the calculation, and the unmarked
            ' choice (E or I) is stored once more.
            CheckCombinedSeqs()
            Rtok = "report" + Trim(CStr(ReportNmbr)).PadLeft(3, "0") + "_"
            If Rad_ExcludeUnmarked.Checked = True Then
                tmpint = "E"
            Else
                tmpint = "I"
            End If
            PutX(Rtok + "unmarked", tmpint)
        End If
    End Sub

#Region "No auto upload timer"

    Private Sub ShowNoAutoUploadLabel()

        Lab_NoAutoUpload.Visible = True : Lab_NoAutoUpload.Refresh()
        DoSound("ting")
        ' The label stays visible for 3000 ms; the tick handler then stops the timer and hides it.
        Timer_NoAutoUpload.Interval = 3000 : Timer_NoAutoUpload.Start()
    End Sub

    Private Sub Timer_NoAutoUpload_Tick(sender As Object, e As EventArgs) Handles Timer_NoAutoUpload.Tick
        'finishes the no auto upload label display when timer is up
        Timer_NoAutoUpload.Stop() : Lab_NoAutoUpload.Visible = False
    End Sub

#End Region

    Private Sub CheckCombinedSeqs()

        Dim ThisSeq As Integer
        Dim LookSeq As Integer
        Dim CombCol As String
        Dim Chkcols As String
        Dim CheckSeq As Integer
        Dim i As Integer
        Dim j As Integer
        Dim SeqCombo As String


        OK = True

        ' Needs Rtok set by the caller. Without "Y" in chkcols, OK is cleared and CombineSeqs
        ' keeps its old contents.
        Chkcols = GetX(Rtok + "chkcols")
        If Chkcols <> "Y" Then
            OK = False
            Exit Sub
        Else
            ' The map is rebuilt with indexes 0–99. An entry holds the sequence that the sequence
            ' at that index is combined into.
            ReDim CombineSeqs(99)
            SeqData()

            SeqCombo = GetX(Rtok + "seqs")
            'Find match of this seq number with a sequence stored in FpCriteria.
            For i = 1 To UBound(SeqDesc, 2)

                ' Each pass reads the next two-digit number from the report's seqs string; a zero
                ' or unreadable value ends the scan.
                ThisSeq = CInt(Val(Mid(SeqCombo, 1 + (i - 1) * 2, 2)))
                If ThisSeq > 0 Then
                    CombCol = SeqDesc(4, ThisSeq)
                    For j = i + 2 To 20
                        ' Later sequences are read from CopyString in two-character slots starting
                        ' after position 42. When one has the same SeqDesc row 4 value as the
                        ' current one, it is mapped to the current sequence. The first empty slot
                        ' ends the inner loop.
                        CheckSeq = CInt(Val(Mid(CopyString, 42 + j * 2, 2)))
                        If CheckSeq > 0 Then
                            LookSeq = CheckSeq
                            If SeqDesc(4, LookSeq) = CombCol Then
                                'Found a match with THIS Seq
                                CombineSeqs(LookSeq) = ThisSeq
                            End If
                        Else
                            Exit For
                        End If
                    Next
                Else
                    Exit For
                End If
            Next

        End If
    End Sub
End Class
