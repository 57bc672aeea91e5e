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
            If Val(LstV_Seq.Items(n).SubItems(4).Text) > 0 And Val(LstV_Seq.Items(n).SubItems(4).Text) <= LstV_Seq.Items.Count Then
                Ord(Val(LstV_Seq.Items(n).SubItems(4).Text)) = Strings.Right(LstV_Seq.Items(n).SubItems(6).Text, 2)
            End If
        Next
        For n = 1 To UBound(Ord)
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
        If NoMedals Then Exit Sub
        Pbox_Gold.BackColor = If(Mid(GSB, 1, 1) = "Y", Color.Gold, Color.Transparent)
        Pbox_Silver.BackColor = If(Mid(GSB, 2, 1) = "Y", Color.Silver, Color.Transparent)
        Pbox_Bronze.BackColor = If(Mid(GSB, 3, 1) = "Y", Color.Peru, Color.Transparent)
        'one linked sequence gets the sequence's own medals, several the report's
        Dim Linked As Integer = 0
        For n As Integer = 0 To LstV_Seq.Items.Count - 1
            If LstV_Seq.Items(n).SubItems(4).Text > "" Then Linked += 1
        Next
        If Linked = 1 Then Lab_MedalsInfo.Text = "Sequence medals" Else Lab_MedalsInfo.Text = "Consolidated Report medals"
    End Sub

End Class
