Partial Friend Class Frm_ResultsReportsCreate
    Inherits System.Windows.Forms.Form
#Region " Code specific to the DRARATIA Sequence Manager Form "
    Private Sub Combo_Reports_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Combo_Reports.SelectionChangeCommitted
        If Combo_Reports.Items.Count = 0 Then Exit Sub 'There are no reports - nothing can be further set up here
        GetxFlags()
        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2)) 'Selected report number
        ' Position 39 of Flags holds the last report number plus 32 as a character, so report 7 is
        ' stored as Chr(39).
        LastRepNo = Asc(Mid(Flags, 39, 1)) - 32 'Highlight last selected report number
        ' The previous report is saved when the selection moves to a different report or there are
        ' pending edits, but only once the form is shown.
        If LastRepNo <> ReportNmbr Or IsUpdated Then 'If this is not the 1st/only report and you're going to a different one from the last one ...
            If MeShown Then
                Mid(Flags, 39, 1) = Chr(ReportNmbr + 32)
                PutxFlags()
                'The following gets called when exiting any form without saving but with some unsaved changes present
                'Not the case here, since there no checking for whether a report has been changed and the sorting is "passive"
                'Thus if the sort order has been changed by the user under the Sort options menu item (or simply click-sorting on the columns),
                ' the sort order thus set will be what gets saved before switching to the next report when a different one is selected
                SaveTheReport(LastRepNo, sender, e) 'Save the last report before moving on to the next one ...
            End If
        End If
        '------------------------------------------------------------------
        If Combo_Reports.SelectedIndex < 0 Then Exit Sub
        Dim n As Integer, g As Integer
        Dim KeyValStr As String, HValue As String, X As String, S1 As String
        X = "report" & CStr(ReportNmbr).PadLeft(3, "0"c) & "_" 'The report keyword for this report, e.g. if ReportNmbr=7 then X = "report007_"
        ' Position 39 is written again for the newly selected report even when no save was needed.
        Mid(Flags, 39, 1) = Chr(ReportNmbr + 32) 'The required report number + 32 gets saved here ...
        PutxFlags()
        n = Val(GetX(X & "medals"))
        ' A stored medal set outside 0 to 8 is replaced by 1 and written back, so the bad value
        ' does not come back next time.
        If n < 0 Or n > 8 Then n = 1 : PutX(X & "medals", "1") 'Ensure the medal set is within range
        ' The Blank report always uses medal set 1, but this is not written back.
        If ReportNmbr = 0 Then n = 1 'For the Blank report don't offer any medals as an option
        GSB = Medals(n) 'Now get the gold-silver-bronze medal award numbers - 1st, 2nd 3rd placed
        Rseqs = GetX(X & "seqs") 'Sequence numbers linked to this report
        ' Each linked sequence takes two characters, so a report with only one linked sequence
        ' also gets "000" and no medals.
        If Len(Rseqs) <= 2 Then GSB = "000" 'If there are no sequences linked to this report, don't offer any medals ...
        '............................................................
        RepSelLast = Combo_Reports.SelectedIndex 'Effectively the last report before moving to a different one (after saving changes)
        '............................................................
        LstV_Seq.BeginUpdate()
        For n = 0 To LstV_Seq.Items.Count - 1 'Set everything in the sequence list panel to blank (i.e. order, excluded, barred) ...
            LstV_Seq.Items(n).Selected = False 'No sequences are initially pre-selected
            LstV_Seq.Items(n).SubItems(4).Text = "" 'Report order = blank
            LstV_Seq.Items(n).SubItems(5).Text = "" 'Score included or [not excluded] = blank or [blank or Yes]
            LstV_Seq.Items(n).BackColor = Color.Ivory 'Background colour initially set to ivory
            If LstV_Seq.Items(n).ForeColor <> Color.Gray Then LstV_Seq.Items(n).ForeColor = Color.Black
        Next
        '
        Chk_InclSeq.Checked = False 'No sequences are initially pre-selected
        NumLkd = 0 'Zero sequences selected for the report
        ' At most 20 sequences are read, two characters each; anything past character 40 is
        ' ignored.
        For n = 0 To 19
            S1 = Mid(Rseqs, 1 + n * 2, 2) 'Get each sequence number
            If S1 > "" Then
                For g = 0 To LstV_Seq.Items.Count - 1
                    ' Matching relies on column 6 holding "Seq" plus a two-digit number, as built
                    ' in BuildSequenceTable; Val then Format turns "7 " or "07" into "Seq07".
                    If LstV_Seq.Items(g).SubItems(6).Text = "Seq" & Format(Val(S1), "00") Then Exit For 'If sequence number found in the listbox then exit the loop ...
                Next g
                ' When no item matched, the loop ends with g equal to the item count.
                If g > LstV_Seq.Items.Count - 1 Then 'Oops - could this happen?
                    Msg_Text = "Ooops ..."
                    Msg_Text &= "¦Problem with sequence numbers ... perhaps the one sought is non-active?"
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "C"
                    Call ShowMessage(Me)
                    ' Leaving here means the remaining options for this report are not loaded.
                    Exit Sub
                End If
                ' The order shown is the sequence's 1-based position in the stored list.
                LstV_Seq.Items(g).SubItems(4).Text = n + 1 'Seq order no. in the report
                ' Only one excluded sequence can be flagged, since the whole seqexcld value is
                ' compared with a single two-character entry.
                If S1 = GetX(X & "seqexcld") Then 'pc004 (this flags the excluded sequence)
                    LstV_Seq.Items(g).SubItems(5).Text = "No" 'sc014
                    LstV_Seq.Items(g).ForeColor = Color.DarkRed 'pc004
                Else
                    LstV_Seq.Items(g).SubItems(5).Text = "Yes" 'sc014
                    ' Excluded sequences are not counted, so NumLkd counts only included ones.
                    NumLkd += 1 'Increment the sequence count for this report
                End If
                '
                S1 = GetX(X & "bestx")
                If LstV_Seq.Items(g).Selected = False Then
                    If S1 = "" Then
                        LstV_Seq.Items(g).BackColor = Color.Chartreuse 'Best x sequences not active
                    Else
                        LstV_Seq.Items(g).BackColor = Color.Gold 'Best x sequences are active
                    End If
                End If
            End If
        Next n
        '............................................................
        S1 = GetX(X & "scoreby") 'S1 = Score By option
        ' "S" ranks by score; "P" ranks by percent with Chk_AllSeqK cleared; any other value,
        ' including empty, ranks by percent with it checked.
        If S1 = "S" Then
            Rad_RankScores.Checked = True
        Else
            Rad_RankPC.Checked = True
            If S1 = "P" Then
                Chk_AllSeqK.Checked = False
            Else
                Chk_AllSeqK.Checked = True
            End If
        End If
        '............................................................
        UpDown_BestX.Maximum = NumLkd - 1
        If NumLkd < 2 Then
            Chk_BestX.Enabled = False
        Else
            Chk_BestX.Enabled = True
        End If
        '............................................................
        If GetX(X & "chktrophy") = "Y" Then Chk_Trophy.Checked = True Else Chk_Trophy.Checked = False
        If GetX(X & "chksponsor") = "Y" Then Chk_Sponsor.Checked = True Else Chk_Sponsor.Checked = False
        'NOTE: there is no no option for Chief Judge ... that's taken care of by the Check All Judges cbox 
        If GetX(X & "chkfd") = "Y" Then Chk_FlightDirector.Checked = True Else Chk_FlightDirector.Checked = False
        If GetX(X & "chkassts") = "Y" Then Chk_Assistants.Checked = True Else Chk_Assistants.Checked = False
        If GetX(X & "chkjury") = "Y" Then Chk_Jury.Checked = True Else Chk_Jury.Checked = False
        If GetX(X & "chknat") = "Y" Then Chk_FlagIOC.Checked = True Else Chk_FlagIOC.Checked = False
        If GetX(X & "chkactype") = "Y" Then Chk_AcType.Checked = True Else Chk_AcType.Checked = False
        If GetX(X & "chkacreg") = "Y" Then Chk_AcReg.Checked = True Else Chk_AcReg.Checked = False
        If GetX(X & "chkcols") = "Y" Then Chk_Header.Checked = True Else Chk_Header.Checked = False
        'Additional Key Staff ...
        If GetX(X & "chkkeystaff") = "Y" Then Chk_OtherKeyStaff.Checked = True Else Chk_OtherKeyStaff.Checked = False
        'Show Sex
        If GetX(X & "chkmf") = "Y" Then Chk_Sex.Checked = True Else Chk_Sex.Checked = False
        'True Rank or not
        If GetX(X & "jrrank") = "0" Or GetX(X & "jrrank") = "" Then Rad_TrueRank.Checked = True Else Rad_JRrank.Checked = True
        'Male and/or Female
        Select Case CStr(GetX(X & "chkmforboth")) 'Mixed or single and m"u"ltiple
            ' Matching is case-sensitive, so "M" and "m" (and "F" and "f") are different settings;
            ' an unlisted value leaves the text unchanged but still checked.
            Case "", "B" 'Assume M&F if not previously set
                Chk_MFsetting.Text = MFtxt(0)
            Case "M"
                Chk_MFsetting.Text = MFtxt(1)
            Case "m"
                Chk_MFsetting.Text = MFtxt(2)
            Case "F"
                Chk_MFsetting.Text = MFtxt(3)
            Case "f"
                Chk_MFsetting.Text = MFtxt(4)
        End Select
        Chk_MFsetting.Checked = True
        'Pilot number/membership
        Select Case CStr(GetX(X & "chkpnomemchap"))
            Case "2" 'Its "2" if only pilot number is selected
                Chk_PilotNumber.Checked = True
                Chk_MemChap.Checked = False
            Case "3" 'Its "3" if only pilot's member society is selected
                Chk_PilotNumber.Checked = False
                Chk_MemChap.Checked = True
            Case "4" 'Its "4" if both are requested
                Chk_PilotNumber.Checked = True
                Chk_MemChap.Checked = True
            Case Else '1 or nothing - don't report pilot numbers ot societies in this case
                Chk_PilotNumber.Checked = False
                Chk_MemChap.Checked = False
        End Select
        LstV_Seq.EndUpdate()
        '............................................................... 
        'Best X from Y sequences
        S1 = GetX(X & "bestx") 'sc014
        If S1 = "" Then ' Setting = Disabled, so uncheck the cbox
            Chk_BestX.Text = "Best X sequences (not set)"
            Chk_BestX.Checked = False
            Rad_Percent.Checked = True
            Chk_BestX.BackColor = Color.FromArgb(192, 255, 255)
        Else 'Display setting & check the cbox
            ' The stored value is a two-digit count followed by a method letter, e.g. "03s" means
            ' best 3 by score. A count above UpDown_BestX.Maximum, for instance after sequences
            ' were unlinked, makes the assignment throw and lands in the Catch.
            Try 'This is a failsafe - shouldn't ever happen but allows recovery if there is an error and CTX is corrupted to avoid a hard crash
                UpDown_BestX.Value = Val(Microsoft.VisualBasic.Left(S1, 2)) 'Number of sequences to include
                HValue = Microsoft.VisualBasic.Right(S1, 1) 'Last character: s = by score, otherwise by percent
                Select Case HValue
                    Case "s" 'By score
                        Rad_Score.Checked = True
                    Case Else 'By percent
                        Rad_Percent.Checked = True
                End Select
            Catch ex As Exception
                Msg_Text = "Ooops - there's a problem ...¦"
                Msg_Text &= "¦There's an issue in Report-" & Mid(X, 4, 2) & " associated with" 'sc034
                Msg_Text &= "¦the 'Best X from Y' sequences setup, and DRARATIA"
                Msg_Text &= "¦has had to delete the previous entry.¦"
                Msg_Text &= "¦Please take a moment to review this report and"
                Msg_Text &= "¦if necessary re-establish it as required"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "C"
                Call ShowMessage(Me)
                'Clear the faulty setting so that it has to be re-established
                Call PutX(X & "bestx", "")
                ' Jumping past the label text means Chk_BestX keeps the text and colour it already
                ' had.
                GoTo BestXDone
            End Try
            n = Val(Mid(S1, 1, 2))
            KeyValStr = "Best " & n
            ' A count of 1 takes the singular wording.
            If n = 1 Then 'sc018
                KeyValStr &= " sequence only, by "
            Else
                KeyValStr &= " sequences only, by "
            End If
            If Microsoft.VisualBasic.Right(S1, 1) = "s" Then
                KeyValStr &= "score"
                Rad_Score.Checked = True
            Else
                KeyValStr &= "percent"
                Rad_Percent.Checked = True
            End If
            Chk_BestX.Text = KeyValStr
            Chk_BestX.BackColor = Color.Gold
            Chk_BestX.Checked = True
        End If
        '........................................................... ... ...
