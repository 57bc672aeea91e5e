Partial Public Class Frm_WebIndexPage
    Inherits System.Windows.Forms.Form

    '    MENU ITEMS LIST SECTION
    '    An item is two rows, its title (blue, numbered) and its link ("└►"); a separator is one row.

    ''' <summary>
    ''' The row of the selected item's title (its link row selected gives the row above), or -1 with
    ''' nothing selected.
    ''' </summary>
    Private Function GetSelectedLine() As Integer
        ' With no row selected there is nothing to resolve, and every caller treats -1 as "do
        ' nothing".
        If LstV_IndexItems.SelectedIndices.Count = 0 Then Return -1
        Dim Row As Integer = LstV_IndexItems.SelectedIndices(0)
        ' A link row carries "└►" in its second column, so stepping back one row reaches its
        ' title. The Row > 0 test stops a link row at the top from giving -1.
        If LstV_IndexItems.Items(Row).SubItems(1).Text = "└►" And Row > 0 Then Row -= 1
        Return Row
    End Function

    ''' <summary>Rows taken by the item starting at Row: 1 for a separator, 2 for a title and its link.</summary>
    Private Function ItemRows(ByVal Row As Integer) As Integer
        ' A separator is recognised only by its text matching Bar, so a title typed as exactly Bar
        ' would also be treated as a one-row item.
        If LstV_IndexItems.Items(Row).Text = Bar Then Return 1
        Return 2
    End Function

    Private Sub DoTooltips()
        ToolTip1.SetToolTip(Btn_PostItem, "Add the title and link to the menu list, or update the item being edited")
        ToolTip1.SetToolTip(Btn_SelectForEdit, "Edit the selected menu item")
        ToolTip1.SetToolTip(Btn_ClearNewItem, "Clear the title and link boxes")
        ToolTip1.SetToolTip(Btn_Up, "Move the selected item up one place")
        ToolTip1.SetToolTip(Btn_UpUp, "Move the selected item to the top")
        ToolTip1.SetToolTip(Btn_Down, "Move the selected item down one place")
        ToolTip1.SetToolTip(Btn_DownDown, "Move the selected item to the bottom")
        ToolTip1.SetToolTip(Btn_Delete, "Delete the selected item")
        ToolTip1.SetToolTip(Btn_ClearSelections, "Clear the selection")
        ToolTip1.SetToolTip(Btn_Separator, "Put a separator line into the menu list")
        ToolTip1.SetToolTip(Btn_AddKeyReports, "Add the results reports of this contest")
        ToolTip1.SetToolTip(Chk_AutoRefresh, "The index and results pages reload every 5 minutes")
        ToolTip1.SetToolTip(Chk_IncCIVAbuttons, "Show the CIVA buttons beside the menu")
    End Sub

    ''' <summary>
    ''' This puts the editor back into "post new" mode. Btn_PostItem_Click also calls it after every
    ''' post, so the boxes and the button caption always reset together.
    ''' </summary>
    Private Sub Btn_ClearNewItem_Click(sender As Object, e As EventArgs) Handles Btn_ClearNewItem.Click
        Txt_SetItemTitle.Text = "" : Txt_SetItemLink.Text = ""
        Lab_ToDo.Text = ItemInstr
        Btn_PostItem.Text = PostNew
        Btn_PostItem.Enabled = False : Btn_ClearNewItem.Enabled = False
        ItemInEdit = ""
    End Sub

    Private Sub ItemTexts_Changed(sender As Object, e As EventArgs) Handles Txt_SetItemTitle.TextChanged, Txt_SetItemLink.TextChanged
        ' Posting needs both a title and a link, while clearing is allowed once either box has
        ' text. Spaces alone count as empty.
        Btn_PostItem.Enabled = Trim(Txt_SetItemTitle.Text) > "" And Trim(Txt_SetItemLink.Text) > ""
        Btn_ClearNewItem.Enabled = Trim(Txt_SetItemTitle.Text) > "" Or Trim(Txt_SetItemLink.Text) > ""
    End Sub

    ''' <summary>Adds the title and link at the end of the list, or writes them back over the item being edited.</summary>
    Private Sub Btn_PostItem_Click(sender As Object, e As EventArgs) Handles Btn_PostItem.Click
        Dim Row As Integer
        ' Blank boxes are refused here as well, because this handler can run even when the button
        ' state is stale.
        If Trim(Txt_SetItemTitle.Text) = "" Or Trim(Txt_SetItemLink.Text) = "" Then Exit Sub
        ' The caption tells which mode the editor is in. The PostBack caption overwrites the
        ' selected item in place, and any other caption appends a new item.
        If Btn_PostItem.Text = PostBack Then
            Row = GetSelectedLine()
            If Row < 0 Then Exit Sub
            LstV_IndexItems.Items(Row).Text = Trim(Txt_SetItemTitle.Text)
            ' The link is assumed to sit on the row directly after the title that GetSelectedLine
            ' returned.
            LstV_IndexItems.Items(Row + 1).Text = Trim(Txt_SetItemLink.Text)
            LstV_IndexItems.Items(Row + 1).ForeColor = Txt_SetItemLink.ForeColor
        Else
            ' A new item is always two rows at the end of the list. The MediumBlue title colour is
            ' what ReNumberItems later uses to find titles.
            LV_item = LstV_IndexItems.Items.Add(Trim(Txt_SetItemTitle.Text))
            LV_item.SubItems.Add(" ") : LV_item.ForeColor = Color.MediumBlue
            LV_item = LstV_IndexItems.Items.Add(Trim(Txt_SetItemLink.Text))
            LV_item.SubItems.Add("└►")
            ' LCase lets "HTTP..." match too. Web links are shown dark red and everything else
            ' dark green.
            If LCase(LV_item.Text).StartsWith("http") Then LV_item.ForeColor = Color.DarkRed Else LV_item.ForeColor = Color.DarkGreen
            LV_item.EnsureVisible()
        End If
        ReNumberItems()
        IsUpdated = True
        ' The boxes are reset first, and then the "updated" note replaces the instruction text
        ' until Timer_ScrollMsg ticks once.
        Btn_ClearNewItem_Click(sender, e)
        Lab_ToDo.Text = "Menu list updated ..."
        Timer_ScrollMsg.Start()
    End Sub

    Private Sub Timer_ScrollMsg_Tick(sender As Object, e As EventArgs) Handles Timer_ScrollMsg.Tick
        ' Stopping on the first tick makes the timer a one-shot delay.
        Timer_ScrollMsg.Stop()
        Lab_ToDo.Text = ItemInstr
    End Sub

    ''' <summary>
    ''' Only rows coloured MediumBlue get a number, counting from 1 in list order. For example, rows
    ''' [A, linkA, Bar, B, linkB] with A and B blue show A as 1 and B as 2.
    ''' </summary>
    Private Sub ReNumberItems()
        Dim Number As Integer = 1
        For Row As Integer = 0 To LstV_IndexItems.Items.Count - 1
            If LstV_IndexItems.Items(Row).ForeColor = Color.MediumBlue Then
                LstV_IndexItems.Items(Row).SubItems(1).Text = CStr(Number)
                Number += 1
            End If
        Next
    End Sub

    ''' <summary>Moves the selected item one place (Places 1 or -1) or to the end (Places 999 or -999).</summary>
    Private Sub MoveItem(ByVal Places As Integer)
        Dim Row As Integer = GetSelectedLine()
        If Row < 0 Then Exit Sub
        Dim Items As New List(Of ListViewItem())
        Dim At, Sel As Integer
        ' The rows are grouped into whole items, one or two rows each, so that a move never splits
        ' a title from its link.
        Do While At < LstV_IndexItems.Items.Count
            ' The cap keeps a lone final row from reading past the end of the list.
            Dim n As Integer = Math.Min(ItemRows(At), LstV_IndexItems.Items.Count - At)
            Dim One(n - 1) As ListViewItem
            For k As Integer = 0 To n - 1
                One(k) = LstV_IndexItems.Items(At + k)
            Next
            ' Sel is set only when the selected row starts a group. Otherwise it keeps its default
            ' of 0.
            If At = Row Then Sel = Items.Count
            Items.Add(One)
            At += n
        Loop
        Dim Moved As ListViewItem() = Items(Sel)
        Items.RemoveAt(Sel)
        ' The target index is clamped to 0..Count after the moved item has been removed. For
        ' example, with 4 items, moving item 1 by 999 gives min(3, 1000) = 3, which is the end,
        ' and moving it by -999 gives max(0, -998) = 0, which is the top.
        Sel = Math.Max(0, Math.Min(Items.Count, Sel + Places))
        Items.Insert(Sel, Moved)
        LstV_IndexItems.BeginUpdate()
        ' Clearing first detaches the existing ListViewItem objects so that the same objects can
        ' be added back in the new order. BeginUpdate and EndUpdate suppress repainting during the
        ' rebuild.
        LstV_IndexItems.Items.Clear()
        For Each One As ListViewItem() In Items
            LstV_IndexItems.Items.AddRange(One)
        Next
        LstV_IndexItems.EndUpdate()
        ReNumberItems()
        ' Selecting the moved title raises SelectedIndexChanged, which resets the buttons for the
        ' item's new position.
        Moved(0).Selected = True : Moved(0).EnsureVisible()
        IsUpdated = True
    End Sub

    Private Sub Btn_Up_Click(sender As Object, e As EventArgs) Handles Btn_Up.Click
        MoveItem(-1)
    End Sub

    Private Sub Btn_UpUp_Click(sender As Object, e As EventArgs) Handles Btn_UpUp.Click
        MoveItem(-999)
    End Sub

    Private Sub Btn_Down_Click(sender As Object, e As EventArgs) Handles Btn_Down.Click
        MoveItem(1)
    End Sub

    Private Sub Btn_DownDown_Click(sender As Object, e As EventArgs) Handles Btn_DownDown.Click
        MoveItem(999)
    End Sub

    Private Sub Btn_Delete_Click(sender As Object, e As EventArgs) Handles Btn_Delete.Click
        Dim Row As Integer = GetSelectedLine()
        If Row < 0 Then Exit Sub
        ' Each RemoveAt shifts the next row up into Row, so removing at the same index once or
        ' twice deletes the whole item. The count is capped at the rows that are left.
        For k As Integer = 1 To Math.Min(ItemRows(Row), LstV_IndexItems.Items.Count - Row)
            LstV_IndexItems.Items.RemoveAt(Row)
        Next
        ReNumberItems()
        IsUpdated = True
        Btn_ClearSelections_Click(sender, e)
    End Sub

    Private Sub Btn_ClearSelections_Click(sender As Object, e As EventArgs) Handles Btn_ClearSelections.Click
        LstV_IndexItems.SelectedItems.Clear()
        Btn_SelectForEdit.Enabled = False : Btn_Up.Enabled = False : Btn_UpUp.Enabled = False
        Btn_Down.Enabled = False : Btn_DownDown.Enabled = False : Btn_Delete.Enabled = False
        Btn_ClearSelections.Enabled = False
    End Sub

    Private Sub LstV_IndexItems_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_IndexItems.SelectedIndexChanged
        ' The buttons are set once the selection has settled.
        Timer_LineSelect.Start()
    End Sub

    Private Sub Timer_LineSelect_Tick(sender As Object, e As EventArgs) Handles Timer_LineSelect.Tick
        Timer_LineSelect.Stop()
        ' With nothing selected the buttons keep their current state. Btn_ClearSelections_Click is
        ' what disables them.
        Dim Row As Integer = GetSelectedLine()
        If Row < 0 Then Exit Sub
        Dim IsBar As Boolean = LstV_IndexItems.Items(Row).Text = Bar
        ' Separators cannot be edited, and editing is also blocked while Separator_Panel is shown.
        Btn_SelectForEdit.Enabled = Not IsBar And Separator_Panel.Visible = False
        Btn_Up.Enabled = Row > 0 : Btn_UpUp.Enabled = Row > 0
        ' Down is allowed only when rows remain after this item. For example, with 5 rows, a
        ' two-row item at row 3 gives 3 + 2 < 5, which is False.
        Btn_Down.Enabled = Row + ItemRows(Row) < LstV_IndexItems.Items.Count
        Btn_DownDown.Enabled = Btn_Down.Enabled
        Btn_Delete.Enabled = True : Btn_ClearSelections.Enabled = True
    End Sub

    ''' <summary>The CIVA buttons box keeps flag 50, the auto-refresh box flag 40.</summary>
    Private Sub Chk_PageOptions_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_IncCIVAbuttons.CheckedChanged, Chk_AutoRefresh.CheckedChanged
        ' Changes made before FrmShown is set are ignored, so the flags are not rewritten and
        ' IsUpdated is not raised.
        If FrmShown = False Then Exit Sub
        GetxFlags()
        ' Flags is read fresh, the one 1-based character is overwritten in place with Y or N, and
        ' the whole string is written back.
        Mid(Flags, If(sender Is Chk_IncCIVAbuttons, 50, 40), 1) = If(CType(sender, CheckBox).Checked, "Y", "N")
        PutxFlags()
        IsUpdated = True
    End Sub

    Private Sub Menu_Explore_Click(sender As Object, e As EventArgs) Handles Menu_Explore.Click, Ctx_Explore.Click
        ' The file info and the form position are set up before the modal explorer opens.
        GetFtpDataFileInfo("WebIndex")
        GetMyPosition(Me)
        Frm_WebFilesExplorer.ShowDialog()
    End Sub

End Class
