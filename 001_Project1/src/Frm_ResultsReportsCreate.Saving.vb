Imports System.Math
Imports Microsoft.VisualBasic.FileIO

Partial Friend Class Frm_ResultsReportsCreate
    Inherits System.Windows.Forms.Form

    'Control button - close this form
    Private Sub CloseExit_Click(sender As System.Object, e As System.EventArgs) Handles Menu_SaveStay.Click, Menu_SaveExit.Click, Menu_DiscardExit.Click, ToolStrip_SaveStay.Click, ToolStrip_SaveExit.Click, ToolStrip_DiscardExit.Click
        'File_Save - 1, RestOfFormsControlButtons - 2 and 4

        'If sender is Save (Save options),
        ' If Updated data, then save that,
        ' Then Close the form

        Dim SenderName = sender.name

        'Updated data confirmed. Now what control button was pressed?
        If SenderName = "Menu_SaveStay" OrElse _
            SenderName = "Menu_SaveExit" OrElse _
            SenderName = "ToolStrip_SaveStay" OrElse _
            SenderName = "ToolStrip_SaveExit" Then

            If IsUpdated Then
                ' Report number is read from characters 4 and 5 of the selected combo item, so
                ' "Rpt07 Final" gives 7; non-digits there give 0. An item must be selected.
                Dim RevRpt As Integer = Val(Mid$(Combo_Reports.SelectedItem.ToString, 4, 2))

                ' SaveTheReport reports back through the shared OK flag, and False here keeps the
                ' form open with the changes still pending.
                SaveTheReport(RevRpt, e, New System.EventArgs)
                If OK = False Then Exit Sub

            End If

            ' SetIsupdated(False) also zeroes the class-level RevRept, not just IsUpdated.
            SetIsupdated(False)

        End If

        'If save then remain open
        '------------------------
        SenderName = sender.name

        'If control button WAS <Save let remain open>  then exit
        If SenderName = "Menu_SaveStay" OrElse _
            SenderName = "ToolStrip_SaveStay" Then

            ' Save-and-stay ends here, so the closing and key handlers stay attached.
            Exit Sub

        End If

        'Otherwise ...
        'Control button WAS <Save and close>, or <Close without saving>
        SetIsupdated(False)
        SetPanelEnables(True)
        ' Both handlers are detached before Me.Close, so the close below does not run
        ' FormIsClosing and its save prompt a second time.
        RemoveHandler Me.FormClosing, AddressOf FormIsClosing
        RemoveHandler Me.KeyDown, AddressOf AnyTime_KeyDown
        ' Stores the current height so the form can reopen at the same size.
        PutFormHeight(Me.Name, Me.Height)

        'Re-set main-menus to main display form
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)

        IsUpdated = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs for any close not started by CloseExit, such as the window's close box. With unsaved
    ''' changes it tries a save, and on failure asks whether to close anyway. "N" cancels the close.
    ''' </summary>
    Private Sub FormIsClosing(ByVal sender As Object, _
                            ByVal e As System.Windows.Forms.FormClosingEventArgs)
        'Scenario - form already updated when this happens!
        '---------------------------------------------------

        'File_Save - ?,  RestOfFormsControlButtons - ?,    
        '   but also from really low level on form closure where
        '   IsUpdated = TRUE as could be due to adding/deleting sequences

        If IsUpdated Then
            Dim RevRpt As Integer = Val(Mid$(Combo_Reports.SelectedItem.ToString, 4, 2))

            Dim Response = ""

            'Most likely Misc.Seq's deleted by user,
            'but Form closure is not worth risking, so test and
            'find out what the problem is and exit back to the user
            SaveTheReport(RevRpt, sender, e)
            ' A failed save here only asks. Answering yes closes the form and drops the pending
            ' changes.
            If OK = False Then
                Msg_Text = "Report incomplete ..."
                Msg_Text &= "¦Do you want To Close() the form?"
                Msg_Text &= "¦Nothing will be saved."
                Msg_BtnTxt = "Yes please¦No, remain open"
                Msg_BtnDlg = "YN" : Msg_Type = "E"
                Response = ShowMessage(Me)
                If Response = "N" Then
                    ' Setting Cancel keeps the form open. Exit Sub leaves the handlers and flags
                    ' untouched for the next attempt.
                    e.Cancel = True
                    Exit Sub
                End If
            End If

        End If

        ' Same teardown as CloseExit, so either way of closing leaves the panels enabled and the
        ' height stored.
        SetIsupdated(False)
        SetPanelEnables(True)
        RemoveHandler Me.FormClosing, AddressOf FormIsClosing
        RemoveHandler Me.KeyDown, AddressOf AnyTime_KeyDown
        PutFormHeight(Me.Name, Me.Height)

        'Store the last handled report in the flags
        GetxFlags()
        ' Flags character 39 holds the last report number offset by 32, so report 5 is stored as
        ' Chr(37). Flags must be at least 39 characters long for the Mid$ assignment.
        Mid$(Flags, 39, 1) = Chr(ReportNmbr + 32)
        SaveCtxFile()

        'Re-set main-menus to main display form
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)

    End Sub

    ''' <summary>
    ''' Validates the linked sequences, asks the user about doubtful option combinations, then
    ''' writes the title, sequence list and display options under the "reportNNN_" key prefix.
    ''' </summary>
    Private Sub SaveTheReport(ByVal RevRept As Integer, _
                              ByVal sender As Object, _
                              ByVal e As System.EventArgs)

        'Save one report: sequence links, level links, title, link indexing

        '(DraratiaReportDetails exist only at Main Report level)
        '----------------------------------------------------
        '>RNO>rXX_weboutput     = R or T or B
        '>RNO>rXX_hcranking     = R or N            -- above/below Min Rqt
        '>RNO>rXX_disqs         = D or E or B       -- disqualified or cant-place
        '>RNO>rXX_medals        = Medals            -- medals won
        '>RNO>rXX_unmarked      = E or I            -- exclusions
        '>RNO>rXX_seqexcld      = 01,05.08,14       -- seqno's not included overall

        'Results tree base ... <rRnn_
        'Report Details ...... <rRnn_details
        'Report Grading ...... <rRnn_grading
        'Report Analysis ...... <rRnn_analysis
        'Report Note ......... <rRnn_note nn>      -- multiple notes
        'Report Flags ........ <rRnn_flags>       -- settings and flags 

        'Details - (title and all the settings in this form
        '---------------------------------------------------
        'This fields
        '<rRnn_title     = Report title - from textbox, final cleanup
        '<rRnn_seqs      = Consolidated list of sequences - from flags98:124

        'Link all the sequences to this report
        '<sss_reports    = rR          where sss=sequence number nn=report number
        'Links settings for the selected sequences
        '(maybe not the same if this is a consolidated Report)

        '<sss_pagepos    = 1,1,D       4 values: column/row/down or across/pagesizes
        '                                        -free space on linked FpRkIAC page or
        '                                        -position on consolidated page ?
        '<sss_subtotals  = N           N or Y: flag to show this sequence with subtotals
        '<sss_variables  = 2,4,6       field numbers (based on scoring method) to sum
        '<sss_rep_new    = 001=01,005=02,009=03,011=04,016=04,018=06
        '<sss_rep_ranked = 001=02,005=01,009=03,011=04,016=04,018=07

        '------------------------------------------------------------------

        Dim SeqTxt As String = Space$(40)
        Dim Writing As Boolean = True
        Dim WrittenToSeq As Boolean
        Dim IncNatFlags As Boolean = False
        Dim SorC As String          'Get the seq's name
        Dim DQ As String    'Successor of LSO and Medals
        Dim Lev As String   'Previously REV
        Dim Rptk As String
        Dim PilotX As String
        Dim WebOutput As String
        Dim HcRanking As String
        Dim DisqVal As String
        Dim Unmarked As String
        Dim ListReturn As Integer
        Dim NoteCount As Integer
        Dim NumPilots As Integer

        WrittenToSeq = False
        '
        If RevRept = 0 Then RevRept = 1
        ' Report 0 is saved as report 1. The prefix pads to three digits, so 7 gives "report007_".
        Rptk = "report" & CStr(RevRept).PadLeft(3, "0"c) & "_"

        'Sequence Data
        '-------------

        SeqData()

        ' One counter per scoring method, counted only over linked sequences. Their sum is the
        ' number of linked sequences that have a recognised method.
        Dim Seq1SonlyCount As Integer = 0
        Dim Seq1PonlyCount As Integer = 0
        Dim Seq3SonlyCount As Integer = 0
        Dim ConsolIAC_Count As Integer = 0
        Dim IncRanked_Count As Integer = 0
        Dim ScoreByRank As String

        OK = True

        ' A non-blank column 4 marks a sequence as linked to this report. Blank rows are ignored
        ' throughout the method.
        For i = 0 To LstV_Seq.Items.Count - 1

            'We want to save a consolidation of sequences only if
            'every sequence in the set is included in the grading.

            'Possibility exists if the user has swapped a sequence score for
            'no-score, without first unlinking the report from that sequence.
            'In this case disallow the 'save' until the unlink is performed,
            'as 'save' would otherwise include the no-score sequence anyway.

            'Searching for any sequences with NO score type on display
            'Doing this inside the loop considers only selected sequences

            If LstV_Seq.Items(i).SubItems(4).Text > "" Then
                SorC = LstV_Seq.Items(i).SubItems(3).Text

                ' Sequence types not listed here are counted nowhere. A report linked only to such
                ' sequences therefore fails the "at least one sequence" check below.
                Select Case SorC  'What is each type of sequence?

                    'Include for OK: sequence types that now includes CJs not POs
                    Case ScFpScCJNs : Seq1SonlyCount = Seq1SonlyCount + 1
                    Case ScFpNsCJSs : Seq1PonlyCount = Seq1PonlyCount + 1
                    Case ScRawMkIAC : Seq3SonlyCount = Seq3SonlyCount + 1
                    Case ScFpScCJSs : IncRanked_Count = IncRanked_Count + 1
                    Case ScRawMkCIV, ScRawMkAll : ConsolIAC_Count = ConsolIAC_Count + 1

                    Case Else

                End Select

            Else
                'Sequence not linked and would not normally be stored 
                '  anyway, so no need to add sequence to savelist

            End If

        Next

        ' With exactly one linked sequence there is nothing to combine, so the combined-columns
        ' option is cleared before it is checked again further down.
        If Seq1SonlyCount + Seq3SonlyCount + IncRanked_Count + ConsolIAC_Count + Seq1PonlyCount = 1 Then Chk_Header.Checked = False


        'Validate
        '(don't output a report without any sequence links)

        If Seq1SonlyCount + _
            Seq1PonlyCount + _
            IncRanked_Count + _
            ConsolIAC_Count + _
            Seq3SonlyCount = 0 Then

            ' The empty-link check only stops the save while the form is shown. When it is not
            ' shown, the save carries on.
            If MeShown Then
                Msg_Text = "Report contents ..."
                Msg_Text &= "¦You must link at least one sequence To your"
                Msg_Text &= "¦Report before you can save it."

                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y" : Msg_Type = "E"
                ShowMessage(Me)

                ' The form stays marked as updated, so closing it prompts again.
                SetIsupdated(True)

                OK = False
                Exit Sub

            End If

        End If

        'Advise user on calcuation method issues
        '---------------------------------------
        ListReturn = 0
        Dim txtScoresCJncon = ""
        Dim txtScoresCJ = ""
        Dim txtScoresSummary = ""
        Dim txtScoresIAC = ""
        Dim txtScoresHZ = ""

        'Is the content a mix of different calc. methods?
        If Seq1SonlyCount > 0 And Seq1PonlyCount > 0 Then ListReturn = ListReturn + 1
        ' ListReturn counts each pair of methods that are both present. Any count above zero
        ' triggers the query.
        If Seq1SonlyCount > 0 And IncRanked_Count > 0 Then ListReturn = ListReturn + 1
        If Seq1SonlyCount > 0 And Seq3SonlyCount > 0 Then ListReturn = ListReturn + 1
        If Seq1SonlyCount > 0 And ConsolIAC_Count > 0 Then ListReturn = ListReturn + 1

        If Seq1PonlyCount > 0 And Seq3SonlyCount > 0 Then ListReturn = ListReturn + 1
        If Seq1PonlyCount > 0 And ConsolIAC_Count > 0 Then ListReturn = ListReturn + 1
        If Seq1PonlyCount > 0 And IncRanked_Count > 0 Then ListReturn = ListReturn + 1

        ' The Raw-Marks IAC and Raw-Marks HZ pair is not tested, so a mix of only those two raises
        ' no query.
        If IncRanked_Count > 0 And Seq3SonlyCount > 0 Then ListReturn = ListReturn + 1
        If IncRanked_Count > 0 And ConsolIAC_Count > 0 Then ListReturn = ListReturn + 1

        If ListReturn > 0 Then
            'What recommendations can we make to the user?
            If Seq1SonlyCount > 0 Then txtScoresCJncon = "    " & Seq1SonlyCount & " With a scoring Chief Judge¦"
            If Seq1PonlyCount > 0 Then txtScoresCJ = "    " & Seq1PonlyCount & " With a non-scoring Chief Judge¦"
            If IncRanked_Count > 0 Then txtScoresSummary = "    " & IncRanked_Count & " With a scoring CJ And Summary Sheet¦"
            If Seq3SonlyCount > 0 Then txtScoresIAC = "    " & Seq3SonlyCount & " With Raw-Marks scoring IAC style¦"
            If ConsolIAC_Count > 0 Then txtScoresHZ = "    " & ConsolIAC_Count & " With Raw-Marks scoring Using HZ's¦"

            Msg_Text = "Calculation styles query ..."
            Msg_Text &= "¦Your linked sequences mix calculation methods:¦ "
            Msg_Text &= "¦" & txtScoresCJncon & txtScoresCJ & txtScoresSummary & txtScoresIAC & txtScoresHZ
            Msg_Text &= "¦This is unusual - file your Report unchanged?"

            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN" : Msg_Type = "I"
            ' Any answer but "Y" leaves here, and nothing below this point is written.
            If ShowMessage(Me) <> "Y" Then OK = False : Exit Sub

        End If

        'Check nationality flags
        '-----------------------

        'Are there any pilots with a nat val on this report?

        'Untick box if nat vals present but box not ticked 
        'Tick box if nat vals not present but box ticked 

        'Check there is nationality settings in this report
        NumPilots = PilotCount

        If NumPilots > 0 Then

            IncNatFlags = False

            For i = 0 To LstV_Seq.Items.Count - 1
                If LstV_Seq.Items(i).SubItems(4).Text > "" Then
                    If LstV_Seq.Items(i).SubItems(5).Text = "No" Then
                        If Chk_InclSeq.Checked = False Then
                            ' Unless Chk_InclSeq is ticked, a linked sequence with "No" in column
                            ' 5 is written as excluded, using the last two characters of column 6.
                            PutX(Rptk & "seqexcld", Strings.Right(LstV_Seq.Items(i).SubItems(6).Text, 2))
                            WrittenToSeq = True
                        End If
                    End If

                    'For each flown sequence ascending
                    Lev = LstV_Seq.Items(i).SubItems(6).Text.PadLeft(2, "0")

                    'For each pilot
                    SorC = Trim$(LstV_Seq.Items(i).Text)

                    ' The pilot scan runs once per linked sequence, so the cost grows with
                    ' sequences times pilots.
                    For j = 1 To PilotCount

                        PilotX = "pilot" & Format$(j, "000") & "_"

                        ' A pilot belongs to this sequence when its lev1 value equals the row's
                        ' trimmed text. Any non-blank nat value on such a pilot sets IncNatFlags.
                        If GetX(PilotX & "lev1") = SorC Then

                            If Trim$(CStr(GetX(PilotX & "nat"))) > "" Then IncNatFlags = True

                        End If

                    Next 'j = 1 To PilotCount

                End If

            Next 'i = 0 To LstV_Seq.Items.Count - 1

        End If

        ' Writes a blank exclusion list when no sequence was excluded above.
        If WrittenToSeq = False Then PutX(Rptk & "seqexcld", "")

        ' The buttons are ordered "NY" here, so "No thanks" comes first, while the opposite query
        ' below puts "Yes please" first. In both cases "Y" means change the box.
        If IncNatFlags = True And Chk_FlagIOC.Checked = False Then
            Msg_Text = "National Teams ... ?"
            Msg_Text &= "¦The " & Invts & "Teams and National flags" & Invts & " check-box is not ticked but"
            Msg_Text &= "¦some Pilots in this report have their national flag code set.¦ "

            Msg_Text &= "¦Would you prefer this check-box to be ticked?"
            Msg_BtnTxt = "No thanks¦Yes please"
            Msg_BtnDlg = "NY"
            Msg_Type = "I"
            If ShowMessage(Me) = "Y" Then Chk_FlagIOC.Checked = True
            GoTo AnyMF_LinesCheck

        ElseIf IncNatFlags = False And Chk_FlagIOC.Checked = True Then
            Msg_Text = "National Teams ... ?"
            Msg_Text &= "¦The " & Invts & "National flags and IOC codes" & Invts & " check-box is ticked but no Pilots in"
            Msg_Text &= "¦this report have their national flag code set.¦ "

            Msg_Text &= "¦Would you prefer this check-box to be cleared?"
            Msg_BtnTxt = "Yes please¦No thanks"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) = "Y" Then Chk_FlagIOC.Checked = False
            GoTo AnyMF_LinesCheck

        Else
            GoTo AnyMF_LinesCheck

        End If

    AnyMF_LinesCheck:

        'User only, neither of the 'or' checked? Offer to change one or both.
        If Chk_Sex.Checked = False And Chk_MandF.Checked = False Then

            ' Lev is reused for a word here. With men-only unticked, women-only is assumed.
            If Chk_MenOnly.Checked = True Then Lev = "male" Else Lev = "female"

            Msg_Text = "Just in case ..."
            Msg_Text &= "¦You're reporting " & Lev & " Pilots only."
            Msg_Text &= "¦Do you want to show the Pilot's M/F status too?"
            Msg_BtnTxt = "Yes please¦No thanks"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) = "Y" Then Chk_Sex.Checked = True

        End If


        'Does web link match original name?
        '----------------------------------


        'In case of downloading web-file name changes
        'for later on going back to a report, change 'here'
        If FstWebFname > "" And FstWebFname <> Lab_WebRef.Text Then

            ' Scans web_indexlink01, 02, and so on until the first blank entry. Only the first
            ' link containing the old filename is rewritten.
            ListReturn = 1
            Lev = ""

            ' OK is reused as a marker here: False means a link was rewritten. ListReturn then
            ' holds that link's item number for the message.
            OK = True

            Do 'Any new links?
                SorC = GetX("web_indexlink" & Format$(ListReturn, "00"))

                If SorC > "" Then
                    If SorC.Contains(FstWebFname) Then

                        Lev = SorC.Replace(FstWebFname, Lab_WebRef.Text)

                        PutX("web_indexlink" & Format$(ListReturn, "00"), Lev)
                        OK = False
                        Exit Do

                    End If
                Else
                    Exit Do

                End If

                ListReturn = ListReturn + 1
            Loop

            If OK = False Then

                Msg_Text = "Web Index Page change ..."
                Msg_Text &= "¦Note: The web report filename has changed to match the revised set"
                Msg_Text &= "¦of sequences that are now included -¦"

                Msg_Text &= "¦      Old web filename:          " & FstWebFname
                Msg_Text &= "¦      New web filename:        " & Lab_WebRef.Text & "¦ "

                Msg_Text &= "¦The link stored for your Web Index Page item number " & ListReturn & " has therefore"
                Msg_Text &= "¦been revised to match the revised set of sequences in this Report."

                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y" : Msg_Type = "I"
                ShowMessage(Me)

            End If

        End If


        'Is the 'Combined Columns' option ticked in error?
        '-------------------------------------------------
        If Chk_Header.Checked = True Then

            ' OK is reused again: it becomes True as soon as two different levels are found among
            ' the linked sequences.
            OK = False
            Lev = ""

            For ListReturn = 0 To LstV_Seq.Items.Count - 1
                'Only check included sequences, not excluded
                If LstV_Seq.Items(ListReturn).SubItems(4).Text > "" Then
                    If Lev = "" Then
                        ' Column 0 holds the level name. It is trimmed so that padding does not
                        ' count as a different level.
                        Lev = Trim$(LstV_Seq.Items(ListReturn).SubItems(0).Text)

                    Else
                        If Trim$(LstV_Seq.Items(ListReturn).SubItems(0).Text) <> Lev Then
                            OK = True
                            Exit For

                        End If

                    End If

                End If

            Next ListReturn

            If OK = False Then

                Msg_Text = "Check check check ..."
                Msg_Text &= "¦The 'Combine score columns that all have identical"
                Msg_Text &= "¦headers' checkbox is ticked, but as only " & Lev & " Level"
                Msg_Text &= "¦ is set in the Report this is not necessary."
                Msg_Text &= "¦¦This will also prevent any FairPlay Judge Analysis"
                Msg_Text &= "¦being created and linked from the Judge names."

                Msg_BtnTxt = "Clear the checkbox¦Leave the checkbox ticked"
                Msg_BtnDlg = "YN"
                Msg_Type = "I"
                If ShowMessage(Me) = "Y" Then
                    Chk_Header.CheckState = Windows.Forms.CheckState.Unchecked

                End If

            End If

        End If


        OK = True

        'Title
        '------
        'Find the correct Combo line to pick up Report titles from

        DQ = ""
        ' The title comes from the combo item whose characters 4 and 5 match RevRept, padded to
        ' two digits (7 becomes "07"). If no item matches, DQ stays "" and a blank title is saved.
        Lev = Combo_Reports.SelectedItem.ToString

        For i = 0 To Combo_Reports.Items.Count - 1
            If Mid$(Combo_Reports.Items(i).ToString, 4, 2) = CStr(RevRept).PadLeft(2, "0"c) Then
                Lev = Combo_Reports.Items(i).ToString
                ' The title is everything after the first 8 characters, so a 20-character item
                ' gives its last 12. An item shorter than 8 characters gives Strings.Right a
                ' negative length.
                DQ = Strings.Right(Lev, Len(Lev) - 8)
                DQ = RemoveReportMultiNote(DQ)
                Exit For

            End If
        Next


        'Report_Datails
        '==============

        'weboutput    = R or T or B
        'hcranking    = R or N            -- above/below Min Rqt
        'disqs        = D or E or B       -- disqualified or cant-place
        'medals       = Medals            -- medals won
        'unmarked     = E or I            -- exclusions
        'seqexcld     = 01,05.08,14       -- seqno's not included overall


        '<rRnn_weboutput
        '<rRnn_hcranking
        '<rRnn_disqs
        '<rRnn_medals
        '<rRnn_unmarked
        '<rRnn_seqexcld
        'Passed back by Report panel

        'Pre-set web-full flag to (w)eb ranking and (f)ull marks (b)oth

        'Has this report record been created in the new style?
        If InStr(DraratiaCtx, "<" & Rptk, CompareMethod.Binary) > 0 Then

            'web_output settings
            WebOutput = GetX(Rptk & "weboutput")

            ' A stored R, T or B is kept. Any other value, blank included, is replaced with the
            ' default "R".
            If WebOutput = "R" OrElse WebOutput = "T" OrElse WebOutput = "B" Then GoTo SkipRweb

            'As this field existed before, reset to default
            WebOutput = "R" ' = user preferred start
            PutX(Rptk & "weboutput", WebOutput)

