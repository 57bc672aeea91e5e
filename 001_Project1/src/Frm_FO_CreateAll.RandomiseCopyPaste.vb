' Randomises a flying order held in LstV_FlyOrd, tests it for a minimum gap between rows that
' share a column-7 letter, and copies and pastes an order between entries of ComboSeq. Randomising
' counts the rows, shuffles two blocks of rows by sorting random keys, renumbers and re-sorts the
' list, then runs the separation test and retries in batches of 500. Copy stores each row's order
' text and flight number in CopyFord and CopyPnum, with a level signature in CopiedLevels(0).
' Paste builds the same signature for the target, refuses if it differs, and otherwise reapplies
' the stored order by matching flight numbers. The shared flag OK carries results from
' CheckFoConsecutive and TestMultiUseSeparation, so callers read it straight after those calls.
Option Explicit On

Imports System.Drawing.Printing
Imports System.Text.Encoding
Imports System.Data.OleDb


Partial Public Class Frm_FO_CreateAll
    Inherits System.Windows.Forms.Form

#Region "Randomise"
    ''' <summary>
    ''' Rows whose text starts with "W" keep their places at the top. The other rows split into
    ''' those with a value in column 4 (NumHCs) and those without (NumInFo). Each block is shuffled
    ''' and numbered, with the column-4 block first when HcFlag is "T" and last otherwise. The whole
    ''' pass repeats until TestMultiUseSeparation leaves OK true or the user stops.
    ''' </summary>
    Private Sub Btn_Randomise_Click(sender As Object, e As EventArgs) Handles Btn_Randomise.Click

        Dim a, b, c, p As Integer
        Dim fo As String
        Dim y As Single
        Dim s1(128) As String

        CheckFoConsecutive()
        If OK = False Then CantWorkProperlyMsg()
        If OK = False Then Exit Sub

        ' The index loops below assume the W rows sit at 0..NumWups-1 with the other rows straight
        ' after them.
        Menu_RebuildConsecutive_Click(sender, e)

        b = 0
        ' c is the retry limit, and each "R" answer raises it by 500.
        c = 500

        NumHCs = 0
        NumInFo = 0
        NumWups = 0

        For a = 0 To LstV_FlyOrd.Items.Count - 1
            fo = LstV_FlyOrd.Items(a).Text
            If LstV_FlyOrd.Items(a).Text.StartsWith("W") Then
                NumWups += 1
            ElseIf LstV_FlyOrd.Items(a).Text <> "Cut" And LstV_FlyOrd.Items(a).SubItems(4).Text > "" Then
                NumHCs += 1
            ElseIf LstV_FlyOrd.Items(a).Text > "" And LstV_FlyOrd.Items(a).Text <> "Cut" And LstV_FlyOrd.Items(a).SubItems(4).Text = "" Then
                NumInFo += 1
            End If

        Next

        ' With HcFlag "A" or blank, column-4 rows get no special place: they are counted into
        ' NumInFo and shuffled with the rest.
        If HcFlag = "A" Or HcFlag = "" Then
            NumInFo += NumHCs
            NumHCs = 0
        End If

        'Try to make OK - may be reqd more than once
