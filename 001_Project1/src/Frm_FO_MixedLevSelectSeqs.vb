''' <summary>
''' Builds or edits a named group of sequences chosen from the active ones. On load the form places
''' itself relative to Xloc1/Yloc1 and fills the list with each active sequence's number, a
''' three-character code and its name. When GrpNoToEdit is above zero, it marks the stored members
''' from the group's 48-character Y/N string. Clicking a row toggles membership, which is held only
''' as a PaleGreen background, and dims other rows that share its code. Saving turns the PaleGreen
''' rows back into the Y/N string and writes it to the contest file, while IsUpdated tracks unsaved
''' changes for the closing prompt.
''' </summary>
Public Class Frm_FO_MixedLevSelectSeqs

    Friend GrpNoToEdit, SeqsSelected, Xloc1, Yloc1 As Integer
    Friend Can_ClearWorking, NotNow, IsUpdated As Boolean

    Private Sub Frm_FlyingOrdersMixedLevels_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Places the form 355 right and 60 down from the caller's point, e.g. Xloc1 100 gives 455.
        ' If the right edge would pass the LCD width it moves 500 left, and if the bottom would
        ' pass it is pinned to the bottom edge.
        Xloc1 += 355
        If Xloc1 + Width > LCD.Width Then Xloc1 -= 500
        Yloc1 += 60
        If Yloc1 + Height > LCD.Height Then Yloc1 = LCD.Height - Height
        SetDesktopLocation(Xloc1, Yloc1)

        FO_MultiPrint = ""
        AddListViewSeqs()
        Txt_Title.Text = ""
        Btn_SaveClose.Enabled = False
        Lab_NoneEstablished.Visible = False

        SeqsSelected = 0

    End Sub

    Private Sub AddListViewSeqs()
        Dim i, H As Integer
        Dim lItem As ListViewItem

        Lstv_Sequences.BeginUpdate()

        ' Removing item 0 once per existing item empties the list.
        i = Lstv_Sequences.Items.Count
        For H = 1 To i
            Lstv_Sequences.Items(0).Remove()
        Next H
        SeqData()
        Dim UB = UBound(SeqDesc, 2)

        ' Index 0 of SeqDesc is never listed. Row text is the number padded to two characters,
        ' e.g. 7 becomes " 7", so later comparisons Trim it first.
        For H = 1 To UB
            If SeqDesc(1, H) = "Active" Then
                lItem = Lstv_Sequences.Items.Add(CStr(H).PadLeft(2))
                lItem.SubItems.Add(Microsoft.VisualBasic.Left(SeqDesc(2, H), 3))
                lItem.SubItems.Add(SeqDesc(0, H))
            End If
        Next H

        Lstv_Sequences.EndUpdate()
        If GrpNoToEdit > 0 Then
            Lab_GroupNo.Text = "Edit Group " & CStr(GrpNoToEdit)
        Else
            ' A new group's number is UBound(GrpSeqInfo) + 1, the same formula the save uses.
            Lab_GroupNo.Text = "New Group " & CStr(UBound(GrpSeqInfo) + 1)
        End If

        StoredGroupSettings()
    End Sub

    ''' <summary>
    ''' Runs once from AddListViewSeqs and again on Shown. Load clears Txt_Title after the first
    ''' run, so the Shown run is what leaves the stored title in place.
    ''' </summary>
    Private Sub StoredGroupSettings() Handles Me.Shown
        Dim Cnt1, CntA, CntZ As Integer

        NotNow = True
        If GrpNoToEdit > 0 Then
            Dim strSeq As String
            For CntA = 0 To Lstv_Sequences.Items.Count - 1
                Cnt1 = 1
                Do
                    ' A "Y" at position n of the stored string marks sequence n: the row whose
                    ' trimmed number is n turns PaleGreen, and other rows with the same
                    ' three-character code turn DimGray on Ivory.
                    If Mid(GrpSeqInfo(GrpNoToEdit, 2), Cnt1, 1) = "Y" Then
                        strSeq = Nothing
                        For CntZ = 0 To Lstv_Sequences.Items.Count - 1
                            If Trim(Lstv_Sequences.Items(CntZ).Text) = CStr(Cnt1) Then strSeq = Lstv_Sequences.Items(CntZ).SubItems(1).Text
                        Next
                        For CntZ = 0 To Lstv_Sequences.Items.Count - 1
                            If Trim(Lstv_Sequences.Items(CntZ).Text) = CStr(Cnt1) Then
                                Lstv_Sequences.Items(CntZ).ForeColor = System.Drawing.Color.Navy
                                Lstv_Sequences.Items(CntZ).BackColor = System.Drawing.Color.PaleGreen
                            ElseIf strSeq IsNot Nothing AndAlso Lstv_Sequences.Items(CntZ).SubItems(1).Text = strSeq Then
                                Lstv_Sequences.Items(CntZ).ForeColor = System.Drawing.Color.DimGray
                                Lstv_Sequences.Items(CntZ).BackColor = System.Drawing.Color.Ivory
                            End If
                        Next

                    End If
                    Cnt1 += 1
                Loop Until Cnt1 > 48
            Next
            Txt_Title.Text = Trim(GrpSeqInfo(GrpNoToEdit, 1))
        End If
        NotNow = False
        ' Setting the title fires TextChanged, which sets IsUpdated, so it is cleared here and
        ' just loading a group does not count as a change.
        IsUpdated = False
    End Sub

    ''' <summary>
    ''' Fires on Click, so y(0) is the clicked row. A PaleGreen row leaves the group and all rows
    ''' with its code go back to black on Ivory. Any other row joins the group and the rows that
    ''' share its code are dimmed.
    ''' </summary>
    Private Sub Lstv_Sequences_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lstv_Sequences.Click

        If Lstv_Sequences.Items.Count < 1 Then
            Lab_NoneEstablished.Visible = True
            Exit Sub
        End If

        Dim Ind As Integer

        Dim H, J As Integer
        Dim x As String
        Dim y As ListView.SelectedIndexCollection = Lstv_Sequences.SelectedIndices

        Ind = y(0)
        SeqsSelected = 0
        Lstv_Sequences.BeginUpdate()
        x = Lstv_Sequences.Items(Ind).SubItems(1).Text
        If Lstv_Sequences.Items(Ind).BackColor = System.Drawing.Color.PaleGreen Then
            Lstv_Sequences.Items(Ind).ForeColor = System.Drawing.Color.Black
            Lstv_Sequences.Items(Ind).BackColor = System.Drawing.Color.Ivory
            H = 0
            For H = 0 To Lstv_Sequences.Items.Count - 1
                If H <> Ind And Lstv_Sequences.Items(H).SubItems(1).Text = x Then
                    Lstv_Sequences.Items(H).ForeColor = System.Drawing.Color.Black
                    Lstv_Sequences.Items(H).BackColor = System.Drawing.Color.Ivory
                End If
            Next
        Else
            Lstv_Sequences.Items(Ind).ForeColor = System.Drawing.Color.Navy
            Lstv_Sequences.Items(Ind).BackColor = System.Drawing.Color.PaleGreen
            For H = 0 To Lstv_Sequences.Items.Count - 1
                If H <> Ind And Lstv_Sequences.Items(H).SubItems(1).Text = x Then
                    Lstv_Sequences.Items(H).ForeColor = System.Drawing.Color.DimGray
                    Lstv_Sequences.Items(H).BackColor = System.Drawing.Color.Ivory
                End If
            Next
        End If

        IsUpdated = True
        Btn_SaveClose.Enabled = True

        System.Threading.Thread.Sleep(50)
        ' Clearing the selection leaves the background color, which the save reads, as the row's
        ' visible mark.
        Lstv_Sequences.Items(Ind).Selected = False
        Lstv_Sequences.EndUpdate()
    End Sub

    Private Sub Btn_ClearAll_Click(sender As Object, e As EventArgs)

        Can_ClearWorking = True
        Dim i As Integer
        For i = 0 To Lstv_Sequences.Items.Count - 1
            Lstv_Sequences.Items(i).Checked = False
            Lstv_Sequences.Items(i).Selected = False
            Lstv_Sequences.Items(i).ForeColor = System.Drawing.Color.Black
        Next
        Can_ClearWorking = False
        Btn_SaveClose.Enabled = False
        IsUpdated = False
    End Sub
    ''' <summary>
    ''' Saves the group into the contest file: groupNN_title and groupNN_seqs (character n is "Y"
    ''' when sequence n, a PaleGreen row, is in the group). A new group takes the next number.
    ''' </summary>
    Private Sub Btn_SaveClose_Click(sender As Object, e As EventArgs) Handles Btn_SaveClose.Click
        Dim Sqs As String = New String("N"c, 48)
        Dim Gk As String
        Dim Cnt As Integer
        SeqsSelected = 0
        For Cnt = 0 To Lstv_Sequences.Items.Count - 1
            If Lstv_Sequences.Items(Cnt).BackColor = System.Drawing.Color.PaleGreen Then
                ' Val(" 7") gives 7, so character 7 of the string becomes "Y".
                Mid(Sqs, CInt(Val(Lstv_Sequences.Items(Cnt).Text)), 1) = "Y"
                SeqsSelected += 1
            End If
        Next
        If SeqsSelected < 2 Or Trim(Txt_Title.Text) = "" Then
            Msg_Text = "Group not complete ..."
            Msg_Text &= "¦A group needs a title and at least two sequences."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If
        ' Reloads the groups first so a new group's number is current. With three groups, UBound
        ' is 3, the new number is 4 and the keys start "group04_".
        GetxSeqGrps()
        If GrpNoToEdit < 1 Then GrpNoToEdit = UBound(GrpSeqInfo) + 1
        Gk = "group" & CStr(GrpNoToEdit).PadLeft(2, "0"c) & "_"
        PutX(Gk & "title", Trim(Txt_Title.Text))
        PutX(Gk & "seqs", Sqs)
        SaveCtxFile()
        ' Reloads again so GrpSeqInfo holds the saved group.
        GetxSeqGrps()
        ' Cleared before Close so FormClosing does not offer to save again.
        IsUpdated = False
        Close()
    End Sub

    Private Sub Txt_Title_TextChanged(sender As Object, e As EventArgs) Handles Txt_Title.TextChanged
        ' Any non-empty text compares greater than "". Clearing the title does not reset the flag.
        If Txt_Title.Text > "" Then
            IsUpdated = True
            Btn_SaveClose.Enabled = True
        End If
    End Sub

    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        Dim RtnVal As String = HandleKeyDownResponse(sender, e)
        If RtnVal = "Help!" Then
            ShowHelpPage(Me.Name.ToString)
            Exit Sub
        End If

    End Sub

    Private Sub HelpSystem_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub Frm_FO_MultiSeqSelect_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If IsUpdated Then
            SaveUpdatesYN()
            ' If OK is set after SaveUpdatesYN, the full save runs, including its check for a
            ' title and two sequences.
            If OK Then Btn_SaveClose_Click(sender, e)
        End If
        IsUpdated = False
        ' The contest file is saved on every close, whether or not anything changed.
        SaveCtxFile()
    End Sub

End Class
