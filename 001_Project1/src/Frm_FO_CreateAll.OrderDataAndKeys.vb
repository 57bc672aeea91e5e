' Builds and edits the flying order for a selected group of sequences. MakeGrpFOdata decodes the
' group's stored order string into FO_Arr and FO_Wci. It then adds one PilotDat row per matching
' level of each active pilot through GetPilotsDetails. RebuildPilotDatInFO moves those rows to
' their stored positions and sets SomeFO, SomeBlanks and ShownMsg, which the Shown handler reads
' to renumber and randomise the list, unlock the sequence or warn. The remaining handlers drive
' timer-closed drop-down menus, row moves by key or button, and manual entry of order numbers,
' with NotNow and its timer limiting how often a held key repeats.
Partial Public Class Frm_FO_CreateAll
	Inherits Form

#Region "Methods"

	Private Sub MakeGrpFOdata()
		' Using a Flying Order Group from the Seq_file (eg Group01 file)
		Dim sharedx, i As Integer
		Dim Ttable(48) As String

		' The group number is taken from characters 4 and 5 of the selected combo text, so an item
		' starting "Grp03" gives group 3.
		GroupNum = CInt(Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2)))
		Pbx_Lock.Visible = False
		Lab_Status.Visible = False
		SetFormStatus(True)
		Lab_SeqStyle.Text = RepNameDef & " - see below to review Categories"

		Dim m_Fname As String
		Dim ABCfirstRec As String
		m_Fname = CStr(GetX("pilot001_active"))
		If m_Fname = "" Then
			Msg_Text = "Ooops ...¦There aren't any Pilots registered yet!"
			Msg_BtnTxt = "O"
			Msg_BtnDlg = "I"
			Msg_Type = "C"
			ShowMessage(Me)
			OK = False : Close()
		End If
		RepNameDef = "Mixed Categories Flying Order"

		m_Fname = CStr(GetX("group" & GroupNum.ToString.PadLeft(2, "0"c) & "_multivalue"))
		' The checks compare strings, not numbers: "7" or an empty value is replaced by "3".
		If m_Fname < "1" Or m_Fname > "5" Then m_Fname = "3"
		NUD_SepPilots.Value = CDec(Val(m_Fname))

		ABCfirstRec = CStr(GetX("group" & GroupNum.ToString.PadLeft(2, "0"c) & "_multiYN"))
		If ABCfirstRec = "Y" Then
			Chk_MultiPilot.Checked = True
		Else
			Chk_MultiPilot.Checked = False
		End If

		GetxPilotCount()
		' Two rows per pilot leave room for one row for each of lev1 and lev2. Rows and columns
		' are used from index 1, so index 0 stays empty.
		ReDim PilotDat(CInt(PilotCount * 2), 10) 'Initialize array
		m_Fname = "" : sharedx = 0

		' Ttable collects the three-character level prefix of each of the 48 sequences marked "Y"
		' in the group's second info field. Slot 0 is never filled, which is why the lookups below
		' test for an index above 0.
		i = 1
		Do While i <= 48
			If Mid(GrpSeqInfo(GroupNum, 2), i, 1) = "Y" Then
				sharedx += 1
				Ttable(sharedx) = (Strings.Left(SeqDesc(2, i), 3))
			End If
			i += 1
		Loop
		ReDim Preserve Ttable(sharedx)

		' The order string is padded to 128 three-character slots (384 characters), so every slot
		' can be read with Mid.
		NumWups = 0 : m_Fname = "" : FO_Str = GrpSeqInfo(GroupNum, 4).PadRight(384)
		ReDim FO_Arr(128)
		For i = 1 To 128
			m_Fname = Mid(FO_Str, ((i - 1) * 3) + 1, 3)
			' The leading digit marks the slot kind. A warm-up drops 700, so "712" becomes "012";
			' a cut drops 500, so "503" becomes "003". A blank slot is marked "U", and any other
			' code is kept as the pilot number and marked "I". NumWups counts every warm-up in the
			' whole string.
			If m_Fname.StartsWith("7") Or m_Fname.StartsWith("8") Then
				FO_Arr(i) = Format(Val(m_Fname) - 700, "000")
				FO_Wci(i) = "W"
				NumWups += 1
			ElseIf m_Fname.StartsWith("5") Or m_Fname.StartsWith("6") Then
				FO_Arr(i) = Format(Val(m_Fname) - 500, "000")
				FO_Wci(i) = "C"
			ElseIf Trim(m_Fname) = "" Then
				FO_Arr(i) = ""
				FO_Wci(i) = "U"
			Else
				FO_Arr(i) = Trim(m_Fname)
				If Trim(m_Fname) > "" Then
					FO_Wci(i) = "I"
				Else
					FO_Wci(i) = ""
				End If
			End If
		Next i

		' Ptr is the last filled PilotDat row; GetPilotsDetails advances it once per call.
		Ptr = 0
		For PNum As Integer = 1 To PilotCount
			ABCfirstRec = "pilot" & PNum.ToString.PadLeft(3, "0"c) & "_"
			m_Fname = CStr(GetX(ABCfirstRec & "active"))
			If m_Fname = "A" Then

				m_Fname = CStr(GetX(ABCfirstRec & "lev1"))

				' A pilot gets a row only for a level that matches one of the group's sequences,
				' so a pilot matching on both levels gets two rows.
				If Array.IndexOf(Ttable, m_Fname) > 0 Then
					Dim hch As String = CStr(GetX(ABCfirstRec & "hc1"))
					'Call the routine to put this into the array 
					GetPilotsDetails(PNum, m_Fname, hch)
				End If                   'end of check for Lev1 found

				m_Fname = CStr(GetX(ABCfirstRec & "lev2"))

				If Array.IndexOf(Ttable, m_Fname) > 0 Then
					Dim hch As String = CStr(GetX(ABCfirstRec & "hc2"))
					'Call the routine to put this into the array 
					GetPilotsDetails(PNum, m_Fname, hch)
				End If                   'end of check for Lev2 found

			End If                         'end of check for active pilot
		Next

		RebuildPilotDatInFO()

	End Sub

	''' <summary>
	''' Fills PilotDat row Ptr. Columns hold: 1 pilot number, 2 order label, 3 level, 4 name, 5
	''' handicap or indexed mark, 6 aircraft type, 7 registration, 8 multi partner, 9 country, 10
	''' sequence identifier.
	''' </summary>
	Private Sub GetPilotsDetails(Pnum As Integer, Plev As String, Phc As String)
		Ptr += 1
		Dim SeqNum, FOpos, tempFOpos, MltPlts, spx, j As Integer, ABCfirstRec, ABCtempstr As String
		ABCtempstr = ""

		PilotDat(Ptr, 1) = CStr(Pnum) 'Insert pilot number
		FOpos = Array.IndexOf(FO_Arr, Pnum.ToString.PadLeft(3, "0"c)) 'Look for first occurence
		tempFOpos = Array.LastIndexOf(FO_Arr, Pnum.ToString.PadLeft(3, "0"c)) 'Look for last occurence
		' If the pilot appears more than once in the order, the count includes the row just
		' written. The pilot's first row therefore counts 1 and keeps the first slot, while a
		' second row counts 2 and takes the last slot.
		If FOpos <> tempFOpos Then                                            'skip if only one occurence
			spx = 0                                                          'Check for no. of occurences in FO
			For MltPlts = 1 To PilotCount * 2
				If PilotDat(MltPlts, 1) = CStr(Pnum) Then
					spx += 1
					If spx > 1 Then FOpos = tempFOpos : Exit For 'findex set if more than one occurence
				End If
			Next MltPlts
		End If

		' FO_Arr(0) is never filled, so FOpos is either a slot of 1 or more, or -1. Slot 2 as a
		' warm-up gives "W2". Slot 5 as an entry with 2 warm-ups gives "3", because all warm-ups
		' are subtracted. A pilot not in the order gets "   -".
		If FOpos > 0 Then 'This looks for pilot in FO data
			Select Case FO_Wci(FOpos) '(this gets Flying Order no. if no Mcats)
				Case "W"
					PilotDat(Ptr, 2) = "W" & CStr(FOpos)
				Case "I"
					PilotDat(Ptr, 2) = CStr(FOpos - NumWups)
				Case "C"
					PilotDat(Ptr, 2) = "Cut"
			End Select
		ElseIf FOpos = -1 And tempFOpos = -1 Then
			PilotDat(Ptr, 2) = "   -"
		End If

		PilotDat(Ptr, 3) = Plev             'Level
		Select Case Phc                          'H. Cap or Indexed
			Case "H"
				PilotDat(Ptr, 5) = "H/c"
			Case "I"
				PilotDat(Ptr, 5) = "Ind"
			Case Else
				PilotDat(Ptr, 5) = ""
		End Select

		ABCfirstRec = "pilot" & Pnum.ToString.PadLeft(3, "0"c) & "_"
		PilotDat(Ptr, 4) = CStr(GetxSomeName("Pilot", Pnum)) 'Look for pilot name
		PilotDat(Ptr, 6) = CStr(GetX(ABCfirstRec & "actype")) 'Type of Aircraft
		PilotDat(Ptr, 7) = CStr(GetX(ABCfirstRec & "acreg")) 'Aircraft registration
		PilotDat(Ptr, 8) = CStr(GetX(ABCfirstRec & "dupreg")) 'Person to Multi with 
		PilotDat(Ptr, 9) = CStr(GetX(ABCfirstRec & "nat")) ' Country

		SeqNum = CInt(Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2)))


		' Only the first flagged sequence whose description starts with the level is used. If none
		' matches, column 10 stays empty.
		ABCtempstr = ""
		For j = 1 To 48
			If Mid(GrpSeqInfo(SeqNum, 2), j, 1) = "Y" Then
				If SeqDesc(2, j).StartsWith(Plev) Then
					GetPilotsSeqFUident(j, CInt(Val(Pnum)), ABCtempstr) 'function has to find UNIQUE Seq line
					Exit For
				End If
			End If
		Next
		PilotDat(Ptr, 10) = ABCtempstr
	End Sub

	''' <summary>
	''' Runs once the form is visible and acts on the ShownMsg and SomeFO values left by
	''' RebuildPilotDatInFO.
	''' </summary>
	Private Sub Frm_FO_CreateAll_Message(sender As Object, e As EventArgs) Handles Me.Shown
		FormIsLoaded = True
		Refresh()
		If LstV_FlyOrd.Items.Count = 0 And Not DupLevProb Then ' No F/O generated - show message
			Msg_Text = "Ooohh ... where is everybody ?¦"
			Msg_Text += "¦There are no Pilots registered for this Flying Order."
			Msg_BtnTxt = "O"
			Msg_BtnDlg = "I"
			Msg_Type = "I"
			ShowMessage(Me)
			AllCut = True
		Else
			' A group with no stored order gets default settings. Assigning the text sorter sorts
			' the rows once, and clearing it straight after stops later automatic sorting.
			If ComboSeq.SelectedItem.ToString.StartsWith("Grp") And SomeFO = False Then
				Menu_CopyThisFO.Enabled = False
				NUD_SepPilots.Value = CDec(3)
				Chk_MultiPilot.Checked = True

				SortBy = 3
				LstV_FlyOrd.Sorting = SortOrder.Ascending
				Me.LstV_FlyOrd.ListViewItemSorter = New LvSortCol_AllText
				Me.LstV_FlyOrd.ListViewItemSorter = Nothing

				Btn_Deselect_Click(New Object, New EventArgs)
				' Every row except warm-ups is renumbered from its list position: row index 0 gets
				' MakeFoNmbr(1). The rows are then randomised and the form is marked as changed.
				If OK Then
					Dim LoopEnd As Integer = LstV_FlyOrd.Items.Count - 1
					For intLoopIndex As Integer = 0 To LoopEnd
						If Not LstV_FlyOrd.Items(intLoopIndex).Text.StartsWith("W") Then
							LstV_FlyOrd.Items(intLoopIndex).Text = MakeFoNmbr(intLoopIndex + 1)
						End If
					Next intLoopIndex
					Btn_Randomise_Click(New Object, New EventArgs)
					SetUpdated(True)
					Menu_CopyThisFO.Enabled = True
					Pan_RevRandCopy.Enabled = True
					SetUpdated(True)
					ShownMsg = 0
				End If
			ElseIf ShownMsg = 1 Then

				Menu_CopyThisFO.Enabled = False
				NUD_SepPilots.Value = CDec(3)
				Chk_MultiPilot.Checked = True

				SortBy = 3
				LstV_FlyOrd.Sorting = SortOrder.Ascending
				Me.LstV_FlyOrd.ListViewItemSorter = New LvSortCol_AllText
				Me.LstV_FlyOrd.ListViewItemSorter = Nothing

				Btn_Deselect_Click(New Object, New EventArgs)

				' When the sequence shows as locked, its stored lock flag is set to "N". SeqData
				' then reloads GrpSeqInfo so the rest of the form sees the change.
				If SetLockImage(Pbx_Lock) = True Then
					SequenceNumber = CInt(Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2)))
					PutX("seq" & SequenceNumber.ToString.PadLeft(2, "0"c) & "lock", "N")
					SeqData() 'To update the GrpSeqInfo array
					LockBtn_SetImage()
					SetFormStatus(True)
				End If

				If OK Then
					Dim ttl As Integer
					Dim LoopEnd As Integer = LstV_FlyOrd.Items.Count - 1

					' Rows labelled "-" (pilots not in the stored order) and warm-ups keep their
					' labels. Randomising runs only if at least one row was renumbered.
					For intLoopIndex As Integer = 0 To LoopEnd
						If Not LstV_FlyOrd.Items(intLoopIndex).Text.StartsWith("W") And
						Trim(LstV_FlyOrd.Items(intLoopIndex).Text) <> "-" Then
							LstV_FlyOrd.Items(intLoopIndex).Text = MakeFoNmbr(intLoopIndex + 1)
							ttl += 1
						End If
					Next intLoopIndex
					If ttl > 0 Then
						Btn_Randomise_Click(New Object, New EventArgs)
						Menu_CopyThisFO.Enabled = True
						Pan_RevRandCopy.Enabled = True
						ShownMsg = 0
					End If
				End If
			ElseIf ShownMsg = 2 Then
				ShownMsg = 0
				OK = False
				Menu_CopyThisFO.Enabled = False
				WarnIncompleteMsg()
			Else
				Menu_CopyThisFO.Enabled = True
			End If                         'Test if group has Fly_Ord data

			LockBtn_SetImage()
			DoLineColours()
			Btn_Deselect_Click(New Object, New EventArgs) 'deselect ALL
			If ShownMsg > 0 Then ShownMsg = 0 'reset
		End If
	End Sub

	''' <summary>
	''' Places each row at the list position given by its order label. Array.Copy walks a
	''' two-dimensional array row by row, so (SB + 1) * 11 elements copies all of PilotDat,
	''' including index 0.
	''' </summary>
	Private Sub RebuildPilotDatInFO()

		Dim TempPilDat(,) As String, i, j, W As Integer, Imp As String
		Dim SB As Integer = UBound(PilotDat, 1)
		ReDim TempPilDat(SB, 10) 'Save old PilotDat contents
		Array.Copy(PilotDat, TempPilDat, (SB + 1) * 11)
		ReDim PilotDat(SB, 10) 'Redimension the array PilotDat
		SomeMultis = False

		For i = 1 To SB
			If TempPilDat(i, 8) > "" Then SomeMultis = True

			Imp = TempPilDat(i, 2)
			If Imp > "" Then
				If Imp.StartsWith("W") Then
					' A warm-up row goes to the row given by the number after the W of its label, e.g.
					' "W3" goes to row 3.
					W = CInt(Val(Mid(Imp, 2)))
					For j = 1 To 10
						PilotDat(W, j) = TempPilDat(i, j) 'Build PilotDat array
						TempPilDat(i, j) = ""
					Next j
				ElseIf Imp = "   -" Then 'WOPS!! pilot removed from FO but still in pilot.dat
					' A pilot missing from the stored order is first tried at its own index plus
					' the warm-up count. Otherwise it moves down to the next row without a name,
					' or is left for the second pass if none is free.
					W = i + NumWups
					Do While W <= SB AndAlso PilotDat(W, 4) > ""
						W += 1
					Loop
					If W <= SB Then
						For j = 1 To 10
							PilotDat(W, j) = TempPilDat(i, j)
							TempPilDat(i, j) = ""
						Next j
					End If

				ElseIf IsNumeric(TempPilDat(i, 2)) Then
					' Warm-ups fill the first rows, so an order number is shifted past them. Label
					' "3" with 2 warm-ups targets row 5, or row 6 if row 5 already has a name.
					W = CInt(Val(TempPilDat(i, 2)) + NumWups) 'Pilot order no.
					Do While PilotDat(W, 4) > ""
						W += 1
					Loop
					TempPilDat(i, 2) = MakeFoNmbr(CInt(TempPilDat(i, 2)))
					For j = 1 To 10
						PilotDat(W, j) = TempPilDat(i, j)
						TempPilDat(i, j) = ""
					Next j
				End If
			End If
		Next i

		' Rows still unplaced, such as cut pilots, go in order into the first rows that have no
		' name.
		For i = 1 To SB
			If TempPilDat(i, 4) > "" Then
				For j = 1 To SB
					If PilotDat(j, 4) = "" Then
						For W = 1 To 10
							PilotDat(j, W) = TempPilDat(i, W)
						Next W
						Exit For
					End If
				Next j
			End If
		Next i
		ShownMsg = 0 : SomeFO = False : SomeBlanks = False
		' Searches from the bottom for the last row with a real label. Blank, "Cut" and "-" are
		' excluded, and warm-up labels count because "W" sorts above "-". Ptr is raised to that
		' row, and any blank label above it marks the order as incomplete.
		For i = SB To 1 Step -1
			If Trim(PilotDat(i, 2)) <> "" And PilotDat(i, 2) <> "Cut" And Trim(PilotDat(i, 2)) > "-" Then
				SomeFO = True
				If Ptr < i Then Ptr = i
				For j = i To 1 Step -1
					If PilotDat(j, 2) = "" Then
						SomeBlanks = True : Exit For
					End If
				Next j
				Exit For
			End If
		Next i
		' ShownMsg 1 means no row has an order position; ShownMsg 2 means there are gaps before
		' the last positioned row.
		If SomeFO = False Then
			ShownMsg = 1
		Else
			If SomeBlanks Then ShownMsg = 2
		End If
	End Sub

	''' <summary>
	''' The menu text and enabled state follow IsUpdated on every mouse move. The MouseLeave handler
	''' is added only when the menu opens, so it is attached once per showing.
	''' </summary>
	Private Sub ShowSaveList(sender As Object, e As MouseEventArgs) Handles Btn_CloseForm.MouseMove ' This shows the Save list
		Select Case IsUpdated
			Case True
				Menu_SaveStay.Enabled = True : Menu_DiscardExit.Enabled = True
				Menu_SaveStay.Text = "Save changes and Stay"
				Menu_SaveExit.Text = "Save changes and Exit"
				Menu_DiscardExit.Text = "Discard changes and Exit"
			Case Else
				Menu_SaveStay.Enabled = False : Menu_DiscardExit.Enabled = False
				Menu_SaveStay.Text = "No changes made" : Menu_SaveExit.Text = "Exit, nothing to Save"
				Menu_DiscardExit.Text = "No changes made"
		End Select

		If SaveList.Visible = False Then
			SaveList.Show(Btn_CloseForm, 0, 0)
			AddHandler SaveList.MouseLeave, AddressOf HideSaveList
			Timer_DropList.Start()
		End If
	End Sub

	Private Sub HideSaveList(sender As Object, e As EventArgs)
		RemoveHandler SaveList.MouseLeave, AddressOf HideSaveList
		SaveList.Hide() : Timer_DropList.Stop()
	End Sub

	Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove
		If OutputList.Visible = False Then
			OutputList.Show(Btn_Output, 0, 0)
			AddHandler OutputList.MouseLeave, AddressOf HideOutputList
		End If

		Timer_DropList.Start()
	End Sub
	Private Sub HideOutputList(sender As Object, e As EventArgs)
		RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
		OutputList.Hide() : Timer_DropList.Stop()
	End Sub

	''' <summary>
	''' Both menus stay open while the mouse is inside a visible one. Otherwise the timer stops and
	''' both are hidden, with each hide removing its own MouseLeave handler.
	''' </summary>
	Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
		CheckMousePos()
		If SaveList.Visible And Slist Then Exit Sub
		If OutputList.Visible And Olist Then Exit Sub
		Timer_DropList.Stop()
		HideSaveList(sender, e)
		HideOutputList(sender, e)
	End Sub

	''' <summary>
	''' A flag is updated only while its menu is visible, so a hidden menu's flag may be left over
	''' from before. The tick handler pairs each flag with Visible for that reason.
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

	Private Sub LstV_FlyOrd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_FlyOrd.SelectedIndexChanged
		If LstV_FlyOrd.SelectedItems.Count > 0 Then
			Pan_FOchange.Enabled = True
		Else
			Pan_FOchange.Enabled = False
		End If
	End Sub

	Private Sub ClearTheListView()
		Dim i As Integer
		For i = 0 To LstV_FlyOrd.Items.Count - 1
			' Item 0 is removed on each pass because the list closes up after every removal, so
			' Count passes empty it.
			LstV_FlyOrd.Items(0).Remove()
		Next
		PsCut = 0 : NumWups = 0
	End Sub

	''' <summary>
	''' FOverNo 0 is shown as the first version; any other value is shown as its number.
	''' </summary>
	Private Sub SetFoVersion()
		Get_FOversionNumber()
		Select Case FOverNo
			Case 0
				Lab_Version.Text = "F/O 1st Version"
			Case Else
				Lab_Version.Text = "F/O Version " & CStr(FOverNo)
		End Select
		Lab_Version.Visible = True
		Lab_Version.Refresh()
	End Sub

	''' <summary>
	''' Grows both arrays while keeping their rows in place. The copy uses the old row count times
	''' 10 columns, so NewPilotTotal must be at least the old upper bound for the copy back to fit.
	''' </summary>
	Private Sub ResizeFoArrays(ByRef MixedFOdata1(,) As String, ByRef MixedFOdata2(,) As String, NewPilotTotal As Integer, ByRef PfoExceedsPilots As Boolean)
		Dim Arrsize As Integer = UBound(MixedFOdata1, 1) + 1
		Dim Temp1(Arrsize, 9) As String, Temp2(Arrsize, 9) As String
		Array.Copy(MixedFOdata1, Temp1, Arrsize * 10)
		Array.Copy(MixedFOdata2, Temp2, Arrsize * 10)
		ReDim MixedFOdata1(NewPilotTotal, 9)
		ReDim MixedFOdata2(NewPilotTotal, 9)
		Array.Copy(Temp1, MixedFOdata1, Arrsize * 10)
		Array.Copy(Temp2, MixedFOdata2, Arrsize * 10)
		PfoExceedsPilots = True
	End Sub

	''' <summary>
	''' ItemsSelected receives the list indices of the selected rows in list order, and Sel_Count
	''' their count. With nothing selected, the method returns before Sel_Count is reset.
	''' </summary>
	Private Sub GetSelectedItemsInfo() 'Gets info of selected items as listview index
		Dim ItemNo As Integer, i As Integer, j As Integer
		Dim LV As ListView.ListViewItemCollection = LstV_FlyOrd.Items
		Dim LVsel As ListView.SelectedListViewItemCollection = LstV_FlyOrd.SelectedItems

		ItemNo = LstV_FlyOrd.Items.Count
		ReDim ItemsSelected(ItemNo)

		Item = LstV_FlyOrd.SelectedItems.Count
		If Item = 0 Then Exit Sub
		Sel_Count = 0
		For i = 0 To LstV_FlyOrd.Items.Count - 1
			For j = 0 To Item - 1
				If LVsel.Item(j) Is LV.Item(i) Then
					ItemsSelected(Sel_Count) = i
					Sel_Count += 1
				End If
			Next j
		Next i
	End Sub

	Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
		Select Case HandleKeyDownResponse(sender, e)
			Case "Preview"
				Output_Preview_Click(sender, e)
			Case "Print"
				Output_Print_Click(sender, e)
			Case "Dialog"
				Output_Print_Click("dialog", e)
			Case "Move line up" 'Up key handles too
				' NotNow is cleared by Timer_NotNow, so a held arrow key moves the selection at
				' most once per tick. An empty Btn_Pressed makes the move a single step.
				If LstV_FlyOrd.SelectedItems.Count > 0 Then
					If NotNow Then Exit Sub
					NotNow = True
					Btn_Pressed = ""
					Btn_Up_Click(sender, e) 'This does an F/O row up movement with key hold down
				End If
			Case "Move line down" 'Down key handles too
				If LstV_FlyOrd.SelectedItems.Count > 0 Then
					If NotNow Then Exit Sub
					NotNow = True
					Btn_Pressed = ""
					Btn_Down_Click(sender, e) 'This does an F/O row down movement with key hold down
				End If
			Case "Help!"
				ShowHelpPage(Me.Name.ToString)
		End Select
	End Sub

	Private Sub Timer_NotNow_Tick(sender As Object, e As EventArgs) Handles Timer_NotNow.Tick
		' A held key moves the line (or opens the number entry) again once per tick.
		NotNow = False
	End Sub

	Private Sub AnyTime_KeyPressed(sender As Object, e As KeyPressEventArgs) Handles LstV_FlyOrd.KeyPress
		Dim i As Integer
		' Only an "F" with exactly one grey row selected opens the number dialog. The dialog is
		' placed next to that row's label, 234 pixels right and 25 pixels below its top.
		If UCase(e.KeyChar) = "F" And LstV_FlyOrd.SelectedItems.Count = 1 Then
			If NotNow Then Exit Sub
			NotNow = True : FO_number = 0

			Dim ItemBound As Rectangle : Dim TopOld As Integer
			With LstV_FlyOrd.SelectedIndices
				i = CInt(.Item(0))
			End With

			If LstV_FlyOrd.Items(i).ForeColor = Color.Gray Then
				ItemBound = LstV_FlyOrd.Items(i).GetBounds(ItemBoundsPortion.Label)
				TopOld = ItemBound.Location.Y
				Frm_FO_EnterNumber.FlocX = Me.Location.X + LstV_FlyOrd.Location.X + 234
				Frm_FO_EnterNumber.FlocY = Me.Location.Y + LstV_FlyOrd.Location.Y + TopOld + 25
				GetFlyingOrder()
				Frm_FO_EnterNumber.ShowDialog()
				e.Handled = True
				NoFsNow = True
				If i <> -1 Then
					' A number above 0 relabels the row and writes it into PilotDat; 0 means
					' nothing was entered.
					If FO_number > 0 Then
						LstV_FlyOrd.Items(i).SubItems(0).Text = MakeFoNmbr(FO_number)
						SetPilotAtFordLoc(i) 'Insert F/O no. into PilotDat array
						SetUpdated(True)
						Btn_Deselect_Click(New Object, New EventArgs)
					End If
				Else                         'IF selected item no longer there
					Exit Sub
				End If

			Else
				i = -1 : Exit Sub
			End If                         ' end of test for greyed out

		Else                             'Messagebeep is embarrassing!!
			' Every other key is marked handled so the list does not beep.
			e.Handled = True
		End If
		Check_MultiDat(sender, e)
	End Sub

	Private Sub Btn_UpOrDown_Clicked(sender As Object, e As EventArgs) Handles Btn_First.Click, Btn_Up.Click, Btn_Down.Click, Btn_Last.Click
		Dim b As Button = CType(sender, Button)
		Btn_Pressed = b.Name

		' Btn_Pressed keeps the button name so the move routines can tell a single step from a
		' jump to the first row.
		Select Case Btn_Pressed
			Case "Btn_First", "Btn_Up"
				Btn_Up_Click(sender, e)
			Case Else
				Btn_Down_Click(sender, e)
		End Select
		ResetMultis(sender, e)
	End Sub

	Private Sub Btn_Up_Click(sender As Object, e As EventArgs) 'Moves line up
		Dim Tog As Integer, i As Integer

		' CheckFoConsecutive sets OK. If the order numbers fail that check, a message is shown,
		' the selection is cleared and nothing moves.
		CheckFoConsecutive()
		If OK = False Then CantWorkProperlyMsg()
		If OK = False Then
			Btn_Deselect_Click(sender, e)
			Exit Sub
		End If

		GetSelectedItemsInfo()
		' No move is made when nothing is selected or the first selected row is already at the
		' top.
		If Sel_Count = 0 Or ItemsSelected(0) = 0 Then               'Skip if no item selected or at top of list
		Else
			Select Case Btn_Pressed
				Case "Btn_First"
					' "Btn_First" repeats single steps as many times as the top selected row's
					' index, so a block starting at index 4 moves four times to reach row 0. The
					' selection is re-read each time because every move shifts the indices.
					Tog = ItemsSelected(0)
				Case Else
					Tog = 1
			End Select

			' Start of change
			LstV_FlyOrd.BeginUpdate()
			For i = 1 To Tog
				GetSelectedItemsInfo()
				MoveLinesUpOne()
			Next i
			LstV_FlyOrd.EndUpdate()
		End If

		' FlyOrderSort is applied after the move to re-sort the list.
		LstV_FlyOrd.Sorting = SortOrder.Ascending
		Me.LstV_FlyOrd.ListViewItemSorter = New FlyOrderSort
		DoLineColours()
		LstV_FlyOrd.Refresh()
		LstV_FlyOrd.Focus()
		SetUpdated(True)
	End Sub

#End Region

End Class
