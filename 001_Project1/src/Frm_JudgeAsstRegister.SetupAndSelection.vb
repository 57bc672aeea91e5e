' Registers judges and assistants for an event and picks the contest chief judge. On load, the
' team combo, the two list views and the chief-judge combo are filled from the JudgeReg, AsstsReg
' and TeamShort arrays, and the opening state is snapshotted into StartJdgAst. Selecting or
' double-clicking a row switches the Edit and Register buttons between judge and assistant
' captions, and editing copies that person into the entry boxes. The close and output buttons open
' drop-down menus on hover, and one shared timer closes those menus by polling the pointer. Saving
' and closing go through SaveAllData and the shared OK flag, while IsUpdated records unsaved
' changes.
Imports System.Windows.Forms

Partial Public Class Frm_JudgeAsstRegister
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtNameLast As System.Windows.Forms.TextBox
    Public WithEvents Lab_NameInfo As System.Windows.Forms.Label
    ''' <summary>
    ''' Set only by Menu_DiscardExit when the user declines to save. FormIsClosing reads it to skip
    ''' SaveAllData and then resets it.
    ''' </summary>
    Private DiscardOnClose As Boolean = False

    ''' <summary>
    ''' Maps the response from HandleKeyDownResponse to an output or help action, and any other
    ''' response does nothing. For "Dialog" the string "dialog" goes to Output_Print_Click as its
    ''' sender, so that handler's sender is not always a control.
    ''' </summary>
    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim response As String = HandleKeyDownResponse(sender, e)
        Select Case response
            Case "Preview" : Call Output_Preview_Click(sender, e) '..……………………Preview
            Case "Print" : Call Output_Print_Click(sender, e)
            Case "Dialog" : Call Output_Print_Click("dialog", e)
            Case "Help!" : Call ShowHelpPage(Name.ToString)
        End Select
    End Sub

    ''' <summary>
    ''' Runs on every mouse move over the close button. When IsUpdated is False, the save-and-stay
    ''' and discard items are disabled and relabelled, and only the exit caption changes.
    ''' </summary>
    Private Sub ShowSaveList(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_CloseForm.MouseMove '..……………………DropDown List_SaveOptions
        If IsUpdated = True Then
            Menu_SaveStay.Enabled = True
            Menu_DiscardExit.Enabled = True
            Menu_SaveStay.Text = "Save changes and Stay"
            Menu_SaveExit.Text = "Save changes and Exit"
            Menu_DiscardExit.Text = "Discard changes and Exit"
        Else
            Menu_SaveStay.Enabled = False
            Menu_DiscardExit.Enabled = False
            Menu_SaveStay.Text = "No changes made"
            Menu_SaveExit.Text = "Exit, nothing to Save"
            Menu_DiscardExit.Text = "No changes made"
        End If
        ' Acts only when the list is hidden, so repeated MouseMove events attach just one
        ' MouseLeave handler. HideSaveList removes exactly one. The timer also catches a pointer
        ' that leaves without raising MouseLeave.
        If SaveList.Visible = False Then
            SaveList.Show(Me.Btn_CloseForm, 0, 0)
            AddHandler SaveList.MouseLeave, AddressOf HideSaveList
            Timer_DropList.Start()
        End If
    End Sub

    Private Sub HideSaveList(ByVal sender As Object, ByVal e As System.EventArgs) '..……………………DropDown List_SaveOptions
        ' The timer tick calls this even when the list was never shown. RemoveHandler on a handler
        ' that is not attached does nothing in VB, so the call is harmless.
        RemoveHandler SaveList.MouseLeave, AddressOf HideSaveList
        SaveList.Hide()
        Timer_DropList.Stop()
    End Sub

    Private Sub ShowOutputList(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_Output.MouseMove '..……………………DropDown List_OutputOptions
        ' Skips showing and subscribing when the list is already open, so no second MouseLeave
        ' handler stacks up. The timer is still started on every move.
        If OutputList.Visible = True Then GoTo line10
        OutputList.Show(Me.Btn_Output, 0, 0)
        AddHandler OutputList.MouseLeave, AddressOf HideOutputList
line10:
        Timer_DropList.Start()
    End Sub

    Private Sub HideOutputList(ByVal sender As Object, ByVal e As System.EventArgs) '..……………………DropDown List_OutputOptions
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
        Timer_DropList.Stop()
    End Sub

    ''' <summary>
    ''' Each tick refreshes Slist and Olist, then keeps everything open while a visible list still
    ''' contains the pointer. Example: SaveList is open, the pointer moves off it and OutputList is
    ''' hidden, so neither GoTo fires and both lists are hidden.
    ''' </summary>
    Private Sub Timer_DropList_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DropList.Tick
        CheckMousePos()
        If SaveList.Visible = True And Slist = True Then GoTo line100
        If OutputList.Visible = True And Olist = True Then GoTo line100
        Timer_DropList.Stop()
        HideSaveList(sender, e)
        HideOutputList(sender, e)
