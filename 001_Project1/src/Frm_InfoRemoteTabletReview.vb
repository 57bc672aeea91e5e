''' <summary>
''' On load, moves the form to the shared point Xinf, Yinf and raises it above other windows.
''' </summary>
Public Class Frm_InfoRemoteTabletReview
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(Xinf, Yinf)  'set form location
        Me.BringToFront()
    End Sub
End Class
