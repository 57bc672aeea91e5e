''' <summary>
''' Splash form that shows version text built from the assembly build number, fades in on one timer
''' and closes itself on a second timer; Load starts both.
''' </summary>
Public NotInheritable Class Frm_ACROsplash
    Friend timesofar As Integer = 0
    Private Sub Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The build number, plus a fixed offset, is read as a date and shown as dd/MM/yy, and
        ' SoftVer is shared with other forms.
        SoftDate = Date.FromOADate(My.Application.Info.Version.Build + 36526).ToString("dd/MM/yy")
        SoftVer = "DRARATIA Version 5.2 Build: " & SoftDate

        Lab_SoftVer.Text = SoftVer

        timesofar = 1
        Timer_Startup.Interval = 1
        Timer_Startup.Start()

        Timer_CloseForm.Interval = 2500
        Timer_CloseForm.Start()

    End Sub

    Private Sub Timer_Startup_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_Startup.Tick
        'This handles the startup of the form, gradual fade in
        timesofar += 1
        ' Opacity reaches 1 at tick 50, well before the stop at 100.
        Opacity = timesofar / 50
        If timesofar = 100 Then
            Timer_Startup.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Fires after 2500 ms whether or not the fade has finished.
    ''' </summary>
    Private Sub Timer_CloseForm_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_CloseForm.Tick
        'just closes the Gold card splash screen  - DRARATIA 3.3.3
        Timer_CloseForm.Stop()
        Visible = False
        Close()
    End Sub
End Class
