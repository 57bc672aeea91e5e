''' <summary>
''' On load, places the window 10 pixels right of and 5 below the shared Xinf, Yinf point, then
''' raises it to the front.
''' </summary>
Public Class Frm_InfoRemoteFilesRetHandler

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(Project1.Module_Variables.Xinf + 10, Project1.Module_Variables.Yinf + 5)
        Me.BringToFront()
    End Sub

End Class
