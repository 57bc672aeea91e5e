' Shows the recorded processing problems under a two-line heading, can export them to a text file
' opened by the host, and closes with shared flags telling the caller whether to go on.
Imports System.IO
Public Class Frm_ResultsErrorInfo
    Friend Ln As Integer
    Private Sub Frm_ResultsErrorInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lbox_ProbList.Items.Insert(0, "   ‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾‾")
        Lbox_ProbList.Items.Insert(0, "   Record of Processing Problems")
        ' For N items Ln is N + 1, so the export loop from 0 to Ln - 2 writes every item, headings
        ' included.
        Ln = Lbox_ProbList.Items.Count + 1
        Dim wa = My.Computer.Screen.WorkingArea.Height - 100
        ' The form sits 300 pixels left of the screen centre and is centred vertically.
        Me.Location = New Point(((My.Computer.Screen.WorkingArea.Width / 2) - 300), (My.Computer.Screen.WorkingArea.Height / 2) - (Me.Height / 2))
        OK = True
        Call DoSound("wrong")
    End Sub

    Private Sub Btn_Notepad_Click(sender As Object, e As EventArgs) Handles Btn_Notepad.Click
        Dim wkg As String = ""
        For index As Integer = 0 To Ln - 2
            wkg = wkg + Lbox_ProbList.Items(index).ToString + vbCrLf
        Next
        Dim path = DirTemp & "/ProbList.txt"
        If My.Computer.FileSystem.FileExists(path) = True Then My.Computer.FileSystem.DeleteFile(path)
        Call File.WriteAllText(path, wkg)
        OpenWithHost(path)

    End Sub

    Private Sub Btn_Continue_Click(sender As Object, e As EventArgs) Handles Btn_Continue.Click
        ' Continuing leaves OK at True, as set on load.
        Calc_Prblm = False
        Me.Close()
    End Sub
    Public Sub Btn_GoNoFurther_Click(sender As Object, e As EventArgs) Handles Btn_GoNoFurther.Click
        OK = False
        Me.Close()
    End Sub

End Class
