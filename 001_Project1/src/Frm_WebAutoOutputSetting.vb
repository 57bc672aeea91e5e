''' <summary>
''' A settings dialog that opens beside Frm_PilotToMark, launches the web server setup and contest
''' team report forms modally, and calls SaveCtxFile whenever it closes.
''' </summary>
Public Class Frm_WebAutoOutputSetting

    Private Sub Frm_WebAutoOutputSetting_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim POx, POy As Integer
        ' Offsets this form from Frm_PilotToMark's top-left corner, e.g. that form at (100, 200)
        ' puts this one at (250, 235).
        POx = Frm_PilotToMark.Location.X + 150
        POy = Frm_PilotToMark.Location.Y + 35
        Me.Location = New Point(POx, POy)
    End Sub

    Private Sub Btn_ServerLoginForm_Click(sender As Object, e As EventArgs) Handles Btn_ServerLoginForm.Click
        ' ShowDialog blocks here until the opened form is closed.
        My.Forms.Frm_WebServerSetUp.ShowDialog()
    End Sub

    Private Sub Btn_WebConRes_Click(sender As Object, e As EventArgs) Handles Btn_WebConRes.Click
        My.Forms.Frm_WebContestTeamReport.ShowDialog()
    End Sub

    Private Sub FormIsClosing(senser As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosing fires for every close path, so the save runs however the form is dismissed.
        SaveCtxFile()
    End Sub

End Class
