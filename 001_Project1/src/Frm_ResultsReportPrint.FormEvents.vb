' Runs the results-report print form. On load it reads the saved context, fills the report list
' and restores the last chosen report from one character of the Flags string. It then sets the
' form's controls from other Flags positions and writes any normalised values back. Handlers
' follow the same order: GetxFlags to read, Mid to edit a position, PutxFlags to store, and
' SaveCtxFile to write to disk. Report-change work is deferred until Shown, and GoNow makes the
' form print and close without user input.
Option Explicit On

Partial Friend Class Frm_ResultsReportPrint
    Inherits System.Windows.Forms.Form

    Private Sub Frm_ResultsRun_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		LoadCtxFile()
		' get report order information
		ReportsComboBuild(Combo_Reports)
		If Combo_Reports.Items.Count <= 0 Then NoResultsReportsMsg() : Me.Close() : Exit Sub
		GetxFlags()
		' The report number is stored as a character offset by 32, so "#" (code 35) gives 3. A
		' space gives 0, which falls back to report 1.
		ReportNmbr = Asc(Mid(Flags, 39, 1)) - 32
		If ReportNmbr = 0 Then ReportNmbr = 1
		Combo_Reports.SelectedIndex = ReportNmbr - 1

		trpt = "report" & ReportNmbr.ToString.PadLeft(3, "0"c) & "_"
		SeqExcl = Val(GetX(trpt & "seqexcld")) : Dim seqstr As String = GetX(trpt & "seqs")
		' n is the 1-based position of the two-digit excluded sequence inside seqstr.
		Dim n = InStr(seqstr, SeqExcl.ToString.PadLeft(2, "0"c))
		' Each sequence takes two characters, so n = 5 gives ColExcl = 7 + 4/2 = 9.
		ColExcl = 7 + (n - 1) / 2


		' These are form heights. Later code compares Me.Height with FrmRpt to decide whether
		' repeat data and start/end numbers apply.
		FrmNrm = 573
		FrmRpt = 412
		SetFormType(sender, e)
		' Keeps the previous position before LocateForm moves the form.
		Xwas = Xloc : Ywas = Yloc
		LocateForm(Me, Xloc, 70, Yloc, 35)
		' While this is False, SelectedIndexChanged returns at once. The selection work therefore
		' runs only after Form_Showing sets it True.
		FormIsShowing = False
		If Not OK Then NoResultsReportsMsg() : Me.Close() : Exit Sub
		OutputText.Enabled = True : OutputCSV.Enabled = True
		Chk_Signature.Checked = False
		Lab_Ranked.Visible = False
		ShowWUmsg = False : Pan_WarmUpMessage.Visible = False
		DoFlagSettings()
		ResCalcHt = 152
		Timer_Repeats.Interval = 1000 ' one second
		Timer_DropList.Interval = 250
		Timer_WarmUp.Interval = 3000
		ValidatexFPSstatus() 'this must be done before FPS_Status is set, in next line
		Set_FPSstatus(sender, e)

	End Sub

	Private Sub Form_Showing(sender As Object, e As EventArgs) Handles Me.Shown
		If Combo_Reports.Items.Count <= 0 OrElse Not OK Then Exit Sub ' Load closed the form (Mono still raises Shown)
		Dim inorder As Boolean = True
		FormIsShowing = True
		Combo_Reports_SelectedIndexChanged(sender, e)
		' With GoNow set, the form prints and closes immediately. GoNow is cleared before closing
		' so the next opening behaves normally.
		If GoNow = inorder Then Menu_Print.PerformClick()
		If GoNow = inorder Then GoNow = False : Me.Close()
	End Sub

	Private Sub DoFlagSettings()
		Dim retstr As String
		GetxFlags()

		retstr = Mid(Flags, 10, 1)  'final or prov
		If retstr = "Y" Then
			Chk_ProvFinal.Checked = True
		Else
			' Any value other than "Y" is rewritten as "N". PutxFlags at the end stores the
			' corrected string.
			Chk_ProvFinal.Checked = False : Mid(Flags, 10, 1) = "N"
		End If

		retstr = Mid(Flags, 14, 1)  'notepad input
		If retstr = "Y" Then
			ToolStrip_ResultInNotepad.Text = "Notepad calc output on - click to turn off"
		Else
			ToolStrip_ResultInNotepad.Text = "Notepad calc output off - click to turn on"
		End If

		retstr = Mid(Flags, 29, 1) 'photo or text
		If retstr = "P" Then
			Rad_PhotoTxt.Checked = True
		Else
			Rad_TxtOnly.Checked = True : Mid(Flags, 29, 1) = "T"
		End If

		retstr = Mid(Flags, 31, 1)   '1 is num sort, 2 is alpha
		If retstr = "2" Then Rad_RepSortAlph.Checked = True Else Rad_RepSortNum.Checked = True
		' Any value that is neither "1" nor "2" is reset to "1", which matches the numeric radio
		' button chosen above.
		If Not Mid(Flags, 31, 1) = "1" And Not Mid(Flags, 31, 1) = "2" Then Mid(Flags, 31, 1) = "1"

		retstr = Mid(Flags, 71, 1)  'print grey or bg
		If retstr = "Y" Then
			Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
			Menu_Highlight.Text = "Print highlighter on - click to turn off"
			Menu_Highlight.Checked = True
			PrintBG = True
		Else
			Toolstrip_Highlight.Text = "Print highlighter off - click to turn on"
			Menu_Highlight.Text = "Print highlighter off - click to turn on"
			Menu_Highlight.Checked = False
			PrintBG = False
		End If

		retstr = Mid(Flags, 74, 1)  'print footers
		If retstr = "Y" Then
			Chk_Footer.Checked = True
		Else
			Chk_Footer.Checked = False : Mid(Flags, 74, 1) = "N"
		End If

		' Stores the normalised flags but does not call SaveCtxFile; callers that need them on
		' disk save separately.
		PutxFlags()
		SetHorsDisqUnmkRads()
		SetTheHeaderStripColours(Me)
	End Sub

	Private Sub SetHorsDisqUnmkRads()
		' Two characters from position 8 of the item text select the code. Its first character
		' sets handicap placing (R, B, else excluded), its second disqualified entries (D, B, else
		' excluded), and its third unmarked entries (E, else included).
		Dim n = Val(Mid(Combo_Reports.SelectedItem.ToString, 8, 2))
		HorsDisqUnmk = GetHorsDisqUnmk(n)
		Select Case Mid(HorsDisqUnmk, 1, 1)
			Case "R" : Rad_HcWithin.Checked = True
			Case "B" : Rad_HcBelow.Checked = True
			Case Else : Rad_HcExcluded.Checked = True
		End Select
		Select Case Mid(HorsDisqUnmk, 2, 1)
			Case "D" : Rad_DisqAsText.Checked = True
			Case "B" : Rad_DisqAsBlank.Checked = True
			Case Else : Rad_DisqExcluded.Checked = True
		End Select
		Select Case Mid(HorsDisqUnmk, 3, 1)
			Case "E" : Rad_ExcludeUnmarked.Checked = True
			Case Else : Rad_IncludeUnmarked.Checked = True
		End Select
	End Sub
	Private Sub Combo_Reports_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_Reports.SelectedIndexChanged
		If Not FormIsShowing Then Exit Sub
		System.Threading.Thread.Sleep(150)
		GetxFlags()
		Dim n As Integer = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
		' Stores the report number with the same +32 offset decoded on load; report 3 becomes "#".
		Mid(Flags, 39, 1) = Chr(n + 32) : PutxFlags()
		SaveCtxFile()  'n.b. saves each time a report selected
		ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
		If SetWUpilotsInfo() = True Then ShowWUmsg = True Else ShowWUmsg = False 'used for setting horselist button name

		' Repeat data is refreshed only when the form is at report height.
		If Me.Height = FrmRpt Then RefreshRepeatData(sender, e, ReportNmbr)

		' trpt prefixes every per-report setting key, so it must be rebuilt before the GetX calls
		' and before Rad_HCbelow_Click writes with it.
		trpt = "report" & ReportNmbr.ToString.PadLeft(3, "0"c) & "_"
		SeqExcl = Val(GetX(trpt & "seqexcld")) : Dim seqstr As String = GetX(trpt & "seqs")
		n = InStr(seqstr, SeqExcl.ToString.PadLeft(2, "0"c))  'first char of the seq no to be excluded
		ColExcl = 7 + (n - 1) / 2  'first colno to be cleared in sheetnos chart

		SetHorsDisqUnmkRads()
		JnrRky = GetX(trpt & "junrky")
		Timer_Repeats.Start()

	End Sub

	Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
		Dim retstr As String = HandleKeyDownResponse(sender, e)
		Select Case retstr
			Case "Preview" : Output_Preview_Click(sender, e)
			' The string "dialog" is passed as the sender so the print routine can tell a dialog
			' request from a direct print.
			Case "Dialog" : Output_Print_Click("dialog", e)
			Case "Print" : Output_Print_Click(sender, e)
			Case "Help!" : ShowHelpPage(Me.Name.ToString)
		End Select
	End Sub

	''' <summary>
	''' Removing the handler before adding it keeps repeated mouse moves from attaching it more than
	''' once.
	''' </summary>
	Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove
		If OutputList.Visible = False Then
			OutputList.Show(Btn_Output, 0, 0)
			RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
			AddHandler OutputList.MouseLeave, AddressOf HideOutputList
		End If
		Timer_DropList.Start()
	End Sub
	Private Sub HideOutputList(sender As Object, e As EventArgs)
		' Olist True means the pointer is over the list, so it stays open.
		If Olist = True Then Exit Sub
		RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
		OutputList.Hide()
	End Sub
	''' <summary>
	''' Every 250 ms the timer checks the pointer. Once the pointer leaves the visible list, the
	''' timer stops and hides the list.
	''' </summary>
	Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
		CheckMousePos()
		If OutputList.Visible = True And Olist = True Then Exit Sub
		Timer_DropList.Stop()
		HideOutputList(sender, e)
	End Sub
	Private Sub CheckMousePos()
		If OutputList.Visible = True Then
			If OutputList.Bounds.Contains(Control.MousePosition) Then
				Olist = True
			Else
				Olist = False
			End If
		End If
	End Sub

	Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
		Me.Close()
	End Sub

	Private Sub Btn_Exit_Click(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
		' just in case the user has left the results info form open
		If Frm_ResultsReportInfo.Created Then Frm_ResultsReportInfo.Close()
		If Frm_FPS_Criteria.Created Then Frm_FPS_Criteria.Close()
		If Me.Height = FrmRpt Then SaveStartAndEndNumbers(sender, e)
		' Saves the current report number so the next load selects it again.
		GetxFlags() : Mid(Flags, 39, 1) = Chr(ReportNmbr + 32) : SaveCtxFile()
	End Sub

	Private Sub Chk_ProvFinal_click(sender As Object, e As EventArgs) Handles Chk_ProvFinal.Click
		GetxFlags()
		If Chk_ProvFinal.CheckState = CheckState.Checked Then Mid(Flags, 10, 1) = "Y" Else Mid(Flags, 10, 1) = "N"
		PutxFlags()
		SaveCtxFile()
		' Re-reads the flags and refreshes every flag-driven control.
		DoFlagSettings()
	End Sub

	Private Sub Rad_HCbelow_Click(sender As Object, e As EventArgs) Handles Rad_HcWithin.Click, Rad_HcBelow.Click, Rad_HcExcluded.Click
		Dim HCopt As String
		' Stores "R", "B" or "E" under the current report's hcranking key.
		If Rad_HcWithin.Checked Then HCopt = "R" Else If Rad_HcBelow.Checked Then HCopt = "B" Else HCopt = "E"
		PutX(trpt & "hcranking", HCopt)
		SaveCtxFile()
	End Sub

End Class