BestXDone:
        Call ChkJunRky_text(sender, e)
        Call SetWebRefLabel(sender, e)
        FstWebFname = Lab_WebRef.Text
        Btn_EditName.Enabled = True 'Since the report number is now established ...
        Btn_AddNew.Enabled = True
        Menu_NewReport.Enabled = True
        Call AdjustForm(Me, 323, LstV_Seq)
        '............................................................
        Call SetMedalGraphics(sender, e) 'Make sure the relevant medal settings buttons are properly highlighted/shown
        '
        SetIsupdated(False) 'Page setup is now complete 
        Msg = "" : Mlines = 0 'sc027
        For n = 0 To LstV_Seq.Items.Count - 1
            ' Only sequences linked to this report (order filled in) and shown in grey are listed.
            If LstV_Seq.Items(n).SubItems(4).Text > "" Then
                If LstV_Seq.Items(n).ForeColor = Color.Gray Then
                    ' Every entry ends with "¦", which NonActiveMessage trims from the last one.
                    Msg &= "   " & LstV_Seq.Items(n).SubItems(6).Text & "  " & LstV_Seq.Items(n).SubItems(1).Text & "¦"
                    Mlines += 1
                End If
            End If
        Next
        If Msg > "" Then
            ' The delay lets the rest of the form finish loading before the warning appears.
            Timer_NonActiveMessage.Interval = 300 'Long enough for everything else to be carried out before triggering the message
            Timer_NonActiveMessage.Start()
        End If
    End Sub
