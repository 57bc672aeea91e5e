Namespace My
    Partial Class MyApplication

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

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            ' With no arguments, all three paths stay empty.
            PathToTranslate = ""
            PathToSaveCtx = ""
            PathForMessage = ""

            Try

                If Application.CommandLineArgs.Count > 0 Then
                    PathToTranslate = Application.CommandLineArgs.Item(0).ToString
                    ' Arguments carry "@" where spaces belong; restored here.
                    PathToTranslate = PathToTranslate.Replace("@", " ")

                    PathToSaveCtx = Application.CommandLineArgs.Item(1).ToString
                    PathToSaveCtx = PathToSaveCtx.Replace("@", " ")

                    PathForMessage = Application.CommandLineArgs.Item(2).ToString
                    PathForMessage = PathForMessage.replace("@", " ")

                End If
            Catch ex As Exception
                ' Reached when one or two arguments are given, since the later Item calls throw;
                ' paths already read keep their values.
                PathToTranslate = "Problem"
            End Try

        End Sub

    End Class
End Namespace
