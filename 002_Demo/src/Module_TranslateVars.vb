Public Module Module_TranslateVars
    ''' <summary>
    ''' Load treats "Problem" as a refusal and "" as no file chosen.
    ''' </summary>
    Public PathToTranslate, PathToSaveCtx As Object
    Public PathForMessage
    Public DirConx As String
    ''' <summary>
    ''' Position of the last folder separator in a path, "\" or "/", so that paths split the same
    ''' wherever the program runs.
    ''' </summary>
    Public Function LastSlash(PathGiven As String) As Integer
        Return Math.Max(InStrRev(PathGiven, "/"), InStrRev(PathGiven, "\"))
    End Function

End Module
