' Stand-in for the commercial Limilabs FTP client (Ftp.dll), which no registry serves: only the
' members that the parts call. Work in progress: the transfers are written by the FTP issue.
Namespace Limilabs.FTP
    Public Class Log
        Public Shared Enabled As Boolean
    End Class
End Namespace

Namespace Limilabs.FTP.Client
    Public Enum FtpMode
        Passive
        Active
    End Enum

    Public Class ServerCertificateValidateEventArgs
        Inherits EventArgs
        Public Property IsValid As Boolean
        Public Property SslPolicyErrors As System.Net.Security.SslPolicyErrors
    End Class

    Public Class ProgressEventArgs
        Inherits EventArgs
        Public Property Percentage As Double
    End Class

    Public Class FtpItem
        Public Property Name As String
        Public Property Size As Long?
        Public Property ModifyDate As Date
        Public Property IsFile As Boolean
    End Class

    Public Class SslConfiguration
        Public Property EnabledSslProtocols As System.Security.Authentication.SslProtocols
    End Class

    Public Class Ftp
        Implements IDisposable
        Public Property Mode As FtpMode = FtpMode.Passive
        Public ReadOnly Property SSLConfiguration As New SslConfiguration
        Public Event ServerCertificateValidate As EventHandler(Of ServerCertificateValidateEventArgs)
        Public Event Progress As EventHandler(Of ProgressEventArgs)

        Public Sub Connect(host As String)
            Connect(host, 21)
        End Sub
        Public Sub Connect(host As String, port As Integer)
            Throw New NotImplementedException()
        End Sub
        Public Sub AuthTLS()
            Throw New NotImplementedException()
        End Sub
        Public Sub Login(user As String, password As String)
            Throw New NotImplementedException()
        End Sub
        Public Sub ChangeFolder(folder As String)
            Throw New NotImplementedException()
        End Sub
        Public Function GetList() As List(Of FtpItem)
            Throw New NotImplementedException()
        End Function
        Public Sub Download(remotePath As String, localPath As String)
            Throw New NotImplementedException()
        End Sub
        Public Sub Upload(remotePath As String, localPath As String)
            Throw New NotImplementedException()
        End Sub
        Public Sub DeleteFile(remotePath As String)
            Throw New NotImplementedException()
        End Sub
        Public Function FileExists(remotePath As String) As Boolean
            Throw New NotImplementedException()
        End Function
        Public Sub Close()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class
End Namespace
