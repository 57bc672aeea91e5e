''' <summary>
''' Help > About: the program's name and the version and build date that the splash screen sets.
''' </summary>
Public Class Frm_ACROabout

    Private Sub Frm_ACROabout_Load(sender As Object, e As EventArgs) Handles Me.Load
        With My.Application.Info
            Lab_About.Text = .ProductName & vbCrLf & vbCrLf & SoftVer & vbCrLf &
                "Assembly version " & .Version.ToString & vbCrLf & vbCrLf & .Copyright
        End With
    End Sub

End Class
