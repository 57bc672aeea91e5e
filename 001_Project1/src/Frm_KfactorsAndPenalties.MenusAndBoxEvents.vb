' Handles the menus, the lock button and the text-box events of the K-factor and penalty entry
' panels, and shares state with the rest of the form through fields such as KfTxBxName, KfInFocus,
' GotFoc, Kf_Over, Slock and SeqType. A GotFocus event records which box is active, and
' KfPnBoxColour uses that to highlight it. For free-type sequences, a right-click on a Kf box
' rebuilds CtxMenuFPtags from FPtags, StoKdat and FUinfo, colouring each entry. CtxMenuResponse
' then turns the picked entry into a label text and tag for SetFUcodeCtxResult. Key presses admit
' only digits and backspace, and text or check changes mark the sequence updated and recompute
' totals, except while the lock flag Slock is "Y".
Partial Public Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the OK and penalty check boxes into CBx flags, "A" for checked and "N" otherwise.
    ''' CBx(1) to CBx(3) come from Chk_OK1 to Chk_OK3, and CBx(4) to CBx(13) come from Chk_Pn01 to
    ''' Chk_Pn10. For example, if only Chk_Pn02 is checked, CBx(5) = "A" and the other twelve are
    ''' "N".
    ''' </summary>
    Private Sub GetCheckBoxStates()
        Dim i As Int32
        ' All thirteen flags are reset first so that a box unchecked since the last call does not
        ' keep a stale "A".
        For i = 1 To 13 : CBx(i) = "N" : Next
        If Chk_OK1.Checked Then CBx(1) = "A"
        If Chk_OK2.Checked Then CBx(2) = "A"
        If Chk_OK3.Checked Then CBx(3) = "A"
        If Chk_Pn01.Checked Then CBx(4) = "A"
        If Chk_Pn02.Checked Then CBx(5) = "A"
        If Chk_Pn03.Checked Then CBx(6) = "A"
        If Chk_Pn04.Checked Then CBx(7) = "A"
        If Chk_Pn05.Checked Then CBx(8) = "A"
        If Chk_Pn06.Checked Then CBx(9) = "A"
        If Chk_Pn07.Checked Then CBx(10) = "A"
        If Chk_Pn08.Checked Then CBx(11) = "A"
        If Chk_Pn09.Checked Then CBx(12) = "A"
        If Chk_Pn10.Checked Then CBx(13) = "A"
    End Sub

    Private Sub Btn_Help_Click(sender As Object, e As EventArgs)
        ' The help page is chosen by this form's Name.
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Defaults.Click, Ctx_UserOptions.Click
        Frm_UserSettings.ShowDialog()
        ' Runs only after the modal settings dialog has closed, so it sees whatever that dialog
        ' changed.
        DoFlagSettings()
    End Sub

    Private Sub Toolstrip_Highlight_Click(sender As Object, e As System.EventArgs) Handles Menu_Highlight.Click, Ctx_Highlight.Click
        Highlighter_Setting()
        DoFlagSettings()
    End Sub

    Private Sub HelpSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Info.Click, Ctx_HelpSystem.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Margins.Click, Ctx_PrintPageSizeAndMargins.Click
        ' The click's EventArgs is passed in the sender position, and a fresh EventArgs is passed
        ' as the event data.
        Frm_MainForm.PageSetUpForPrinting(e, New EventArgs())
    End Sub

    Private Sub SequenceLockingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Locking.Click, Ctx_SeqLocking.Click
        ' The form position is saved in Xloc/Yloc before the modal dialog opens; afterwards the
        ' lock image is refreshed before SequenceLock is applied.
        Xloc = Location.X : Yloc = Location.Y
        Frm_SequenceLocking.ShowDialog()
        LockBtn_SetImage()
        SequenceLock()
    End Sub

    Private Sub menu_webseqdiags_Click(sender As Object, e As EventArgs) Handles Menu_webseqdiags.Click
        'WebSeqDiagrams
        Frm_SequenceImageEditor.WorkStarted = False
        ' WorkStarted is cleared first, so the editor opens as a fresh session positioned from
        ' this form.
        GetMyPosition(Me)
        Frm_SequenceImageEditor.ShowDialog()
    End Sub


    ''' <summary>
    ''' Runs on the form's Shown event and is also called directly after the locking dialog, so the
    ''' padlock picture matches the current lock state.
    ''' </summary>
    Private Sub LockBtn_SetImage() Handles MyBase.Shown
        SetLockImage(Pbx_Lock)
    End Sub

    ''' <summary>
    ''' Toggles the lock for the sequence selected in ComboSeq, which needs a selected item.
    ''' SequenceNumber is read from characters 4–5 of the item text; for example, "ABC12xyz" gives
    ''' Mid = "12" and Val = 12. The Boolean returned by SetLockImage after the flip decides Slock:
    ''' True gives "Y" and anything else gives "N". SequenceLock runs in both cases.
    ''' </summary>
    Private Sub LockBtn_FlipStatus() Handles Pbx_Lock.Click
        Dim m, p As Boolean
        p = True
        SequenceNumber = Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2))
        FlipSequenceLock()
        m = SetLockImage(Pbx_Lock)
        ' SetLockImage's result is compared with True, held in p; a mismatch jumps to the "N"
        ' branch.
        If m <> p Then GoTo StatusIsNO
        Slock = "Y"
        SequenceLock()
        Exit Sub
