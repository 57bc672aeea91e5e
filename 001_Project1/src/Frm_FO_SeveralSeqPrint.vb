Public Class Frm_FO_SeveralSeqPrint

    Friend ItemNo As Integer
    Friend NotYet As Boolean

    Private Sub Frm_MultipleFO_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LocateForm(Me, Xloc, 100, Yloc, 35)

        ' Setting LvlX.Checked during the load fires ItemCheck; this flag stops those calls from
        ' adding to the tally a second time.
        NotYet = True            'true until the form has been shown: false when Frm_MultipleFO has completed its setup
        ' Cleared on load so that closing without choosing an output leaves no mode set.
        FO_MultiPrint = ""

        ' Set the Headerstrips to the current colour scheme & text font
        SetTheHeaderStripColours(Me)

        ' Stop the complicated update flicker as this procedure executes
        Lstv_Seq.BeginUpdate()
        Dim h As Integer
        Dim SeqNo As Integer
        Dim s As String
        Dim BaseNm As String
        Dim Title As String
        Dim Level As String
        Dim LvlX As ListViewItem
        ' Removing item 0 once per existing item empties the list.
        Dim ItmCount As Integer = Lstv_Seq.Items.Count                       'Ctx may have called this procedure previously so clear previous item list
        For h = 1 To ItmCount
            Lstv_Seq.Items(0).Remove()
        Next

        ' Get the kontest's sequences into the Listview control for the operator to select which order to print
        SeqNo = 1
        ' Numbering stops at the first sequence with no title. Inactive sequences and sequences
        ' without a flying order still advance SeqNo.
        Do
            BaseNm = "seq" & SeqNo.ToString.PadLeft(2, "0"c) & "_"
            Title = GetX(BaseNm & "title")
            If Title > "" _
            Then
                ' If the sequence is active and its flying order exists
                s = GetX(BaseNm & "active")
                If s = "A" _
                Then
                    s = GetX(BaseNm & "flyorder")
                    If s > "" _
                    Then

                        'Get the level to be added to the Listview
                        LvlX = Lstv_Seq.Items.Add(SeqNo.ToString.PadLeft(3, "0"c))
                        Level = GetX(BaseNm & "level")
                        LvlX.SubItems.Add(Level)
                        LvlX.SubItems.Add(Title)

                        'Get the value already assigned in the Array
                        ' Set this to zero if this is the initial entry
                        s = FO_Multiple(SeqNo).ToString

                        ' "0" is the value for a sequence that has not been chosen.
                        If s > "0" _
                        Then
                            LvlX.SubItems.Add(s)                             'Store the value in the last column of the subitem
                            LvlX.Checked = True                              'check this box because it is true
                        Else
                            LvlX.SubItems.Add(" ")                           'Leave the check box unchecked (if previously unchecked) and store in the subitem
                        End If

                        ' This extra subitem keeps the print order as it stood at load and is not
                        ' updated afterwards.
                        LvlX.SubItems.Add(s)                                 'Also store the print order value in an extra subitem

                    End If
                End If
                SeqNo += 1
            Else
                Exit Do
            End If
        Loop

        ' Items are added in sequence-number order; the sorter then reorders them for display.
        SortBy = 1            ' 1 = Sort by Level ... which also means by Sequence Number
        Lstv_Seq.ListViewItemSorter = New LvSortCol_AllText
        Lstv_Seq.Sorting = SortOrder.Ascending                 'Sort Ascending by Sequence Number

        ' Re-enable the listview display
        Lstv_Seq.EndUpdate()

        UpdateMessage()

        'Make sure the Save button is set properly
        If FO_Multiple(0) <> 0 _
        Then
            OutputOn_SaveOff(Nothing, Me.Btn_Output)
        Else
            SaveOn_OutputOff(Nothing, Me.Btn_Output)
        End If

        Timer1.Interval = 100

    End Sub

    Private Sub Frm_MultipleFO_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        NotYet = False            'Set 'not-yet' flag to false when form is fully displayed (once Frm_MultipleFO_Load has finished)

    End Sub

    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove

        ' MouseMove fires repeatedly, so the menu is only shown when hidden. The leave handler is
        ' added per show and removed in HideOutputList, so only one is ever attached.
        If OutputList.Visible = False Then
            OutputList.Show(Me.Btn_Output, 0, 0)                                          'Show the output context menu assigned to form's Output button
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList                    'Pop HideOutputList() on OutputList.MouseLeave
        Else
            Exit Sub
        End If

    End Sub


    Private Sub HideOutputList(sender As Object, e As EventArgs)

        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList                     'unpop HideOutputList handler
        OutputList.Hide()

    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim s As String = HandleKeyDownResponse(sender, e)
        If s = "Preview" _
        Then
            Output_Preview_Click(sender, e)
        ElseIf s = "Print" _
        Then
            Output_Print_Click(sender, e)
        End If
    End Sub

    Private Sub ChkBoxClicked(sender As Object, e As ItemCheckEventArgs) Handles Lstv_Seq.ItemCheck

        If NotYet _
        Then
            Exit Sub
        End If

        ItemNo = e.Index              'capture the itemindex for formatting purposes
        ' ItemCheck fires before the item's Checked value changes, so the timer defers
        ' StorePrintOrder until the new state can be read.
        Timer1.Start()                ' Delay StorePrintOrder by 100ms until the check state has changed

    End Sub

    Private Sub StorePrintOrder() Handles Timer1.Tick

        If NotYet _
        Then
            Exit Sub
        End If

        ' The timer is stopped on the first tick so that each click is processed only once.
        Timer1.Stop()                             ' This allows this procedure to be processed through its full code

        ' Set the array entry with the check-box number 
        ' and set the last column with the same for display

        Dim k As Integer
        Dim LastItem As Integer
        ' The item text is the padded sequence number, e.g. "007" gives 7. The list is sorted, so
        ' e.Index is a list position and must be mapped back through this text.
        Dim SeqNo As Integer = Val(Lstv_Seq.Items(ItemNo).Text)
        Dim s As String
        Dim printNo As Integer

        If Lstv_Seq.Items(ItemNo).Checked _
        Then

            ' Check-mark item being selected

            FO_Multiple(0) += 1                                                         ' Increment the tally of check-marks
            ' FO_Multiple(0) holds the count of checked items. FO_Multiple(n) holds the print
            ' position of sequence n, and 0 means not chosen.
            Lstv_Seq.Items(ItemNo).SubItems(3).Text = FO_Multiple(0).ToString           ' Display the count in the Item's final column 3
            FO_Multiple(SeqNo) = FO_Multiple(0)                                         ' Store the incremented Tally/Count as FO_Multiple value for the applicable Sequence

        Else

            ' Check-mark item being de-selected

            FO_Multiple(0) -= 1                                                         ' Decrement the Tally of check-marks
            ' Clear all unchecks items, which starts the timer. By the time it ticks the array is
            ' already zeroed, and this floor stops the count from going negative.
            If FO_Multiple(0) < 0 Then FO_Multiple(0) = 0
            FO_Multiple(SeqNo) = 0
            ' Close the gap left by the removed position. For example, positions 1, 2, 3 with 2
            ' unchecked become 1, 2, and the old 3 moves to 2.
            printNo = Val(Lstv_Seq.Items(ItemNo).SubItems(3).Text)                      ' Get the print order number that has just been chk'd off
            Lstv_Seq.Items(ItemNo).SubItems(3).Text = " "                               ' Revert the item's last column to blank

            ' Decrement the sequence numbers for the remaining items in the array
            ' that are > than the item just chk'd off
            For k = 1 To 99
                If FO_Multiple(k) > printNo _
                Then
                    FO_Multiple(k) -= 1
                End If
            Next
        End If

        ' Update the print order numbers listed in the last column of the listview 
        ' to show the renumbering process that has just been implemented
        LastItem = Lstv_Seq.Items.Count - 1          ' Index of the last listview item

        For k = 0 To LastItem
            SeqNo = Val(Lstv_Seq.Items(k).Text)
            s = FO_Multiple(SeqNo).ToString
            If s = "0" Then s = " "
            Lstv_Seq.Items(k).SubItems(3).Text = s
        Next

        UpdateMessage()

    End Sub

    Private Sub UpdateMessage()

        ' Tailor the Lab_StuffToPrint.Text message depending on the situation
        Dim b As Button = Nothing
        ' Output is enabled first and then switched back off only when nothing is selected.
        OutputOn_SaveOff(b, Me.Btn_Output)
        Select Case FO_Multiple(0)
            Case 0
                Lab_StuffToPrint.Text = "No Flying Orders are selected to print"
                b = Nothing
                SaveOn_OutputOff(b, Me.Btn_Output)
            Case 1
                Lab_StuffToPrint.Text = "1 Flying Order is selected to print"
            Case Else
                Lab_StuffToPrint.Text = FO_Multiple(0).ToString & " Flying Orders are selected to print"
        End Select

    End Sub

    Private Sub Btn_ClearAll_Click(sender As Object, e As EventArgs) Handles Btn_ClearAll.Click

        ' Clear all the checkboxes & sequence numbers 

        If Lstv_Seq.Items.Count < 1 _
        Then
            Exit Sub
        End If

        Dim h As Integer

        For h = 0 To Lstv_Seq.Items.Count - 1
            Lstv_Seq.Items(h).Checked = False
            Lstv_Seq.Items(h).SubItems(3).Text = " "
        Next

        ' Zero out the array of print order numbers
        FO_Multiple = New Int32(99) {}            ' Initial set of individual FO's in contest to be printed
        UpdateMessage()

    End Sub

    ' Create the output of multiple files according to the user's criteria established above
    ' Output options are Print-preview & Print Output (to print the multiple FO's)

    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles OutputPreview.Click

        Frm_FO_CreateAll.PrintMultiFO = True
        ' The mode is set before Close so that it is in place once this form has gone.
        FO_MultiPrint = "Preview"

        Me.Close()

    End Sub


    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles OutputPrint.Click

        Frm_FO_CreateAll.PrintMultiFO = True
        FO_MultiPrint = "Print"
        Me.Close()

    End Sub


    Private Sub Frm_MultipleFO_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' This removes the handler that was added in the load procedure.
        RemoveHandler KeyDown, AddressOf AnyTime_KeyDown
    End Sub

End Class
