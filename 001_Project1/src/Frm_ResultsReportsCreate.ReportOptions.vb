' Holds the report-options handlers of the results-report form: renaming a report with uniqueness
' checks, marking which linked sequences a report includes, and three pop-up settings panels for
' best-X sequences, gender filtering and junior/rookie filtering. Each settings value is written
' with PutX under a key of the form "report" plus a three-digit report number plus a suffix,
' persisted with SaveCtxFile, and the report is flagged as changed through SetIsupdated(True). The
' gender and junior/rookie panels take the number from the shared ReportNmbr field, while title
' editing and best-X read it from characters 4 and 5 of the selected combo item. Opening a panel
' calls SetPanelEnables(False) to lock the main form, and each panel's go or exit button must call
' SetPanelEnables(True) and hide the panel again.
Partial Friend Class Frm_ResultsReportsCreate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renames the selected report in three stages: it asks for a new title, rejects a cleaned
    ''' title that another report already uses, then rejects a full numbered title that already
    ''' exists. Only after both checks pass is the combo item replaced, the cleaned title stored
    ''' under the report's title key and the combo rebuilt.
    ''' </summary>
    Private Sub Btn_EditName_Click(sender As Object, e As EventArgs) Handles Btn_EditName.Click, Menu_EditTitle.Click, ToolStrip_EditTitle.Click
        'Edit a report name

        If Combo_Reports.Items.Count = 0 Then
            Exit Sub
        End If
        Dim ReportTitleOnly, ReportNmbrTitle As String
        Dim x, nmbr As Integer
        Dim TitleTxt As String

        ' Val reads the report number from characters 4 and 5 of the item text, so if those
        ' characters are "07" then nmbr is 7; the same number later builds the ctx key.
        nmbr = Val(Mid$(Combo_Reports.SelectedItem.ToString, 4, 2))

        ' Pending edits to the current report are saved before the rename so that they are not
        ' lost when the flag is cleared on the next line.
        If IsUpdated Then SaveTheReport(nmbr, sender, e)
        Call SetIsupdated(False)

        ReportTitleOnly = Module_Functions.ReportTitle_Clean(Combo_Reports.SelectedItem.ToString)

        'Get the title, remove the ending digits.
startagain:
        'allow user to edit the title. If OK button clicked eff is the new title, otherwise unchanged.
        CopyString = TitleCreateEdit(Me, "Edit a Report Title...", "Enter your revised Report Title here.", True, ReportTitleOnly, 50, 130, 310, ReportTitleOnly)
        ' An empty result from the title dialog is treated as a cancel, and nothing is changed.
        If CopyString = "" Then Exit Sub

        'Update the title in the main combo box - test for unique or not unique etc
        For x = 0 To Combo_Reports.Items.Count - 1
            'build the test title
            TitleTxt = Module_Functions.ReportTitle_Clean(Combo_Reports.Items(x).ToString)
            ' The selected report's own index is skipped, so keeping the current title never
            ' counts as a duplicate here.
            If TitleTxt = CopyString And Combo_Reports.SelectedIndex <> x Then
                Msg_Text = "Title not acceptable ..."
                Msg_Text = Msg_Text & "¦The title: " & Invts & CopyString & Invts & " already exists!¦ "
                Msg_Text = Msg_Text & "¦You must enter a unique title - try again?"
                Msg_BtnTxt = "Yes¦No"
                Msg_BtnDlg = "YN"
                Msg_Type = "I"
                If ShowMessage(Me) <> "Y" Then Exit Sub

                'replace the edited title text where it should be.
                Frm_TitleCreateEdit.Txt_Title.Text = CopyString

                ' Retrying jumps back to the dialog call, so the two duplicate checks below run
                ' again on whatever title is entered next.
                GoTo startagain
            End If
        Next

        ' The cleaned new title gets the report number added back, giving the full item text that
        ' the second loop compares against every combo entry.
        ReportNmbrTitle = Module_Functions.ReportNmbr_Add(CopyString, nmbr)


        'Check if the edited title is already in use in another Report #
        'Compare the edited full title against every title currently in the combo.
        For x = 0 To Combo_Reports.Items.Count - 1
            'have the matching report number been found?
            If Combo_Reports.Items(x).ToString = ReportNmbrTitle Then
                Dim ReportNmbr As Integer = x
                ' A match at the selected index means the numbered title is the same as before.
                If ReportNmbr = Combo_Reports.SelectedIndex Then
                    'The user has edited the title then reinstated the original title.
                    Msg_Text = "The title is unchanged - leave it the same?"
                    Msg_Text = Msg_Text & "¦When revising a Report title you must give it a unique name."
                    Msg_BtnTxt = "Exit unchanged¦Try again"
                    Msg_BtnDlg = "YN"
                    Msg_Type = "I"
                    TitleTxt = ShowMessage(Me)
                    If TitleTxt = "Y" Then
                        ' Choosing to leave it unchanged only leaves the loop, so control still
                        ' falls through and writes the same title back to the combo and the ctx
                        ' file.
                        Exit For
                    End If
                    GoTo startagain
                Else
                    ' ReportNmbr here is the local copy of the combo index x, declared in this
                    ' block, and hides the ReportNmbr used by the panel routines; the message
                    ' takes the report number from the matching item.
                    Msg_Text = "This title is already used for Report #" & Val(Mid$(Combo_Reports.Items(x).ToString, 4, 2))
                    Msg_Text = Msg_Text & "¦When revising a Report title you must give it a unique name."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                    Exit Sub
                End If
            End If
        Next
