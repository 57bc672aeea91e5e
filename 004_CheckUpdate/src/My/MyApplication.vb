Namespace My
    ' The start: the update form, with the running build's version text from the command line
    ' (e.g. "DRARATIA Version 5.2 Build: 14/12/26"), or "None", which closes it.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Frm_GetNewDraratiaBuild.OldVerDate = If(CommandLineArgs.Count > 0, CommandLineArgs(0), "None")
            MainForm = Frm_GetNewDraratiaBuild
        End Sub
    End Class
End Namespace
