' Uploads the files in the web store folder to the results website over two FTP connections at
' once, each on its own background thread, while a timer on the UI thread shows progress.
' FilesAndBytes builds the shared FtpStatus table: row 0 holds a status letter and row 1 a full
' path, with columns starting at 1. It marks each file "S" (to send) or "N" by checking the record
' text in FtpDataFile. Both workers step through the table with the shared Fpntr index, and
' UpdateFormInfo polls their counters and flags until both stop or an abort is set. It then puts
' unfinished files back to "S" and rewrites the record text.
Imports System.IO
Imports Limilabs.FTP.Client
Imports System.Threading

Public Class Frm_WebUploadManager
    Friend AutoWebStuff As Boolean
    ''' <summary>
    ''' IsUpdated is set whenever a worker changes FtpDataFile, so the finish and abort paths know
    ''' to store it. Thrd1 and Thrd2 are true while a worker has a connection and is in its loop;
    ''' once both are false, UpdateFormInfo treats the session as finished.
    ''' </summary>
    Friend IsUpdated, ChangeNow, Thrd1, Thrd2 As Boolean

    ''' <summary>
    ''' RemainingBytesToGo starts at StartBytesToSend and each worker lowers it by the size of each
    ''' file it sends, never below zero; TotalBytesGone is worked out from the two on every timer
    ''' tick.
    ''' </summary>
    Friend TotalBytesGone, RemainingBytesToGo, FilesInSession, TotalFiles As Integer
    Friend StartBytesToSend, StartFilesToSend As Integer                        ' Total starting amount which remains unaltered
    ''' <summary>
    ''' Fpntr is the FtpStatus column both workers read and then advance; Thread1Total and
    ''' Thread2Total count files sent on each channel.
    ''' </summary>
    Friend Fpntr, Thread1Total, Thread2Total As Integer
    Friend FilesData(2, 1) As String
    ''' <summary>
    ''' Ftp_NumFiles is declared as a String but is counted up and down as a number through VB's
    ''' implicit conversion.
    ''' </summary>
    Friend Fname, FnameWas, UpLoadStatus, Ftp_NumFiles As String

    ''' <summary>
    ''' Worker threads add lines to FtpLog; UpdateLog moves them into Lst_TxLog on the UI thread and
    ''' clears the list.
    ''' </summary>
    Friend FtpLog As New List(Of String)
    Friend TimeSoFar As TimeSpan, BeginTime As DateTime
    ''' <summary>
    ''' Each worker creates its own client; CloseDown closes both and reuses Myftp2 for the final
    ''' upload.
    ''' </summary>
    Private Myftp1, Myftp2 As Ftp

    Private Sub Frm_WebUploadManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ftp_datashow = False
        Lst_TxLog.Items.Clear()
        Lab_NoNewFiles.Visible = False

        SetTheHeaderStripColours(Me)

        GetFtpDataFileInfo("Upload")
        ' With no password loaded there is nothing to connect with, so the form warns and closes;
        ' Exit Sub keeps the later Show from running on a closed form.
        If ftp_password = "" Then
            Msg_Text = "Internet connection info missing ...¦"
            Msg_Text &= "¦You must set up and prove your online Results website server details"
            Msg_Text &= "¦before you can use this form!¦"
            Msg_Text &= "¦On the Publish Results menu, go to -"
            Msg_Text &= "¦   FTP > Establish your website ftp connection details"
            Msg_Text &= "¦to enter and test all the required information."

            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Me)
            Me.Close()
            Exit Sub
        End If
        Me.TopMost = True
        Me.BringToFront()
        Me.Show()
    End Sub

    Private Sub Frm_WebUploadManager_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' SetupForm runs FilesAndBytes, so Lab_FilesPending already holds the pending count when
        ' it is checked below.
        SetSize()
        SetupForm()
        ' In auto mode, an empty queue shows the no-new-files label for 1.5 seconds and closes;
        ' otherwise upload starts at once without a click.
        If AutoWebUpload Then
            If Lab_FilesPending.Text = "0" Then
                Lab_NoNewFiles.Visible = True
                Lab_NoNewFiles.BringToFront()
                Me.Refresh()
                Application.DoEvents()
                DoSound("ting")
                Thread.Sleep(1500)
                Lab_NoNewFiles.Visible = False
                Me.Close()
                Exit Sub
            End If
            Lab_AutoClose.Visible = False
            Lab_AutoRun.Visible = True                              'Once form has been opened from the AutoUpload process
            Btn_ProcessFiles_Click(sender, e)
        End If
        Thrd1 = False : Thrd2 = False
    End Sub

    Private Sub SetSize()
        ' Opened from the files explorer, the form is shorter, hides the top panel, moves the send
        ' panel up and sits 320 by 180 pixels from the explorer window.
        Select Case ExplorerUploadRequest                           ' Set size of form according to whether or not ftp file explorer is to be used
            Case True
                Dim efsPoint As Point = Frm_WebFilesExplorer.Location
                Me.Location = New Point(efsPoint.X + 320, efsPoint.Y + 180)
                Me.Height = 543
                Pan_TopItems.Visible = False
                Panel_SendInfo.Location = New Point(7, 8)
                Pan_BaseItems.Location = New Point(4, 468)
            Case Else
                LocateForm(Me, Xloc, 70, Yloc, 35)
                Me.Height = 682                                     ' Otherwise bigger form with file explorer button and ftp file selection box
                Pan_TopItems.Visible = True
                Panel_SendInfo.Location = New Point(7, 149)
                Pan_BaseItems.Location = New Point(5, 607)
        End Select
    End Sub

    ''' <summary>
    ''' Reads the FTP data file from DirWork, skips seven CRLF-ended lines and takes the eighth line
    ''' as the stored password text, which ResultsPwResolve turns into ftp_password using the
    ''' destination shown on the form.
    ''' </summary>
    Private Sub GetAndCheckPassword()
        Dim ctfCtxFileName As String = GetContestFilename(ContestFilePath) & ".ctx"
        Dim ftpDataFileName As String = MakeFtpDataFileName()
        Dim ftpCtxPw, FtpText As String

        FtpText = IO.File.ReadAllText(DirWork & "/" & ftpDataFileName)

        'Get ctx file!
        Dim nxt, nxtpo, xc As Integer

        nxt = 1
        For xc = 1 To 7
            nxtpo = InStr(nxt, FtpText, vbCrLf)
            nxt = nxtpo + 2
        Next

        nxtpo = InStr(nxt + 2, FtpText, vbCrLf)
        ftpCtxPw = Mid(FtpText, nxt, nxtpo - nxt)

        ftp_password = ResultsPwResolve(Lab_WebDestination.Text, ftpCtxPw)

    End Sub

    Private Sub SetupForm()
        Dim ResultsPath As String
        ResultsPath = ""

        Lab_WebStoreFolder.Text = WebStoreFolder
        ' The destination label drops the first two characters of entry 9; for example "XYsite"
        ' shows as "site".
        If FtpWsfFileInfo(9) > "" Then
            Lab_WebDestination.Text = Microsoft.VisualBasic.Right(FtpWsfFileInfo(9), Len(FtpWsfFileInfo(9)) - 2)
        Else
            Lab_WebDestination.Text = ""
        End If

        ' The counters are zeroed first; FilesAndBytes then fills in the real pending figures and
        ' enables Process only if there are files to send.
        Pbox_RedON()
        SetFilesSelectedStatus()
        FilesAndBytes()
        Lst_TxLog.Text = ""
        Lab_AutoRun.Visible = False
        Lab_AutoClose.Visible = False
        Btn_AbortUpload.Enabled = False
        IsUpdated = False
    End Sub

    Public Sub Btn_ProcessFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ProcessFiles.Click
        ' The count is taken again because the store folder may have changed since the form
        ' opened.
        FilesAndBytes()
        If Val(Lab_FilesPending.Text) = 0 Then
            Btn_ProcessFiles.Enabled = False
            Msg_Text = "There are no files to upload ..."
            Msg_Text &= "¦Nothing to do ..."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If
        Pbox_RedGreenON()
        Btn_AbortUpload.Enabled = True
        Btn_FilesExplore.Enabled = False
        Btn_ProcessFiles.Enabled = False
        Pbx_Help.Enabled = False
        ProgBar.Value = 0
        BeginTime = Now
        TotalFiles = 0 : FilesInSession = TotalFiles
        RemainingBytesToGo = StartBytesToSend
        FnameWas = ""
        Timer_UploadInfo.Interval = 25
        ' Each worker checks OK after ConnectFtp to decide whether its channel opened.
        OK = True

        Lst_TxLog.Items.Add("   Connecting ...")
        Application.DoEvents()

        ' Column 0 of FtpStatus is never filled, so the shared pointer starts at column 1.
        Fpntr = 1
        Dim Thrd_01 As New Thread(AddressOf BackGroundThread01)
        Thrd_01.Start()

        Dim Thrd_02 As New Thread(AddressOf BackGroundThread02)
        Thrd_02.Start()

        ' While UpLoadStatus is empty, each timer tick returns early; the first worker to enter
        ' its loop sets it to "running".
        UpLoadStatus = ""
        Timer_UploadInfo.Start()
    End Sub

    ''' <summary>
    ''' The worker opens channel 1 and then loops. On each pass it reads the column at Fpntr; if
    ''' that column is "S", it claims it as "U" and uploads the file under its bare name. It then
    ''' sets the file's record letter to "N", lowers the byte and file counts, and marks the column
    ''' "N". Any exception ends the loop, which leaves the column at "U" until CleanUpCurrentFiles
    ''' puts it back to "S".
    ''' </summary>
    Private Sub BackGroundThread01()                                          ' This code is run in a separate background thread
        Dim filenm As String
        Dim bendpos, MdataPos As Integer
        Dim azo As New Object
        Dim aze As New System.EventArgs
        Dim FIL As FileInfo

        ' ValidateCertificate is attached for the client's server certificate checks and detached
        ' once the channel closes.
        Myftp1 = New Ftp : AddHandler Myftp1.ServerCertificateValidate, AddressOf ValidateCertificate
        Thread1Total = 0

        ConnectFtp(azo, aze, Myftp1)                                      ' open first ftp channel
        If Not OK Then
            FtpLog.Add("ftp channel-1 no connection, closed")
        Else
            Thrd1 = True
            Do
                ' An abort is seen only here, at the top of a pass, so a file already being
                ' uploaded is sent in full first.
                If UpLoadStatus = "aborted" Then Exit Do
                If UpLoadStatus = "" Then
                    UpLoadStatus = "running"
                    FtpLog.Add("   Upload session starting ...")
                    FtpLog.Add(" ")
                End If
                Dim FpntrA As Integer = Fpntr
                Try
                    If FtpStatus(0, FpntrA) = "S" Then
                        FtpStatus(0, FpntrA) = "U"
                        bendpos = LastSlash(FtpStatus(1, FpntrA))
                        ' Keeps the characters after position bendpos. For example, "C:/W/a.htm"
                        ' with bendpos 5 leaves the last 10 minus 5 characters, "a.htm".
                        filenm = Microsoft.VisualBasic.Right(FtpStatus(1, FpntrA), Len(FtpStatus(1, FpntrA)) - bendpos)
                        FtpLog.Add("   ftp channel-1 sending:   " & filenm)

                        Myftp1.Upload(filenm, FtpStatus(1, FpntrA))
                        Thread1Total += 1

                        MdataPos = FtpDataEntryPos(filenm)
                        ' FtpDataEntryPos gives the position of the name in the record text, and
                        ' the status letter sits just before it, so one character is overwritten
                        ' at MdataPos - 1.
                        Mid(FtpDataFile, MdataPos - 1, 1) = "N" : IsUpdated = True

                        FIL = My.Computer.FileSystem.GetFileInfo(FtpStatus(1, FpntrA))
                        RemainingBytesToGo -= FIL.Length
                        If RemainingBytesToGo < 0 Then RemainingBytesToGo = 0

                        Ftp_NumFiles -= 1
                        If Ftp_NumFiles < 0 Then Ftp_NumFiles = 0

                        FtpStatus(0, FpntrA) = "N"
                    End If
                    Fpntr += 1
                    ' The loop ends once the pointer passes the last column, UBound(FtpStatus, 2).
                    If Fpntr > UBound(FtpStatus, 2) Then Exit Do
                Catch ex As Exception
                    Exit Do
                End Try
            Loop While True
        End If
        MyftpClose(Myftp1)
        ' Clearing the flag after closing lets UpdateFormInfo see that this channel has ended.
        Thrd1 = False
        Try
            RemoveHandler Myftp1.ServerCertificateValidate, AddressOf ValidateCertificate
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as channel 1 on its own client, taking columns from the same shared
    ''' pointer and counting into Thread2Total; FilesAndBytes resets that total.
    ''' </summary>
    Private Sub BackGroundThread02()                                          ' This code is run in a separate background thread
        Dim filenm As String
        Dim bendpos, MdataPos As Integer
        Dim azo As New Object
        Dim aze As New System.EventArgs
        Dim FIL As FileInfo

        Myftp2 = New Ftp : AddHandler Myftp2.ServerCertificateValidate, AddressOf ValidateCertificate

        ConnectFtp(azo, aze, Myftp2)                                     ' open second ftp channel
        If Not OK Then
            FtpLog.Add("ftp channel-2 no connection, closed")
        Else
            Thrd2 = True
            Do
                If UpLoadStatus = "aborted" Then Exit Do

                If UpLoadStatus = "" Then
                    UpLoadStatus = "running"
                    FtpLog.Add("   Upload session starting ...")
                    FtpLog.Add(" ")
                End If
                Dim FpntrA As Integer = Fpntr
                Try
                    If FtpStatus(0, FpntrA) = "S" Then
                        FtpStatus(0, FpntrA) = "U"
                        bendpos = LastSlash(FtpStatus(1, FpntrA))
                        filenm = Microsoft.VisualBasic.Right(FtpStatus(1, FpntrA), Len(FtpStatus(1, FpntrA)) - bendpos)
                        FtpLog.Add("   ftp channel-2 sending:   " & filenm)

                        Myftp2.Upload(filenm, FtpStatus(1, FpntrA))
                        Thread2Total += 1

                        MdataPos = FtpDataEntryPos(filenm)
                        Mid(FtpDataFile, MdataPos - 1, 1) = "N" : IsUpdated = True

                        FIL = My.Computer.FileSystem.GetFileInfo(FtpStatus(1, FpntrA))
                        RemainingBytesToGo -= FIL.Length
                        If RemainingBytesToGo < 0 Then RemainingBytesToGo = 0

                        Ftp_NumFiles -= 1
                        If Ftp_NumFiles < 0 Then Ftp_NumFiles = 0

                        FtpStatus(0, FpntrA) = "N"
                    End If
                    Fpntr += 1
                    If Fpntr > UBound(FtpStatus, 2) Then Exit Do
                Catch ex As Exception
                    Exit Do
                End Try
            Loop While True
        End If
        MyftpClose(Myftp2)
        Thrd2 = False
        Try
            RemoveHandler Myftp2.ServerCertificateValidate, AddressOf ValidateCertificate
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateFormInfo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_UploadInfo.Tick    ' Repeat process until all files are sent
        Dim para As Double
        If UpLoadStatus = "" Then Exit Sub
        TotalBytesGone = StartBytesToSend - RemainingBytesToGo
        TimeSoFar = Now.Subtract(BeginTime)
        ' The rate uses the Seconds part of the elapsed time. For example, 51200 bytes at Seconds
        ' = 5 gives 51200 / 5120 = 10.0 KB/s; at zero seconds the rate is shown as 0 so there is
        ' no division by zero.
        If TimeSoFar.Seconds > 0 Then
            para = TotalBytesGone / (1024 * TimeSoFar.Seconds)
        Else
            para = 0
        End If
        Lab_FilesPending.Text = Ftp_NumFiles : Lab_FilesPending.Refresh()
        Lab_KbPending.Text = Format(RemainingBytesToGo / 1024, "###,##0.0") : Lab_KbPending.Refresh()
        Lab_KbTotalSent.Text = Format(TotalBytesGone / 1024, "###,##0.0") : Lab_KbTotalSent.Refresh()
        Lab_KbAvgPerSec.Text = Format(para, "#,##0.0") : Lab_KbAvgPerSec.Refresh()
        Lab_Thread1Total.Text = Thread1Total : Lab_Thread1Total.Refresh()
        Lab_Thread2Total.Text = Thread2Total : Lab_Thread2Total.Refresh()

        ' For example, 50000 of 200000 bytes sent gives 25; the value is capped at 100 for the
        ' progress bar.
        Dim ReportPercent As Integer = (TotalBytesGone / StartBytesToSend) * 100
        If ReportPercent > 100 Then ReportPercent = 100
        ProgBar.Value = ReportPercent

        Application.DoEvents()

        ' Once both workers have cleared their flags, this replaces any status, including
        ' "aborted", so the finished branch also handles the end of an aborted session.
        If Not Thrd1 And Not Thrd2 Then UpLoadStatus = "finished"
        Select Case UpLoadStatus
            Case "running"
                Pbox_GreenON() : UpdateLog() : BtmLineVisible()
            Case "finished"
                Timer_UploadInfo.Stop()
                If OK Then
                    FtpLog.Add(" ") : FtpLog.Add("   ftp session complete")
                    If Lab_FilesPending.Text = "1" Then Lab_FilesPending.Text = "0"
                End If
                FtpLog.Add(" ")
                UpdateLog()
                Application.DoEvents()
                BtmLineVisible()
                Btn_FilesExplore.Enabled = True
                Btn_AbortUpload.Enabled = False
                Pbx_Help.Enabled = True
                If Lab_FilesPending.Text > "0" Then Btn_ProcessFiles.Enabled = True
                ' Files still marked "U" go back to "S" before the records are rewritten, so they
                ' are offered again next time.
                CleanUpCurrentFiles()
                UpdateFtpFileRecords()
                Pbox_RedON() : ProgBar.Value = 100
                If IsUpdated Then StoreFTPdataFile() : IsUpdated = False
                StartAutoClose(sender, e)
            Case "aborted"                                                                  ' Normally user initiated
                ' This branch runs only while a worker still has its flag set; queued log lines
                ' are not moved into the list box here.
                Timer_UploadInfo.Stop()
                Btn_FilesExplore.Enabled = True
                Btn_AbortUpload.Enabled = False
                Pbx_Help.Enabled = True
                If Lab_FilesPending.Text > "0" Then Btn_ProcessFiles.Enabled = True
                If IsUpdated Then StoreFTPdataFile() : IsUpdated = False
                CleanUpCurrentFiles()
                UpdateFtpFileRecords()
                Pbox_RedON() : ProgBar.Value = 100
        End Select
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' This handles both Abort and Close. The abort part runs only while a session is active, shown
    ''' by Abort being enabled. It drops any queued log lines, writes the abort notice directly, and
    ''' sets the status the workers check.
    ''' </summary>
    Private Sub Btn_AbortUpload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_AbortUpload.Click, Btn_Close.Click
        If Btn_AbortUpload.Enabled Then
            FtpLog.Clear()
            Lst_TxLog.Items.Add(" ")
            Lst_TxLog.Items.Add("   ftp session aborted")
            Lst_TxLog.Items.Add(" ")
            BtmLineVisible()
            Application.DoEvents()
            UpLoadStatus = "aborted"
            If IsUpdated Then StoreFTPdataFile() : IsUpdated = False
            OK = False
        End If
        ' The control name is read late-bound from sender; Close is put off to the first
        ' Timer_ShutDown tick, 250 ms later.
        If sender.name = "Btn_Close" Then
            Timer_ShutDown.Interval = 250
            Timer_ShutDown.Start()
        End If
    End Sub

    Private Sub Timer_ShutdownTick() Handles Timer_ShutDown.Tick
        Timer_ShutDown.Stop()
        Me.Close()
    End Sub

    Private Sub UpdateLog()
        Dim n As Integer
        If FtpLog.Count > 0 Then
            For n = 0 To FtpLog.Count - 1
                ' Only empty strings are skipped; the " " spacer lines are kept because " " sorts
                ' after "".
                If FtpLog(n) > "" Then Lst_TxLog.Items.Add(FtpLog(n))
            Next
        End If
        FtpLog.Clear()
    End Sub

    Private Sub CleanUpCurrentFiles()
        Dim n As Integer
        For n = 0 To UBound(FtpStatus, 2)
            ' This walks every column, including the unused column 0.
            If FtpStatus(0, n) = "U" Then FtpStatus(0, n) = "S"
        Next
    End Sub

    ''' <summary>
    ''' Once the list holds more than 20 lines, it scrolls so the top item is Count - 19. For
    ''' example, 30 lines gives TopIndex 11. It returns Nothing and is called only as a statement.
    ''' </summary>
    Private Function BtmLineVisible()
        If Lst_TxLog.Items.Count > 20 Then
            Lst_TxLog.TopIndex = Lst_TxLog.Items.Count - 19
        End If
        Return Nothing
    End Function

    Private Sub StartAutoClose(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' In auto mode the form closes two seconds after finishing; otherwise the explorer resets
        ' its local file status.
        If AutoWebUpload Then
            Lst_TxLog.Items.Add(" ")
            Lst_TxLog.Items.Add(" ")

            Lab_AutoClose.Visible = True
            Timer_AutoClose.Interval = 2000
            Timer_AutoClose.Start()
        Else
            Frm_WebFilesExplorer.ResetLocalFilesStatus(sender, e)       'Normal Web Files Manager selected, modify ftp ctx file to reflect files sent changes
        End If
    End Sub

    Private Sub Timer_AutoClose_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_AutoClose.Tick
        Timer_AutoClose.Stop()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads FtpDataFile and keeps the text up to and including "#UploadInfoStarts#". It then
    ''' writes one line per file: the status letter followed by the bare name, such as "Sa.htm".
    ''' FtpDataEntryPos and the position - 1 letter edits depend on this layout.
    ''' </summary>
    Private Sub UpdateFtpFileRecords()
        Dim Bendpos As Integer, n As Integer, Filnam As String
        GetFTPdataFile()
        ' InStr gives the marker's first character, and the 18-character marker ends 17 places
        ' later. For example, a marker at 100 gives 117. With no marker, InStr returns 0 and only
        ' the first 17 characters are kept.
        Bendpos = InStr(FtpDataFile, "#UploadInfoStarts#") + 17
        FtpDataFile = Microsoft.VisualBasic.Left(FtpDataFile, Bendpos) & vbCrLf
        For n = 1 To UBound(FtpStatus, 2)
            Bendpos = LastSlash(FtpStatus(1, n))
            Filnam = Microsoft.VisualBasic.Right(FtpStatus(1, n), Len(FtpStatus(1, n)) - Bendpos)
            FtpDataFile = FtpDataFile & FtpStatus(0, n) & Filnam & vbCrLf
        Next
        StoreFTPdataFile()
    End Sub

    Private Sub FilesAndBytes()
        Dim folder01 As System.IO.DirectoryInfo
        Dim filIndex() As System.IO.FileInfo
        Dim fil As System.IO.FileInfo
        Dim tempString As String
        Dim kNt As Integer
        Dim ChunkSize As Integer
        Dim ocp As Integer
        Dim n As Integer
        Dim fil2 As System.IO.FileInfo

        'Check if Store folder is set. If not then inform user and require enter new name for folder
        'Store folder contains all files which are to be sent to the web
        If Trim(WebStoreFolder) = "" Then
            Msg_Text = "But ..."
            Msg_Text &= "¦You must set DRARATIA's Web Store Folder first, the location"
            Msg_Text &= "¦where all the web results files will be stored."

            Msg_BtnTxt = "OK¦Not now" : Msg_BtnDlg = "YN" : Msg_Type = "E"
            If ShowMessage(Me) <> "Y" Then
                Me.Close() : Exit Sub
            Else
                CreateNewWSFpath(Lab_WebStoreFolder.Text)
                If Trim(WebStoreFolder) = "" Then Me.Close() : Exit Sub
            End If
        End If

        If Not My.Computer.FileSystem.DirectoryExists(WebStoreFolder) Then
            CheckWebStoreFolderMessage() : Me.Close() : Exit Sub
        End If

        LoadCtxFile()
        FileTx(WebStoreFolder & "/" & Frm_MainForm.TextFilename.Text, DraratiaCtx)

        folder01 = New System.IO.DirectoryInfo(WebStoreFolder)
        filIndex = folder01.GetFiles

        tempString = ""
        'Sort out all numbers and data indicators
        Ftp_NumFiles = 0 : StartBytesToSend = 0
        kNt = InStr(FtpDataFile, "#UploadInfoStarts#") + 17                    'locate place in ftp file for upload file data
        ChunkSize = 0
        ' The table grows by one column per file, with column 0 unused; the final ReDim removes
        ' the spare column, so 3 files give columns 1 to 3. An empty folder leaves UBound at 0,
        ' and the loops below do not run.
        ReDim FtpStatus(1, 1)

        For Each fil In filIndex
            ChunkSize += 1
            FtpStatus(0, ChunkSize) = "S"   ' Default status
            FtpStatus(1, ChunkSize) = fil.FullName

            ReDim Preserve FtpStatus(1, ChunkSize + 1)
        Next
        ReDim Preserve FtpStatus(1, ChunkSize)
        ' Here OK only records whether new entries were added to the record text, which is then
        ' stored once.
        OK = True

        For n = 1 To UBound(FtpStatus, 2)    '   locate saved status, if any, for each file in the store folder
            ChunkSize = LastSlash(FtpStatus(1, n))
            tempString = Microsoft.VisualBasic.Right(FtpStatus(1, n), Len(FtpStatus(1, n)) - ChunkSize)

            ocp = FtpDataEntryPos(tempString)   'Locate file in files sent database (ocp is character position, 0 if new)
            Select Case ocp
                Case Is > 0
                    ' A known file is sent again only if its recorded letter is still "S"; any
                    ' other letter marks it "N".
                    If Mid(FtpDataFile, ocp - 1, 1) <> "S" Then FtpStatus(0, n) = "N"
                Case Else
                    FtpDataFile &= vbCrLf & "S" & tempString 'ftp file now has new file data at end
                    OK = False
            End Select
        Next
        If Not OK Then StoreFTPdataFile()
        ' Only files still marked "S" count toward the pending file and byte totals.
        For n = 1 To UBound(FtpStatus, 2)
            If FtpStatus(0, n) <> "S" Then Continue For
            fil2 = My.Computer.FileSystem.GetFileInfo(FtpStatus(1, n))
            Ftp_NumFiles += 1
            StartBytesToSend += fil2.Length ' This may be altered if web upload in progress cleans up sent files
        Next
        StartFilesToSend = Ftp_NumFiles 'This never changes
        Lab_FilesPending.Text = Ftp_NumFiles
        If Ftp_NumFiles = 0 Then
            Btn_ProcessFiles.Enabled = False
        Else
            Btn_ProcessFiles.Enabled = True
        End If
        tempString = Format(StartBytesToSend / 1024, "###,###,##0.0")
        Lab_KbPending.Text = tempString
        Thread1Total = 0 : Thread2Total = 0
        Lab_Thread1Total.Text = "0" : Lab_Thread2Total.Text = "0"
    End Sub

    Private Sub SetFilesSelectedStatus()
        Lab_FilesPending.Text = "0" : Lab_KbPending.Text = "0.0"
        Lab_KbTotalSent.Text = "0.0" : Lab_KbAvgPerSec.Text = "0.0"
        ProgBar.Value = 0
        Btn_ProcessFiles.Enabled = False : Btn_AbortUpload.Enabled = False
    End Sub

    Private Sub Pbox_RedON()
        ' The red, red-green and green images share one spot, and each of these three methods
        ' shows exactly one of them.
        Pbox_Red.Location = New Point(272, 51)
        Pbox_Red.Visible = True : Pbox_Red.Refresh()
        Pbox_RedGreen.Visible = False : Pbox_Green.Visible = False
    End Sub

    Private Sub Pbox_RedGreenON()
        Pbox_RedGreen.Location = New Point(272, 51)
        Pbox_RedGreen.Visible = True : Pbox_RedGreen.Refresh()
        Pbox_Red.Visible = False : Pbox_Green.Visible = False
    End Sub

    Private Sub Pbox_GreenON()
        Pbox_Green.Location = New Point(272, 51)
        Pbox_Green.Visible = True : Pbox_Green.Refresh()
        Pbox_Red.Visible = False : Pbox_RedGreen.Visible = False
    End Sub

    Private Sub Btn_FileSelector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FilesExplore.Click
        ' Xloc is saved and shifted 350 pixels to place the modal explorer, then restored;
        ' CopyString tells the explorer which form opened it.
        Dim temp1 As Integer = Xloc
        GetMyPosition(Me)
        Xloc += 350
        CopyString = "UploadManager"
        Btn_FilesExplore.Enabled = False
        Frm_WebFilesExplorer.ShowDialog()
        Xloc = temp1
        ' The explorer may have changed file choices, so the pending figures are worked out again.
        FilesAndBytes()
        Btn_FilesExplore.Enabled = True
    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Dim response As String = HandleKeyDownResponse(sender, e)
        ' Pressing the key that HandleKeyDownResponse reports as "Help!" opens the same help page
        ' as the help icon.
        If response = "Help!" Then ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub Pbx_Help_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Pbx_Help.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub CloseDown() Handles Me.FormClosing
        ' Both channels are closed first; Myftp2 is then reused for a new connection that sends
        ' the contest ctx file and the FTP data file, and any error is ignored.
        MyftpClose(Myftp1) : MyftpClose(Myftp2)
        Dim azo As New Object
        Dim aze As New System.EventArgs
        ' The log list holds lines once an upload has run.
        If Lst_TxLog.Items.Count > 0 Then
            Try
                Dim ctfCtxFileName As String = GetContestFilename(ContestFilePath) & ".ctx"
                Dim ftpDataFileName As String = MakeFtpDataFileName()
                Myftp2 = New Ftp
                ConnectFtp(azo, aze, Myftp2)
                Myftp2.Upload(ctfCtxFileName, ContestFilePath)
                Myftp2.Upload(ftpDataFileName, DirWork & "/" & FtpFileName)
                MyftpClose(Myftp2)
            Catch ex As Exception
            End Try
        End If

        ' Clearing both mode flags means the next opening uses the full layout and waits for a
        ' click.
        ExplorerUploadRequest = False
        AutoWebUpload = False
    End Sub
End Class
