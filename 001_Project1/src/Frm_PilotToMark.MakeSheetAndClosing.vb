' Handles this form's menus, option toggles and closing, and runs the checks that lead from a
' selected sequence group and pilot to that pilot's modal mark sheet. The Make Sheet button reads
' the pilot and sequence numbers from the selected pilot entry and loads the raw sheet
' information. It then checks judges, K-factors and the fly-off number, and hands off to
' MarksEntryPreCheck. That method either opens the mark sheet or shows the message for the current
' FailCode. State is shared through module-level values such as Flags, FailCode, RawShtInf,
' PilotDat and NextPilot, and NextPilot lets one closed sheet lead straight into the next pilot's
' sheet.
Partial Friend Class Frm_PilotToMark
    Inherits System.Windows.Forms.Form

    '===================================================================================================
    Private Sub Menu_Photo_Click(sender As Object, e As EventArgs) Handles ToolStrip_Photo.Click, Chk_Photo.Click
        Photo_OnOrOff()
        ' DoFlagSettings runs after each toggle and gets the same sender and event arguments.
        DoFlagSettings(sender, e)
    End Sub

    Private Sub Menu_Flags_Click(sender As Object, e As EventArgs) Handles ToolStrip_Flags.Click, Chk_Flags.Click
        NatFlag_OnOrOff()
        DoFlagSettings(sender, e)
    End Sub

    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles Toolstrip_Highlight.Click
        Highlighter_Setting()
        DoFlagSettings(sender, e)
    End Sub

    Private Sub Menu_UpdateAutoHelp_Click(sender As Object, e As EventArgs) Handles Menu_Info.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub ToolStrip_ScoreAdjustment_Click(sender As Object, e As EventArgs) Handles ToolStrip_ScoreAdjustment.Click
        ScoreFactors_Show(Me)
    End Sub

    Private Sub Frm_SequenceToMark_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The group selection is saved only on a normal exit; when Error_Exit is set it is left as
        ' last stored.
        If Not Error_Exit Then Combo_SaveCurrentSeqGrp(ComboSeqGrp, Me)         'save current group selection

        FormIsLoaded = False
        ' Stores the first five characters of the selected pilot entry; the guard skips this when
        ' the list is empty or nothing is selected, where SelectedItem.ToString would throw.
        If ComboPilotName.Items.Count > 0 AndAlso ComboPilotName.SelectedItem IsNot Nothing Then PutX("admin_ptomarkstyle", Strings.Left(ComboPilotName.SelectedItem.ToString, 5))
        SaveCtxFile()
        ' Runs after the context file is saved, passing True to the main form's menu reset.
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)

    End Sub

    Private Sub Chk_BoxErrors_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_BoxErrors.CheckedChanged

        GetxFlags()
        ' Position 3 of Flags holds this option, B when checked and N when not; Flags is reloaded
        ' first and written back after, so the other positions keep their values.
        If Chk_BoxErrors.Checked Then Mid(Flags, 3, 1) = "B" Else Mid(Flags, 3, 1) = "N"
        PutxFlags()

    End Sub

    '===================================================================================================

    Public Sub RestartAfterSwap()
        ' Only moves focus to the Make Sheet button; it does not click it.
        Btn_MakeSheet.Select()
    End Sub

    Private Sub Btn_MakeSheet_Click(eventSender As Object, e As EventArgs) Handles Btn_MakeSheet.Click

        Dim i As Integer
        Dim j As String

        If Not ComboSeqGrp.SelectedIndex >= 0 Then Exit Sub                     'Sequence group must be selected

        '----------------------------------Check for Judges -----------------------------------------------------------------------------

        j = GetX("seq" & (Mid(ComboSeqGrp.SelectedItem.ToString, 4, 2)) & "_judges")
        ' The key is seqNN_judges, where NN is characters 4 and 5 of the selected group entry; an
        ' empty value ends the click here, with the message shown by RawShtInf_Messages rather
        ' than MarksEntryPreCheck.
        If j = "" Then                                                          'No Judges? Then can't get on 
            RawShtInf_Messages("NoJudges")
            OK = False
            Exit Sub
        End If

        '----------------------------------Check for Points K's ------------------------------------------------------------------------

        If Not ComboPilotName.SelectedIndex >= 0 Then Exit Sub                   'Pilot must be selected

        ' The last five characters of the pilot entry are a three-digit pilot number and a
        ' two-digit sequence number, so an entry ending in 01203 gives pilot 12, sequence 3.
        j = Strings.Right(ComboPilotName.SelectedItem.ToString, 5)
        PilotNumber = Val(Strings.Left(j, 3))
        SequenceNumber = Val(Strings.Right(j, 2))
        SetRawShtInf(SequenceNumber, PilotNumber)

        If K123 = 3 Then                                                        'if points scoring
            ' With points scoring, a 0 or Nothing in RawShtInf(4, 0) counts as no pilot K-factors
            ' and sends NoPilotKs to the pre-check instead of opening the sheet.
            If RawShtInf(4, 0) = "0" Or RawShtInf(4, 0) = Nothing Then
                FailCode = "NoPilotKs"
                MarksEntryPreCheck(eventSender, e)
                Exit Sub
            End If
        End If

        '----------------------------------Get pilot Fly-off starting number ----------------------------------------------------------------------

        If Mid(Flags, 45, 1) = "Y" Then                                             'Are we scoring flyoff here?
            ' Stays 0 when the pilot is not found; the scan starts at column 1, matches row 0
            ' against the pilot number and reads the fly-off number from row 3.
            FO_number = 0
            For i = 1 To UBound(PilotDat, 2)
                If Val(PilotDat(0, i)) = PilotNumber Then                           'match current pilot number
                    FO_number = Val(PilotDat(3, i))                                 'get flyoff number
                    Exit For
                End If
            Next
        End If
        Xloc = Me.Location.X                                                        'Preserve position from this form for Marks entry
        Yloc = Me.Location.Y

        SetRawShtInf(SequenceNumber, PilotNumber)
        ' The sheet opens only if FailCode is empty at this point; this click sets FailCode itself
        ' only in the K-factor branch.
        MarksEntryPreCheck(eventSender, e)

    End Sub

    Private Sub MarksEntryPreCheck(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Each non-empty code fills the shared Msg_ fields and shows them through ShowMessage; a
        ' code not listed here does nothing.
        Select Case FailCode

            Case ""
                ' This form stays disabled while the sheet is shown modally and is re-enabled once
                ' ShowDialog returns.
                Me.Enabled = False
                Try
                    If Frm_PilotMarkSheet.Visible Then Frm_PilotMarkSheet.Visible = False
                Catch ex As Exception                                   'Ignore any error this statement might create
                End Try

                Frm_PilotMarkSheet.ShowDialog()
                Frm_PilotMarkSheet.Dispose()                            ' its Load adds the boxes of the pilot it opens on: the next sheet is a new form
                Me.Enabled = True
                Me.ControlBox = True                                    'Re-activate closure methods
                ' Runs after the sheet has closed and been disposed, before the list can move on
                ' to the next pilot.
                ScoreSheetApproval(sender, e)
                ' "Next pilot" on the sheet: selecting the next pilot opens his sheet
                If NextPilot AndAlso ComboPilotName.SelectedIndex < ComboPilotName.Items.Count - 1 Then
                    ComboPilotName.SelectedIndex += 1
                Else
                    ' At the last pilot, or when no next pilot was asked for, NextPilot is cleared
                    ' so the chain of sheets stops.
                    NextPilot = False
                End If

            Case "NoSeqKs"
                Msg_Text = "Unable to proceed ..."
                ' The ¦ character separates the parts of the message text.
                Msg_Text &= "¦There are no K-factors set-up for this sequence!"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)

            Case "NoPilotKs"
                Msg_Text = "Unable to proceed ..."
                Msg_Text &= "¦There are no K-factors set-up for this Pilot!"
                Msg_Text &= "¦Go to the K-Factors and Penalties form and do that first."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)

            Case "NoPens"
                Msg_Text = "Unable to proceed ..."
                Msg_Text &= "¦There are no Penalties set up for this sequence."
                Msg_Text &= "¦Go back to the Penalties form and set the O/all K's and Penalties first."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)

            Case "NoJudges"
                Msg_Text = "Unable to proceed ..."
                Msg_Text &= "¦There aren't any Judges allocated to this sequence!"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)

            Case "NoCJ"
                Msg_Text = "A Chief Judge must be set ..."
                Msg_Text &= "¦The FairPlay system must have a CJ for the sequence."
                Msg_Text &= "¦Use the 'Allocate Sequence Judges' menu to do this first."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)

        End Select

    End Sub
    '===================================================================================================

    Private Sub HelpSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpSystemToolStripMenuItem.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub menu_Marks_KeySettings_Click(sender As System.Object, e As System.EventArgs) Handles menu_Marks_KeySettings.Click
        ' GetMyPosition is given this form before the key settings dialog opens modally.
        GetMyPosition(Me)
        Frm_KeyMarkSettings.ShowDialog()
    End Sub

End Class
