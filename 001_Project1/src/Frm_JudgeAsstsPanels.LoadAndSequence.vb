' Sets up a form for allocating registered judges and their assistants to each sequence, and
' rebuilds its three list views whenever a sequence is picked. Load positions the form, resets the
' shared state fields and wires one set of drag-and-drop handlers onto the two registration lists
' and the sequence list. Shown fills the sequence combo and then loads the judge data and the
' option flags. Selecting a sequence first saves pending edits when IsUpdated is set. It then
' reads that sequence's stored judge and assistant strings into a fixed grid and removes each
' allocated person from the registration lists. The Flags string is shared state: single
' characters at fixed positions drive the menu and toolbar texts, and one character records the
' sequence last selected.
Partial Public Class Frm_JudgeAsstsPanels
    Inherits System.Windows.Forms.Form

    'Note for Paste button operation
    ''   TheCopyJdgs & CopyAsts used to store the copied list during the copy and paste operation
    '_______________________________________________________

    Public Sub Frm_SeqJudges_Load(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        LoadCtxFile()
        ' Reset to -1 here and again after each reload and lock change, so no item is marked for
        ' moving.
        ItemToMove = -1
        JdgRegLast = -1
        Jno = 0
        ' Starts false so that changing the sequence does not trigger a save before anything has
        ' been edited.
        IsUpdated = False
        DragSource = Nothing
        DragDest = Nothing

        RepNameDef = "Allocated Sequence Judges and Assistants Report"
        ' The user's own report title is read from the stored settings and falls back to the
        ' default text when none is stored.
        RepNameUsr = GetX("admin_txtjdgastpanels")
        If RepNameUsr = "" Then RepNameUsr = RepNameDef
        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)
        '--- Drag and Drop
        AddHandler LstV_JdgReg.MouseDown, New MouseEventHandler(AddressOf LstV_MouseDown)
        AddHandler LstV_JdgReg.DragOver, New DragEventHandler(AddressOf LstV_DragOver)
        AddHandler LstV_JdgReg.DragDrop, New DragEventHandler(AddressOf LstV_DragDrop)

        AddHandler LstV_JdgSeq.MouseDown, New MouseEventHandler(AddressOf LstV_MouseDown)
        AddHandler LstV_JdgSeq.DragOver, New DragEventHandler(AddressOf LstV_DragOver)
        AddHandler LstV_JdgSeq.DragDrop, New DragEventHandler(AddressOf LstV_DragDrop)

        AddHandler LstV_AstReg.MouseDown, New MouseEventHandler(AddressOf LstV_MouseDown)
        AddHandler LstV_AstReg.DragOver, New DragEventHandler(AddressOf LstV_DragOver)
        AddHandler LstV_AstReg.DragDrop, New DragEventHandler(AddressOf LstV_DragDrop)
        '---

        MyBase.Show()

    End Sub

    Private Sub InitialSetup(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Both stores are redimensioned to 3 by 16 each time the form is shown, which discards any
        ' previous contents.
        ReDim TxStore1(2, 15)
        ReDim TxStore2(2, 15)
        ShowComboGroups = False

        Dim cnt As Integer
        If NumSeqs = 0 Then NumSeqs = 0

        ' NumSeqs is tested right after this call; when it is zero the form closes without loading
        ' any judge or sequence data.
        FillSeqGrpCombo(Me, ComboSeq, "", NumSeqs, False)

        If NumSeqs = 0 Then
            Me.Close()

        Else
            GetxJdgAstData()
            SeqData()
            ' OK stays True only if column 9 of SeqDesc is empty for every index from 8 up to its
            ' upper bound; the first non-empty entry sets it False.
            OK = True

            For cnt = 8 To UBound(SeqDesc, 2)
                If SeqDesc(9, cnt) > "" Then
                    OK = False
                    Exit For
                End If
            Next
            ' The sequence number is characters 4 and 5 of the selected combo text, so an item
            ' whose text starts "Seq07" gives "07". This needs a selected item.
            SequenceNumber = Mid(ComboSeq.SelectedItem.ToString, 4, 2)
            LSS = SequenceNumber
            CopyJdgs = ""
            CopyAsts = ""
            IsUpdated = False
            SetBtns_JdgSeqLast()
            DoFlagSettings()
            SetMaxFormSize()

            ' Cleared a second time after the setup calls above, so the freshly loaded state does
            ' not count as unsaved changes.
            IsUpdated = False

            LblSeqCopied_1.Text = ""
            LblSeqCopied_2.Text = ""

            ' The editing buttons start disabled.
            Btn_JdgUp.Enabled = False
            Btn_JdgDn.Enabled = False
            Btn_JdgAct.Enabled = False
            Btn_JdgNotAct.Enabled = False
            Btn_JdgRemove.Enabled = False
            Btn_JdgAdd.Enabled = False
            Btn_AddAsst.Enabled = False
            Btn_PasteJudges.Enabled = False
            Btn_AstRemove.Enabled = False
            Btn_Output.Enabled = True

            ' The drop-down menus shown by ShowSaveList and ShowOutputList share this 250 ms
            ' timer.
            Timer_DropList.Interval = 250

            Me.Height = GetFormHeight(Me.Name, 516)

            'is the Chief Judge properly set ?
            CheckChiefJudgeStatus(Sender, e)

        End If

    End Sub

    ''' <summary>
    ''' Each option is one character of Flags. Position 9 must be "Y" for FAI flags. Position 68
    ''' counts as on unless it is "N", so a blank or other character prints members and chapters.
    ''' Positions 71 and 72 are on only when "Y". Position 87 picks the list output style: "N"
    ''' number, "L" level, anything else title.
    ''' </summary>
    Private Sub DoFlagSettings()

        '   - officials flag

        GetxFlags()
        If Mid(Flags, 9, 1) <> "Y" Then
            ToolStrip_FAIflags.Text = "Officials get own flag - click for FAI"
            Menu_FAIflags.Text = "Officials get own flag - click for FAI"
            Menu_FAIflags.Checked = False
        Else
            ToolStrip_FAIflags.Text = "Officials get FAI flag - click to turn OFF"
            Menu_FAIflags.Text = "Officials get FAI flag - click to turn OFF"
            Menu_FAIflags.Checked = True
        End If

        '   -MemChapt
        If Mid(Flags, 68, 1) <> "N" Then
            ToolStrip_MemChapt.Text = "Print Mem/Chapters on - click to turn off"
            Menu_MemChap.Text = "Print Mem/Chapters on - click to turn off"
            Menu_MemChap.CheckState = CheckState.Checked
            PrintBG = True
        Else
            ToolStrip_MemChapt.Text = "Print Mem/Chapters off - click to turn on"
            Menu_MemChap.Text = "Print Mem/Chapters off - click to turn on"
            Menu_MemChap.CheckState = CheckState.Unchecked
            PrintBG = False
        End If

        '   - Highlighter flag
        If Mid(Flags, 71, 1) = "Y" Then
            Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            Toolstrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If


        '   - National Flags flag
        If Mid(Flags, 72, 1) = "Y" Then
            ToolStrip_Flags.Text = "National flags on - click to turn off"
            Menu_Flags.Text = "National flags on - click to turn off"
            Menu_Flags.CheckState = CheckState.Checked
        Else
            ToolStrip_Flags.Text = "National flags off - click to turn on"
            Menu_Flags.Text = "National flags off - click to turn on"
            Menu_Flags.CheckState = CheckState.Unchecked
        End If


        '   -- Default Output for Judge and Assistant list
        Select Case Mid(Flags, 87, 1)
            Case "N"
                Rad_Number.Checked = True

            Case "L"
                Rad_Level.Checked = True

            Case Else
                Rad_Title.Checked = True

        End Select

        '   -- Set the Item colours within the header
        SetTheHeaderStripColours(Me)

    End Sub


    ''' <summary>
    ''' Removing item 0 until each count reaches zero empties the lists. The Begin/EndUpdate pairs
    ''' hold off repainting until all three are empty.
    ''' </summary>
    Private Sub ClearListViews()
        LstV_JdgReg.BeginUpdate()
        LstV_JdgSeq.BeginUpdate()
        LstV_AstReg.BeginUpdate()

        While LstV_JdgReg.Items.Count > 0
            LstV_JdgReg.Items.Item(0).Remove()
        End While
        While LstV_JdgSeq.Items.Count > 0
            LstV_JdgSeq.Items.Item(0).Remove()
        End While
        While LstV_AstReg.Items.Count > 0
            LstV_AstReg.Items.Item(0).Remove()
        End While


        LstV_JdgReg.EndUpdate()
        LstV_JdgSeq.EndUpdate()
        LstV_AstReg.EndUpdate()

    End Sub
    '-------------------------------------------
    Private Sub ComboSeq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboSeq.SelectedIndexChanged

        Dim Csj As String
        Dim RXtext As String
        Dim NumX As Integer
        Dim JN As String
        Dim JP As Integer
        Dim JF As String
        Dim Jnbr As String
        Dim Jlev As String
        Dim Jdg As String
        Dim NumItems As Integer
        Dim AX As Integer
        Dim JudgeNmbr As Integer
        Dim AstN As String
        Dim AV As String
        Dim AnmbrX As Integer
        Dim ANam As String
        Dim Jno As Integer
        Dim tempNum As Integer


        ' Unsaved edits to the previous sequence are written first. If that save leaves OK False,
        ' the handler stops before the lists are rebuilt.
        If IsUpdated Then
            UpdateCtxForThisSeq(sender, e)
            If OK = False Then
                Exit Sub
            End If
        End If

        Lab_AltCJ.Text = ""
        SequenceNumber = Mid(ComboSeq.SelectedItem.ToString, 4, 2)
        LSS = SequenceNumber
        GetxFlags()
        ' The Mid statement overwrites character 12 of Flags in place with the sequence number
        ' plus 31 as a character code. For example, "02" becomes 2 + 31 = 33, which is "!".
        Mid(Flags, 12, 1) = Chr(SequenceNumber + 31)
        PutxFlags()


        LockBtn_SetImage()
        'call the refresh so that we can read the new lock status 
        Me.Refresh()
        Lab_SeqStyle.Text = SeqTypeText(SequenceNumber)
        Lab_ContestCJ.Text = CStr(GetX("officer_cjname1")) & " " & CStr(GetX("officer_cjname2"))


        ClearListViews()

        '  Load sequence judge data
        '--------------------------
        RXtext = "seq" & CStr(SequenceNumber).PadLeft(2, "0"c) & "_"
        Csj = GetX("officer_cjnmbr")
        ' The assignment is the only statement in the Try. If it throws, for instance on a value
        ' that cannot convert to CCJ's type, the user is told to set the contest Chief Judge first
        ' and the form closes.
        Try
            CCJ = Csj
        Catch ex As Exception
            Msg_Text = "Data required ..."
            Msg_Text += "¦Before you can use this form to establish your Judging"
            Msg_Text += "¦Panels you must first set the Contest Chief Judge using"
            Msg_Text += "¦the Judge and Assistant Registration form."

            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Close()
            Exit Sub


        End Try

        Slock = GetX(RXtext & "lock")
        FPsetting = GetX(RXtext & "fps")
        ' A sequence holds 15 judge rows, or 14 when the fps setting is 4; SetMaxFormSize uses the
        ' same setting to allow a shorter form.
        JAmax = 15
        If FPsetting = 4 Then JAmax = 14

        OK = False
        GetxJdgAstData()
        ' Registration slots run from 1 to 48, and at least one registered judge is needed before
        ' anything can be allocated.
        For Jno = 1 To 48
            If JudgeReg(0, Jno) > "" Then
                OK = True
                Exit For
            End If
        Next Jno

        If OK = False Then
            Msg_Text = "Slight problem here ...!"
            Msg_Text += "¦You must Register some Judges before"
            Msg_Text += "¦you can allocate them to any sequences."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Me.Close()
            Exit Sub
        End If

        ClearListViews()

        ' Column 2 of the judge list and column 1 of the assistant list hold the slot number as
        ' two digits. These are the texts later matched against the two-character codes in the
        ' stored strings.
        For Jno = 1 To 48
            If JudgeReg(0, Jno) > "" Then
                With LstV_JdgReg.Items.Add(JudgeReg(0, Jno))
                    .SubItems.Add(JudgeReg(1, Jno))
                    .SubItems.Add(CStr(Jno).PadLeft(2, "0"c))
                End With
            End If

            If AsstsReg(0, Jno) > "" Then
                With LstV_AstReg.Items.Add(AsstsReg(0, Jno))
                    .SubItems.Add(CStr(Jno).PadLeft(2, "0"c))
                    .SubItems.Add(AsstsReg(1, Jno))
                End With
            End If
        Next Jno

        ' A pending paste takes the copied strings in place of the stored ones, and the paste flag
        ' is consumed so it applies to one sequence only.
        If PasteJA = True Then
            TxJdgs = CopyJdgs
            TxAsts = CopyAsts
            PasteJA = False
            Btn_PasteJudges.Enabled = False
        Else
            TxJdgs = GetX(RXtext & "judges")
            TxAsts = GetX(RXtext & "assts")
        End If

        PasteJA = False
        ' Sort out where chief judge is -
        Jno = InStr(TxJdgs, "C")
        If Jno > 1 Then
            JudgeNmbr = GetX("officer_cjnmbr")
            JP = Val(Mid(TxJdgs, (Jno - 3), 2))
            Select Case JudgeNmbr
                Case JP
                    Lab_AltCJ.Text = ""

                Case Else
                    Lab_AltCJ.Text = JudgeReg(0, JP)
            End Select

        Else
            Lab_AltCJ.Text = ""
        End If

        ' Add blank rows for this Jdgseq
        For Jno = 0 To JAmax - 1
            With LstV_JdgSeq.Items.Add("")
                For JP = 1 To 7
                    .SubItems.Add("")
                Next JP
            End With
        Next Jno

        AnmbrX = 1

        ' AnmbrX counts whole 4-character records, and the length check ignores a trailing partial
        ' record. Record 2, for example, occupies characters 5 to 8. Blank or "50" entries leave
        ' their row empty but still advance AnmbrX, so later judges keep their row positions.
        For Jno = 1 To Len(TxJdgs) Step 4
            If (Len(TxJdgs) / 4) >= AnmbrX Then
                JN = Mid(TxJdgs, 1 + (AnmbrX - 1) * 4, 2)
                If Trim(JN) > "" And JN <> "50" Then
                    'lookup judge in reg
                    NumItems = LstV_JdgReg.Items.Count - 1
                    OK = False
                    tempNum = 0
                    ' Linear search of the remaining registered judges. A match is removed from
                    ' the registration list so the same judge cannot appear both there and in the
                    ' grid. If there is no match, the loop ends once tempNum passes the last index
                    ' and the row stays blank.
                    Do
                        If LstV_JdgReg.Items(tempNum).SubItems(2).Text = JN Then
                            LstV_JdgReg.Items.Item(tempNum).Remove()
                            NumItems = NumItems - 1
                            OK = True
                            Jnbr = "Judge " & AnmbrX
                            Jlev = JudgeReg(0, Val(JN))
                            ' The fourth character marks the Chief Judge and the third decides
                            ' scoring; anything other than "A" is non-scoring.
                            If Mid(TxJdgs, 4 + (AnmbrX - 1) * 4, 1) = "C" Then Jlev = Jlev & " - C/J"
                            JF = "Scoring"
                            If Mid(TxJdgs, 3 + (AnmbrX - 1) * 4, 1) <> "A" Then JF = "N/scoring"
                            Jdg = JudgeReg(1, Val(JN))
                            ' read judge info and assistant into list views
                            LstV_JdgSeq.Items.Item(AnmbrX - 1).SubItems(0).Text = JN
                            LstV_JdgSeq.Items.Item(AnmbrX - 1).SubItems(1).Text = Jnbr
                            LstV_JdgSeq.Items.Item(AnmbrX - 1).SubItems(2).Text = Jlev
                            LstV_JdgSeq.Items.Item(AnmbrX - 1).SubItems(3).Text = Jdg
                            LstV_JdgSeq.Items.Item(AnmbrX - 1).SubItems(4).Text = JF

                            ' Allocate assistant to this judge
                            '--
                            If (Len(TxAsts) / 2) >= AnmbrX Then
                                AstN = Mid(TxAsts, 1 + (AnmbrX - 1) * 2, 2)
                                NumX = LstV_AstReg.Items.Count - 1
                                AX = 0
                                Do While AX <= NumX
                                    ' A matched assistant is taken off the assistant registration
                                    ' list and written into columns 5 to 7 of the judge's row.
                                    If LstV_AstReg.Items.Item(AX).SubItems(1).Text = AstN Then
                                        LstV_AstReg.Items.Item(AX).Remove()
                                        NumX = NumX - 1
                                        ANam = AsstsReg(0, Val(AstN))
                                        AV = AsstsReg(1, Val(AstN))
                                        LstV_JdgSeq.Items.Item(AnmbrX - 1).SubItems(5).Text = AstN
                                        LstV_JdgSeq.Items.Item(AnmbrX - 1).SubItems(6).Text = ANam
                                        LstV_JdgSeq.Items.Item(AnmbrX - 1).SubItems(7).Text = AV
                                        Exit Do

                                    End If
                                    AX = AX + 1
                                Loop
                            Else
                                Exit Do

                            End If
                            '---

                        Else
                            tempNum = tempNum + 1
                            If tempNum > NumItems Then Exit Do
                        End If
                    Loop Until OK

                End If   '(is judge number)

                AnmbrX = AnmbrX + 1

            End If   ' (entries < positions on form)

        Next Jno

        ' SeqLock enables or disables the editing controls from the lock value read above. Add is
        ' then switched off again, and Paste is turned on only when something has been copied and
        ' this sequence is unlocked.
        SetFPSinfo()
        SeqLock()
        Btn_JdgAdd.Enabled = False
        If LblSeqCopied_2.Text > "" And Slock <> "Y" Then
            Btn_PasteJudges.Enabled = True
        End If
        RegJudgesToTop()
        ItemToMove = -1

        SetBtns_JdgSeqLast()
        SetMaxFormSize()

        ' The form height follows the last row with a judge number: 600 + (row - 8) * 17, so a
        ' last filled row at index 10 gives 634 and one at index 5 gives 549.
        For Jno = LstV_JdgSeq.Items.Count - 1 To 0 Step -1
            If Trim(LstV_JdgSeq.Items.Item(Jno).Text) > "" Then
                Me.Height = 600 + (Jno - 8) * 17
                Exit For
            End If
        Next Jno

        'is the Chief Judge properly set ?
        CheckChiefJudgeStatus(sender, e)

    End Sub

    ''' <summary>
    ''' The cap is 16 pixels lower when the fps setting is 4, matching that setting's smaller row
    ''' count.
    ''' </summary>
    Private Sub SetMaxFormSize()
        Select Case FPsetting
            Case 4
                MaximumSize = New Size(971, 672)

            Case Else
                MaximumSize = New Size(971, 688)

        End Select

    End Sub

    ''' <summary>
    ''' A lock value of "Y" disables every editing control and anything else enables them.
    ''' Selections are then cleared by calling the click handler directly with placeholder
    ''' arguments.
    ''' </summary>
    Private Sub SeqLock()
        Dim OnOff As Boolean
        OnOff = True

        If Slock = "Y" Then OnOff = False
        Label3.Enabled = OnOff
        Label4.Enabled = OnOff
        LstV_JdgReg.Enabled = OnOff
        LstV_AstReg.Enabled = OnOff
        LstV_JdgSeq.Enabled = OnOff
        Pan_2.Enabled = OnOff
        Btn_AddAsst.Enabled = OnOff
        Btn_JdgDn.Enabled = OnOff
        Btn_JdgUp.Enabled = OnOff
        Btn_JdgAct.Enabled = OnOff
        Btn_JdgNotAct.Enabled = OnOff
        Btn_ClearList.Enabled = OnOff
        Btn_ClearSelections.Enabled = OnOff
        Btn_JdgRemove.Enabled = OnOff
        Btn_JdgAdd.Enabled = OnOff
        Btn_AllocateAll.Enabled = OnOff
        Btn_CopyJudges.Enabled = OnOff
        Btn_PasteJudges.Enabled = OnOff
        ItemToMove = -1
        SetBtns_JdgSeqLast()
        Btn_ClearSelections_Click(New System.Object, New System.EventArgs)
        SetJdgSeqColours()

    End Sub

    '----------------------------------------------------------
    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Dispatches on the action name returned for the key. "Dialog" passes the string "dialog"
        ' as the sender in place of a control.
        Dim Rtn As String
        Rtn = HandleKeyDownResponse(sender, e)
        Select Case Rtn
            Case "Preview"
                Output_Preview_Click(sender, e)

            Case "Print"
                Output_Print_Click(sender, e)

            Case "Dialog"
                Output_Print_Click("dialog", e)

            Case "Save Stay"
                UpdateCtxForThisSeq(sender, e)

            Case "Help!"
                ShowHelpPage(Me.Name.ToString)

        End Select

    End Sub
    '—————————————————————————————
    Private Sub ShowSaveList(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Btn_CloseForm.MouseMove

        ' The menu texts and enabled states depend on whether any edit has been made since the
        ' last load or save.
        Select Case IsUpdated
            Case True
                Menu_SaveStay.Enabled = True
                Menu_DiscardExit.Enabled = True
                Menu_SaveStay.Text = "Save changes and Stay"
                Menu_SaveExit.Text = "Save changes and Exit"
                Menu_DiscardExit.Text = "Discard changes and Exit"

            Case Else
                Menu_SaveStay.Enabled = False
                Menu_DiscardExit.Enabled = False
                Menu_SaveStay.Text = "No changes made"
                Menu_SaveExit.Text = "Exit, nothing to Save"
                Menu_DiscardExit.Text = "No changes made"

        End Select

        ' The menu is shown and its MouseLeave handler added only when it is not already visible.
        ' HideSaveList removes the handler again, so repeated mouse moves do not stack handlers.
        If SaveList.Visible = False Then
            SaveList.Show(Btn_CloseForm, 0, 0)
            AddHandler SaveList.MouseLeave, New EventHandler(AddressOf HideSaveList)
            Timer_DropList.Start()
        End If

    End Sub
    '——————————
    Private Sub HideSaveList(ByVal sender As Object, ByVal e As System.EventArgs)

        ' A new delegate for the same method on the same form compares equal, so this removes the
        ' handler added in ShowSaveList.
        RemoveHandler SaveList.MouseLeave, New EventHandler(AddressOf HideSaveList)
        SaveList.Hide()
        Timer_DropList.Stop()

    End Sub
    '——————————
    Private Sub ShowOutputList(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Btn_Output.MouseMove

        If OutputList.Visible = False Then
            OutputList.Show(Btn_Output, 0, 0)
            AddHandler OutputList.MouseLeave, New EventHandler(AddressOf HideOutputList)
        End If
        ' Unlike the save menu, the timer here is restarted on every mouse move over the button,
        ' even when the menu is already showing.
        Timer_DropList.Start()


    End Sub
    '——————————
End Class
