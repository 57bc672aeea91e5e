' Validates the sequence editor's inputs and saves one sequence in one of two ways. It either
' appends a new ListView row and a new column of the shared SeqDesc array, or rewrites the row
' being edited and its SeqDesc column. The caption of Btn_SeqAdd chooses the mode: when it equals
' SeqAdd a row is appended; any other caption rewrites the row at LstvLineEdited and sets the
' caption back to SeqAdd. A row is tied to its SeqDesc column by the two-digit number at the end
' of subitem 8 (such as "Seq07"), not by list position, which matters because SortSequences
' reorders the rows at the end. Dialogs go through the shared Msg_* fields and ShowMessage, and an
' edit may stop to ask about a Chief Judge scoring change before anything is stored.
Partial Public Class Frm_SequenceManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Level picker. Only the first three characters of the chosen item are kept as the level code,
    ''' and the edit path uses that code to group rows when checking for duplicate score headers.
    ''' </summary>
    Public WithEvents ComboSeqLevel As ComboBox
    ''' <summary>
    ''' K-factor style picker. Its selected text is matched against the T1_/T2_/T3_ constants to
    ''' pick the list label and SeqDesc codes, while its index (3 and above) decides whether a
    ''' maximum K must be entered.
    ''' </summary>
    Public WithEvents ComboK1K2K3 As ComboBox

    ''' <summary>
    ''' Runs every check first and exits at the first failure, so nothing is written unless all
    ''' inputs pass. It then saves the data to the list row and SeqDesc, resets the form and
    ''' re-sorts the list.
    ''' </summary>
    Private Sub Btn_SeqAdd_Click(sender As Object, e As EventArgs) Handles Btn_SeqAdd.Click
        Dim SeqsSoFar, N As Integer
        Dim FirstTime As Boolean = True
        Dim LN As String

        ' Each missing-field check fills Msg_Text, Msg_BtnTxt ("O"), Msg_BtnDlg ("Y") and Msg_Type
        ' ("I"), then shows the dialog and leaves; the "¦" character separates the parts of the
        ' message text.
        If Trim(Combo_SeqName.Text) = "" Then
            Msg_Text = "Some information is missing..."
            Msg_Text = Msg_Text + "¦You must give this sequence a Title or Description."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        Else
            If Me.ComboSeqLevel.SelectedIndex < 0 Then
                Msg_Text = "Some information is missing..."
                Msg_Text = Msg_Text + "¦You must set a Pilot Class or Category for this sequence!"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                Exit Sub
            Else
                If Me.ComboK1K2K3.SelectedIndex < 0 Then
                    Msg_Text = "Some information is missing..."
                    Msg_Text = Msg_Text + "¦You must set a K-factor style for this sequence!"
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                    Exit Sub
                Else
                    ' Styles at index 3 and above need a maximum K. "TBA" and "UNK" are accepted
                    ' as they stand, and Val returns 0 for non-numeric text, so any other text
                    ' that is not a non-zero number is rejected. The message names index 3, index
                    ' 4 or any higher index differently.
                    If Me.ComboK1K2K3.SelectedIndex >= 3 Then
                        If Txt_MaxK2.Text = "TBA" Then
                        ElseIf Txt_MaxK2.Text = "UNK" Then
                        ElseIf Val(Txt_MaxK2.Text) = 0 Then
                            LN = "You must set a maximum-K for "
                            Select Case Me.ComboK1K2K3.SelectedIndex
                                Case 3
                                    LN = LN & "this Free sequence!"
                                Case 4
                                    LN = LN & "this Free Unknown sequence!"
                                Case Else
                                    LN = LN & "the Free figures!"
                            End Select
                            Msg_Text = "Some information is missing..."
                            Msg_Text = Msg_Text + "¦" & LN
                            Msg_BtnTxt = "O"
                            Msg_BtnDlg = "Y"
                            Msg_Type = "I"
                            ShowMessage(Me)
                            Exit Sub
                        End If
                    End If
                    Dim ScoreHeader As String
                    ScoreHeader = Trim(Combo_RepHdr.Text)
                    If ScoreHeader = "" Then
                        Msg_Text = "Some information is missing..."
                        Msg_Text = Msg_Text + "¦You must give give this sequence a Score col header!"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                        Exit Sub
                    Else
                        'eg No. 56,    4th Intermed. - Group 2.  R4          
                        Dim ACn, ACt As String
                        Dim I, SeqNo As Integer
                        ' The button caption is the mode flag: it equals SeqAdd only when a new
                        ' sequence is being added.
                        If Btn_SeqAdd.Text = SeqAdd Then
                            'now adding data for a fresh line
                            'so no concern over duplicated headers or word inclusion in data stores
                            LstV_Seq.BeginUpdate()
                            ' Clearing the sorter stops the ListView from moving the new item
                            ' while its subitems are filled, so it stays at the end until
                            ' SortSequences runs at the bottom.
                            LstV_Seq.ListViewItemSorter = Nothing

                            SeqsSoFar = LstV_Seq.Items.Count
                            ' ReDim Preserve can only resize the last dimension, so sequences are
                            ' the second index and the first bound must stay 16. Columns are
                            ' 1-based here: with 4 rows already listed, the array grows to columns
                            ' 0..5 and the new sequence goes into column 5.
                            ReDim Preserve SeqDesc(16, SeqsSoFar + 1)

                            ' The three-character level code becomes subitem 1; the edit path
                            ' compares it to group sequences of the same level.
                            ACt = (Microsoft.VisualBasic.Left(ComboSeqLevel.SelectedItem.ToString, 3))
                            Dim itmly As ListViewItem = LstV_Seq.Items.Add("", 0)
                            itmly.SubItems.Add(ACt)
                            itmly.SubItems.Add(Trim(Combo_SeqName.Text))
                            If Chk_Active.Checked = True Then
                                itmly.SubItems.Add("Yes")
                            Else
                                itmly.SubItems.Add("No")
                            End If
                            ' Apostrophes become backquotes only in the ListView copy of the
                            ' header; SeqDesc row 4 below keeps the text as typed.
                            ACt = Me.Combo_RepHdr.Text
                            ACt = ACt.Replace("'", "`")
                            itmly.SubItems.Add(Trim(ACt))
                            SeqDesc(12, SeqsSoFar + 1) = " " 'we actually add values for K13-K17 only when we write the K17 seq file for the contest
                            I = Me.ComboK1K2K3.SelectedIndex
                            ' Subitem 5 gets the K-style label and subitem 6 the Max-K text. The
                            ' free K2 styles also write letter codes into SeqDesc rows 12 and 13:
                            ' for example T2_FreeUnkG gives "U" and "G". T2_FreeProg writes only
                            ' "F" in row 12, and the other styles leave row 12 as the single space
                            ' set above.
                            Select Case Me.ComboK1K2K3.SelectedItem.ToString
                                Case T1_Known
                                    itmly.SubItems.Add(K1_Known)
                                    itmly.SubItems.Add(Txt_MaxK2.Text)
                                Case T1_Unknown
                                    itmly.SubItems.Add(K1_Unknown)
                                    itmly.SubItems.Add(Txt_MaxK2.Text)
                                Case T1_4minFree
                                    itmly.SubItems.Add(K1_4minFree)
                                    itmly.SubItems.Add(Txt_MaxK2.Text)
                                Case T2_FreeKnownP
                                    itmly.SubItems.Add(K2_FreeKnownP)
                                    itmly.SubItems.Add(Txt_MaxK2.Text)
                                    SeqDesc(12, SeqsSoFar + 1) = "K"
                                    SeqDesc(13, SeqsSoFar + 1) = "P"
                                Case T2_FreeKnownG
                                    itmly.SubItems.Add(K2_FreeKnownG)
                                    itmly.SubItems.Add(Txt_MaxK2.Text)
                                    SeqDesc(12, SeqsSoFar + 1) = "K"
                                    SeqDesc(13, SeqsSoFar + 1) = "G"
                                Case T2_FreeUnkP
                                    itmly.SubItems.Add(K2_FreeUnkP)
                                    itmly.SubItems.Add(Txt_MaxK2.Text)
                                    SeqDesc(12, SeqsSoFar + 1) = "U"
                                    SeqDesc(13, SeqsSoFar + 1) = "P"
                                Case T2_FreeUnkG
                                    itmly.SubItems.Add(K2_FreeUnkG)
                                    itmly.SubItems.Add(Txt_MaxK2.Text)
                                    SeqDesc(12, SeqsSoFar + 1) = "U"
                                    SeqDesc(13, SeqsSoFar + 1) = "G"
                                Case T2_FreeProg
                                    itmly.SubItems.Add(K2_FreeProg)
                                    itmly.SubItems.Add(Txt_MaxK2.Text)
                                    SeqDesc(12, SeqsSoFar + 1) = "F"
                                Case T3_MixedKs
                                    itmly.SubItems.Add(K3_MixedKs)
                                    itmly.SubItems.Add(Txt_MaxK2.Text)
                            End Select

                            ' Subitem 7 names the scoring system. Under the FP system the choice
                            ' depends on the CJ radio buttons; otherwise it is a raw-marks label
                            ' chosen by whether ContFileYear is below 17.
                            If Rad_FPSystem.Checked Then
                                SeqDesc(11, SeqsSoFar + 1) = " "
                                If Rad_CJscoring.Checked Then
                                    itmly.SubItems.Add(ScFpScCJSs)
                                ElseIf Rad_CJnscoring.Checked Then
                                    itmly.SubItems.Add(ScFpNsCJSs)
                                End If
                            Else
                                If ContFileYear < 17 Then
                                    itmly.SubItems.Add(ScRawMkIAC)
                                Else
                                    itmly.SubItems.Add(ScRawMkAll)
                                End If
                            End If

                            ' The count is read after the Add, so it equals SeqsSoFar + 1. The
                            ' first row gets "Seq01" and each new row's tag matches the SeqDesc
                            ' column it was written to, which is what the edit path later reads
                            ' back.
                            itmly.SubItems.Add("Seq" & Format(LstV_Seq.Items.Count, "00"))

                            If Rad_WUinclude.Checked Then
                                itmly.SubItems.Add("Include")
                            Else
                                itmly.SubItems.Add("Exclude")
                            End If
                            LstV_Seq.EndUpdate()

                            N = UBound(SeqDesc, 2)

                            ' SeqDesc rows 0 to 11 for the new column hold: name, active text,
                            ' level, K group, score header, a spacer, Max-K, scoring code, a
                            ' spacer, (row 9 not written here), style tag and number format.
                            SeqDesc(0, SeqsSoFar + 1) = Combo_SeqName.Text
                            If Chk_Active.CheckState = CheckState.Checked Then
                                SeqDesc(1, SeqsSoFar + 1) = "Active"
                            Else
                                SeqDesc(1, SeqsSoFar + 1) = "Not active"
                            End If

                            '# #  NT   NoviceFreeKts      -7

                            ACn = ComboSeqLevel.SelectedItem.ToString
                            ' Joins the three-character level code with everything after the sixth
                            ' character. For example, an item "XYZ - Intermediate" (18 characters)
                            ' gives "XYZ" plus Right(…, 12) = "Intermediate", stored as
                            ' "XYZIntermediate". Items shorter than six characters would give
                            ' Right a negative length.
                            ACt = Microsoft.VisualBasic.Left(ACn, 3)
                            ACn = Microsoft.VisualBasic.Right(ACn, Len(ACn) - 6)
                            SeqDesc(2, SeqsSoFar + 1) = ACt & ACn 'needs a field width of 36 characters 

                            ' ACt becomes the K group ("K1", "K2" or "K3") for row 3. ACn becomes
                            ' a four-character style tag for row 10: K1 styles name themselves,
                            ' and K2/K3 use four spaces.
                            Select Case Me.ComboK1K2K3.SelectedItem.ToString
                                Case T1_Known
                                    ACt = "K1" : ACn = "Knwn"
                                Case T1_Unknown
                                    ACt = "K1" : ACn = "Unkn"
                                Case T1_4minFree
                                    ACt = "K1" : ACn = "4mFr"
                                Case T2_FreeKnownP, T2_FreeKnownG, T2_FreeUnkP, T2_FreeUnkG, T2_FreeProg
                                    ACt = "K2" : ACn = "    "
                                Case T3_MixedKs
                                    ACt = "K3" : ACn = "    "
                            End Select
                            SeqDesc(3, SeqsSoFar + 1) = ACt
                            SeqDesc(4, SeqsSoFar + 1) = Combo_RepHdr.Text
                            SeqDesc(5, SeqsSoFar + 1) = "   "
                            SeqDesc(6, SeqsSoFar + 1) = Txt_MaxK2.Text

                            ' Row 7 holds a scoring code: "4" for the FP system with a scoring CJ,
                            ' "2" with a non-scoring CJ, and "3" for raw marks. The edit path
                            ' writes the same codes.
                            If Rad_FPSystem.Checked Then
                                If Rad_CJscoring.Checked Then
                                    ACt = "4"
                                Else
                                    If Rad_CJnscoring.Checked Then
                                        ACt = "2"
                                    End If
                                End If
                            Else
                                ACt = "3"
                            End If
                            SeqDesc(7, SeqsSoFar + 1) = ACt
                            SeqDesc(8, SeqsSoFar + 1) = " "
                            SeqDesc(10, SeqsSoFar + 1) = ACn

                            ' Row 11 is a single space under the FP system and "H" otherwise on
                            ' this path.
                            If Rad_FPSystem.Checked Then
                                SeqDesc(11, SeqsSoFar + 1) = " " 'eg ,1,0
                            Else
                                SeqDesc(11, SeqsSoFar + 1) = "H" 'Whole numbers
                            End If

                            SeqsSoFar = SeqsSoFar
                            ' Setting LstvLineEdited to 0 means the closing steps below deselect
                            ' and scroll to the first row after an add.
                            LstvLineEdited = 0
                        Else
                            'here we are adding data to an existing line, ie replacing any existing data
                            'so we need to check that the header is not already used
                            'and remove any existing  data in the data stores
                            SeqNo = Val(Microsoft.VisualBasic.Right(LstV_Seq.Items(LstvLineEdited).SubItems(8).Text, 2))
                            If Chk_Active.Checked = False Then
                                ' CheckIfNonActiveSeqInReports sets the shared OK flag. A False
                                ' result abandons the edit before any row or SeqDesc data changes.
                                Call CheckIfNonActiveSeqInReports(SeqNo)
                                If Not OK Then Exit Sub
                            End If
                            ACn = Microsoft.VisualBasic.Left(ComboSeqLevel.SelectedItem.ToString, 3)
                            ' Score headers must be unique within a level. Every other row with
                            ' the same level code whose Active column is not "No" is compared to
                            ' the trimmed header, and the first match stops the edit with a
                            ' message naming that row's sequence number.
                            For N = 0 To LstV_Seq.Items.Count - 1
                                If Not N = LstvLineEdited Then
                                    If LstV_Seq.Items(N).SubItems(1).Text = ACn And LstV_Seq.Items(N).SubItems(3).Text <> "No" Then
                                        If LstV_Seq.Items(N).SubItems(4).Text = ScoreHeader Then
                                            Msg_Text = "Duplicated Score col header ..."
                                            Msg_Text = Msg_Text + "¦Score col headers within each Level must be different. The report"
                                            Msg_Text = Msg_Text + "¦header text " & Invts & ScoreHeader & Invts & " has already been used for sequence No. " & Val(Microsoft.VisualBasic.Right(LstV_Seq.Items(N).SubItems(8).Text, 2)) & ".¦ "
                                            Msg_Text = Msg_Text + "¦Please revise this header and try again."
                                            Msg_BtnTxt = "O"
                                            Msg_BtnDlg = "Y"
                                            Msg_Type = "I"
                                            ShowMessage(Me)
                                            Exit Sub
                                        End If
                                    End If
                                End If
                            Next

                            ' Image 0 marks an active row and image 2 an inactive one. This change
                            ' is made before the CJ check below, so it stays even if the user
                            ' cancels there.
                            If Chk_Active.Checked Then
                                LstV_Seq.Items(LstvLineEdited).ImageIndex = 0
                            Else
                                LstV_Seq.Items(LstvLineEdited).ImageIndex = 2
                            End If
                            ' The CJ conflict check runs only when DraratiaCtx holds a tag for this
                            ' sequence, such as "<seq07_" for SeqNo 7. PadLeft keeps the number at
                            ' two digits so that 7 cannot match the tag of sequence 70.
                            If InStr(DraratiaCtx, "<seq" & SeqNo.ToString.PadLeft(2, "0"c) & "_") > 0 Then
                                Dim P1, senc, crc As String
                                senc = "" : crc = "" : P1 = ""

                                ' crc is the CJ status the edited design now asks for: "AC" for a
                                ' scoring CJ, "NC" for a non-scoring one. It stays empty when the
                                ' FP system is off.
                                If Rad_FPSystem.Checked Then
                                    If Rad_CJscoring.Checked Then
                                        crc = "AC"
                                    Else
                                        crc = "NC"
                                    End If
                                End If

                                ' Looks for the CJ status stored for this sequence in the first 48
                                ' characters of SeqDesc row 9. Two-character codes are checked at
                                ' positions 3, 7, 11 and so on, and the first "NC" or "AC" found
                                ' becomes senc. If no code is found, senc stays empty, which still
                                ' counts as a mismatch when the FP system is on.
                                ACt = Trim(Mid(SeqDesc(9, SeqNo), 1, 48))
                                If ACt > "" Then
                                    For I = 3 To 59 Step 4
                                        If Mid(ACt, I, 2) = "NC" Then senc = "NC" : Exit For
                                        If Mid(ACt, I, 2) = "AC" Then senc = "AC" : Exit For
                                    Next

                                    ' The conflict is raised only under the FP system; with raw
                                    ' marks crc is empty and this check is skipped.
                                    If Rad_FPSystem.Checked And senc <> crc Then
                                        Msg_Text = "Chief Judge status problem ..."
                                        Msg_Text = Msg_Text & "¦Sequence " & SeqNo & ",  " & Microsoft.VisualBasic.Left(SeqDesc(2, SeqNo), 3) & "  " & (SeqDesc(0, SeqNo)) & "¦"
                                        OK = True

                                        ' Two cases. Moving from a non-scoring to a scoring CJ is
                                        ' shown as an error-type dialog; moving the other way is
                                        ' shown as information. Both ask Yes/No, with the two
                                        ' button captions separated by "¦".
                                        If crc = "AC" Then
                                            'we have chaged design to AC now but panel had a CJ NC set
                                            Msg_Text = Msg_Text & "¦You have changed the design of this sequence to require a scoring Chief Judge, but the"
                                            Msg_Text = Msg_Text & "¦sequence judging panel has already been established with a non-scoring CJ.¦"
                                            Msg_Text = Msg_Text & "¦If you proceed with this change any pilots Raw Marks Sheets that have been completed"
                                            Msg_Text = Msg_Text & "¦with the non-scoring Chief Judge will have only CHZ's recorded in this judges column, all"
                                            Msg_Text = Msg_Text & "¦other figure marks will be blank and you will need to re-open every score sheet and enter"
                                            Msg_Text = Msg_Text & "¦the missing marks before you can run the results system again.¦"
                                            Msg_BtnTxt = "Yes - change the CJ to scoring status¦No - the leave the CJ as a non-scoring judge"
                                            Msg_BtnDlg = "YN"
                                            Msg_Type = "E"
                                            ' Any answer other than "Y" clears the form, sets the
                                            ' CJ radio back to the panel's existing status, and
                                            ' gives the row an Ivory background unless WasPink is
                                            ' set. It then leaves without saving the row or
                                            ' SeqDesc.
                                            If ShowMessage(Me) <> "Y" Then
                                                BtnClear_Click(sender, e)
                                                Rad_CJnscoring.Checked = True
                                                If WasPink = False Then
                                                    LstV_Seq.Items(LstvLineEdited).BackColor = Color.Ivory
                                                End If
                                                Exit Sub
                                            End If
                                        Else
                                            'we have chaged design to NC now but panel had a CJ AC set
                                            Msg_Text = Msg_Text & "¦The judging panel for this sequence has already been established with a"
                                            Msg_Text = Msg_Text & "¦scoring Chief Judge, but you have changed the sequence design to require"
                                            Msg_Text = Msg_Text & "¦a non-scoring CJ.¦"
                                            Msg_Text = Msg_Text & "¦Any CHZ marks previously stored for the Chief Judge will be transferred"
                                            Msg_Text = Msg_Text & "¦into the CJ's Summary Sheet, and all other existing marks that have been"
                                            Msg_Text = Msg_Text & "¦entered for this judge will be ignored."
                                            Msg_BtnTxt = "Yes - change the CJ to non-scoring status¦No - leave the CJ as a scoring judge"
                                            Msg_BtnDlg = "YN"
                                            Msg_Type = "I"
                                            If ShowMessage(Me) <> "Y" Then
                                                BtnClear_Click(sender, e)
                                                Rad_CJscoring.Checked = True
                                                If WasPink = False Then
                                                    LstV_Seq.Items(LstvLineEdited).BackColor = Color.Ivory
                                                End If
                                                Exit Sub
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            ' From here the edited row's subitems 1 to 7 and 9 are overwritten in
                            ' place; subitem 8 (the Seq tag) is left alone, so the row keeps its
                            ' SeqDesc column.
                            ACt = Microsoft.VisualBasic.Left(ComboSeqLevel.SelectedItem.ToString, 3)
                            LstV_Seq.Items(LstvLineEdited).SubItems(1).Text = ACt
                            LstV_Seq.Items(LstvLineEdited).SubItems(2).Text = Trim(Combo_SeqName.Text)
                            If Chk_Active.Checked Then
                                LstV_Seq.Items(LstvLineEdited).SubItems(3).Text = "Yes"
                            Else
                                LstV_Seq.Items(LstvLineEdited).SubItems(3).Text = "No"
                            End If
                            ACt = Me.Combo_RepHdr.Text
                            ACt = ACt.Replace("'", "`")
                            LstV_Seq.Items(LstvLineEdited).SubItems(4).Text = ACt
                            SeqDesc(12, SeqNo) = " " 'we actually add values for K13-K17 only when we write the K17 seq file for the contest
                            Select Case Me.ComboK1K2K3.SelectedItem.ToString
                                Case T1_Known
                                    LstV_Seq.Items(LstvLineEdited).SubItems(5).Text = K1_Known
                                Case T1_Unknown
                                    LstV_Seq.Items(LstvLineEdited).SubItems(5).Text = K1_Unknown
                                Case T1_4minFree
                                    LstV_Seq.Items(LstvLineEdited).SubItems(5).Text = K1_4minFree
                                Case T2_FreeKnownP
                                    LstV_Seq.Items(LstvLineEdited).SubItems(5).Text = K2_FreeKnownP
                                    SeqDesc(12, SeqNo) = "K" : SeqDesc(13, SeqNo) = "P"
                                Case T2_FreeKnownG
                                    LstV_Seq.Items(LstvLineEdited).SubItems(5).Text = K2_FreeKnownG
                                    SeqDesc(12, SeqNo) = "K" : SeqDesc(13, SeqNo) = "G"
                                Case T2_FreeUnkP
                                    LstV_Seq.Items(LstvLineEdited).SubItems(5).Text = K2_FreeUnkP
                                    SeqDesc(12, SeqNo) = "U" : SeqDesc(13, SeqNo) = "P"
                                Case T2_FreeUnkG
                                    LstV_Seq.Items(LstvLineEdited).SubItems(5).Text = K2_FreeUnkG
                                    SeqDesc(12, SeqNo) = "U" : SeqDesc(13, SeqNo) = "G"
                                Case T2_FreeProg
                                    LstV_Seq.Items(LstvLineEdited).SubItems(5).Text = K2_FreeProg
                                    SeqDesc(12, SeqNo) = "F"
                                Case T3_MixedKs
                                    LstV_Seq.Items(LstvLineEdited).SubItems(5).Text = K3_MixedKs
                            End Select

                            ' When Txt_MaxK2 is disabled, the Max-K column is blanked rather than
                            ' copying whatever text the box still holds.
                            If Txt_MaxK2.Enabled Then
                                LstV_Seq.Items(LstvLineEdited).SubItems(6).Text = Txt_MaxK2.Text
                            Else
                                LstV_Seq.Items(LstvLineEdited).SubItems(6).Text = ""
                            End If

                            ' Sets row 7's scoring code and subitem 7 together. Raw-marks
                            ' sequences also get a number format in row 11: "I" when ContFileYear
                            ' is below 17, "H" from 17 on.
                            If Rad_FPSystem.Checked Then
                                SeqDesc(11, SeqNo) = " " 'eg ,1,0
                                If Rad_CJscoring.Checked Then
                                    LstV_Seq.Items(LstvLineEdited).SubItems(7).Text = ScFpScCJSs
                                    SeqDesc(7, SeqNo) = "4"
                                Else
                                    If Rad_CJnscoring.Checked Then
                                        LstV_Seq.Items(LstvLineEdited).SubItems(7).Text = ScFpNsCJSs
                                        SeqDesc(7, SeqNo) = "2"
                                    End If
                                End If
                            Else
                                SeqDesc(7, SeqNo) = "3"
                                If ContFileYear < 17 Then
                                    SeqDesc(11, SeqNo) = "I" 'eg ,1,0 TX 16 single
                                    LstV_Seq.Items(LstvLineEdited).SubItems(7).Text = ScRawMkIAC
                                Else
                                    SeqDesc(11, SeqNo) = "H" 'Whole numbers
                                    LstV_Seq.Items(LstvLineEdited).SubItems(7).Text = ScRawMkCIV
                                End If
                            End If

                            ' FirstTime is never changed from True in this method, so this test is
                            ' simply whether Rad_WUexclude is checked.
                            If Rad_WUexclude.Checked = FirstTime Then
                                LstV_Seq.Items(LstvLineEdited).SubItems(9).Text = "Exclude"
                            Else
                                LstV_Seq.Items(LstvLineEdited).SubItems(9).Text = "Include"
                            End If

                            ' Restoring the caption returns the button to add mode for the next
                            ' click.
                            Me.Btn_SeqAdd.Text = SeqAdd
                            SeqDesc(0, SeqNo) = Combo_SeqName.Text
                            If Chk_Active.CheckState = CheckState.Checked Then
                                SeqDesc(1, SeqNo) = "Active"
                            Else
                                SeqDesc(1, SeqNo) = "Not"
                            End If

                            '# # NT        NoviceFreeKts        -?

                            ACn = ComboSeqLevel.SelectedItem.ToString
                            ACt = Microsoft.VisualBasic.Left(ACn, 3)
                            ACn = Microsoft.VisualBasic.Right(ACn, Len(ACn) - 6)
                            SeqDesc(2, SeqNo) = ACt & ACn 'needs a field width of 36 characters 

                            ' On this path ACn carries the Max-K text to row 6 and ACt the
                            ' four-character style tag to row 10. K1 styles store an empty Max-K,
                            ' and T3_MixedKs is tagged "Unkn".
                            ACn = "" : ACt = ""
                            Select Case Me.ComboK1K2K3.SelectedItem.ToString
                                Case T1_Known
                                    SeqDesc(3, SeqNo) = "K1" : ACn = "" : ACt = "Knwn"
                                Case T1_Unknown
                                    SeqDesc(3, SeqNo) = "K1" : ACn = "" : ACt = "Unkn"
                                Case T1_4minFree
                                    SeqDesc(3, SeqNo) = "K1" : ACn = "" : ACt = "4mFr"
                                Case T2_FreeKnownP, T2_FreeKnownG
                                    SeqDesc(3, SeqNo) = "K2" : ACn = Txt_MaxK2.Text : ACt = "    "
                                Case T2_FreeUnkP, T2_FreeUnkG
                                    SeqDesc(3, SeqNo) = "K2" : ACn = Txt_MaxK2.Text : ACt = "    "
                                Case T2_FreeProg
                                    SeqDesc(3, SeqNo) = "K2" : ACn = Txt_MaxK2.Text : ACt = "    "
                                Case T3_MixedKs
                                    SeqDesc(3, SeqNo) = "K3" : ACn = Txt_MaxK2.Text : ACt = "Unkn"
                            End Select

                            SeqDesc(4, SeqNo) = Combo_RepHdr.Text
                            SeqDesc(6, SeqNo) = ACn
                            SeqDesc(8, SeqNo) = SeqDesc(8, SeqsSoFar + 1)
                            SeqDesc(10, SeqNo) = ACt
                        End If
                        ' Both paths end here. The form is cleared, the data is marked as changed,
                        ' the layout is adjusted and the edit button is disabled. The form is
                        ' cleared again, and the row colours are redrawn before the row at
                        ' LstvLineEdited is deselected and scrolled into view.
                        BtnClear_Click(sender, e)
                        SetIsUpdated(True)
                        AdjustForm(Me, 306, LstV_Seq)
                        Me.Btn_EditSeq.Enabled = False
                        BtnClear_Click(sender, e)
                        DoTheLineColours()
                        LstV_Seq.Items(LstvLineEdited).Selected = False
                        LstV_Seq.EnsureVisible(LstvLineEdited)
                        ' Resetting LstvLineEdited and sorting come last, because sorting can move
                        ' rows and would make the stored index point at a different row.
                        LstvLineEdited = 0
                        SortSequences()
                    End If
                End If
            End If
        End If
    End Sub
End Class
