' Stand-in for the commercial Limilabs FTP client (Ftp.dll), which no registry serves: only the
' members that the parts call, each doing its real work through FluentFTP (NuGet, MIT).
' One Ftp is one control connection, so several may run at once on different threads.
Imports FluentFTP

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
        Private ReadOnly Client As New FtpClient()

        Public Sub New()
            ' A certificate passes when the platform finds no fault, unless a handler decides otherwise.
            AddHandler Client.ValidateCertificate,
                Sub(c, e)
                    Dim args As New ServerCertificateValidateEventArgs With {.SslPolicyErrors = e.PolicyErrors, .IsValid = (e.PolicyErrors = System.Net.Security.SslPolicyErrors.None)}
                    RaiseEvent ServerCertificateValidate(Me, args)
                    e.Accept = args.IsValid
                End Sub
        End Sub

        Public Sub Connect(host As String)
            Connect(host, 21)
        End Sub
        ''' <summary>Reaches the server; the session itself opens at Login, after any AuthTLS.</summary>
        Public Sub Connect(host As String, port As Integer)
            Using probe As New System.Net.Sockets.TcpClient(host, port)
            End Using
            Client.Host = host
            Client.Port = port
        End Sub
        Public Sub AuthTLS()
            Client.Config.EncryptionMode = FtpEncryptionMode.Explicit
            If SSLConfiguration.EnabledSslProtocols <> 0 Then Client.Config.SslProtocols = SSLConfiguration.EnabledSslProtocols
        End Sub
        ''' <summary>Throws when the server refuses the user or password.</summary>
        Public Sub Login(user As String, password As String)
            Client.Credentials = New System.Net.NetworkCredential(user, password)
            Client.Config.DataConnectionType = If(Mode = FtpMode.Active, FtpDataConnectionType.AutoActive, FtpDataConnectionType.AutoPassive)
            Client.Connect()
        End Sub
        ''' <summary>Relative (may be several levels, "a/b") or absolute.</summary>
        Public Sub ChangeFolder(folder As String)
            Client.SetWorkingDirectory(folder)
        End Sub
        ''' <summary>The current folder's entries, "." and ".." first, as the servers list them.</summary>
        Public Function GetList() As List(Of FtpItem)
            Dim items As New List(Of FtpItem) From {New FtpItem With {.Name = "."}, New FtpItem With {.Name = ".."}}
            For Each i As FtpListItem In Client.GetListing()
                If i.Name = "." OrElse i.Name = ".." Then Continue For
                Dim isFile As Boolean = (i.Type = FtpObjectType.File)
                items.Add(New FtpItem With {.Name = i.Name, .IsFile = isFile, .ModifyDate = i.Modified, .Size = If(isFile, i.Size, CType(Nothing, Long?))})
            Next
            Return items
        End Function
        ''' <summary>Overwrites the local file; raises Progress as it goes.</summary>
        Public Sub Download(remotePath As String, localPath As String)
            If Client.DownloadFile(localPath, remotePath, FtpLocalExists.Overwrite, FtpVerify.None, AddressOf OnProgress) = FtpStatus.Failed Then
                Throw New System.IO.IOException("Download failed: " & remotePath)
            End If
        End Sub
        ''' <summary>Overwrites the remote file.</summary>
        Public Sub Upload(remotePath As String, localPath As String)
            If Client.UploadFile(localPath, remotePath, FtpRemoteExists.Overwrite, False, FtpVerify.None, AddressOf OnProgress) = FtpStatus.Failed Then
                Throw New System.IO.IOException("Upload failed: " & remotePath)
            End If
        End Sub
        Public Sub DeleteFile(remotePath As String)
            Client.DeleteFile(remotePath)
        End Sub
        Public Function FileExists(remotePath As String) As Boolean
            Return Client.FileExists(remotePath)
        End Function
        Public Sub Close()
            ' A thread being aborted (its domain unloading) only leaves the connection: its cut-off
            ' last write still holds the stream, and the QUIT of a disconnect would wait on it for ever.
            If (Threading.Thread.CurrentThread.ThreadState And Threading.ThreadState.AbortRequested) <> 0 Then Exit Sub
            If Client.IsConnected Then Client.Disconnect()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Client.Dispose()
        End Sub

        Private Sub OnProgress(p As FtpProgress)
            If p.Progress >= 0 Then RaiseEvent Progress(Me, New ProgressEventArgs With {.Percentage = Math.Round(p.Progress)})
        End Sub
    End Class
End Namespace