StatusIsNO: Slock = "N"
        SequenceLock()
    End Sub

    Private Sub PreviewToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Forwards to the preview handler, passing this click's EventArgs as the sender.
        Output_Preview_Click(e, New EventArgs())
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Output_Print_Click(e, New EventArgs())
    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles Menu_Logo.Click, Ctx_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

#Region "    Text Box Context Menu"

    ''' <summary>
    ''' Builds the figure/tag context menu when a Kf box is right-clicked; other mouse buttons do
    ''' nothing.
    ''' </summary>
    Private Sub KfTxBxRightClick(sender As Object, e As MouseEventArgs) Handles _
Txt_Kf01.MouseDown, Txt_Kf02.MouseDown, Txt_Kf03.MouseDown, Txt_Kf04.MouseDown, Txt_Kf05.MouseDown,
Txt_Kf06.MouseDown, Txt_Kf07.MouseDown, Txt_Kf08.MouseDown, Txt_Kf09.MouseDown, Txt_Kf10.MouseDown,
Txt_Kf11.MouseDown, Txt_Kf12.MouseDown, Txt_Kf13.MouseDown, Txt_Kf14.MouseDown, Txt_Kf15.MouseDown,
Txt_Kf16.MouseDown, Txt_Kf17.MouseDown, Txt_Kf18.MouseDown, Txt_Kf19.MouseDown, Txt_Kf20.MouseDown
        Dim Num, J As Int32, Xtr, TTT As String, ZY, IsFreeFigureBlank As Boolean
        If e.Button = MouseButtons.Right Then
            ' And binds tighter than Or, so the menu is disabled when the sequence is locked, or
            ' SeqType is none of SeqFr/SeqFu/SeqFk, or the last focused box is not a Txt_Kf box.
            If Slock = "Y" Or SeqType <> SeqFr And SeqType <> SeqFu And SeqType <> SeqFk Or KfTxBxName.StartsWith("Txt_Kf") = False Then
                CtxMenuFPtags.Enabled = False
            Else
                CtxMenuFPtags.Enabled = True
                CtxMenuFPtags.Items.Clear()
                ' A raw-mark-scored free sequence gets only a message; the menu stays enabled but
                ' empty.
                If SeqType = "Free sequence" And Lab_SeqStyle.Text.Contains("Raw Mark Scoring") Then
                    RawFreeSeq_NoSuperFamilyMsg() : Exit Sub
                End If
                ' Focusing first lets GotFocus update KfTxBxName before it is used to look up Tbox
                ' below.
                CType(sender, TextBox).Focus() 'force the focus to be on the "clicked" TxtBx
                ' Num comes back as the tag count that bounds the loop. The Do…Loop While body
                ' always runs once with J = 1, even when Num is 0.
                RefreshFPtagsArray(Num) 'fill the array with the FreeKnown & FreeUnknown tags
                SetupStoFdatStoKdat(ZY) 'extract the K factors from "STO f/u data"
                Tbox = CType(Kf_Panel.Controls(KfTxBxName), TextBox)
                TTT = Tbox.Text
                Xtr = "" : J = 1
                ' Each tag becomes at most one menu item, and IsFreeFigureBlank records whether
                ' one was added so its colour can be set.
                Do
                    IsFreeFigureBlank = False
                    ' Blank tags, headings ending in ":" and the SuperFamily 0/1 entries are
                    ' skipped.
                    If FPtags(J) = "" Then
                    ElseIf Trim(FPtags(J)).EndsWith(":") Or FPtags(J).Contains("SuperFamily 0") Or FPtags(J).Contains("SuperFamily 1") Then
                    ElseIf SeqType = SeqFk Or SeqType = SeqFu Or SeqType = SeqFr Then
                        ' In free-unknown and free-known sequences, tags starting with "S" are not
                        ' listed.
                        If FPtags(J).StartsWith("S") And (SeqType = SeqFu Or SeqType = SeqFk) Then
                        Else 'Do Not list any free figures once you have put one free-unknown figure into the sequence (N.B. free-known can be many times)
                            Xtr = ""
                            ' The K suffix is added only when J is within StoKdat and the entry is
                            ' non-empty; for example, StoKdat(3) = "25" gives the item "<tag>
                            ' 25K".
                            If J <= UBound(StoKdat) Then 'N.B. FU info in  Orig_FP_Tags has no K factors (of course)
                                If (SeqType = SeqFk OrElse SeqType = SeqFu) And StoKdat(J) > "" Then Xtr = "  " & StoKdat(J) & "K"
                            End If
                            CtxMenuFPtags.Items.Add(FPtags(J) & Xtr) : IsFreeFigureBlank = True
                        End If
                    ElseIf FPtags(J).StartsWith("L") Then
                        CtxMenuFPtags.Items.Add(FPtags(J) & FUinfo(12)) : IsFreeFigureBlank = True
                    ElseIf Not FPtags(J).StartsWith("S") Then
                        CtxMenuFPtags.Items.Add(FPtags(J)) : IsFreeFigureBlank = True
                    End If
                    ' The colours carry meaning: gray entries are treated as information only by
                    ' CtxMenuResponse, while blue and dark red entries can be chosen.
                    If IsFreeFigureBlank Then
                        If FPtags(J).StartsWith("F") And (SeqType = SeqFr OrElse SeqType = SeqFk OrElse SeqType = SeqFu) Then
                            ' An "F" figure with no FUinfo entry is shown in blue; one that
                            ' already has an FUinfo entry is grayed.
                            If FUinfo(J) = "" Then 'free figures not used
                                CtxMenuFPtags.Items(CtxMenuFPtags.Items.Count - 1).ForeColor = Color.MediumBlue
                            Else
                                CtxMenuFPtags.Items(CtxMenuFPtags.Items.Count - 1).ForeColor = Color.Gray
                            End If
                        ElseIf FPtags(J).StartsWith("L") And SeqType = SeqFu Then
                            ' A link entry stays selectable (dark red) until FUinfo(12) reports
                            ' all four used.
                            If Not FUinfo(12).Contains("all four are used") Then
                                CtxMenuFPtags.Items(CtxMenuFPtags.Items.Count - 1).ForeColor = Color.DarkRed
                            Else
                                CtxMenuFPtags.Items(CtxMenuFPtags.Items.Count - 1).ForeColor = Color.Gray
                            End If
                        ElseIf SeqType <> SeqFu And (SeqType = SeqFr Or SeqType = SeqFk) Then 'free link is for fu sequences only !!!!  free-known is free lines - no free link 
                            CtxMenuFPtags.Items(CtxMenuFPtags.Items.Count - 1).ForeColor = Color.DarkRed
                        End If
                    End If
                    J += 1
                Loop While J <= Num

                ' Adds one extra entry built from slot 21 of FPtags plus the FUinfo(12) status
                ' text, when the combined text is non-blank.
                Xtr = Trim(FPtags(21) & FUinfo(12))
                If Xtr > "" Then
                    CtxMenuFPtags.Items.Add(Xtr)
                    If Xtr.StartsWith("Free") Then
                        ' A "Free…" entry is grayed when the clicked box is empty, so it reads as
                        ' information only.
                        If TTT > "" Then 'if nothing selected then the Ctx is shown in full, but greyed out in EVERY box and is meant to apply to any box (e.g. Free link, free-known, etc)
                            CtxMenuFPtags.Items(CtxMenuFPtags.Items.Count - 1).ForeColor = Color.DarkRed
                        Else
                            CtxMenuFPtags.Items(CtxMenuFPtags.Items.Count - 1).ForeColor = Color.Gray
                        End If
                    Else
                        ' In VB, a String compared with Nothing compares as "", so an empty
                        ' FUinfo(12) also ends up gray here.
                        If (FUinfo(12) <> Nothing And FUinfo(12) <> ": all four are used" And FUinfo(12) <> ": both are used") Then
                            CtxMenuFPtags.Items(CtxMenuFPtags.Items.Count - 1).ForeColor = Color.DarkRed
                        Else
                            CtxMenuFPtags.Items(CtxMenuFPtags.Items.Count - 1).ForeColor = Color.Gray
                        End If
                    End If
                End If

                ' "Clear this figure" is always the last item and is black, so it is never
                ' mistaken for a gray info entry.
                CtxMenuFPtags.Items.Add("Clear this figure")
                CtxMenuFPtags.Items(CtxMenuFPtags.Items.Count - 1).ForeColor = Color.Black
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows CtxMenuFPtags under the box named by Kf_Over, which KfPnBoxColourSet sets, then
    ''' decides whether it is enabled. Nothing happens while locked. The paired label comes from the
    ''' box's last two characters; for example, "Txt_Kf07" pairs with "Lab_FP07".
    ''' </summary>
    Private Sub CtxMenuStarts(sender As Object, e As EventArgs)
        If Slock = "Y" Then Exit Sub
        CtxMenuFPtags.Enabled = True

        Tbox = CType(Kf_Panel.Controls(Kf_Over), TextBox)
        Dim LabelName As Label = CType(Kf_Panel.Controls("Lab_FP" & Microsoft.VisualBasic.Right(Kf_Over, 2)), Label)
        Tbox.Focus()

        ' The menu is shown before the Enabled decision below, so it can appear in a disabled
        ' state.
        CtxMenuFPtags.Show(Tbox, 27, 16)

        ' When both the box and its label are empty, the menu stays usable only for free-known and
        ' free-unknown sequences.
        If Tbox.Text = "" And LabelName.Text = "" Then
            If SeqType <> SeqFk AndAlso SeqType <> SeqFu Then CtxMenuFPtags.Enabled = False
        ElseIf K123 = 2 Then
            If FP <> 3 Then
                CtxMenuFPtags.Enabled = True
            ElseIf SeqType = SeqFk OrElse SeqType = SeqFu Then
                'FreeKnown/FreeUnknown FP3
                CtxMenuFPtags.Enabled = True
            Else
                CtxMenuFPtags.Enabled = False
            End If
        Else
            CtxMenuFPtags.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Finds the selected menu item by position, I − 1, and acts on its text prefix. A gray item
    ''' does nothing. The other recognised prefixes set the label text and, unless IsMasterSet, a
    ''' tag; then SetFUcodeCtxResult applies them. NextSlot moves on unless the choice was a clear.
    ''' </summary>
    Private Sub CtxMenuResponse(sender As Object, e As EventArgs)
        Dim I As Int32, Dat, LabTxt, Tg As String, JustGrey, JustClear As Boolean
        JustGrey = False : JustClear = False : LabTxt = "" : Tg = ""
        If GotFoc Then 'this if statement is needed because the first time the ctx menu is called (before ANY text box is populated) for a freek/or fu the menu appears (glitch) for some reason but as GotFoc is false the rest of the sub is ignored
            For I = 1 To CtxMenuFPtags.Items.Count
                If CType(sender, ContextMenuStrip).Items(I - 1).Selected Then
                    Dat = Trim(CType(sender, ContextMenuStrip).Items(I - 1).Text)
                    If CType(sender, ContextMenuStrip).Items(I - 1).ForeColor = Color.Gray Then 'Dark grey is used for the INFO to the User rather than a clickable text box to populate
                        JustGrey = True
                    ElseIf Dat.StartsWith("F/U fig") Then
                        ' The figure label uses the last character of the item, and the tag is the
                        ' last three characters trimmed.
                        LabTxt = "F/U fig:  " & Microsoft.VisualBasic.Right(Dat, 1)
                        If Not IsMasterSet() Then Tg = Trim(Microsoft.VisualBasic.Right(Dat, 3)) '                              remove the Ks from the Tag
                    ElseIf Dat.StartsWith("Free Kno") Then
                        ' Mid(Dat, Len − 2, 2) takes the second- and third-from-last characters;
                        ' for a 30-character item, that is characters 28–29.
                        LabTxt = "F/K fig:  " & Mid(Dat, 21, 1)
                        If Not IsMasterSet() Then Tg = Trim(Mid(Dat, Len(Dat) - 2, 2)) '                                             remove the Ks from the Tag
                    ElseIf Dat.StartsWith("Free Unkn") Then
                        LabTxt = "F/U fig:  " & Mid(Dat, 23, 1)
                        If Not IsMasterSet() Then Tg = Trim(Mid(Dat, Len(Dat) - 2, 2)) '                                             remove the Ks from the Tag
                    ElseIf Dat = "Free figure" Then
                        LabTxt = Dat
                    ElseIf Dat.StartsWith("Link") Then
                        LabTxt = "Link figure"
                    ElseIf Dat.StartsWith("SuperFam") Then
                        ' + binds tighter than &, so the item at index 2 (I = 3) gives "SupFam:
                        ' 4".
                        LabTxt = "SupFam: " & I + 1
                    ElseIf Dat.StartsWith("Clear this figure") Then
                        JustClear = True
                    End If

                    If Not JustGrey Then
                        ' Tg stays "" when IsMasterSet is true, and LabTxt stays "" for a clear or
                        ' an unrecognised prefix.
                        SetFUcodeCtxResult(LabTxt, Tg, JustClear)
                        If Not JustClear Then NextSlot()
                    End If
                    Exit For
                End If
            Next
        End If
        ' The menu is emptied on every response, even with no selection, because KfTxBxRightClick
        ' rebuilds it on each right-click.
        CtxMenuFPtags.Items.Clear()
        MakeCopyOfFkFuData()
        KfPnBoxColour()
    End Sub

    Private Sub Txt_KP_GotFocus(sender As Object, e As EventArgs) Handles _
