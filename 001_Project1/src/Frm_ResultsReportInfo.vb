' Frm_ResultsReportInfo: the sequences linked to the selected results report (ReportNmbr), each
' with its level, lock state and the number of pilots with marks; opened from the results, team
' and web report forms. PorW ("Print" or "Web") chooses whether the web filename is shown.
Public Class Frm_ResultsReportInfo

    Friend PorW As String = "Print"

    Private Sub Frm_ResultsReportInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Rk As String = "report" & CStr(ReportNmbr).PadLeft(3, "0"c) & "_"
        Dim Seqs As String = GetX(Rk & "seqs")
        Dim Web As String = ""
        Lab_Report.Text = "Report " & ReportNmbr & ":  " & GetX(Rk & "title")
        LstV_Seqs.Items.Clear()
        For n As Integer = 1 To Len(Seqs) - 1 Step 2
            Dim S As String = Mid(Seqs, n, 2)
            Dim Pil As Integer = 0
            For p As Integer = 1 To 128
                If InStr(DraratiaCtx, "<marks_" & S & "p" & CStr(p).PadLeft(3, "0"c)) > 0 Then Pil += 1
            Next
            Dim Li As ListViewItem = LstV_Seqs.Items.Add("Seq" & S)
            Li.SubItems.Add(GetX("seq" & S & "_title"))
            Li.SubItems.Add(GetX("seq" & S & "_level"))
            Li.SubItems.Add(If(GetX("seq" & S & "_lock") = "Y", "Locked", "Unlocked"))
            Li.SubItems.Add(CStr(Pil))
            Web &= "seq" & S
        Next
        If Seqs = "" Then LstV_Seqs.Items.Add("No sequences are linked to this report")
        Lab_Web.Visible = (PorW = "Web")
        Lab_Web.Text = "Web report filename:  results_" & Web & ".htm"
    End Sub

    Private Sub Btn_Designer_Click(sender As Object, e As EventArgs) Handles Btn_Designer.Click
        ' Links are changed in the reports designer; the calling form rebuilds its report list after this closes
        Frm_ResultsReportsCreate.ShowDialog()
        Frm_ResultsReportInfo_Load(sender, e)
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

End Class
