' Tests whether aircraft flown by more than one pilot can be spaced apart in the fly order, and
' maintains the panel that lists those aircraft. It also colours and numbers the fly-order rows,
' and saves the fly order. DoLineColours marks each row by its foreground colour: Gray for cut,
' White for warm-up, DarkRed for a row with a multi letter in column 7, and Black for the rest.
' DoFoNumbers, Check_MultiDat, the highlight handlers and SaveFlyOrder all read those colours
' back, so DoLineColours must run before them. Btn_TestMulti_Click builds a draft order, renumbers
' and re-sorts the list, then refreshes the multi data through Check_MultiDat. The save paths
' clear IsUpdated, so FormClosing does not save a second time.
Option Explicit On
Option Infer Off

Imports System.Drawing.Color
Imports System.ComponentModel
Imports System.Threading
Imports System.Security.Permissions
Imports System.ComponentModel.ByteConverter

Partial Public Class Frm_FO_CreateAll
    Inherits System.Windows.Forms.Form

#Region " Declarations "


#End Region

    ''' <summary>
    ''' Builds a draft fly order in which rows sharing a multi letter are at least NUD_SepPilots
    ''' apart. Each slot is filled with one letter entry at a time, and the result is applied to the
    ''' list only if the user accepts it. The local MultiDat array shadows the two-dimensional form
    ''' field of the same name.
    ''' </summary>
    Private Sub Btn_TestMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_TestMulti.Click
        Dim Allfos() As String
        Dim MultiAs() As String
        Dim MultiDat() As String
        Dim SortedMas(128) As Integer
        Dim Fld As String
        Dim Alph As String
        Dim Num As String
        Dim Pno As String
        Dim j As Integer
        Dim m As Integer
        Dim Msep As Integer
        Dim Start As Integer
        Dim PossSlot As Integer

        ' 1) Test integrity of Fly Order top to bottom ..
        ' 2) Take a sorted list of multi pilot letters
        ' 3) Fill winga indents first (single occurrences of that letter)
        '    a) Existing CD called in/out of test - OK
        ' 4) Insert 2nd multis at Sep positions.
        '    Test that space is available - discard or return OK=True ..
        ' 5) Go through list of occurrences, creating attempts for that letter
        '    Discard if none found or if position not available
        ' 6) Next letter sdarting from top, etc ..
        ' 7) If Letter sequence is exhausted (no free space) then insert letter
        '    at next gap
        ' 8) When all Multis are in Fly Order then return it as a possibility

        ' 1 Sort out Fly Order and grouping
        CheckFoConsecutive()
        ' CheckFoConsecutive leaves OK set; because the method exits when OK is False, the
        ' slotting loop below always starts with OK True.
        If OK = False Then Call CantWorkProperlyMsg()
        If OK = False Then Exit Sub

        ' 1b) Do the attempts to get a result with no consecutives.
        If Chk_MultiPilot.Checked = False Then
            Msg_Text = "Not enabled ..."
            Msg_Text &= "¦Tick the 'Multiple pilot A/c separation' checkbox and"
            Msg_Text &= "¦set a suitable separation to enable this feature."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            Call ShowMessage(Me)
            Exit Sub
        End If

        ' MultiAs starts with one empty element at index 0, so real entries occupy 1 to UBound and
        ' UBound equals the number of rows with a multi letter.
        Dim MultiCount As Integer = 0
        ReDim MultiAs(0)
        NumWups = 0

        Dim Cycles As Integer
        Dim EndCy As Integer = LstV_FlyOrd.Items.Count - 1
        For Cycles = 0 To EndCy
            Alph = Trim$(LstV_FlyOrd.Items(Cycles).Text)
            If Alph.StartsWith("W") Then NumWups += 1
            If Alph.StartsWith("W") = False And Alph <> "Cut" Then
                MultiCount += 1
                ' Each sort key is the letter, the ordinal right after it as two digits, a space
                ' and the pilot number padded to four. For example, column 7 "B2" with pilot 17
                ' gives "B02   17", so sorting groups rows by letter and then by ordinal.
                If LstV_FlyOrd.Items(Cycles).SubItems(7).Text > "" Then
                    ReDim Preserve MultiAs(UBound(MultiAs) + 1)
                    Fld = LstV_FlyOrd.Items(Cycles).SubItems(7).Text
                    Start = CInt(Val(Strings.Right(Fld, Len(Fld) - 1)))
                    Pno = " " & LstV_FlyOrd.Items(Cycles).SubItems(1).Text.PadLeft(4)
                    MultiAs(UBound(MultiAs)) = Strings.Left(Fld, 1) & Format(Start, "00") & Pno
                End If
            End If
        Next Cycles

        ' Now enough info should be available to formulate an algorithm for a solution
        ' Make a sort-key to set them in order and if mis-match then blame the original 'Multi' ..
        Array.Sort(MultiAs)

        ' The empty index-0 element sorts ahead of every key, so it stays at 0, and a UBound of 0
        ' means no row carries a multi letter.
        If UBound(MultiAs) = 0 Then
            Msg_Text = "Nothing to do ..."
            Msg_Text &= "¦There are no Multi Pilot A/c to assess! Moving swiftly on ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            Call ShowMessage(Me)
            Exit Sub
        End If

        ' Slots 1 to MultiCount+NumWups map to fly-order positions, with index 0 unused. MultiDat
        ' holds the letter placed in each slot, and Allfos holds the pilot number for that slot.
        ReDim MultiDat(MultiCount + NumWups)
        ReDim Allfos(MultiCount + NumWups)

        ' The first NumWups list rows are taken as the warm-ups and copied into the top slots.
        ' Their letters are preloaded so that a multi sharing a letter with a warm-up is spaced
        ' from it.
        If NumWups > 0 Then
            For Cycles = 1 To NumWups
                Allfos(Cycles) = LstV_FlyOrd.Items(Cycles - 1).SubItems(1).Text
                Fld = LstV_FlyOrd.Items(Cycles - 1).SubItems(7).Text
                ' A two-character letter field is widened to the three-character form used by the
                ' keys, for example "A2" becomes "A02".
                If Len(Fld) < 3 Then Fld = Strings.Left(Fld, 1) & "0" & Strings.Right(Fld, 1)
                MultiDat(Cycles) = Fld
            Next Cycles
        End If
        Msep = CInt(NUD_SepPilots.Value)

        'Slot in the Multis ..
        Dim IsEmpty As Boolean
        Dim Last As Integer
        PossSlot = NumWups + 1
        ' Each pass places MultiAs(1), the alphabetically first remaining entry.
        ' SetPossFoIdentSlot then removes it, so the loop ends when UBound reaches 0 or a
        ' placement fails.
        Do
            ' First position ...
            IsEmpty = True
            Last = UBound(MultiDat)
            ' This searches downward for the lowest slot already holding this letter. The next
            ' candidate is that slot plus Msep plus 1. For example, with Msep 2 and the letter in
            ' slot 1, the candidate is slot 4, leaving two slots between.
            For Cycles = Last To 1 Step -1
                If MultiDat(Cycles) > "" Then
                    If MultiDat(Cycles).StartsWith(Strings.Left(MultiAs(1), 1)) Then
                        IsEmpty = False
                        PossSlot = Cycles + Msep + 1
                        If PossSlot > UBound(MultiDat) Then
                            OK = False
                            Exit Do
                        End If
                        Exit For
                    End If
                End If
            Next Cycles
            ' When the letter has not been placed yet, the candidate becomes the first empty slot
            ' counting from the top.
            If IsEmpty Then
                Last = UBound(MultiDat)
                For PossSlot = 1 To Last
                    If MultiDat(PossSlot) = "" Then Exit For
                Next PossSlot
            End If

            ' The order should be alphabetical and consecutive ..

            If MultiDat(PossSlot) = "" Then
                ' After placing the entry in the free candidate slot, PossSlot moves to the next
                ' slot.
                Call SetPossFoIdentSlot(MultiDat, PossSlot, MultiAs, Allfos)
                PossSlot += 1

            ElseIf MultiDat(PossSlot).StartsWith(Strings.Left(MultiAs(1), 1)) Then
                ' The candidate already holds the same letter, so the position is pushed on by
                ' another Msep before a free slot is sought. PossSlot is then reset to just below
                ' the warm-ups.
                PossSlot += Msep
                Dim k As Integer
                For k = PossSlot To UBound(MultiDat)
                    If MultiDat(k) = "" Then
                        Call SetPossFoIdentSlot(MultiDat, PossSlot, MultiAs, Allfos)
                        Exit For
                    End If
                    If k > UBound(MultiDat) Then
                        OK = False
                        Exit Do
                    End If
                Next k

                PossSlot = 1 + NumWups
                ' SLOT IN TO THE FIRST FREE SLOT, IF NO GAP AFTER 1st FO AC
            Else
                Dim l As Integer
                ' The candidate is taken by another letter, so the entry goes into the first empty
                ' slot at or after it. OK turns False when no slot is free.
                For l = PossSlot To UBound(MultiDat)
                    If MultiDat(l) = "" Then
                        PossSlot = l
                        Exit For
                    End If
                Next l
                If l > UBound(MultiDat) Then OK = False
                Call SetPossFoIdentSlot(MultiDat, PossSlot, MultiAs, Allfos)
            End If

            ' Do While cond removes multi pilot a/c from list
        Loop While OK = True AndAlso UBound(MultiAs) > 0

        ' Non-multi, non-cut rows fill the slots still empty, in list order. An unassigned Allfos
        ' element is Nothing, which compares equal to "".
        If OK Then
            ' Merge remaining non-multi a/c into viable FO ..
            For Cycles = 0 To LstV_FlyOrd.Items.Count - 1
                If LstV_FlyOrd.Items(Cycles).Text.StartsWith("W") = False And Trim$(LstV_FlyOrd.Items(Cycles).Text) <> "Cut" And LstV_FlyOrd.Items(Cycles).SubItems(7).Text = "" Then
                    For m = 1 To UBound(MultiDat)
                        If Allfos(m) = "" Then
                            Allfos(m) = LstV_FlyOrd.Items(Cycles).SubItems(1).Text
                            Exit For
                        End If
                    Next m
                End If
            Next Cycles

            ' At last it's solved ...
            Msg_Text = "Yes ... ?"
            Msg_Text &= "¦A Flying Order with an A/c multiple pilot separation of " & CStr(Msep) & " is possible."
            Msg_Text &= "¦Note that the multiple pilot A/c will ordered alphabetically, and the"
            Msg_Text &= "¦same solution will be returned every time."
            Msg_Text &= "¦¦This Flying Order does however provide a working basis for Pilots"
            Msg_Text &= "¦to be repositioned by Drag+Drop to create a more acceptable result.¦ "
            Msg_BtnTxt = "Yes - View this solution ...¦No - Try something else"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            ' Any answer other than Y leaves the list unchanged; the draft exists only in the
            ' local arrays.
            If ShowMessage(Me) <> "Y" Then Exit Sub
        Else
            Msg_Text = "Perhaps not ...¦"
            Msg_Text &= "¦It may not be possible to make a Flying Order with the multiple"
            Msg_Text &= "¦Pilot aircraft separation set to " & CStr(Msep) & " in this sequence.¦"
            Msg_Text &= "¦If the randomising process cannot create a workable solution then"
            Msg_Text &= "¦try reducing the multiple A/C separation and repeat the test ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "E"
            Call ShowMessage(Me)
            Exit Sub
        End If


        ' Now put the allFO Idents in the right order for ed.

        ' At this point we have a OK first draft or not ..
        Dim Indx As Integer

        ' Or we have a partial result ...
        LstV_FlyOrd.BeginUpdate()
        ' Each flyable row is renumbered from its pilot's slot in Allfos, counted from just after
        ' the warm-ups. For example, with two warm-ups, a pilot in slot 3 becomes fly order 1.
        For Cycles = 0 To LstV_FlyOrd.Items.Count - 1

            If LstV_FlyOrd.Items(Cycles).Text.StartsWith("W") = False And Trim$(LstV_FlyOrd.Items(Cycles).Text) <> "Cut" Then
                Fld = LstV_FlyOrd.Items(Cycles).SubItems(1).Text
                Indx = Array.IndexOf(Allfos, Fld)
                LstV_FlyOrd.Items(Cycles).Text = MakeFoNmbr(Indx - NumWups)
                If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
                    LstV_FlyOrd.Items(Cycles).BackColor = Ivory
                Else
                    LstV_FlyOrd.Items(Cycles).BackColor = LightCyan
                End If
            End If
        Next Cycles

        ' FlyOrderSort re-sorts the list using the new numbers.
        LstV_FlyOrd.ListViewItemSorter = New FlyOrderSort
        LstV_FlyOrd.Sorting = SortOrder.Ascending
        LstV_FlyOrd.EndUpdate()

        ' Update Multi-Pilot LstView with  FO results
        Pan_MultiSeparation.Enabled = True
        ' This refreshes the per-letter summary from the reordered list and marks the fly order as
        ' changed.
        Call Check_MultiDat(sender, e)
        Call SetUpdated(True)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Moves the first remaining multi key into slot Pnts: the first three characters (letter and
    ''' ordinal) go to the letter array and the last three characters (the pilot number) go to the
    ''' pilot array. Overwriting index 1 with "ZZZZZZZ", sorting and dropping the last element
    ''' removes the used key. This depends on the marker sorting after every remaining key, while
    ''' the empty index-0 element stays first.
    ''' </summary>
    Private Sub SetPossFoIdentSlot(ByRef PossFOIdents() As String, ByVal Pnts As Integer, ByRef MultIdents() As String, ByRef PossFOpnumbs() As String)

        PossFOIdents(Pnts) = Strings.Left(MultIdents(1), 3)
        PossFOpnumbs(Pnts) = Trim$(Strings.Right(MultIdents(1), 3))
        MultIdents(1) = "ZZZZZZZ"

        ' Sort a dwindling array of Multis
        Array.Sort(MultIdents)
        ReDim Preserve MultIdents(UBound(MultIdents) - 1)

    End Sub
    ''' <summary>
    ''' Rebuilds the form-level MultiDat table. Each column from 1 upward holds a letter, the count
    ''' of uncut rows using it, and the columns 5 and 6 text of the last such row. Only letters used
    ''' by more than one uncut row are recorded.
    ''' </summary>
    Private Sub Check_MultiDat(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Are there any?
        Dim Cycles As Integer
        Dim MultNumb As Integer
        Dim MultCtr As Integer
        Dim MultAlph As String
        Dim MultStr As String = ""
        ' Letters occupy the second dimension because ReDim Preserve can resize only the last
        ' dimension. The table is trimmed to the letters actually found once the scan ends.
        ReDim MultiDat(2, PilotCount)
        HaveMults = False
        Dim MultRecCt As Integer
        Dim MultiAlph As Integer = 65
        Dim SgSz As Integer

        MultRecCt = 1
        ' Check letter A to Z
        Do
            SgSz = 0
            For MultiCount As Integer = 0 To LstV_FlyOrd.Items.Count - 1
                If LstV_FlyOrd.Items(MultiCount).SubItems(7).Text.StartsWith(CStr(Chr(MultiAlph))) And LstV_FlyOrd.Items(MultiCount).ForeColor <> Gray Then
                    MultStr = Trim$(LstV_FlyOrd.Items(MultiCount).SubItems(5).Text & "  " & LstV_FlyOrd.Items(MultiCount).SubItems(6).Text)
                    SgSz += 1
                End If
            Next MultiCount
            ' AND IF NOT GRAY
            If SgSz > 1 Then
                HaveMults = True
                MultiDat(0, MultRecCt) = CStr(Chr(MultiAlph))
                MultiDat(1, MultRecCt) = CStr(SgSz)
                MultiDat(2, MultRecCt) = MultStr
                MultRecCt = MultRecCt + 1
            End If
            MultiAlph = MultiAlph + 1
            ' Character codes run 65 to 90 and then jump to 97 to 122, so both upper- and
            ' lower-case letters are checked.
            If MultiAlph = 91 Then MultiAlph = 97
            ' I KNOW IT 'A-Z' BUT PREVENTS OVERRUN OF ARRAY
        Loop Until MultiAlph > 122

        ReDim Preserve MultiDat(2, MultRecCt - 1)

        ' Fill the Multipilots ListView for checking ..
        If GetSeqLockState() = False And MultRecCt > 1 Then
            ' Size the ListView to fit the number of MultiPilots
            Call DisplayMultiAcLst(CType(sender, Object), CType(e, System.EventArgs))
        Else ' Lock the Multipilot separator pane to resurface another day
            ' With the sequence locked or no shared letters, the form shrinks back to its narrow
            ' width, the multi panel is hidden, and the row colours are reapplied.
            Me.Width = 592
            Pan_Multi.Visible = False
            Call DoLineColours()
        End If

        ' MULTI-pilot separation dis/enabled ...
        If HaveMults = True And GetSeqLockState() = False Then
            ' The test can run only when some letter is shared and the sequence is not locked.
            Btn_TestMulti.Enabled = True
        Else
            Btn_TestMulti.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Shows one row per shared letter from the MultiDat table and sizes the panel to fit. For
    ''' example, 3 letters give a panel height of 182 and a list height of 79, and the form is grown
    ''' to at least 279 high and widened to 789.
    ''' </summary>
    Private Sub DisplayMultiAcLst(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim i As Integer

        If HaveMults = False Then
            Me.Width = 592
            Pan_Multi.Visible = False
            Call DoLineColours()
            Exit Sub
        End If

        If LstV_Multis.Items.Count > 0 Then
            For i = 0 To LstV_Multis.Items.Count - 1
                ' Removing item 0 Count times empties the list, since the remaining items shift up
                ' after each removal.
                LstV_Multis.Items(0).Remove()
            Next i
        End If
        Dim HowMany As Integer = UBound(MultiDat, 2)
        For i = 1 To HowMany
            LV_item = LstV_Multis.Items.Add(MultiDat(0, i))
            LV_item.SubItems.Add(MultiDat(1, i))
            LV_item.SubItems.Add(MultiDat(2, i))
        Next i

        'ListBoxSize / Width
        Pan_Multi.Height = 131 + (17 * HowMany)
        LstV_Multis.Height = 28 + (17 * HowMany)
        Pan_Multi.Visible = True
        Pan_Multi.Refresh()
        LstV_Multis.Refresh()
        i = 130 + LstV_Multis.Height + 70
        If Me.Height < i Then
            Me.Height = i
        End If
        Me.Width = 789

        ' Clears any selection and cyan highlights left from an earlier display.
        Call Btn_Deselect_Click(CType(sender, Object), CType(e, System.EventArgs))
    End Sub
    ''' <summary>
    ''' Highlights in cyan every uncut row from the warm-ups onward whose column 7 starts with the
    ''' selected letter. Every other row in that range is reset to the sequence background, Ivory
    ''' for S sequences and LightCyan otherwise.
    ''' </summary>
    Private Sub LstV_Multis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstV_Multis.Click, LstV_Multis.SelectedIndexChanged

        Dim Cycles As Integer
        Dim SelectedMult As String = ""
        Dim Addr As Integer
        Dim Last As Integer = LstV_Multis.Items.Count - 1

        ' Find out what the Multi-Pilot choice is
        For Cycles = 0 To Last
            If LstV_Multis.Items(Cycles).Selected = True Then
                SelectedMult = LstV_Multis.Items(Cycles).Text
                Exit For
            End If
        Next Cycles

        ' Now find all the Fly-Oerder Multis and highlight them
        If SelectedMult = "" Then Exit Sub
        For Addr = NumWups To LstV_FlyOrd.Items.Count - 1
            ' If the lv.item.fore.color is GRAY then ignore it
            If LstV_FlyOrd.Items(Addr).ForeColor <> Gray And LstV_FlyOrd.Items(Addr).SubItems(7).Text.StartsWith(SelectedMult) Then
                LstV_FlyOrd.Items(Addr).BackColor = Cyan
            Else
                If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
                    LstV_FlyOrd.Items(Addr).BackColor = Ivory
                Else
                    LstV_FlyOrd.Items(Addr).BackColor = LightCyan
                End If
            End If

        Next Addr

        Btn_Deselect.Enabled = True

    End Sub


    ''' <summary>
    ''' Returns the form to its narrow width and reapplies the row colours. No Handles clause is
    ''' attached here.
    ''' </summary>
    Private Sub Btn_SelectorClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Return to the Edit form, because we need to alter the FO ..
        Me.Width = 592
        Call DoLineColours()
    End Sub


    ''' <summary>
    ''' Stores the chosen handling style as a single letter at position 89 of Flags: T for index 0,
    ''' A for index 1, B for anything else. DoLineColours reads this position to decide whether to
    ''' shade rows green.
    ''' </summary>
    Private Sub SetHC_RandomStyle(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_RandHandle.SelectedIndexChanged

        Select Case Combo_RandHandle.SelectedIndex
            Case 0
                HcFlag = "T"
            Case 1
                HcFlag = "A"
            Case Else
                HcFlag = "B"
        End Select

        Mid$(Flags, 89, 1) = HcFlag
        Call PutxFlags()
        Call DoFlagSettings(CType(sender, Object), CType(e, System.EventArgs))

    End Sub

    Private Sub Btn_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Info.Click, ToolStrip_HelpSystem.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub
    ''' <summary>
    ''' Renumbers rows by colour: White rows become W1, W2 and so on, and every other non-Gray row
    ''' gets a running fly-order number. Gray (cut) rows keep their text, so DoLineColours must have
    ''' set the colours first.
    ''' </summary>
    Private Sub DoFoNumbers()
        Dim ctr As Integer
        Dim RunningTot As Integer = 0
        NumWups = 0

        For ctr = 0 To LstV_FlyOrd.Items.Count - 1
            If LstV_FlyOrd.Items(ctr).ForeColor = White Then
                NumWups += 1
                LstV_FlyOrd.Items(ctr).Text = "W" & CStr(NumWups)
            Else
                If LstV_FlyOrd.Items(ctr).ForeColor <> Gray Then
                    RunningTot += 1
                    LstV_FlyOrd.Items(ctr).Text = MakeFoNmbr(RunningTot)
                End If
            End If
        Next ctr
    End Sub
    ''' <summary>
    ''' Right-aligns a number as text. A one-digit number is padded to four characters, for example
    ''' 7 gives "   7"; a two-digit number is padded to three, for example 12 gives " 12". Longer
    ''' numbers are returned as they are.
    ''' </summary>
    Private Function MakeFoNmbr(ByRef Num As Integer) As String
        Select Case Len(CStr(Num))
            Case 1 : Return CStr(Num).PadLeft(4)
            Case 2 : Return CStr(Num).PadLeft(3)
            Case Else : Return CStr(Num)
        End Select
    End Function


    ''' <summary>
    ''' Classifies every row and recounts PsCut and NumWups from scratch. Rows whose text is "-" or
    ''' "Cut" go Gray, rows starting with W go White on dark blue, and the rest go DarkRed when
    ''' column 7 has a letter or Black otherwise. The foreground colour is what later code uses to
    ''' tell the classes apart.
    ''' </summary>
    Private Sub DoLineColours()
        ' SET LINE COLOURS FOR cut / raccos / multis
        Dim ctr As Integer
        Dim PsAcV As Integer = 0
        Pan_RevRandCopy.Enabled = False
        PsCut = 0
        NumWups = 0

        For ctr = 0 To LstV_FlyOrd.Items.Count - 1
            ' Gray = Cut
            If Trim$(LstV_FlyOrd.Items(ctr).Text) = "-" Or Trim$(LstV_FlyOrd.Items(ctr).Text) = "Cut" Then
                LstV_FlyOrd.Items(ctr).ForeColor = Gray
                LstV_FlyOrd.Items(ctr).Font = Btn_VerDiscard.Font
                LstV_FlyOrd.Items(ctr).BackColor = SeqGrpColour
                PsCut += 1

                ' White$ = PseudoCut (pilot, but not to be eld by A.C.)
            ElseIf LstV_FlyOrd.Items(ctr).Text.StartsWith("W") Then
                LstV_FlyOrd.Items(ctr).ForeColor = White
                LstV_FlyOrd.Items(ctr).BackColor = DarkBlue
                LstV_FlyOrd.Items(ctr).Font = Btn_Reverse.Font
                NumWups += 1

            Else ' Everyone else is normal ...
                If LstV_FlyOrd.Items(ctr).SubItems(7).Text > "" Then
                    LstV_FlyOrd.Items(ctr).ForeColor = DarkRed
                    LstV_FlyOrd.Items(ctr).BackColor = SeqGrpColour
                    LstV_FlyOrd.Items(ctr).Font = Btn_Reverse.Font
                    PsAcV += 1
                Else
                    LstV_FlyOrd.Items(ctr).ForeColor = Black
                    LstV_FlyOrd.Items(ctr).BackColor = SeqGrpColour
                    LstV_FlyOrd.Items(ctr).Font = Btn_Reverse.Font
                    PsAcV += 1
                End If

            End If

            ' With handling style T or B, uncut non-warm-up rows with column 4 text get a light
            ' green background, which overrides the background set above.
            If Mid$(Flags, 89, 1) = "T" Or Mid$(Flags, 89, 1) = "B" Then
                ' PSP20
                If LstV_FlyOrd.Items(ctr).SubItems(4).Text > "" And Not LstV_FlyOrd.Items(ctr).Text.StartsWith("W") And LstV_FlyOrd.Items(ctr).ForeColor <> Gray Then
                    LstV_FlyOrd.Items(ctr).BackColor = FromArgb(192, 255, 192)
                End If
            End If

        Next ctr

        ' Reverse, randomise and copy are enabled only when at least two flyable rows exist.
        If PsAcV > 1 Then
            Pan_RevRandCopy.Enabled = True
            Menu_CopyThisFO.Enabled = True
        End If


    End Sub
    Private Sub Btn_CloseForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CloseForm.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Saves pending changes and records the current sequence in Flags before the form closes. The
    ''' early exit for an empty sequence list skips both the save and the Flags update.
    ''' </summary>
    Private Sub Frm_FO_CreateAll_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim SeqNumb As Integer
        ' Load adds the drag handlers again on every opening, so they are removed here.
        RemoveHandler LstV_FlyOrd.MouseDown, AddressOf LstV_MouseDown
        RemoveHandler LstV_FlyOrd.DragOver, AddressOf LstV_DragOver
        RemoveHandler LstV_FlyOrd.DragDrop, AddressOf LstV_DragDrop
        ' ' We do this from a button click separately, so create vars for that ..
        If ComboSeq.Items.Count = 0 Then Exit Sub
        If IsUpdated Then Call SaveFlyOrder(CType(sender, Object), CType(e, System.EventArgs))

        ' Update which sequence is current
        Call GetxFlags()
        If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
            ' Position 12 of Flags holds the current sequence as one character, with the code
            ' offset by 31 for S sequences and 95 for group sequences. For example, sequence 3
            ' gives code 34 as an S sequence and code 98 as a group.
            Mid(Flags, 12, 1) = CStr(Chr(CInt(Val(Strings.Right(ComboSGtxt, 2)) + 31)))
        Else
            Mid(Flags, 12, 1) = CStr(Chr(CInt(Val(Strings.Right(ComboSGtxt, 2)) + 95)))
        End If
        Call PutxFlags()
        Call SaveCtxFile()

        ' close MsgBox is open
        Frm_MsgBox.Close()
        Frm_MainForm.SetMainMenus_FileOpen(CType(sender, Object), CType(e, System.EventArgs), True)

    End Sub

    Private Sub Menu_SaveStay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_SaveStay.Click
        If IsUpdated = True Then Call SaveFlyOrder(CType(sender, Object), CType(e, System.EventArgs))

    End Sub


    Private Sub Menu_SaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_SaveExit.Click, ToolStrip_SaveClose.Click
        If IsUpdated = True Then Call SaveFlyOrder(CType(sender, Object), CType(e, System.EventArgs))
        Me.Close()
    End Sub

    ''' <summary>
    ''' IsUpdated is cleared whether or not the user chose to save, so FormClosing does not save
    ''' again or ask a second time.
    ''' </summary>
    Private Sub Menu_DiscardExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_DiscardExit.Click
        If IsUpdated Then
            If SaveUpdatesYN() Then Call SaveFlyOrder(CType(sender, Object), CType(e, System.EventArgs))
        End If
        IsUpdated = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Encodes each row as a three-digit field in one string: the pilot number for DarkRed or Black
    ''' rows, pilot+500 for cut rows, and pilot+700 for warm-ups. For example, pilot 17 is saved as
    ''' 017, 517 or 717. A Gray row whose text is "-" keeps three spaces.
    ''' </summary>
    Private Sub SaveFlyOrder(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Cycles As Integer
        Dim x As Integer
        Dim SeqNumb As Integer
        Dim AllTheFlyOrds As String
        Dim AllTheLevls As String
        Dim FrSt As String
        Dim PlNo As Integer

        Dim MultiYesOrNoo As Boolean = True

        ' The sequence number comes from the last two characters of ComboSGtxt. For example, a
        ' text ending "07" gives the key prefixes seq07_ and group07_.
        SeqNumb = CInt(Val(Strings.Right(ComboSGtxt, 2)))

        ' CHANGES MADE ...
        Tseq = "seq" & CStr(SeqNumb).PadLeft(2, "0"c) & "_"
        Dim TGseq As String = "group" & CStr(SeqNumb).PadLeft(2, "0"c) & "_"

        'init string variable to space(variable)
        AllTheFlyOrds = Space(LstV_FlyOrd.Items.Count * 3)
        AllTheLevls = AllTheFlyOrds

        For Cycles = 0 To LstV_FlyOrd.Items.Count - 1
            PlNo = CInt(Val(LstV_FlyOrd.Items(Cycles).SubItems(1).Text))
            FrSt = CStr(LstV_FlyOrd.Items(Cycles).SubItems(0).Text)

            Select Case LstV_FlyOrd.Items(Cycles).ForeColor
                Case DarkRed, Black
                    Mid$(AllTheFlyOrds, 1 + Cycles * 3, 3) = CStr(PlNo).PadLeft(3, "0"c)
                Case Gray
                    If Trim$(FrSt) <> "-" Then Mid$(AllTheFlyOrds, 1 + Cycles * 3, 3) = CStr(PlNo + 500).PadLeft(3, "0"c)

                Case White
                    Mid$(AllTheFlyOrds, 1 + Cycles * 3, 3) = CStr(PlNo + 700).PadLeft(3, "0"c)

            End Select

            ' Group sequences also store each row's column 2 level in the matching three-character
            ' position. The Mid$ statement writes no more characters than the level text holds, so
            ' a shorter level leaves spaces after it.
            If ComboSGtxt.StartsWith("G") Then
                Mid$(AllTheLevls, 1 + Cycles * 3, 3) = LstV_FlyOrd.Items(Cycles).SubItems(2).Text
            End If
        Next Cycles

        ' FO_All is refilled from index 1 with one three-character code per row.
        ReDim FO_All(128)

        For x = 1 To Len(AllTheFlyOrds) / 3
            FO_All(x) = Mid$(AllTheFlyOrds, 1 + (x - 1) * 3, 3)
        Next x

        ' Now save it ...

        If ComboSGtxt.StartsWith("S") Then
            ' S sequences store only the order and multi settings under seq keys; group sequences
            ' also store the levels, under group keys with the multiYN casing.
            Call PutX(Tseq & "flyorder", Trim$(AllTheFlyOrds))

            If Chk_MultiPilot.Checked = MultiYesOrNoo Then
                Call PutX(Tseq & "multiyn", "Y")
                Call PutX(Tseq & "multisepn", CStr(NUD_SepPilots.Value))
            Else
                Call PutX(Tseq & "multiyn", "N")
            End If
        Else
            Call PutX(TGseq & "flyorder", Trim$(AllTheFlyOrds))
            Call PutX(TGseq & "flylevel", Trim$(AllTheLevls))

            If Chk_MultiPilot.Checked = MultiYesOrNoo Then
                Call PutX(TGseq & "multiYN", "Y")
                Call PutX(TGseq & "multisepn", CStr(NUD_SepPilots.Value))
            Else
                Call PutX(TGseq & "multiYN", "N")
            End If
        End If

        Call SaveCtxFile()

        ' Clearing IsUpdated here means a later close or save does not write the same fly order
        ' again.
        IsUpdated = False

        ' Update Multi-Pilot datat holder for tests
        Call Check_MultiDat(CType(sender, Object), CType(e, System.EventArgs))

        Call MenuReset(CType(sender, Object), CType(e, System.EventArgs), True)

    End Sub

    ''' <summary>
    ''' Disables Cut All when the list is empty or the lock image reports the sequence as locked.
    ''' Otherwise Cut All stays enabled only if some row has text in column 4; NothingToCut becomes
    ''' True when such a row is found.
    ''' </summary>
    Private Sub SetFoMenuDeleteStatus()
        Dim Cycles As Integer
        Dim NothingToCut As Boolean = False

        If LstV_FlyOrd.Items.Count = 0 Or SetLockImage(Pbx_Lock) = True Then
            Menu_CutAllPilots.Enabled = False
            Exit Sub
        Else
            Menu_CutAllPilots.Enabled = True
        End If

        ' If not locked then check that there is something to delete. PSP15
        For Cycles = 0 To LstV_FlyOrd.Items.Count - 1
            If Trim$(LstV_FlyOrd.Items(Cycles).SubItems(4).Text) > "" Then
                NothingToCut = True
                Exit For
            End If
        Next Cycles

        If NothingToCut = False Then Menu_CutAllPilots.Enabled = False

    End Sub


    ''' <summary>
    ''' Clears selections in both lists. Only cyan-highlighted rows are returned to the sequence
    ''' background, so other backgrounds such as green are kept.
    ''' </summary>
    Private Sub Btn_Deselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Deselect.Click
        Dim Addr As Integer

        'Fly-Order Deselect
        For Addr = 0 To LstV_FlyOrd.Items.Count - 1
            LstV_FlyOrd.Items(Addr).Selected = False
            If LstV_FlyOrd.Items(Addr).BackColor = Cyan Then
                If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
                    LstV_FlyOrd.Items(Addr).BackColor = Ivory
                Else
                    LstV_FlyOrd.Items(Addr).BackColor = LightCyan

                End If
            End If
        Next Addr

        'Multis deselect.
        For Addr = 0 To LstV_Multis.Items.Count - 1
            LstV_Multis.Items(Addr).Selected = False
        Next Addr

    End Sub
    ''' <summary>
    ''' Keeps the Save and Close button in step with IsUpdated; the return value is always False.
    ''' </summary>
    Private Function SetUpdated(ByVal IsOrNot As Boolean) As Boolean
        'Called from fly order editor when Fly order is changed ..
        'Called from events and checks ...
        ToolStrip_SaveClose.Enabled = IsOrNot
        IsUpdated = IsOrNot
        Return False
    End Function
    ''' <summary>
    ''' Handles both the checkbox and the separation spinner. When the spinner raises the event, the
    ''' cast to CheckBox throws and the empty Catch swallows it, so only a checkbox change marks the
    ''' fly order as updated.
    ''' </summary>
    Private Sub Btn_RandomiseText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_MultiPilot.CheckedChanged, NUD_SepPilots.ValueChanged
        'Multiple Pilots A/C separation
        NUD_SepPilots_ValueChanged(CType(sender, Object), CType(e, System.EventArgs))
        Btn_TestMulti.Enabled = True
        Try
            If CStr(CType(sender, CheckBox).Name) = "Chk_MultiPilot" Then SetUpdated(True)
        Catch ex As Exception

        End Try

    End Sub


End Class
