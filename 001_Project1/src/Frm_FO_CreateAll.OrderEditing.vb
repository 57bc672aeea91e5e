Partial Public Class Frm_FO_CreateAll
    Inherits System.Windows.Forms.Form


#Region "Moving Lines of Results"


    Private Sub MoveLinesUpOne()
        Dim Y, Z As Integer, TempText As String

        ' Nothing moves unless the first selected row is below the first flying row (index
        ' NumWups), so the flying block can never push into the warm-up rows above it.
        If ItemsSelected(0) > NumWups Then  'first max number of pilots allowed
            'can't allow a pilot to be bumped up past this to the none-flying area.
            For Y = 0 To LstV_FlyOrd.Items.Count - 1
                Item = ItemsSelected(Y)
                ' Row 0 has no row above it to swap with.
                If Item > 0 Then 'first line?
                    OK = True 'is the pilot line not 'greyed out', that is cut from the list
                    ' Grey rows are cut pilots. They are never swapped upward.
                    If LstV_FlyOrd.Items(Item).ForeColor = Color.Gray Then
                        OK = False
                    ElseIf LstV_FlyOrd.Items(Item).ForeColor <> Color.White And _
                      LstV_FlyOrd.Items(Item - 1).ForeColor = Color.White Then
                        ' White text marks a warm-up row. A flying pilot may not swap up into one.
                        OK = False 'if pilot line is not a warm up and line above is a warm up pilot line
                    End If

                    'Then Swap the pilot line up one
                    If OK Then
                        ' Only subitems 1 to 8 are swapped. Subitem 0, the fly-order number, stays
                        ' with its row, so the pilot data moves while the numbering stays fixed.
                        For Z = 1 To 8
                            TempText = LstV_FlyOrd.Items(Item - 1).SubItems(Z).Text
                            LstV_FlyOrd.Items(Item - 1).SubItems(Z).Text = LstV_FlyOrd.Items(Item).SubItems(Z).Text
                            LstV_FlyOrd.Items(Item).SubItems(Z).Text = TempText
                        Next Z
                        LstV_FlyOrd.Focus()
                        ' The selection follows the moved data, so a repeated call acts on the
                        ' same pilots in their new rows.
                        LstV_FlyOrd.Items(Item - 1).Selected = True
                        LstV_FlyOrd.Items(Item - 1).EnsureVisible()
                        LstV_FlyOrd.Items(Item).Selected = False
                    End If
                End If
            Next Y
        End If
    End Sub

    Private Sub Btn_Down_Click(sender As Object, e As EventArgs)

        ' Steps = Number of line moves to make
        Dim M As Integer, N As Integer, Steps As Integer
        '
        CheckFoConsecutive()
        If Not OK Then CantWorkProperlyMsg()
        If Not OK Then Btn_Deselect_Click(sender, e) : Exit Sub
        GetSelectedItemsInfo() 'grab the items selected
        If Item = 0 Then Exit Sub
        ' If the last selected row is already the bottom row, nothing moves. This also keeps Item
        ' + 1 in range in MoveLinesDownOne.
        If ItemsSelected(Sel_Count - 1) <> LstV_FlyOrd.Items.Count - 1 Then
            'only move when the last selected line is not already the last line

            'Get the number of steps to move
            Select Case Btn_Pressed
                Case "Btn_Last"
                    ' Moves the block so its last row lands on the bottom row, e.g. 20 rows with
                    ' the last selected at index 15 gives 20 - 15 - 1 = 4 single steps.
                    Steps = LstV_FlyOrd.Items.Count - ItemsSelected(Sel_Count - 1) - 1
                Case Else
                    Steps = 1
            End Select
            LstV_FlyOrd.BeginUpdate()

            For N = 1 To Steps
                ' The selection is read again each step because MoveLinesDownOne shifts it down
                ' one row.
                GetSelectedItemsInfo()
                MoveLinesDownOne()
            Next N 'jump to next line
            LstV_FlyOrd.EndUpdate()
        End If

        'Turn on Output FO Copy Button
        Menu_CopyThisFO.Enabled = True

        'order listview
        LstV_FlyOrd.Sorting = SortOrder.Ascending
        ' Assigning a sorter makes the ListView sort again at once.
        LstV_FlyOrd.ListViewItemSorter = New FlyOrderSort
        DoLineColours() 're-do line colours
        LstV_FlyOrd.Refresh()

        LstV_FlyOrd.Focus()
        SetUpdated(True) 'To indicate changes have been made that require saving
    End Sub

    Private Sub MoveLinesDownOne()
        'move line down in FO by one
        Dim Y, Z As Integer, TempText As String

        'Move the line/ data down
        For Y = Sel_Count - 1 To 0 Step -1
            Item = ItemsSelected(Y)
            'item = line number
            Z = LstV_FlyOrd.Items.Count
            If Z > Y Then
                'this next bit, if pilot in warm up area or is last warm up and moving it below the
                'first flying pilot then don't let it move down with the rest.
                If LstV_FlyOrd.Items(Item).Text.StartsWith("W") And Not LstV_FlyOrd.Items(Item + 1).Text.StartsWith("W") Then
                    Exit Sub
                End If
            End If
            ' Cut rows form the bottom block. Reaching one stops the step, so active pilots never
            ' pass below a cut pilot.
            If LstV_FlyOrd.Items(Item + 1).ForeColor = Color.Gray Then Exit Sub 'the line below is cut so can't move the area pilot below it. 
            ' As in MoveLinesUpOne, the number in subitem 0 stays in place.
            For Z = 1 To 8
                TempText = LstV_FlyOrd.Items(Item).SubItems(Z).Text
                LstV_FlyOrd.Items(Item).SubItems(Z).Text = LstV_FlyOrd.Items(Item + 1).SubItems(Z).Text
                LstV_FlyOrd.Items(Item + 1).SubItems(Z).Text = TempText
            Next Z
            LstV_FlyOrd.Focus()
            LstV_FlyOrd.Items(Item + 1).Selected = True
            LstV_FlyOrd.Items(Item + 1).EnsureVisible()
            LstV_FlyOrd.Items(Item).Selected = False
        Next Y
    End Sub

    Private Sub ResetMultis(sender As Object, e As EventArgs)
        'this line processes when no pilots are shown in multi listview
        If Me.Width = 789 And Not SetLockImage(Pbx_Lock) And LstV_Multis.SelectedItems.Count > 0 Then
            LstV_Multis_Click(sender, e)
        End If
    End Sub

    Private Sub GetFlyingOrder()
        Dim N, Z As Integer, TempName As String
        ' Index 0 is never filled. Pilots are stored 1-based, with room for 999 before the array
        ' is trimmed.
        ReDim FO_Current(999)

        N = 0 : MaxFOnum = 0
        For Z = 0 To LstV_FlyOrd.Items.Count - 1
            TempName = Trim(LstV_FlyOrd.Items(Z).Text)
            ' Cut rows and warm-up rows are left out of FO_Current. Warm-up rows still add to
            ' MaxFOnum.
            If Not TempName.StartsWith("W") Then
                Select Case TempName
                    Case "Cut"
                    Case Else
                        N = N + 1
                        FO_Current(N) = TempName
                End Select
            Else
                MaxFOnum += 1  'this section for adding the number of line timings items to be used
            End If
            ' Every row whose text is not white adds one more to MaxFOnum, whatever its label.
            If LstV_FlyOrd.Items(Z).ForeColor <> Color.White Then
                MaxFOnum += 1
            End If
        Next Z
        ' With no flying pilots this leaves only the unused index 0.
        ReDim Preserve FO_Current(N)
    End Sub

    Private Sub SetPilotAtFordLoc(FromLine_Zbase As Integer)
        Dim Z_Pnum, Z As Integer
        Dim TempText(8), TempText2(8) As String

        ' The target row is position FO_number within the flying area, e.g. NumWups = 3 and
        ' FO_number = 1 gives row 3.
        If FromLine_Zbase <> FO_number + NumWups - 1 Then
            ' Unlike the single-step moves, all nine subitems are swapped, including the number
            ' text.
            For Z = 0 To 8
                TempText(Z) = LstV_FlyOrd.Items(FromLine_Zbase).SubItems(Z).Text
                TempText2(Z) = LstV_FlyOrd.Items(NumWups + FO_number - 1).SubItems(Z).Text
            Next Z
            For Z = 0 To 8
                LstV_FlyOrd.Items(FromLine_Zbase).SubItems(Z).Text = TempText2(Z)
                LstV_FlyOrd.Items(NumWups + FO_number - 1).SubItems(Z).Text = TempText(Z)
            Next Z
        End If
        ' Black text and the normal font mark the pilot at the target row as not cut.
        LstV_FlyOrd.Items(NumWups + FO_number - 1).ForeColor = Color.Black
        LstV_FlyOrd.Items(NumWups + FO_number - 1).Font = Btn_Reverse.Font
        DoLineColours()
    End Sub

    Private Sub CheckFoConsecutive()
        'check for sure if any consective spaces have been made between non warmup pilots
        'that is no gaps are left unless for cut pilots who are said to be always greyed
        'out from the list.

        Dim Y_Line, Z_To As Integer

        OK = False 'flag as not properly ordered list

        AllCut = True
        ' Scan up from the bottom to the lowest row that is not cut.
        For Y_Line = LstV_FlyOrd.Items.Count - 1 To NumWups Step -1
            If Not LstV_FlyOrd.Items(Y_Line).ForeColor = Color.Gray Then
                OK = True : AllCut = False : Exit For
            End If
        Next Y_Line
        ' If no flying row is found, Y_Line ends at NumWups - 1. It is only below zero when there
        ' are no warm-ups. With warm-ups and every flyer cut, OK stays False and AllCut stays
        ' True, which Btn_AddRank_Click tests.
        If Y_Line < 0 Then
            OK = True 'picks up that all pilots are set to 'cut'
        End If

        ' Any grey row above the lowest uncut row means cut pilots are not all in one block at the
        ' bottom.
        For Z_To = Y_Line To NumWups Step -1
            If LstV_FlyOrd.Items(Z_To).ForeColor = Color.Gray Then
                OK = False : Exit For
            End If
        Next Z_To

    End Sub

