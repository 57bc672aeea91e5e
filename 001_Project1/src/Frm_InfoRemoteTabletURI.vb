''' <summary>
''' On load, places the form 15 pixels right of Xinf at height Yinf, then raises it to the front.
''' </summary>
Public Class Frm_InfoRemoteTabletURI

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With Xinf at 100, the form's left edge lands at 115.
        Me.Location = New Point(Xinf + 15, Yinf)  'set form location
        Me.BringToFront()
    End Sub
End Class