Txt_Kf01.GotFocus, Txt_Kf02.GotFocus, Txt_Kf03.GotFocus, Txt_Kf04.GotFocus, Txt_Kf05.GotFocus,
Txt_Kf06.GotFocus, Txt_Kf07.GotFocus, Txt_Kf08.GotFocus, Txt_Kf09.GotFocus, Txt_Kf10.GotFocus,
Txt_Kf11.GotFocus, Txt_Kf12.GotFocus, Txt_Kf13.GotFocus, Txt_Kf14.GotFocus, Txt_Kf15.GotFocus,
Txt_Kf16.GotFocus, Txt_Kf17.GotFocus, Txt_Kf18.GotFocus, Txt_Kf19.GotFocus, Txt_Kf20.GotFocus,
Txt_Pn01.GotFocus, Txt_Pn02.GotFocus, Txt_Pn03.GotFocus, Txt_Pn04.GotFocus, Txt_Pn05.GotFocus,
Txt_Pn06.GotFocus, Txt_Pn07.GotFocus, Txt_Pn08.GotFocus, Txt_Pn09.GotFocus, Txt_Pn10.GotFocus,
Txt_Va01.GotFocus, Txt_Va02.GotFocus, Txt_Va03.GotFocus, Txt_Va04.GotFocus, Txt_Va05.GotFocus,
Txt_Va06.GotFocus, Txt_Va07.GotFocus, Txt_Va08.GotFocus, Txt_Va09.GotFocus, Txt_Va10.GotFocus,
Txt_Va11.GotFocus, Txt_Va12.GotFocus, Txt_Va13.GotFocus, Txt_Va14.GotFocus

        ' Records the active box for the other handlers; for example, "Txt_Va03" gives KfInFocus =
        ' "03". GotFoc = True makes KfPnBoxColour highlight this box.
        KfTxBxName = CType(sender, TextBox).Name : KfInFocus = Microsoft.VisualBasic.Right(KfTxBxName, 2) : GotFoc = True
        KfPnBoxColour()
        If SeqType = SeqFu OrElse SeqType = SeqFr OrElse SeqType = SeqFk Then
            MakeCopyOfFkFuData()
            ShowHide_InfoPanel()
        End If
    End Sub

    Private Sub Txt_KP_LostFocus(sender As Object, e As EventArgs) Handles _
