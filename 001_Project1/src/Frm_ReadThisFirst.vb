''' <summary>
''' File > Read this first: the first-time notes of the main window, and the working folders that
''' filelocs5.ctx points this copy at, so a new user knows where the files are kept.
''' </summary>
Public Class Frm_ReadThisFirst

    Private Sub Frm_ReadThisFirst_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim Info As String = Frm_MainForm.Label35.Text & vbCrLf & vbCrLf & "Working folders:" & vbCrLf
        Info &= "  contest files   " & DirConx & vbCrLf
        Info &= "  support files   " & DirSupp & vbCrLf
        Info &= "  sequences       " & DirSeqs & vbCrLf
        Info &= "  photos          " & DirPhot & vbCrLf
        Info &= "  backups         " & DirBack & vbCrLf
        Info &= "  logs            " & DirLogN & vbCrLf
        Info &= vbCrLf & "The example contest (File menu) is " & ConExmCtx
        Txt_Info.Text = Info
        Txt_Info.SelectionLength = 0
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

End Class