line100:
    End Sub

    ''' <summary>
    ''' Compares the screen pointer position with each list's Bounds. A hidden list keeps its old
    ''' flag, but the tick also tests Visible, so a stale flag never keeps a list open.
    ''' </summary>
    Private Sub CheckMousePos()
        If SaveList.Visible Then
            If SaveList.Bounds.Contains(Control.MousePosition) Then
                Slist = True
            Else
                Slist = False
            End If
        End If
        If OutputList.Visible Then
            If OutputList.Bounds.Contains(Control.MousePosition) Then
                Olist = True
            Else
                Olist = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order matters here. CJnumber must be read before SetUpJdgAst, because CopyStartJdgAst
    ''' stores it in StartJdgAst(0,0), and before SetCJ_Combo, which selects the matching row.
    ''' IsUpdated is cleared last because the first SetCJ_Combo call normally sets it.
    ''' </summary>
    Private Sub InitialSetup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim j As Integer
        Me.Text = "DRARATIA Register of Judges and Assistants for " + NameEvent
        RepNameDef = "Register of Judges and Assistants"
        RepNameUsr = GetX("admin_txtjdgastreg")
        ' An empty user setting falls back to the default report name.
        If RepNameUsr = "" Then RepNameUsr = RepNameDef
        JustOnce = False

        GetxJdgAstData()

        '............................................................................... Set up Team Menu list
        Combo_Team.Enabled = True
        Combo_Team.Items.Clear()
        ' Index 0 is a blank entry, so SelectedIndex 0 means "no team". This is also why team
        ' lookups later accept only FindString results above 0.
        Combo_Team.Items.Insert(0, "   ")  'used to clear combo selection
        ' TeamShort is read from slots 1 to 40, and empty slots are skipped. Combo positions
        ' therefore do not equal team slot numbers.
        For j = 1 To 40
            If TeamShort(j) > "" Then Combo_Team.Items.Add(TeamShort(j))
        Next j

        '............................................................................... Set up other (CJ) arrays etc
        Avoid = False
        OK = False

        ' Val gives 0 for an empty or non-numeric setting. No list row then matches, and
        ' SetCJ_Combo falls back to the "not set" entry.
        CJnumber = Val(GetX("officer_cjnmbr"))

        '............................................................................... Load the data for each Judge and set up CJ combo
        SetUpJdgAst()
        SetCJ_Combo()
        '...............................................................................
        Combo_ChiefJudge.Enabled = True
        Combo_Team.SelectedIndex = 0

        Btn_Clear.Enabled = False
        Rad_Judge.Checked = True
        Btn_Edit.Enabled = False
        Btn_Register.Enabled = False

        Lab_Nat.Enabled = True

        Btn_Edit.Text = JdgEd
        Btn_Edit.ForeColor = Color.Black
        Btn_Register.Text = JdgNew
        Btn_Register.ForeColor = Color.Black

        Txt_MemNo.Text = ""   '……needed
        Txt_Region.Text = ""
        TxtNameFirst.Text = ""
        TxtNameLast.Text = ""

        TxtNameFirst.Focus()
        TxtNameFirst.Select()

        GetxFlags()
        DoFlagSettings(sender, e)
        SeqData()

        Lab_NameInfo.Visible = False
        ' 459 is the height used when GetFormHeight has nothing better to return for this form
        ' name.
        Me.Height = GetFormHeight(Me.Name, 459)

        Highlight_CCJ()

        Btn_Output.Enabled = True
        DontClose = False
        ' SetCJ_Combo sets IsUpdated whenever its rebuilt text differs from the previous text,
        ' which is always the case on first load. Clearing the flag here keeps a freshly opened
        ' form free of unsaved changes.
        IsUpdated = False
    End Sub

    ''' <summary>
    ''' Rebuilds both list views from register slots 1 to 48. Each item's text is the two-digit slot
    ''' number, and its subitems hold array columns 0 to 3. Other methods read subitem 2 as the
    ''' team, 3 as the member number and 4 as the region, and they take the slot number from the
    ''' last two characters of the item text.
    ''' </summary>
    Private Sub SetUpJdgAst()
        Dim EachItem As ListViewItem, i As Integer, JAA As Integer, JdgsListed As Integer, AstsListed As Integer
        Dim m As String = ""

        '----------------------------------------------------------------------------- Flush ListView controls
        LstV_JdgList.ListViewItemSorter = Nothing ' remove column sort so that RemoveAt works in next line!
        ' The For bound is evaluated once, so removing Items(0) Count times empties the list even
        ' as the count shrinks.
        If LstV_JdgList.Items.Count > 0 Then
            For i = 1 To LstV_JdgList.Items.Count
                LstV_JdgList.Items(0).Remove()
            Next i
        End If
        ' The arrays are reloaded before every rebuild, so the list always reflects the current
        ' stored data and not the previous display.
        GetxJdgAstData()
        '-----------------------------------------------------------------------------
        LstV_JdgList.BeginUpdate()
        ' The snapshot is taken after the reload and before any edits, so it records the state the
        ' form opened with.
        CopyStartJdgAst()   '..…to create a "start" copy for comparison
        JdgsListed = 0
        '..................................................................................
        For i = 1 To 48 'initial section appears to ....………………… reorder the list by "number"
            If Trim(JudgeReg(0, i)) > "" Then
                ' Format(i, "00") turns slot 7 into "07", which SetCJ_Combo and the edit handler
                ' recover with Right(text, 2).
                EachItem = LstV_JdgList.Items.Add(Format(i, "00"))    'force add of a dummy item "i" to position 1
                EachItem.SubItems.Add(Trim(JudgeReg(0, i)))
                ' PadLeft(1) turns an empty value into one space and leaves other values alone.
                ' Example: an empty team becomes " ", which SetCJ_Combo's Trim treats as no team,
                ' and FindString(" ") matches the blank entry at index 0, so the combo stays
                ' unselected.
                EachItem.SubItems.Add(Trim(JudgeReg(1, i)).PadLeft(1))
                EachItem.SubItems.Add(Trim(JudgeReg(2, i)).PadLeft(1))
                EachItem.SubItems.Add(Trim(JudgeReg(3, i)).PadLeft(1))
                JdgsListed += 1
            End If
        Next i
        LstV_JdgList.Sorting = SortOrder.Ascending
        ' The comparer is applied after filling, so the display order no longer follows slot
        ' numbers. Code must therefore read the slot from the item text, not from the item's
        ' position.
        LstV_JdgList.ListViewItemSorter = New RegNameSort()
        LstV_JdgList.EndUpdate()
        Lab_JdgsListed.Text = JdgsListed
        '.................................................................................. SAME for Assistants
        LstV_AstList.BeginUpdate()
        ' Unlike the judge list, assistant values are not trimmed before being added, so stored
        ' leading or trailing spaces show as they are.
        LstV_AstList.ListViewItemSorter = Nothing ' remove column sort so that RemoveAt works in next line!
        If LstV_AstList.Items.Count > 0 Then
            For i = 1 To LstV_AstList.Items.Count
                LstV_AstList.Items(0).Remove()
            Next i
        End If
        AstsListed = 0
        For i = 1 To 48 'initial section appears to ....………………… reorder the list by "number"
            If Trim(AsstsReg(0, i)) > "" Then
                EachItem = LstV_AstList.Items.Add(Format(i, "00"))    'force add of a dummy item "i" to position 1
                EachItem.SubItems.Add(AsstsReg(0, i))
                EachItem.SubItems.Add(AsstsReg(1, i).PadLeft(1))
                EachItem.SubItems.Add(AsstsReg(2, i).PadLeft(1))
                EachItem.SubItems.Add(AsstsReg(3, i).PadLeft(1))
                AstsListed += 1
            End If
        Next i
        LstV_AstList.Sorting = SortOrder.Ascending
        LstV_AstList.ListViewItemSorter = New RegNameSort()
        LstV_AstList.EndUpdate()
        Lab_AsstListed.Text = AstsListed
        ' OK is True only when at least one judge or assistant is listed.
        If JdgsListed > 0 Or AstsListed > 0 Then OK = True
        '..................................................................................
        If JdgsListed < 18 And AstsListed < 18 Then Me.Height = 490
        PutFormHeight(Me.Name, Me.Height)
    End Sub

    ''' <summary>
    ''' Row 1 of StartJdgAst holds judges in columns 1 to 48 and assistants in columns 49 to 96.
    ''' Example: assistant slot 3 goes to column 51. Element (0,0) holds the chief judge number,
    ''' which the combo handler compares against a new choice.
    ''' </summary>
    Private Sub CopyStartJdgAst()
        Dim i As Integer
        '............ Set up undo (StartJdgAst) arrays for comparison if a change is made
        StartJdgAst(0, 0) = CJnumber
        For i = 1 To 48
            StartJdgAst(1, i) = JudgeReg(0, i)          ' get Judge details to start
        Next i
        For i = 1 To 48
            StartJdgAst(1, i + 48) = AsstsReg(0, i)     ' get Assistant details to start
        Next i
    End Sub

    ''' <summary>
    ''' Also handles DropDown, so the combo is rebuilt every time it opens. Entry 0 is the "not set"
    ''' line, and each judge line is the name, the team in brackets or five spaces, padding to 68
    ''' characters, and then the two-digit slot. Example: slot "07", "Ann Lee", team "GB" gives "Ann
    ''' Lee (GB)" padded to 68 characters followed by "07".
    ''' </summary>
    Private Sub SetCJ_Combo() Handles Combo_ChiefJudge.DropDown
        Dim Origin As Integer, i As Integer, t1 As String, t2 As String
        Dim C As String = ""
        ' On the first call there are no items, so C stays "". The comparison at the end then
        ' always differs and IsUpdated is set.
        If Combo_ChiefJudge.Items.Count > 0 Then C = Combo_ChiefJudge.SelectedItem.ToString
        Combo_ChiefJudge.Items.Clear()

        Combo_ChiefJudge.Items.Add("The Contest Chief Judge is not set!")

        For i = 0 To LstV_JdgList.Items.Count - 1
            t1 = LstV_JdgList.Items(i).SubItems(1).Text
            ' " - C/CJ" is seven characters long, so removing it keeps the marker out of the combo
            ' text.
            If t1.EndsWith(" - C/CJ") Then t1 = Microsoft.VisualBasic.Left(t1, Len(t1) - 7)
            CopyString = LstV_JdgList.Items(i).SubItems(2).Text
            If Trim(CopyString) > "" Then
                t1 += " (" & CopyString & ")"
            Else
                t1 += "     "
            End If
            t2 = Microsoft.VisualBasic.Right(LstV_JdgList.Items(i).Text, 2)
            ' The fixed width puts the slot at characters 69 and 70, so Right(text, 2) recovers
            ' it. The first 50 characters, trimmed, give the name and team used for NameCJ.
            t1 = t1.PadRight(68) & t2
            Combo_ChiefJudge.Items.Add(t1)
            ' The offset of 1 skips the "not set" entry. If no slot equals CJnumber, Origin stays
            ' 0 and that entry is selected.
            If Val(t2) = CJnumber Then Origin = i + 1
        Next i

        Combo_ChiefJudge.SelectedIndex = Origin
        ' A rebuilt combo whose selected text matches the previous text does not count as a
        ' change.
        If Combo_ChiefJudge.SelectedItem.ToString = C Then GoTo line20
        IsUpdated = True
