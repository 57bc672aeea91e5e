' Shows and saves the web output settings of one results report on the contest/team report form.
' Per-report settings are read and written with GetX/PutX under keys that start with the
' "reportNNN_" prefix in Rtok. Form-wide switches live at fixed character positions of the Flags
' string: GetxFlags loads it, Mid edits it, PutxFlags stores it and SaveCtxFile saves it, always
' in that order. Choosing a report resets Rtok, ReportSeqs and ColExcl and then calls
' DisplayFiledInfo. Setting controls only record their name in Mtype, and CheckChanges applies it
' on the next Timer_CheckChanges tick.
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class Frm_WebContestTeamReport
    Inherits System.Windows.Forms.Form

    'Web REPORTS
    Private Sub DisplayFiledInfo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim n As Integer
        Dim SfxTeam As String
        Dim Rpt_Output As String

        ' Both run boxes are cleared first, so a report with no stored output code shows neither
        ' one ticked.
        Chk_RunContestResults.ForeColor = Color.Black
        Chk_RunTeamResults.ForeColor = Color.Black
        Chk_RunContestResults.Checked = False
        Chk_RunTeamResults.Checked = False

        ' Report 7 gives "report007_". Every per-report key below is built from Rtok, so it must
        ' be set before any GetX call.
        Rtok = "report" & CStr(ReportNmbr).PadLeft(3, "0"c) & "_"
        ReportSeqs = GetX(Rtok & "seqs")

        'results file
        RptSfx = "results_"
        ' ReportSeqs holds two-character sequence codes back to back. Each pair is appended, so
        ' "0102" gives "results_seq01seq02".
        For n = 1 To Len(ReportSeqs) / 2
            RptSfx = RptSfx & "seq" & Mid(ReportSeqs, 1 + ((n - 1) * 2), 2)
        Next n

        ' The team file has the same name with a different prefix, for example "team_seq01seq02".
        SfxTeam = RptSfx.Replace("results_", "team_")

        Lab_ContWebFilename.Text = Chr(34) & RptSfx & ".htm" & Chr(34)
        Lab_TeamWebFileName.Text = Chr(34) & SfxTeam & ".htm" & Chr(34)

        '------------------rptmain title etc
        Txt_ContRepTitle.Text = GetX("web_mainrpt" & CStr(ReportNmbr).PadLeft(2, "0"c))
        ' The title keys use a two-digit report number (report 7 gives "web_mainrpt07" and
        ' "web_teamrpt07"), while Rtok uses three digits.
        Txt_TeamRepTitle.Text = GetX("web_teamrpt" & CStr(ReportNmbr).PadLeft(2, "0"c))

        ' The hint label and pictures start hidden, and only Case Else shows them again. They are
        ' visible only when the stored output code is not R, T or B.
        Lab_SetReport.Visible = False
        Pbx_SetReport1.Visible = False
        Pbx_SetReport2.Visible = False
        ' An empty or unknown weboutput code leaves Btn_WebOut disabled until a run box is ticked
        ' in CheckChanges.
        Rpt_Output = GetX(Rtok & "weboutput")
        Select Case Rpt_Output
            Case "R" 'contest results
                Chk_RunContestResults.Checked = True
                Chk_RunTeamResults.Checked = False
                Btn_WebOut.Enabled = True
            Case "T" 'team results
                Chk_RunContestResults.Checked = False
                Chk_RunTeamResults.Checked = True
                Btn_WebOut.Enabled = True
            Case "B" 'both
                Chk_RunContestResults.Checked = True
                Chk_RunTeamResults.Checked = True
                Btn_WebOut.Enabled = True
            Case Else '""
                Btn_WebOut.Enabled = False
                Lab_SetReport.Visible = True
                Pbx_SetReport1.Visible = True
                Pbx_SetReport2.Visible = True
        End Select
        ' The panel handler is called directly because setting Checked to the value it already has
        ' raises no CheckedChanged. This keeps Pan_JnrRky in step with the report just loaded.
        Call Chk_RunTeamResults_CheckedChanged(sender, e)

        '----------hors disq unmarked
        HorsDisqUnmk = GetHorsDisqUnmk(ReportNmbr)
        ' Character 1 is the hors code, 2 the disq code and 3 the unmarked code. Mid returns ""
        ' past the end, so a short string yields blank parts.
        Rpt_Hc = Mid(HorsDisqUnmk, 1, 1)
        Rpt_Dsq = Mid(HorsDisqUnmk, 2, 1)
        Rpt_Unm = Mid(HorsDisqUnmk, 3, 1)
        Rpt_Scr = GetX(Rtok & "scoreby")

        'if unconverted change blanks to rdd
        HorsDisqUnmk = Rpt_Hc & Rpt_Dsq & Rpt_Unm
        ' The three parts are rejoined above, so blanks count here. When all three are blank, the
        ' default "RDE" selects within ranking, disqualified shown as text and unmarked excluded.
        If Trim(HorsDisqUnmk) = "" Then
            HorsDisqUnmk = "RDE"
        End If

        ' Any hors code other than R or B, including a blank, selects the excluded option.
        Select Case Mid(HorsDisqUnmk, 1, 1) 'hors
            Case "R" : Rad_HcWithin.Checked = True
            Case "B" : Rad_HcBelow.Checked = True
            Case Else : Rad_HcExcluded.Checked = True
        End Select

        Select Case Mid(HorsDisqUnmk, 2, 1) 'disq
            Case "D" : Rad_DisqAsText.Checked = True
            Case "B" : Rad_DisqAsBlank.Checked = True
            Case Else : Rad_DisqExcluded.Checked = True
        End Select

        ' Only "E" excludes unmarked entries. Any other character, including a blank left by a
        ' partial code, includes them.
        Select Case Mid(HorsDisqUnmk, 3, 1) 'unmarked
            Case "E" : Rad_ExcludeUnmarked.Checked = True
            Case Else : Rad_IncludeUnmarked.Checked = True '"I"
        End Select
    End Sub

    ''' <summary>
    ''' The junior panel is shown only while team results are ticked and the junrky setting is A, J
    ''' or R. An empty setting counts as "A", so the panel shows and is moved to a fixed position.
    ''' </summary>
    Private Sub Chk_RunTeamResults_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles Chk_RunTeamResults.CheckedChanged
        If Chk_RunTeamResults.Checked = True Then
            JRsetting = GetX(Rtok & "junrky")
            If JRsetting = "" Then JRsetting = "A"
            Select Case JRsetting
                Case "A", "J", "R"
                    Pan_JnrRky.Visible = True
                    Pan_JnrRky.Location = New Point(305, 312)
                Case Else
                    Pan_JnrRky.Visible = False
            End Select
        Else
            Pan_JnrRky.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' IsUpdated chooses the save menu wording in ShowSaveList and decides whether a report switch
    ''' saves first.
    ''' </summary>
    Private Sub SetIsupdated(ByVal TrueFalse As Boolean)
        IsUpdated = TrueFalse
    End Sub


    Private Sub Menu_HeldScoreSheetList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_HeldScoreSheetList.Click
        Call HeldScoreSheetList(sender, e)
    End Sub

    Private Sub Menu_ScoreSheets_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_ScoreSheets.Click
        ' The three Flags positions 49, 66 and 81 move together. Turning score sheets on also sets
        ' photos and penalty details to Y and enables their menus. Turning them off sets all three
        ' to N and disables those menus, so photos and penalties can be changed only while score
        ' sheets are on.
        Call GetxFlags()

        If Mid(Flags, 49, 1) <> "Y" Then
            Mid(Flags, 49, 1) = "Y"
            Menu_ScoreSheets.Text = "Make Pilots web Score Sheets - click To change"
            Menu_ScoreSheets.Checked = True
            Menu_ScoreSheets.Enabled = True
            Mid(Flags, 66, 1) = "Y"
            Menu_PilotPhotos.Text = "Show photos On Score Sheets - click to Hide"
            Menu_PilotPhotos.Checked = True
            Menu_PilotPhotos.Enabled = True
            Mid(Flags, 81, 1) = "Y"
            Menu_PenaltyDetails.Text = "Show Penalty details On full size Score Sheets - click to Hide"
            Menu_PenaltyDetails.Checked = True
            Menu_PenaltyDetails.Enabled = True
        Else
            Mid(Flags, 49, 1) = "N"
            Menu_ScoreSheets.Text = "No Pilots web Score Sheets - click To add"
            Menu_ScoreSheets.Checked = False
            Mid(Flags, 66, 1) = "N"
            Menu_PilotPhotos.Text = "For photos - turn On Pilots Score Sheets ..."
            Menu_PilotPhotos.Checked = False
            Menu_PilotPhotos.Enabled = False
            Mid(Flags, 81, 1) = "N"
            Menu_PenaltyDetails.Text = "For Penalty details - turn on Score Sheets ..."
            Menu_PenaltyDetails.Checked = False
            Menu_PenaltyDetails.Enabled = False
        End If

        ' PutxFlags must run before SaveCtxFile, or the saved file would miss the edit just made.
        Call PutxFlags()
        Call SaveCtxFile()
    End Sub


    Private Sub Menu_PilotPhotos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_PilotPhotos.Click
        Call GetxFlags()

        ' Position 66 is flipped. Any value other than "Y", including a blank, becomes "Y".
        Select Case Mid(Flags, 66, 1)
            Case "Y"
                Mid(Flags, 66, 1) = "N"
                Menu_PilotPhotos.Checked = False
                Menu_PilotPhotos.Text = "Hide photos On Score Sheets - click to change"
            Case Else
                Mid(Flags, 66, 1) = "Y"
                Menu_PilotPhotos.Checked = True
                Menu_PilotPhotos.Text = "Show photos On Score Sheets - click to change"
        End Select

        Call PutxFlags()
        Call SaveCtxFile()
    End Sub


    Private Sub Menu_PenaltyDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_PenaltyDetails.Click
        Call GetxFlags()

        ' Position 81 is flipped the same way as photos. Its menu is enabled only while score
        ' sheets are on.
        Select Case Mid(Flags, 81, 1)
            Case "Y"
                Mid(Flags, 81, 1) = "N"
                Menu_PenaltyDetails.Checked = False
                Menu_PenaltyDetails.Text = "Hide Penalty details On full size Score Sheets - click to change"
            Case Else
                Mid(Flags, 81, 1) = "Y"
                Menu_PenaltyDetails.Checked = True
                Menu_PenaltyDetails.Text = "Show Penalty details On full size Score Sheets - click to change"
        End Select

        Call PutxFlags()
        Call SaveCtxFile()
    End Sub


    Private Sub Menu_RefreshPages_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_RefreshPages.Click
        Call GetxFlags()

        ' Position 40 holds the refresh choice. Any value other than "Y" is treated as off and
        ' becomes "Y".
        Select Case Mid(Flags, 40, 1)
            Case "Y"
                Mid(Flags, 40, 1) = "N"
                Menu_RefreshPages.Checked = False
                Menu_RefreshPages.Text = "Results pages Static - click To refresh every 5 mins"
            Case Else  '"N"
                Mid(Flags, 40, 1) = "Y"
                Menu_RefreshPages.Checked = True
                Menu_RefreshPages.Text = "Results pages refresh every 5 mins - click For Static"
        End Select

        Call PutxFlags()
        Call SaveCtxFile()
    End Sub


    Private Sub Chk_ShowHide_Click(sender As Object, e As EventArgs) Handles Chk_ShowHide.Click
        Call GetxFlags()
        ' A checkbox toggles its own state before raising Click, so Checked already holds the new
        ' value here. Position 75 follows it, and the text comes from BrowserOn or BrowserOff.
        Select Case Chk_ShowHide.Checked
            Case True
                Mid(Flags, 75, 1) = "Y"
                Chk_ShowHide.Text = BrowserOn
                Chk_ShowHide.ForeColor = Color.Black
            Case Else 'False
                Mid(Flags, 75, 1) = "N"
                Chk_ShowHide.Text = BrowserOff
                Chk_ShowHide.ForeColor = Color.DarkRed
        End Select

        Call PutxFlags()
        Call SaveCtxFile()
        ' DoFlagSettings runs only after the new flag is saved, so it sees the updated Flags.
        Call DoFlagSettings(sender, e)

    End Sub


    Private Sub Chk_JudegAnalysys_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Chk_JudgeAnalysis.CheckedChanged
        Call GetxFlags()
        ' The judge analysis switch is written straight to position 18, without waiting for the
        ' timer.
        If Chk_JudgeAnalysis.CheckState = CheckState.Checked Then
            Mid(Flags, 18, 1) = "Y"
        Else
            Mid(Flags, 18, 1) = "N"
        End If
        Call PutxFlags()
        Call SaveCtxFile()
    End Sub


    Private Sub Chk_ProvFinal_click(sender As Object, e As EventArgs) Handles Chk_ProvFinal.Click
        Call GetxFlags()
        ' Position 10 follows the checkbox and is saved before DoFlagSettings runs.
        If Chk_ProvFinal.CheckState = CheckState.Checked Then
            Mid(Flags, 10, 1) = "Y"
        Else
            Mid(Flags, 10, 1) = "N"
        End If
        Call PutxFlags()
        Call SaveCtxFile()
        Call DoFlagSettings(sender, e)
    End Sub


    ''' <summary>
    ''' One shared handler for the setting controls. It only records the sender's name and starts
    ''' the timer. If another of these events arrives before the tick, Mtype is overwritten and only
    ''' the last control's change is applied.
    ''' </summary>
    Private Sub Chk_Settings(ByVal sender As Object, ByVal e As EventArgs) Handles Chk_FullTeamSize.CheckedChanged, Lab_DisqAsText.Click,
        Chk_RunContestResults.Click, Chk_RunTeamResults.Click, Rad_HcWithin.Click, Rad_HcBelow.Click, Rad_HcExcluded.Click,
        Rad_DisqAsText.Click, Rad_DisqAsBlank.Click, Rad_DisqExcluded.Click, Rad_ExcludeUnmarked.Click, Rad_IncludeUnmarked.Click
        ' A control whose ToString contains "Disq." (a label's ToString includes its Text) clicks
        ' Rad_DisqAsText. That nested Click re-enters this handler and sets Mtype to
        ' "Rad_DisqAsText". The outer call then overwrites it with the label's name, which
        ' CheckChanges handles the same way.
        If sender.ToString.Contains("Disq.") Then
            Rad_DisqAsText.PerformClick()
        End If

        Mtype = CType(sender, Control).Name
        Timer_CheckChanges.Start()
    End Sub

    ''' <summary>
    ''' timer check changes
    ''' </summary>
    Private Sub CheckChanges(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_CheckChanges.Tick
        Dim Srpt As String = ""

        ' Stopping first means each Start yields exactly one run of this handler.
        Timer_CheckChanges.Stop()
        SetIsupdated(True)
        Call GetxFlags()
        OK = True

        'do appropriate setting changes
        Select Case Mtype

            Case "Chk_JudegAnalysys"
                If Chk_JudgeAnalysis.Checked = True Then
                    Mid(Flags, 18, 1) = "Y"
                Else
                    Mid(Flags, 18, 1) = "N"
                End If

            ' The logic is inverted: an unticked Chk_FullTeamSize stores "Y" at position 20, and a
            ' ticked one stores "N".
            Case "Chk_FullTeamSize"
                If Chk_FullTeamSize.Checked = False Then
                    Mid(Flags, 20, 1) = "Y"
                Else
                    Mid(Flags, 20, 1) = "N"
                End If

            Case "Chk_RunContestResults", "Chk_RunTeamResults"
                ' The two boxes map to the same codes DisplayFiledInfo reads back: neither gives
                ' "", contest gives R, team gives T and both give B.
                If Chk_RunContestResults.Checked = False And Chk_RunTeamResults.Checked = False Then
                    Srpt = ""
                ElseIf Chk_RunContestResults.Checked = True And Chk_RunTeamResults.Checked = False Then
                    Srpt = "R"
                ElseIf Chk_RunContestResults.Checked = False And Chk_RunTeamResults.Checked = True Then
                    Srpt = "T"
                ElseIf Chk_RunContestResults.Checked = True And Chk_RunTeamResults.Checked = True Then
                    Srpt = "B"
                End If
                Call PutX(Rtok & "weboutput", Srpt)
                ' As a string comparison, Srpt > "" is true for any non-empty code, so output is
                ' enabled exactly when some report type is chosen.
                If Srpt > "" Then Btn_WebOut.Enabled = True Else Btn_WebOut.Enabled = False
                Lab_SetReport.Visible = False
                Pbx_SetReport1.Visible = False
                Pbx_SetReport2.Visible = False

                ' With no report type chosen, the hint label and pictures reappear, matching the
                ' Case Else in DisplayFiledInfo.
                If Trim(Srpt) > "" Then
                    Chk_RunContestResults.ForeColor = Color.Black
                Else
                    Lab_SetReport.Visible = True
                    Pbx_SetReport1.Visible = True
                    Pbx_SetReport2.Visible = True
                End If

            Case "Rad_HcWithin", "Rad_HcBelow", "Rad_HcExcluded"
                ' Each group stores the same letters that DisplayFiledInfo maps back to these
                ' radio buttons: R/B/E for hors, D/B/E for disq and I/E for unmarked.
                If Rad_HcWithin.Checked = True Then
                    Srpt = "R"
                ElseIf Rad_HcBelow.Checked = True Then
                    Srpt = "B"
                Else
                    Srpt = "E"
                End If
                Call PutX(Rtok & "hcranking", Srpt)

            Case "Rad_DisqAsText", "Rad_DisqAsBlank", "Rad_DisqExcluded", "Lab_DisqAsText"
                If Rad_DisqAsText.Checked = True Then
                    Srpt = "D"
                ElseIf Rad_DisqAsBlank.Checked = True Then
                    Srpt = "B"
                Else
                    Srpt = "E"
                End If
                Call PutX(Rtok & "disq", Srpt)

            Case "Rad_ExcludeUnmarked", "Rad_IncludeUnmarked"
                If Rad_IncludeUnmarked.Checked = True Then
                    Srpt = "I"
                Else
                    Srpt = "E"
                End If
                Call PutX(Rtok & "unmarked", Srpt)
        End Select


        ' Flags are stored and the context file saved after every branch, even when only a PutX
        ' key changed.
        Call PutxFlags()
        Call SaveCtxFile()
        If OK = True Then Call DoFlagSettings(sender, e)
        SetIsupdated(True)
    End Sub


    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        ' HandleKeyDownResponse returns a command string. "Save Stay" saves the current report,
        ' "Help!" opens help for this form's name, and anything else is ignored.
        Select Case HandleKeyDownResponse(sender, e)
            Case "Save Stay"
                Call Sub_SaveStay(sender, e, ReportNmbr)
            Case "Help!"
                Call ShowHelpPage(Me.Name.ToString)
            Case Else
                'nothing more to do
        End Select
    End Sub
    ''' <summary>
    ''' This runs on every mouse move over the button. The menu wording is refreshed each time, but
    ''' the list is shown and its MouseLeave handler added only while it is hidden. This keeps one
    ''' handler per showing, and HideSaveList removes it.
    ''' </summary>
    Private Sub ShowSaveList(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_CloseForm.MouseMove

        If IsUpdated = True Then
            Menu_SaveStay.Enabled = True
            Menu_SaveStay.Text = "Save changes And Stay"
            Menu_SaveExit.Text = "Save changes And Exit"
        Else
            Menu_SaveStay.Enabled = False
            Menu_SaveStay.Text = "No changes made"
            Menu_SaveExit.Text = "Exit, Nothing To Save"
        End If

        If SaveList.Visible = False Then
            SaveList.Show(Btn_CloseForm, 0, 0)
            AddHandler SaveList.MouseLeave, AddressOf HideSaveList
            Timer_DropList.Start()
        End If

    End Sub


    Private Sub HideSaveList(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler SaveList.MouseLeave, AddressOf HideSaveList
        SaveList.Hide()
        Timer_DropList.Stop()
    End Sub


    ''' <summary>
    ''' Unlike the save list, the timer is restarted on every move, so the output list stays open
    ''' while the mouse is over the button.
    ''' </summary>
    Private Sub ShowOutputList(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_WebOut.MouseMove
        If OutputList.Visible = False Then
            OutputList.Show(Btn_WebOut, 0, 0)
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        Timer_DropList.Start()
    End Sub


    Private Sub HideOutputList(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
        Timer_DropList.Stop()
    End Sub


    ''' <summary>
    ''' The timer polls the mouse. A visible list stays open while the pointer is inside its bounds.
    ''' Otherwise both lists are hidden, and removing a handler that was never added does nothing.
    ''' </summary>
    Private Sub Timer_DropList_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_DropList.Tick
        Call CheckMousePos()

        If SaveList.Visible = True And Slist = True Then Exit Sub
        If OutputList.Visible = True And Olist = True Then Exit Sub

        Timer_DropList.Stop()
        Call HideSaveList(sender, e)
        Call HideOutputList(sender, e)
    End Sub

    Private Sub CheckMousePos()
        If SaveList.Visible = True Then
            ' MousePosition is in screen coordinates, so this containment test relies on the
            ' list's Bounds being in screen coordinates too.
            If SaveList.Bounds.Contains(MousePosition) Then
                Slist = True
            Else
                Slist = False
            End If
        End If

        If OutputList.Visible = True Then
            If OutputList.Bounds.Contains(MousePosition) Then
                Olist = True
            Else
                Olist = False
            End If
        End If
    End Sub


    Private Sub Menu_SaveStay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_SaveStay.Click

        Call Sub_SaveStay(sender, e, ReportNmbr)

    End Sub


    Private Sub Menu_SaveExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_SaveExit.Click

        ' IsUpdated is cleared after the save, so the form closes with nothing marked unsaved.
        Call Sub_SaveStay(sender, e, ReportNmbr)
        IsUpdated = False
        Me.Close()

    End Sub


    Private Sub Rad_RepSort_click(sender As Object, e As EventArgs) Handles Rad_RepSortAlph.Click, Rad_RepSortNum.Click

        Call ReportsComboSort(Combo_Reports, Rad_RepSortNum)

    End Sub

    Private Sub Combo_Reports_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Combo_Reports.SelectionChangeCommitted
        Dim Repno As Integer
        'report selected from combo

        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        If ReportNmbr <> LastRepNmbr Then
            If IsUpdated = True Then
                ' Pending changes are saved under LastRepNmbr, the report being left, before Rtok
                ' and the other globals are switched.
                Call Sub_SaveStay(sender, e, LastRepNmbr)
            Else
                Btn_WebOut.Enabled = True
                Menu_Preview.Enabled = True
                Menu_AutoUpload.Enabled = True
            End If
        End If

        LastRepNmbr = ReportNmbr
        Call GetxFlags()
        ' Position 39 keeps the current report as one character offset by 32, so report 1 is
        ' stored as Chr(33).
        Mid(Flags, 39, 1) = Chr(LastRepNmbr + 32)
        Call PutxFlags()
        Call SaveCtxFile()

        ' The item with the matching number is reselected. If several match, the last one wins.
        For Repno = 0 To Combo_Reports.Items.Count - 1
            If Val(Mid(Combo_Reports.Items(Repno).ToString, 4, 2)) = ReportNmbr Then
                Combo_Reports.SelectedIndex = Repno
            End If
        Next Repno

        'set globals
        Rtok = "report" & CStr(ReportNmbr).PadLeft(3, "0"c) & "_"
        ReportSeqs = GetX(Rtok & "seqs")
        SeqExcl = Val(GetX(Rtok & "seqexcld"))
        ColExcl = 0
        If SeqExcl > 0 Then
            Repno = SeqPairPosition(ReportSeqs, SeqExcl)
            ' ColExcl is the report column of the excluded sequence, from its pair position in
            ' ReportSeqs. For example, with "010203" and SeqExcl 2, "02" is found at 3, giving 7 +
            ' (3 - 1) / 2 = 8. ColExcl stays 0 when no sequence is excluded or it is not listed.
            If Repno > 0 Then ColExcl = 7 + ((Repno - 1) / 2)
        End If

        ' DisplayFiledInfo runs after the globals are set because it reads every setting under the
        ' new Rtok. The report is then marked as updated even if only the selection changed.
        Call DisplayFiledInfo(sender, e)
        SetIsupdated(True)
    End Sub


    ''' <summary>
    ''' The info dialog opens modally with PorW set to "Web". Afterwards the combo is rebuilt and
    ''' the item whose text equals the saved CopyString is reselected, if one still exists.
    ''' </summary>
    Private Sub Ctx_SeqLinked_Click(sender As Object, e As EventArgs) Handles Menu_ReportStatus.Click,
        Btn_RptInfo.Click, Output_CheckLinked.Click, Ctx_SeqsLinked.Click
        Dim TempTitle As String
        TempTitle = Txt_ContRepTitle.Text

        '--------------get coxmp contest
        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        CopyString = Combo_Reports.SelectedItem.ToString()
        Frm_ResultsReportInfo.PorW = "Web"
        Frm_ResultsReportInfo.ShowDialog()

        Call ReportsComboBuild(Combo_Reports)
        For n As Integer = 0 To Combo_Reports.Items.Count - 1
            If Combo_Reports.Items(n).ToString = CopyString Then
                Combo_Reports.SelectedIndex = n
            End If
        Next n

        Call DisplayFiledInfo(sender, e)
        ' If reloading left the title empty, the title typed before the dialog opened is restored
        ' and marked as a change.
        If Txt_ContRepTitle.Text = "" And TempTitle > "" Then
            Txt_ContRepTitle.Text = TempTitle
            SetIsupdated(True)
        End If

        If Rad_RepSortAlph.Checked = True Then
            Rad_RepSortAlph.Focus()
        Else
            Rad_RepSortNum.Focus()
        End If

    End Sub


    Private Sub Menu_Explore_Click(sender As Object, e As EventArgs) Handles Output_Explore.Click, Menu_Explore.Click, Ctx_Explore.Click

        ' The web report file details are loaded and the form position recorded before the
        ' explorer dialog opens modally.
        Call GetFtpDataFileInfo("WebReport")
        Call GetMyPosition(Me)
        Frm_WebFilesExplorer.ShowDialog()
    End Sub


    Private Sub Btn_MainInsert_Click(sender As Object, e As EventArgs) Handles Btn_MainInsert.Click

        ' The title is PrefixResRepts followed by up to 50 characters of the item text from
        ' position 8, trimmed.
        Txt_ContRepTitle.Text = PrefixResRepts & Trim(Mid(Combo_Reports.SelectedItem.ToString, 8, 50))
        Txt_ContRepTitle.BackColor = Color.Ivory
        SetIsupdated(True)

    End Sub

End Class
