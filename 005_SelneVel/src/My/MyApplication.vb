Imports Microsoft.VisualBasic.ApplicationServices

Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Under Mono, starting GDI+ opens and closes a short connection of its own to the display (it
        ''' reads the screen's dpi). Left to the main form, that came just before the form's own connection;
        ''' an X server with no other client (Xvfb) resets as the first closes and drops the second
        ''' ("Could not open display"). Started here, before Run's single-instance check waits for a running
        ''' copy, it is long over when the form connects.
        ''' </summary>
        Shared Sub New()
            Using Probe As New Drawing.Bitmap(1, 1)
            End Using
        End Sub

        Private Sub MyApplication_StartUp(sender As Object, e As StartupEventArgs) Handles Me.Startup
            Module_HelpSys.FormTitle = ""
            For Each arg As String In e.CommandLine
                If arg > "" Then Module_HelpSys.FormTitle &= arg
            Next
            ' Arguments are joined without separators, so "@" is how a page name carries spaces.
            Module_HelpSys.FormTitle = Module_HelpSys.FormTitle.Replace("@", " ")
            If Module_HelpSys.FormTitle = "" Then Module_HelpSys.FormTitle = "index.htm"
            Module_HelpSys.ShowTargetPage(sender, e)
        End Sub

        Private Sub MyApplication_StartUpNextInstance(sender As Object, e As StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            Dim title As String = ""
            For Each arg As String In e.CommandLine
                If arg > "" Then title &= arg
            Next
            ' Unlike at startup, an empty request stays empty here instead of falling back to
            ' index.htm.
            Module_HelpSys.FormTitle = title.Replace("@", " ")
            Module_HelpSys.ShowTargetPage(sender, e)
        End Sub

    End Class

End Namespace