RandomiseAgain:
        ' Index 0 of each array stays zero and data go in from index 1, so after sorting the zero
        ' key normally lands first and real entries take positions 1..n. These bounded Dims
        ' allocate fresh zeroed arrays on every pass through the label.
        Dim HCnosT(NumHCs) As Double       'Array for random number sort
        Dim HCnumT(NumHCs) As Single       'Array for FO number sort
        Dim InfNosT(NumInFo + NumHCs) As Double  'Array for random number sort
        Dim InfNumT(NumInFo + NumHCs) As Single  'Array for FO number sort

        'progress indication
        Lab_RandomSorts.Visible = True
        Lab_Rsortstxt.Visible = True
        b += 1
        y = 0
        Lab_RandomSorts.Text = b    'Shows that it's worked ...
        Lab_RandomSorts.Refresh()
        Lab_Rsortstxt.Refresh()

        Randomize()
        If NumHCs > 0 Then
            ' y counts filled slots from 1, and the loop stops once all NumHCs slots are filled.
            For a = NumWups To (NumWups + NumInFo + NumHCs - 1)
                If LstV_FlyOrd.Items(a).SubItems(4).Text > "" Then
                    y += 1
                    HCnosT(y) = 1.0 * Rnd()      'Generate Random Numbers (0 - 1) & store
                    HCnumT(y) = Val(LstV_FlyOrd.Items(a).SubItems(1).Text)  'Store the flight ord number
                    If y = NumHCs Then Exit For
                End If
            Next

            ' Sorting the keys carries the flight numbers with them, giving a random permutation
            ' in HCnumT.
            Array.Sort(HCnosT, HCnumT)             'Sort By Random Numbers

            For a = NumWups To (NumWups + NumInFo + NumHCs - 1)
                If LstV_FlyOrd.Items(a).SubItems(4).Text > "" Then
                    y = Val(LstV_FlyOrd.Items(a).SubItems(1).Text)
                    ' p is the row's random rank, 1..NumHCs. Example: with NumInFo 3 and NumHCs 2,
                    ' "T" maps the ranks to numbers 1-2 and any other flag to 4-5.
                    p = Array.IndexOf(HCnumT, y) 'fo number in the original 'wups & info
                    If HcFlag = "T" Then
                        LstV_FlyOrd.Items(a).Text = MakeFoNmbr(p)   'Put in order from start
                    Else
                        LstV_FlyOrd.Items(a).Text = MakeFoNmbr(NumInFo + p) 'Put in at the end
                    End If
                End If
            Next


        End If

        ' Only rows missing from HCnumT get a key, at slot a-NumWups+1, so the slots of column-4
        ' rows stay zero.
        For a = NumWups To (NumWups + NumHCs + NumInFo - 1)
            y = Val(LstV_FlyOrd.Items(a).SubItems(1).Text)
            p = Array.IndexOf(HCnumT, y)
            If p < 0 Then
                InfNosT(a - NumWups + 1) = 1.0 * Rnd()      'Generate Random Numbers (0 - 1)
                InfNumT(a - NumWups + 1) = y
            End If
        Next

        ' The ascending sort puts the zero slots (index 0 and any column-4 slots) first. Reversing
        ' only the number array then moves the shuffled numbers to 0..NumInFo-1 and the zeros to
        ' the end, so p below runs from 0 to NumInFo-1.
        Array.Sort(InfNosT, InfNumT) 'Sort By Random Numbers
        Array.Reverse(InfNumT)
        For a = NumWups To (NumWups + NumHCs + NumInFo - 1)
            y = Val(LstV_FlyOrd.Items(a).SubItems(1).Text)
            If Array.IndexOf(HCnumT, y) < 0 Then                            'Don't change if already a HC
                p = Array.IndexOf(InfNumT, y)
                If HcFlag = "T" Then
                    ' Example with NumHCs 2 and NumInFo 3: "T" numbers these rows 3-5 after the
                    ' column-4 block, and any other flag numbers them 1-3 before it.
                    LstV_FlyOrd.Items(a).Text = MakeFoNmbr(p + NumHCs + 1)  'Put in order from start
                Else
                    LstV_FlyOrd.Items(a).Text = MakeFoNmbr(p + 1)           'Put in at the end
                End If
                ' Clearing the used slot makes a later row with the same flight number find the
                ' next copy instead of taking this rank again.
                InfNumT(p) = 0.0
            End If
        Next
        ' The list must be re-sorted by its new numbers before the separation test, which works on
        ' row positions.
        LstV_FlyOrd.ListViewItemSorter = New FlyOrderSort()
        LstV_FlyOrd.Sorting = SortOrder.Ascending

        SetUpdated(True)

        TestMultiUseSeparation()

        'Not OK only where a multiuse separation is applied
        If Not OK Then
            ' Retries without asking until b reaches c, which is 500 at first.
            If b < c Then GoTo RandomiseAgain


            'Not OK here - give option for further randomisations 

            Msg_Text = "No success yet ..."
            Msg_Text += "¦After " & b & " randomisations a separation of " & NUD_SepPilots.Value & " between"
            Msg_Text += "¦multiple flights of the same aeroplanes has not been reached.¦ ¦"
            Msg_BtnTxt = "Try another 500 randomisations¦Exit and revise the separation"
            Msg_BtnDlg = "RC"
            Msg_Type = "I"
            fo = ShowMessage(Me)

            'R continues, anything else stops with the current Flying Order 
            If fo = "R" Then
                ' b keeps counting from where it stopped, so raising c by 500 allows exactly 500
                ' more attempts.
                c += 500 'Increment the limit
                GoTo RandomiseAgain
            End If
        End If

        'Quit - the final results
        Btn_Deselect_Click(sender, e)

        DoLineColours()

        SetSaveReqd = True

    End Sub
#End Region