line20:
    End Sub

    '------------------------------------------------------------------------------
    Private Sub Combo_CJnum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_ChiefJudge.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only for user choices, not for SelectedIndex set in code,
        ' so SetCJ_Combo does not trigger this handler.
        If LstV_JdgList.Items.Count = 0 Then Exit Sub

        Dim CJrow As Integer, i As Integer, loc As Integer, SD As Integer
        Dim numberCCJ As String, SC As String, lDesc As String, TextCJ As String, TextNew As String, PanelJudges As String
        Dim PJno() As String = New String(99) {}

        TextNew = Combo_ChiefJudge.SelectedItem.ToString
        ' Val removes the leading zero, so "07" becomes "7". The "not set" entry ends in
        ' non-digits, so Val gives 0 and the result is "0".
        numberCCJ = CStr(Val(Microsoft.VisualBasic.Right(TextNew, 2)))
        ' The warning is considered only when a chief judge was recorded at load time and the new
        ' choice differs from it.
        If StartJdgAst(0, 0) > "0" And StartJdgAst(0, 0) <> numberCCJ Then
            If GetX("seq01_title") > "" Then
                SD = 1
                TextNew = ""
                Do
                    If SeqDesc(7, SD) = "4" Then
                        i = 14 'grouping field
                    Else
                        i = 15 'title field
                    End If
                    lDesc = SeqDesc(9, SD) 'PJ
                    ' For each sequence column, the "C" in SeqDesc(9, SD) locates a two-character
                    ' judge row that starts three characters before it. Example: a "C" at position
                    ' 6 reads positions 3 and 4.
                    loc = InStr(lDesc, "C")
                    If loc > 0 Then
                        CJrow = Mid(lDesc, loc - 3, 2)
                        ' numberCCJ is reused here to hold that row's register name, and the
                        ' sequence is listed when the newly chosen combo text does not contain it.
                        numberCCJ = JudgeReg(0, CJrow)
                        If Not Combo_ChiefJudge.SelectedItem.ToString.Contains(numberCCJ) Then
                            SC = SeqDesc(2, SD) ' code "calls" or "opens"
                            ' Each line is five spaces, the two-digit sequence number, the first
                            ' three characters of SeqDesc(2, SD), a space, the rest of that code,
                            ' then SeqDesc(0, SD). Each "¦" marks where the message text breaks
                            ' into a new line.
                            TextNew += "     " & Format(SD, "00") & "  " & Microsoft.VisualBasic.Left(SC, 3) & " " & Microsoft.VisualBasic.Right(SC, Len(SC) - 3) & "  " & SeqDesc(0, SD) & "¦"
                        End If
                    End If
                    SD += 1
                Loop Until SD > UBound(SeqDesc, 2)
            End If

            ' With no affected sequences, no warning is shown and the change goes straight
            ' through.
            If TextNew > "" Then
                TextNew = "List of affected sequences:" & "¦" & TextNew & "¦" & "If any of these sequences already have marks entered then you" & "¦" & "MUST NOT continue with this change:" & "¦ "
                Msg_Text = "Warning regarding Chief Judge changes!"
                Msg_Text += "¦" & "If you change the Overall Chief Judge to a different person, note that"
                Msg_Text += "¦" & "in any sequences where the Judge Allocation has already been filed"
                Msg_Text += "¦" & "the CJ setting for the sequence will now be incorrect!" & "¦ "
                Msg_Text += "¦" & "Remember: You can set an Alternative Chief Judge in any sequence"
                Msg_Text += "¦" & "using the 'Create Judging Panels for all Sequences' form." & "¦ "

                Msg_Text += "¦" & TextNew & "           ———————————————————————"
                Msg_Text += "¦" & "Do you wish to continue anyway?"
                Msg_Text += "¦" & "If so you will need to Save this change, and then:" & "¦"
                Msg_Text += "¦ " & " ●    Re-open each affected sequence in the Judge Allocation form"
                Msg_Text += "¦ " & " ●    Move one judge to a different position and click Save/Stay"
                Msg_Text += "¦ " & " ●    Move that judge back again and click Save/Stay once more" & "¦ "
                Msg_Text += "¦" & "This will refresh the sequence with the correct (new) Chief Judge"
                ' Two button captions pair with Msg_BtnDlg "NY". Only a "Y" result lets the change
                ' proceed, and any other result restores the old choice.
                Msg_BtnTxt = "No - change nothing!¦Yes - proceed with this change" : Msg_BtnDlg = "NY" : Msg_Type = "C"
                If ShowMessage(Me) = "Y" Then GoTo line35  '............. OK - so change must be made!
                '................................................................................. Oops! Change the selection back ....
                For SD = 0 To LstV_JdgList.Items.Count - 1
                    If LstV_JdgList.Items(SD).BackColor = Color.Aqua Then  '.…………using "bluegreen"
                        Combo_ChiefJudge.SelectedIndex = SD + 1
                        Exit For
                    End If
                Next SD
                Exit Sub

