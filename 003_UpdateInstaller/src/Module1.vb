Module Module1
    Public NewVerFileName As String
End Module
