' Menu and context-menu handlers for one pilot's mark sheet. They swap two judges' marks, reload
' marks through a swap dialog, clear the sheet and its stored lines, toggle display and read-back
' flags, set the print copy count and apply sequence locking. Mark boxes are reached through
' TB_Ctrls by names built from a letter (F flight, K known, P or T pen), a two-digit figure number
' and "J" plus the judge number. Flag handlers edit the Flags string by position between GetxFlags
' and PutxFlags, then call DoFlagSettings. Edits set IsUpdated and enable Ctx_Save, and SeqLock
' disables the editing commands while the sequence is locked.
Partial Class Frm_PilotMarkSheet
    Inherits System.Windows.Forms.Form

    Public WithEvents Lab_Seq As Label


    Private Sub Btn_SwapJ_Click(sender As Object, e As EventArgs) Handles Menu_SwapJudges.Click, Ctx_SwapJudges.Click
        Frm_PilotJudgeSwap.ShowDialog()

        ' The dialog returns the two chosen judges in JudgeSwap(1) and JudgeSwap(2); a blank entry
        ' means no swap was picked.
        If JudgeSwap(1) = "" Or JudgeSwap(2) = "" Then Exit Sub

        Dim NoFlts, NoKnos, JudgNo1, JudgNo2, jloop As Integer
        Dim TB_Cr0, TB_Cr1, Tb_Flt, Tb_Kno As String

        NoFlts = RawShtInf(0, 1)
        NoKnos = RawShtInf(0, 2)
        JudgNo1 = Val(JudgeSwap(1))
        JudgNo2 = Val(JudgeSwap(2))

        ' Row 1 holds the first judge's marks and row 2 the second's. Columns 1 to NoFlts hold
        ' flights and the knowns follow. With NoFlts = 10, known figure 3 lands in column 13.
        Dim PilMarks(2, NoFlts + NoKnos) As String
        Dim PilX, UB As Integer

        UB = TB_Ctrls.Count
        For jloop = 1 To UB
            TB_Cr0 = TB_Ctrls(jloop).name
            ' A box name such as "K03J05" is parsed by position: character 1 gives the type,
            ' characters 2-3 the figure, and characters 5-6 the judge. The figure text is added to
            ' PilX numerically, so "03" + 10 gives 13.
            If Mid(TB_Cr0, 1, 1) = "F" Then
                PilX = 0 'Flight
            Else
                PilX = NoFlts 'Known
            End If
            If Val(Mid(TB_Cr0, 5, 2)) = JudgNo1 Then
                PilMarks(1, Mid(TB_Cr0, 2, 2) + PilX) = TB_Ctrls(jloop).text
            ElseIf Val(Mid(TB_Cr0, 5, 2)) = JudgNo2 Then
                PilMarks(2, Mid(TB_Cr0, 2, 2) + PilX) = TB_Ctrls(jloop).text
            End If
        Next jloop

        Dim SwapUB As Integer = UBound(PilMarks, 2)

        ' The loop runs to NoFlts + NoKnos, and each If keeps its own range. Target names use the
        ' JudgeSwap text exactly as entered, so it must match the judge part of the box names,
        ' whereas collection above compared values with Val.
        For jloop = 1 To SwapUB
            If jloop <= NoFlts Then
                Tb_Flt = "F" & Format(jloop, "00") & "J" & JudgeSwap(1)
                Tb_Kno = "F" & Format(jloop, "00") & "J" & JudgeSwap(2)
                ' The marks are crossed over: the second judge's marks go into the first judge's
                ' boxes, and the first judge's marks into the second's.
                TB_Ctrls(Tb_Flt).text = PilMarks(2, jloop)
                TB_Ctrls(Tb_Kno).text = PilMarks(1, jloop)
            End If
            If jloop <= NoKnos Then
                TB_Cr0 = "K" & Format(jloop, "00") & "J" & JudgeSwap(1)
                TB_Cr1 = "K" & Format(jloop, "00") & "J" & JudgeSwap(2)
                TB_Ctrls(TB_Cr0).text = PilMarks(2, jloop + NoFlts)
                TB_Ctrls(TB_Cr1).text = PilMarks(1, jloop + NoFlts)
            End If
        Next

        ' The swap only changes the screen, so it is flagged as unsaved until the user saves.
        IsUpdated = True
        Ctx_Save.Enabled = True
        Btn_NextPilot.Focus()

    End Sub

    Private Sub Btn_SwapMarksP_Click(sender As Object, e As EventArgs) Handles Menu_SwapPilots.Click, Ctx_SwapPilots.Click
        'Larger scope pilot-to-pilot mark swapper.

        Dim TB_Cx0, PilMark As String
        Dim PilLoop, JLKs, FNOs, KNOs As Integer
        Dim MrkOffset1, MrkOffset2, MrkOffset3, PilNum_T, SeqNum As Integer

        ' The routine reloads the boxes from stored data and then saves, so any unsaved edits
        ' would be replaced; it refuses to run until they are saved.
        If IsUpdated = True Then
            Msg_Text = "Unable to proceed...!"
            Msg_Text += "¦This pilots marks have changed and must be Saved first."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        Frm_PilotMarksSwap.ShowDialog()
        ' PmarkSwap is set by the dialog and is True only when a swap was confirmed.
        If PmarkSwap = False Then Exit Sub

        'Get pilot's existing marks onto clean RawShtInf and PilotMarks.
        GetPilotMarks() : PilotNumber = PilotNumber

        'Check this pilot's marks data for blanks to fill in.
        MrkOffset1 = Val(RawShtInf(0, 1)) 'Offset for knowns paste.
        ' RawShtInf(0,1) bounds the flight loop and RawShtInf(0,2) bounds the known loop below.
        MrkOffset2 = Val(RawShtInf(0, 2))
        FNOs = Val(RawShtInf(0, 3)) : KNOs = Val(RawShtInf(0, 4)) 'Number of flights and knowns.
        PilNum_T = Val(RawShtInf(0, 0)) 'Mark data block count.

        For PilLoop = 1 To PilNum_T 'Mark blocks = Flights + Knowns + topline = blank boxes = "X" V.1.2799+.
            'PilNum = 1st-byte Pilot ID.
            MrkOffset3 = Val(Mid(RawShtInf(1, PilLoop), 1, 2))
            ' A pilot ID of 50 is read from PilotMarks row 15.
            If MrkOffset3 = 50 Then MrkOffset3 = 15
            For JLKs = 1 To MrkOffset1 'Flights
                ' The judge part of the box name is the first two characters of this mark block.
                TB_Cx0 = "F" & Format(JLKs, "00") & "J" & Strings.Left(RawShtInf(1, PilLoop), 2)
                PilMark = PilotMarks(MrkOffset3, JLKs)
                ' A stored "HZ" becomes "CHZ" in two cases: for block number RawShtInf(0,1) when
                ' FPsetting is 2, or for the last block when FPsetting is 4. FileMarkGet then
                ' turns the stored code into display text.
                If PilMark = "HZ" Then 'Ditto Pen Line.
                    If FPsetting = 2 And PilLoop = Val(RawShtInf(0, 1)) Then
                        PilMark = "CHZ"
                    ElseIf FPsetting = 4 And PilLoop = PilNum_T Then
                        PilMark = "CHZ"
                    End If
                End If
                TB_Ctrls(TB_Cx0).Text = FileMarkGet(PilMark)
            Next
            For JLKs = 1 To MrkOffset2 'Knowns
                TB_Cx0 = "K" & Format(JLKs, "00") & "J" & Strings.Left(RawShtInf(1, PilLoop), 2)
                ' Known marks are stored from PilotMarks column 21 onward.
                PilMark = PilotMarks(MrkOffset3, 20 + JLKs)
                If PilMark = "HZ" Then 'Ditto Pen Line.
                    If FPsetting = 2 And PilLoop = Val(RawShtInf(0, 1)) Then
                        PilMark = "CHZ"
                    ElseIf FPsetting = 4 And PilLoop = PilNum_T Then
                        PilMark = "CHZ"
                    End If
                End If
                TB_Ctrls(TB_Cx0).Text = FileMarkGet(PilMark)
            Next
        Next

        'Get Pen data into text boxes.
        For JLKs = 1 To 10
            ' Values 1 to 8 build names P01 to P08, 9 builds T09, and 10 is bumped to 12 to build
            ' T12. If T12 is found it is reset to 10, so its value comes from column 33. The loop
            ' ends after this pass either way.
            If JLKs = 10 Then JLKs = 12
            If JLKs <= 8 Then TB_Cx0 = "P" Else TB_Cx0 = "T"
            TB_Cx0 &= Format(JLKs, "00")
            ' Only controls placed directly on the form are searched. A name with no matching
            ' control leaves its pen value unwritten.
            For Each x As Control In Me.Controls
                If x.Name = TB_Cx0 Then
                    If JLKs = 12 Then JLKs = 10
                    PilMark = PilotMarks(1, 23 + JLKs)
                    ' Blank markers show as an empty box; any other value is reduced with Val to
                    ' its number.
                    If PilMark = "Blk" Or PilMark = "   " Or PilMark = "" Then PilMark = "" Else PilMark = Val(PilMark)
                    TB_Ctrls(TB_Cx0).Text = PilMark
                    Exit For
                End If
            Next
        Next

        'Need to update marks displayed.
        PmarkSwap = False 'Reset.
        ' The sequence number is read from characters 4-5 of the sequence label.
        SeqNum = Val(Mid(Lab_Seq.Text, 4, 2)) 'Get a 'traced' seq number.

        'Save new data - don't reset top data, but update down below.
        Btn_SaveAndClose_Click(sender, e)

        'Reload RawShtData and then reposition check box locations onto display.
        SetRawShtInf(SeqNum, PilotNumber)
        ' The position is moved back by 70 and 35 before the form load routine realigns the
        ' display.
        Xloc = Xloc - 70 : Yloc = Yloc - 35 'Restore and tweak the correct position.
        Frm_MarksEntry_Load(sender, e) 'New data ins and align.

    End Sub

    Private Sub Btn_ClearSheet_Click(sender As Object, e As EventArgs) Handles Menu_Clear.Click, Ctx_Clear.Click
        'Delete ALL pilot marks from this pilot's sheet.
        Dim ML_Loop, Tx_Ln As Integer

        Msg_Text = "Please be VERY careful here...!"
        Msg_Text += "¦This will permanently delete all of the marks from this Pilot's"
        Msg_Text += "¦sheet and update the contest database accordingly."
        Msg_Text += "¦¦Click 'Yes' ONLY if you are certain that you want to proceed."
        Msg_BtnTxt = "Yes - clear the marks!¦No, leave it unchanged"
        Msg_BtnDlg = "YN"
        Msg_Type = "E"
        ' Nothing is changed unless the user picks the "Yes" button.
        If ShowMessage(Me) <> "Y" Then Exit Sub

        Tx_Ln = TB_Ctrls.Count
        For ML_Loop = 1 To Tx_Ln
            ' Every collected box is emptied, including the pen boxes.
            TB_Ctrls(ML_Loop).text = ""
        Next

        'Erase the contest database as well.
        DeletePilotMarksData(SequenceNumber, PilotNumber)
        Ctx_Save.Enabled = False
        IsUpdated = False


    End Sub

    ''' <summary>
    ''' Removes every line of DraratiaCtx that starts with this sequence and pilot key, then writes the
    ''' file.
    ''' </summary>
    Private Sub DeletePilotMarksData(SeqNo As Integer, PilNo As Integer)

        Dim B4, Boxes As Integer
        Dim MrkLkUp As String
        ' The key is a prefix; sequence 3 and pilot 7 give "<marks_03p007".
        MrkLkUp = "<marks_" & SeqNo.ToString.PadLeft(2, "0") & "p" & PilNo.ToString.PadLeft(3, "0")

        Do Until InStr(DraratiaCtx, MrkLkUp) = 0
            B4 = InStr(DraratiaCtx, MrkLkUp)
            ' The end point is the next line break plus 2, so the CR LF pair is removed with the
            ' line. The search repeats until no line carries the key.
            Boxes = InStr(B4, DraratiaCtx, vbNewLine) + 2
            DraratiaCtx = DraratiaCtx.Remove(B4 - 1, Boxes - B4)
        Loop
        SaveCtxFile()

    End Sub

    Private Sub Btn_Help_Click(sender As Object, e As EventArgs) Handles Menu_Info.Click, Ctx_Instructions.Click
        ShowHelpPage(Name.ToString)
    End Sub

    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Defaults.Click, Ctx_ContestSettings.Click
        Frm_UserSettings.ShowDialog()
        DoFlagSettings()
    End Sub

    Private Sub Output_NoPens_Click(sender As Object, e As EventArgs) Handles Output_NoPens.Click, Menu_ZeroPens.Click, Ctx_ZeroPens.Click
        SetNoPenalties()
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Margins.Click, Ctx_PrintPageSizeAndMargins.Click
        Frm_MainForm.PageSetUpForPrinting(e, New EventArgs())
    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles Menu_Logo.Click, Ctx_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub Menu_Flags_Click(sender As Object, e As EventArgs) Handles Menu_Flags.Click, Ctx__Flags.Click
        NatFlag_OnOrOff()
        DoFlagSettings()
    End Sub

    Private Sub TS_EntryVoice_Click(sender As Object, e As EventArgs) Handles Menu_MarksEntryReadBack.Click, Ctx_MarksEntryReadBack.Click
        Dim Chk As String
        GetxFlags()
        ' Position 77 holds the entry read-back switch and position 76 the review read-back
        ' switch. Turning either one on turns the other off, while turning one off leaves the
        ' other as it was.
        Chk = Mid(Flags, 77, 1)
        If Chk = "Y" Then
            Mid(Flags, 77, 1) = "N"
        Else
            Mid(Flags, 77, 1) = "Y" : Mid(Flags, 76, 1) = "N"
        End If
        PutxFlags()
        DoFlagSettings()
    End Sub

    Private Sub TS_MarksReadBack_Click(sender As Object, e As EventArgs) Handles Menu_MarksReviewReadBack.Click, Ctx_MarksReviewReadBack.Click
        Dim Chk As String
        GetxFlags()
        Chk = Mid(Flags, 76, 1)
        If Chk = "Y" Then
            Mid(Flags, 76, 1) = "N"
        Else
            Mid(Flags, 76, 1) = "Y" : Mid(Flags, 77, 1) = "N"
        End If
        PutxFlags()
        DoFlagSettings()
    End Sub

    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles Menu_Highlight.Click, Ctx_Highlight.Click
        Highlighter_Setting()
        DoFlagSettings()
    End Sub

    Private Sub Menu_Photo_Click(sender As Object, e As EventArgs) Handles Menu_Photo.Click, Ctx_Photo.Click
        Photo_OnOrOff()
        DoFlagSettings()
    End Sub

    Private Sub BatchPrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_Batch.Click, Ctx_BatchPrintToolStripMenuItem.Click
        Frm_RawMarkSheets.ShowDialog()
        ' After batch printing, the selection list is reset to one entry holding the current
        ' pilot.
        ReDim PSelected(1)
        PSelected(1) = Val(PilotNumber)
    End Sub

    Private Sub DisqualifyPilot_Click(sender As Object, e As EventArgs) Handles Menu_Disqual.Click, Ctx_DisqualifyPilot.Click
        ' The pilot number is taken from characters 8-12 of the header text.
        PilotNumber = Val(Mid(HdrStrip_PilotDetails.Text, 8, 5))
        Frm_PilotDisqualify.NumFigs = FigCount : Frm_PilotDisqualify.SeqToUse = Strings.Left(Lab_Seq.Text, 5)
        Frm_PilotDisqualify.ShowDialog()
        GetPilotMarks() 'Start. 10.8.20.
        ShowDisqual() 'End. 10.8.20.
        ' Mark text boxes are brought in front of whatever ShowDisqual placed on the panel.
        For Each ctl In Pan_Marks.Controls
            If TypeOf (ctl) Is TextBox Then
                Dim txtbx = CType(ctl, TextBox)
                txtbx.BringToFront()
            End If
        Next
        SetLockImage(Pbx_Lock) 'NOP. 10.8.20. Put back in. 
        SeqLock() 'NOP. 10.8.20. Put back in. 
    End Sub

    Private Sub ToolStrip_ScoreAdjustment_Click(sender As Object, e As EventArgs) Handles Ctx_ScoreAdjustment.Click
        ScoreFactors_Show(Me)
    End Sub

    Private Sub Output_Copies_Click(sender As Object, e As EventArgs) Handles Output_Copies.Click
        Pan_Copies.Location = New Drawing.Point(Panel_Pens.Left + 64, Panel_Pens.Height - 49)
        Pan_Copies.Visible = True : Pan_Copies.BringToFront()
        OutputList.Enabled = False
    End Sub

    Private Sub Btn_CopiesClose_Click(sender As Object, e As EventArgs) Handles Btn_CopiesClose.Click
        Pcopies = NUD_Copies.Value
        GetxFlags()
        ' The count is stored as one character offset by 31, so 2 copies is saved as Chr(33).
        Mid(Flags, 64, 1) = Chr(Pcopies + 31) 'Always within 0 to 9 from control.
        PutxFlags() : SaveCtxFile()
        Output_Copies.Text = "Copies:            " & Pcopies.ToString
        Pan_Copies.Visible = False : OutputList.Enabled = True
    End Sub

    Private Sub KeyboardOperation_Click(sender As Object, e As EventArgs) Handles Menu_Keyboard.Click, Ctx_KeyboardOperation.Click
        ' Xloc and Yloc are set before the dialog opens, placing it 75 right of the form and 355
        ' above its bottom edge.
        Xloc = Me.Location.X + 75 : Yloc = Me.Location.Y + Height - 355 'Pop-up - push up menu by 3 lines.
        Frm_KeyMarkSettings.ShowDialog() : GetKeyboardDataFile()
    End Sub

    Private Sub SequenceLocking_Click(sender As Object, e As EventArgs) Handles Menu_Locking.Click, Ctx_SequenceLocking.Click
        Xloc = Me.Location.X : Yloc = Me.Location.Y
        Frm_SequenceLocking.ShowDialog()
        SeqLock()
    End Sub


    Private Sub LockBtn_SetImage() Handles Me.Shown
        SetLockImage(Pbx_Lock)
    End Sub

    Private Sub LockBtn_FlipStatus()
        '2018.2
        FlipSequenceLock()
        ' The returned image state decides Slock here, though SeqLock then reads Slock again from
        ' the contest settings.
        If SetLockImage(Pbx_Lock) = True Then
            Slock = "Y"
        Else
            Slock = "N"
        End If
        SeqLock()
    End Sub

    Private Sub SeqLock()
        'Intelligence in here to manage sequence locking using Slock - to be established from contest ini.
        Slock = GetX("seq" & SequenceNumber.ToString.PadLeft(2, "0") & "_lock")
        Lab_Seq.Location = New Drawing.Point(7, 28)
        If Slock = "Y" Then
            ' While locked, the menu and context commands that change marks are disabled, along
            ' with the save item.
            Menu_ZeroPens.Enabled = False : Menu_Clear.Enabled = False : Menu_SwapJudges.Enabled = False
            Menu_SwapPilots.Enabled = False : Menu_Disqual.Enabled = False
            Ctx_ZeroPens.Enabled = False : Ctx_Clear.Enabled = False : Ctx_SwapJudges.Enabled = False
            Ctx_SwapPilots.Enabled = False : Ctx_Save.Enabled = False
        Else
            Menu_ZeroPens.Enabled = True : Menu_Clear.Enabled = True : Menu_SwapJudges.Enabled = True
            Menu_SwapPilots.Enabled = True : Menu_Disqual.Enabled = True
            Ctx_ZeroPens.Enabled = True : Ctx_Clear.Enabled = True : Ctx_SwapJudges.Enabled = True
            Ctx_SwapPilots.Enabled = True
            ' When unlocked, save is enabled only if there are unsaved edits. The pen (P) and T
            ' boxes are made editable again.
            If IsUpdated = True Then Ctx_Save.Enabled = True Else Ctx_Save.Enabled = False

            Dim TB_Find As String
            Dim TB_Loop As Integer
            Dim TB_Cnt As Integer = TB_Ctrls.Count
            For TB_Loop = 1 To TB_Cnt
                TB_Find = Strings.Left(TB_Ctrls(TB_Loop).name, 1)
                If TB_Find = "P" Or TB_Find = "T" Then TB_Ctrls(TB_Loop).ReadOnly = False
            Next
        End If


    End Sub


End Class