#End Region

#Region "Order of Flying Listview drag n drop"

    Private Sub LstV_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            DragSource = DirectCast(sender, ListView)
            ' The drag does not start here. The timer lets the click finish selecting before
            ' Delayed_LstVMouseDown reads SelectedItems.
            Timer_DragStart.Start()
            Timer_DragStart.Enabled = True
        End If
    End Sub

    Private Sub Delayed_LstVMouseDown(sender As Object, e As EventArgs) Handles Timer_DragStart.Tick
        Timer_DragStart.Enabled = False
        ' SelectedItems is a live collection, so LstV_sel changes whenever the selection does.
        LstV_sel = LstV_FlyOrd.SelectedItems
        If LstV_sel.Count = 0 Then
            Exit Sub
        Else
            DragIndex = LstV_sel(0).Index
            ' Warm-up rows and cut rows cannot be dragged.
            If DragIndex < NumWups Or LstV_FlyOrd.Items(DragIndex).ForeColor = Color.Gray Then
                Exit Sub
            Else
                ' DoDragDrop does not return until the drop or cancel has finished.
                DragSource.DoDragDrop(DragIndex, DragDropEffects.Move)
                LstV_FlyOrd.AllowDrop = True
            End If
        End If
    End Sub

    Private Sub LstV_DragOver(sender As Object, e As DragEventArgs)
        'set to move line around while the mouse button is still down..
        Dim Target As ListView, p As Point, DropItem As ListViewItem
        '
        If DragSource Is Nothing Then Exit Sub
        e.Effect = DragDropEffects.Move

        Target = CType(sender, ListView)

        p = LstV_FlyOrd.PointToClient(New Point(e.X, e.Y))

        DropItem = LstV_FlyOrd.GetItemAt(p.X, p.Y)
        ' When the pointer is over no row, DropIndex keeps its last value.
        If DropItem IsNot Nothing Then DropIndex = DropItem.Index

        If DropIndex = LastLine Then Exit Sub
        'first check this
        If LastLine = -1 Then LastLine = DragIndex
        'show visually where line is been moved from

        'show where line is going to go if dropped
        LstV_FlyOrd.Items(LastLine).BackColor = LastColour
        ' The row's own background is kept so the next move or the drop can put it back.
        LastColour = LstV_FlyOrd.Items(DropIndex).BackColor
        LstV_FlyOrd.Items(DropIndex).BackColor = Color.LightGray
        LastLine = DropIndex
    End Sub

    Private Sub LstV_DragDrop(sender As Object, e As DragEventArgs)
        Dim A_lines As Integer, AllCutPilots As Integer
        Dim Y_Line, Z_To, AddBack, Item As Integer, TText, NamesList() As String
        Dim NumLines As Integer, LineFlag() As String
        Dim PushLine() As Integer, Skiper As Boolean

        If LstV_FlyOrd.AllowDrop = False Then Exit Sub
        'Check that all pilots above warm up pilots are in use
        CheckFoConsecutive()
        If Not OK Then
            LstV_FlyOrd.AllowDrop = False
            DoLineColours()
            Btn_Deselect_Click(sender, e)
            CantUseIncFoMsg() : Exit Sub
        End If

        ' Drops onto warm-up rows or cut rows are refused.
        If DropIndex < NumWups Or LstV_FlyOrd.Items(DropIndex).ForeColor = Color.Gray Then
            LstV_FlyOrd.AllowDrop = False
            DoSound("wrong")
        Else
            If DragIndex = DropIndex Then Exit Sub 'exit if no movement of the pilot line happened..

            'first work out if the pilot can be dropped here.. (i.e 3rd warm up to first flying position)
            A_lines = LstV_FlyOrd.Items.Count
            ' Offset applied to each dragged pilot's number, e.g. dragging from index 7 to index 4
            ' gives 3, so the pilot numbered 5 becomes 2.
            AddBack = DragIndex - DropIndex
            '
            LstV_FlyOrd.Items(LastLine).BackColor = LastColour
            For Y_Line = LstV_FlyOrd.Items.Count - 1 To 0 Step -1
                If LstV_FlyOrd.Items(Y_Line).ForeColor = Color.Gray Then
                    AllCutPilots += 1
                Else
                    Exit For
                End If
            Next Y_Line
            ' Flying rows between the warm-ups and the cut block, e.g. 20 rows with 3 warm-ups and
            ' 4 cut gives 13.
            NumLines = A_lines - AllCutPilots - NumWups
            ReDim NamesList(NumLines), LineFlag(NumLines)
            ReDim PushLine(LstV_sel.Count)
            For Y_Line = 1 To NumLines
                NamesList(Y_Line) = CStr(Y_Line)
            Next Y_Line
            ' Flying row k is taken to carry the number k. A new number outside 1 to NumLines
            ' fails here and the drop is dropped without changing any text.
            Try
                'fill lineflag with the current line positions of the reorder items..(from the display)
                For Y_Line = 0 To LstV_sel.Count - 1
                    TText = LstV_sel.Item(Y_Line).Text
                    LineFlag(Val(TText)) = CStr(Val(TText) - AddBack)
                    NamesList(Val(TText) - AddBack) = ""
                    PushLine(Y_Line + 1) = CInt(Val(TText)) - AddBack
                Next
            Catch ex As Exception
                Try
                    DoSound("wrong")
                    ClearUp(sender, e)
                    Exit Sub
                Catch ex1 As Exception
                End Try
            End Try

            'replace all back into first lineflags now created..
            Item = 1
            ' The numbers not taken by dragged pilots fill the free LineFlag slots in ascending
            ' order. With 5 lines and pilot 4 dragged up 2 places, LineFlag becomes 1, 3, 4, 2, 5.
            For Y_Line = 1 To NumLines
                If NamesList(Y_Line) > "" Then
                    Do
                        Skiper = False
                        If LineFlag(Item) > "" Then
                            Item += 1 : Skiper = True
                        End If
                    Loop While Skiper
                    LineFlag(Item) = NamesList(Y_Line)
                    NamesList(Y_Line) = ""
                    Item += 1
                End If
            Next Y_Line
            LstV_FlyOrd.BeginUpdate()
            For Y_Line = NumWups To NumWups + NumLines - 1
                ' New numbers are written in the current row order. The sorter below then moves
                ' each row to its number.
                LstV_FlyOrd.Items(Y_Line).Text = MakeFoNmbr(Val(LineFlag(Y_Line + 1 - NumWups)))
            Next Y_Line
            ' The selection is cleared only after the last read of LstV_sel, because that
            ' collection is live.
            Btn_Deselect_Click(sender, e)   'chuck back to click mode to avoid lots of messy lines (99% code)

            LstV_FlyOrd.AllowDrop = False
            LstV_FlyOrd.ListViewItemSorter = New FlyOrderSort
            LstV_FlyOrd.Sorting = SortOrder.Ascending
            SetUpdated(True)
            ' After sorting, number n sits at row NumWups + n - 1. This marks where the dragged
            ' pilots landed until Timer_ClearUp runs.
            For Y_Line = 1 To UBound(PushLine)
                LstV_FlyOrd.Items(PushLine(Y_Line) - 1 + NumWups).BackColor = Color.Lavender
            Next Y_Line
            LstV_FlyOrd.EndUpdate()
            Timer_ClearUp.Enabled = True
            Timer_ClearUp.Start()
        End If
    End Sub

    Private Sub ClearUp(sender As Object, e As EventArgs) Handles Timer_ClearUp.Tick
        Timer_ClearUp.Stop() : Timer_ClearUp.Enabled = False
        DoLineColours()
        Btn_Deselect_Click(sender, e)
        LstV_FlyOrd.Refresh()
    End Sub

