Namespace My
    ' The start: the installer step for the file named on the command line (its installer name,
    ' e.g. "DRARATIA_31-12-29_install.exe"), or "None", which closes it.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            NewVerFileName = If(CommandLineArgs.Count > 0, CommandLineArgs(0), "None")
            MainForm = Frm_GetNewDraratiaBuild
        End Sub
    End Class
End Namespace