#End Region
#Region " Timed events and subs "
    Private Sub NonActiveMessage(sender As Object, e As EventArgs) 'sc027
        ' Stopping first makes the timer show the message only once per start.
        Timer_NonActiveMessage.Stop()
        Dim S1 As String = "sequence", S2 As String = "it has", S3 As String = "it"
        ' Mlines picks the singular or plural wording.
        If Mlines > 1 Then 'Text to be displayed in the message ...
            S1 = "sequences"
            S2 = "they have"
            S3 = "them"
        End If
        Msg_Text = "Action Is required!¦"
        Msg_Text &= "¦The following " & S1 & " cannot be included In this Report As " & S2
        Msg_Text &= "¦been Set To non-Active (shown here In grey):¦"
        ' Msg is never empty here because the timer is started only when it has text; Remove drops
        ' the trailing "¦".
        Msg_Text &= "¦   ●" & Msg.Remove(Len(Msg) - 1, 1) & "¦"
        Msg_Text &= "¦Please either select and remove the " & S1 & " from the Report or visit"
        Msg_Text &= "¦the Sequence Manager form and reset the " & S3 & " to Active."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "E"
        Call ShowMessage(Me)
    End Sub
    Private Sub BuildSequenceTable(sender As Object, e As EventArgs) 'Includes only the active sequences selected in the Active Sequence Manager - sc027
        Dim S1 As String, S2 As String
        Dim n As Integer
        Dim ListViewItemTable As ListViewItem
        '
        Call SeqData()
        ' Sequences are stored from index 1, so an upper bound of 0 means there are none.
        If UBound(SeqDesc, 2) = 0 Then 'There are no sequences, so not point in linking sequences here as there are no sequences to link to
            Me.Show()
            Call ShowHelpPage(Me.Name.ToString)
            Msg_Text = "This form can't be used yet!"
            Msg_Text &= "¦You must first create some sequences so"
            Msg_Text &= "¦that you can link them into a Results report."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            ' ExitNow is set before Close so the closing code can tell that the form never got set
            ' up.
            ExitNow = True
            Call Me.Close()
            Exit Sub
        End If
        '...................................................................................................................................
        LstV_Seq.ListViewItemSorter = Nothing 'Must be set before the list is obliterated and recreated!
        LstV_Seq.BeginUpdate()
        '...................................................................................................................................
        For n = 1 To LstV_Seq.Items.Count 'Remove all items/subitems from the listview
            ' The loop count is fixed at the start, and the item at index 0 is removed each time
            ' until the list is empty.
            LstV_Seq.Items(0).Remove()
        Next
        For n = 1 To UBound(SeqDesc, 2)
            S1 = SeqDesc(7, n) 'sc007
            ' Free-programme sequences (type "3") take their method from the header type, which
            ' defaults to "H" when blank; an unmatched type leaves the method column empty.
            If S1 = "3" Then
                S1 = SeqDesc(11, n) 'For free programme, header type I or H
                If S1 = "" Then S1 = "H" 'sc002 - Set to H if blank
            End If
            'These formulae are from Sub SeqData and if there is a change to the available formulae, make sure to change both
            S2 = ""
            Select Case S1
                Case "1" 'sc018
                    S2 = ScFpScCJNs
                Case "2" 'sc018
                    S2 = ScFpNsCJSs
                Case "I"
                    S2 = ScRawMkIAC
                Case "H"
                    S2 = ScRawMkAll
                Case "4"
                    S2 = ScFpScCJSs
            End Select
            ListViewItemTable = LstV_Seq.Items.Add("  " & Microsoft.VisualBasic.Left(SeqDesc(2, n), 3))
            ListViewItemTable.SubItems.Add(SeqDesc(0, n))
            ListViewItemTable.SubItems.Add(SeqDesc(4, n))
            ListViewItemTable.SubItems.Add(S2)
            ListViewItemTable.SubItems.Add("")
            ListViewItemTable.SubItems.Add("")
            ' Column 6 is the lookup key for linked sequences; index 100 and above would give
            ' three digits.
            ListViewItemTable.SubItems.Add("Seq" & Format(n, "00"))
            ' Only the exact text "Active" shows black; everything else is grey and treated as
            ' non-active elsewhere in the form.
            If SeqDesc(1, n) = "Active" Then
                ListViewItemTable.ForeColor = Color.Black
            Else
                ListViewItemTable.ForeColor = Color.Gray
            End If
        Next
        LstV_Seq.EndUpdate()
        ' With no sorter assigned, this sorts by the item text, which is the level column.
        LstV_Seq.Sorting = Windows.Forms.SortOrder.Ascending
    End Sub
    Private Sub ResetColHeaderTexts()
        LstV_Seq.Columns(0).Text = "Level"
        LstV_Seq.Columns(1).Text = "Sequence title"
        LstV_Seq.Columns(2).Text = "Header"
        LstV_Seq.Columns(3).Text = "Sequence results calculation method"
        LstV_Seq.Columns(4).Text = "Order"
        LstV_Seq.Columns(5).Text = "Incl"
        LstV_Seq.Columns(6).Text = "Seq №"
        Menu_SortLevel.Text = "Level or category"
        Menu_SortTitle.Text = "Sequence title"
        Menu_SortHeader.Text = "Column header"
        Menu_SortCalcMethod.Text = "Calculation method"
        Menu_SortColOrder.Text = "Order in the Report"
        Menu_SortIncluded.Text = "Included or not"
        Menu_SortSeqNo.Text = "Sequence number"
    End Sub
    Private Sub Menu_SortingClick(sender As Object, e As EventArgs) Handles Menu_SortSeqNo.Click, Menu_SortLevel.Click, Menu_SortTitle.Click, Menu_SortHeader.Click, Menu_SortCalcMethod.Click, Menu_SortColOrder.Click, Menu_SortIncluded.Click
        ' The menu item's text arrives with any arrow added by SortSequences, so the arrow is
        ' stripped before matching.
        Dim S1 As String = sender.ToString
        'Strip out the up/down (arrow) pointer ...
        S1 = S1.Replace(" ↓", "")
        S1 = S1.Replace(" ↑", "")
        'S1 will be clean and the same as the sorting item in the col header text still displaying its up/down pointer
        Select Case S1
            Case "Sequence number"
                SortBy = 6
            Case "Level or category"
                SortBy = 0
            Case "Sequence title"
                SortBy = 1
            Case "Column header"
                SortBy = 2
            Case "Calculation method"
                SortBy = 3
            Case "Order in the Report"
                SortBy = 4
            Case "Included or not"
                SortBy = 5
        End Select
        SortSequences()
    End Sub
    Private Sub LstvSeq_HdrClick(sender As Object, e As ColumnClickEventArgs) 'Any click sorts the column Handles LstV_Seq.ColumnClick
        'A single click in any col begins here in LstvSeq_HdrClick then completes in SortSequences() below ....
        SortBy = e.Column
        ' Position 88 stores the sort column as a letter, "A" for column 0 through "G" for column
        ' 6. Sorting from the menu does not update it.
        GetxFlags() 'Save this last sort property - store the sort as a flag character in the CTX file
        Select Case SortBy
            Case 0
                Mid(Flags, 88, 1) = "A"
            Case 1
                Mid(Flags, 88, 1) = "B"
            Case 2
                Mid(Flags, 88, 1) = "C"
            Case 3
                Mid(Flags, 88, 1) = "D"
            Case 4
                Mid(Flags, 88, 1) = "E"
            Case 5 'inCl
                Mid(Flags, 88, 1) = "F"
            Case 6 'seq #
                Mid(Flags, 88, 1) = "G"
        End Select
        PutxFlags()
        Call SortSequences()
    End Sub
    Private Sub SortSequences()
        ' Clicking the same column again flips the direction; a new column keeps the current
        ' direction.
        If SortBy = LastColSorted Then Call FlipSortUpDown() 'Same column clicked twice in a row
        LastColSorted = SortBy
        ' Resetting the texts removes the arrow left on the previously sorted column.
        Call ResetColHeaderTexts()
        'Place the relevant UpDn pointer, effectively sets the sorting direction = constantly alternating between up and down
        LstV_Seq.Columns(SortBy).Text &= UpOrDn
        Select Case SortBy
            Case 6
                Menu_SortSeqNo.Text &= UpOrDn
            Case 0
                Menu_SortLevel.Text &= UpOrDn
            Case 1
                Menu_SortTitle.Text &= UpOrDn
            Case 2
                Menu_SortHeader.Text &= UpOrDn
            Case 4
                Menu_SortColOrder.Text &= UpOrDn
            Case 3
                Menu_SortCalcMethod.Text &= UpOrDn
            Case 5
                Menu_SortIncluded.Text &= UpOrDn
        End Select
        '
        Select Case SortBy
            ' The Order column is compared by value, so 10 follows 2 instead of coming before it.
            Case 4 'Order in the Report (numeric)
                LstV_Seq.ListViewItemSorter = New LvSortCol_Value
            Case Else 'All other columns (the text in that column)
                LstV_Seq.ListViewItemSorter = New LvSortCol_AllText
        End Select
        LstV_Seq.Refresh()
    End Sub
    Private Sub LstV_Seq_Click(sender As Object, e As EventArgs) 'sc014 Handles LstV_Seq.Click
        Dim n As Integer
        For n = 0 To LstV_Seq.Items.Count - 1 'For any item that is selected ...
            ' A selected grey item is deselected unless its background is Chartreuse.
            If LstV_Seq.Items(n).Selected And LstV_Seq.Items(n).ForeColor = Color.Gray Then 'If sequence no longer active ...
                If LstV_Seq.Items(n).BackColor <> Color.Chartreuse Then 'If left clicked - not trying to change the medal number
                    LstV_Seq.Items(n).Selected = False 'Deselect
                End If
            End If
        Next
    End Sub
    Private Sub Lstv_Seq_DeselectAllLines()
        Dim n As Integer
        For n = 0 To LstV_Seq.Items.Count - 1
            LstV_Seq.Items(n).Selected = False
        Next
    End Sub
#End Region
End Class
