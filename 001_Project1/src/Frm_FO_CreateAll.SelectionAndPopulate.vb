' Builds and refreshes the flying-order list for the sequence or group chosen in ComboSeq. A
' change of selection runs SetFormForNewSeqGrp, which saves pending edits, records the choice in
' flags, names the report and, once the form is loaded, calls PopulateForm. PopulateForm applies
' the flag-driven menu states and fills PilotDat through MakeSeqFOdata for a sequence or
' MakeGrpFOdata for a group. It then copies the rows into LstV_FlyOrd, sorts them, and checks the
' stored order against the pilots now eligible. The shared fields flags, PilotDat, Ptr, FO_Str and
' GroupNum carry data between these steps, so PopulateForm resets them before the data build.
Partial Public Class Frm_FO_CreateAll
    Inherits Form

#Region "Form variables"

    ''' <summary>
    ''' Set by MakeSeqFOdata from SeqTypeText, so it is refreshed only when a sequence is chosen.
    ''' </summary>
    Public WithEvents Lab_SeqStyle As Label
#End Region

    ''' <summary>
    ''' Turns single characters of flags into menu text, check marks, radio and combo choices and
    ''' PrintBG; PopulateForm calls it before any list data is built.
    ''' </summary>
    Private Sub DoFlagSettings(ByVal sender As Object, ByVal e As EventArgs)

        GetxFlags()
        ' Any character other than "N" at position 22 counts as shown, blank included;
        ' PopulateForm tests the same position to decide whether names get a number prefix.
        If Mid(flags, 22, 1) <> "N" Then
            Menu_ShowPnum.Text = "The DRARATIA pilot number is shown - click to Hide"
            Menu_ShowPnum.CheckState = CheckState.Checked
        Else
            Menu_ShowPnum.Text = "The DRARATIA pilot number is not shown - click to Show"
            Menu_ShowPnum.CheckState = CheckState.Unchecked
        End If
        If Mid(flags, 36, 1) = ("N") Then
            Menu_MsgOnAgain.Enabled = True
        Else
            Menu_MsgOnAgain.Enabled = False
        End If
        If Mid(flags, 67, 1) = "Y" Then
            Menu_InclCutPilots.Text = "Cut pilots are included in Output - click to exclude"
            Menu_InclCutPilots.CheckState = CheckState.Checked
        Else
            Menu_InclCutPilots.Text = "Cut pilots are excluded from Output - click to include"
            Menu_InclCutPilots.CheckState = CheckState.Unchecked
        End If

        ' A blank at position 53 is replaced by "1" and written back at once, so later reads of
        ' that position find a value.
        If Mid(flags, 53, 1) = " " Then
            Mid(flags, 53, 1) = "1"
            Call PutxFlags()
        End If

        If Mid(flags, 71, 1) = "Y" Then
            ToolStrip_Highlight.Text = "Print highlighter is on - click to turn off"
            Menu_Highlight.Text = "Print highlighter is on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            ToolStrip_Highlight.Text = "Print highlighter is off - click to turn on"
            Menu_Highlight.Text = "Print highlighter is off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If
        If Mid(flags, 72, 1) = "Y" Then
            ToolStrip_Flags.Text = "Team flags are on - click to turn off"
            Menu_Flags.Text = "Team flags are on - click to turn off"
            Menu_Flags.CheckState = CheckState.Checked
        Else
            ToolStrip_Flags.Text = "Team flags are off - click to turn on"
            Menu_Flags.Text = "Team flags are off - click to turn on"
            Menu_Flags.CheckState = CheckState.Unchecked
        End If

        ' Anything other than "N" or "L" at position 87, blank included, falls back to Rad_Title;
        ' position 89 likewise maps "T" and "A" to items 0 and 1 and everything else to item 2.
        Select Case Mid(flags, 87, 1)
            Case "N" : Rad_Number.Checked = True
            Case "L" : Rad_Level.Checked = True
            Case Else : Rad_Title.Checked = True
        End Select

        Select Case Mid(flags, 89, 1)
            Case "T" : Combo_RandHandle.SelectedIndex = 0
            Case "A" : Combo_RandHandle.SelectedIndex = 1
            Case Else : Combo_RandHandle.SelectedIndex = 2
        End Select

        Call SetTheHeaderStripColours(Me)

    End Sub

    ''' <summary>
    ''' Runs on every ComboSeq selection change, including changes made from code by
    ''' SetComboFromGrpForm or by the group lookup below.
    ''' </summary>
    Public Sub SetFormForNewSeqGrp(ByVal sender As Object, ByVal e As EventArgs) Handles ComboSeq.SelectedIndexChanged

        Frm_MsgBox.Close()

        ' Pending edits are saved while the shared state still describes the previous choice;
        ' after this point flags and the report names are overwritten.
        If IsUpdated Then SaveFlyOrder(sender, e)

        ' Items start with a five-character code such as "Seq03" or "Grp02"; its last two digits
        ' give the number encoded into flags.
        ComboSGtxt = Strings.Left(ComboSeq.SelectedItem.ToString, 5)

        GetxFlags()
        Dim value As Integer = CInt(Val(Strings.Right(ComboSGtxt, 2)))
        If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
            ' Sequences and groups share flag position 12 through different offsets: "Seq03"
            ' stores character code 3+31=34, while "Grp02" stores 2+95=97.
            Mid(flags, 12, 1) = CStr(Chr(value + 31))
        Else
            Mid(flags, 12, 1) = CStr(Chr(value + 95))
        End If
        Call PutxFlags()
        SaveCtxFile()

        Dim Heading As String = ComboSeq.SelectedItem.ToString
        ' A user-set report name is looked up by the lower-cased code, e.g.
        ' "admin_txtflyorderseq03"; when it is empty, the default built below is used.
        RepNameUsr = CStr(GetX("admin_txtflyorder" & LCase(Strings.Left(Heading, 5))))

        ' The default name is cut from fixed positions: digits at 4-5, a three-character level at
        ' 8-10 and the text after character 12. A heading laid out as "Seq03  Unl  Free" gives
        ' "Flying Order - Seq:3  Unl  Free".
        Select Case Strings.Left(Heading, 3)
            Case "Seq"
                RepNameDef = "Flying Order - Seq:" & CStr(Val(Mid(Heading, 4, 2))) & _
                                                                            "  " & Mid(Heading, 8, 3) & _
                                                                            "  " & Strings.Right(Heading, Len(Heading) - 12)
            Case Else
                RepNameDef = "Flying Order - Grp:" & CStr(Val(Mid(Heading, 4, 2))) & _
                                                                            "  " & Mid(Heading, 8, 3) & _
                                                                            "  " & Strings.Right(Heading, Len(Heading) - 12)
        End Select

        If RepNameUsr = "" Then RepNameUsr = RepNameDef

        Pbx_Lock.Visible = True
        Lab_Status.Visible = True

        ' Before the form has loaded, nothing is populated; with a group number set, the matching
        ' "Grp" item is selected, which raises this handler again when the index changes.
        If Not FormIsLoaded Then
            If GroupNum > 0 Then
                Dim newVal As Integer = 0
                For i As Integer = 0 To ComboSeq.Items.Count - 1
                    If ComboSeq.Items.Item(i).ToString.StartsWith("Grp" & Format(GroupNum, "00")) Then
                        ComboSeq.SelectedIndex = CInt(newVal)
                        Pbx_Lock.Visible = False
                        Lab_Status.Visible = False
                        SetFormStatus(True)
                        Exit For
                    End If
                    newVal = newVal + 1
                Next
            End If
        Else
            Call PopulateForm(sender, e)
        End If

        Call AdjustForm(Me, 272, LstV_FlyOrd)
        Call SetUpColumns()
        Call Check_MultiDat(sender, e)
        Call Btn_RandomiseText(sender, e)
        Refresh()

    End Sub

    ''' <summary>
    ''' Column 9 gets width only for a SeqFu sequence or a group containing a "Funk" sequence.
    ''' Column 3 gives up the same 35 pixels, so sequence widths total 203 and group widths 177
    ''' either way.
    ''' </summary>
    Private Sub SetUpColumns()

        Call SeqData()
        If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
            LstV_FlyOrd.Columns(2).Width = 0
            LstV_FlyOrd.Columns(5).Width = 100
            LstV_FlyOrd.Columns(6).Width = 85
            If SeqType = SeqFu Then
                LstV_FlyOrd.Columns(3).Width = 168
                LstV_FlyOrd.Columns(9).Width = 35
            Else
                LstV_FlyOrd.Columns(3).Width = 203
                LstV_FlyOrd.Columns(9).Width = 0
            End If
        Else
            ' OK is a shared field reused as a found flag; GrpSeqInfo(GroupNumber, 2) holds one
            ' character per sequence, positions 1 to 48, with "Y" marking members.
            OK = False
            Dim GroupNumber As Integer = CInt(Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2)))
            Dim TST As String = GrpSeqInfo(GroupNumber, 2)
            For I As Integer = 1 To 48
                If Mid(TST, I, 1) = "Y" Then
                    If SeqDesc(10, I) = "Funk" Then
                        OK = True : Exit For
                    End If
                End If
            Next
            LstV_FlyOrd.Columns(2).Width = 38
            LstV_FlyOrd.Columns(5).Width = 100
            LstV_FlyOrd.Columns(6).Width = 75
            If OK Then
                LstV_FlyOrd.Columns(3).Width = 142
                LstV_FlyOrd.Columns(9).Width = 35
            Else
                LstV_FlyOrd.Columns(3).Width = 177
                LstV_FlyOrd.Columns(9).Width = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Selects the first item whose code matches GroupNum as two digits, e.g. 4 matches "Grp04",
    ''' skipping an item already selected; the change runs SetFormForNewSeqGrp.
    ''' </summary>
    Public Sub SetComboFromGrpForm()

        Dim Item As String
        For I As Integer = 0 To ComboSeq.Items.Count - 1
            Item = ComboSeq.Items(I).ToString
            If Item.StartsWith("Grp" & Format(GroupNum, "00")) And ComboSeq.SelectedIndex <> I Then
                ComboSeq.SelectedIndex = I
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Shared state is reset and PilotDat filled first. Each named row then becomes a list item,
    ''' and two checks compare the result with the stored order and with current eligibility, each
    ''' showing at most one message.
    ''' </summary>
    Public Sub PopulateForm(ByVal sender As Object, ByVal e As EventArgs)

        Dim TestField As String
        Dim TAReg As String
        Dim Pnum As String
        Dim Fled As String
        Dim Level As String
        Dim Act As String
        Dim LineColour As String
        Dim NodifFriend As Boolean

        Dim WorkString(12) As String
        ' PilotDat and Ptr are emptied so an early exit from the data build leaves no rows to
        ' copy; GroupNum and FO_Str start empty, so the mismatch check runs only when the build
        ' sets them.
        ReDim PilotDat(0, 9)
        Ptr = 0

        Dim Caption As String

        Dim SomeCut As Boolean = False

        Call ClearTheListView()
        Pan_RevRandCopy.Enabled = False

        DupLevProb = False
        SequenceNumber = 0
        FO_Str = ""
        GroupNum = 0
        ' Selecting the first item when none is chosen gives the later SelectedItem reads an item
        ' to work on.
        If ComboSeq.Items.Count > 0 And ComboSeq.SelectedIndex < 0 Then
            ComboSeq.SelectedIndex = 0
        End If

        Call DoFlagSettings(sender, e)

        If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
            Call MakeSeqFOdata(sender, e)
            SeqGrpColour = Drawing.Color.Ivory
            LstV_FlyOrd.BackColor = SeqGrpColour
            OutputMultiple.Enabled = True
            Menu_OutputMultiple.Enabled = True
            LineColour = "Seq"
        Else
            Call GetxSeqGrps()
            Call MakeGrpFOdata()
            SeqGrpColour = Drawing.Color.LightCyan
            LstV_FlyOrd.BackColor = SeqGrpColour
            OutputMultiple.Enabled = False
            Menu_OutputMultiple.Enabled = False
            LineColour = "Grp"
        End If
        Call SetUpColumns()
        Call SetFoVersion()

        Call Btn_Deselect_Click(sender, e)
        ' The sorter is removed so each Add does not re-sort; sorting is restored once after
        ' SortCutPilots.
        LstV_FlyOrd.ListViewItemSorter = Nothing

        LstV_FlyOrd.BeginUpdate() 'reduce flicker
        For I As Integer = 0 To Ptr
            ' Only named rows are copied, so row 0 and unfilled rows are skipped, letting the loop
            ' run from 0 to Ptr.
            If PilotDat(I, 4) > "" Then
                TestField = PilotDat(I, 2)
                ' "   -" trims to "-" for a pilot not in the stored order; any position, warm-up
                ' or "Cut" sets SomeCut, which MenuReset uses to enable the order menus, and a
                ' blank becomes "Cut".
                Select Case Trim(TestField)
                    Case "-"
                    Case Else
                        SomeCut = True
                        If Trim(TestField) = "" Then TestField = "Cut"
                End Select
                LV_item = LstV_FlyOrd.Items.Add(TestField)
                LV_item.SubItems.Add(PilotDat(I, 1))
                LV_item.SubItems.Add(PilotDat(I, 3))
                ' Pilot 7 is shown as "007  " followed by the name.
                If Mid(flags, 22, 1) <> "N" Then
                    LV_item.SubItems.Add(Format(Val(PilotDat(I, 1)), "000") & "  " & PilotDat(I, 4))
                Else
                    LV_item.SubItems.Add(PilotDat(I, 4))
                End If
                LV_item.SubItems.Add(PilotDat(I, 5))
                LV_item.SubItems.Add(PilotDat(I, 6))
                LV_item.SubItems.Add(PilotDat(I, 7))
                LV_item.SubItems.Add(PilotDat(I, 8))
                LV_item.SubItems.Add(PilotDat(I, 9))
                LV_item.SubItems.Add(PilotDat(I, 10))

                LV_item.ForeColor = Drawing.Color.Gray
                LV_item.Font = Btn_VerDiscard.Font

            End If
        Next

        Call SortCutPilots()
        LstV_FlyOrd.Sorting = SortOrder.Ascending
        LstV_FlyOrd.ListViewItemSorter = (New FlyOrderSort())
        LstV_FlyOrd.EndUpdate()

        Call DoLineColours()

        ' FO_Str holds three characters per pilot, so its trimmed length divided by 3 is the
        ' stored count: 30 characters against 12 listed rows gives 10, reported as 2 less.
        If GroupNum > 0 And Trim(FO_Str) > "" Then
            If Len(Trim(FO_Str)) / 3 <> LstV_FlyOrd.Items.Count Then
                Call SetUpdated(True)
                TestField = ""
                Caption = "¦"
                If Len(Trim(FO_Str)) / 3 > LstV_FlyOrd.Items.Count Then
                    TestField = " more"
                    Caption = Caption & "You can check Pilot Registrations to locate the difference."
                Else
                    TestField = " less"
                    Caption = Caption & "Pilots not previously listed are now shown as 'Cut'."
                End If
                Msg_Text = "Flying Order mis-match ...¦"
                Msg_Text = Msg_Text & "The number of pilots in the Flying Order stored for this Group¦"
                Msg_Text = Msg_Text & "is " & Math.Abs(Len(Trim(FO_Str)) / 3 - LstV_FlyOrd.Items.Count) & TestField & " than the number of eligible pilots.¦"
                Msg_Text = Msg_Text & "¦Please make any necessary adjustments and re-Save the list." & Caption
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "I"
                Msg_Type = "I"
                ShowMessage(Me)
            End If
        End If

        Pan_FOchange.Enabled = False
        Pan_RevRandCopy.Enabled = False
        Lab_RandomSorts.Visible = False
        Lab_Rsortstxt.Visible = False
        Lab_FoCopyPaste.Visible = False

        LV_SortField = 0
        LastLine = -1
        OK = True
        ' For a sequence, a visible lock makes OK false, so SetFormStatus receives True; groups
        ' always get True.
        If ComboSeq.SelectedItem.ToString.StartsWith("Seq") Then
            If Pbx_Lock.Visible Then OK = False
            Call LockBtn_SetImage()
            SetFormStatus(Not OK)
        Else
            SetFormStatus(True)
        End If

        'Check fly order v eligibility
        OK = True
        ' Each pilot must be active ("A") and the level in column 2 must equal the pilot's first
        ' or second level; the first failing row shows one message and ends the scan.
        For LineNum As Integer = 0 To LstV_FlyOrd.Items.Count - 1
            Pnum = LstV_FlyOrd.Items(LineNum).SubItems(1).Text
            Act = CStr(GetX("pilot" & Pnum.PadLeft(3, "0"c) & "_active"))
            TAReg = LstV_FlyOrd.Items(LineNum).SubItems(2).Text
            Level = CStr(GetX("pilot" & Pnum.PadLeft(3, "0"c) & "_lev1"))
            Fled = CStr(GetX("pilot" & Pnum.PadLeft(3, "0"c) & "_lev2"))
            If Act <> "A" Then OK = False
            If TAReg = Level Or TAReg = Fled Then NodifFriend = True Else NodifFriend = False
            If NodifFriend = False Then OK = False
            If OK = False Then
                Msg_Text = "Flying Order mis-match ..."
                Msg_Text = Msg_Text & "¦One or more of these Pilots is not now eligible in the Flying"
                Msg_Text = Msg_Text & "¦Order stored for this Sequence."
                Msg_Text = Msg_Text & "¦Please make any necessary adjustments and re-Save the list."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "I"
                Msg_Type = "I"
                ShowMessage(Me)
                Exit For
            End If
        Next

        ' The saved height, 520 by default, is fitted to the screen: a form reaching past
        ' LCD.Height moves to the top and shrinks to the screen height less 2.
        Me.Height = GetFormHeight(Me.Name, 520)
        If Me.Top < 0 Then Me.Top = 1
        If Me.Top + Me.Height > LCD.Height Then
            Me.Top = 1
            Me.Height = LCD.Height - 2
        End If

        Refresh()

        ' Clearing LineColour means ShowInitialFoMsg at the end runs only when SomeFO is not set.
        If SomeFO Then
            Pan_RevRandCopy.Enabled = True
            Call CheckFoConsecutive()
            LineColour = ""
        End If

        Call MenuReset(sender, e, SomeCut)

        ComboItem = Strings.Left(ComboSeq.SelectedItem.ToString, 5)

        If Not AllCut And ShownMsg > 0 Then WarnIncompleteMsg()

        Call Check_MultiDat(sender, e)
        If LineColour > "" Then ShowInitialFoMsg(LineColour)

    End Sub

    ''' <summary>
    ''' PopulateForm passes SomeCut, so the four order menus are available only when a row has an
    ''' order entry.
    ''' </summary>
    Private Sub MenuReset(ByVal sender As Object, ByVal e As EventArgs, ByVal DoIt As Boolean)

        If DoIt Then
            Menu_RebuildConsecutive.Enabled = True
            Menu_DeleteThisFO.Enabled = True
            Menu_CopyThisFO.Enabled = True
            Menu_SetVersion.Enabled = True
        Else
            Menu_RebuildConsecutive.Enabled = False
            Menu_DeleteThisFO.Enabled = False
            Menu_CopyThisFO.Enabled = False
            Menu_SetVersion.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Lists each active pilot whose first or second level equals the combo item's level, taking
    ''' the order position from FO_All. A pilot holding that level twice stops the build with a
    ''' message, DupLevProb set and PilotDat emptied, before RebuildPilotDatInFO.
    ''' </summary>
    Private Sub MakeSeqFOdata(ByVal sender As Object, ByVal e As EventArgs)

        Dim CheckOrder As String
        Dim MultiPilot As Boolean
        Dim SepPilots As Integer
        Dim IsWarmUp As Boolean

        Pbx_Lock.Visible = True
        Lab_Status.Visible = True

        SequenceNumber = CInt(Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2)))

        Dim TestLevel As String = Mid(CStr(ComboSeq.SelectedItem), 8, 3)
        Dim Level As String
        Dim PilX As String
        Dim PilStat As String
        Dim PilotNum As Integer
        Dim PilotLevel As Integer
        Dim LevelToFind As Integer
        Dim UblX As Integer
        Dim I As Integer
        Dim IsCut As Boolean

        Lab_SeqStyle.Text = SeqTypeText(SequenceNumber)
        GetxFlags()
        Dim value As Integer = CInt(Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2)))
        ' A sequence is stored here as Chr(value + 31), which matches the sequence
        ' code written in SetFormForNewSeqGrp.
        Mid(flags, 12, 1) = CStr(Chr(value + 31))
        Call PutxFlags()

        'Set up the lock image requirement
        Call LockBtn_SetImage()

        ' When SetLockImage returns True the list is disabled and any selection cleared, so a
        ' locked order cannot be edited from the list.
        If SetLockImage(Pbx_Lock) Then
            LstV_FlyOrd.Enabled = False
            Call Btn_Deselect_Click(New Object, New EventArgs)
        Else
            LstV_FlyOrd.Enabled = True
        End If

        PilotNumber = 0
        Ptr = 0
        Level = "" : CheckOrder = ""
        Call Refresh_FoSeq(MultiPilot, SepPilots, NumWups, 1, 1)
        Chk_MultiPilot.Checked = MultiPilot
        ' A sequence whose order was never saved has no separation yet: it starts at 3, as a new
        ' group order does.
        If SepPilots < NUD_SepPilots.Minimum Then SepPilots = 3
        NUD_SepPilots.Value = SepPilots

        Call GetxPilotCount()
        ' Rows are used from 1, so row 0 stays empty; each pilot adds at most one row, because a
        ' second match for the same pilot triggers the duplicate exit.
        ReDim PilotDat(PilotCount, 10)

        LstV_FlyOrd.ListViewItemSorter = Nothing

        For PilotNum = 1 To PilotCount
            PilotLevel = 0
            PilX = "pilot" & CStr(PilotNum).PadLeft(3, "0"c) & "_"
            For LevelToFind = 1 To 2
                Level = CStr(GetX(PilX & "lev" & LevelToFind))
                PilStat = CStr(GetX(PilX & "active"))
                If Level = TestLevel And PilStat = "A" Then
                    UblX = 0
                    ' FO_All codes each entry by offset: the pilot number for an ordered pilot,
                    ' plus 500 for a cut pilot, plus 700 for a warm-up; the first matching entry
                    ' wins.
                    For I = 1 To UBound(FO_All)
                        IsCut = False
                        If Val(FO_All(I)) = PilotNum Then
                            IsCut = False
                            IsWarmUp = False
                            Exit For
                        ElseIf Val(FO_All(I)) = PilotNum + 500 Then
                            IsCut = True
                            IsWarmUp = False
                            Exit For
                        ElseIf Val(FO_All(I)) = PilotNum + 700 Then
                            IsCut = False
                            IsWarmUp = True
                            Exit For
                        End If
                    Next
                    If I <= UBound(FO_All) Then UblX = I
                    ' A row already holding this pilot at this level means both of the pilot's
                    ' levels equal TestLevel.
                    For I = 1 To UBound(PilotDat)
                        If PilotDat(I, 1) = CStr(PilotNum) And PilotDat(I, 3) = TestLevel Then
                            Msg_Text = "Pilot Level duplication problem ..."
                            Msg_Text = Msg_Text & "¦" & CStr(GetxSomeName("Pilot", PilotNum)) & " has Level '" & TestLevel & "' duplicated.¦"
                            Msg_Text = Msg_Text & "¦Close this form and open the Pilot Registration form -"
                            Msg_Text = Msg_Text & "¦    ●  In the Toolbox menu: Show the 2nd Level and Status"
                            Msg_Text = Msg_Text & "¦    ●  Edit this pilot and Resolve the duplicate Level conflict"
                            Msg_Text = Msg_Text & "¦    ●  Replace the Pilot in the Register and Save the change"
                            Msg_Text = Msg_Text & "¦    ●  If necessary Hide the 2nd Level (Toolbox menu again)¦"
                            Msg_Text = Msg_Text & "¦Return to this Flying Orders form and continue."
                            Msg_BtnTxt = "O"
                            Msg_BtnDlg = "I"
                            Msg_Type = "C"
                            ShowMessage(Me)
                            DupLevProb = True
                            ReDim PilotDat(PilotCount, 10)
                            Exit Sub
                        End If
                    Next
                    Ptr = Ptr + 1
                    PilotDat(Ptr, 1) = CStr(PilotNum)
                    ' With NumWups 2, pilot 7 stored as 7 at index 5 shows "3", as 707 at index 2
                    ' shows "W2", and as 507 shows "Cut"; unlisted pilots get "   -".
                    If UblX > 0 Then
                        If Not IsCut And IsWarmUp Then
                            PilotDat(Ptr, 2) = "W" & CStr(UblX)
                        ElseIf Not IsCut And Not IsWarmUp Then
                            PilotDat(Ptr, 2) = CStr(UblX - NumWups)
                        ElseIf IsCut Then
                            PilotDat(Ptr, 2) = "Cut"
                        End If
                    Else
                        PilotDat(Ptr, 2) = "   -"
                    End If
                    PilotDat(Ptr, 3) = TestLevel
                    PilotDat(Ptr, 4) = CStr(GetxSomeName("Pilot", PilotNum))
                    ' "H" or "I" becomes "H/C" or "Ind"; any other value leaves the column blank.
                    PilStat = CStr(GetX(PilX & "hc" & LevelToFind))
                    Select Case PilStat
                        Case "H" : Level = "H/C"
                        Case "I" : Level = "Ind"
                        Case Else : Level = ""
                    End Select
                    PilotDat(Ptr, 5) = Level
                    PilotDat(Ptr, 6) = CStr(GetX(PilX & "actype"))
                    PilotDat(Ptr, 7) = CStr(GetX(PilX & "acreg"))
                    PilotDat(Ptr, 8) = CStr(GetX(PilX & "dupreg"))
                    PilotDat(Ptr, 9) = CStr(GetX(PilX & "nat"))
                    ' Column 10 takes character 81 of the pilot's per-sequence record, keyed by
                    ' two-digit sequence and three-digit pilot, e.g. "kseq03p007".
                    Level = CStr(GetX("kseq" & CStr(SequenceNumber).PadLeft(2, "0"c) & "p" & CStr(PilotNum).PadLeft(3, "0"c)))
                    PilotDat(Ptr, 10) = Mid(Level, 81, 1)
                End If
            Next
        Next

        Call RebuildPilotDatInFO()

    End Sub

End Class