#End Region

    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) Handles Menu_TitleEdit.Click
        Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)
    End Sub

#Region "ADD ALL CUT PILOTS BACK "

    Private Sub Btn_AddRank_Click(sender As Object, e As EventArgs) Handles Btn_AddRank.Click
        'add cut pilots back into flybase and put back into consecutive order
        CheckFoConsecutive()
        ' When every flyer is cut, the failed order check is allowed through so the pilots can be
        ' added back.
        If Not OK And Not AllCut Then
            CantWorkProperlyMsg()
            If Not OK Then Exit Sub
        End If
        ReRankAll()
        Check_MultiDat(sender, e)
        Btn_Deselect_Click(sender, e)
        CutNoRankPilots(sender, e)
    End Sub

    Private Sub CutNoRankPilots(sender As Object, e As EventArgs)
        Dim X As Integer
        '
        For X = 0 To LstV_FlyOrd.Items.Count - 1
            'make not ranked pilots 'cut' pilots as these are already at the bottom of the list
            If Trim(LstV_FlyOrd.Items(X).SubItems(0).Text) = "-" Then LstV_FlyOrd.Items(X).SubItems(0).Text = "Cut"
        Next X
        MenuReset(sender, e, True)
    End Sub


    Private Sub ReRankAll()
        'highlight previously cut pilots and add them back to the fly order
        Dim Y_Line, Z_To As Integer
        Dim BigNum As Integer, Cnt As Integer

        BigNum = 0 : Cnt = 0
        For Y_Line = 0 To LstV_FlyOrd.Items.Count - 1
            'get largest already ranked pilot fly position
            If LstV_FlyOrd.Items(Y_Line).ForeColor = Color.Black Or
                LstV_FlyOrd.Items(Y_Line).ForeColor = Color.DarkRed Then
                ' BigNum is the largest number shown on a black or dark red row.
                If Val(LstV_FlyOrd.Items(Y_Line).Text) > BigNum Then BigNum = Val(LstV_FlyOrd.Items(Y_Line).Text)
            End If

            If LstV_FlyOrd.Items(Y_Line).Selected Then
                ' Selected '-' and Cut rows are renumbered counting up from BigNum, so the sort
                ' places them with the ranked pilots.
                If Trim(LstV_FlyOrd.Items(Y_Line).Text) = "-" Or LstV_FlyOrd.Items(Y_Line).Text.Contains("Cut") Then
                    'Put not ranked pilots on bottom of rank list with proper formatting note SortPlace sub.
                    If Cnt = 0 Then
                        Cnt = BigNum + 1
                    Else
                        Cnt += 1
                    End If
                    LstV_FlyOrd.Items(Y_Line).Text = MakeFoNmbr(Cnt)
                    LstV_FlyOrd.Items(Y_Line).ForeColor = Color.Black
                    LstV_FlyOrd.Items(Y_Line).Font = Btn_Reverse.Font
                End If
            End If
        Next Y_Line

        DoLineColours() 're-do line colours
        DoFoNumbers()
        LstV_FlyOrd.ListViewItemSorter = New FlyOrderSort
        LstV_FlyOrd.Sorting = SortOrder.Ascending
        LstV_FlyOrd.EndUpdate()

        SortCutPilots()
        AdjustForm(Me, 267, LstV_FlyOrd)
        SetUpdated(True) 'To indicate changes have been made that require saving
    End Sub

