' Runs the event handling for a sequence-management form: hover popups, button states, Max K
' input, list sorting, lock toggling and loading rows for editing. The save and output popups open
' on MouseMove over their buttons, and Timer_DropList polls the pointer through CheckMousePos to
' close them once it leaves. Typing in the entry fields and changing selections run through
' SetAddBtn, which enables the Add and Clear buttons. Column clicks and the sort context menu both
' set SortBy and compare it with LastColSorted before SortSequences applies arrows and a sorter.
' Row clicks and double-clicks go through Get_LstV_Seq_LineClicked, which can flip a sequence's
' lock flag, before Btn_EditSeq_Click copies the row into the entry controls.
Partial Public Class Frm_SequenceManager
    Inherits Form

    ''' <summary>
    ''' Runs on every mouse move over the close button, so the texts and enabled states are rebuilt
    ''' each time from IsUpdated; the two Save-and-Exit items stay enabled in both branches and only
    ''' their wording changes.
    ''' </summary>
    Private Sub ShowSaveList(sender As Object, e As MouseEventArgs) Handles Btn_CloseForm.MouseMove

        ' Show the State-Change droplist popup menu ...

        If IsUpdated Then
            Menu_SaveStay.Enabled = True
            Menu_DiscardExit.Enabled = True
            ToolStrip_SaveStay.Enabled = True
            ToolStrip_DiscardExit.Enabled = True
            Menu_SaveStay.Text = "Save changes and Stay"
            Menu_SaveExit.Text = "Save changes and Exit"
            Menu_DiscardExit.Text = "Discard changes and Exit"
            ToolStrip_SaveStay.Text = "Save changes and Stay"
            ToolStrip_SaveExit.Text = "Save changes and Exit"
            ToolStrip_DiscardExit.Text = "Discard changes and Exit"
        Else
            Menu_SaveStay.Enabled = False
            Menu_DiscardExit.Enabled = False
            ToolStrip_SaveStay.Enabled = False
            ToolStrip_DiscardExit.Enabled = False
            Menu_SaveStay.Text = "No changes made"
            Menu_SaveExit.Text = "Exit, nothing to Save"
            Menu_DiscardExit.Text = "No changes made"
            ToolStrip_SaveStay.Text = "No changes made"
            ToolStrip_SaveExit.Text = "Exit, nothing to Save"
            ToolStrip_DiscardExit.Text = "No changes made"
        End If

        ' The Visible test means the MouseLeave handler is attached once per showing; HideSaveList
        ' detaches it, so repeated mouse moves do not stack handlers.
        If Not SaveList.Visible Then
            SaveList.Show(Btn_CloseForm, 0, 0)
            AddHandler SaveList.MouseLeave, AddressOf HideSaveList
            Timer_DropList.Start()
        End If

    End Sub

    ''' <summary>
    ''' Also called from the timer when the handler may not be attached; in VB, RemoveHandler for a
    ''' delegate that is not attached does nothing.
    ''' </summary>
    Private Sub HideSaveList(sender As Object, e As EventArgs)
        RemoveHandler SaveList.MouseLeave, AddressOf HideSaveList
        SaveList.Hide()
        Timer_DropList.Stop()
    End Sub

    ''' <summary>
    ''' Unlike ShowSaveList, the timer is restarted on every mouse move here, not only when the list
    ''' first opens.
    ''' </summary>
    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove

        ' Show the Output droplist popup menu ...

        If Not OutputList.Visible Then
            OutputList.Show(Btn_Output, 0, 0)
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        Timer_DropList.Start()

    End Sub

    Private Sub HideOutputList(sender As Object, e As EventArgs)
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
        Timer_DropList.Stop()
    End Sub

    ''' <summary>
    ''' The flags are refreshed first so the decision uses the current pointer position. A popup
    ''' stays open only while it is visible and the pointer is inside it. Example: SaveList is
    ''' shown, the pointer moves off it, and OutputList is hidden; both tests fail, so the timer
    ''' stops and both lists are hidden.
    ''' </summary>
    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick

        CheckMousePos()

        If SaveList.Visible And Slist Then
            ' Do Nothing ...
        ElseIf OutputList.Visible And Olist Then
            ' Do Nothing ...
        Else
            Timer_DropList.Stop()
            HideSaveList(sender, e)
            HideOutputList(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Only a visible list's flag is updated, so a hidden list keeps its last value; the tick
    ''' handler also tests Visible, so that old value is never acted on.
    ''' </summary>
    Private Sub CheckMousePos()

        If SaveList.Visible Then
            If SaveList.Bounds.Contains(MousePosition) Then
                Slist = True
            Else
                Slist = False
            End If
        End If

        If OutputList.Visible Then
            If OutputList.Bounds.Contains(MousePosition) Then
                Olist = True
            Else
                Olist = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The handler detaches itself from Shown so the notice appears only once. Me.Show draws the
    ''' form before the modal message appears, and K1UpdateReqd is cleared afterwards so the notice
    ''' is not repeated.
    ''' </summary>
    Private Sub K1_LegacyNotice(sender As Object, e As EventArgs)

        RemoveHandler Me.Shown, AddressOf K1_LegacyNotice
        Me.Show()

        If K1UpdateReqd Then
            ' The message is built as one string with ¦ between its lines, and the Msg_ fields are
            ' set before ShowMessage reads them.
            Msg_Text = "Updates to some pre-2008 K1 K-factor settings are required ..."
            Msg_Text += "¦One or more of these sequences has the " & Invts & K1_Oldstyle & Invts & " style that"
            Msg_Text += "¦used the Chief Judge's own marks to drive all CHZ's, and can only be"
            Msg_Text += "¦updated by revising the FPS scoring style to a later version that requires"
            Msg_Text += "¦a separate CJ Summary Sheet. This will probably invalidate some or all"
            Msg_Text += "¦stored marks, thus great care should be taken to review the marks"
            Msg_Text += "¦stored for all sequences.¦ "
            Msg_Text += "¦To proceed - please highlight and edit the relevant sequences so you"
            Msg_Text += "¦can enter the new K-factor style, post them back into the sequence"
            Msg_Text += "¦listing and Save the changes.¦ "
            Msg_Text += "¦If any sequences are Locked (red padlock) Right-Click and visit"
            Msg_Text += "¦the Sequence Locking form first."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            K1UpdateReqd = False
        End If

    End Sub

    ''' <summary>
    ''' Add needs a chosen level and K-factor style plus a non-blank name and report header. For
    ''' K-style index 3 or above, a non-blank Max K is also required. Example: index 4 with an empty
    ''' Max K box leaves Add disabled. Clear tests the untrimmed texts, so a name of only spaces
    ''' enables Clear but not Add.
    ''' </summary>
    Private Sub SetAddBtn()

        ' Below - check that minimal details have been entered for the Sequence
        ' Set the Add button to Enabled if so ...
        ' If all info needed OK but enter Max Known K2 if relevant ...

        If ComboSeqLevel.SelectedIndex >= 0 And Trim(Combo_SeqName.Text) > "" _
        And Trim(Combo_RepHdr.Text) > "" And ComboK1K2K3.SelectedIndex >= 0 Then

            If ComboK1K2K3.SelectedIndex >= 3 And Trim(Txt_MaxK2.Text) > "" Then
                Btn_SeqAdd.Enabled = True
            ElseIf ComboK1K2K3.SelectedIndex < 3 Then
                Btn_SeqAdd.Enabled = True
            Else
                Btn_SeqAdd.Enabled = False ' Not OK still - missing Max K
            End If

        Else
            Btn_SeqAdd.Enabled = False ' Not OK still - data needed
        End If

        If ComboSeqLevel.SelectedIndex > -1 Or Combo_SeqName.Text > "" Or Combo_RepHdr.Text > "" _
        Or ComboK1K2K3.SelectedIndex > -1 Or Txt_MaxK2.Text > "" Then
            Btn_Clear.Enabled = True
        Else
            Btn_Clear.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Example: a form height of 700 puts the panel at y = 471 and makes the list 423 high, so both
    ''' keep a fixed distance from the bottom edge.
    ''' </summary>
    Private Sub Frm_SequenceAdd_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        ' Maintain the button panel and the List at the bottom in a bottom-pinned
        ' position relative to the bottom of the form, and expand the vertical
        ' size of the main sequence listview later with the operator resizing ...

        Panel_DoWork.Location = New Point(7, Me.Height - 229)
        LstV_Seq.Height = Me.Height - 277

    End Sub

    ''' <summary>
    ''' Max K and K-style changes reach SetAddBtn through their own handlers rather than through
    ''' this one.
    ''' </summary>
    Private Sub SomethingHasChanged(sender As Object, e As EventArgs) Handles ComboSeqLevel.SelectedIndexChanged, Combo_SeqName.TextChanged, Combo_RepHdr.TextChanged

        SetAddBtn()

    End Sub

    ''' <summary>
    ''' Indexes 0 to 2 disable the Max K label and box but leave the label text unchanged. Indexes 3
    ''' to 7 label it "Max Fig-K", and anything higher labels it "Max Free Fig-K".
    ''' </summary>
    Private Sub ComboK1K2K3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboK1K2K3.SelectedIndexChanged

        Select Case ComboK1K2K3.SelectedIndex

            Case 0, 1, 2
                Lab_MaxK2.Enabled = False
                Txt_MaxK2.Enabled = False

            Case 3, 4, 5, 6, 7
                Lab_MaxK2.Text = "Max Fig-K"
                Lab_MaxK2.Enabled = True
                Txt_MaxK2.Enabled = True

            Case Else
                Lab_MaxK2.Text = "Max Free Fig-K"
                Lab_MaxK2.Enabled = True
                Txt_MaxK2.Enabled = True

        End Select

        ' SelectedItem is Nothing while the index is -1, so this guard keeps ToString from being
        ' called on it.
        If ComboK1K2K3.SelectedIndex >= 0 Then ' Something selected ...

            Select Case ComboK1K2K3.SelectedItem.ToString
                Case T3_MixedKs
                    ' Writing Txt_MaxK2.Text runs Txt_MaxK2_TextChanged, which reformats the value
                    ' and calls SetAddBtn before the call below.
                    Txt_MaxK2.Text = "30"

                Case T1_Known, T1_Unknown, T1_4minFree
                    Txt_MaxK2.Text = ""
                Case Else
            End Select

        End If

        SetAddBtn()

    End Sub

    ''' <summary>
    ''' The panel is shown for the same index range, 3 to 7, that gets the "Max Fig-K" label; the
    ''' LostFocus handler hides it again.
    ''' </summary>
    Private Sub Txt_MaxK2_GotFocus(sender As Object, e As EventArgs) Handles Txt_MaxK2.GotFocus

        ' Only display the MaxK instructions if it matters ...

        Select Case ComboK1K2K3.SelectedIndex
            Case 3 To 7
                ' Show MaxK-instead for the Fig-K's ...
                Pan_MaxKinst1.Location = New Point(342, 363)
                Pan_MaxKinst1.Visible = True
                Pan_MaxKinst1.BringToFront()
            Case Else
                ' Do Nothing
        End Select

    End Sub

    Private Sub Txt_MaxK2_LostFocus(sender As Object, e As EventArgs) Handles Txt_MaxK2.LostFocus
        Pan_MaxKinst1.Visible = False
    End Sub

    ''' <summary>
    ''' If the text contains any digit, only the digits are kept and passed through Val, dropping
    ''' letters, signs and leading zeros. Examples: "0a25" becomes "25", "-5" becomes "5" and "2.5"
    ''' becomes "25". Text with no digits, such as "tba", survives the first pass and is upper-cased
    ''' to "TBA".
    ''' </summary>
    Private Sub Txt_MaxK2_TextChanged(sender As Object, e As EventArgs) Handles Txt_MaxK2.TextChanged

        Dim MaxK2, TempN As String
        MaxK2 = Trim(Txt_MaxK2.Text)
        TempN = ""

        If Len(MaxK2) > 0 Then
            For n = 1 To Len(MaxK2)
                If Mid(MaxK2, n, 1) >= "0" And Mid(MaxK2, n, 1) <= "9" Then
                    TempN += Mid(MaxK2, n, 1)
                End If
            Next
        End If

        If IsNumeric(TempN) Then MaxK2 = CStr(Val(TempN))

        If Len(Trim(MaxK2)) > 0 Then
            ' The index-7 branch only runs for text that has no digits, so stripping the
            ' non-numeric characters empties it: "TBA" becomes "" for that style.
            Select Case ComboK1K2K3.SelectedIndex
                Case Is <> 7
                    ' Can be anything ...
                Case Else
                    If Not IsNumeric(MaxK2) Then
                        TempN = MaxK2
                        MaxK2 = ""
                        For n = 1 To Len(TempN)
                            If IsNumeric(Mid(TempN, n, 1)) Then
                                MaxK2 = MaxK2 & Mid(TempN, n, 1)
                            End If
                        Next
                    End If
            End Select
        End If

        Select Case UCase(MaxK2)
            Case "TBA", "UNK"
            ' "0" becomes three spaces; writing them back runs this handler again, which trims
            ' them to "", so entering 0 leaves the box empty.
            Case "0"
                MaxK2 = "   "
            Case Else
        End Select

        ' Assigning Text re-enters this handler when the new value differs; the second pass
        ' produces the same string, so the repetition stops there.
        Txt_MaxK2.Text = UCase(MaxK2)
        ' Rewriting Text moves the caret, so it is put back at the end to let typing continue.
        Txt_MaxK2.SelectionStart = Len(Txt_MaxK2.Text)

        SetAddBtn()

    End Sub

    ''' <summary>
    ''' Restores the plain texts, removing any arrow that SortSequences appended. Column 0 is the
    ''' padlock column, so its header is empty. Column order matches the SortBy numbers used by the
    ''' two sort handlers.
    ''' </summary>
    Private Sub ResetColHeaderTexts()

        LstV_Seq.Columns(0).Text = "" : LstV_Seq.Columns(1).Text = "Level" : LstV_Seq.Columns(2).Text = "Sequence title" : LstV_Seq.Columns(3).Text = "Act"
        LstV_Seq.Columns(4).Text = "Rept Hdr" : LstV_Seq.Columns(5).Text = "K-factor style" : LstV_Seq.Columns(6).Text = "Max K"
        LstV_Seq.Columns(7).Text = "FairPlay / Raw marks calculation method" : LstV_Seq.Columns(8).Text = "Seq №" : LstV_Seq.Columns(9).Text = "W/Ups"

        Menu_SortLock.Text = "Lock status" : Menu_SortLevel.Text = "Level or category" : Menu_SortTitle.Text = "Sequence title" : Menu_SortActive.Text = "Active status"
        Menu_SortHeader.Text = "Report header" : Menu_SortKstyle.Text = "K-factor style" : Menu_SortMaxK.Text = "Maximum K value"
        Menu_SortCalcMethod.Text = "Calculation method" : Menu_SortSeqNo.Text = "Sequence number" : Menu_SortWarmUp.Text = "Warm-Ups in Calcs"

    End Sub

    ''' <summary>
    ''' A menu item's ToString returns its Text, so the Case labels must match the strings set in
    ''' ResetColHeaderTexts exactly.
    ''' </summary>
    Private Sub Menu_SortingClick(sender As Object, e As EventArgs) Handles Menu_SortLock.Click, Menu_SortLevel.Click, Menu_SortTitle.Click, Menu_SortActive.Click, Menu_SortHeader.Click, Menu_SortKstyle.Click, Menu_SortMaxK.Click, Menu_SortCalcMethod.Click, Menu_SortSeqNo.Click, Menu_SortWarmUp.Click

        ' Set the file sort order here from the Context-menu's returned string ...
        Dim RtnStr As String = sender.ToString
        ' The arrow suffix added by SortSequences is stripped so the text matches the Case labels;
        ' any unmatched text leaves SortBy at its previous value.
        RtnStr = RtnStr.Replace(" ↓", "")
        RtnStr = RtnStr.Replace(" ↑", "")

        Select Case RtnStr

            Case "Lock status"
                SortBy = 0
            Case "Level or category"
                SortBy = 1
            Case "Sequence title"
                SortBy = 2
            Case "Active status"
                SortBy = 3
            Case "Report header"
                SortBy = 4
            Case "K-factor style"
                SortBy = 5
            Case "Maximum K value"
                SortBy = 6
            Case "Calculation method"
                SortBy = 7
            Case "Sequence number"
                SortBy = 8
            Case "Warm-Ups in Calcs"
                SortBy = 9
            Case Else
                Exit Select

        End Select

        If SortBy = LastColSorted Then FlipSortUpDown() ' Alternate between Ascending and Descending sort on same column ...
        ' Stored so that the next click on the same column or menu entry reverses the direction.
        LastColSorted = SortBy
        SortSequences()

    End Sub

    ''' <summary>
    ''' Unlike the menu path, a column click also saves the sort column as character 84 of Flags.
    ''' The Mid statement replaces one character, which fits the single digits 0 to 9 used by the
    ''' ten columns.
    ''' </summary>
    Private Sub LstV_seq_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LstV_Seq.ColumnClick

        ' Set the file sort order here from the column header clicked ...
        GetxFlags()
        SortBy = e.Column
        Mid(Flags, 84, 1) = CStr(SortBy)
        PutxFlags() ' Save sort column to memory here ...

        If SortBy = LastColSorted Then FlipSortUpDown() ' Alternate between Ascending and Descending sort on same column ...
        LastColSorted = SortBy
        SortSequences()

    End Sub

    ''' <summary>
    ''' The lock column has no header text, so its header becomes just the trimmed arrow, while
    ''' other headers and the matching menu item get the arrow appended. Assigning
    ''' ListViewItemSorter makes the ListView sort at once. Column 0 uses the lock-type comparer,
    ''' column 6 (Max K) a value comparer, and all others a text comparer. BeginUpdate and EndUpdate
    ''' hold redrawing until the sort is done.
    ''' </summary>
    Private Sub SortSequences()

        ResetColHeaderTexts() ' Clear all column Header Up/Down arrows ...

        If SortBy = 0 Then ' Special handling for the Lock-status padlocks column ...
            LstV_Seq.Columns(SortBy).Text = Trim(UpOrDn)
        Else
            LstV_Seq.Columns(SortBy).Text &= UpOrDn
        End If

        ' Assign arrows to the context-menu sort method applied here ...

        Select Case SortBy
            Case 0
                Menu_SortLock.Text &= UpOrDn
            Case 1
                Menu_SortLevel.Text &= UpOrDn
            Case 2
                Menu_SortTitle.Text &= UpOrDn
            Case 3
                Menu_SortActive.Text &= UpOrDn
            Case 4
                Menu_SortHeader.Text &= UpOrDn
            Case 5
                Menu_SortKstyle.Text &= UpOrDn
            Case 6
                Menu_SortMaxK.Text &= UpOrDn
            Case 7
                Menu_SortCalcMethod.Text &= UpOrDn
            Case 8
                Menu_SortSeqNo.Text &= UpOrDn
            Case 9
                Menu_SortWarmUp.Text &= UpOrDn
        End Select ' Set special column sorting handler ...

        LstV_Seq.BeginUpdate()

        Select Case SortBy
            Case 0
                LstV_Seq.ListViewItemSorter = New LvSort_LockType
            Case 6
                LstV_Seq.ListViewItemSorter = New LvSortCol_Value
            Case Else
                LstV_Seq.ListViewItemSorter = New LvSortCol_AllText
        End Select

        LstV_Seq.EndUpdate()

    End Sub

    Private Sub LstV_Seq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_Seq.SelectedIndexChanged

        ' Runs on every selection change, including deselection; with nothing selected, the row
        ' handler's lookup fails inside its Try.
        Get_LstV_Seq_LineClicked(sender, e)
        If LstV_Seq.SelectedItems.Count = 0 Then Exit Sub

    End Sub

    Private Sub LasV_Seq_DoubleClick(sender As Object, e As EventArgs) Handles LstV_Seq.DoubleClick

        ' The row handler runs first so any lock change and the reselection happen before the row
        ' is copied into the fields.
        Get_LstV_Seq_LineClicked(sender, e)
        Btn_EditSeq_Click(sender, e)


    End Sub

    ''' <summary>
    ''' ImageIndex 0 or 2 is treated as unlocked and any other value as locked. The sequence number
    ''' comes from the last two characters of column 8. Example: " 7" gives 7, which builds the key
    ''' "seq07_lock".
    ''' </summary>
    Private Sub Get_LstV_Seq_LineClicked(sender As Object, e As EventArgs)

        Btn_EditSeq.Enabled = False ' Disallow button until back in the Text boxes ...
        Dim LockStat, TempStr, Msg_Temp As String, Clicked_at, SeqNo As Integer

        Try ' Get the row clicked on ...

            Dim LockPos As Point
            LockPos.X = Cursor.Position.X
            LockPos.Y = Cursor.Position.Y
            Dim SeqList As ListView.SelectedIndexCollection = LstV_Seq.SelectedIndices
            Clicked_at = SeqList(0)
            SeqNo = CInt(Val(Strings.Right(LstV_Seq.Items(Clicked_at).SubItems(8).Text, 2)))

            Select Case LstV_Seq.Items(Clicked_at).ImageIndex

                Case 0, 2

                    ' A click between 10 and 38 pixels from the form's left edge, both in screen
                    ' coordinates, counts as a click on the padlock and locks the sequence.
                    If LockPos.X > Me.Left + 10 And LockPos.X < Me.Left + 38 Then
                        TempStr = "seq" & (SeqNo).ToString.PadLeft(2, "0"c) & "_lock"
                        PutX(TempStr, "Y")
                        IsUpdated = True
                        SeqData()
                        LstV_Seq.Items(Clicked_at).ImageIndex = 1 ' Lock to a red padlock ...
                        LstV_Seq.Refresh()
                    End If
                    Btn_EditSeq.Enabled = True

                Case Else

                    ' show Lock-status changer dropdown ...

                    Cursor.Position = New Point(Me.Left + 130, LockPos.Y + 130)

                    Msg_Text = "This sequence is Locked ..."
                    Msg_Text += "¦What would you like to do with -¦"
                    Msg_Text += "¦Sequence " & (Clicked_at + 1) & ": " & LstV_Seq.Items(Clicked_at).SubItems(1).Text & " - " & LstV_Seq.Items(Clicked_at).SubItems(2).Text
                    Msg_BtnTxt = "Just Unlock it¦Unlock and Edit it¦Nothing"
                    Msg_BtnDlg = "OYN"
                    Msg_Type = "I"
                    Msg_Temp = CStr(ShowMessage(Me))
                    ' "O" only unlocks and "Y" also opens the row for editing; any other answer
                    ' leaves the lock flag unchanged.
                    If Msg_Temp = "Y" Or Msg_Temp = "O" Then
                        TempStr = "seq" & (SeqNo).ToString.PadLeft(2, "0"c) & "_lock"
                        LockStat = CStr(GetX(TempStr))
                        PutX(TempStr, "N") : SeqData()
                        LstV_Seq.Items(Clicked_at).ImageIndex = 0 ' Lock to a padlock ...
                        LstV_Seq.Refresh()
                        ' The button is enabled before PerformClick below, because PerformClick
                        ' does nothing on a disabled button.
                        Btn_EditSeq.Enabled = True
                        IsUpdated = True
                        If Msg_Temp = "Y" Then
                            LstV_Seq.Items(Clicked_at).Selected = True
                            Btn_EditSeq.PerformClick()
                        End If

                    Else
                        ' Do nothing - leave the option as is ...
                    End If

            End Select


            LstV_Seq.Items(Clicked_at).Selected = True
            ' Timer_LineSel deselects the first selected row on its next tick, so the highlight
            ' shows only briefly.
            Timer_LineSel.Start()

        Catch ex As Exception
            ' Catches clicks on the band above or below the Seq listview ...
        End Try

        ' Runs after every call, including one that fails inside the Try block.
        SaveCtxFile()

    End Sub

    Private Sub TimerLockedLineDeselect() Handles Timer_LineSel.Tick

        Timer_LineSel.Stop()
        If LstV_Seq.SelectedItems.Count > 0 Then
            Dim SeqList As ListView.SelectedIndexCollection = LstV_Seq.SelectedIndices()
            Dim Clicked_at As Integer = SeqList(0)
            LstV_Seq.Items(Clicked_at).Selected = False
        End If

    End Sub

    ''' <summary>
    ''' Copies the first selected row into the entry controls and switches the Add button to post
    ''' mode. LstvLineEdited records the row index, and WasPink records whether the row was already
    ''' MistyRose before it is painted that colour.
    ''' </summary>
    Private Sub Btn_EditSeq_Click(sender As Object, e As EventArgs) Handles Btn_EditSeq.Click

        'Switching the Add button to edit mode also ...
        Dim SelectedSeqs As ListView.SelectedListViewItemCollection = LstV_Seq.SelectedItems
        If SelectedSeqs.Count > 0 Then
            LstvLineEdited = SelectedSeqs(0).Index
        Else
            LstvLineEdited = 0
            Exit Sub
        End If

        If LstV_Seq.Items(LstvLineEdited).BackColor = Color.MistyRose Then WasPink = True Else WasPink = False

        Dim LstVitem As ListViewItem = LstV_Seq.Items(LstvLineEdited)
        Dim TempS As String = LstVitem.SubItems(7).Text

        Select Case TempS

            ' Column 7 holds the calculation method, which sets the FairPlay or raw-marks radio
            ' buttons.
            Case ScFpScCJSs
                Rad_FPSystem.Checked = True
                Rad_CJscoring.Checked = True

            Case ScFpNsCJSs
                Rad_FPSystem.Checked = True
                Rad_CJnscoring.Checked = True

            Case ScRawMkIAC, ScRawMkCIV, ScRawMkAll
                ' Within the raw-mark methods, a leading "F" selects the FairPlay radio button
                ' instead of raw marks.
                If TempS.StartsWith("F") Then
                    Rad_FPSystem.Checked = True
                Else
                    Rad_RawMarks.Checked = True
                End If

            Case ScFpScCJNs
                ' To be deprecated ...
                Btn_EditSeq.Enabled = False

            Case Else
                ' The 2 FP options without CJ scoring so not supported by the Printed FP sheets if being Posted ...
        End Select

        LstV_Seq.Items(LstvLineEdited).BackColor = Color.MistyRose

        TempS = LstVitem.SubItems(1).Text

        Dim LevelInt As Integer
        ' Picks the first level item starting with the row's text; if none matches, the loop ends
        ' at Count and the level is cleared to -1.
        For LevelInt = 0 To ComboSeqLevel.Items.Count - 1
            If ComboSeqLevel.Items.Item(LevelInt).ToString.StartsWith(TempS) Then Exit For
        Next

        If LevelInt > ComboSeqLevel.Items.Count - 1 Then
            ComboSeqLevel.SelectedIndex = -1
        Else
            ComboSeqLevel.SelectedIndex = LevelInt
        End If

        Combo_SeqName.Text = Trim(LstVitem.SubItems(2).Text)

        TempS = LstVitem.SubItems(3).Text
        If TempS = "Yes" Then Chk_Active.CheckState = CheckState.Checked Else Chk_Active.CheckState = CheckState.Unchecked

        TempS = LstVitem.SubItems(4).Text
        Combo_RepHdr.Text = Trim(TempS)

        TempS = LstVitem.SubItems(5).Text

        ' Setting SelectedItem runs the K-style handler, which can preset Max K to 30 or blank it;
        ' any unmatched text leaves the combo as it was.
        Select Case TempS

            Case K1_Known
                ComboK1K2K3.SelectedItem = T1_Known

            Case K1_Unknown
                ComboK1K2K3.SelectedItem = T1_Unknown

            Case K1_4minFree
                ComboK1K2K3.SelectedItem = T1_4minFree

            Case K2_FreeKnownP
                ComboK1K2K3.SelectedItem = T2_FreeKnownP

            Case K2_FreeKnownG
                ComboK1K2K3.SelectedItem = T2_FreeKnownG

            Case K2_FreeProg
                ComboK1K2K3.SelectedItem = T2_FreeProg

            Case K2_FreeUnkP
                ComboK1K2K3.SelectedItem = T2_FreeUnkP

            Case K2_FreeUnkG
                ComboK1K2K3.SelectedItem = T2_FreeUnkG

            Case K3_MixedKs
                ComboK1K2K3.SelectedItem = T3_MixedKs

        End Select

        TempS = LstVitem.SubItems(9).Text
        If TempS = "Include" Then Rad_WUinclude.Checked = True Else Rad_WUexclude.Checked = True

        TempS = LstVitem.SubItems(6).Text
        ' Max K is loaded after the K-style so the stored value replaces any preset from the
        ' K-style handler.
        Txt_MaxK2.Text = Trim(TempS)

        Combo_SeqName.Enabled = True : ComboSeqLevel.Enabled = True : ComboK1K2K3.Enabled = True : Btn_SeqAdd.Text = SeqPst
        ' These field changes already ran SetAddBtn, but Add is forced on here so the row can be
        ' posted back.
        Btn_SeqAdd.Enabled = True : Btn_EditSeq.Enabled = False : Btn_Clear.Enabled = True

    End Sub

End Class