Txt_Kf01.LostFocus, Txt_Kf02.LostFocus, Txt_Kf03.LostFocus, Txt_Kf04.LostFocus, Txt_Kf05.LostFocus,
Txt_Kf06.LostFocus, Txt_Kf07.LostFocus, Txt_Kf08.LostFocus, Txt_Kf09.LostFocus, Txt_Kf10.LostFocus,
Txt_Kf11.LostFocus, Txt_Kf12.LostFocus, Txt_Kf13.LostFocus, Txt_Kf14.LostFocus, Txt_Kf15.LostFocus,
Txt_Kf16.LostFocus, Txt_Kf17.LostFocus, Txt_Kf18.LostFocus, Txt_Kf19.LostFocus, Txt_Kf20.LostFocus,
Txt_Pn01.LostFocus, Txt_Pn02.LostFocus, Txt_Pn03.LostFocus, Txt_Pn04.LostFocus, Txt_Pn05.LostFocus,
Txt_Pn06.LostFocus, Txt_Pn07.LostFocus, Txt_Pn08.LostFocus, Txt_Pn09.LostFocus, Txt_Pn10.LostFocus,
Txt_Va01.LostFocus, Txt_Va02.LostFocus, Txt_Va03.LostFocus, Txt_Va04.LostFocus, Txt_Va05.LostFocus,
Txt_Va06.LostFocus, Txt_Va07.LostFocus, Txt_Va08.LostFocus, Txt_Va09.LostFocus, Txt_Va10.LostFocus,
Txt_Va11.LostFocus, Txt_Va12.LostFocus, Txt_Va13.LostFocus, Txt_Va14.LostFocus

        ' With GotFoc False, KfPnBoxColour repaints the box Ivory, and the total is recomputed
        ' each time a box is left.
        KfTxBxName = CType(sender, TextBox).Name : KfInFocus = Microsoft.VisualBasic.Right(KfTxBxName, 2) : GotFoc = False
        If TransMark <> "super" Then KfPnBoxColour() 'the "super" argument is true when a super sequence is being generated (the colours used are bad when the pilot lists use them)
        Kf_Total()
        If SeqType = SeqFu OrElse SeqType = SeqFr OrElse SeqType = SeqFk Then MakeCopyOfFkFuData()
    End Sub


    Private Sub KandPvals_KeyPress(ByVal eventSender As Object, ByVal eventArgs As KeyPressEventArgs) Handles _