line35:         '................................................................................. OK so change is allowed (to be made) - so continue
            End If
        End If

        ' Re-marks the chief judge for the accepted choice, and IsUpdated makes the close menu
        ' offer a save.
        Highlight_CCJ()

        IsUpdated = True
    End Sub
    '------------------------------------------------------------------------------

    Private Sub LstV_JdgList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstV_JdgList.SelectedIndexChanged
        Dim k As Integer, j As Integer
        Dim Indices As ListView.SelectedListViewItemCollection
        If LstV_JdgList.SelectedItems.Count = 0 Then
            Btn_Edit.Enabled = False
            Exit Sub
        End If
        ' Deselecting assistant rows fires the assistant handler, which finds nothing selected and
        ' disables Btn_Edit. Btn_Edit is therefore re-enabled only near the end of this handler.
        For j = 0 To LstV_AstList.Items.Count - 1
            LstV_AstList.Items(j).Selected = False
        Next j

        Indices = LstV_JdgList.SelectedItems
        If Indices.Count = 0 Then Exit Sub
        k = Indices(0).Index

        Rad_Judge.Checked = True

        Btn_Edit.Text = JdgEd
        Btn_Edit.ForeColor = Color.Black
        Btn_Register.Text = JdgNew
        Btn_Register.ForeColor = Color.Black

        Btn_Clear.Enabled = False
        ' Clearing these boxes can run the shared TextChanged handler, which may enable
        ' Btn_Register. The later assignment of False is what keeps Register disabled after a
        ' selection.
        Txt_MemNo.Text = ""
        Txt_Region.Text = ""
        Combo_Team.SelectedIndex = 0

        Lab_Nat.Enabled = True

        Btn_Edit.Enabled = True
        Btn_Register.Enabled = False

        LstV_JdgList.Focus()
    End Sub

    Private Sub LstV_AstList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstV_AstList.SelectedIndexChanged
        Dim k As Integer, j As Integer
        Dim Indices As ListView.SelectedListViewItemCollection
        If LstV_AstList.SelectedItems.Count = 0 Then
            Btn_Edit.Enabled = False
            Exit Sub
        End If
        ' The mirror of the judge handler: clearing judge selections first means this handler's
        ' own enable of Btn_Edit comes last and sticks.
        For j = 0 To LstV_JdgList.Items.Count - 1
            LstV_JdgList.Items(j).Selected = False
        Next j

        Indices = LstV_AstList.SelectedItems
        If Indices.Count = 0 Then Exit Sub
        k = Indices(0).Index

        Rad_Asst.Checked = True

        Btn_Edit.Text = AsstEd
        Btn_Edit.ForeColor = Color.DarkBlue
        Btn_Register.Text = AsstNew
        Btn_Register.ForeColor = Color.DarkBlue

        Btn_Clear.Enabled = False
        Txt_MemNo.Text = ""
        Txt_Region.Text = ""
        Combo_Team.SelectedIndex = 0

        ' For assistants Lab_Nat is disabled, matching the radio-button handler.
        Lab_Nat.Enabled = False

        Btn_Edit.Enabled = True
        Btn_Register.Enabled = False

        LstV_AstList.Focus()
    End Sub

    '.............................................#### Freeze the "Nat's" box for Asstistants

    Private Sub Rad_Judge_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rad_Judge.CheckedChanged
        ' Runs when Rad_Judge is checked and again when it is unchecked, and the unchecked branch
        ' sets up assistant mode. With Register enabled, a caption starting with "Add" keeps the
        ' adding caption and any other caption becomes the replace caption.
        If Rad_Judge.Checked = True Then
            If Btn_Register.Enabled = False Then
                Btn_Register.Text = JdgNew
                Btn_Register.ForeColor = Color.Black
                Btn_Edit.Text = JdgEd
                Btn_Edit.ForeColor = Color.Black
            Else
                If Btn_Register.Text.StartsWith("Add") Then
                    Btn_Register.Text = JdgNew
                    Btn_Register.ForeColor = Color.Black
                Else
                    Btn_Register.Text = JdgRpl
                    Btn_Register.ForeColor = Color.Black
                End If
            End If
            Lab_Nat.Enabled = True
        Else
            If Btn_Register.Enabled = False Then
                Btn_Register.Text = AsstNew
                Btn_Register.ForeColor = Color.MediumBlue
                Btn_Edit.Text = AsstEd
                Btn_Edit.ForeColor = Color.MediumBlue
            Else
                If Btn_Register.Text.StartsWith("Add") Then
                    Btn_Register.Text = AsstNew
                    Btn_Register.ForeColor = Color.MediumBlue
                Else
                    Btn_Register.Text = AsstRpl
                    Btn_Register.ForeColor = Color.MediumBlue
                End If
            End If
            Lab_Nat.Enabled = False
        End If
        TxtNameFirst.Focus()
    End Sub

    ''' <summary>
    ''' Shared by the first-name, member-number and region boxes. The last-name box is not in this
    ''' list, so its check runs only when one of these three changes.
    ''' </summary>
    Private Sub Txt_MemNo_TextChanged(sender As Object, e As EventArgs) Handles Txt_Region.TextChanged, TxtNameFirst.TextChanged, Txt_MemNo.TextChanged
        Dim p As Integer, q As Integer
        ' Removes commas and periods, and puts the caret one place before its old position.
        ' Example: typing "," after "Ann" gives SelectionStart 4, and the caret lands at 3, the
        ' end of "Ann". Setting Text re-enters this handler, which finds nothing left to remove.
        If InStr(TxtNameFirst.Text, ",") > 0 Or InStr(TxtNameFirst.Text, ".") > 0 Then
            p = TxtNameFirst.SelectionStart
            If p = 0 Then p = 1
            TxtNameFirst.Text = Replace(TxtNameFirst.Text, ",", "") : TxtNameFirst.Text = Replace(TxtNameFirst.Text, ".", "")
            TxtNameFirst.Select(p - 1, 0)
            DoSound("wrong")
            ' After the first name is corrected, the last-name check is skipped for this event.
            GoTo line5
        ElseIf InStr(TxtNameLast.Text, ",") > 0 Or InStr(TxtNameLast.Text, ".") > 0 Then
            q = TxtNameLast.SelectionStart
            If q = 0 Then q = 1
            TxtNameLast.Text = Replace(TxtNameLast.Text, ",", "") : TxtNameLast.Text = Replace(TxtNameLast.Text, ".", "")
            TxtNameLast.Select(q - 1, 0)
            DoSound("wrong")
        End If
