Public Class Frm_DevelopmentLog

    Private Sub Frm_DevelopmentLog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim MyBrowser As New WebBrowser
        ' Loads DevLog.htm from the DirAppc folder; SoftVer is set when the splash screen loads.
        Dim Adr As String = DirAppc & "/DevLog.htm"

        'Provides the location of the HTML file to be loaded in the browser control

        Lab_SoftVer.Text = "Aerobatic Contest Results Organiser - " & SoftVer

        WebBrowser1.Navigate(Adr)

    End Sub
End Class
