' Handles the control events of a team results print form. Most handlers follow one pattern:
' GetxFlags loads the shared Flags string, a single character position is rewritten, PutxFlags
' stores it back, and many handlers then call SaveCtxFile to persist it. Choosing a report takes
' the report number from the combo item's text and reads that report's settings through keys built
' as "reportNNN_". Menu and toolbar handlers open modal dialogs and then refresh this form's
' combo, flags or header colours.
Option Explicit On
Partial Public Class Frm_ResultsTeamPrint
    Inherits System.Windows.Forms.Form

    Private Sub Combo_Reports_SelectionChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_Reports.SelectedIndexChanged

        ' Selection changes raised while the form is still being filled are ignored until
        ' FormIsShowing is set.
        If FormIsShowing = False Then Return

        Dim S As String
        Dim position As Integer
        Dim ThisCharacter As Integer
        ' The report number is read from characters 4 and 5 of the item text. It is stored in
        ' Flags position 39 offset by 32, so report 7 is saved as Chr(39).
        ThisCharacter = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        Call GetxFlags()
        Mid(Flags, 39, 1) = Chr(ThisCharacter + 32)
        Call PutxFlags()

        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        ' Zero-padding to three digits gives setting keys such as "report007_seqs" for report 7.
        trep = "report" & CStr(ReportNmbr).PadLeft(3, CChar("0")) & "_"
        SeqNos = CStr(GetX(trep & "seqs"))

        trep = "report" & CStr(ReportNmbr).PadLeft(3, CChar("0")) & "_"
        SeqNos = CStr(GetX(trep & "seqs"))

        ' work out the column to be excluded from the reports created by this leader board
        trep = "report" & CStr(ReportNmbr).PadLeft(3, CChar("0")) & "_"
        SeqExcl = Val(GetX(trep & "seqexcld"))
        S = GetX(trep & "seqs")
        ' Each sequence takes two slots in the seqs string, so a pair position is mapped to a grid
        ' column that starts at 5. For example, position 5 gives 5 + (5 - 1) / 2 = 7.
        position = SeqPairPosition(S, SeqExcl)
        ColExcl = 5 + ((position - 1) / 2)

        ' Get junior type - and show pan if necessary
        S = GetX(trep & "junior")
        ' The junior panel is shown only for the "Jnr" and "Exc" settings. Any other value,
        ' including empty, hides it.
        Select Case S
            Case "Jnr", "Exc"
                Pan_Jnr.Visible = True
            Case Else
                Pan_Jnr.Visible = False
        End Select
    End Sub

    Private Sub Rad_RepSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_RepSortAlph.Click, Rad_RepSortNum.Click
        Call ReportsComboSort(Combo_Reports, Rad_RepSortNum)
    End Sub

    Private Sub SeqLinked_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ctx_SeqLinked.Click, Output_Check.Click, Menu_ReportInfo.Click, Btn_RptInfo.Click
        ' The selected item's text is saved before the dialog opens. Once the combo is rebuilt,
        ' that text is used to select the same report again.
        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        CopyString = Combo_Reports.SelectedItem.ToString
        Frm_ResultsReportInfo.PorW = "Print"
        Call Frm_ResultsReportInfo.ShowDialog()
        Call ReportsComboBuild(Combo_Reports)
        ' The match is on the whole item text. If the dialog renamed the report, nothing is
        ' selected.
        For X As Integer = 0 To Combo_Reports.Items.Count - 1
            If Combo_Reports.Items(X).ToString = CopyString Then Combo_Reports.SelectedIndex = X
        Next
        ' Focus returns to whichever sort radio button is checked.
        If Rad_RepSortAlph.Checked = True Then
            Rad_RepSortAlph.Focus()
        Else
            Rad_RepSortNum.Focus()
        End If
    End Sub

    Private Sub Txt_TeamMemNo_LostFocus(sender As Object, e As EventArgs) Handles Txt_TeamMemNo.LostFocus
        GetxFlags()
        ' Team sizes outside 1 to 25, or text that is not numeric, show a message and leave Flags
        ' unchanged.
        If Val(Txt_TeamMemNo.Text) < 1 Or Val(Txt_TeamMemNo.Text) > 25 Or Not IsNumeric(Txt_TeamMemNo.Text) Then
            Msg_Text = "Team size Not acceptable ..."
            Msg_Text &= "¦The number Of Pilots In a Team must be 1-25."
            Msg_Text &= "¦Please Set a number between these two limits."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I" ' information
            Call ShowMessage(Me)
        Else
            Txt_TeamMemNo.Refresh()
            My.Application.DoEvents()
            Dim Dum As String = Trim(Txt_TeamMemNo.Text())
            If Dum = "" Then
                Dum = "3" : Mid(Flags, 19, 1) = "C"
                Chk_FullTeamSize.Checked = True
                Mid(Flags, 20, 1) = "Y"
            Else
                ' The team size is stored in Flags position 19 offset by 64, so 3 pilots is stored
                ' as "C".
                Mid(Flags, 19, 1) = Chr(CInt(Val(Txt_TeamMemNo.Text) + 64))
            End If
            Txt_TeamMemNo.Text = Dum
            Call PutxFlags()
            Call SaveCtxFile()
        End If
    End Sub

    Private Sub Chk_FullTeamSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_FullTeamSize.CheckedChanged
        Call GetxFlags()
        ' Flag 20 is the inverse of the checkbox: unchecked stores "Y", checked stores "N".
        ' DoFlagSettings then applies the new value to the form.
        If Chk_FullTeamSize.Checked = False Then
            Mid(Flags, 20, 1) = "Y"
        Else
            Mid(Flags, 20, 1) = "N"
        End If
        Call PutxFlags()
        Call DoFlagSettings()
        Call SaveCtxFile()
    End Sub

    Private Sub Chk_Footer_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Footer.Click
        Call GetxFlags()
        ' Flag 74 holds the footer choice. It is not saved to the ctx file here, unlike the level
        ' flag.
        If Chk_Footer.Checked = True Then Mid(Flags, 74, 1) = "Y" Else Mid(Flags, 74, 1) = "N"
        Call PutxFlags()
    End Sub

    Private Sub Chk_Level_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Level.Click
        Call GetxFlags()
        ' Flag 34 holds the level choice as "Y" or "N".
        If Chk_Level.Checked = True Then Mid(Flags, 34, 1) = "Y" Else Mid(Flags, 34, 1) = "N"
        Call PutxFlags()
        Call SaveCtxFile()
    End Sub

    Private Sub TeamMemNo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt_TeamMemNo.KeyPress
        ' Only backspace (8) and the digits 0 to 9 are allowed. Any other key becomes character 0
        ' and is marked handled, so it never reaches the textbox.
        Dim keyascii As Integer = Asc(eventArgs.KeyChar)

        ' b'space = 32  ie ascii code starts at 32
        Select Case keyascii
            Case 8
            Case 48 To 57 '0-9

            Case Else
                keyascii = 0
        End Select
        eventArgs.KeyChar = Chr(keyascii)

        If keyascii = 0 Then eventArgs.Handled = True

    End Sub

    Private Sub Btn_CloseForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_CloseForm.Click
        Me.Close()
    End Sub

    Private Sub Frm_TeamResults_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' On closing, the report info form is closed, the main form's menus are reset for an open
        ' file, and the ctx settings are saved.
        Call Frm_ResultsReportInfo.Close()
        Call Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        Call SaveCtxFile()
    End Sub

    Private Sub Menu_SeqLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_SeqLock.Click, ToolStrip_SeqLock.Click
        Call Frm_SequenceLocking.ShowDialog()
    End Sub

    Private Sub ShowWUmessage() Handles Timer_WarmUp.Tick
        ' The warm-up timer is stopped on its first tick, so the message panel is hidden once and
        ' never again.
        Timer_WarmUp.Stop()
        Pan_WarmUpMessage.Visible = False
    End Sub

    Private Sub ReportsDesignerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Designer.Click, Menu_Designer.Click
        Call Frm_ResultsReportsCreate.ShowDialog()
        ' The stored form location is moved back by 140 and 70 before the load handler reruns.
        Xloc = Xloc - 140
        Yloc = Yloc - 70
        ' The load handler is rerun after the designer closes, so the form picks up the report
        ' changes. Shown does not fire again, so the form is marked as showing here.
        Call Frm_TeamResults_Load(sender, e)
        FormIsShowing = True
    End Sub

    Private Sub Toolstrip_Highlight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Highlight.Click
        ' After the highlight setting changes, DoFlagSettings applies the current flags to the
        ' display.
        Call Highlighter_Setting()
        Call DoFlagSettings()
    End Sub

    Private Sub ToolStripLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLogo.Click, Menu_Logo.Click
        Call Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub Menu_Flags_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip_Flags.Click
        Call NatFlag_OnOrOff()
        Call DoFlagSettings()
    End Sub

    Private Sub UserOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Defaults.Click, Menu_Defaults.Click
        Call Frm_UserSettings.ShowDialog()
        ' The user settings dialog can change colours, so the header strips are repainted once it
        ' closes.
        Call SetTheHeaderStripColours(Me)
    End Sub

    Private Sub ToolStrip_FPSlogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_FPSlogs.Click
        Call Frm_MainForm.menu_results_processlogs_Click(sender, e)
    End Sub

    Private Sub HelpSystemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Help.Click, Menu_Info.Click
        Call ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Margins.Click, Menu_Margins.Click
        ' The page setup call receives this handler's event args as its sender, together with new
        ' empty event args.
        Call Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs())
    End Sub

    Private Sub ToolStrip_ScoreAdjustment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip_ScoreAdjustment.Click
        Call ScoreFactors_Show(Me)
    End Sub

End Class
