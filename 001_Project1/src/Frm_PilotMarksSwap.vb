Friend Class Frm_PilotMarksSwap

    Private Sub Frm_PilotMarksSwap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SetDesktopLocation(Xloc + 170, Yloc + 210)

        Dim strPilNam As String
        Dim strPilFam As String
        Dim Pnum As Integer
        Dim SeqNum As Integer

        ' Val gives 0 if characters 9 to 11 of the header are not numeric.
        SeqNum = Val(Mid(Frm_PilotMarkSheet.HdrStrip_PilotDetails.Text, 9, 3))
        SetRawShtInf(SequenceNumber, SeqNum)

        Lab_Pilot1.Text = RTrim(RawShtInf(0, 6))

        ComboPilotNames.Items.Clear()

        Pnum = UBound(Frm_PilotToMark.PilotDat, 2) - 1

        ' SeqNum is reused as the loop counter. Pilot columns start at index 1, so index SeqNum +
        ' 1 covers columns 1 to UBound.
        For SeqNum = 0 To Pnum
            ' The open pilot is left out of the list so a pilot cannot be swapped with itself.
            If Val(Frm_PilotToMark.PilotDat(0, SeqNum + 1)) <> PilotNumber Then
                strPilNam = Frm_PilotToMark.PilotDat(0, SeqNum + 1)
                strPilFam = Frm_PilotToMark.PilotDat(1, SeqNum + 1) + " " + Frm_PilotToMark.PilotDat(2, SeqNum + 1)
                ' The click handler reads the pilot number from the first three characters and
                ' drops the first five, so this layout must stay in step with those reads.
                ComboPilotNames.Items.Add(strPilNam + "  " + strPilFam)
            End If
        Next

        If ComboPilotNames.Items.Count > 0 Then ComboPilotNames.SelectedIndex = 0

        Select Case SeqType
            Case SeqFu, SeqFr
                Msg_Text = "Not with this sequence type ..."
                Msg_Text += "¦It is not possible to exchange the marks between"
                Msg_Text += "¦two pilots with a " + SeqType + " as the figure"
                Msg_Text += "¦structures may be different."
                Msg_BtnTxt = "OK"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                Me.Close()
            Case Else

        End Select


    End Sub

    Private Sub Btn_Abort_Click(sender As Object, e As EventArgs) Handles Btn_Abort.Click
        'do nothing
        Me.Close()
    End Sub

    Private Sub Btn_Swap_Click(sender As Object, e As EventArgs) Handles Btn_Swap.Click
        Dim Pilot1Key As String
        Dim Pilot2Key As String
        Dim Pilot1Marks As String
        Dim Pilot2Marks As String
        Dim Pilot1FigNum As String
        Dim Pilot2FigNum As String
        Dim NumPils As Integer
        Dim CurrSeq As Integer
        Dim Pilot2Num As Integer
        Dim Pilot1FigCount As Integer
        Dim Pilot2FigCount As Integer
        Dim P1 As Integer
        Dim P2 As Integer
        Dim Pilot2 As Integer
        Dim SlNo As Integer

        ' CurrSeq must be read before SetRawShtInf below reloads RawShtInf for Pilot-2 and
        ' overwrites this value.
        CurrSeq = Val(RawShtInf(0, 1))

        ' With no other pilot in the list there is nothing to swap with.
        If ComboPilotNames.SelectedItem Is Nothing Then Exit Sub
        Pilot2 = Val(Mid(ComboPilotNames.SelectedItem.ToString, 1, 3))

        SetRawShtInf(SequenceNumber, Pilot2)

        'check the current sequence number is the same - just in case the sequence has been updated
        Pilot2Num = CInt(Val(RawShtInf(0, 1)))
        If CurrSeq <> Pilot2Num Then
            'warning message
            Msg_Text = "Not possible ..."
            Msg_Text += "¦In this sequence the number of figures flown by these"
            Msg_Text += "¦two pilots is different, therefore it is not possible to swap"
            Msg_Text += "¦one set of marks for the other."
            Msg_BtnTxt = "OK"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)
            Me.Close()
        Else
            'warning message
            Msg_Text = "Check ..."
            Msg_Text += "¦All the marks for these two Pilots will now be swapped over."
            Msg_Text += "¦Please confirm that this is what you want to do!"
            Msg_BtnTxt = "Yes - do it¦No - abort"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) <> "Y" Then Exit Sub

            Try

                Dim Pilot1Tmp(15) As String
                Dim Pilot2Tmp(15) As String

                ' CInt throws on non-numeric text, which the Catch below turns into the failure
                ' message.
                P1 = CInt(Strings.Left(Lab_Pilot1.Text, 3))
                P2 = CInt(Strings.Left(ComboPilotNames.SelectedItem.ToString, 3))

                ' Keys look like "marks_" + two-digit sequence + "p" + three-digit pilot, e.g.
                ' sequence 3 and pilot 12 give "marks_03p012". A three-digit figure number is
                ' appended to form the 15-character key.
                Pilot1Key = "marks_" + CStr(SequenceNumber).PadLeft(2, "0"c) + "p" + CStr(P1).PadLeft(3, "0"c)
                Pilot2Key = "marks_" + CStr(SequenceNumber).PadLeft(2, "0"c) + "p" + CStr(P2).PadLeft(3, "0"c)

                'get the marks for Pilot-1
                GetxSeqPilMrks(SequenceNumber, P1)
                Dim P1PilMrks(Pilot2) As String
                Dim P2PilMrks(Pilot2) As String

                'store P1 marks in a temp copy array 
                'this has the array (SeqPilMaks) pilot marks array below the temp P1 array
                'this was done for a reason - can't remember what!
                P1PilMrks = SeqPilMrks.Clone
                ' Records start at index 1, so an upper bound of 0 means no marks are entered.
                Pilot1FigCount = UBound(P1PilMrks, 1)

                'get the marks for Pilot-2
                GetxSeqPilMrks(SequenceNumber, P2)
                'store Pilot2 marks in a temp copy array 
                'this has the array (SeqPilMaks)
                P2PilMrks = SeqPilMrks.Clone
                Pilot2FigCount = UBound(P2PilMrks, 1)

                NumPils = UBound(SeqPilMrks, 1)

                If Pilot1FigCount = 0 And Pilot2FigCount = 0 Then
                    'warning message - can't swap if neither has any marks entered!
                    Msg_Text = "Not possible ..."
                    Msg_Text += "¦Neither of the Pilots has any marks entered.¦"
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "E"
                    ShowMessage(Me)
                    Me.Close()
                    Exit Sub
                ElseIf Pilot1FigCount = 0 And Pilot2FigCount > 0 Then
                    'the only thing to do is load all the Pilot-2 figure marks into the P1 file
                    For SlNo = 1 To Pilot2FigCount
                        'load the P2 marks into the P1 file
                        Pilot2Marks = P2PilMrks(SlNo).Remove(0, 17)
                        ' Each record holds its 15-character key from character 2, the figure
                        ' number at characters 14 to 16, and the marks after the first 17
                        ' characters.
                        PutX(Pilot1Key + Mid(P2PilMrks(SlNo), 14, 3), Pilot2Marks)
                        'and clear the P2 file
                        PutX(Mid(P2PilMrks(SlNo), 2, 15), "")
                    Next
                ElseIf Pilot1FigCount > 0 And Pilot2FigCount = 0 Then
                    'the only thing to do is load all the Pilot-1 figure marks into the P2 file
                    For SlNo = 1 To Pilot1FigCount
                        'load the P1 marks into the P2 file
                        Pilot1Marks = P1PilMrks(SlNo).Remove(0, 17)
                        PutX(Pilot2Key + Mid(P1PilMrks(SlNo), 14, 3), Pilot1Marks)
                        'and clear the P1 file
                        PutX(Mid(P1PilMrks(SlNo), 2, 15), "")
                    Next
                Else
                    'this is the case where both pilots have marks entered
                    'use the temp data holding arrays
                    For SlNo = 1 To NumPils
                        ' Each pilot's keys are overwritten with the other's marks, so nothing is
                        ' cleared here. Each mark moves under its own figure number.
                        Pilot1Marks = Strings.Right(P1PilMrks(SlNo), Len(P1PilMrks(SlNo)) - 17)
                        Pilot1FigNum = Mid(P1PilMrks(SlNo), 14, 3)
                        Pilot2Marks = Strings.Right(P2PilMrks(SlNo), Len(P2PilMrks(SlNo)) - 17)
                        Pilot2FigNum = Mid(P2PilMrks(SlNo), 14, 3)

                        'exchange the figure values between the ctx records
                        PutX(Pilot2Key + Pilot1FigNum, Pilot1Marks)
                        PutX(Pilot1Key + Pilot2FigNum, Pilot2Marks)

                    Next
                End If

            Catch ex As Exception

                ' Some PutX calls may already have run before the failure, and SaveCtxFile is
                ' skipped on this path.
                Msg_Text = "Ooops ..."
                Msg_Text += "¦This operation has failed for some reason.¦"
                Msg_Text += "¦Please print the marks-sheet for both Pilots,"
                Msg_Text += "¦then open each one and use the Toolbox menu to"
                Msg_Text += "¦delete their existing marks. You can then enter"
                Msg_Text += "¦the correct Pilots marks in the usual way."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "E"
                ShowMessage(Me)
                Me.Close()
                Exit Sub

            End Try

            'now display the new data and update the board
            PmarkSwap = True
            ' Pilot-2 becomes the current pilot. CopyString drops the five-character "NNN  "
            ' prefix, e.g. "012  First Last" gives "First Last".
            PilotNumber = Val(Strings.Left(ComboPilotNames.SelectedItem.ToString, 3))
            CopyString = Strings.Right(ComboPilotNames.SelectedItem.ToString, Len(ComboPilotNames.SelectedItem.ToString) - 5)
            ' PutX changes are only kept once this save runs.
            SaveCtxFile()

            'tidy up
            Me.Close()

        End If

    End Sub

End Class
