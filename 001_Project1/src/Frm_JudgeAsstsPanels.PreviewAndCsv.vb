' Saves the form and sets the report title, then either previews and prints the panel report
' through PrintDocument1 or exports the report data to a tab-separated text file. Both actions
' stop whenever the shared OK flag is false after a step. The preview is shown modally, and the
' PreviewToPrint value it leaves behind decides whether and how the job is printed. BeginPrint
' resets page state on every run and shows the print dialog unless SkipDialog was set. The export
' builds its text from OutBlk, asks for a file name, remembers the chosen folder and replaces any
' existing file.
Imports System.Drawing.Printing

Partial Public Class Frm_JudgeAsstsPanels
    Inherits System.Windows.Forms.Form

    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Output_Preview.Click, Menu_Preview.Click, ToolStrip_Preview.Click
        ' Edits are saved before any output, so the report reflects what is on screen; a failed
        ' save leaves OK false and nothing is produced.
        Call Menu_SaveStay_Click(sender, e)
        If Not OK Then Exit Sub
        Call ReviewReportTitle("admin_txtjdgastpanels")
        Call SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then Exit Sub
        Call SetPortrait(PrintDocument1)
        ' OK is set here so the PrintDialog branch prints unless OK changes while the preview is
        ' open.
        OK = True
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        Try
            Frm_PreviewSheet.ShowDialog()
            ' PreviewToPrint is read only after the modal preview closes; any value other than
            ' these two cases prints nothing.
            Select Case PreviewToPrint
                Case "Default"
                    Call PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK Then
                        ' The settings held in Pset replace the document's own settings before
                        ' Print raises BeginPrint again.
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
            End Select
        Catch ex As Exception
            Call PreviewFail(ex)
            Exit Sub
        End Try
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        Call ReleaseCapture()
        ' The same document serves both preview rendering and real printing, so page state
        ' restarts at every run.
        PageCount = 1
        RestartHere = 0
        ' SkipDialog suppresses the dialog for one run only; cancelling the dialog sets e.Cancel
        ' and abandons the job.
        If SkipDialog Then
            SkipDialog = False
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                If .ShowDialog <> DialogResult.OK Then e.Cancel = True
            End With
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.EndPrint
        Call Frm_PreviewSheet.StartTimer()
    End Sub

    Private Sub Output_CSV_Click(sender As Object, e As EventArgs) Handles OutputCSV.Click, Menu_CSV.Click, ToolStripMenuItemCSV.Click
        Call Menu_SaveStay_Click(sender, e)
        If Not OK Then Exit Sub
        Call ReviewReportTitle("admin_txtjdgastpanels")
        Call SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then Exit Sub
        Dim RowCount As Integer
        Dim ColCount As Integer
        Dim TxtRec As String
        Dim TxtFileName As String
        Dim SlashPos As Integer
        Dim SaveFileDialog1 As SaveFileDialog
        Call TableRepData()
        TxtRec = ""
        ' TableRepData has just filled OutBlk; each row's columns 0 to 7 become eight
        ' tab-terminated fields followed by CRLF.
        For RowCount = 0 To UBound(OutBlk, 2)
            For ColCount = 0 To 7
                TxtRec += OutBlk(ColCount, RowCount) + TAB
            Next
            TxtRec += vbCrLf
        Next
        SaveFileDialog1 = New SaveFileDialog
        ' The folder of the previous export is preferred, and DirWork is used only while
        ' WorkFolder is empty.
        If WorkFolder > "" Then
            SaveFileDialog1.InitialDirectory = WorkFolder
        Else
            SaveFileDialog1.InitialDirectory = DirWork
        End If
        SaveFileDialog1.Filter = "Tab Separated Variable (CSV) files (*.csv)|*.csv"
        SaveFileDialog1.FileName = "Allocated Judges in " + NameEvent
        SaveFileDialog1.RestoreDirectory = False
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            If SaveFileDialog1.FileName > "" Then
                If UCase(SaveFileDialog1.FileName) = UCase(DirWork) + "/ALLOCATED_JUDGES" Then
                    MessageBox.Show(Me, "You haven't set filename!", "Warning!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                TxtFileName = SaveFileDialog1.FileName
                ' This is the position of the last slash or backslash. For example, "C:\Work\a.csv" leaves
                ' WorkFolder as "C:\Work" for the next export.
                SlashPos = LastSlash(TxtFileName)
                WorkFolder = Strings.Left(TxtFileName, SlashPos - 1)
                Try
                    ' If the old file cannot be deleted, for example because another program has
                    ' it open, a message is shown and nothing is written.
                    If My.Computer.FileSystem.FileExists(TxtFileName) Then My.Computer.FileSystem.DeleteFile(TxtFileName)
                Catch ex As Exception
                    Msg_Text = "Filename already in use ..."
                    Msg_Text += "¦This file is open in another application and can't be over-written ..."
                    Msg_Text += "¦Close the application and try again, or repeat this with a different filename."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    Call ShowMessage(Me)
                    Exit Sub
                End Try
                Call FileTx(TxtFileName, TxtRec)
            End If
        End If
    End Sub

End Class
