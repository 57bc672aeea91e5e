Public Module Module_TranslateVars
    ''' <summary>
    ''' Load treats "Problem" as a refusal and "" as no file chosen.
    ''' </summary>
    Public PathToTranslate, PathToSaveCtx As Object
    Public DirConx As String
End Module
