''' <summary>
''' Holds one program-wide string, RestartFile, which stays Nothing until assigned.
''' </summary>
Module Module1
    Public RestartFile As String
End Module
