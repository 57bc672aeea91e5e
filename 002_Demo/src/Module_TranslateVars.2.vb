''' <summary>
''' Module members are shared app-wide; untyped fields hold Object.
''' </summary>
Module Module_TranslateVars
 Public PathToTranslate 'Translate Me
Public PathToSaveCtx 'OUTPUT
Public PathForMessage
End Module
