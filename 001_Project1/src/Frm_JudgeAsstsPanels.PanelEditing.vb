Partial Public Class Frm_JudgeAsstsPanels
    Inherits System.Windows.Forms.Form

    ' Panel editing: the three lists, their buttons, drag and drop and the timers.
    ' LstV_JdgReg columns: name, nation, register number.  LstV_AstReg: name, register number, nation.
    ' LstV_JdgSeq columns: 0 judge number, 1 "Judge n", 2 name (" - C/J" for the Chief Judge),
    '   3 nation, 4 Scoring or N/scoring, 5 assistant number, 6 assistant name, 7 assistant nation.

#Region "Panel lines"

    ''' <summary>
    ''' A panel line counts as used when its judge-number column holds anything but blanks; the
    ''' other columns are not looked at, so the assistant columns alone never make a line used.
    ''' </summary>
    Private Function PanelLineUsed(ByVal Ln As Integer) As Boolean
        Return Trim(LstV_JdgSeq.Items(Ln).SubItems(0).Text) > ""
    End Function

    Private Function FirstEmptyPanelLine() As Integer
        Dim Ln As Integer
        For Ln = 0 To LstV_JdgSeq.Items.Count - 1
            If Not PanelLineUsed(Ln) Then Return Ln
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Puts the registered judge at RegItem of LstV_JdgReg onto panel line Ln and takes it out of
    ''' the register list. The Contest Chief Judge gets the " - C/J" suffix, with the status the
    ''' sequence's FairPlay setting asks for; every other judge starts as Scoring.
    ''' </summary>
    Private Sub JudgeToPanel(ByVal RegItem As Integer, ByVal Ln As Integer)
        ' Column 2 of the register list is the register number, which becomes the judge number in
        ' panel column 0.
        Dim JN As String = LstV_JdgReg.Items(RegItem).SubItems(2).Text
        Dim Jname As String = LstV_JdgReg.Items(RegItem).Text
        Dim Jstat As String = "Scoring"
        ' The suffix is given only while a Contest Chief Judge is set and no alternate is shown in
        ' Lab_AltCJ; for example with CCJ 7, judge "7" and an empty Lab_AltCJ, the name gets " -
        ' C/J" and, when FPsetting is 2, the status is N/scoring.
        If Val(JN) = CCJ And CCJ > 0 And Lab_AltCJ.Text = "" Then
            Jname &= " - C/J"
            If FPsetting = 2 Then Jstat = "N/scoring"
        End If
        With LstV_JdgSeq.Items(Ln)
            .SubItems(0).Text = JN
            .SubItems(1).Text = "Judge " & (Ln + 1)
            .SubItems(2).Text = Jname
            .SubItems(3).Text = LstV_JdgReg.Items(RegItem).SubItems(1).Text
            .SubItems(4).Text = Jstat
        End With
        ' The item is removed only after its texts are copied; later items of LstV_JdgReg move up
        ' one index, so callers must not reuse old indexes after this call.
        LstV_JdgReg.Items(RegItem).Remove()
        IsUpdated = True
    End Sub

    ''' <summary>
    ''' The assistant's register item (name, register number, nation) is copied into panel columns 5
    ''' to 7 in the order number, name, nation, then removed from the assistants' list.
    ''' </summary>
    Private Sub AsstToPanel(ByVal AstItem As Integer, ByVal Ln As Integer)
        ' An assistant already on the line is sent back to the assistants' list first, so
        ' replacing one never loses it.
        If Trim(LstV_JdgSeq.Items(Ln).SubItems(5).Text) > "" Then AsstOffPanel(Ln)
        With LstV_JdgSeq.Items(Ln)
            .SubItems(5).Text = LstV_AstReg.Items(AstItem).SubItems(1).Text
            .SubItems(6).Text = LstV_AstReg.Items(AstItem).Text
            .SubItems(7).Text = LstV_AstReg.Items(AstItem).SubItems(2).Text
        End With
        LstV_AstReg.Items(AstItem).Remove()
        IsUpdated = True
    End Sub

    ''' <summary>The assistant of panel line Ln goes back to the assistants' list.</summary>
    Private Sub AsstOffPanel(ByVal Ln As Integer)
        ' The item is rebuilt from AsstsReg by register number (row 0 the name, row 1 the nation),
        ' which gives the list's column order name, register number, nation.
        Dim AN As String = Trim(LstV_JdgSeq.Items(Ln).SubItems(5).Text)
        ' With no assistant on the line nothing is added and IsUpdated is left unchanged.
        If AN = "" Then Exit Sub
        With LstV_AstReg.Items.Add(AsstsReg(0, Val(AN)))
            .SubItems.Add(AN)
            .SubItems.Add(AsstsReg(1, Val(AN)))
        End With
        ' Only the assistant columns are cleared; the judge on the line stays.
        For Col As Integer = 5 To 7
            LstV_JdgSeq.Items(Ln).SubItems(Col).Text = ""
        Next
        IsUpdated = True
    End Sub

    ''' <summary>The judge (and assistant) of panel line Ln go back to the registered lists.</summary>
    Private Sub JudgeOffPanel(ByVal Ln As Integer)
        Dim JN As String = Trim(LstV_JdgSeq.Items(Ln).SubItems(0).Text)
        ' An empty line returns at once, so callers can run this on every line.
        If JN = "" Then Exit Sub
        ' The assistant goes back first, so a judge never leaves an assistant on an otherwise
        ' empty line.
        AsstOffPanel(Ln)
        ' An alternate Chief Judge taken off the panel is no longer the alternate.
        If LstV_JdgSeq.Items(Ln).SubItems(2).Text.EndsWith(" - C/J") And Val(JN) <> CCJ Then Lab_AltCJ.Text = ""
        ' The name comes from JudgeReg and not from the panel, so the " - C/J" suffix is not
        ' carried back to the register list; the columns follow its order name, nation, register
        ' number.
        With LstV_JdgReg.Items.Add(JudgeReg(0, Val(JN)))
            .SubItems.Add(JudgeReg(1, Val(JN)))
            .SubItems.Add(JN)
        End With
        ' Columns 5 to 7 were already cleared by AsstOffPanel, so the whole line is now empty.
        For Col As Integer = 0 To 4
            LstV_JdgSeq.Items(Ln).SubItems(Col).Text = ""
        Next
        IsUpdated = True
    End Sub

    ''' <summary>Swaps two panel lines; each keeps its own "Judge n" position text.</summary>
    Private Sub SwapPanelLines(ByVal L1 As Integer, ByVal L2 As Integer)
        Dim Tx As String
        ' Equal or out-of-range lines do nothing; JAmax bounds the panel, and a DropIndex of -1
        ' from a drop on empty space ends here.
        If L1 = L2 Or L1 < 0 Or L2 < 0 Or L1 >= JAmax Or L2 >= JAmax Then Exit Sub
        ' Every column except 1 is swapped, so judge, status and assistant move together while
        ' "Judge n" belongs to the position.
        For Col As Integer = 0 To 7
            If Col <> 1 Then
                Tx = LstV_JdgSeq.Items(L1).SubItems(Col).Text
                LstV_JdgSeq.Items(L1).SubItems(Col).Text = LstV_JdgSeq.Items(L2).SubItems(Col).Text
                LstV_JdgSeq.Items(L2).SubItems(Col).Text = Tx
            End If
        Next
        For Each Ln As Integer In New Integer() {L1, L2}
            If PanelLineUsed(Ln) Then
                LstV_JdgSeq.Items(Ln).SubItems(1).Text = "Judge " & (Ln + 1)
            Else
                LstV_JdgSeq.Items(Ln).SubItems(1).Text = ""
            End If
        Next
        IsUpdated = True
    End Sub

    ''' <summary>
    ''' Colours are rebuilt from the texts after each change; every cell is set back to white first,
    ''' so a highlight does not stay on a line a judge has left.
    ''' </summary>
    Private Sub SetJdgSeqColours()
        Dim Ln As Integer
        For Ln = 0 To LstV_JdgSeq.Items.Count - 1
            With LstV_JdgSeq.Items(Ln)
                ' Sub-item back colours only show when the item style is not used for them.
                .UseItemStyleForSubItems = False
                For Col As Integer = 0 To .SubItems.Count - 1
                    .SubItems(Col).BackColor = Color.White
                Next
                If PanelLineUsed(Ln) Then
                    ' MistyRose marks a non-scoring status and Aqua the Chief Judge's name, and
                    ' only on used lines.
                    If .SubItems(4).Text = "N/scoring" Then .SubItems(4).BackColor = Color.MistyRose
                    If .SubItems(2).Text.EndsWith(" - C/J") Then .SubItems(2).BackColor = Color.Aqua
                End If
            End With
        Next
        LstV_JdgSeq.Refresh()
    End Sub

    Private Sub RegJudgesToTop()
        ' EnsureVisible(0) needs an item at index 0, hence the count checks.
        If LstV_JdgReg.Items.Count > 0 Then LstV_JdgReg.EnsureVisible(0)
        If LstV_AstReg.Items.Count > 0 Then LstV_AstReg.EnsureVisible(0)
    End Sub

    ''' <summary>
    ''' Shows what the sequence's FairPlay setting asks of the Chief Judge (seqNN_fps: 1 and 4
    ''' scoring, 2 non-scoring, 3 raw marks).
    ''' </summary>
    Private Sub SetFPSinfo()
        ' Settings 1 and 4 give the same scoring text; 2 is non-scoring; 3 and any other value
        ' fall to the raw-mark text and an empty Chief Judge label.
        Select Case FPsetting
            Case 1, 4
                Lab_FPsetDesc.Text = "FairPlay with a scoring Chief Judge." & vbCrLf & "This sequence must have a scoring Chief Judge."
                Lab_ConCJscoring.Text = "(Scoring Judge)"
            Case 2
                Lab_FPsetDesc.Text = "FairPlay with a non-scoring Chief Judge." & vbCrLf & "This sequence must have a non-scoring Chief Judge."
                Lab_ConCJscoring.Text = "(Non-scoring Judge)"
            Case Else
                Lab_FPsetDesc.Text = "Raw mark scoring." & vbCrLf & "The Chief Judge can be Scoring or N/scoring."
                Lab_ConCJscoring.Text = ""
        End Select
    End Sub