Txt_Kf01.KeyPress, Txt_Kf02.KeyPress, Txt_Kf03.KeyPress, Txt_Kf04.KeyPress, Txt_Kf05.KeyPress,
Txt_Kf06.KeyPress, Txt_Kf07.KeyPress, Txt_Kf08.KeyPress, Txt_Kf09.KeyPress, Txt_Kf10.KeyPress,
Txt_Kf11.KeyPress, Txt_Kf12.KeyPress, Txt_Kf13.KeyPress, Txt_Kf14.KeyPress, Txt_Kf15.KeyPress,
Txt_Kf16.KeyPress, Txt_Kf17.KeyPress, Txt_Kf18.KeyPress, Txt_Kf19.KeyPress, Txt_Kf20.KeyPress,
Txt_Va01.KeyPress, Txt_Va02.KeyPress, Txt_Va03.KeyPress, Txt_Va04.KeyPress, Txt_Va05.KeyPress,
Txt_Va06.KeyPress, Txt_Va07.KeyPress, Txt_Va08.KeyPress, Txt_Va09.KeyPress, Txt_Va10.KeyPress,
Txt_Va11.KeyPress, Txt_Va12.KeyPress, Txt_Va13.KeyPress, Txt_Va14.KeyPress

        ' Only backspace (8) and the digits 0–9 (48–57) are accepted; any other key is swallowed
        ' by setting Handled.
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case 8

            Case 48 To 57

            Case Else
                KeyAscii = 0 : eventArgs.Handled = True : Exit Sub
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        ' The edit counts as an update only when unlocked and the entry panel is active, which
        ' Txt_Kf01.Enabled indicates.
        If KeyAscii >= 8 And Slock <> "Y" AndAlso Txt_Kf01.Enabled Then
            SetIsUpdatedTrue()
            If SeqType = SeqFu AndAlso Slock <> "Y" Then
                'critical code preventing K factors changing when locked for a free-unknown sequence
                If IsMasterSet() = False Then ComboFUident.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs for text, check and label changes. The guards run in order: NotNow, default pilot
    ''' selection, FormIsShowing, then Txt_Kf01.Enabled as the sign of an active panel.
    ''' </summary>
    Private Sub KfPnItem_Changed(sender As Object, e As EventArgs) Handles _