line5:
        ' While any of these three boxes has text, Output is disabled.
        If TxtNameFirst.Text > "" Or Txt_MemNo.Text > "" Or Txt_Region.Text > "" Then
            Btn_Register.Enabled = True
            Btn_Clear.Enabled = True
            Btn_Output.Enabled = False
        Else
            Btn_Register.Enabled = False
            Btn_Clear.Enabled = False
            Btn_CloseForm.Enabled = True
        End If
        If Rad_Judge.Checked = True Then
            NameEntryHandler(TxtNameFirst, TxtNameLast, Lab_NameInfo, 34, JustOnce)
        Else
            NameEntryHandler(TxtNameFirst, TxtNameLast, Lab_NameInfo, 34, JustOnce)
        End If
        ' This last assignment wins: Btn_Register needs a filled field and a name that fits (OK
        ' from the name handler).
        Btn_Register.Enabled = OK And (TxtNameFirst.Text > "" Or Txt_MemNo.Text > "" Or Txt_Region.Text > "")
    End Sub

    Private Sub Btn_GetFromRegisterToEdit(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Edit.Click, LstV_JdgList.DoubleClick, LstV_AstList.DoubleClick
        Dim Asst As String, kJ As String, CopyKey As String, sKey As String
        Dim Loc As Integer, k As Integer

        ' Decides whether a judge or an assistant is edited. A double-click on the judge list
        ' chooses the judge, and so does the Edit button while the judge list has a selection.
        ' Everything else chooses the assistant. The sender's name property is late-bound, and
        ' checking a radio button also runs Rad_Judge_CheckedChanged.
        If sender.name = "LstV_JdgList" Or (sender.name <> "LstV_AstList" And LstV_JdgList.SelectedItems.Count > 0) Then
            Rad_Judge.Enabled = True
            Rad_Judge.Checked = True
            Rad_Asst.Enabled = True
        Else
            Rad_Asst.Enabled = True
            Rad_Asst.Checked = True
            Rad_Judge.Enabled = True
        End If

        If Rad_Judge.Checked = True Then
            If LstV_JdgList.SelectedItems.Count = 0 Then
                Btn_Edit.Enabled = False
                Exit Sub
            End If
            Dim Indices As ListView.SelectedListViewItemCollection
            Indices = LstV_JdgList.SelectedItems
            k = Indices(0).Index

            ' MistyRose marks the row currently loaded for editing.
            LstV_JdgList.Items(k).BackColor = Color.MistyRose
            kJ = Microsoft.VisualBasic.Right(LstV_JdgList.Items(k).Text, 2)
            ' Names come from GetX keys built from the slot. Example: slot "07" gives
            ' "judge07_name1" and "judge07_name2".
            TxtNameFirst.Text = GetX("judge" & kJ & "_name1")
            TxtNameLast.Text = GetX("judge" & kJ & "_name2")
            Txt_MemNo.Text = LstV_JdgList.Items(k).SubItems(3).Text
            Txt_Region.Text = LstV_JdgList.Items(k).SubItems(4).Text
            CopyKey = LstV_JdgList.Items(k).SubItems(2).Text
            ' When the team is empty, the combo is left as it was. The selection handler has
            ' normally already reset it to the blank entry.
            If CopyKey > "" Then
                Loc = Combo_Team.FindString(CopyKey)
                If Loc > 0 Then
                    Combo_Team.SelectedIndex = Loc
                Else
                    Combo_Team.SelectedIndex = 0
                End If
            End If
            Btn_Edit.Enabled = False
            Btn_Register.Text = JdgRpl
            Btn_Register.ForeColor = Color.Black

            ' Disabling the other radio button stops the mode from switching while a judge is
            ' being edited.
            Rad_Asst.Enabled = False
        Else
            If LstV_AstList.SelectedItems.Count = 0 Then
                Btn_Edit.Enabled = False
                Exit Sub
            End If
            Dim Indices As ListView.SelectedListViewItemCollection
            Indices = LstV_AstList.SelectedItems
            k = Indices(0).Index

            LstV_AstList.Items(k).BackColor = Color.MistyRose
            Asst = Microsoft.VisualBasic.Right(LstV_AstList.Items(k).Text, 2)
            TxtNameFirst.Text = GetX("asst" & Asst & "_name1")
            TxtNameLast.Text = GetX("asst" & Asst & "_name2")
            Txt_MemNo.Text = LstV_AstList.Items(k).SubItems(3).Text
            Txt_Region.Text = LstV_AstList.Items(k).SubItems(4).Text
            sKey = LstV_AstList.Items(k).SubItems(2).Text
            If sKey > "" Then
                Loc = Combo_Team.FindString(sKey)
                If Loc > 0 Then
                    Combo_Team.SelectedIndex = Loc
                Else
                    Combo_Team.SelectedIndex = 0
                End If
            End If
            Btn_Edit.Enabled = False
            Btn_Register.Text = AsstRpl
            Btn_Register.ForeColor = Color.DarkBlue

            Rad_Asst.Enabled = True
            Btn_Register.Text = AsstRpl
            Btn_Register.ForeColor = Color.DarkBlue
            Rad_Judge.Enabled = False
        End If

        ' Filling the boxes above runs the TextChanged handler, which sets Register from OK. This
        ' line forces Register back on afterwards.
        Btn_Register.Enabled = True
        Btn_Output.Enabled = True
    End Sub

    '................................................................................. DropDown menu items on "Save and Close" button
    Private Sub Menu_SaveStay_Click(sender As Object, e As EventArgs) Handles Menu_SaveStay.Click
        ' SaveAllData reports success through the shared OK flag. Only on success is JdgRevised
        ' reset to 49 empty entries, indexed 0 to 48, and the change flag cleared.
        SaveAllData(sender, e)
        If OK = True Then
            Btn_Output.Enabled = True
            ReDim JdgRevised(48)
            IsUpdated = False
        End If
    End Sub

    Private Sub Menu_SaveExit_Click(sender As Object, e As EventArgs) Handles Menu_SaveExit.Click
        SaveAllData(sender, e)
        If OK = True Then
            ' The first 50 characters hold the name and team, not the padded slot. Example: "Ann
            ' Lee (GB)" plus padding becomes "Ann Lee (GB)". If the "not set" entry is selected,
            ' NameCJ receives that text instead.
            NameCJ = Trim(Microsoft.VisualBasic.Left(Combo_ChiefJudge.SelectedItem.ToString, 50))
            ' Closing runs FormIsClosing, which saves again when judges are listed.
            Me.Close()
        End If
    End Sub

    Private Sub Menu_DiscardExit_Click(sender As Object, e As EventArgs) Handles Menu_DiscardExit.Click
        If IsUpdated Then
            ' Declining the save sets DiscardOnClose so that the close skips SaveAllData. With no
            ' changes, the form closes directly, and the closing handler still saves when judges
            ' are listed.
            If SaveUpdatesYN() Then SaveAllData(sender, e) Else DiscardOnClose = True
        End If
        Me.Close()
    End Sub

    Private Sub FormIsClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing saves whenever judges are listed, unless changes were discarded. When the save
        ' leaves OK False, the height, context file and main form update are skipped.
        If LstV_JdgList.Items.Count > 0 And Not DiscardOnClose Then
            SaveAllData(sender, e)
            If OK = False Then Exit Sub
        End If
        ' The reset means a later close of this same instance does not skip saving.
        DiscardOnClose = False
        PutFormHeight(Me.Name, Me.Height)
        SaveCtxFile()
        My.Forms.Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        ' The main form's chief judge text is set from NameCJ, which in this form only
        ' Menu_SaveExit assigns.
        My.Forms.Frm_MainForm.TextCJ.Text = NameCJ
    End Sub

End Class