#End Region

#Region "Selections"

    ''' <summary>
    ''' Used as the common tidy-up after each edit: with no selection ItemToMove is -1 and both add
    ''' buttons are off.
    ''' </summary>
    Private Sub Btn_ClearSelections_Click(sender As Object, e As EventArgs) Handles Btn_ClearSelections.Click
        LstV_JdgReg.SelectedItems.Clear()
        LstV_AstReg.SelectedItems.Clear()
        LstV_JdgSeq.SelectedItems.Clear()
        ItemToMove = -1
        Btn_JdgAdd.Enabled = False
        Btn_AddAsst.Enabled = False
        SetBtns_JdgSeqLast()
    End Sub

    Private Sub LstV_JdgSeq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_JdgSeq.SelectedIndexChanged
        ' ItemToMove is set only for a used line; selecting an empty line leaves it at -1, so the
        ' move, remove, status and assistant handlers do nothing.
        If LstV_JdgSeq.SelectedItems.Count > 0 AndAlso PanelLineUsed(LstV_JdgSeq.SelectedItems(0).Index) Then
            ItemToMove = LstV_JdgSeq.SelectedItems(0).Index
        Else
            ItemToMove = -1
        End If
        SetBtns_JdgSeqLast()
    End Sub

    Private Sub LstV_JdgReg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_JdgReg.SelectedIndexChanged
        ' Adding stays off while Slock is "Y".
        Btn_JdgAdd.Enabled = (LstV_JdgReg.SelectedItems.Count > 0 And Slock <> "Y")
    End Sub

    Private Sub LstV_AstReg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_AstReg.SelectedIndexChanged
        ' An assistant is added to the selected judge of the panel.
        Btn_AddAsst.Enabled = (LstV_AstReg.SelectedItems.Count > 0 And ItemToMove > -1 And Slock <> "Y")
    End Sub
