Imports System.Net.NetworkInformation

Module Module_HelpSys

    Public ApplicDir As String
    Public FormTitle As String
    Public BtnClick As Integer

    Public Function ShowTargetPage(sender As Object, e As System.EventArgs) As Boolean
        ApplicDir = My.Application.Info.DirectoryPath
        Try
            Frm_HelpSysMain.Refresh()  ' clear the screen
            Frm_HelpSysMain.ShowHelpPage(sender, e)
        Catch ex As Exception
            Try
                ' Fallback to the help index in the install folder, reached only when showing the
                ' requested page throws.
                Frm_HelpSysMain.WebBrowser1.Navigate(ApplicDir & "/help/index.htm")
            Catch ex1 As Exception
                ' 48 shows the exclamation icon; adding 0 keeps the single OK button.
                MsgBox("The Help folder can't be found - you may need to re-install the software and try again.  ", 48 + 0, "Help folder lost ....")
                Frm_HelpSysMain.Close()
            End Try
        End Try

    End Function

    ''' <summary>
    ''' Position of the last folder separator in a path, "\" or "/", so that paths split the same
    ''' wherever the program runs.
    ''' </summary>
    Public Function LastSlash(PathGiven As String) As Integer
        Return Math.Max(InStrRev(PathGiven, "/"), InStrRev(PathGiven, "\"))
    End Function

End Module