Txt_Kf01.TextChanged, Txt_Kf02.TextChanged, Txt_Kf03.TextChanged, Txt_Kf04.TextChanged, Txt_Kf05.TextChanged,
Txt_Kf06.TextChanged, Txt_Kf07.TextChanged, Txt_Kf08.TextChanged, Txt_Kf09.TextChanged, Txt_Kf10.TextChanged,
Txt_Kf11.TextChanged, Txt_Kf12.TextChanged, Txt_Kf13.TextChanged, Txt_Kf14.TextChanged, Txt_Kf15.TextChanged,
Txt_Kf16.TextChanged, Txt_Kf17.TextChanged, Txt_Kf18.TextChanged, Txt_Kf19.TextChanged, Txt_Kf20.TextChanged,
Txt_Pn01.TextChanged, Txt_Pn02.TextChanged, Txt_Pn03.TextChanged, Txt_Pn04.TextChanged, Txt_Pn05.TextChanged,
Txt_Pn06.TextChanged, Txt_Pn07.TextChanged, Txt_Pn08.TextChanged, Txt_Pn09.TextChanged, Txt_Pn10.TextChanged,
Txt_Va01.TextChanged, Txt_Va02.TextChanged, Txt_Va03.TextChanged, Txt_Va04.TextChanged, Txt_Va05.TextChanged,
Txt_Va06.TextChanged, Txt_Va07.TextChanged, Txt_Va08.TextChanged, Txt_Va09.TextChanged, Txt_Va10.TextChanged,
Txt_Va11.TextChanged, Txt_Va12.TextChanged, Txt_Va13.TextChanged, Txt_Va14.TextChanged,
Chk_Pn01.CheckedChanged, Chk_Pn02.CheckedChanged, Chk_Pn03.CheckedChanged, Chk_Pn04.CheckedChanged, Chk_Pn05.CheckedChanged, Chk_Pn06.CheckedChanged, Chk_Pn07.CheckedChanged, Chk_Pn08.CheckedChanged, Chk_Pn09.CheckedChanged, Chk_Pn10.CheckedChanged,
CheckBox9.CheckedChanged, CheckBox8.CheckedChanged, CheckBox7.CheckedChanged, CheckBox6.CheckedChanged, CheckBox5.CheckedChanged, CheckBox4.CheckedChanged, CheckBox3.CheckedChanged, CheckBox2.CheckedChanged, CheckBox10.CheckedChanged, CheckBox1.CheckedChanged,
Lab_FP01.TextChanged, Lab_FP02.TextChanged, Lab_FP03.TextChanged, Lab_FP04.TextChanged, Lab_FP05.TextChanged,
Lab_FP06.TextChanged, Lab_FP07.TextChanged, Lab_FP08.TextChanged, Lab_FP09.TextChanged, Lab_FP10.TextChanged,
Lab_FP11.TextChanged, Lab_FP12.TextChanged, Lab_FP13.TextChanged, Lab_FP14.TextChanged, Lab_FP15.TextChanged,
Lab_FP16.TextChanged, Lab_FP17.TextChanged, Lab_FP18.TextChanged, Lab_FP19.TextChanged, Lab_FP20.TextChanged
        If NotNow Then Exit Sub 'this variable is set in the Ploting routine to avoid unwanted dialog error sounds - ting
        ' When pilots exist but none is selected, the first is selected before any further checks.
        If ComboPilotName.Items.Count > 0 And ComboPilotName.SelectedIndex < 0 Then ComboPilotName.SelectedIndex = 0 ' 26.3.22 to correctly account for kfactors & penalties
        If FormIsShowing = False Then Exit Sub
        If Txt_Kf01.Enabled = False Then Exit Sub 'Now there is only ONE set of set of input textboxes & labels & the panel they are in changes colour at the appropriate times
        ' Check boxes and labels set the shared KfTxBxName to "", so no Kf_Total runs for them and
        ' KfPnBoxColour then matches no case.
        If sender.GetType().ToString().Contains(".TextBox") Then KfTxBxName = CType(sender, TextBox).Name Else KfTxBxName = ""
        If K123 >= 2 Then
            If KfTxBxName.StartsWith("Txt_Kf") Then '                                                   this is needed to disable the "lock" function when updating info in a free sequence where the lock should remain disabled
                ' With no pilots registered, the timer shows a warning and the box is blanked.
                ' Blanking raises TextChanged again, which re-enters this handler with an empty
                ' box.
                If ComboPilotName.Items.Count = 0 Then
                    Timer_NoPilot.Enabled = True : Timer_NoPilot.Start()
                    If sender.GetType().ToString().Contains(".TextBox") Then
                        Dim TB As TextBox = CType(sender, TextBox) : TB.Text = ""
                    End If
                    Exit Sub
                End If
                ' Unlike the branch above, this one does not exit, so the update step below still
                ' runs.
                If ComboPilotName.SelectedItem.ToString = "" Then
                    Timer_NoPilot.Enabled = True : Timer_NoPilot.Start()
                    If sender.GetType().ToString().Contains(".TextBox") Then
                        Dim TB As TextBox = CType(sender, TextBox) : TB.Text = ""
                    End If
                End If
            End If
        End If

        ' The figure note panel is hidden once Txt_Kf11 has any text.
        If Txt_Kf11.Text > "" Then Pan_FigNote.Visible = False

        ' In a single-line If, every colon-separated statement after Then depends on the
        ' condition. Kf_Total runs only for Kf boxes.
        If ComboSeq.SelectedIndex >= 0 And UCase(TransMark) <> "S" Then SetIsUpdatedTrue() : If KfTxBxName.StartsWith("Txt_Kf") Then Kf_Total()  ' 21.9.22 to avoid updating twice!, 30.4.23 corrected 
    End Sub

    ''' <summary>
    ''' Picks the panel and box count from the first six characters of KfTxBxName; for example,
    ''' "Txt_Va05" gives "Txt_Va", which selects Pan_Pens with 16 slots.
    ''' </summary>
    Private Sub KfPnBoxColour()
        Dim OverTfr As String
        OverTfr = Microsoft.VisualBasic.Left(KfTxBxName, 6)
        Select Case OverTfr
            Case "Txt_Kf"
                KfPnBoxColourSet(Kf_Panel, 20, OverTfr, Color.Ivory)
            Case "Txt_Ot", "Txt_OK"
                KfPnBoxColourSet(Pan_Ko, 3, OverTfr, Color.Ivory)
            Case "Txt_Pn"
                KfPnBoxColourSet(Pan_Pens, 10, OverTfr, Color.Ivory)
            Case "Txt_Va"
                KfPnBoxColourSet(Pan_Pens, 16, OverTfr, Color.Ivory)
        End Select
    End Sub

    ''' <summary>
    ''' Stops its own timer, so the message is posted once per start. It shows a no-pilots or
    ''' no-selection warning with a sound, then starts Timer_MsgOff, whose tick hides it.
    ''' </summary>
    Private Sub ShowRegPilotsMsg() Handles Timer_NoPilot.Tick 'was 'NOTREGPILOTS MSG'
        Timer_NoPilot.Stop()
        Lab_NoPilotsRegd.Text = ""
        If ComboPilotName.Items.Count = 0 Then
            Lab_NoPilotsRegd.Text = "You must register some Pilots before you can enter any K-Factors or Penalties for this Free, Free-Known or Free-Unknown sequence!"
        ElseIf ComboPilotName.SelectedItem.ToString = Nothing Then
            Lab_NoPilotsRegd.Text = "You must select a Pilot before you can enter any of the Free/Free-Known/Free-Unknown sequence K-factors"
        End If
        ' The label is refreshed before being shown so the new text appears immediately.
        If Lab_NoPilotsRegd.Text > "" Then DoSound("ting") : Lab_NoPilotsRegd.Refresh() : Lab_NoPilotsRegd.Visible = True : Timer_MsgOff.Start()
    End Sub

    Private Sub TurnRegPilotsMsgOff() Handles Timer_MsgOff.Tick ' was NOTREGPILOTS MSG OFF
        Timer_MsgOff.Stop() : Lab_NoPilotsRegd.Visible = False
    End Sub

    ''' <summary>
    ''' Walks Prfx01 to Prfx and EndNo (two-digit suffix). Every box is set to IvCy except the
    ''' active one, which is MistyRose while GotFoc is true. For a Kf box, Kf_Over is also recorded
    ''' for CtxMenuStarts.
    ''' </summary>
    Private Sub KfPnBoxColourSet(ByVal PanName As Panel, ByVal EndNo As Integer, ByVal Prfx As String, ByVal IvCy As Color)
        Dim I As Integer
        For I = 1 To EndNo
            If KfTxBxName = Prfx & Format(I, "00") Then
                If GotFoc Then
                    PanName.Controls(KfTxBxName).BackColor = Color.MistyRose
                    If Prfx = "Txt_Kf" Then Kf_Over = KfTxBxName
                    Tbox = CType(PanName.Controls(KfTxBxName), TextBox) : Tbox.Name = KfTxBxName
                    ' A non-blank box gets one character selected, starting at index 4.
                    If Trim(Tbox.Text) > "" Then Tbox.Select(4, 1)
                Else
                    PanName.Controls(KfTxBxName).BackColor = IvCy
                End If
            Else
                PanName.Controls(Prfx & Format(I, "00")).BackColor = IvCy
            End If
        Next
    End Sub


#End Region

End Class