#End Region

#Region "CUT PILOTS"

    Private Sub Btn_CutPilots_Click(sender As Object, e As EventArgs) Handles Btn_CutPilots.Click
        CheckFoConsecutive()
        If Not OK Then CantWorkProperlyMsg()
        If Not OK Then Exit Sub

        'so do cut pilots now
        LstV_FlyOrd.BeginUpdate()
        Dim Y_Line As Integer
        '
        'Highlight the cut all cut pilots to gray
        For Y_Line = 0 To LstV_FlyOrd.Items.Count - 1
            If LstV_FlyOrd.Items(Y_Line).Selected Then
                ' Rows that are already cut are skipped, so their background is not reset.
                If Not LstV_FlyOrd.Items(Y_Line).ForeColor = Color.Gray Then
                    LstV_FlyOrd.Items(Y_Line).Text = "Cut"
                    LstV_FlyOrd.Items(Y_Line).ForeColor = Color.Gray
                    LstV_FlyOrd.Items(Y_Line).Font = Btn_VerDiscard.Font
                    LstV_FlyOrd.Items(Y_Line).BackColor = SeqGrpColour
                End If
            End If
        Next Y_Line
        DoLineColours() 're-do line colours
        DoFoNumbers()
        LstV_FlyOrd.ListViewItemSorter = New FlyOrderSort
        LstV_FlyOrd.Sorting = SortOrder.Ascending
        LstV_FlyOrd.EndUpdate() 'carry out all list view line changes together
        Btn_Deselect_Click(sender, e)

        SortCutPilots()
        SetUpdated(True) 'To indicate changes have been made that require saving
        Check_MultiDat(sender, e) 're-work the multi results if used
        MenuReset(sender, e, True)
    End Sub

    Private Sub SortCutPilots()
        'This line opp ensures that they are all based by order of rank number in the FO area
        'not moved about in area like the active pilots
        Dim Y, Z As Integer, TText As String
        Dim PCutsFO(,) As String, NxTx, CurTx As String, Lix As Integer
        '
        DoLineColours()  're-do line colours
        ' PsCut is the count of cut rows at the bottom of the list. Zero or one row needs no sort.
        If PsCut <= 1 Then Exit Sub 'leave now as no need to sort

        ReDim PCutsFO(PsCut, 9)
        Lix = LstV_FlyOrd.Items.Count
        For Z = 1 To PsCut
            ' Rows must have at least ten subitems. Entry Z = 1 is the bottom row.
            For Y = 0 To 9
                'fill array with line text
                PCutsFO(Z, Y) = LstV_FlyOrd.Items(Lix - Z).SubItems(Y).Text
            Next Y
        Next Z

        Do
            OK = True 'sorted flag
            For Z = 1 To PsCut - 1
                'sort line text
                NxTx = PCutsFO(Z + 1, 3) : CurTx = PCutsFO(Z, 3)
                ' When this flag is set, the column 3 text must be at least four characters long.
                If Mid(Flags, 22, 1) = "Y" Then
                    'get rid of characters needed to make the list sorted correctly by number
                    CurTx = Strings.Right(CurTx, Len(CurTx) - 4) : NxTx = Strings.Right(NxTx, Len(NxTx) - 4)
                End If
                ' This is a text comparison, not a numeric one. Entries with larger text move
                ' toward Z = 1, the bottom row, so the block ascends down the list. OK is True
                ' when the loop exits.
                If CurTx < NxTx Then
                    'flip array items to sort lines into correct numerical order
                    For Y = 0 To 9
                        TText = PCutsFO(Z, Y)
                        PCutsFO(Z, Y) = PCutsFO(Z + 1, Y)
                        PCutsFO(Z + 1, Y) = TText
                    Next Y
                    OK = False
                End If
            Next Z
        Loop Until OK

        'fill the flyorder cut area with organised list of cut pilots
        For Z = 1 To PsCut
            For Y = 0 To 9
                LstV_FlyOrd.Items(Lix - Z).SubItems(Y).Text = PCutsFO(Z, Y)
            Next Y
        Next Z

    End Sub

