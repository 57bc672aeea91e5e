Partial Friend Class Frm_ResultsReportsCreate
    Inherits System.Windows.Forms.Form

    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        'Monitor all keystrokes: print, print dialog, preview, save and help
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview" : Output_Preview_Click(sender, e)
            Case "Print" : Output_Print_Click(sender, e)
            Case "Dialog" : Output_Print_Click("dialog", e)
            Case "Save Stay" : CloseExit_Click(Menu_SaveStay, e)
            Case "Help!" : ShowHelpPage(Me.Name.ToString)
        End Select
    End Sub

    Private Sub SetWebRefLabel(sender As Object, e As EventArgs)
        'The web report filename is built from the linked sequences in report order, e.g. "results_seq01seq03.htm"
        Dim Ord(LstV_Seq.Items.Count) As String
        Dim n As Integer
        Dim Sfx As String = ""
        For n = 0 To LstV_Seq.Items.Count - 1
            ' Positions outside 1 to Count are ignored, so a bad value cannot index past Ord. If
            ' two items share a position, the later item overwrites the earlier one.
            If Val(LstV_Seq.Items(n).SubItems(4).Text) > 0 And Val(LstV_Seq.Items(n).SubItems(4).Text) <= LstV_Seq.Items.Count Then
                ' Only the last two characters of column 6 are kept. For example, an item at
                ' position 2 ending "03" and an item at position 1 ending "01" give "seq01seq03".
                Ord(Val(LstV_Seq.Items(n).SubItems(4).Text)) = Strings.Right(LstV_Seq.Items(n).SubItems(6).Text, 2)
            End If
        Next
        For n = 1 To UBound(Ord)
            ' Empty or unset slots are skipped, so gaps in the positions leave no "seq" part.
            If Ord(n) > "" Then Sfx &= "seq" & Ord(n)
        Next
        If Sfx = "" Then Lab_WebRef.Text = "" Else Lab_WebRef.Text = "results_" & Sfx & ".htm"
    End Sub

    Private Sub SetMedalGraphics(sender As Object, e As EventArgs)
        'GSB holds Y or N for the Gold, Silver and Bronze awards; "000" offers no medals at all
        If GSB = Nothing OrElse Len(GSB) < 3 Then GSB = "000"
        Dim NoMedals As Boolean = (GSB = "000")
        Pbox_Gold.Visible = Not NoMedals : Pbox_Silver.Visible = Not NoMedals : Pbox_Bronze.Visible = Not NoMedals
        Lab_MedalsInfo.Visible = Not NoMedals
        ' With no medals, the pictures are hidden and their colours are left unchanged.
        If NoMedals Then Exit Sub
        Pbox_Gold.BackColor = If(Mid(GSB, 1, 1) = "Y", Color.Gold, Color.Transparent)
        Pbox_Silver.BackColor = If(Mid(GSB, 2, 1) = "Y", Color.Silver, Color.Transparent)
        Pbox_Bronze.BackColor = If(Mid(GSB, 3, 1) = "Y", Color.Peru, Color.Transparent)
        'one linked sequence gets the sequence's own medals, several the report's
        Dim Linked As Integer = 0
        For n As Integer = 0 To LstV_Seq.Items.Count - 1
            ' A sequence counts as linked when its position column is non-empty.
            If LstV_Seq.Items(n).SubItems(4).Text > "" Then Linked += 1
        Next
        If Linked = 1 Then Lab_MedalsInfo.Text = "Sequence medals" Else Lab_MedalsInfo.Text = "Consolidated Report medals"
    End Sub
    Private Sub Btn_AddNew_Click(sender As Object, e As EventArgs) Handles Btn_AddNew.Click, Menu_NewReport.Click, ToolStrip_AddNewReport.Click
        'Make a new report with the next free number and a unique title; its sequences are linked next
        Dim Nmbr As Integer = 1
        ' Pending edits to the current report are saved first. The report number is read from
        ' characters 4 and 5 of the selected combo text, and a failed save (OK False) cancels the
        ' new report.
        If IsUpdated And Combo_Reports.Items.Count > 0 Then
            SaveTheReport(Val(Mid$(Combo_Reports.SelectedItem.ToString, 4, 2)), sender, e)
            If OK = False Then Exit Sub
        End If
        ' This picks the lowest number with no "<reportNNN_" tag, so gaps are reused. For example,
        ' if 001 and 002 exist, the new report is 003.
        Do While InStr(DraratiaCtx, "<report" & CStr(Nmbr).PadLeft(3, "0"c) & "_") > 0
            Nmbr += 1
        Loop
        CopyString = TitleCreateEdit(Me, "Create a new Report...", "Enter the title of the new Report here.", True, "", 50, 130, 310, "")
        If Trim(CopyString) = "" Then Exit Sub
        For x As Integer = 0 To Combo_Reports.Items.Count - 1
            ' Titles are compared after ReportTitle_Clean, so a duplicate is rejected even if the
            ' stored combo text carries extra decoration.
            If Module_Functions.ReportTitle_Clean(Combo_Reports.Items(x).ToString) = Trim(CopyString) Then
                Msg_Text = "Title not acceptable ..."
                Msg_Text &= "¦The title: " & Invts & CopyString & Invts & " already exists!¦ "
                Msg_Text &= "¦You must enter a unique title."
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
                ShowMessage(Me)
                Exit Sub
            End If
        Next
        ' The title and an empty sequence list are written and saved before the combo is rebuilt,
        ' so the rebuilt list includes the new report.
        PutX("report" & CStr(Nmbr).PadLeft(3, "0"c) & "_title", Trim(CopyString))
        PutX("report" & CStr(Nmbr).PadLeft(3, "0"c) & "_seqs", "")
        SaveCtxFile()
        ReportsComboBuild(Combo_Reports)
        ReportsComboSort(Combo_Reports, Rad_RepSortNum)
        For x As Integer = 0 To Combo_Reports.Items.Count - 1
            ' The new report is found again by the number read from characters 4 and 5, because
            ' sorting may have moved it.
            If Val(Mid$(Combo_Reports.Items(x).ToString, 4, 2)) = Nmbr Then Combo_Reports.SelectedIndex = x
        Next
        SetEditAndDeleteBtns()
        Combo_Reports_SelectionChangeCommitted(sender, e)
    End Sub

    Private Sub Btn_LinkSeq_Click(sender As Object, e As EventArgs) Handles Btn_LinkSeq.Click
        'Link the selected sequences to the report, after those already linked
        Dim Lkd As Integer = 0
        ' The highest existing position is found so new links go after it. For example, with
        ' positions 1 and 2 taken, two newly selected sequences become 3 and 4.
        For Each Itm As ListViewItem In LstV_Seq.Items
            If Val(Itm.SubItems(4).Text) > Lkd Then Lkd = CInt(Val(Itm.SubItems(4).Text))
        Next
        For Each Itm As ListViewItem In LstV_Seq.SelectedItems
            ' Items that are already linked or greyed out are left alone.
            If Itm.SubItems(4).Text = "" And Itm.ForeColor <> Color.Gray Then
                Lkd += 1
                Itm.SubItems(4).Text = CStr(Lkd) : Itm.SubItems(5).Text = "Yes"
                Itm.BackColor = Color.Chartreuse : Itm.Selected = False
            End If
        Next
        RelinkDone(sender, e)
    End Sub

    Private Sub Btn_UnlinkSeq_Click(sender As Object, e As EventArgs) Handles Btn_UnlinkSeq.Click
        'Unlink the selected sequences and close up the report order of the rest
        For Each Itm As ListViewItem In LstV_Seq.SelectedItems
            If Itm.SubItems(4).Text > "" Then
                Dim Was As Integer = CInt(Val(Itm.SubItems(4).Text))
                Itm.SubItems(4).Text = "" : Itm.SubItems(5).Text = ""
                Itm.BackColor = Color.Ivory : Itm.ForeColor = Color.Black : Itm.Selected = False
                ' Every later position moves down by one, which keeps the order gap-free. For
                ' example, unlinking 2 out of 1, 2 and 3 turns 3 into 2.
                For Each Oth As ListViewItem In LstV_Seq.Items
                    If Val(Oth.SubItems(4).Text) > Was Then Oth.SubItems(4).Text = CStr(Val(Oth.SubItems(4).Text) - 1)
                Next
            End If
        Next
        RelinkDone(sender, e)
    End Sub

    ''' <summary>
    ''' After any change to the links, the linked items are recounted and GSB is adjusted. GSB must
    ''' be set before SetMedalGraphics reads it, and the form is then marked as updated.
    ''' </summary>
    Private Sub RelinkDone(sender As Object, e As EventArgs)
        Dim Lkd As Integer = 0
        For Each Itm As ListViewItem In LstV_Seq.Items
            If Itm.SubItems(4).Text > "" Then Lkd += 1
        Next
        ' one linked sequence offers no consolidated medals
        If Lkd <= 1 Then GSB = "000" Else If GSB = "000" Then GSB = "YYY"
        SetWebRefLabel(sender, e)
        SetMedalGraphics(sender, e)
        SetIsupdated(True)
    End Sub

    Private Sub Btn_Discard_Click(sender As Object, e As EventArgs) Handles Btn_Discard.Click
        'Drop the changes and show the report as it is saved
        SetIsupdated(False)
        Combo_Reports_SelectionChangeCommitted(sender, e)
    End Sub

    Private Sub Medal_Click(sender As Object, e As EventArgs) Handles Pbox_Gold.Click, Pbox_Silver.Click, Pbox_Bronze.Click
        'Click a medal to award it or not
        If GSB = "000" Then Exit Sub
        Dim n As Integer = If(sender Is Pbox_Gold, 1, If(sender Is Pbox_Silver, 2, 3))
        ' Only the clicked medal's flag is flipped. For example, "YNY" with Silver clicked becomes
        ' "YYY".
        Mid(GSB, n, 1) = If(Mid(GSB, n, 1) = "Y", "N", "Y")
        SetMedalGraphics(sender, e)
        SetIsupdated(True)
    End Sub

    Private Sub Btn_Output_Click(sender As Object, e As EventArgs) Handles Btn_Output.Click
        OutputList.Show(Btn_Output, 0, 0)
    End Sub

    Private Sub Rad_RepSort_Click(sender As Object, e As EventArgs) Handles Rad_RepSortNum.Click, Rad_RepSortAlph.Click
        ' Both radio buttons make the same call and pass Rad_RepSortNum, whichever of the two was
        ' clicked.
        ReportsComboSort(Combo_Reports, Rad_RepSortNum)
    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Me.Close()
    End Sub

End Class
