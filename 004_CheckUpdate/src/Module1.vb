Module Module1
    ''' <summary>
    ''' Name of the newest installer on the update server, found by Frm_GetNewDraratiaBuild.
    ''' </summary>
    Public NewVerName As String
    ''' <summary>
    ''' The application folder, which holds ftpserver.txt (host and user of the update server).
    ''' </summary>
    Public DirAppc As String = My.Application.Info.DirectoryPath

    ''' <summary>
    ''' Position of the last folder separator in a path, "\" or "/", so that paths split the same
    ''' wherever the program runs.
    ''' </summary>
    Public Function LastSlash(PathGiven As String) As Integer
        Return Math.Max(InStrRev(PathGiven, "/"), InStrRev(PathGiven, "\"))
    End Function
End Module