#End Region

#Region "WARM UP PILOTS"

    Private Sub Btn_WarmUp_Click(sender As Object, e As EventArgs) Handles Btn_WarmUp.Click
        CheckFoConsecutive()
        If Not OK Then CantWorkProperlyMsg()
        If Not OK Then Exit Sub

        Dim X, Z As Integer
        X = 0
        LstV_FlyOrd.BeginUpdate()
        For Z = 0 To LstV_FlyOrd.Items.Count - 1
            If LstV_FlyOrd.Items(Z).Selected Then
                ' Selected rows with a dark blue background are labelled Cut. The others are
                ' numbered W1, W2 and so on from the top, starting again at W1 on each press.
                If LstV_FlyOrd.Items(Z).BackColor = Color.DarkBlue Then
                    LstV_FlyOrd.Items(Z).Text = "Cut"
                Else
                    X = X + 1 : LstV_FlyOrd.Items(Z).Text = "W" & X
                End If
            End If
        Next Z

        DoLineColours() 're-do line colours
        DoFoNumbers()
        LstV_FlyOrd.ListViewItemSorter = New FlyOrderSort
        LstV_FlyOrd.Sorting = SortOrder.Ascending
        LstV_FlyOrd.EndUpdate()

        Btn_Deselect_Click(sender, e)
        SetUpdated(True) 'To indicate changes have been made that require saving
        Check_MultiDat(sender, e)
    End Sub
