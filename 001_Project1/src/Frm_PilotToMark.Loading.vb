' Code that loads and first shows the pilot-to-mark form, and restores its controls from saved
' settings. Load positions the form and reads the context data. It then scans the pilot activity
' entries and restores radio buttons, check boxes and the report list from single-character
' positions in the Flags string. FormIsLoaded is False from the start of Load until its last step,
' and both Shown and the report-change handler return early while it is False. Shown then takes
' either the single-sequence path or the mixed-sequence path, depending on the group combo's text.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Class Frm_PilotToMark
    Inherits System.Windows.Forms.Form

    Private Sub Frm_SequenceToMark_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)  'Don't centralise the left side is fixed
        LoadCtxFile()

        ShownMsg = 0
        ' Cleared before the combos are filled, so that selection events raised during filling are
        ' ignored.
        FormIsLoaded = False
        GetxJdgAstData()
        CheckForSequences()
        ShowComboGroups = True
        FillSeqGrpCombo(Me, ComboSeqGrp, "", nseq, False)
        ' OK is read after the setup calls above. When it is False the form closes with
        ' FormIsLoaded still False, so the Shown handler does nothing.
        If Not OK Then
            Me.Close()
        Else
            Dim sta As String
            Dim present As Integer
            ' Checks pilot001 to pilot010 in order and stops at the first "A". An empty value met
            ' before any "A" shows the no-pilots message and closes the form.
            For present = 1 To 10
                sta = GetX("pilot" + present.ToString.PadLeft(3, "0") + "_active")
                If sta = "A" Then
                    Exit For
                ElseIf sta = "" Then
                    Msg_Text = "No Pilots are registered ..."
                    Msg_Text &= "¦You must have some Pilots registered before"
                    Msg_Text &= "¦you can this form.¦"
                    Msg_Text &= "¦Please exit and register some Pilots, then you"
                    Msg_Text &= "¦can return here to continue."
                    Msg_BtnTxt = "OK"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Nothing)
                    Me.Close()
                    Exit Sub
                End If
            Next
            GetxSeqGrps()
            InclWu = GetSeqWuPStatus(SequenceNumber.ToString.PadLeft(2, "0"))
            GetxFlags()

            ' Flags position 2 selects the sort. Val turns a blank or non-digit into 0, which
            ' falls to the bib-card choice.
            Rad_Set = Val(Mid(Flags, 2, 1))
            Select Case Rad_Set
                Case 1         'sort in flyorder
                    Rad_PsortFO.Checked = True
                Case 2         'sort in pilot number
                    Rad_PsortPnum.Checked = True
                Case Else         'sort in bc number
                    Rad_PsortBC.Checked = True
            End Select

            PilotSort = Val(Mid(Flags, 90, 1))

            ' When a stored style is present, the first pilot-name item starting with it is
            ' selected. If nothing matches, the current selection is kept.
            sta = GetX("admin_ptomarkstyle")
            If Trim(sta) > "" Then
                Dim Txt As String
                For present = 0 To ComboPilotName.Items.Count - 1
                    Txt = ComboPilotName.Items(present).ToString
                    If Txt.StartsWith(sta) Then
                        ComboPilotName.SelectedIndex = present
                        Exit For
                    End If
                Next
            End If

            DoFlagSettings(sender, e)

            ' The report list is cleared before it is rebuilt, so repeated calls do not duplicate
            ' items.
            SetTheOutputReport(sender, e)

            Lab_NotApproved.Visible = False
            Pan_PrintAndWeb.Visible = False
            FormIsLoaded = True
        End If
    End Sub

    Public Sub TheFormIsNowShowing(sender As Object, e As EventArgs) Handles Me.Shown
        If Not FormIsLoaded Then Exit Sub ' Load closed the form (Mono still raises Shown)
        SetLock()

        ShowComboGroups = True
        FillSeqGrpCombo(Me, ComboSeqGrp, "", 0, False)
        ' A selection starting with "Seq" carries the two-digit sequence number in characters 4
        ' and 5, so "Seq03…" gives "03" and the key prefix "seq03_".
        Dim CboGrp As String = Mid(ComboSeqGrp.SelectedItem.ToString, 1, 3)
        If CboGrp = "Seq" Then
            Dim seq As String
            SequenceNumber = Mid(ComboSeqGrp.SelectedItem.ToString, 4, 2)
            seq = "seq" & SequenceNumber.ToString.PadLeft(2, "0") & "_"
            SeqFO = GetX(seq & "flyorder")
            FPsetting = GetX(seq & "fps")
            Jdgs = GetX(seq & "judges")
            ' With no judges recorded, the message is shown and OK is set False.
            If Jdgs = "" Then
                RawShtInf_Messages("NoJudges")
                OK = False
            End If
        Else
            ' Any selection not starting with "Seq" is handled as a mixed-sequence group.
            ComboPilotName_MixedSeqPilots(sender, e)
        End If
    End Sub

    Sub DoFlagSettings(sender As Object, e As EventArgs)
        GetxFlags()

        If Mid(Flags, 3, 1) = "B" Then
            Chk_BoxErrors.Checked = True
        Else
            Chk_BoxErrors.Checked = False
        End If

        If Mid(Flags, 30, 1) = "Y" Then
            Chk_Signature.Checked = True
        Else
            Chk_Signature.Checked = False
        End If

        If Mid(Flags, 43, 1) = "Y" Then
            Chk_PilotNumber.Checked = True
        Else
            Chk_PilotNumber.Checked = False
        End If

        If Mid(Flags, 45, 1) = "Y" Then
            Chk_FlyOrdNumber.Checked = True
        Else
            Chk_FlyOrdNumber.Checked = False
        End If

        If Mid(Flags, 73, 1) = "Y" Then            'Print Judges name, press and Chief Jdg as a prefix
            Ckb_AddPrefix.Checked = True
            Pan_Options.Enabled = True
        Else
            Ckb_AddPrefix.Checked = False
            Pan_Options.Enabled = False
        End If

        ' Mid returns "" when Flags is shorter than 75 characters, so a short Flags string
        ' defaults to showing the browser.
        Dim Tflag As String = Mid(Flags, 75, 1)
        If Tflag = "" Or Tflag = "Y" Then
            Chk_ShowHide.Text = vbCr + vbLf + "Show in" + vbCr + vbLf + "Browser"
            Chk_ShowHide.Checked = True
            Chk_ShowHide.ForeColor = System.Drawing.Color.Black
        Else
            Chk_ShowHide.Text = vbCr + vbLf + "Hide the" + vbCr + vbLf + "Browser"
            Chk_ShowHide.Checked = False
            Chk_ShowHide.ForeColor = System.Drawing.Color.DarkRed
        End If

        ' "N" selects number and "L" selects level; anything else, including blank, selects title.
        If Mid(Flags, 87, 1) = "N" Then
            Rad_Number.Checked = True
        ElseIf Mid(Flags, 87, 1) = "L" Then
            Rad_Level.Checked = True
        Else
            Rad_Title.Checked = True
        End If

        PilotSort = Val(Mid(Flags, 90, 1))

        ' A value of 1 selects first-name sort. Any other value, including a blank that Val turns
        ' into 0, selects last-name sort.
        If PilotSort = "1" Then
            Rad_NameSortFirst.Checked = True
        Else
            Rad_NameSortLast.Checked = True
        End If
        SetTheHeaderStripColours(Me)
        ' The report number is stored as a character offset by 32. Report 5 is saved as Chr(37),
        ' and Asc(Chr(37)) - 32 gives 5 back.
        LastRepNmbr = Asc(Mid(Flags, 39, 1)) - 32
    End Sub

    Function SetLock()
        SetLockImage(Pbx_Lock)
        Return Nothing
    End Function

    Sub SetTheOutputReport(sender As Object, e As EventArgs)
        Combo_SelectReport.Items.Clear()
        ReportsComboBuild(Combo_SelectReport)
    End Sub

    Sub WebReportSelected(sender As Object, e As EventArgs) Handles Combo_SelectReport.SelectedIndexChanged
        If Not FormIsLoaded Then Exit Sub

        Dim IE As String = sender.text
        ' Takes characters 8 and 9 of the trimmed item text, so text whose 8th and 9th characters
        ' are "07" gives report 7.
        Dim RSIE As String = Mid(Trim(IE), 8, 2)
        LastRepNmbr = Val(RSIE)  'This now keeps track of the current report waiting to be sent to a browser
        ' The Mid statement overwrites position 39 in place using the same +32 encoding that
        ' DoFlagSettings reverses. The change is then written back with PutxFlags and saved to the
        ' context file.
        Mid(Flags, 39, 1) = Chr(LastRepNmbr + 32)  ' Keeps track of which report has been produced
        PutxFlags()
        SaveCtxFile()
        Btn_PrintOrUpload.Focus()
    End Sub

End Class