stillgoing:
        ' NoComboUpdate is raised while the combo item is replaced and lowered again at endofproc,
        ' before the combo is rebuilt.
        NoComboUpdate = True

        'Replace the report title in the Report combo box, 
        'AND bump up the report number if it has been reset by selection in the seq combo.
        x = Combo_Reports.SelectedIndex
        Combo_Reports.Items(x) = ReportNmbrTitle

        '  update the ctx file.
        ReportNmbrTitle = Module_Functions.ReportTitle_Clean(ReportNmbrTitle)
        ' ReportNmbrTitle has just been cleaned back to the bare title, so for report 7 the bare
        ' title is stored under "report007_title". The comparison that follows is then between the
        ' old and new bare titles.
        PutX("report" & CStr(nmbr).PadLeft(3, "0") & "_title", ReportNmbrTitle)
        Call SaveCtxFile()

        'If the report number has been bumped up by changing the report title, we need to update the description also!
        If ReportTitleOnly <> ReportNmbrTitle Then Call SetIsupdated(True)

endofproc:
        NoComboUpdate = False

        ' The combo is rebuilt from the stored data after the flag is lowered, so its items
        ' reflect the saved title rather than only the in-place replacement.
        ReportsComboBuild(Combo_Reports)

        'set default conditions.
        Call AdjustForm(Me, 343, LstV_Seq)
    End Sub

    ''' <summary>
    ''' Copies the include state of the first selected row that has text in column 3 into
    ''' Chk_InclSeq. Column 5 equal to "Yes" ticks the box, and any other value clears it.
    ''' </summary>
    Private Sub LstV_Seq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_Seq.SelectedIndexChanged
        'Make the chk inclusion the same as the last selected one.

        If Combo_Reports.Items.Count = 0 Then
            Exit Sub
        End If

        Dim x As Integer
        If LstV_Seq.SelectedItems.Count > 0 Then
            For x = 0 To LstV_Seq.Items.Count - 1
                ' The string comparison with "" is true for any non-empty text, so rows with an
                ' empty column 3 are skipped.
                If LstV_Seq.Items(x).Selected = True And LstV_Seq.Items(x).SubItems(3).Text > "" Then
                    If LstV_Seq.Items(x).SubItems(5).Text = "Yes" Then
                        Chk_InclSeq.Checked = True
                    Else
                        Chk_InclSeq.Checked = False
                    End If
                    Exit For
                End If
            Next x
        End If
    End Sub

    ''' <summary>
    ''' The include checkbox is usable only while at least one row in LstV_Seq is selected.
    ''' </summary>
    Private Sub Lstv_Seq_ItemSelectedOrNot(sender As Object, e As EventArgs) Handles LstV_Seq.ItemSelectionChanged
        'set availability of chk inclusion

        If LstV_Seq.SelectedItems.Count > 0 Then
            Chk_InclSeq.Enabled = True
        Else
            Chk_InclSeq.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Although named CheckedChanged, this runs on Click, and by then Checked already holds the new
    ''' state. Only the first selected row with text in column 4 is changed. Excluding a row sets
    ''' every other column-4 row back to "Yes", so at most one row stays excluded: with rows 0, 1
    ''' and 2 linked and row 2 at "No", unticking row 0 leaves row 0 at "No" and rows 1 and 2 at
    ''' "Yes".
    ''' </summary>
    Private Sub Chk_InclSeq_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_InclSeq.Click
        'Set the include if checked mark for the selected item if linked.

        Dim x, y As Integer
        Dim D As String = ""
        y = -1
        For x = 0 To LstV_Seq.Items.Count - 1
            ' Column 4 text marks a linked row, and column 5 holds its "Yes"/"No" include state;
            ' the row colour is kept in step with that state, black for included and dark red for
            ' excluded.
            If LstV_Seq.Items(x).Selected And LstV_Seq.Items(x).SubItems(4).Text > "" Then
                'change include status when checked or unchecked
                D = LstV_Seq.Items(x).SubItems(5).Text
                If Chk_InclSeq.Checked And D <> "Yes" Then
                    LstV_Seq.Items(x).SubItems(5).Text = "Yes"
                    LstV_Seq.Items(x).ForeColor = Color.Black
                    ' Deselecting the row raises ItemSelectionChanged, which can re-enable
                    ' Chk_InclSeq; the final line of this method disables it again regardless.
                    LstV_Seq.Items(x).Selected = False
                    Call SetIsupdated(True)
                ElseIf Chk_InclSeq.Checked = False And D <> "No" Then
                    LstV_Seq.Items(x).SubItems(5).Text = "No"
                    LstV_Seq.Items(x).ForeColor = Color.DarkRed
                    LstV_Seq.Items(x).Selected = False
                    y = x
                    Call SetIsupdated(True)
                End If
                Exit For
            End If
        Next

        'if selection changed from no to yes other items must be put back to yes.
        If y >= 0 Then
            ' y is the row just excluded; every other linked row is forced back to "Yes" and
            ' coloured black.
            For x = 0 To LstV_Seq.Items.Count - 1
                If Not x = y And LstV_Seq.Items(x).SubItems(4).Text > "" Then
                    LstV_Seq.Items(x).SubItems(5).Text = "Yes"
                    LstV_Seq.Items(x).ForeColor = Color.Black
                End If
            Next
        End If

        Chk_InclSeq.Enabled = False
    End Sub

    Private Sub SetEditAndDeleteBtns()
        'Enable or disable the edit and delete buttons as report in not in combobox

        If Combo_Reports.Items.Count > 0 Then

            ' Edit controls are enabled only when the selected item's text starts with "R"; an
            ' empty combo disables them too.
            If Combo_Reports.SelectedItem.ToString.StartsWith("R") Then

                Btn_EditName.Enabled = True
                Menu_EditTitle.Enabled = True
            Else
                Btn_EditName.Enabled = False
                Menu_EditTitle.Enabled = False
            End If
        Else
            Btn_EditName.Enabled = False
            Menu_EditTitle.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shared click handler for the ranking radios and the report-content checkboxes. Every click
    ''' re-runs AdjustForm and marks the report as changed; only a sender named "RB_RankPC" also
    ''' changes whether Chk_AllSeqK is enabled.
    ''' </summary>
    Private Sub StatusChanged(sender As System.Object, e As System.EventArgs) Handles Rad_RankPC.Click, Rad_RankScores.Click, Chk_Sponsor.Click, Chk_Trophy.Click, Chk_FlagIOC.Click, Chk_Jury.Click, Chk_Assistants.Click, Chk_FlightDirector.Click, Chk_AcReg.Click, Chk_AcType.Click, Chk_Header.Click, Chk_OtherKeyStaff.Click, Chk_Sex.Click, Chk_PilotNumber.Click, Chk_MemChap.Click, Chk_AllSeqK.Click, Rad_Percent.Click, Rad_Score.Click
        'a change to the status of a radio button.
        Dim ctlname As String

        If Combo_Reports.Items.Count = 0 Then
            Exit Sub
        End If

        ctlname = sender.name
        Select Case ctlname
            Case Is = "RB_RankPC"
                If Rad_RankPC.Checked Then
                    Chk_AllSeqK.Enabled = True
                Else
                    Chk_AllSeqK.Enabled = False
                End If
        End Select

        Call AdjustForm(Me, 343, LstV_Seq)

        Call SetIsupdated(True)

    End Sub
    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) Handles Menu_TitleEdit.Click

        ' The menu caption is replaced by whatever FlipOutputTitleText returns for this item.
        Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)
    End Sub

    ''' <summary>
    ''' Opens the best-X panel. NumLkd, the count of linked sequences, limits the choice, so with 4
    ''' linked sequences at most the best 3 can be picked.
    ''' </summary>
    Private Sub BestXseqs_ShowPanel(sender As System.Object, e As System.EventArgs) Handles Chk_BestX.Click
        Dim lbl, XseqTxt As String


        If Combo_Reports.Items.Count = 0 Then
            Exit Sub
        End If

        ' The main panels are locked, LstV_Seq included, and then LstV_Seq alone is enabled again
        ' while the panel is open.
        SetPanelEnables(False)
        LstV_Seq.Enabled = True

        lbl = "report0" & Mid$(Combo_Reports.SelectedItem.ToString, 4, 2) & "_chkbestx"

        XseqTxt = "Results to use only the best 1 to X sequence" & vbNewLine &
            "scores from the Y linked sequences in this" & vbNewLine &
            "report, using Score or Percent as the criterion."

        XseqTxt = XseqTxt.Replace("X", NumLkd - 1)
        XseqTxt = XseqTxt.Replace("Y", NumLkd)

        Chk_BestX.Checked = True
        ' Gold marks the checkbox as active while the panel is open; discarding restores the pale
        ' cyan colour.
        Chk_BestX.BackColor = Color.Gold

        UpDown_BestX.Maximum = NumLkd - 1

        ' The panel is placed at fixed form coordinates and brought in front of the controls
        ' beneath it.
        Pan_BestXseqs.Location = New Point(534, 394)
        Pan_BestXseqs.BringToFront()
        Pan_BestXseqs.Visible = True
    End Sub
    Private Sub Btn_BestXgo_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BestXgo.Click
        Dim controlname, ctxsetting As String

        ' With characters 4 and 5 equal to "12", the key is "report012_bestx". The fixed "0" gives
        ' three digits only for two-character numbers.
        controlname = "report0" & Mid(Combo_Reports.SelectedItem.ToString, 4, 2) & "_bestx"

        Pan_BestXseqs.Visible = False
        SetPanelEnables(True)

        ' A sender named "Btn_Discard" clears the stored value and resets the checkbox; any other
        ' sender stores the chosen count.
        If sender.name = "Btn_Discard" Then
            ' discard setting and set Best X checkbox to unchecked
            PutX(controlname, "")

            Chk_BestX.Checked = False
            Chk_BestX.Text = "Best X sequences (not set)"
            Chk_BestX.BackColor = Color.FromArgb(192, 255, 255)

            SaveCtxFile()
        Else
            'update the panel text from MSgs
            ctxsetting = CStr(UpDown_BestX.Value).PadLeft(2, "0")

            ' The stored value is the count padded to two digits plus "p" for percent or "s" for
            ' score, so the best 3 by percent is stored as "03p".
            If Rad_Percent.Checked Then
                ctxsetting &= "p"
            Else
                ctxsetting &= "s"
            End If

            PutX(controlname, ctxsetting)

            Chk_BestX.Checked = True
            Chk_BestX.Text = ""
            ' The caption reads, for example, "Best 3 sequences only, by percent", using the
            ' singular form when the count is 1.
            Chk_BestX.Text = "Best " & UpDown_BestX.Value

            Select Case UpDown_BestX.Value
                Case Is = 1
                    Chk_BestX.Text &= " sequence only,"
                Case Else
                    Chk_BestX.Text &= " sequences only,"
            End Select

            Select Case Rad_Percent.Checked
                Case Is = True
                    Chk_BestX.Text &= " by percent"
                Case Else
                    Chk_BestX.Text &= " by score"
            End Select
            Chk_BestX.BackColor = Color.Gold
        End If

        SaveCtxFile()

        Call SetIsupdated(True)

        ' The selection-committed handler is rerun to refresh the form from the saved settings for
        ' the current report.
        Combo_Reports_SelectionChangeCommitted(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the gender panel preset from the stored "chkmforboth" code. Uppercase "F" or "M"
    ''' limits the report to one gender ranked among all pilots, and lowercase "f" or "m" ranks
    ''' within that gender.
    ''' </summary>
    Private Sub MF_ShowPanel(sender As System.Object, e As System.EventArgs) Handles Chk_MFsetting.Click
        Dim codestr As String
        Dim start As String


        If Combo_Reports.Items.Count = 0 Then
            Exit Sub
        End If

        ' The current caption is kept in Ident1 so that the exit button can restore it unchanged.
        Ident1 = Chk_MFsetting.Text

        start = "report" & CStr(ReportNmbr).PadLeft(3, "0") & "_"

        codestr = GetX(start & "chkmforboth")

        Select Case codestr
            Case Is = "F", "f"
                Chk_WomenOnly.Checked = True
                Chk_MandF.Checked = False
                Chk_MenOnly.Checked = False
                Rad_RankAllPilots.Enabled = True
                Rad_RankGender.Enabled = True

                Rad_RankGender.Text = vbNewLine & "Show the order" & vbNewLine & "of Females only"
                If codestr = "f" Then
                    Rad_RankGender.Checked = True
                Else
                    Rad_RankAllPilots.Checked = True
                End If

            Case Is = "M", "m"
                Chk_MenOnly.Checked = True
                Chk_WomenOnly.Checked = False
                Chk_MandF.Checked = False
                Rad_RankAllPilots.Enabled = True
                Rad_RankGender.Enabled = True
                Rad_RankGender.Text = vbNewLine & "Show the order" & vbNewLine & "of Males only"
                If codestr = "m" Then
                    Rad_RankGender.Checked = True
                Else
                    Rad_RankAllPilots.Checked = True
                End If

            ' Any other code, including an empty string or "B", shows both genders, and the rank
            ' radios are disabled because they only apply to a single gender.
            Case Else
                Chk_MandF.Checked = True
                Chk_MenOnly.Checked = False
                Chk_WomenOnly.Checked = False
                Rad_RankAllPilots.Enabled = False
                Rad_RankGender.Enabled = False

        End Select

        Pan_MFsettings.Location = New Point(555, 166)
        Pan_MFsettings.Visible = True
        Pan_MFsettings.BringToFront()

        SetPanelEnables(False)
        SaveCtxFile()

        ' Opening the panel already saves the ctx file and flags the report as changed, before any
        ' choice is confirmed.
        Call SetIsupdated(True)

    End Sub
    ''' <summary>
    ''' Keeps the gender choices consistent. The three gender checkboxes act as a one-of-three
    ''' group, and the rank radios are enabled only for a single gender, which defaults to ranking
    ''' among all pilots.
    ''' </summary>
    Private Sub SetMFstatus(sender As System.Object, e As System.EventArgs) Handles Rad_TrueRank.Click, Rad_JRrank.Click
        Dim ctlname As String

        ' With no reports, the panel is closed and the main form unlocked instead of being left
        ' locked.
        If Combo_Reports.Items.Count = 0 Then
            SetPanelEnables(True)
            Pan_MFsettings.Visible = False
            Exit Sub
        End If

        ctlname = sender.name
        Select Case ctlname
            Case Is = "Chk_MandF", "Chk_MenOnly", "Chk_WomenOnly"
                If ctlname = "Chk_MandF" Then
                    Chk_MenOnly.Checked = False
                    Chk_WomenOnly.Checked = False
                    Rad_RankAllPilots.Enabled = False
                    Rad_RankGender.Enabled = False
                Else
                    Rad_RankAllPilots.Enabled = True
                    Rad_RankGender.Enabled = True
                    If ctlname = "Chk_MenOnly" Then
                        Chk_MandF.Checked = False
                        Chk_WomenOnly.Checked = False
                        Rad_RankGender.Text = vbNewLine & "Show the order" & vbNewLine & "Of Males only"
                    Else
                        Chk_MandF.Checked = False
                        Chk_MenOnly.Checked = False
                        Rad_RankGender.Text = vbNewLine & "Show the order" & vbNewLine & "Of Females only"
                    End If

                    'if nothing is selected then by default Rad_RankAllPilots is ticked.
                    If Rad_RankGender.Checked = False Then Rad_RankAllPilots.Checked = True
                End If

            Case Is = "RB_RankPC"
                If Rad_RankPC.Checked Then
                    Chk_AllSeqK.Enabled = True
                Else
                    Chk_AllSeqK.Enabled = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Exit restores the caption saved in Ident1 and writes nothing. Go turns the panel state into
    ''' a code and caption: both gives "B" with MFtxt(0), men gives "M"/MFtxt(1) or "m"/MFtxt(2),
    ''' and women gives "F"/MFtxt(3) or "f"/MFtxt(4).
    ''' </summary>
    Private Sub Btn_MFgo_Click(sender As System.Object, e As System.EventArgs) Handles Btn_MFExit.Click, Btn_MFgo.Click
        Dim codestr, MFcode, MFtext As String

        'Are we exiting???
        If sender.name = "Btn_MFExit" Then

            Chk_MFsetting.Text = Ident1
            Chk_MFsetting.Checked = True
            SetPanelEnables(True)
            Pan_MFsettings.Visible = False
            Exit Sub
        End If


        'update the panel text from MSgs
        MFcode = ""
        MFtext = ""
        ' A single gender with neither rank radio checked matches no branch, leaving both the code
        ' and the caption empty.
        If Chk_MandF.Checked Then
            MFcode = "B"
            MFtext = MFtxt(0)

        ElseIf Chk_MenOnly.Checked And Rad_RankAllPilots.Checked Then
            MFcode = "M"
            MFtext = MFtxt(1)

        ElseIf Chk_MenOnly.Checked And Rad_RankGender.Checked Then
            MFcode = "m"
            MFtext = MFtxt(2)

        ElseIf Chk_WomenOnly.Checked And Rad_RankAllPilots.Checked Then
            MFcode = "F"
            MFtext = MFtxt(3)

        ElseIf Chk_WomenOnly.Checked And Rad_RankGender.Checked Then
            MFcode = "f"
            MFtext = MFtxt(4)


        End If

        Chk_MFsetting.Text = MFtext
        Chk_MFsetting.Checked = True

        codestr = "report" & CStr(ReportNmbr).PadLeft(3, "0") & "_"

        ' For ReportNmbr 7, this key is "report007_chkmforboth".
        PutX(codestr & "chkmforboth", MFcode)

        SetPanelEnables(True)
        Pan_MFsettings.Visible = False

        SaveCtxFile()
        Call SetIsupdated(True)

    End Sub
    ''' <summary>
    ''' Opens the junior/rookie panel preset from three stored values: "jrrank", "junrky" and
    ''' "jrreportcol".
    ''' </summary>
    Private Sub JuniorRookie_ShowPanel(sender As System.Object, e As System.EventArgs) Handles Chk_JunRkySetting.Click
        Dim codestr, start As String


        If Combo_Reports.Items.Count = 0 Then
            Exit Sub
        End If

        ' The current caption is kept in Ident1 so that the exit button can restore it.
        Ident1 = Chk_JunRkySetting.Text

        start = "report" & CStr(ReportNmbr).PadLeft(3, "0") & "_"

        codestr = GetX(start & "jrrank")

        ' A missing rank setting counts as "0", which means true rank; any other value selects
        ' junior/rookie ranking.
        If codestr = "" Then codestr = "0"

        If codestr = "0" Then
            Rad_TrueRank.Checked = True
        Else
            Rad_JRrank.Checked = True
        End If

        codestr = GetX(start & "junrky")

        ' "J" selects juniors, "R" rookies and "B" both; any other value, including empty, means
        ' all pilots.
        Select Case codestr
            Case Is = "J"
                Chk_AllPilots.Checked = False
                Chk_Junior.Checked = True
                Chk_Rookie.Checked = False

            Case Is = "R"
                Chk_AllPilots.Checked = False
                Chk_Junior.Checked = False
                Chk_Rookie.Checked = True

            Case Is = "B"
                Chk_AllPilots.Checked = False
                Chk_Junior.Checked = True
                Chk_Rookie.Checked = True

            Case Else
                Chk_AllPilots.Checked = True
                Chk_Junior.Checked = False
                Chk_Rookie.Checked = False
        End Select
        codestr = GetX(start & "jrreportcol")

        ' Only "Y" turns the junior/rookie report column on; anything else shows it as off.
        If codestr <> "Y" Then
            Rad_JRcolNo.Checked = True
        Else
            Rad_JRcolYes.Checked = True
        End If

        Pan_JnrRkySettings.Location = New Point(558, 183)
        Pan_JnrRkySettings.Visible = True
        Pan_JnrRkySettings.BringToFront()

        SetPanelEnables(False)
    End Sub
    ''' <summary>
    ''' Keeps the junior/rookie choices consistent while the panel is open. Clicking Rad_JRcolYes
    ''' matches no case and changes nothing.
    ''' </summary>
    Private Sub Btn_JuniorRookieSettings(sender As System.Object, e As System.EventArgs) Handles Chk_Junior.Click, Chk_Rookie.Click, Rad_JRcolNo.Click, Rad_JRcolYes.Click
        Dim ctlname As String


        ctlname = sender.name
        Select Case ctlname
            Case Is = "Chk_AllPilots"

                Chk_AllPilots.Checked = True
                Rad_TrueRank.Checked = True
                Chk_Junior.Checked = False
                Chk_Rookie.Checked = False

            Case Is = "Chk_Junior", "Chk_Rookie", "Rad_JRcolNo"
                Chk_AllPilots.Checked = False

                ' Any junior or rookie selection forces the report column on, so clicking
                ' Rad_JRcolNo while either box is ticked switches it straight back to Yes.
                If Chk_Junior.Checked And Chk_Rookie.Checked Then

                    Chk_Junior.Text = "Junior Pilots are reported"
                    Chk_Rookie.Text = "Rookie Pilots are reported"
                    Rad_JRcolYes.Checked = True

                ElseIf Chk_Junior.Checked And Not Chk_Rookie.Checked Then

                    Chk_Junior.Text = "Junior Pilots are reported"
                    Chk_Rookie.Text = "Rookie Pilots are Not reported"
                    Chk_Rookie.Checked = False
                    Rad_JRcolYes.Checked = True

                ElseIf Not Chk_Junior.Checked And Chk_Rookie.Checked Then

                    Chk_Junior.Text = "Junior Pilots are Not reported"
                    Chk_Rookie.Text = "Rookie Pilots are reported"
                    Chk_Junior.Checked = False
                    Rad_JRcolYes.Checked = True

                ElseIf Not Chk_Junior.Checked And Not Chk_Rookie.Checked Then

                    ' Clearing both junior and rookie falls back to reporting all pilots.
                    Chk_AllPilots.Checked = True

                    Chk_Junior.Text = "Junior Pilots are included"
                    Chk_Rookie.Text = "Rookie Pilots are included"

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Exit restores the caption from Ident1. Go stores "junrky" as "A", "B", "J" or "R" (empty if
    ''' nothing is ticked), "jrreportcol" as "Y" or "N", and "jrrank" as "0" for true rank or "1"
    ''' otherwise.
    ''' </summary>
    Private Sub Btn_JuniorRookieGo_Click(sender As System.Object, e As System.EventArgs) Handles Btn_JuniorRookieExit.Click, Btn_JuniorRookieGo.Click
        Dim jrrky_setting, controlname As String

        'Are we exiting???
        If sender.name = "Btn_JuniorRookieExit" Then

            Chk_JunRkySetting.Text = Ident1
            Chk_JunRkySetting.Checked = True
            SetPanelEnables(True)
            Pan_JnrRkySettings.Visible = False
            Exit Sub
        End If

        controlname = "report" & CStr(ReportNmbr).PadLeft(3, "0") & "_"

        'update the panel text from MSgs

        jrrky_setting = ""

        If Chk_AllPilots.Checked Then
            jrrky_setting = "A"
        ElseIf Chk_Junior.Checked And Chk_Rookie.Checked Then
            jrrky_setting = "B"

        ElseIf Chk_Junior.Checked And Not Chk_Rookie.Checked Then
            jrrky_setting = "J"

        ElseIf Not Chk_Junior.Checked And Chk_Rookie.Checked Then
            jrrky_setting = "R"

        End If

        PutX(controlname & "junrky", jrrky_setting)

        Select Case Rad_JRcolYes.Checked
            Case Is = True
                PutX(controlname & "jrreportcol", "Y")
            Case Else
                PutX(controlname & "jrreportcol", "N")

        End Select

        'update RankBy setting.
        If Rad_TrueRank.Checked Then
            jrrky_setting = "0"
        Else
            jrrky_setting = "1"
        End If
        ' For ReportNmbr 7, the keys written are "report007_junrky", "report007_jrreportcol" and
        ' "report007_jrrank".
        PutX(controlname & "jrrank", jrrky_setting)

        SaveCtxFile()

        Call SetIsupdated(True)

        ' The caption is rebuilt after the PutX calls because ChkJunRky_text reads the stored
        ' values back with GetX.
        Call ChkJunRky_text(sender, e)

        SetPanelEnables(True)
        Pan_JnrRkySettings.Visible = False

    End Sub
    ''' <summary>
    ''' Builds the junior/rookie caption from the stored values and the panel's current ticks.
    ''' Example: "junrky" "J", "jrreportcol" "Y" and junior ranking give JRtxt(2) followed by ", J
    ''' ranking".
    ''' </summary>
    Private Sub ChkJunRky_text(sender As System.Object, e As System.EventArgs)
        Dim readset, readjr, controlname As String
        controlname = "report" & CStr(ReportNmbr).PadLeft(3, "0") & "_"

        readset = GetX(controlname & "junrky")

        readjr = GetX(controlname & "jrreportcol")

        ' With the column off, "A" maps to JRtxt(1) and an unknown code to JRtxt(6); with it on,
        ' they map to JRtxt(0) and JRtxt(5). "J", "R" and "B" use indices 2, 3 and 4 either way.
        If readjr <> "Y" Then
            Select Case readset
                Case Is = ("A")
                    Chk_JunRkySetting.Text = JRtxt(1)
                Case Is = ("J")
                    Chk_JunRkySetting.Text = JRtxt(2)
                Case Is = ("R")
                    Chk_JunRkySetting.Text = JRtxt(3)
                Case Is = ("B")
                    Chk_JunRkySetting.Text = JRtxt(4)
                Case Else
                    Chk_JunRkySetting.Text = JRtxt(6)
            End Select

        Else
            Select Case readset
                Case Is = ("A")
                    Chk_JunRkySetting.Text = JRtxt(0)
                Case Is = ("J")
                    Chk_JunRkySetting.Text = JRtxt(2)
                Case Is = ("R")
                    Chk_JunRkySetting.Text = JRtxt(3)
                Case Is = ("B")
                    Chk_JunRkySetting.Text = JRtxt(4)
                Case Else
                    Chk_JunRkySetting.Text = JRtxt(5)
            End Select
        End If

        ' Under junior/rookie ranking with neither box ticked, no rank suffix is added.
        If Rad_TrueRank.Checked Then
            Chk_JunRkySetting.Text &= ", true ranks"
        Else
            If Chk_Junior.Checked And Not Chk_Rookie.Checked Then
                Chk_JunRkySetting.Text &= ", J ranking"
            ElseIf Chk_Rookie.Checked And Not Chk_Junior.Checked Then
                Chk_JunRkySetting.Text &= ", R ranking"
            ElseIf Chk_Rookie.Checked And Chk_Junior.Checked Then
                Chk_JunRkySetting.Text &= ", J/R ranking"
            End If
        End If

        Chk_JunRkySetting.Checked = True

    End Sub
    ''' <summary>
    ''' Locks or unlocks LstV_Seq, the five main panels and the footer together; every call with
    ''' False needs a later call with True, or the form stays locked.
    ''' </summary>
    Private Sub SetPanelEnables(TF As Boolean)
        'used when one of the setting panels is displayed - main panel disabled.
        'True = enabled, False = disabled

        LstV_Seq.Enabled = TF
        Panel3.Enabled = TF
        Panel5.Enabled = TF
        Panel7.Enabled = TF
        Panel9.Enabled = TF
        Panel10.Enabled = TF
        Pan_Footer.Enabled = TF
    End Sub

    ''' <summary>
    ''' Records the provisional/final choice as character 10 of Flags. GetxFlags loads the flags
    ''' first so that the other characters survive when PutxFlags writes them back.
    ''' </summary>
    Private Sub Chk_ProvFinal_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_ProvFinal.Click
        'Prov/Final results changed - update flags and run status.

        GetxFlags()
        ' The Mid$ statement replaces characters in place and never lengthens the string, so Flags
        ' must already be at least 10 characters long.
        If Chk_ProvFinal.Checked Then
            Mid$(Flags, 10, 1) = "Y"
        Else
            Mid$(Flags, 10, 1) = "N"
        End If
        PutxFlags()
    End Sub

End Class