#End Region

#Region "REVERSE selected Pilots in the ORDER OF FLYING LISTVIEW"

    Private Sub Btn_Reverse_Click(sender As Object, e As EventArgs) Handles Btn_Reverse.Click
        CheckFoConsecutive()
        If Not OK Then CantWorkProperlyMsg()
        If Not OK Then Btn_Deselect_Click(sender, e) : Exit Sub
        'Use new bits here to check that the flying order is complete before proceeding
        Dim Y_Line, X As Integer

        X = 0
        LstV_FlyOrd.BeginUpdate()
        ' Numbers are counted from the bottom row up, so the lowest flying pilot becomes 1 and the
        ' sort brings it to the top.
        For Y_Line = LstV_FlyOrd.Items.Count - 1 To 0 Step -1
            'Reverse Flying Sequences... Only pilot positions not 'cut' pilots
            If LstV_FlyOrd.Items(Y_Line).Text > "" And LstV_FlyOrd.Items(Y_Line).Text <> "Cut" _
            And Not LstV_FlyOrd.Items(Y_Line).Text.StartsWith("W") Then
                X = X + 1 : LstV_FlyOrd.Items(Y_Line).Text = MakeFoNmbr(X)
            End If
        Next Y_Line

        Btn_Deselect_Click(sender, e)
        DoLineColours() 're-do line colours
        LstV_FlyOrd.ListViewItemSorter = New FlyOrderSort
        LstV_FlyOrd.Sorting = SortOrder.Ascending
        LstV_FlyOrd.EndUpdate()
        SetUpdated(True) 'To indicate changes have been made that require saving

    End Sub

#End Region


End Class
