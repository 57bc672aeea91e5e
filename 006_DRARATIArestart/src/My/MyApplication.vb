Namespace My
    ' The start: starts again the program named on the command line, and ends.
    Partial Friend Class MyApplication
        Protected Overrides Function OnStartup(e As ApplicationServices.StartupEventArgs) As Boolean
            If e.CommandLine.Count > 0 Then
                RestartFile = e.CommandLine(0)
                Process.Start(New ProcessStartInfo(RestartFile) With {.UseShellExecute = False})
            End If
            Return False
        End Function
    End Class
End Namespace
