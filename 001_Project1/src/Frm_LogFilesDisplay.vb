''' <summary>
''' Shown beside the log-file picker of Results > process logs: the FairPlay process logs in the
''' log folder, newest first, with their times, so the right one can be picked. A double-click
''' opens one with the machine's own program for text files.
''' </summary>
Public Class Frm_LogFilesDisplay

    Private Sub Frm_LogFilesDisplay_Load(sender As Object, e As EventArgs) Handles Me.Load
        Lbx_Logs.Items.Clear()
        If Not IO.Directory.Exists(DirLogN) Then Exit Sub
        For Each LogFile As IO.FileInfo In New IO.DirectoryInfo(DirLogN).GetFiles("*.txt").OrderByDescending(Function(f) f.LastWriteTime)
            Lbx_Logs.Items.Add(LogFile.LastWriteTime.ToString("dd/MM/yy HH:mm") & "  " & LogFile.Name)
        Next
    End Sub

    Private Sub Lbx_Logs_DoubleClick(sender As Object, e As EventArgs) Handles Lbx_Logs.DoubleClick
        If Lbx_Logs.SelectedItem Is Nothing Then Exit Sub
        OpenWithHost(DirLogN & "/" & Mid(Lbx_Logs.SelectedItem.ToString, 17))
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

End Class
