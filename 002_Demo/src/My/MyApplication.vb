Namespace My
    Partial Class MyApplication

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
