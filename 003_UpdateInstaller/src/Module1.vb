Module Module1
    Public NewVerFileName As String
    ''' <summary>
    ''' Position of the last folder separator in a path, "\" or "/", so that paths split the same
    ''' wherever the program runs.
    ''' </summary>
    Public Function LastSlash(PathGiven As String) As Integer
        Return Math.Max(InStrRev(PathGiven, "/"), InStrRev(PathGiven, "\"))
    End Function

End Module