SkipRweb:
            'Pre-set disqualified as (d)isq (b)oth (e)x'cluded
            '(Pre-set hcrank to (r)anks and (n)ot ranked)

            HcRanking = GetX(Rptk & "hcranking")

            ' R, B and N are accepted. Anything else becomes "R".
            If HcRanking = "R" OrElse HcRanking = "B" OrElse HcRanking = "N" Then GoTo SkipRhcrank

            'As this field existed before, reset to default
            HcRanking = "R" ' = user preferred start
            PutX(Rptk & "hcranking", HcRanking)

SkipRhcrank:
            ' The key is "disq", the same key the first-time branch below writes.
            DisqVal = GetX(Rptk & "disq")

            If DisqVal = "D" OrElse DisqVal = "B" OrElse DisqVal = "E" Then GoTo SkipRdisq

            'As this field existed before, reset to default
            DisqVal = "D" ' = user preferred start
            PutX(Rptk & "disq", DisqVal)

SkipRdisq:


            Unmarked = GetX(Rptk & "unmarked")

            If Unmarked = "E" OrElse Unmarked = "I" Then GoTo SkipRunmarked

            'As this field existed before, reset to default
            Unmarked = "E" ' = user preferred start
            PutX(Rptk & "unmarked", Unmarked)

SkipRunmarked:


        Else
            'First time, set field for when form is loaded 1st time
            '-----------------------------------------------------

            PutX(Rptk & "weboutput", "R")
            ' These defaults match the values that the existing-record branch above falls back to.
            PutX(Rptk & "hcranking", "R")
            PutX(Rptk & "disq", "D")
            PutX(Rptk & "unmarked", "E")

        End If

        'Medals
        Select Case Lab_MedalsInfo.Text
            ' Medal level is the index of GSB in Medals, which is -1 if GSB is not found.
            Case "Sequence medals"

                For i = 0 To LstV_Seq.Items.Count - 1
                    If LstV_Seq.Items(i).SubItems(4).Text > "" Then

                        '<sss_medals     = 1           medal level
                        Lev = Strings.Right(LstV_Seq.Items(i).SubItems(6).Text, 2)

                        'Recommend this to be the standard medal level
                        PutX("seq" & Lev & "_medals", Array.IndexOf(Medals, GSB))

                        '>RNO>rXX_medals        = Medals            -- medals won
                        PutX(Rptk & "medals", Array.IndexOf(Medals, GSB))
                        ' Only the first linked sequence gets its medal level set.
                        Exit For

                    End If
                Next

            Case "Consolidated Report medals"

                '>RNO>rXX_medals = Medals -- medals won
                PutX(Rptk & "medals", Array.IndexOf(Medals, GSB))

        End Select


        '-----------------------------
        '<rRnn_input     = sss+sss


        'Title
        '<rRnn_title     = Report title - from textbox, final cleanup
        PutX(Rptk & "title", DQ)

        '>RNO>rXX_scoreby       = (S)cores/(P)lacings/(p)lacings2  -- scoring type: ranks shown
        '<rRnn_scoreby
        If Rad_RankScores.Checked Then

            ' "S" means scores, "p" means placings when Chk_AllSeqK is ticked, and "P" means
            ' placings otherwise. Lower and upper case carry different meanings.
            ScoreByRank = "S"

        ElseIf Chk_AllSeqK.Checked Then

            ScoreByRank = "p"

        Else

            ScoreByRank = "P"

        End If

        'Save data requested for saving
        '------------------------------
        PutX(Rptk & "scoreby", ScoreByRank)

        'Sequence list
        '------------
        '<rRnn_seqs      = Consolidated list of sequences - from flags98:124
        '<sss_reports    = rR          where sss=sequence number nn=report number

        NoteCount = 0


        ' Column 4 is a 1-based slot and slot n fills characters 2n-1 and 2n of SeqTxt, so slot 3
        ' with sequence "08" fills characters 5 and 6. The 40 characters hold slots 1 to 20.
        ' Unused slots stay spaces, so slots 1 and 3 give "01  08" after trimming.
        For i = 0 To LstV_Seq.Items.Count - 1
            SorC = LstV_Seq.Items(i).SubItems(4).Text

            'If Include_In_Report then ...
            If SorC > "" Then

                'Cut sequence number and pad width spaces
                Lev = Strings.Right(LstV_Seq.Items(i).SubItems(6).Text, 2)

                'Set this sequence in its correct spot in the format
                Mid$(SeqTxt, Val((SorC - 1) * 2 + 1), 2) = Lev

                'Include in the web/full marks ease of use list
                If LstV_Seq.Items(i).SubItems(5).Text = "No" Then NoteCount = Val(Strings.Right(LstV_Seq.Items(i).SubItems(6).Text, 2))

            End If

        Next


        'Delivered (but with leading space) as per this ample:

        '<rRnn_seqs      = 01 05 08 14 15    -- sequence nnoo's shown

        PutX(Rptk & "seqs", Trim$(SeqTxt))

        '***************
        'DISPLAY OPTIONS
        '***************
        'trophy
        If Chk_Trophy.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        ' Each display option is stored as "Y" or "N" under its own key.
        PutX(Rptk & "chktrophy", Lev)


        '<rRnn_analysis
        'sponsor
        If Chk_Sponsor.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        PutX(Rptk & "chksponsor", Lev)


        'FlightDirector
        If Chk_FlightDirector.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        PutX(Rptk & "chkfd", Lev)


        'assts
        If Chk_Assistants.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        PutX(Rptk & "chkassts", Lev)


        'jury
        If Chk_Jury.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        PutX(Rptk & "chkjury", Lev)


        'nat
        If Chk_FlagIOC.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        PutX(Rptk & "chknat", Lev)


        'actype
        If Chk_AcType.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        PutX(Rptk & "chkactype", Lev)


        'ac reg
        If Chk_AcReg.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        PutX(Rptk & "chkacreg", Lev)


        'combcols
        If Chk_Header.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        PutX(Rptk & "chkcols", Lev)


        'otherkeystaff
        If Chk_OtherKeyStaff.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        PutX(Rptk & "chkkeystaff", Lev)


        'gender
        If Chk_Sex.Checked Then

            Lev = "Y"

        Else

            Lev = "N"

        End If

        PutX(Rptk & "chkmf", Lev)


        'men/wmn/both
        If Chk_MandF.Checked Then
            ' B means both, M men and F women. When ranking by gender, a single sex is stored in
            ' lower case, so "m" or "f".
            Lev = "B"
        ElseIf Chk_MenOnly.Checked Then
            Lev = "M"
        Else
            Lev = "F"
        End If

        If Lev <> "B" Then
            If Rad_RankGender.Checked Then Lev = LCase(Lev)

        End If

        PutX(Rptk & "chkmforboth", Lev)


        'pno/memchap
        If Chk_PilotNumber.Checked = False And Chk_MemChap.Checked = False Then
            ' Code 1 means neither option, 2 pilot number only, 3 member chapter only, and 4 both.
            Lev = "1"

        ElseIf Chk_PilotNumber.Checked = True And Chk_MemChap.Checked = False Then
            Lev = "2"

        ElseIf Chk_PilotNumber.Checked = False And Chk_MemChap.Checked = True Then
            Lev = "3"

        ElseIf Chk_PilotNumber.Checked = True And Chk_MemChap.Checked = True Then
            Lev = "4"

        End If

        PutX(Rptk & "chkpnomemchap", Lev)


        '<rRnn_flags
        PutX(Rptk & "medals", Array.IndexOf(Medals, GSB))
        GetxFlags()
        ' Unlike FormIsClosing, this takes the last-report number from the selected combo item,
        ' again stored as that number plus 32.
        ListReturn = Val(Mid$(Combo_Reports.SelectedItem.ToString, 4, 2))
        Mid$(Flags, 39, 1) = Chr(ListReturn + 32)
        PutxFlags()

        'Rebuild the reports display combo box with
        'the latest modification now displayed
        'Show field updates

        'Note: This call has an important side-effect - do not remove
        '   ... it sets the Combo_Reports window color setting.
        ReportsComboBuild(Combo_Reports)

        ' Once saved, title editing closes and the row selection and tooltip are reset for the
        ' next edit.
        Btn_EditName.Enabled = True
        Btn_AddNew.Enabled = True
        Menu_EditTitle.Enabled = False
        Chk_InclSeq.Checked = False
        Lstv_Seq_DeselectAllLines()

        ' The updated flag is cleared both before and after the reload, so it ends False whatever
        ' the reload sets.
        SetIsupdated(False)

        Combo_Reports_SelectionChangeCommitted(sender, e)

        SetIsupdated(False)

        SaveCtxFile()
        ToolTip1.SetToolTip(LstV_Seq, "")


    End Sub

    ''' <summary>
    ''' True marks the form as changed and, if RevRept is still 0 and the combo has items, takes
    ''' RevRept from the selected item. False clears both.
    ''' </summary>
    Private Sub SetIsupdated(ByVal TrueFalse As Boolean)

        Select Case TrueFalse

            Case True

                'Need to map the report being written to the report no.
                'before testing for completness for an update.
                IsUpdated = True

                'Hanging Defect correction 140120
                'Set last handled report record, just in case
                If RevRept = 0 And Combo_Reports.Items.Count > 0 Then RevRept = Val(Mid$(Combo_Reports.SelectedItem.ToString, 4, 2))

            Case False

                IsUpdated = False
                RevRept = 0

        End Select

    End Sub

    'FormHeightChanged is triggered by
    '- Resize() - clipping below on some screens
    '- WindowState() - menu option
    Private Sub FormHeightChanged() Handles Me.SizeChanged

        'Proportional resize of controls when Resize() or WindowState()
        'Generates Leave call, except here clipping below on some screens 
        '------------------------------------------------------------------

        LstV_Seq.Height = Me.Height - 305 'menu required to close thing down before screen locate
        ' Sizes and positions are fixed offsets from the form height: the list is 305 pixels
        ' shorter than the form and the footer sits 76 pixels above its bottom.
        Pan_Footer.Location = New System.Drawing.Point(6, Me.Height - 76)

    End Sub


    Private Sub InitialiseChecks(ByVal sender As Object, ByVal e As System.EventArgs)

        'Will typically need  the opposite, ticked by default, as
        'inital status of the report
        Rad_RankScores.Checked = True
        ' Flags character 9 set to "Y" ticks the national flags box. This line never clears the
        ' box.
        If Mid$(Flags, 9, 1) = "Y" Then Chk_FlagIOC.Checked = True
        Chk_AcType.Checked = True
        Chk_AcReg.Checked = True
        Chk_Assistants.Checked = True
        Chk_Jury.Checked = True
        Chk_FlightDirector.Checked = True
        Chk_OtherKeyStaff.Checked = True

        'Will vary with time of season - will need to be variable
        'when ready for this type of setting
        Rad_RankAllPilots.Checked = True
        Chk_MandF.Checked = True
        Chk_MenOnly.Checked = False
        Chk_WomenOnly.Checked = False

        'Will need to see data to know if these should be
        'ticked by default or not
        Chk_Header.Checked = False
        ' Medal graphics are refreshed after the defaults are set.
        SetMedalGraphics(sender, e)

    End Sub

    Private Sub Menu_SeqLock_Click(sender As System.Object, e As System.EventArgs) Handles Menu_SeqLock.Click, ToolStrip_SequenceLocking.Click

        Frm_SequenceLocking.ShowDialog()
        ' Medal graphics are refreshed once the locking dialog closes.
        SetMedalGraphics(sender, e)

    End Sub

    Private Sub UserOptionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Menu_Defaults.Click, ToolStrip_UserOptions.Click

        Frm_UserSettings.ShowDialog()
        ' Header strip colours are reapplied in case the settings dialog changed them.
        SetTheHeaderStripColours(Me)

    End Sub


    Private Sub HelpSystem_Click(sender As System.Object, e As System.EventArgs) Handles Menu_Info.Click, ToolStrip_HelpSystem.Click

        ShowHelpPage(Me.Name.ToString)

    End Sub

End Class
