Imports System.IO
Imports System.Drawing.Printing

Partial Friend Class Frm_PilotMarkSheet
    Inherits System.Windows.Forms.Form

    ' Marks entry: keys to marks, the marks checks, saving into the .ctx and the printed sheet
    '=========================================================================================

    Private BoxColour As Color          ' colour of the box in focus, put back when it loses focus

    Private Sub SetMenuStatus(sender As Object, e As EventArgs)
        ' Copies are kept in Flags column 64 as Chr(copies + 31), as Btn_CopiesClose_Click writes them
        GetxFlags()
        Pcopies = Asc(Mid(Flags, 64, 1)) - 31
        If Pcopies < NUD_Copies.Minimum Or Pcopies > NUD_Copies.Maximum Then Pcopies = 1
        NUD_Copies.Value = Pcopies
        Output_Copies.Text = "Copies:            " & Pcopies.ToString
        Ctx_Save.Enabled = False
    End Sub

    Private Sub DoFlagSettings()
        GetxFlags()
        Menu_Flags.Checked = Mid(Flags, 72, 1) = "Y" : Ctx__Flags.Checked = Menu_Flags.Checked
        Menu_Photo.Checked = Mid(Flags, 27, 1) = "Y" : Ctx_Photo.Checked = Menu_Photo.Checked
        PrintBG = Mid(Flags, 71, 1) = "Y"
        Menu_Highlight.Checked = PrintBG : Ctx_Highlight.Checked = PrintBG
        Menu_MarksReviewReadBack.Checked = Mid(Flags, 76, 1) = "Y" : Ctx_MarksReviewReadBack.Checked = Menu_MarksReviewReadBack.Checked
        Menu_MarksEntryReadBack.Checked = Mid(Flags, 77, 1) = "Y" : Ctx_MarksEntryReadBack.Checked = Menu_MarksEntryReadBack.Checked
        ' Approval of the score sheet by the Chief Judge (scoreapprSS_pPPP), shown in Panel_Scoresheet
        GetScoreValidity(SequenceNumber, PilotNumber)
        Validity = VpShtYN
        If Validity = "Y" Then
            Lab_Validity.Text = "This Pilots score sheet is   " & vbCrLf & "Approved by the Chief Judge   "
            Btn_SetValidity.Text = "Set the score sheet NOT Approved"
        Else
            Lab_Validity.Text = "This Pilots score sheet is   " & vbCrLf & "NOT Approved by the Chief Judge   "
            Btn_SetValidity.Text = "Set the score sheet Approved"
        End If
    End Sub

    Private Sub SetCalcType()
        ' "I" is the IAC hard zero style of the sequence (see Frm_SequenceImport)
        CalcType = GetX("seq" & Format(SeqNo, "00") & "_hzstyle")
    End Sub

    Private Sub SetDisqualGraphics()
        Pnl_DisQual.BackColor = Color.FromArgb(64, 64, 64)
        Pnl_DisFig.BackColor = Color.Red
        Pnl_DisFig.Visible = False
    End Sub

    Private Sub ShowDisqual()
        ' Frm_PilotDisqualify keeps "disqualSS_pPPP" = figure (2 digits, above 20 = reinstated) & reason
        Dim z As String = GetX("disqual" & Format(SequenceNumber, "00") & "_p" & Format(PilotNumber, "000"))
        Disqualified = z > "" AndAlso Val(Strings.Left(z, 2)) <= 20
        If Disqualified Then
            DisqualFigNo = Val(Strings.Left(z, 2))
            DisqualReason = Mid(z, 3)
            With Pnl_DisQual
                .Location = New Point(2, 44)
                .Size = New Size(Pan_Marks.Width - 4, 50)
                .Visible = True
                .BringToFront()
            End With
            If DisqualFigNo > 0 Then
                With Pnl_DisFig
                    .Location = New Point(2, 99 + (DisqualFigNo - 1) * 22 + 20)
                    .Size = New Size(Pan_Marks.Width - 4, 3)
                    .Visible = True
                    .BringToFront()
                End With
            End If
        Else
            DisqualFigNo = 0
            DisqualReason = ""
            Pnl_DisQual.Visible = False
            Pnl_DisFig.Visible = False
        End If
    End Sub

    Private Sub LocateMajorItems()
        ' The buttons sit under the marks and penalties, at the tops worked out in the load; the
        ' designer's places are for a form 385 wide, which widens by ExtraWidth; 20 px clear the
        ' penalties panel
        Pan_Marks.Location = New Point(7, MarksTop)
        Btn_SaveAndClose.Location = New Point(7, SaveStayTop + 20)
        Btn_Output.Location = New Point(117, OutputTop + 20)
        Btn_NextPilot.Location = New Point(299 + ExtraWidth, NextPilotTop + 20)
        Panel_Scoresheet.Location = New Point((Width - Panel_Scoresheet.Width) \ 2, MarksTop + 20)
    End Sub

    Private Sub ShowWhenLoaded(sender As Object, e As EventArgs)
        If MTB1name > "" AndAlso TB_Ctrls.Contains(MTB1name) Then TB_Ctrls(MTB1name).Focus()
        IsUpdated = False
        Ctx_Save.Enabled = False
    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs)
        CtrlDown = e.Control
        Select Case e.KeyCode
            Case Keys.F1
                Btn_Help_Click(sender, e)
            Case Keys.Space
                ' In the penalties a space zeroes them all (see Lab_ZeroPens)
                If PenFocussed Then SetNoPenalties() : e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub AnyTime_KeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ControlKey Then CtrlDown = False
    End Sub

    '   Marks boxes
    '==============
    Private Function MarkForKey(KeyCode As Integer) As String
        ' keybd.txt: 25 fields of 5 characters, the key code of marks 0.0, 0.5 ... 10.0, then PZ, HZ, AV, CA
        Dim Kdata As String = File.ReadAllText(DirSupp & "/keybd.txt")
        Dim Fld As Integer
        If KeyCode >= Keys.NumPad0 And KeyCode <= Keys.NumPad9 Then KeyCode -= 48    ' keypad digits as digits
        For Fld = 0 To 24
            If Val(Trim(Mid(Kdata, Fld * 5 + 1, 5))) = KeyCode Then
                Select Case Fld
                    Case Is < 20 : Return FileMarkGet(Format(Fld * 5, "00"))
                    Case 20 : Return FileMarkGet("Tn")
                    Case 21 : If KeyCode = 32 Then Return "" Else Return "PZ" ' a space switches PZ off
                    Case 22 : Return "HZ"
                    Case 23 : Return "AV"
                    Case 24 : Return "CA"
                End Select
            End If
        Next
        Return ""
    End Function

    Private Sub KF_MarkTrans(sender As Object, e As KeyEventArgs)
        Dim Tb As TextBox = CType(sender, TextBox)
        Dim Mark As String
        If Tb.ReadOnly Or Slock = "Y" Then e.SuppressKeyPress = True : Exit Sub     ' a locked sequence takes no marks
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                SelectNextControl(Tb, True, True, True, True) : e.SuppressKeyPress = True : Exit Sub
            Case Keys.Up
                SelectNextControl(Tb, False, True, True, True) : e.SuppressKeyPress = True : Exit Sub
            Case Keys.Delete, Keys.Back
                Tb.Text = "" : e.SuppressKeyPress = True : Exit Sub
            Case Keys.Tab, Keys.Left, Keys.Right, Keys.ControlKey, Keys.ShiftKey, Keys.F1
                Exit Sub
        End Select
        If e.Control Or e.Alt Then Exit Sub
        e.SuppressKeyPress = True
        Mark = MarkForKey(e.KeyCode)
        If Mark = "" Then
            DoSound("ting")
            Exit Sub
        End If
        ' The chief judge's (or summary sheet's) hard zero is the CHZ, as the load shows it
        Dim Jdg As Integer = Val(Mid(Tb.Name, 5, 2))
        If Mark = "HZ" And ((Jdg = CJnum And FPsetting < 3) Or (Jdg = Val(Strings.Left(J15_FP4, 2)) And FPsetting = 4)) Then Mark = "CHZ"
        If Mark = "PZ" And Tb.Name.StartsWith("K") Then DoSound("ting") : Exit Sub
        Tb.Text = Mark
        RaiseEvent MarkEntered(Mark)
        SelectNextControl(Tb, True, True, True, True)        ' entry moves on down the column
    End Sub

    Private Sub MarkIsEntered(kmark As String) Handles Me.MarkEntered
        ' A key became a mark: the sheet has changes to save
        IsUpdated = True
        Ctx_Save.Enabled = (Slock <> "Y")
    End Sub

    Private Sub PZhandler(sender As Object, e As KeyPressEventArgs)
        ' Marks are typed through KF_MarkTrans; the key's own character never lands in the box
        e.Handled = True
    End Sub

    Private Sub Tbox_enter(sender As Object, e As EventArgs)
        Dim Tb As TextBox = CType(sender, TextBox)
        PlaceNow = Tb.Name
        PenFocussed = Tb.Name.StartsWith("P") Or Tb.Name.StartsWith("T")
        Lab_ZeroPens.Visible = PenFocussed
        BoxColour = Tb.BackColor
        Tb.BackColor = Color.Yellow
        Tb.SelectAll()
    End Sub

    Private Sub Tbox_exit(sender As Object, e As EventArgs)
        CType(sender, TextBox).BackColor = BoxColour
    End Sub

    Private Sub TextJustChanged(sender As Object, e As EventArgs)
        If Not FormIsOpen Then Exit Sub
        IsUpdated = True
        Ctx_Save.Enabled = (Slock <> "Y")
    End Sub

    '   Penalty boxes
    '================
    Private Sub Pen_MarkInput(sender As Object, e As KeyEventArgs)
        If Slock = "Y" Then e.SuppressKeyPress = True : Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                SelectNextControl(CType(sender, Control), True, True, True, True) : e.SuppressKeyPress = True
            Case Keys.Up
                SelectNextControl(CType(sender, Control), False, True, True, True) : e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub PenChars(sender As Object, e As EventArgs)
        ' Penalties are whole numbers: anything else typed is dropped
        Dim Tb As TextBox = CType(sender, TextBox)
        Dim Digits As String = New String(Tb.Text.Where(Function(c) Char.IsDigit(c)).ToArray())
        If Digits <> Tb.Text Then Tb.Text = Digits : Tb.SelectionStart = Len(Digits)
        TextJustChanged(sender, e)
    End Sub

    Private Sub Pbox_exit(sender As Object, e As EventArgs)
        Tbox_exit(sender, e)
        PenFocussed = False
        Lab_ZeroPens.Visible = False
    End Sub

    Private Sub SetNoPenalties()
        ' Zero every penalty box (Output_NoPens, the ZeroPens items, Space in the penalties)
        If Slock = "Y" Then Exit Sub
        For Each Tb As TextBox In TB_Ctrls
            If Tb.Name.StartsWith("P") Or Tb.Name.StartsWith("T") Then Tb.Text = "0"
        Next
        ZeroPens = True
    End Sub

    Private Sub Menu_NextPilot_Click(sender As Object, e As EventArgs) Handles Btn_NextPilot.Click,
                                Menu_NextPilot.Click, Ctx_NextPilotToolStripMenuItem.Click
        NextPilot = True
        Close()
    End Sub

    Private Sub ValidityToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidityToolStripMenuItem.Click
        DoFlagSettings()
        Panel_Scoresheet.Visible = True
        Panel_Scoresheet.BringToFront()
    End Sub

    Private Sub Btn_SetValidity_Click(sender As Object, e As EventArgs) Handles Btn_SetValidity.Click
        FlipScoreValidity(SequenceNumber, PilotNumber)
        DoFlagSettings()
    End Sub

    Private Sub Pbx_Close_Click(sender As Object, e As EventArgs) Handles Pbx_Close.Click
        Panel_Scoresheet.Visible = False
    End Sub

    Private Sub Pbx_Lock_Click(sender As Object, e As EventArgs) Handles Pbx_Lock.Click
        LockBtn_FlipStatus()
    End Sub

    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove
        If Not OutputList.Visible Then OutputList.Show(Btn_Output, 0, 0)
    End Sub

    '   Checks
    '=========
    Private Sub GetMarksStatus()
        ' Counts blank marks and penalties for CheckMarksForm, and flags a zero 4m-Free flight time
        ' (T9bad) and a blank time-out slot (T10bad)
        Dim Nm As String
        Dim T9 As Integer = -1
        MarksBlank = 0 : PensBlank = 0
        FirstBlankMark = "" : FirstBlankPen = ""
        T9bad = False : T10bad = False
        For Each Tb As TextBox In TB_Ctrls
            Nm = Tb.Name
            If Trim(Tb.Text) = "" Then
                Select Case Mid(Nm, 1, 1)
                    Case "F", "K"
                        ' grey boxes (the CJ's in setting 2) need no mark
                        If Tb.ForeColor <> Color.LightGray Then
                            MarksBlank += 1
                            If FirstBlankMark = "" Then FirstBlankMark = Nm
                        End If
                    Case "P"
                        PensBlank += 1
                        If FirstBlankPen = "" Then FirstBlankPen = Nm
                    Case "T"
                        If Nm = "T10" Then T10bad = True
                        If Nm.StartsWith("T9") Then
                            PensBlank += 1
                            If FirstBlankPen = "" Then FirstBlankPen = Nm
                        End If
                End Select
            End If
            If Nm.StartsWith("T9") Then T9 = Math.Max(T9, 0) + Val(Tb.Text)
        Next
        If T9 = 0 And MarksGiven Then T9bad = True
    End Sub

    Private Function PenCell(Box As String, Col As Integer) As String
        ' A penalty as typed on the open sheet, else as stored (row of the first judge) for batch prints
        If KeyText <> "Batch Print" And FormIsOpen And TB_Ctrls.Contains(Box) Then Return Trim(TB_Ctrls(Box).Text)
        Dim Cell As String = Trim(PilotMarks(Val(Strings.Left(RawShtInf(1, 1), 2)) Mod 16, Col))
        If Box = "T9m" Then Return CStr(Val(Cell) \ 60)
        If Box = "T9s" Then Return CStr(Val(Cell) Mod 60)
        Return Cell
    End Function

    Private Sub PenaltiesLabel()
        ' Totals the penalties as the processed sheets do: counts in P01-P08 times their value
        ' (RawShtInf(3, 4..11)), the flight time (T9, column 32) and the second line (T10, column 33)
        ' outside their min/max (RawShtInf(3, 12..17)) times the rate per point
        Dim J, Lo, Hi, Rate, Pt As Integer
        TtlPen = 0
        OK = True
        For J = 1 To 8
            If RawShtInf(2, 3 + J) > "" Then TtlPen += Val(PenCell("P" & Format(J, "00"), 23 + J)) * Val(RawShtInf(3, 3 + J))
        Next
        For J = 1 To 2
            If RawShtInf(2, 12 + 3 * (J - 1)) > "" Then
                If J = 1 Then
                    Pt = Val(PenCell("T9m", 32)) * 60 + Val(PenCell("T9s", 32))
                Else
                    Pt = Val(PenCell("T10", 33))
                End If
                Lo = Val(RawShtInf(3, 12 + 3 * (J - 1)))
                Hi = Val(RawShtInf(3, 13 + 3 * (J - 1)))
                Rate = Val(RawShtInf(3, 14 + 3 * (J - 1)))
                If Lo = 0 And Hi = 0 Then
                    TtlPen += Pt * Rate
                ElseIf Pt < Lo Then
                    TtlPen += (Lo - Pt) * Rate
                ElseIf Pt > Hi And Hi > 0 Then
                    TtlPen += (Pt - Hi) * Rate
                End If
            End If
        Next
        HdrStrip_Pens.Text = " Penalties:  total " & TtlPen
    End Sub

    '   Saving
    '=========
    Private Sub Btn_SaveAndClose_Click(sender As Object, e As EventArgs) Handles Btn_SaveAndClose.Click, Ctx_Save.Click
        ' "Close the Form" saves what was changed, then closes; Save (and the pilots' marks swap) stay
        If IsUpdated Then
            OK = True
            CheckMarksForm(sender, e)
            If OK = False Or NoPrint Then Exit Sub
            SaveTheFormData(sender, e)
            If OK = False Then Exit Sub
        End If
        If sender Is Btn_SaveAndClose Then Close()
    End Sub

    Private Sub SaveTheFormData(sender As Object, e As EventArgs)
        ' Writes PilotMarks (as CheckMarksForm left them) into the .ctx: one line per judge
        ' <marks_SSpPPPJjj> (jj the panel place, 50 for the summary column) with columns 1-23
        ' (figures, then the extra K's) two characters each in tenths ("85", "Tn", "HZ", "Bk", two
        ' spaces where there is no figure), then the penalty columns 24-33 three characters each
        ' (three spaces for a blank)
        Dim Fi, Col As Integer
        Dim Line, Cell, Jno As String
        If Slock = "Y" Then OK = False : Exit Sub
        If MarksGiven = False And PensGiven = False Then Exit Sub   ' a blank sheet is never stored
        DeletePilotMarksData(SequenceNumber, PilotNumber)
        For Fi = 1 To 15
            If Trim(PilotMarks(Fi, 0)) = "" Then Continue For
            Line = ""
            For Col = 1 To 33
                Cell = Trim(PilotMarks(Fi, Col))
                If Col <= 23 Then
                    If Cell = "" Then Line &= "  " Else Line &= Strings.Left(FileMarkSave(Cell), 2).PadLeft(2)
                Else
                    If Cell = "" Or Cell = "Bk" Then Cell = ""
                    Line &= Strings.Left(Cell, 3).PadLeft(3)
                End If
            Next
            Jno = Format(Fi, "00")
            If Fi = 15 And Array.IndexOf(JdgMatrix, 50) > 0 Then Jno = "50"
            PutX("marks_" & Format(SequenceNumber, "00") & "p" & Format(PilotNumber, "000") & "J" & Jno, Line)
        Next
        ' A disqualification goes in row 0 ("J00"): status code D + figure, then the reason
        If PilotMarks(0, 1) Like "D##" Then
            PutX("marks_" & Format(SequenceNumber, "00") & "p" & Format(PilotNumber, "000") & "J00", PilotMarks(0, 1) & PilotMarks(0, 2))
        End If
        OK = SaveCtxFile()
        IsUpdated = False
        Ctx_Save.Enabled = False
    End Sub

    Private Sub Frm_PilotMarkSheet_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If IsUpdated And Slock <> "Y" Then
            Msg_Text = "Some marks have been changed ..."
            Msg_Text &= "¦Do you want to save them?"
            Msg_BtnTxt = " Yes - Save changes ¦ No - just Exit "
            Msg_BtnDlg = "YN"
            Msg_Type = "E"
            If ShowMessage(Me) = "Y" Then
                OK = True
                CheckMarksForm(sender, e)
                If OK And Not NoPrint Then SaveTheFormData(sender, e)
                If Not OK Then e.Cancel = True : NextPilot = False : Exit Sub
            End If
        End If
        IsUpdated = False
        FormIsOpen = False
    End Sub

    '   The printed sheet and text file
    '==================================
    Private Sub MakeDataTable(Pprint As Integer)
        ' Fills Dtab for the text file and the printed sheet: 1 sizes, 2 pilot, 3 level/sequence,
        ' 4 contest, 5 officials, 6 column heads, 7.. figure rows, 27.. repeat of the judge heads,
        ' 30-41 penalties, 42-45 totals, 46 notes
        Dim I, K, Jdgs, Figs, Rows As Integer
        Dim Jn, PtN As String
        Jdgs = Val(RawShtInf(0, 0)) : Figs = Val(RawShtInf(0, 1)) : OvKfacs = Val(RawShtInf(0, 2))
        CJnum = Val(RawShtInf(0, 7)) : FPsetting = Val(RawShtInf(0, 8))
        For K = 1 To Jdgs
            If Val(Strings.Left(RawShtInf(1, K), 2)) = CJnum Then CKcol = K
        Next
        Call GetPilotMarks()
        DsubTabs(Jdgs, Figs, OvKfacs)
        ReDim Dtab(46, 20)
        For I = 0 To 46
            For K = 0 To 20
                Dtab(I, K) = ""
            Next
        Next
        Rows = Figs + OvKfacs
        Dtab(1, 1) = "Raw marks sheet" : Dtab(1, 2) = CStr(Jdgs) : Dtab(1, 3) = CStr(Rows) : Dtab(1, 4) = "1"
        PtN = RawShtInf(0, 6)
        Dtab(2, 1) = Trim(Strings.Left(PtN, 3)) : Dtab(2, 2) = Trim(Mid(PtN, 6))
        Dtab(2, 3) = GetX("pilot" & Format(PilotNumber, "000") & "_nat")
        Dtab(2, 4) = GetX("pilot" & Format(PilotNumber, "000") & "_actype")
        Dtab(2, 5) = GetX("pilot" & Format(PilotNumber, "000") & "_acreg")
        Dtab(3, 1) = LevShToLong(Mid(RawShtInf(0, 5), 1, 3)) : Dtab(3, 2) = Lab_Seq.Text
        Dtab(4, 1) = GetX("admin_title") : Dtab(4, 2) = GetX("admin_place") : Dtab(4, 3) = GetX("admin_dates")
        Dtab(5, 1) = Trim(GetX("officer_cjname1") & " " & GetX("officer_cjname2")) : Dtab(5, 2) = GetX("officer_cjnat")
        Dtab(6, 1) = "Fig" : Dtab(6, 2) = "K"
        If RawShtInf(0, 11) = "K2" And RawShtInf(0, 8) <> "3" Then Dtab(6, 3) = "SF"
        For K = 1 To Jdgs
            Jn = RawShtInf(1, K)
            If Val(Strings.Left(Jn, 2)) = CJnum Then Dtab(6, 3 + K) = "CJ" Else Dtab(6, 3 + K) = "J" & Val(Strings.Left(Jn, 2))
            If FPsetting = 4 And Val(Strings.Left(Jn, 2)) = Val(Strings.Left(J15_FP4, 2)) Then Dtab(6, 3 + K) = "CHZ"
            If Len(Jn) > 9 Then Dtab(5, 3 + K) = Dtab(6, 3 + K) & " " & Trim(Mid(Jn, 4, Len(Jn) - 9)) & ", "
            Dtab(27, 3 + K) = Dtab(6, 3 + K)
        Next
        Dtab(27, 1) = "Judge" : Dtab(6, 19) = "Average" : Dtab(6, 20) = "Weighted"
        For I = 1 To Rows
            Dtab(6 + I, 1) = RwMkTable(1, I) : Dtab(6 + I, 2) = RwMkTable(2, I)
            If Dtab(6, 3) > "" And I <= Figs Then Dtab(6 + I, 3) = Trim(RawShtInf(5, I))
            For K = 1 To Jdgs
                Dtab(6 + I, 3 + K) = RwMkTable(2 + K, I)
            Next
            Dtab(6 + I, 19) = RwMkTable(Jdgs + 3, I) : Dtab(6 + I, 20) = RwMkTable(Jdgs + 4, I)
        Next
        PenaltiesLabel()
        Dtab(30, 1) = "Penalties" : Dtab(30, 2) = "No." : Dtab(30, 3) = "Each" : Dtab(30, 4) = "Total"
        K = 31
        For I = 4 To 15
            If I > 12 And I < 15 Then Continue For
            If RawShtInf(2, I) > "" Then
                Dtab(K, 1) = RawShtInf(2, I)
                If I <= 11 Then
                    Dtab(K, 2) = PenCell("P" & Format(I - 3, "00"), 20 + I)
                    Dtab(K, 3) = RawShtInf(3, I)
                    Dtab(K, 4) = CStr(Val(Dtab(K, 2)) * Val(RawShtInf(3, I)))
                ElseIf I = 12 Then
                    Dtab(K, 2) = PenCell("T9m", 32) & ":" & PenCell("T9s", 32).PadLeft(2, "0"c)
                Else
                    Dtab(K, 2) = PenCell("T10", 33)
                End If
                K += 1
            End If
        Next
        Dtab(K, 1) = "Total penalties awarded:" : Dtab(K, 4) = CStr(TtlPen)
        Dtab(42, 1) = "Total K:" : Dtab(42, 2) = CStr(TtPK)
        Dtab(43, 1) = "Raw equiv. score total " : Dtab(43, 2) = Format(TtlEqM, Df2)
        Dtab(44, 1) = "Penalties:" : Dtab(44, 2) = Format(TtlPen, Df2)
        Dtab(45, 1) = "Final score:" : Dtab(45, 2) = Format(TtlEqM - TtlPen, Df2)
        Dtab(46, 1) = "Marks are averaged as raw marks; the FairPlay results may differ."
        Dtab(46, 2) = "Chief Judge's signature: ...................................."
        Dtab(46, 3) = ""
        CJ_OK = True
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' One sheet per pilot: the heading, a grid of the judges' marks per figure, penalties, totals
        Dim G As Graphics = e.Graphics
        Dim X As Integer = e.MarginBounds.Left
        Dim Y As Integer = e.MarginBounds.Top
        Dim I, K, Jdgs, ColW As Integer
        ' PSelected holds the pilots to print (one, or a batch from Frm_RawMarkSheets), a page each
        PilotNumber = PSelected(Pprint)
        SetRawShtInf(SequenceNumber, PilotNumber)
        Dim z As String = GetX("disqual" & Format(SequenceNumber, "00") & "_p" & Format(PilotNumber, "000"))
        Dim Dq As Boolean = z > "" AndAlso Val(Strings.Left(z, 2)) <= 20
        MakeDataTable(Pprint)
        Jdgs = Val(Dtab(1, 2))
        ColW = Math.Min(55, (e.MarginBounds.Width - 200) \ Math.Max(Jdgs + 2, 1))
        G.DrawString(Dtab(4, 1) & "  " & Dtab(4, 2) & "  " & Dtab(4, 3), FntArial_09B, Brushes.Black, X, Y) : Y += 20
        G.DrawString(Dtab(1, 1) & ":  " & Dtab(2, 1) & "  " & Dtab(2, 2) & "  " & Dtab(2, 3) & "  " &
                     Dtab(2, 4) & " " & Dtab(2, 5), FntArial_09B, Brushes.Black, X, Y) : Y += 18
        G.DrawString(Dtab(3, 1) & ",  " & Dtab(3, 2), FntArial_09R, Brushes.Black, X, Y) : Y += 18
        G.DrawString("Chief Judge: " & Dtab(5, 1), FntArial_08R, Brushes.Black, X, Y) : Y += 22
        For K = 1 To 3
            G.DrawString(Dtab(6, K), FntArial_08B, Brushes.Black, X + (K - 1) * 40, Y)
        Next
        For K = 4 To 3 + Jdgs
            G.DrawString(Dtab(6, K), FntArial_08B, Brushes.Black, X + 120 + (K - 4) * ColW, Y)
        Next
        G.DrawString(Dtab(6, 19), FntArial_08B, Brushes.Black, X + 120 + Jdgs * ColW, Y)
        G.DrawString(Dtab(6, 20), FntArial_08B, Brushes.Black, X + 120 + (Jdgs + 1) * ColW + 10, Y)
        Y += 16
        For I = 7 To 6 + Val(Dtab(1, 3))
            G.DrawLine(Pens.LightGray, X, Y - 1, e.MarginBounds.Right, Y - 1)
            For K = 1 To 3
                G.DrawString(Dtab(I, K), FntArial_09R, Brushes.Black, X + (K - 1) * 40, Y)
            Next
            For K = 4 To 3 + Jdgs
                G.DrawString(Dtab(I, K), FntArial_09R, Brushes.Black, X + 120 + (K - 4) * ColW, Y)
            Next
            G.DrawString(Dtab(I, 19), FntArial_09R, Brushes.Black, X + 120 + Jdgs * ColW, Y)
            G.DrawString(Dtab(I, 20), FntArial_09R, Brushes.Black, X + 120 + (Jdgs + 1) * ColW + 10, Y)
            Y += 18
        Next
        Y += 12
        For I = 30 To 41
            If Dtab(I, 1) > "" Then
                ' the penalty lines without their "P01 " numbers, as on the screen
                If I > 30 And Len(Dtab(I, 1)) > 4 And Dtab(I, 1) <> "Total penalties awarded:" Then
                    G.DrawString(Trim(Mid(Dtab(I, 1), 4)), FntArial_08R, Brushes.Black, X + 10, Y)
                Else
                    G.DrawString(Dtab(I, 1), FntArial_08R, Brushes.Black, X, Y)
                End If
                For K = 2 To 4
                    G.DrawString(Dtab(I, K), FntArial_08R, Brushes.Black, X + 200 + (K - 2) * 60, Y)
                Next
                Y += 15
            End If
        Next
        Y += 10
        If Dq Then
            G.DrawString("Pilot disqualified: " & Mid(z, 3), FntArial_09B, Brushes.Red, X, Y) : Y += 18
        End If
        For I = 42 To 45
            G.DrawString(Dtab(I, 1), FntArial_09R, Brushes.Black, X, Y)
            G.DrawString(Dtab(I, 2), FntArial_09B, Brushes.Black, X + 200, Y)
            Y += 17
        Next
        Y += 10
        G.DrawString(Dtab(46, 1), FntArial_08I, Brushes.Black, X, Y) : Y += 15
        G.DrawString(Dtab(46, 2), FntArial_08R, Brushes.Black, X, Y)
        Pprint += 1
        e.HasMorePages = Pprint <= UBound(PSelected) AndAlso PSelected(Pprint) > 0
        If e.HasMorePages Then PageCount += 1 ' the preview turns its pages up to PageCount
    End Sub

End Class
