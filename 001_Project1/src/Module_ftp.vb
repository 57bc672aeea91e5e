Imports Limilabs.FTP.Client


''' <summary>
''' Shared state and helpers for the program's ftp work: connecting with a plain-then-TLS fallback,
''' one-file downloads, the tablet RTS and FTPdata text files whose line order is fixed, a
''' reversible character-shift cipher for stored credentials, and a timer-driven update check that
''' runs a worker thread and polls for its result from the UI thread.
''' </summary>
Module Module_ftp
    'ftp Form module variables
    Private Myftp As Ftp
    ''' <summary>
    ''' One-shot delay before the update review starts; WithEvents lets the Handles clauses below
    ''' attach to its Tick.
    ''' </summary>
    Friend WithEvents Update_Timer1 As New System.Windows.Forms.Timer
    ''' <summary>
    ''' Polls every 2 seconds for the worker thread's verdict and gives up after 45 ticks, about 90
    ''' seconds.
    ''' </summary>
    Friend WithEvents Update_Timer2 As New System.Windows.Forms.Timer
    ''' <summary>
    ''' Clears and hides the "up to date" label 3 seconds after it is shown.
    ''' </summary>
    Friend WithEvents Update_Timer3 As New System.Windows.Forms.Timer
    ''' <summary>
    ''' Byte size of the installer found on the server; together with a non-empty name it marks that
    ''' an installer was found.
    ''' </summary>
    Friend NewVerSize As Integer
    ''' <summary>
    ''' Counted up by Update_Check on each Timer2 tick and reset to 0 by StartUpdateReview.
    ''' </summary>
    Friend UpdateTickCount As Integer
    Friend UpdateTickMax As Integer
    ''' <summary>
    ''' Declared Boolean but assigned the strings "True"/"False", which VB converts; Update_Check
    ''' compares it back against those strings.
    ''' </summary>
    Friend DraratiaUpdate As Boolean
    ''' <summary>
    ''' Set by the worker thread when an installer file is listed; with GotDev it ends the folder
    ''' scan early.
    ''' </summary>
    Friend GotDraratia As Boolean
    ''' <summary>
    ''' Set by the worker thread once DevLog.htm has been downloaded.
    ''' </summary>
    Friend GotDev As Boolean
    ''' <summary>
    ''' Build date parsed from the installer's file name on the server.
    ''' </summary>
    Friend NewVerDate As Date
    ''' <summary>
    ''' Build date parsed from the running program's SoftVer string.
    ''' </summary>
    Friend OldVerDate As Date
    Friend NewDate As Date
    Friend ThisVerDate As Date
    ''' <summary>
    ''' Written True by the worker thread only after DraratiaUpdate is assigned, and read by
    ''' Update_Check on the UI thread; while it is False the poller just waits or times out.
    ''' </summary>
    Private UpdateReviewDone As Boolean


    ''' <summary>
    ''' Connects and logs in using the global ftp_* values. A plain connection is tried first; any
    ''' exception closes it and retries on a fresh instance with explicit TLS 1.2. Because Myftp is
    ''' ByRef, the caller's variable ends up holding the replacement. Success or failure is reported
    ''' through the global OK, and failures show a message built from the FtpMsgText log.
    ''' </summary>
    Public Sub ConnectFtp(ByVal sender As System.Object, ByVal e As System.EventArgs, ByRef Myftp As Ftp)

        'the above form data values must be loaded into the following variables. See CtfToCtx.vb -

        Dim Portnum As String = "0"        ' use optional values in text file, else use default
        ' Only text for the log; Active mode is set below when ftp_actpsv is "A", otherwise the
        ' client's default mode stays.
        Dim ActPsv As String = ", Passive"
        ' Progress log of the steps completed, separated by ¦ like the Msg_Text strings; it is
        ' embedded in every failure message so the user sees how far the connection got.
        Dim FtpMsgText As String = ""
        ' Used only to decide whether an "Entered Pw" line is logged; every Login call below uses
        ' ftp_password.
        Dim Password As String = ""

        ' Global result flag that callers such as DownloadOneFtpFile test right after this call.
        OK = True
        ' Which route logged in: basic for the plain connection, full for the TLS retry.
        Dim ftp_user_full As Boolean = False
        Dim ftp_user_basic As Boolean = False

        ' Turns on the ftp client library's own event logging.
        Limilabs.FTP.Log.Enabled = True    ' enable logging of ftp events

        ' Get any password entered only if ftp config form is visible
        If Frm_WebServerSetUp.Visible = True _
            And Frm_WebServerSetUp.Txt_Password.Text <> ftp_password Then
            ' Captured only while the setup form is open and its text differs from the stored
            ' password. The test uses And, not AndAlso, so both sides are always evaluated.
            Password = Frm_WebServerSetUp.Txt_Password.Text
        End If


        ' A string comparison: "" is not greater than "0", so an empty port keeps "0"; "2121" is
        ' greater, so Connect receives 2121.
        If ftp_portnum > "0" Then Portnum = ftp_portnum
        ' Applied to the instance passed in; the TLS retry creates a new object, so the mode is
        ' set again there.
        If ftp_actpsv = "A" Then
            Myftp.Mode = FtpMode.Active
            ActPsv = ", Active"
        End If

        ' Start of new Connection process using Limilabs

        Try

            If Portnum = "0" Then

                ' Use the standard port 21 - FTP.

                Try

                    ' First attempt: a plain ftp connection on the default port.
                    Myftp.Connect(ftp_host)                                                 ' connect without port number
                    FtpMsgText = FtpMsgText & "¦  □  ftp host connected, port = " & Portnum & ActPsv
                    FtpMsgText = FtpMsgText & "¦          ftp host = " & ftp_host
                    ' A wrong password throws here and sends control to the Catch, so bad
                    ' credentials are tried a second time over TLS before the outer Catch reports
                    ' them.
                    Myftp.Login(ftp_username, ftp_password)                                  ' this throws error if wrong
                    FtpMsgText = FtpMsgText & "¦  □  Username and password login successful"
                    FtpMsgText = FtpMsgText & "¦          Username = " & ftp_username
                    If Password > "" Then FtpMsgText = FtpMsgText & "¦          Entered Pw = ********"
                    FtpMsgText = FtpMsgText & "¦          Decrypted Pw = ********"
                    ftp_user_basic = True

                Catch ex2 As Exception

                    ' The failed instance is closed before it is replaced, so its connection is
                    ' not left open.
                    Myftp.Close()  ' close the failed connection.

                    ' This is probably an sFtp server so try to connect directly as sFtp

                    Myftp = New Ftp
                    ' Restricts the TLS handshake to TLS 1.2.
                    Myftp.SSLConfiguration.EnabledSslProtocols = Security.Authentication.SslProtocols.Tls12
                    If ftp_actpsv = "A" Then Myftp.Mode = FtpMode.Active

                    Myftp.Connect(ftp_host)                                                 '  connect without port number
                    ' Upgrades the already-open control connection to TLS (explicit TLS) before
                    ' credentials are sent.
                    Myftp.AuthTLS()

                    FtpMsgText = FtpMsgText & "¦  □  ftp host connected, port = " & Portnum & ActPsv
                    FtpMsgText = FtpMsgText & "¦          ftp host = " & ftp_host
                    Myftp.Login(ftp_username, ftp_password)                                  ' this throws error if wrong
                    FtpMsgText = FtpMsgText & "¦  □  Username and password login successful"
                    FtpMsgText = FtpMsgText & "¦          Username = " & ftp_username
                    If Password > "" Then FtpMsgText = FtpMsgText & "¦          Entered Pw = ********"
                    FtpMsgText = FtpMsgText & "¦          Decrypted Pw = ********"
                    ftp_user_full = True

                End Try

            Else

                ' Use non-standard port given in ftp config details

                Try

                    ' CInt throws on a non-numeric port, which also lands in the Catch; the
                    ' retry's CInt then throws again and reaches the outer Catch.
                    Myftp.Connect(ftp_host, CInt(Portnum))                                  ' ftp connect with port number
                    FtpMsgText = FtpMsgText & "¦  □  ftp host connected, port = " & Portnum & ActPsv
                    FtpMsgText = FtpMsgText & "¦          ftp host = " & ftp_host
                    Myftp.Login(ftp_username, ftp_password)                                  ' this throws error if wrong
                    FtpMsgText = FtpMsgText & "¦  □  Username and password login successful"
                    FtpMsgText = FtpMsgText & "¦          Username = " & ftp_username
                    If Password > "" Then FtpMsgText = FtpMsgText & "¦          Entered Pw = ********"
                    FtpMsgText = FtpMsgText & "¦          Decrypted Pw = ********"
                    ftp_user_basic = True

                Catch ex2 As Exception

                    Myftp.Close()  ' close the failed ftp connection.

                    ' This is probably an sFtp server so try to connect directly as sFtp

                    Myftp = New Ftp
                    Myftp.SSLConfiguration.EnabledSslProtocols = Security.Authentication.SslProtocols.Tls12
                    If ftp_actpsv = "A" Then Myftp.Mode = FtpMode.Active

                    ' Same retry as the default-port branch, but with the configured port number.
                    Myftp.Connect(ftp_host, CInt(Portnum))                              ' now try sftp.
                    Myftp.AuthTLS()

                    FtpMsgText = FtpMsgText & "¦  □  sftp host connected, port = " & Portnum & ActPsv
                    FtpMsgText = FtpMsgText & "¦          ftp host = " & ftp_host
                    Myftp.Login(ftp_username, ftp_password)                                  ' this throws error if wrong
                    FtpMsgText = FtpMsgText & "¦  □  Username and password login successful"
                    FtpMsgText = FtpMsgText & "¦          Username = " & ftp_username
                    If Password > "" Then FtpMsgText = FtpMsgText & "¦          Entered Pw = ********"
                    FtpMsgText = FtpMsgText & "¦          Decrypted Pw = ********"
                    ftp_user_full = True

                End Try

            End If

            ' Reports a credentials failure when neither route set its flag, then returns with OK
            ' False.
            If Not ftp_user_basic And Not ftp_user_full Then
                Msg_Text = "ftp credentials issue ...¦"
                Msg_Text = Msg_Text & FtpMsgText & "¦  ●  The connection, Username or Password process failed -"
                Msg_Text = Msg_Text & "¦          or your Port settings are incorrect for this server.¦"
                Msg_Text = Msg_Text & "¦Please check that all these items are correct, then try again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "E"
                ' ShowMessage reads the Msg_ globals set just above; every message in this module
                ' is shown this way.
                ShowMessage(Nothing)
                OK = False
                Exit Sub
            End If

            ' Now check the sub-folder and navigate to it if specified.

            Try
                ' An empty folder skips the change, and the session stays in the login folder.
                If ftp_folder > "" Then
                    Myftp.ChangeFolder(ftp_folder)
                    FtpMsgText = FtpMsgText & "¦  □  Change to specified sub-folder successful"
                    FtpMsgText = FtpMsgText & "¦          Subfolder = " & ftp_folder
                End If

            Catch ex3 As Exception

                ' The sub-folder name is invalid.

                Myftp.Close()

                ' The connection is already closed here; a later MyftpClose by the caller is
                ' harmless because it swallows errors.
                Msg_Text = "Sub-folder issue ...¦"
                Msg_Text = Msg_Text & FtpMsgText & "¦  ●  Change to specified sub-folder not successful !¦"
                Msg_Text = Msg_Text & "¦The sub-folder that you have specified has not been"
                Msg_Text = Msg_Text & "¦recognised by the host server. Please check this and"
                Msg_Text = Msg_Text & "¦correct it if necessary, then try again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "E"
                ShowMessage(Nothing)
                OK = False
                Exit Sub
            End Try

        Catch ex As Exception
            ' FTP system FAILED.

            Myftp.Close()
            Dim tx1 As Integer = Frm_MainForm.Height
            ' Reached when the TLS retry itself fails or any other step throws; the log shows the
            ' last step reached. This path uses Msg_Type "C" where the others use "E".
            Msg_Text = "Unable to complete the ftp connection process ..."
            Msg_Text = Msg_Text & "¦Please check your online connection status, and your"
            Msg_Text = Msg_Text & "¦ftp credentials:¦"
            Msg_Text = Msg_Text & "¦" & FtpMsgText
            ' An empty host gets a "missing URI" note; otherwise the host is named as the one that
            ' failed.
            Select Case ftp_host
                Case ""
                    Msg_Text = Msg_Text & " missing URI ..."
                Case Else
                    Msg_Text = Msg_Text & "     Host URI " & ftp_host & " (failed to connect...)"
            End Select
            Msg_Text = Msg_Text & "¦¦and try again."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Nothing)
            ' There is no Exit Sub here, so after this failure the ftp_datashow block below still
            ' runs.
            OK = False

        End Try

        ' This is only shown if the 'ftp_datashow' flag has been manually set to True in AppVars. CtxToCtf.vb

        If ftp_datashow = True Then
            ' Optional diagnostic that shows the full log after a login attempt, whether or not it
            ' succeeded.
            Msg_Text = "Result of initial ftp login process¦"
            Msg_Text = Msg_Text & FtpMsgText
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
        End If

    End Sub
    ''' <summary>
    ''' Downloads one file: it points the global ftp_* credentials at the named server folder, opens
    ''' a fresh connection, saves FileToFetch as LocalPath/DestFilename and always closes. The
    ''' global credentials are left overwritten, so callers that need their own values, like
    ''' GetWebChampData, save and restore them.
    ''' </summary>
    Public Sub DownloadOneFtpFile(ByVal FetchFromFolder As String,
                           ByVal FileToFetch As String,
                           ByVal LocalPath As String,
                           ByVal DestFilename As String,
                           ByVal YNmsg As Boolean)

        ' Fetches one named file from a named folder.

        OK = True

        ' Placeholder arguments that only satisfy ConnectFtp's event-style signature.
        Dim sender As New Object
        Dim e As New System.EventArgs

        Try
            ' An unknown folder name shows an error and leaves the ftp_* globals as they were, so
            ' the connection then uses the previous credentials.
            SetUpDraratiaFtpCreds(FetchFromFolder)
            ' A fresh instance on each call; ConnectFtp may swap it for a TLS instance.
            Myftp = New Ftp
            ConnectFtp(sender, e, MyFtp)
            ' ConnectFtp has already shown its own message, so this just closes and returns with
            ' OK False.
            If Not OK Then
                MyftpClose(MyFtp)
                Exit Sub
            End If
            ' The remote name is relative to the folder ConnectFtp changed into; the local path is
            ' joined with "/".
            Myftp.Download(FileToFetch, LocalPath & "/" & DestFilename)

        Catch ex As Exception
            ' YNmsg controls only this download-failure message, not the connection messages.
            If YNmsg Then
                Msg_Text = "FTP download failure ..."
                Msg_Text = Msg_Text & "¦Ooops ... download of file '" & FileToFetch & "'¦"
                Msg_Text = Msg_Text & "from the online folder at '" & FetchFromFolder & "' has failed ..."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "E"
                ShowMessage(Nothing)
            End If
            OK = False
        End Try

        ' Runs after both success and failure; MyftpClose ignores close errors.
        MyftpClose(MyFtp)

    End Sub
    ''' <summary>
    ''' Certificate check handler: the certificate is accepted only when the platform reports no SSL
    ''' policy errors at all.
    ''' </summary>
    Sub ValidateCertificate(ByVal sender As Object, ByVal e As ServerCertificateValidateEventArgs)

        ' Accept the certificate only when the platform reports no chain or name errors.
        e.IsValid = (e.SslPolicyErrors = Net.Security.SslPolicyErrors.None)

    End Sub
    
    ''' <summary>
    ''' When EmailAttachments has entries past index 0, it disposes the mail's attachment collection
    ''' once per entry. AttachmentCollection.Dispose disposes every attachment it holds. There is no
    ''' Return, so the result is False.
    ''' </summary>
    Public Function DisposeMailAttachments(
                            ByVal mail As System.Net.Mail.MailMessage) As Boolean

        If UBound(EmailAttachments) > 0 Then
            For i = 1 To UBound(EmailAttachments)
                mail.Attachments.Dispose()
            Next
        End If
    End Function
    ''' <summary>
    ''' Reads RTS_&lt;hash&gt;.txt, a file of CRLF-terminated lines, in the exact order
    ''' PutFiledRTSdata writes them: type, active/passive, interval, four encrypted fields, port,
    ''' local-net folder, cache folder, hash. The defaults are set first, so a missing file leaves
    ''' these known values and OK False.
    ''' </summary>
    Public Sub GetFiledRTSdata(ByRef tx As String)
        ' For the tablet program ......

        'Reads the RTS_nnnnnnnnnn.txt file for the ftp and locals-net data.

        ftp_type = "F"
        ftp_actpsv = ""
        tablet_interval = "30"
        ftp_host = ""
        ftp_folder = ""
        ftp_username = ""
        ftp_password = ""
        ftp_portnum = ""
        tablet_localnet = ""
        tablet_cache = ""
        ' The hash stored in the contest file selects which RTS file to read.
        tablet_hash = Module_CtfToCtx.GetX("tablet_hashcode")

        Try
            tx = My.Computer.FileSystem.ReadAllText(DirWork & "/RTS_" & tablet_hash & ".txt")
        Catch FailedToFindFile As Exception
            OK = False
            Exit Sub
        End Try

        Dim f0 As Integer
        Dim MyPos As Integer
        ' The first two lines hold one character each, so the character just before the CRLF is
        ' taken. For "F"+CRLF, InStr gives 2 and Mid(tx, 1, 1) is "F".
        MyPos = InStr(tx, vbCrLf)
        ftp_type = Mid(tx, MyPos - 1, 1)
        ' Skips the two CRLF characters to the start of the next line.
        f0 = MyPos + 2

        MyPos = InStr(f0, tx, vbCrLf)
        ftp_actpsv = Mid(tx, MyPos - 1, 1)
        f0 = MyPos + 2

        MyPos = InStr(f0, tx, vbCrLf)
        ' Multi-character lines run from f0 up to the next CRLF. A line "30" at f0 = 7 with its
        ' CRLF at 9 gives Mid(tx, 7, 2) = "30".
        tablet_interval = Mid(tx, f0, MyPos - f0)
        f0 = MyPos + 2

        MyPos = InStr(f0, tx, vbCrLf)
        ' Host, folder, user name and password are stored through EnCrypt and restored here with
        ' DeCrypt; the other lines are plain text.
        ftp_host = DeCrypt(Mid(tx, f0, MyPos - f0))
        f0 = MyPos + 2

        MyPos = InStr(f0, tx, vbCrLf)
        ftp_folder = DeCrypt(Mid(tx, f0, MyPos - f0))
        f0 = MyPos + 2

        MyPos = InStr(f0, tx, vbCrLf)
        ftp_username = DeCrypt(Mid(tx, f0, MyPos - f0))
        f0 = MyPos + 2

        MyPos = InStr(f0, tx, vbCrLf)
        ftp_password = DeCrypt(Mid(tx, f0, MyPos - f0))
        f0 = MyPos + 2

        MyPos = InStr(f0, tx, vbCrLf)
        ftp_portnum = Mid(tx, f0, MyPos - f0)
        f0 = MyPos + 2

        MyPos = InStr(f0, tx, vbCrLf)
        tablet_localnet = Mid(tx, f0, MyPos - f0)
        f0 = MyPos + 2

        MyPos = InStr(f0, tx, vbCrLf)
        tablet_cache = Mid(tx, f0, MyPos - f0)
        f0 = MyPos + 2

        MyPos = InStr(f0, tx, vbCrLf)
        ' The last line is also CRLF-terminated by the writer, so InStr finds its end.
        tablet_hash = Mid(tx, f0, MyPos - f0)

    End Sub
    ''' <summary>
    ''' Loads the contest file and the RTS data, and makes sure the cache folder exists. OK is
    ''' False, with a message shown, when the RTS file could not be read.
    ''' </summary>
    Public Sub GetTabletRTSdata()

        ' For the tablet program ......

        ' Loads the contest file and the RTS data and makes sure the package cache folder is there.
        ' OK = False when the ftp or network data is missing (the message is shown).

        LoadCtxFile()
        OK = True
        ' The literal is passed to a ByRef parameter, so VB uses a temporary and the text read is
        ' discarded; only the globals matter here.
        GetFiledRTSdata("")
        If Not OK Then
            ShowFtpErrorMsg()
            Exit Sub
        End If
        ' With no cache folder on record, DirWork/cache is used.
        If tablet_cache = "" Then tablet_cache = DirWork & "/cache"
        If Not My.Computer.FileSystem.DirectoryExists(tablet_cache) Then My.Computer.FileSystem.CreateDirectory(tablet_cache)

    End Sub
    ''' <summary>
    ''' Writes the RTS file; the line order must match GetFiledRTSdata, and every line, including
    ''' the last, ends in CRLF so the reader's InStr calls find each end.
    ''' </summary>
    Public Sub PutFiledRTSdata()

        ' For the tablet program ......

        ' Stores the RTS_nnnnnnnnnn.txt file for the ftp and locals-net data.

        Dim tx As String = ""

        tx = tx & ftp_type & vbCrLf
        tx = tx & ftp_actpsv & vbCrLf
        tx = tx & tablet_interval & vbCrLf
        ' The same four fields that GetFiledRTSdata passes through DeCrypt are encrypted here.
        tx = tx & EnCrypt(ftp_host) & vbCrLf
        tx = tx & EnCrypt(ftp_folder) & vbCrLf
        tx = tx & EnCrypt(ftp_username) & vbCrLf
        tx = tx & EnCrypt(ftp_password) & vbCrLf
        tx = tx & ftp_portnum & vbCrLf
        tx = tx & tablet_localnet & vbCrLf
        tx = tx & tablet_cache & vbCrLf
        tx = tx & tablet_hash & vbCrLf

        ' Deletes any old copy first, then writes the new text as UTF-8.
        If My.Computer.FileSystem.FileExists(DirWork & "/RTS_" & tablet_hash & ".txt") Then My.Computer.FileSystem.DeleteFile(DirWork & "/RTS_" & tablet_hash & ".txt")
        My.Computer.FileSystem.WriteAllText(DirWork & "/RTS_" & tablet_hash & ".txt", tx, False, Text.Encoding.UTF8)

    End Sub
    ''' <summary>
    ''' Certificate check handler with the same test as ValidateCertificate.
    ''' </summary>
    Sub ValidateCerificate(ByVal sender As Object, ByVal e As ServerCertificateValidateEventArgs)

        ' Accept the certificate only when the platform reports no chain or name errors.
        e.IsValid = (e.SslPolicyErrors = Net.Security.SslPolicyErrors.None)

    End Sub
    ''' <summary>
    ''' Shows both web store folder paths and two buttons. It returns "1" when ShowMessage returns
    ''' "Y" and "2" for any other answer; the return type is Object because none is declared.
    ''' </summary>
    Public Function WebStoreFolderOption(tx1 As String, tx2 As String)
        'This function handles the situation that there are two different Web Store folder locations
        'on record for this contest.

        Msg_Text = "Conflicting folder locations detected ..."
        Msg_Text = Msg_Text & "¦Two different Web Store Folder locations have been set at different"
        Msg_Text = Msg_Text & "¦stages while using this contest file.¦ "
        Msg_Text = Msg_Text & "¦     1. Stored in this contest file:"
        Msg_Text = Msg_Text & "¦               " & tx1
        Msg_Text = Msg_Text & "¦     2. Stored by the ftp upload system:"
        Msg_Text = Msg_Text & "¦               " & tx2
        Msg_Text = Msg_Text & "¦¦Select which option to use in all your Results creation and ftp"
        Msg_Text = Msg_Text & "¦Uploads while working with this contest."
        ' The two button captions are separated by ¦ and matched by the two-letter "YN" dialog
        ' code.
        Msg_BtnTxt = "Use option-1¦Use option-2"
        Msg_BtnDlg = "YN"
        Msg_Type = "I"
        Return If(ShowMessage(Nothing) = "Y", "1", "2")

    End Function
    Public Function WebStoreFolderWrong()

        ' This writes the placeholder into the shared WebStoreFolder itself, so later tests of
        ' WebStoreFolder > "" see it as set.
        If WebStoreFolder = "" Then WebStoreFolder = "(not set yet)"

        Msg_Text = "Folder Not found¦"
        Msg_Text = Msg_Text & "¦The Web Store Folder that is specified in this contest file: ¦"
        Msg_Text = Msg_Text & "¦     " & WebStoreFolder & "¦"
        Msg_Text = Msg_Text & "¦does not exist in this computer. Please visit the FTP Server"
        Msg_Text = Msg_Text & "¦Credentials form and try again."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "E"
        ShowMessage(Nothing)

        Return Nothing

    End Function
    ''' <summary>
    ''' With no web store folder, OK becomes False. Otherwise the path is saved under "web_wsfpath"
    ''' in the contest file and pushed into the FTPdata file. There is no Return, so the result is
    ''' False.
    ''' </summary>
    Public Function StoreNewWSFpath() As Boolean

        'This routine used to resolve the situation that there are two different web store folders
        'defined in the contest file. See Frm_SetUpThisEvent.ChecksOK().


        If WebStoreFolder = "" Then
            OK = False

        Else
            Module_CtfToCtx.PutX("web_wsfpath", WebStoreFolder)
            PutWSFintoFTP_data()
        End If

    End Function
    ''' <summary>
    ''' Keeps the first line of the FTPdata file, which holds the web store folder path, equal to
    ''' WebStoreFolder. The line is rewritten when it holds a different path, and filled in when it
    ''' is empty.
    ''' </summary>
    Public Function PutWSFintoFTP_data() As Boolean

        'This procedure makes sure that the folder path that is stored in the FTPdataFile file 
        'is kept current.

        If WebStoreFolder > "" Then GetFtpDataFileInfo("FTPdataFile")
        ' The file name depends on the contest and its flags; see MakeFtpDataFileName.
        FtpFileName = MakeFtpDataFileName()
        FtpDataFilePath = DirWork & "/" & FtpFileName

        ' VB compares a string with Nothing as if it were "", so this is true for any non-empty
        ' text.
        If FtpDataFile > Nothing Then

            Dim X As Integer = InStr(FtpDataFile, vbCrLf)
            ' The first line, up to its CRLF, is the stored web store folder path.
            Dim OldWSPath As String = Left(FtpDataFile, X - 1)

            If FtpDataFile > "" And OldWSPath > "" And OldWSPath <> WebStoreFolder Then

                ' TxReplace swaps the old path for the new one before the file is rewritten.
                FtpDataFile = TxReplace(FtpDataFile, OldWSPath, WebStoreFolder, 1)
                Try
                    If My.Computer.FileSystem.FileExists(FtpDataFilePath) Then My.Computer.FileSystem.DeleteFile(FtpDataFilePath)
                    System.IO.File.WriteAllText(FtpDataFilePath, FtpDataFile)
                Catch e As Exception
                    Msg_Text = "Oops ..."
                    Msg_Text = Msg_Text & "¦Problem with " & Invts & FtpDataFilePath & Invts
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Nothing)
                End Try

            ElseIf FtpDataFile > "" And OldWSPath = "" And OldWSPath <> WebStoreFolder Then
                ' The text starts with CRLF when its first line is empty; prefixing the folder
                ' makes it that first line, e.g. CRLF+"F"… becomes folder+CRLF+"F"….
                FtpDataFile = WebStoreFolder & FtpDataFile
                If My.Computer.FileSystem.FileExists(FtpDataFilePath) Then My.Computer.FileSystem.DeleteFile(FtpDataFilePath)
                System.IO.File.WriteAllText(FtpDataFilePath, FtpDataFile)
            End If

        End If

    End Function
    ''' <summary>
    ''' Loads the FTPdata file, rebuilding a default layout when its second line does not start with
    ''' "F". It splits the text into the 1-based array FtpWsfFileInfo, one line per slot, and sets
    ''' the ftp_* globals and IntDestIndx from fixed line numbers. It returns False.
    ''' </summary>
    Public Function GetFtpDataFileInfo(Sndr As String) As Boolean
        ' called from Frm_SetUpThisEvent.GetNetInfo unless passed "Explore" from Form1.ExploreHtmlResults_click   
        ' Also called from ResultsPage_ftp_Setup.vb
        Dim RecCount As Integer
        Dim RecStarts As Integer
        Dim RecEnds As Integer
        Dim X As Boolean = False

        ' Slot 0 is never filled; lines start at index 1.
        ReDim FtpWsfFileInfo(1)
        ' Called first so FtpDataFile is loaded, or defaulted, before its lines are split.
        GetFTPdataFile()      ' get this before extracting the ftp usernames and passwords
        ' Fills PwArray from the dictionary file in DirAppc.
        PwArrayBuild()
        ' Points at the first character of the second line, which must be "F" or "f" for the
        ' layout to be accepted.
        RecStarts = InStr(FtpDataFile, vbCrLf) + 2
        Select Case Mid(FtpDataFile, RecStarts, 1) 'next character should be "F" for ftp.
            Case "F", "f"
            Case Else
                ' Rebuilds the default text in memory only; nothing is saved here.
                DefaultFtpDataFile()
        End Select
        RecCount = 1
        RecStarts = 1

        ' Each pass stores one CRLF-terminated line and grows the array by one slot. The loop ends
        ' when no CRLF remains, and text after the last CRLF is ignored. The 10-line default
        ' layout fills slots 1 to 10 and leaves slot 11 empty.
        RecEnds = InStr(FtpDataFile, vbCrLf)
        Do
            FtpWsfFileInfo(RecCount) = Mid(FtpDataFile, RecStarts, RecEnds - RecStarts)
            RecStarts = RecEnds + 2
            RecEnds = InStr(RecStarts, FtpDataFile, vbCrLf)
            RecCount = RecCount + 1
            ReDim Preserve FtpWsfFileInfo(RecCount)
        Loop While RecEnds > 0

        ResultsFolder = FtpWsfFileInfo(1)
        ftp_type = FtpWsfFileInfo(2)
        ' Val turns an empty port line into 0, so ftp_portnum becomes "0" and ConnectFtp uses the
        ' default port.
        ftp_portnum = CStr(Val(FtpWsfFileInfo(3)))
        ftp_actpsv = FtpWsfFileInfo(4)
        ftp_host = DeCrypt(FtpWsfFileInfo(5))
        ftp_folder = DeCrypt(FtpWsfFileInfo(6))
        ftp_username = DeCrypt(FtpWsfFileInfo(7))
        ftp_password = DeCrypt(FtpWsfFileInfo(8))

        Select Case Sndr

            Case "Explore"

                ' In Explore mode, a decrypted password that matches any listed value is replaced
                ' by the single fixed value.
                Select Case ftp_password
                    Case "<ftp-password-1>", "<ftp-password-2>", "<ftp-password-3>", "<ftp-password-4>", "<ftp-password-5>" _
                       , "<ftp-password-6>", "<ftp-password-7>", "<ftp-password-8>", "<ftp-password-9>"
                        ftp_password = "<ftp-password>"

                End Select

            Case Else

        End Select

        ' For this host with a folder containing "webtest", SetUpDraratiaFtpCreds overwrites every
        ' ftp_* credential with the webtest settings.
        If ftp_host = "ftp.results-host.example" And ftp_folder.Contains("webtest") Then SetUpDraratiaFtpCreds("webtest")

        Dim x2 As String = Left(FtpWsfFileInfo(9), 2)
        If IsNumeric(x2) Then
            IntDestIndx = Left(FtpWsfFileInfo(9), 2)
        Else
            IntDestIndx = 0
        End If

        ' X is never changed, so the result is always False.
        Return X  'False

    End Function
    ''' <summary>
    ''' Builds "FTPdata_&lt;ContFileURN&gt;_&lt;admin_icfn&gt;_&lt;nn&gt;.txt". The nn part comes
    ''' from character 35 of Flags: "A" to "Z" map to 01 to 26, and anything else to 00. For "C",
    ''' Asc gives 67, 67 - 64 = 3, and the pad makes "03".
    ''' </summary>
    Function MakeFtpDataFileName()

        ' For the tablet program ......

        Dim x1 As String = Module_CtfToCtx.GetX("admin_icfn")
        ' Called before Flags is read below.
        Module_CtfToCtx.GetxFlags()
        Dim x2 As String
        Dim x3 As Integer
        Dim DevFlagChar As String

        x3 = Asc(Mid(Flags, 35, 1))
        If x3 < 65 Or x3 > 90 Then
            x3 = 64
        End If

        x2 = CStr(x3 - 64).PadLeft(2, "0")

        DevFlagChar = "FTPdata_" & ContFileURN & "_" & x1 & "_" & x2 & ".txt"
        MakeFtpDataFileName = DevFlagChar

    End Function
    ''' <summary>
    ''' Reads the FTPdata file into FtpDataFile, falling back to the default layout when it cannot
    ''' be read. When the first line is empty and WebStoreFolder is known, the folder is filled in
    ''' and the file saved. Returns Nothing.
    ''' </summary>
    Function GetFTPdataFile()   '  For the tablet program ......

        FtpFileName = MakeFtpDataFileName()
        OK = True

        Try
            FtpDataFile = System.IO.File.ReadAllText(DirWork & "/" & FtpFileName)
        Catch
            OK = False
        End Try

        If OK = False Then DefaultFtpDataFile()
        ' Text that starts with CRLF has an empty first line, which should hold the web store
        ' folder path.
        If FtpDataFile.StartsWith(vbCrLf) And WebStoreFolder > "" Then
            FtpDataFile = WebStoreFolder & FtpDataFile
            StoreFTPdataFile()
        End If

        Return Nothing

    End Function
    ''' <summary>
    ''' Default layout, 10 lines: the web store folder, "F", seven empty lines for the port, mode,
    ''' four encrypted credentials and the line read into IntDestIndx, then the "#UploadInfoStarts#"
    ''' marker.
    ''' </summary>
    Function DefaultFtpDataFile() As Boolean

        ' For the tablet program ......

        '  July 2018.   The first folder name is the complete webstore folder path for the
        '               all webresults html files.

        FtpDataFile = WebStoreFolder & vbCrLf &
                          "F" & vbCrLf &
                          vbCrLf &
                          vbCrLf &
                          vbCrLf &
                          vbCrLf &
                          vbCrLf &
                          vbCrLf &
                          vbCrLf &
                          "#" & "UploadInfoStarts#" & vbCrLf

        Return False

    End Function
    ''' <summary>
    ''' Saves FtpDataFile under the current contest's name, first filling an empty first line with
    ''' WebStoreFolder. Names ending "00.txt", which come from a flag character outside A to Z, are
    ''' never written. Returns 0, which converts to False.
    ''' </summary>
    Function StoreFTPdataFile() As Boolean

        ' For the tablet program ......

        If FtpDataFile.StartsWith(vbCrLf) And WebStoreFolder > "" Then FtpDataFile = WebStoreFolder & FtpDataFile
        FtpDataFilePath = DirWork & "/" & MakeFtpDataFileName()
        ' the line below shouldn't happen but alas! Corruption happened !
        If Not FtpDataFilePath.EndsWith("00.txt") Then System.IO.File.WriteAllText(FtpDataFilePath, FtpDataFile)

        Return 0

    End Function
    ''' <summary>
    ''' Appending CRLF lets the file's last entry match even without a terminator. Searching for
    ''' FileName followed by CR and then requiring a line feed two characters before the match means
    ''' the name must fill its line after a single flag letter. In "…LF Uresult.htm CR…",
    ''' "result.htm" is accepted, but in "Xmyresult.htm" the check fails and the search continues.
    ''' </summary>
    Function FtpDataEntryPos(FileName As String) As Integer

        ' Where FileName starts in its own upload entry of FtpDataFile (a line of the flag letter
        ' and the name), or 0. A name found only inside a longer entry's name does not count.

        Dim n As Integer = 0
        Do
            ' Each pass searches again from one character past the last match.
            n = InStr(n + 1, FtpDataFile & vbCrLf, FileName & vbCr)
        Loop Until n < 3 OrElse Mid(FtpDataFile, n - 2, 1) = vbLf
        ' OrElse stops the Mid call when n < 3, since n - 2 would be below 1. A result of 1 or 2
        ' is therefore returned without the line-feed check, and 0 means not found.
        Return n

    End Function

    ''' <summary>
    ''' Shifts each character's code alternately by +3 and -3, starting with +3, and DeCrypt undoes
    ''' it by starting with -3. For example, "ab" becomes "d_", and DeCrypt turns "d_" back into
    ''' "ab".
    ''' </summary>
    Public Function EnCrypt(PlainText As String) As String

        Dim CryptChar As String
        Dim NewCryptChar As String
        Dim StrLen As Integer
        Dim IX As Integer
        Dim SignOffset As Integer
        SignOffset = -3

        ' this is a primitive encryption for item 'c' only where c = 'Environment'

        EnCrypt = ""
        StrLen = Len(PlainText)
        For IX = 1 To StrLen
            CryptChar = Mid(PlainText, IX, 1)
            ' The sign flips before each character is used, so the first character gets +3.
            If SignOffset < 0 Then SignOffset = 3 Else SignOffset = -3
            NewCryptChar = Chr(Asc(CryptChar) + SignOffset)
            EnCrypt = EnCrypt & NewCryptChar
        Next

    End Function
    Function ResultsPwResolve(EventName As String,
                              Pswd As String)

        Dim PwFlag As Boolean = False
        Dim DicKey As String
        Dim P1 As Integer
        Dim P2 As Integer

        PwArrayBuild()

        ' these passwords are encrypted for this ftp dictionary file exported from Frm_MainForm.btn_Export_Email
        '  first, prepare the lookup dictionary keys for use in this dictionary.

        P1 = InStr(EventName, " ") + 1
        P2 = InStr(P1, EventName, " ")
        DicKey = Mid(EventName, P1, P2 - P1)

        ' then use the upload filename to get the password appropriate for the result file being uploaded ...

        Select Case DicKey

            Case "WAAC", "EAAC" : PwFlag = (DeCrypt(Pswd) = "<results-password-1>")
            Case "WIAC", "EIAC" : PwFlag = (DeCrypt(Pswd) = "<results-password-2>")
            Case "WY52AC" : PwFlag = (DeCrypt(Pswd) = "<results-password-3>")
            Case "WGAC" : PwFlag = (DeCrypt(Pswd) = "<results-password-4>")
            Case "WAGAC" : PwFlag = (DeCrypt(Pswd) = "<results-password-5>")
            Case "WAC", "EAC" : PwFlag = (DeCrypt(Pswd) = "<results-password-6>")

            Case "Sky-GP" : PwFlag = (DeCrypt(Pswd) = "<results-password-7>")
            Case "Excellence" : PwFlag = (DeCrypt(Pswd) = "<results-password-8>")
            Case "Power" : PwFlag = (DeCrypt(Pswd) = "<results-password-9>")
            Case "Glider" : PwFlag = (DeCrypt(Pswd) = "<results-password-10>")
            Case "DRARATIA" : PwFlag = True

            Case "website"
                ' This case returns plain text, while unmatched keys return the argument still
                ' encrypted.
                Pswd = DeCrypt(FtpWsfFileInfo(8))

        End Select

        ' The PwArrayBuild call above makes PwArray(0) current for this lookup.
        If PwFlag Then Pswd = DeCrypt(PwArray(0))

        Return Pswd

    End Function
    ''' <summary>
    ''' Reads the dictionary file in DirAppc line by line into PwArray(0) to PwArray(10), 11 entries
    ''' in all.
    ''' </summary>
    Sub PwArrayBuild()

        'Used to read used as a dictionary for PW resolution... 12 January 2019
        'now the external array has more entries than the pw array.

        Dim x1 As Integer
        Dim EntryStarts As Integer
        Dim EntryEnds As Integer
        Dim ftp_dic As String = System.IO.File.ReadAllText(DirAppc & "/nysinyd.dab")

        x1 = 0
        EntryStarts = 1

        Do
            EntryEnds = InStr(EntryStarts, ftp_dic, vbCrLf)
            PwArray(x1) = Mid(ftp_dic, EntryStarts, EntryEnds - EntryStarts)
            Try
                ' EntryEnds points at the CRLF just found, so searching from there finds that same
                ' CRLF, and +2 moves to the next line.
                EntryStarts = InStr(EntryEnds, ftp_dic, vbCrLf) + 2
            Catch ex As Exception
            End Try
            x1 = x1 + 1

        Loop While x1 <= 10

    End Sub

    ''' <summary>
    ''' Counterpart to EnCrypt: the offset starts at 3 and flips before use, so the first character
    ''' is shifted by -3, the second by +3, and so on.
    ''' </summary>
    Public Function DeCrypt(CryptText As String) As String

        Dim PlainChar As String
        Dim NewPlainChar As String
        Dim StrLen As Integer
        Dim IX As Integer
        Dim SignOffset As Integer
        SignOffset = 3

        DeCrypt = ""
        StrLen = Len(CryptText)
        For IX = 1 To StrLen
            If SignOffset < 0 Then SignOffset = 3 Else SignOffset = -3
            PlainChar = Mid(CryptText, IX, 1)
            NewPlainChar = Chr(Asc(PlainChar) + SignOffset)
            DeCrypt = DeCrypt & NewPlainChar
        Next

    End Function
    ''' <summary>
    ''' Saves the current ftp_* credentials, downloads webchampdata.txt into DirSupp, and restores
    ''' them, because DownloadOneFtpFile overwrites them. It then loads the file's lines into the
    ''' 1-based IntDestData up to an "End" line, and warns once if a "CIVA" entry ends in a year
    ''' before the current one. There is no Return, so the result is False.
    ''' </summary>
    Public Function GetWebChampData() As Boolean

        Dim stx As String
        Dim yr As String
        Dim stxx As String = ftp_folder
        Dim Creds() As String = {ftp_host, ftp_username, ftp_password, ftp_type, ftp_portnum, ftp_actpsv}

        DownloadOneFtpFile("draratia-v5", "webchampdata.txt", DirSupp, "webchampdata.txt", YNmsg:=True)
        ftp_folder = stxx
        ftp_host = Creds(0) : ftp_username = Creds(1) : ftp_password = Creds(2)
        ftp_type = Creds(3) : ftp_portnum = Creds(4) : ftp_actpsv = Creds(5)

        Try
            stx = System.IO.File.ReadAllText(DirSupp & "/webchampdata.txt")
            ' Room for 105 lines; trimmed to the number actually read once "End" or the end of the
            ' text is reached.
            ReDim IntDestData(105)
            Dim strm As String
            Dim X As Integer = 1
            Dim y As Integer
            Dim sp As Integer = 1
            Do
                y = InStr(sp, stx, vbCrLf)
                If y > 0 Then
                    strm = Mid(stx, sp, y - sp)
                    If strm = "End" Then Exit Do
                    ' "?" in the file stands for an empty entry.
                    If strm = "?" Then strm = ""
                    IntDestData(X) = strm
                    X = X + 1
                End If
                ' When no CRLF is left, y is 0 and the loop ends, so this value is not used.
                sp = y + 2
            Loop While y > 0

            ' COde below identifies old data files for previous years

            ReDim Preserve IntDestData(X - 1)
            yr = Date.Today.Year.ToString
            For k = 1 To X - 1
                If IntDestData(k).StartsWith("CIVA") Then
                    ' The last four characters of a "CIVA" entry are compared as a year with the
                    ' current year; the first older one shows the message and stops the scan.
                    stx = Right(IntDestData(k), 4)
                    If Val(stx) < Val(yr) Then
                        Msg_Text = "Ooops ...¦"
                        Msg_Text = Msg_Text & "Your 'webchampdata.txt' file in¦¦"
                        Msg_Text = Msg_Text & "    " & DirAppc & "¦¦"
                        Msg_Text = Msg_Text & "is from a previous year.¦¦"
                        Msg_Text = Msg_Text & "Please ask the DRARATIA author to ensure that a fresh copy¦"
                        Msg_Text = Msg_Text & "of this file is made available for download there!"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "E"
                        ShowMessage(Nothing)
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
            ' Failed to find the file .......
            Msg_Text = "Ooops ...¦"
            Msg_Text = Msg_Text & "Can't find 'webchampdata.txt' which should be available in -¦¦"
            Msg_Text = Msg_Text & "   " & DirAppc & "¦¦"
            Msg_Text = Msg_Text & "The online source folder for this file is www.results-downloads.example/v5¦"
            Msg_Text = Msg_Text & "Please ask the DRARATIA author to ensure that a copy of this file is there!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Nothing)
        End Try

    End Function
    ''' <summary>
    ''' Sends one cached file. When ftp_type is "f", the connection the caller opened uploads it
    ''' under the same name into the current remote folder and then deletes the local copy.
    ''' Otherwise the file is copied into the local-net folder. The result is the OK flag.
    ''' </summary>
    Public Function TransmitCacheFile(MyFileName As String,
                                      Myftp As Ftp) As Boolean
        OK = True   ' is set false if query/copy process is used and fails for some reason.

        If LCase(ftp_type) = "f" Then

            Try
                ' Upload takes the remote name first, then the local path in the cache folder.
                Myftp.Upload(MyFileName, tablet_cache & "/" & MyFileName)
                Try
                    My.Computer.FileSystem.DeleteFile(tablet_cache & "/" & MyFileName)
                Catch
                    Msg_Text = "Ooops ..."
                    Msg_Text = Msg_Text & "¦Couldn't delete '" & MyFileName & "' after successful sending from the cache at:¦ "
                    Msg_Text = Msg_Text & "¦" & tablet_cache
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Nothing)
                End Try

            Catch mt As Exception
                Msg_Text = "FTP system failure ..."
                Msg_Text = Msg_Text & "¦The ftp connection has failed for an unknown reason."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Nothing)
                OK = False
                ' Returns before the final delete, so after an upload failure the cached file is
                ' kept.
                Exit Function

            End Try

        Else    ' the upload is to a locals-net cached folder!

            Try
                ' An existing copy is removed first, because CopyFile without overwrite throws
                ' when the target exists.
                If My.Computer.FileSystem.FileExists(tablet_localnet & "/" & MyFileName) Then My.Computer.FileSystem.DeleteFile(tablet_localnet & "/" & MyFileName)
                My.Computer.FileSystem.CopyFile(tablet_cache & "/" & MyFileName, tablet_localnet & "/" & MyFileName)

            Catch ex As Exception
                Msg_Text = "Ooops ..."
                Msg_Text = Msg_Text & "¦Failed to send the '" & MyFileName & "' to destination:"
                Msg_Text = Msg_Text & "¦" & tablet_localnet
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Nothing)
                OK = False

            End Try
        End If

        Try
            ' Runs after the local-net branch and after a successful upload, where the file is
            ' usually gone already; errors are ignored.
            My.Computer.FileSystem.DeleteFile(tablet_cache & "/" & MyFileName)
        Catch

        End Try

        Return OK

    End Function
    ''' <summary>
    ''' Maps Target to a fixed server folder, then sets the host and user name from the first two
    ''' lines of ftpserver.txt, the password from the decrypted first PwArray entry, type "f", an
    ''' empty port and "P" mode. Since ConnectFtp only acts on "A", the client's default mode stays.
    ''' An unknown Target shows an error and leaves the credentials unchanged.
    ''' </summary>
    Public Function SetUpDraratiaFtpCreds(Target As String) As Boolean

        ' For the tablet program be sure "ftp_portnum = """"
        ' Adapted for use with 1and1 servers 5 May 2021

        '  draratia-v5 draratia data files (webchampdata.txt for instance)
        '    draratia-online folder.

        Select Case Target
            Case "root"
                ftp_folder = ""
            Case "webtest"
                ftp_folder = "draratia-online/webtest"
            Case "photo_archive"
                ftp_folder = "draratia-online/photo_archive"
            Case "draratia-v5"
                ftp_folder = "draratia-online/draratia-v5"
            Case "contest_datafiles"
                ftp_folder = "draratia-online/contest_datafiles"

            Case "DRARATIA_updates"
                ftp_folder = "draratia-online"

            Case Else
                ShowFtpErrorMsg()
                Exit Function
        End Select

        PwArrayBuild()
        ' The file must have at least two lines: the host, then the user name.
        Dim FtpServer() As String = System.IO.File.ReadAllLines(DirAppc & "/ftpserver.txt")   ' host, user
        ftp_host = FtpServer(0)
        ftp_username = FtpServer(1)
        ftp_password = DeCrypt(PwArray(0))
        ftp_type = "f"
        ' An empty port does not compare greater than "0" in ConnectFtp, so the default port is
        ' used.
        ftp_portnum = ""
        ftp_actpsv = "P"
        Return False

    End Function
    Public Class Mail
        Property Subject As String
        Property Body As String
        Property Receiver As String
    End Class

    ''' <summary>
    ''' Closes and disposes the client, ignoring errors such as an already-closed connection. Myftp
    ''' is ByVal, so the caller's variable still refers to the disposed object.
    ''' </summary>
    Public Function MyftpClose(ByVal Myftp As Ftp)

        Try
            If Myftp Is Nothing Then Exit Function
            Myftp.Close()
            Myftp.Dispose()

        Catch
        End Try

        Return Nothing

    End Function
    ''' <summary>
    ''' A general "information missing" message, shown for an unknown ftp target or an unreadable
    ''' RTS file.
    ''' </summary>
    Public Function ShowFtpErrorMsg()

        Msg_Text = "Ooops ..."
        Msg_Text = Msg_Text & "¦Some ftp or network information is missing! Please go back"
        Msg_Text = Msg_Text & "¦to the ftp/Network URI form and complete the necessary fields."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"
        ShowMessage(Nothing)

        Return Nothing

    End Function

    ' ftp download process relative to the Frm_MainForm, not the Frm_GetNewDraratiaBuild

    Public Sub StartUpdateCheck(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The review starts 5 seconds later on the UI thread, through StartUpdateReview handling
        ' this timer's Tick.
        Update_Timer1.Interval = 5000
        Update_Timer1.Start()

    End Sub
    ''' <summary>
    ''' Tick handler for Update_Timer1. It runs once, because it stops its own timer, resets the
    ''' shared flags, shows the status label, starts the 2-second poller and then launches the
    ''' worker thread. The flags are reset before the thread starts, so the poller never sees a
    ''' previous run's result.
    ''' </summary>
    Public Sub StartUpdateReview() Handles Update_Timer1.Tick
        ' This is a timer-event routine.

        Dim UpdateBackground As New System.Threading.Thread(AddressOf UpdateBackgroundThread)
        NewVerSize = 0
        NewVerName = ""
        GotDraratia = False
        GotDev = False
        UpdateReviewDone = False
        Update_Timer1.Stop()
        Frm_MainForm.Lab_UpdateCheck.Visible = True
        Frm_MainForm.Lab_UpdateCheck.Text = "Checking for update"
        Update_Timer2.Interval = 2000
        Update_Timer2.Start()
        UpdateTickCount = 0
        ' Update_Check stops at 45 ticks and does not read this value.
        UpdateTickMax = 60
        UpdateBackground.Start() ' update of new Draratia and details of update is created in / updated in background.

    End Sub
    ''' <summary>
    ''' Worker thread: connects over explicit TLS with credentials from ftpserver.txt, lists the
    ''' update folder, downloads DevLog.htm to DirTemp and notes the installer's name and size. It
    ''' then compares build dates and publishes the verdict. Any failure exits with UpdateReviewDone
    ''' still False, so the poller times out. This thread also writes the shared ftp_host.
    ''' </summary>
    Private Sub UpdateBackgroundThread()

        ' Download the DevLog.htm file from current Draratia version website

        Dim MyftpC As New Ftp
        GotDev = False   ' captures whether the 2 dowload processes have been completed.
        GotDraratia = False   ' set by setting of 'isdirectory = true'. Captures new Draratia size.

        Try

            Dim FtpServer() As String = System.IO.File.ReadAllLines(DirAppc & "/ftpserver.txt")   ' host, user
            ftp_host = FtpServer(0)

            MyftpC.SSLConfiguration.EnabledSslProtocols = Security.Authentication.SslProtocols.Tls12
            MyftpC.Connect(ftp_host)                                        '  connect without port number.
            MyftpC.AuthTLS()

            MyftpC.Login(FtpServer(1), "<ftp-password>")
            MyftpC.ChangeFolder("draratia-online/draratia-v5")

            Dim folderItems = MyftpC.GetList()

            ' An empty listing skips the scan, leaving both flags False.
            If folderItems.Count > 0 Then    ' if not, then no error is thrown if greater than zero.

                For Each Fitem As FtpItem In folderItems

                    Select Case Fitem.Name
                        Case "DevLog.htm"
                            Try
                                MyftpC.Download("DevLog.htm", DirTemp & "/DevLog.htm")
                                GotDev = True
                                ' Stops scanning once both the log and the installer have been
                                ' found.
                                If GotDev And GotDraratia Then Exit For
                            Catch
                                MyftpC.Close()
                                Exit Sub
                            End Try

                        Case Else  ' no action required
                    End Select

                    ' Get "DRARATIA*      INSTALL.exe"" (note length of folder size) and the new file size.

                    If UCase(Fitem.Name).StartsWith("DRARATIA") And
                       (LCase(Fitem.Name).EndsWith("install.exe") Or LCase(Fitem.Name).EndsWith("install.msi")) Then
                        ' Names starting with DRARATIA and ending install.exe or install.msi, in
                        ' any case, match. A later match overwrites an earlier one until both
                        ' flags are set.
                        NewVerSize = Fitem.Size
                        NewVerName = Fitem.Name
                        GotDraratia = True
                        If GotDev And GotDraratia Then Exit For
                    End If

                Next
            End If

        Catch ex As Exception
            MyftpC.Close()
            Exit Sub
        End Try

        MyftpC.Close()
        ' work out whether update is available for this computer.

        If (NewVerSize > 0 And NewVerName > "") Then

            ' SoftVer ends in the build date as dd/mm/yy; the next line swaps it to mm/dd/yy, with
            ' Mid(4,3) giving "mm/", Mid(1,2) "dd" and Mid(7,2) "yy".
            Dim VINaNewPart As String = Right(SoftVer, 8)   ' the build date, dd/mm/yy
            Dim NewVerString As String = Mid(VINaNewPart, 4, 3) & Mid(VINaNewPart, 1, 2) & "/" + Mid(VINaNewPart, 7, 2)   ' mm/dd/yy

            ' "DRARATIA_dd-mm-yy..install.exe"
            Dim VNAdate As String = Mid(NewVerName, 10, 2) & "/" & Mid(NewVerName, 13, 2) & "/" & Mid(NewVerName, 16, 2)   '    day/month/year
            Dim NewVer As String = Mid(VNAdate, 4, 3) & Mid(VNAdate, 1, 2) & "/" + Mid(VNAdate, 7, 2)

            ' CDate first parses both dates with the current culture. If either fails, the
            ' mm/dd/yy forms are tried, and if those fail too the thread exits without a verdict.
            Try
                OldVerDate = CDate(VINaNewPart)
                NewVerDate = CDate(VNAdate)
            Catch ex As Exception
                Try
                    OldVerDate = CDate(NewVerString)  ' most import if NewVerString = ">18/26/2022 Feb 385"
                    NewVerDate = CDate(NewVer)   '##########  dd/mm/yy   mm is always two digits.
                Catch ex22 As Exception
                    Exit Sub
                End Try

            End Try

            ' Only a strictly newer server build counts as an update.
            If OldVerDate < NewVerDate Then
                DraratiaUpdate = "True"
            Else
                DraratiaUpdate = "False"
            End If
            ' Set last, so the poller acts only after DraratiaUpdate holds this run's verdict.
            UpdateReviewDone = True

        End If

    End Sub
    ''' <summary>
    ''' Tick handler for Update_Timer2. Each tick counts toward the 45-tick limit; on the 46th tick
    ''' the poller stops and blanks the label. Once the worker is done, it either opens the update
    ''' dialog or shows "up to date" and arms Timer3 to hide it.
    ''' </summary>
    Private Sub Update_Check(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Timer2.Tick
        ' This is a timer-event routine.

        UpdateTickCount = UpdateTickCount + 1
        If UpdateTickCount > 45 Then
            Update_Timer2.Stop()
            Frm_MainForm.Lab_UpdateCheck.Text = ""
            Exit Sub
        End If

        If Not UpdateReviewDone Then Exit Sub

        If DraratiaUpdate = "True" Then
            ' Stopped before the modal ShowDialog, which keeps processing messages, so this
            ' handler does not run again while the dialog is open.
            Update_Timer2.Stop()
            Frm_MainForm.Lab_UpdateCheck.Text = "There is an update"
            Frm_GetNewDraratiaBuild.NewVerDate = NewVerDate ' set module level variables for showing dialog
            Frm_GetNewDraratiaBuild.NewVerSize = NewVerSize ' set module level variables for showing dialog
            Frm_GetNewDraratiaBuild.OldVerDate = SoftVer
            Frm_GetNewDraratiaBuild.ShowDialog()

        ElseIf DraratiaUpdate = "False" Then
            Update_Timer2.Stop()
            Frm_MainForm.Lab_UpdateCheck.Text = "Your DRARATIA is up to date"
            ' Repaints at once so the text appears before Timer3 hides it.
            Frm_MainForm.Lab_UpdateCheck.Refresh()
            Update_Timer3.Interval = 3000
            Update_Timer3.Start()
            My.Application.DoEvents()
            Exit Sub
        End If

    End Sub
    Private Sub Update_Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Update_Timer3.Tick

        ' Single-shot: the timer stops itself, then clears and hides the status label.
        Update_Timer3.Stop()
        Frm_MainForm.Lab_UpdateCheck.Text = ""
        Frm_MainForm.Lab_UpdateCheck.Visible = False
        Frm_MainForm.Lab_UpdateCheck.Refresh()

    End Sub

End Module