#Region "Check multi-use separation"
    ''' <summary>
    ''' Sets OK False when two ungreyed rows whose column 7 starts with the same character have
    ''' fewer than NUD_SepPilots rows between them. When Chk_MultiPilot is off, OK is left as
    ''' CheckFoConsecutive set it.
    ''' </summary>
    Private Sub TestMultiUseSeparation()

        CheckFoConsecutive()
        If OK = False Then CantWorkProperlyMsg()
        If OK = False Then Exit Sub

        If Not Chk_MultiPilot.Checked Then Exit Sub

        OK = True

        'This tests for a minimum number of intermediate gaps between find flights of the same model/type*
        'Not possible to work with different machines of different models/types or different models of the same type*

        Dim sep As Integer
        Dim a, b, c, p As Integer
        Dim y As Boolean
        Dim g As String

        sep = NUD_SepPilots.Value

        'Test for seperation by m/c type
        a = NumWups
        b = NumWups + NumInFo + NumHCs - 1
        ' Unless RtestHC is set, the column-4 block is left out of the test. With "T" that block
        ' sits at the start, so a moves past it; with "B" it sits at the end, so b stops before
        ' it.
        If Not RtestHC Then
            If HcFlag = "T" Then
                a = NumWups + NumHCs
            ElseIf HcFlag = "B" Then
                b = NumWups + NumInFo - 1
            End If
        End If
        y = False
        For p = a To b
            If LstV_FlyOrd.Items(p).SubItems(7).Text > "" And LstV_FlyOrd.Items(p).ForeColor <> Color.Gray Then 'SeqGrp col - ignore blank and greyed rows
                ' Only the first character of column 7 is compared, so "A1" and "A2" count as the
                ' same group.
                g = Strings.Left(LstV_FlyOrd.Items(p).SubItems(7).Text, 1)
                y = True
                c = p
                For pp = p + 1 To b
                    If LstV_FlyOrd.Items(pp).SubItems(7).Text.StartsWith(g) And LstV_FlyOrd.Items(pp).ForeColor <> Color.Gray Then
                        ' c holds the last matching row. Example with sep 2: matches at rows 5 and
                        ' 7 leave 7-5-1 = 1 row between them, which is below 2, so the test fails
                        ' at once.
                        If (pp - c - 1) < sep Then
                            OK = False
                            Exit Sub
                        End If
                        c = pp
                    End If
                Next
            End If
        Next

        'Age classes - can't see a way of doing this easily

    End Sub
#End Region


    ''' <summary>
    ''' Stores each row's order text and column-1 flight number from index 1 (index 0 is unused),
    ''' plus a signature in CopiedLevels(0) that Btn_Paste_Click must match before pasting.
    ''' </summary>
    Private Sub Btn_Copy_Click(sender As Object, e As EventArgs) Handles Menu_CopyThisFO.Click

        CheckFoConsecutive()
        If OK = False Then CantWorkProperlyMsg()
        If OK = False Then Exit Sub

        Dim a As Integer
        Dim Ltr As String

        Ltr = ""

        ' ReDim clears any earlier copy, and at most 128 rows fit.
        ReDim CopyFord(128)
        ReDim CopyPnum(128)
        ReDim CopiedLevels(99)

        For a = 0 To LstV_FlyOrd.Items.Count - 1
            CopyFord(a + 1) = Trim(LstV_FlyOrd.Items(a).Text)
            CopyPnum(a + 1) = Val(LstV_FlyOrd.Items(a).SubItems(1).Text)
        Next

        If Strings.Left(ComboSeq.SelectedItem.ToString, 1) = "S" Then
            Paste_FO = ComboSeq.SelectedItem.ToString
            Lab_FoCopyPaste.Text = " Sequence F/Order copied:" & vbCrLf & " " & Paste_FO
            ' For a sequence the signature is PrefixSeqRepts followed by characters 8-11 of the
            ' selected entry, trimmed.
            CopiedLevels(0) = PrefixSeqRepts & Trim(Mid(ComboSeq.SelectedItem.ToString, 8, 4))
        Else

            MakeCopyLevelString(Ltr)
            Copy_FO = ComboSeq.SelectedItem.ToString
            Lab_FoCopyPaste.Text = " Group F/Order copied:" & vbCrLf & " " & Copy_FO & vbCrLf & " Categories:  " & CopiedLevels(0)
            ' The "Group:  " prefix matches the form Btn_Paste_Click builds, so the two strings
            ' are equal only for the same set of levels.
            CopiedLevels(0) = "Group:  " & CopiedLevels(0)

        End If

        Menu_PasteCopiedFO.Enabled = True
        Lab_FoCopyPaste.Visible = True
        Lab_FoCopyPaste.BringToFront()
        ' The timer hides the label again on its first tick.
        Timer_LabCopyPaste.Start()

    End Sub

    ''' <summary>
    ''' Pastes only when some entry was stored and the target's signature equals CopiedLevels(0).
    ''' Rows are matched to the copy by column-1 flight number, not by position.
    ''' </summary>
    Private Sub Btn_Paste_Click(sender As Object, e As EventArgs) Handles Menu_PasteCopiedFO.Click

        CheckFoConsecutive()
        If OK = False Then CantWorkProperlyMsg()
        If OK = False Then Exit Sub

        Frm_MsgBox.Close()

        OK = False
        For a = 1 To 128
            If CopyFord(a) > "" Then OK = True : Exit For
        Next

        If OK = False Then
            Msg_Text = "No ...¦Nothing to Paste!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If


        ReDim LevelsToPaste(99)

        Dim Ltr, lenLtr As String

        If ComboSeq.SelectedItem.ToString.StartsWith("S") Then

            ' Built the same way as in Btn_Copy_Click so the two strings can be compared directly.
            LevelsToPaste(0) = PrefixSeqRepts & Trim(Mid(ComboSeq.SelectedItem.ToString, 8, 4))
            lenLtr = "¦The level of the source Flying Order sequence must¦be the same as the level of the target Flying Order sequence."

        Else
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~ ALL OR GROUP

            ReDim LevelsToPaste(99)

            Dim a, b As Integer

            b = 1
            lenLtr = ""

            For a = 0 To LstV_FlyOrd.Items.Count - 1
                ' Index 0 is still Nothing, so IndexOf returns -1 for a level not yet stored, and
                ' the list fills from index 1 with distinct column-2 values.
                If Array.IndexOf(LevelsToPaste, LstV_FlyOrd.Items(a).SubItems(2).Text) < 1 Then
                    LevelsToPaste(b) = LstV_FlyOrd.Items(a).SubItems(2).Text
                    b += 1
                End If
            Next

            ' Trimming to b-1 and sorting makes the signature independent of row order, and
            ' Nothing sorts first so the levels stay from index 1 up. Example: rows with levels B,
            ' A, B give "Group:  A, B".
            ReDim Preserve LevelsToPaste(b - 1)
            Array.Sort(LevelsToPaste)

            lenLtr = ""
            Paste_FO = ""

            For a = 1 To UBound(LevelsToPaste)
                lenLtr = lenLtr & LevelsToPaste(a) & ", "
            Next

            LevelsToPaste(0) = "Group:  " & Strings.Left(lenLtr, Len(lenLtr) - 2)

            lenLtr = "¦The levels from the source Flying Order Group must¦be the same as the categories in the target Flying Order Group."

        End If


        If CopiedLevels(0) <> LevelsToPaste(0) Then

            Msg_Text = "Can't paste into this F/Order ..."
            Msg_Text += lenLtr & "¦ ¦       Source:    " & CopiedLevels(0) & "¦       Target:     " & LevelsToPaste(0)
            Msg_Text += "¦ ¦Please make sure that the source and target categories match."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub

        End If

        LstV_FlyOrd.BeginUpdate()

        ' Every row is first blanked and greyed, so a row with no match in the copy stays grey
        ' with no number.
        For a = 0 To LstV_FlyOrd.Items.Count - 1
            LstV_FlyOrd.Items(a).Text = ""
            LstV_FlyOrd.Items(a).ForeColor = Color.Gray
            LstV_FlyOrd.Items(a).Font = Btn_VerDiscard.Font
            LstV_FlyOrd.Items(a).BackColor = SeqGrpColour
        Next

        For b = 1 To 128
            For a = 0 To LstV_FlyOrd.Items.Count - 1
                ' Each stored entry goes to the first row with the same flight number only.
                If Val(LstV_FlyOrd.Items(a).SubItems(1).Text) = CopyPnum(b) Then
                    If CopyFord(b).StartsWith("W") Then
                        LstV_FlyOrd.Items(a).Text = CopyFord(b)
                    ElseIf CopyFord(b) > "" Then
                        ' Numeric texts pass back through MakeFoNmbr so they take its format. W
                        ' entries and other text are copied unchanged, and blank entries leave the
                        ' row blank.
                        If IsNumeric(CopyFord(b)) Then
                            LstV_FlyOrd.Items(a).Text = MakeFoNmbr(Val(CopyFord(b)))
                        Else
                            LstV_FlyOrd.Items(a).Text = CopyFord(b)
                        End If
                    End If

                    Exit For
                End If
            Next
        Next

        DoLineColours()

        Btn_Deselect_Click(sender, e)

        ' Sorting after the rows are filled puts the list in the pasted order.
        LstV_FlyOrd.ListViewItemSorter = New FlyOrderSort()
        LstV_FlyOrd.Sorting = SortOrder.Ascending

        LstV_FlyOrd.EndUpdate()

        SetUpdated(True)
        Menu_CopyThisFO.Enabled = True

        Ltr = Lab_FoCopyPaste.Text


        If Ltr.StartsWith(" Sequence F/Order copied") Then
            ' Drops the 25-character heading " Sequence F/Order copied:", or the 22-character
            ' group heading, and keeps the name that follows.
            Ltr = " Sequence F/Order pasted from:" & Strings.Right(Ltr, Len(Ltr) - 25)
        ElseIf Ltr.StartsWith(" Group F/Order copied") Then
            Ltr = " Group F/Order pasted from:" & Strings.Right(Ltr, Len(Ltr) - 22)
        End If

        Lab_FoCopyPaste.Text = Ltr

        Lab_FoCopyPaste.Visible = True
        Lab_FoCopyPaste.BringToFront()

        Check_MultiDat(sender, e)

        If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
            Ltr = "Seq"
        Else
            Ltr = "Grp"
        End If

        ShowInitialFoMsg(Ltr)

        Menu_RebuildConsecutive.Enabled = True
        Menu_DeleteThisFO.Enabled = True
        Menu_SetVersion.Enabled = True

        '~~~~~~~~~~~~~~~~~~
        'Need this ... !
        GetxFlags()
        '~~~~~~~~~~~~~~~~~
        If Mid(Flags, 36, 1) <> "Y" Then Menu_MsgOnAgain.Enabled = True

        Timer_LabCopyPaste.Start()

    End Sub

    ''' <summary>
    ''' Puts the distinct column-2 values of the list into CopiedLevels from index 1, sorted. It
    ''' also returns them joined with ", " in tx and in CopiedLevels(0), and clears Paste_FO.
    ''' </summary>
    Private Sub MakeCopyLevelString(ByRef tx As String)
        Dim a, b As Integer
        ReDim CopiedLevels(99)
        b = 1
        tx = ""
        For a = 0 To LstV_FlyOrd.Items.Count - 1
            If Array.IndexOf(CopiedLevels, LstV_FlyOrd.Items(a).SubItems(2).Text) < 1 Then
                CopiedLevels(b) = LstV_FlyOrd.Items(a).SubItems(2).Text
                b += 1
            End If
        Next

        ReDim Preserve CopiedLevels(b - 1)
        Array.Sort(CopiedLevels)

        tx = ""
        Paste_FO = ""

        For a = 1 To UBound(CopiedLevels)
            tx = tx & CopiedLevels(a) & ", "
        Next

        ' Removes the trailing ", ".
        tx = Strings.Left(tx, Len(tx) - 2)

        CopiedLevels(0) = tx

    End Sub

    ''' <summary>
    ''' Works like MakeCopyLevelString but fills LevelsToPaste and leaves Paste_FO unchanged.
    ''' </summary>
    Private Sub MakePasteLevelString(ByRef ty As String)
        Dim a, b As Integer
        ReDim LevelsToPaste(99)
        b = 1
        ty = ""
        For a = 0 To LstV_FlyOrd.Items.Count - 1
            If Array.IndexOf(LevelsToPaste, LstV_FlyOrd.Items(a).SubItems(2).Text) < 1 Then
                LevelsToPaste(b) = LstV_FlyOrd.Items(a).SubItems(2).Text
                b += 1
            End If
        Next

        ReDim Preserve LevelsToPaste(b - 1)
        Array.Sort(LevelsToPaste)

        For a = 1 To UBound(LevelsToPaste)
            ty = ty & LevelsToPaste(a) & ", "
        Next

        ty = Strings.Left(ty, Len(ty) - 2)

        LevelsToPaste(0) = ty

    End Sub

    ''' <summary>
    ''' Stopping the timer inside its own tick makes it fire once per Start.
    ''' </summary>
    Private Sub CopyLabelMsg() Handles Timer_LabCopyPaste.Tick
        Timer_LabCopyPaste.Stop()
        Lab_FoCopyPaste.Visible = False
    End Sub

End Class