#End Region

#Region "Buttons"

    Private Sub Btn_JdgAdd_Click(sender As Object, e As EventArgs) Handles Btn_JdgAdd.Click
        Dim Ln As Integer
        If LstV_JdgReg.SelectedItems.Count = 0 Then Exit Sub
        Ln = FirstEmptyPanelLine()
        ' With a full panel DoSound("wrong") is called and nothing moves.
        If Ln < 0 Then DoSound("wrong") : Exit Sub
        ' Only the first selected judge is added per click.
        JudgeToPanel(LstV_JdgReg.SelectedItems(0).Index, Ln)
        Btn_ClearSelections_Click(sender, e)
        SetJdgSeqColours()
    End Sub

    Private Sub Btn_AllocateAll_Click(sender As Object, e As EventArgs) Handles Btn_AllocateAll.Click
        Dim Ln, Lo As Integer
        ' Judges go onto the panel in register number order.
        Do While LstV_JdgReg.Items.Count > 0
            ' The loop ends when the register list is empty or the panel is full; any judges left
            ' over stay in the register list.
            Ln = FirstEmptyPanelLine()
            If Ln < 0 Then Exit Do
            ' Each pass finds the lowest register number, keeping the earlier item on a tie; with
            ' numbers 12, 3 and 7 the judges go on as 3, 7, then 12, and each placing removes one
            ' item so the loop ends.
            Lo = 0
            For i As Integer = 1 To LstV_JdgReg.Items.Count - 1
                If Val(LstV_JdgReg.Items(i).SubItems(2).Text) < Val(LstV_JdgReg.Items(Lo).SubItems(2).Text) Then Lo = i
            Next
            JudgeToPanel(Lo, Ln)
        Loop
        Btn_ClearSelections_Click(sender, e)
        SetJdgSeqColours()
    End Sub

    Private Sub Btn_JdgRemove_Click(sender As Object, e As EventArgs) Handles Btn_JdgRemove.Click
        ' ItemToMove is -1 unless a used panel line is selected.
        If ItemToMove < 0 Then Exit Sub
        JudgeOffPanel(ItemToMove)
        Btn_ClearSelections_Click(sender, e)
        SetJdgSeqColours()
    End Sub

    Private Sub Btn_ClearList_Click(sender As Object, e As EventArgs) Handles Btn_ClearList.Click
        ' JudgeOffPanel skips empty lines, so every line can be passed.
        For Ln As Integer = 0 To LstV_JdgSeq.Items.Count - 1
            JudgeOffPanel(Ln)
        Next
        ' JudgeOffPanel clears the alternate only when it comes off the panel, so it is cleared
        ' here as well.
        Lab_AltCJ.Text = ""
        Btn_ClearSelections_Click(sender, e)
        SetJdgSeqColours()
    End Sub

    Private Sub Btn_JdgUp_Click(sender As Object, e As EventArgs) Handles Btn_JdgUp.Click
        ' Below 1 covers the top line and no selection.
        If ItemToMove < 1 Then Exit Sub
        SwapPanelLines(ItemToMove, ItemToMove - 1)
        ' ItemToMove follows the judge to the new line, which is then selected.
        ItemToMove -= 1
        LstV_JdgSeq.Items(ItemToMove).Selected = True
        SetJdgSeqColours()
    End Sub

    Private Sub Btn_JdgDn_Click(sender As Object, e As EventArgs) Handles Btn_JdgDn.Click
        ' The last panel line, JAmax - 1, cannot move down.
        If ItemToMove < 0 Or ItemToMove >= JAmax - 1 Then Exit Sub
        SwapPanelLines(ItemToMove, ItemToMove + 1)
        ItemToMove += 1
        LstV_JdgSeq.Items(ItemToMove).Selected = True
        SetJdgSeqColours()
    End Sub

    ''' <summary>
    ''' One handler serves both buttons; sender decides the status, whatever the FairPlay setting.
    ''' </summary>
    Private Sub Btn_JdgAct_Click(sender As Object, e As EventArgs) Handles Btn_JdgAct.Click, Btn_JdgNotAct.Click
        If ItemToMove < 0 Then Exit Sub
        If sender Is Btn_JdgAct Then
            LstV_JdgSeq.Items(ItemToMove).SubItems(4).Text = "Scoring"
        Else
            LstV_JdgSeq.Items(ItemToMove).SubItems(4).Text = "N/scoring"
        End If
        IsUpdated = True
        SetJdgSeqColours()
    End Sub

    Private Sub Btn_AddAsst_Click(sender As Object, e As EventArgs) Handles Btn_AddAsst.Click
        ' An assistant needs both a selected panel judge and a selected assistant.
        If ItemToMove < 0 Or LstV_AstReg.SelectedItems.Count = 0 Then Exit Sub
        AsstToPanel(LstV_AstReg.SelectedItems(0).Index, ItemToMove)
        Btn_ClearSelections_Click(sender, e)
        SetJdgSeqColours()
    End Sub

    Private Sub Btn_AstRemove_Click(sender As Object, e As EventArgs) Handles Btn_AstRemove.Click
        If ItemToMove < 0 Then Exit Sub
        ' Only the assistant leaves; the judge stays on the line.
        AsstOffPanel(ItemToMove)
        Btn_ClearSelections_Click(sender, e)
        SetJdgSeqColours()
    End Sub
#End Region

#Region "Drag and drop"

    Private Sub LstV_MouseDown(sender As Object, e As MouseEventArgs)
        ' Only the left button starts a drag, and not while Slock is "Y".
        If e.Button = MouseButtons.Left And Slock <> "Y" Then
            DragSource = DirectCast(sender, ListView)
            ' The drag starts from the timer, once the click has selected the line.
            Timer_MouseDown.Start()
        End If
    End Sub

    Private Sub Timer_MouseDown_Tick(sender As Object, e As EventArgs) Handles Timer_MouseDown.Tick
        ' The timer works as a one-shot delay, stopped on its first tick.
        Timer_MouseDown.Stop()
        If DragSource Is Nothing OrElse DragSource.SelectedItems.Count = 0 Then Exit Sub
        ' A button already released means a plain click, so no drag starts.
        If Control.MouseButtons <> MouseButtons.Left Then Exit Sub
        DragIndex = DragSource.SelectedItems(0).Index
        ' Empty panel lines cannot be dragged.
        If DragSource Is LstV_JdgSeq AndAlso Not PanelLineUsed(DragIndex) Then Exit Sub
        IsDragged = True
        ' DoDragDrop returns only when the drop ends, so IsDragged is True for the whole drag; the
        ' drop handlers use DragSource and DragIndex, not the dragged data.
        DragSource.DoDragDrop(DragIndex, DragDropEffects.Move)
        IsDragged = False
    End Sub

    Private Sub LstV_DragOver(sender As Object, e As DragEventArgs)
        Dim p As Point, DropItem As ListViewItem
        ' A drag not started by LstV_MouseDown has no DragSource and is refused.
        If DragSource Is Nothing Then e.Effect = DragDropEffects.None : Exit Sub
        DragDest = DirectCast(sender, ListView)
        ' Registered judges and assistants only go to the panel, panel lines go anywhere.
        If DragSource IsNot LstV_JdgSeq And DragDest IsNot LstV_JdgSeq Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If
        e.Effect = DragDropEffects.Move
        ' The drop point comes in screen coordinates; DropIndex is -1 over empty space and is kept
        ' for LstV_DragDrop, which does not work it out again.
        p = DragDest.PointToClient(New Point(e.X, e.Y))
        DropItem = DragDest.GetItemAt(p.X, p.Y)
        If DropItem IsNot Nothing Then DropIndex = DropItem.Index Else DropIndex = -1
    End Sub

    Private Sub LstV_DragDrop(sender As Object, e As DragEventArgs)
        DragDest = DirectCast(sender, ListView)
        If DragSource Is Nothing Then Exit Sub
        If DragSource Is LstV_JdgSeq Then
            If DragDest Is LstV_JdgSeq Then
                ' A drop on empty space gives DropIndex -1, which SwapPanelLines ignores.
                SwapPanelLines(DragIndex, DropIndex)            'reposition on the panel
            ElseIf DragDest Is LstV_AstReg Then
                AsstOffPanel(DragIndex)                         'assistant back to the list
            Else
                ' Any other destination, the judges' list, takes both judge and assistant off the
                ' line.
                JudgeOffPanel(DragIndex)                        'judge and assistant back to the lists
            End If
        ElseIf DragDest Is LstV_JdgSeq Then
            If DragSource Is LstV_JdgReg Then
                ' A judge dropped on empty space or a used line goes to the first empty line
                ' instead, so no judge is overwritten.
                If DropIndex < 0 OrElse PanelLineUsed(DropIndex) Then DropIndex = FirstEmptyPanelLine()
                If DropIndex > -1 Then JudgeToPanel(DragIndex, DropIndex) Else DoSound("wrong")
            ElseIf DropIndex > -1 AndAlso PanelLineUsed(DropIndex) Then
                AsstToPanel(DragIndex, DropIndex)
            Else
                DoSound("wrong")                                'an assistant needs a judge
            End If
        End If
        ' Clearing DragSource makes LstV_DragOver refuse drops until the next mouse-down.
        DragSource = Nothing
        ' Selections are cleared on a later tick, after DoDragDrop in Timer_MouseDown_Tick has
        ' returned.
        Timer_DropDelay.Start()
    End Sub

    Private Sub Timer_DropDelay_Tick(sender As Object, e As EventArgs) Handles Timer_DropDelay.Tick
        Timer_DropDelay.Stop()
        Btn_ClearSelections_Click(sender, e)
        SetJdgSeqColours()
    End Sub
#End Region

#Region "Output and Save lists"

    Private Sub HideOutputList(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler detaches itself, so it runs once for each time the list is shown.
        RemoveHandler OutputList.MouseLeave, New EventHandler(AddressOf HideOutputList)
        OutputList.Hide()
        Timer_DropList.Stop()
    End Sub

    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        ' Either list stays open while the pointer is over it.
        If SaveList.Visible Then Slist = SaveList.Bounds.Contains(Control.MousePosition)
        ' Slist and Olist keep their last values while their list is hidden.
        If OutputList.Visible Then Olist = OutputList.Bounds.Contains(Control.MousePosition)
        If SaveList.Visible And Slist Then Exit Sub
        If OutputList.Visible And Olist Then Exit Sub
        ' Once the pointer is over neither visible list, the timer stops and both lists are
        ' hidden.
        Timer_DropList.Stop()
        HideSaveList(sender, e)
        HideOutputList(sender, e)
    End Sub

    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) Handles Menu_TitleEdit.Click
        Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)
    End Sub

    Private Sub Rad_Number_Click(sender As Object, e As EventArgs) Handles Rad_Number.Click, Rad_Level.Click, Rad_Title.Click
        ' Showing the Seqs by Name, Code or Level or Number
        SequenceComboSort(Me, ComboSeq, Rad_Number, Rad_Level, Rad_Title, False)
    End Sub
#End Region

End Class
