' Frm_ResultsCSVmarksfile: "Create FPS grades" from the results report form. For one sequence of
' the selected report it runs the results calculation and writes the figure grades, raw and as
' FairPlay left them, as a tab separated file (FPSgrades_SeqNN.csv) in the work folder.
Public Class Frm_ResultsCSVmarksfile

    Private Sub Frm_ResultsCSVmarksfile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Seqs As String = GetX("report" & CStr(ReportNmbr).PadLeft(3, "0"c) & "_seqs")
        ComboSeq.Items.Clear()
        For n As Integer = 1 To Len(Seqs) - 1 Step 2
            ComboSeq.Items.Add("Seq" & Mid(Seqs, n, 2) & "  " & GetX("seq" & Mid(Seqs, n, 2) & "_title"))
        Next
        If ComboSeq.Items.Count > 0 Then ComboSeq.SelectedIndex = 0
        Btn_Create.Enabled = ComboSeq.Items.Count > 0
        Lab_File.Text = ""
    End Sub

    Private Sub Btn_Create_Click(sender As Object, e As EventArgs) Handles Btn_Create.Click
        Dim r, c As Integer
        Dim Txt As New System.Text.StringBuilder
        ReportSeqs = Mid(ComboSeq.SelectedItem.ToString, 4, 2)
        ReportType = "FPP" : WebSheets = False : JdgAnalysis = False : RepeatCalc = False
        Calc_FpKer = False : Calc_Abort = False : OK = True
        Xcalc = Me.Left + 50 : Ycalc = Me.Top + 100
        Frm_ResultsCalculate.ShowDialog()
        If Calc_Abort Or Not OK Then Exit Sub
        ' one line per pilot and figure: key, each judge's raw grade, then each judge's FPS grade
        Txt.Append("Figure" & TAB)
        For c = 1 To UBound(Tab1Dat, 1) : Txt.Append(Tab1Dat(c, 0) & TAB) : Next
        For c = 1 To UBound(Tab4Dat, 1) : Txt.Append("FPS " & Tab4Dat(c, 0) & TAB) : Next
        Txt.Append(vbCrLf)
        For r = 1 To UBound(Tab1Dat, 2)
            Txt.Append(Tab1Dat(0, r) & TAB)
            For c = 1 To UBound(Tab1Dat, 1) : Txt.Append(Tab1Dat(c, r) & TAB) : Next
            For c = 1 To UBound(Tab4Dat, 1) : Txt.Append(Format(Val(Tab4Dat(c, r)), Df2) & TAB) : Next
            Txt.Append(vbCrLf)
        Next
        Dim Fname As String = DirWork & "/FPSgrades_Seq" & ReportSeqs & ".csv"
        FileTx(Fname, Txt.ToString)
        Lab_File.Text = "Saved as " & Fname
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

End Class
