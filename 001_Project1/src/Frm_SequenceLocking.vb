''' <summary>
''' Lets the user view and toggle a lock flag on each active sequence held in the context data, and
''' writes the flags back when the form closes. On load it reads the numbered "seqNN_" entries
''' through GetX until it finds a blank title, adding one row per active sequence with a lock icon,
''' title, level, calculation method, score-sheet text and sequence number. Row clicks and the
''' lock-all and unlock-all buttons change only the list view. The image index (0 unlocked, 1
''' locked) is the state that FormClosing reads back. The chosen sort column persists as character
''' 91 of Flags.
''' </summary>
Public Class Frm_SequenceLocking

    Friend rcds As Integer
    ''' <summary>
    ''' Calculation-method texts: the lock handlers test the Raw_Mrk values by their leading "Raw
    ''' marks", and DoTheLineColours tests the FairPlay ones by their leading "F".
    ''' </summary>
    Friend FP_ScoreCJ As String = _
             "FairPlay + Scoring Chief Judge / no Summary Sheet"
    Friend FP_NscorCJ As String = _
           "FairPlay + non-Scoring Chief Judge + Summary Sheet"
    Friend Raw_MrkIAC As String = _
           "Raw marks with majority IAC HZ's used throughout"
    Friend Raw_MrkHZs As String = _
           "Raw marks with majority CIVA HZ's used throughout"

    Friend FP_ScCJPnl As String = _
           "FairPlay + Scoring Chief Judge + Summary Sheet"
    ''' <summary>
    ''' Score-sheet texts: FP_Scores is used only for locked FairPlay rows, and RM_Scores for
    ''' everything else.
    ''' </summary>
    Friend RM_Scores As String = "Raw marks / scores"
    Friend FP_Scores As String = "FairPlay scores"

    Private Sub Frm_SequenceLocking_Load(sender As Object, e As EventArgs) _
            Handles Me.Load
        Dim FpsType As Integer
        Dim C1 As Integer
        Dim Rounds As Integer
        Dim Xyz As String
        Dim PilotFileTitle As String
        Dim LvItem As ListViewItem
        '
        LoadCtxFile()
        LocateForm(Me, Xloc, 70, Yloc, 35)
        ImageList_AddLocks(ImageList_Lock)
        Lstv_Seq.BeginUpdate()
        ' Count is fixed when the loop starts, so removing Items(0) that many times empties the
        ' list.
        For C1 = 0 To Lstv_Seq.Items.Count - 1 Step 1
            Lstv_Seq.Items(0).Remove()      '   Remove all list items
        Next
        SortAscend = True
        UpOrDn = " ↑"
        LastColSorted = 1
        Rounds = 1
        Do
            ' Builds the key prefix, e.g. Rounds = 3 gives "seq03_", so the title key is
            ' "seq03_title".
            Xyz = "seq" & CStr(Rounds).PadLeft(2, "0") & "_"
            PilotFileTitle = CStr(GetX(Xyz & "title"))
            ' Scanning stops at the first blank title, so any sequences numbered after a gap are
            ' never listed.
            If PilotFileTitle = "" Then Exit Do  '  No more candidate Sequences
            ' Inactive sequences get no row, but Rounds still advances, so each row's number keeps
            ' matching its key.
            If GetX(Xyz & "active") = "A" Then
                '   The Sequence has been defined
                If GetX(Xyz & "lock") = "Y" Then
                    '   The Sequence has been deemed Locked
                    LvItem = Lstv_Seq.Items.Add("", 1)
                Else
                    '   The Sequence has been deemed Unlocked
                    LvItem = Lstv_Seq.Items.Add("", 0)
                End If
                ' Column layout: subitem 1 title, 2 level, 3 method, 4 score sheets, 5 "SeqNN";
                ' other methods index these positions directly.
                LvItem.SubItems.Add(PilotFileTitle)
                LvItem.SubItems.Add(GetX(Xyz & "level"))
                FpsType = CInt(GetX(Xyz & "fps"))
                ' fps values 1, 2 and 4 are FairPlay methods whose sheet text depends on the lock.
                ' Any other value, such as 3 or 0, falls through to raw marks.
                Select Case FpsType
                    Case "1"
                        LvItem.SubItems.Add(FP_ScoreCJ)
                        If LvItem.ImageIndex = 1 Then
                            LvItem.SubItems.Add(FP_Scores)
                        Else
                            LvItem.SubItems.Add(RM_Scores)
                        End If
                    Case "2"
                        LvItem.SubItems.Add(FP_NscorCJ)
                        If LvItem.ImageIndex = 1 Then
                            LvItem.SubItems.Add(FP_Scores)
                        Else
                            LvItem.SubItems.Add(RM_Scores)
                        End If
                    Case "4"
                        LvItem.SubItems.Add(FP_ScCJPnl)
                        If LvItem.ImageIndex = 1 Then
                            LvItem.SubItems.Add(FP_Scores)
                        Else
                            LvItem.SubItems.Add(RM_Scores)
                        End If
                    Case Else
                        ' Any hzstyle other than "H", including blank, gives the IAC text.
                        If GetX(Xyz & "hzstyle") <> "H" Then
                            LvItem.SubItems.Add(Raw_MrkIAC)
                        Else
                            LvItem.SubItems.Add(Raw_MrkHZs)
                        End If
                        ' Raw-mark rows always show raw scores, whatever their lock state.
                        LvItem.SubItems.Add(RM_Scores)
                End Select
                ' For example, Rounds = 7 gives "Seq07"; FormClosing reads characters 4–5 of this
                ' to rebuild the key.
                LvItem.SubItems.Add("Seq" & CStr(Rounds).PadLeft(2, "0"))
            End If
            Rounds += 1
        Loop
        Lstv_Seq.EndUpdate()
        '
        If Lstv_Seq.Items.Count = 0 Then
            '   No Active sequences yet. Tell him and close
            Me.Show()
            ' The form is shown first so the message has a visible owner. Execution continues
            ' after Close, so the steps below still run on the empty list.
            Msg_Text = "No Active sequences yet ..."
            Msg_Text &= "¦Use this form when you have some Active sequences."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            Me.Close()
        End If
        GetxFlags()
        Try
            ' Character 91 holds the saved sort column digit (1–5). A blank or non-digit gives Val
            ' = 0, which means no sorting.
            SortBy = Val(Mid(Flags, 91, 1))
        Catch ex As Exception
            SortBy = 0
        End Try
        ' Matching LastColSorted to the restored column means the first click on that header flips
        ' the direction instead of keeping it.
        LastColSorted = SortBy
        SortSequences()
        ' Colours are set only here, after the load sort. Later toggles change only the ForeColor
        ' of raw-mark rows.
        DoTheLineColours()
        AdjustForm(Me, 365, Lstv_Seq)
    End Sub
    ''' <summary>
    ''' Column 0 holds the lock icon and has no header text to reset.
    ''' </summary>
    Private Sub ResetColHeaderTexts()
        '   Resets the column header texts, removing the sort arrows
        Lstv_Seq.Columns(1).Text = "Sequence title"
        Lstv_Seq.Columns(2).Text = "Level"
        Lstv_Seq.Columns(3).Text = "FairPlay / Raw marks calculation method"
        Lstv_Seq.Columns(4).Text = "Web score-sheets"
        Lstv_Seq.Columns(5).Text = "Seq №"
    End Sub
    Private Sub LstV_seq_ColumnClick(sender As Object, _
                e As ColumnClickEventArgs) Handles Lstv_Seq.ColumnClick
        '   Decides what to do when user clicks on a column header
        GetxFlags()
        ' e.Column is zero-based. A click on the icon column gives 0, which leaves Flags unchanged
        ' and applies no sorter.
        SortBy = e.Column
        Select Case SortBy
            Case 1 '   "Sequences"
                ' Writes the digit in place into Flags, so PutxFlags stores it and the next load
                ' restores it.
                Mid(Flags, 91, 1) = "1"
            Case 2 '   "SeqLevel"
                Mid(Flags, 91, 1) = "2"
            Case 3 '   "Calculation method"
                Mid(Flags, 91, 1) = "3"
            Case 4 '   "WebSheets"
                Mid(Flags, 91, 1) = "4"
            Case 5 '   "Seq Number"
                Mid(Flags, 91, 1) = "5"
        End Select
        PutxFlags()
        ' Clicking the same column reverses the direction; a different column keeps the current
        ' direction.
        If SortBy = LastColSorted Then
            FlipSortUpDown() 'Same - change direction.
            '   Otherwise leave it as it is
        End If
        LastColSorted = SortBy
        SortSequences()
    End Sub
    Private Sub SortSequences()
        ResetColHeaderTexts()
        If SortBy <> 0 Then
            With Lstv_Seq.Columns(SortBy)
                '   We have to set the header text to show - or not -
                '   the up arrow before doing the sort.
                .Text = .Text & UpOrDn
            End With
        End If
        Lstv_Seq.BeginUpdate()
        Select Case SortBy
            Case 0
            Case Else
                ' Assigning ListViewItemSorter makes the ListView sort at once. When SortBy is 0,
                ' any earlier sorter stays in place.
                Lstv_Seq.ListViewItemSorter = New LvSortCol_AllText
        End Select
        Lstv_Seq.EndUpdate()
    End Sub
    Private Sub Lstv_Seq_SelectedIndexChanged(sender As Object, _
                                            e As EventArgs) _
                                            Handles Lstv_Seq.SelectedIndexChanged
        Dim LineNo As Integer

        ' LineNo is -1 when nothing is selected. This happens when DeselectAllLines clears the
        ' selection and raises this event again.
        GetSelectedLineNumber(LineNo)
        If LineNo < 0 Then Exit Sub
        ' Selecting a row flips its lock state, so each click on a row toggles it.
        Select Case Lstv_Seq.Items(LineNo).ImageIndex
            Case 0
                '   Unlocked - change it to be locked
                Lstv_Seq.Items(LineNo).ImageIndex = 1 'Change to "Locked"
                ' Locking a raw-mark row keeps the raw text; locking a FairPlay row switches it to
                ' FairPlay scores.
                If Lstv_Seq.Items(LineNo).SubItems(3).Text.StartsWith("Raw marks") Then
                    Lstv_Seq.Items(LineNo).SubItems(4).Text = "Raw marks / scores"
                    Lstv_Seq.Items(LineNo).ForeColor = Color.Black 'Change to black
                Else
                    Lstv_Seq.Items(LineNo).SubItems(4).Text = "FairPlay scores"
                End If
            Case 1
                '   Locked - change it to be unlocked
                Lstv_Seq.Items(LineNo).ImageIndex = 0 'Change to "Unlocked"
                ' An unlocked row always shows raw scores, whatever its method.
                Lstv_Seq.Items(LineNo).SubItems(4).Text = "Raw marks / scores"
                If Lstv_Seq.Items(LineNo).SubItems(3).Text.StartsWith("Raw marks") Then _
                Lstv_Seq.Items(LineNo).ForeColor = Color.Black 'Change to black
        End Select
        ' The selection is cleared after a short delay so the same row can be clicked again.
        ' SelectedIndexChanged only fires when the selection changes.
        Timer1.Interval = 100 : Timer1.Start()
    End Sub
    Private Sub GetSelectedLineNumber(ByRef LineNo As Integer)
        '   Stores the selected line number (or -1 if none selected)
        LineNo = -1
        If Lstv_Seq.SelectedItems.Count = 0 Then Exit Sub
        With Lstv_Seq.SelectedItems()
            LineNo = .Item(0).Index
        End With
    End Sub
    Private Sub DeselectAllLines() Handles Timer1.Tick
        ' The timer is stopped first so each click causes exactly one deselect pass.
        Timer1.Stop()
        For t = 0 To Lstv_Seq.Items.Count - 1
            Lstv_Seq.Items(t).Selected = False
        Next
        AdjustForm(Me, 365, Lstv_Seq)
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, _
             ByVal e As System.EventArgs)
        Btn_Exit_Click(e, New EventArgs())
    End Sub
    Private Sub Btn_LockAll_Click(sender As Object, e As EventArgs) _
            Handles Btn_LockAll.Click
        Dim Row As Integer
        ' Follows the same text rules as locking a single row, but leaves ForeColor unchanged.
        For Row = 0 To Lstv_Seq.Items.Count - 1 Step 1
            Lstv_Seq.Items(Row).ImageIndex = 1    '   Set LOCKED
            If Lstv_Seq.Items(Row).SubItems(3).Text.StartsWith("Raw marks") Then
                Lstv_Seq.Items(Row).SubItems(4).Text = "Raw marks / scores"
            Else
                Lstv_Seq.Items(Row).SubItems(4).Text = "FairPlay scores"
            End If
        Next
        AdjustForm(Me, 365, Lstv_Seq)
    End Sub
    Private Sub Btn_UnLockAll_Click(sender As Object, e As EventArgs) _
            Handles Btn_UnLockAll.Click
        Dim Row As Integer
        For Row = 0 To Lstv_Seq.Items.Count - 1 Step 1
            Lstv_Seq.Items(Row).ImageIndex = 0 'Unlock it.
            Lstv_Seq.Items(Row).SubItems(4).Text = "Raw marks / scores"
        Next
        AdjustForm(Me, 365, Lstv_Seq)
    End Sub
    ''' <summary>
    ''' Builds a mode code for each row, e.g. "AFN" for a FairPlay row and "ARN" for a raw-mark row,
    ''' and passes it to ListViewLineColour.
    ''' </summary>
    Private Sub DoTheLineColours()
        Dim DscMode As String
        For t = 0 To Lstv_Seq.Items.Count - 1
            DscMode = "A"
            If Lstv_Seq.Items(t).SubItems(3).Text.StartsWith("F") Then _
            DscMode &= "F" Else DscMode &= "R"
            DscMode &= "N"
            ListViewLineColour(Lstv_Seq, t, DscMode)
        Next
    End Sub
    Private Sub Frm_SequenceLocking_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        '   Make the content fit the form height
        With Lstv_Seq
            ' The list takes the form height minus a fixed 316 pixels used by the rest of the
            ' layout.
            .Height = Me.Height - 316
        End With
        '   Make the bottom of the form a known bottom - for non-resizing buttons
        Dim LocY = Me.Height - 96
        ' The button panel stays 96 pixels above the form bottom, however the form is resized.
        Pan_Buttons.Location = New System.Drawing.Point(5, LocY)
    End Sub
    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) _
            Handles Me.KeyDown
        With Me
            Dim Response As String = HandleKeyDownResponse(sender, e)
            ' Help opens only when HandleKeyDownResponse returns exactly "Help!".
            If Response = "Help!" Then ShowHelpPage(.Name.ToString)
        End With
    End Sub
    Private Sub Btn_Help_Click(sender As Object, e As EventArgs) _
            Handles Pbx_Help.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub
    Private Sub Btn_Exit_Click(sender As Object, e As EventArgs) _
            Handles Btn_Exit.Click
        '   Close the Sequence Locking Form
        Me.Close()
    End Sub
    Private Sub Frm_SequenceLocking_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Rw As Integer
        Dim SN As Integer
        Dim locked As String

        For Rw = 0 To Lstv_Seq.Items.Count - 1
            ' "Seq07" gives Mid = "07", so SN = 7 and the key becomes "seq07_lock".
            SN = Val(Mid(Lstv_Seq.Items(Rw).SubItems(5).Text, 4, 2))
            If Lstv_Seq.Items(Rw).ImageIndex = 1 Then
                locked = "Y"
            Else
                locked = "N"
            End If
            ' Only listed rows are written; inactive sequences keep their stored lock value.
            PutX("seq" & CStr(SN).PadLeft(2, "0") & "_lock", locked)
        Next
        ' The PutX calls above only stage values; saving here writes them all at once.
        SaveCtxFile()
        SeqData()
        '   Enable FileOpen from MainMenu
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        ' Stores the height at close, keyed by form name.
        PutFormHeight(Me.Name, Me.Height)
    End Sub

End Class
