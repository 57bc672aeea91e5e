Imports System.IO
Imports System.Threading
Imports Limilabs.FTP.Client
Imports System.Net.Security


''' <summary>
''' Checks an FTP server for an installer newer than the running build and, if one exists, shows its
''' change log and lets the user download and launch it. After a five-second delay, the timer
''' handler reads a work folder from a local settings file. It then lists the server folder and
''' compares the build date in OldVerDate with the date in the installer's name, writing "No update"
''' or "Success" to UpdateInfo.txt. The install button starts a worker thread that downloads the
''' file and reports its stage through MsgTrigger, which a 200 ms UI timer polls. On completion,
''' ManageDownloadedFile stops running copies, renames the download and starts it.
''' </summary>
Public Class Frm_GetNewDraratiaBuild

    ''' <summary>
    ''' Stage code written by the download thread and read by the UI timer: 1 connecting, 2
    ''' connected, 3 downloading, 4 done, 5 failed; the timer acts only on these values.
    ''' </summary>
    Friend MsgTrigger As Integer
    Friend Fsize, BufTimes, CheckSecs As Integer
    Friend DirTemp, InfoTx As String
    ''' <summary>
    ''' GotDev and GotDraratia are set while listing the server folder; both must be True before any
    ''' date comparison is made.
    ''' </summary>
    Friend GotDev, GotDraratia, GotTemp As Boolean
    ''' <summary>
    ''' Each FTP session builds a fresh instance here: one for the check and one for the download.
    ''' </summary>
    Dim MyFtp As Ftp
    Friend MsgStyle = MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground
    Friend NewVerDate As Date, NewVerSize As Integer, OldVerDate As String  ' set by the caller; OldVerDate is the version text

    Sub Frm_Update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The check runs on the first tick of this timer, five seconds after load, not during Load
        ' itself.
        Timer_StartDelay.Interval = 5000
        Timer_StartDelay.Start()

    End Sub

    Private Sub GetGoing(sender As System.Object, e As System.EventArgs) Handles Timer_StartDelay.Tick

        ' Stopping the timer first makes the check run only once.
        Timer_StartDelay.Stop()

        ' "None" means there is no installed build to compare against, so the form closes without
        ' checking.
        If OldVerDate = "None" Then
            Close()
            Exit Sub
        End If

        DirTemp = My.Computer.FileSystem.SpecialDirectories.Temp
        Try
            ' Removes a change log left from an earlier run, so the browser can only show the one
            ' downloaded now.
            If My.Computer.FileSystem.FileExists(DirTemp & "/DevLog.htm") Then
                My.Computer.FileSystem.DeleteFile(DirTemp & "/DevLog.htm")
            End If
        Catch ex As Exception
            ' Do not worry about errors here
        End Try

        Dim InfoDir As String = ""
        Try
            Dim MyTextFile As String
            MyTextFile = File.ReadAllText("c:/aerobatics/filelocs5.ctx")
            Dim StPos, EndPos As Integer
            ' The settings file holds a line "<workfiles>path"; the 11-character tag is skipped
            ' and the text up to the next CRLF becomes the folder. If the tag or the line end is
            ' missing, InStr or Mid throws and the Catch closes the form.
            StPos = InStr(MyTextFile, "<workfiles>")
            EndPos = InStr(StPos, MyTextFile, vbCrLf)
            InfoDir = Mid(MyTextFile, StPos + 11, EndPos - StPos - 11)
            ' Clearing the old result first means UpdateInfo.txt exists only when this run reaches
            ' a date comparison.
            If My.Computer.FileSystem.FileExists(InfoDir & "/UpdateInfo.txt") Then
                My.Computer.FileSystem.DeleteFile(InfoDir & "/UpdateInfo.txt")
            End If
        Catch
            Close()
            Exit Sub
        End Try

        GotDev = False
        GotDraratia = False
        MyFtp = New Ftp()
        AddHandler MyFtp.ServerCertificateValidate, AddressOf ValidateCerificate
        Try

            Dim FtpServer() As String = File.ReadAllLines(DirAppc & "/ftpserver.txt")   ' host, user
            MyFtp.Connect(FtpServer(0))
            MyFtp.Login(FtpServer(1), "ftp_password_placeholder")
            MyFtp.ChangeFolder("draratia-online/draratia-v5")
            Dim MyFtpItems As Generic.List(Of FtpItem) = MyFtp.GetList()

            ' Scans for the change log and an installer whose name starts with DRARATIA (any case)
            ' and ends in install.exe, leaving the loop as soon as both are found.
            For Each WIt As FtpItem In MyFtpItems
                If WIt.Name = "DevLog.htm" Then
                    Try
                        MyFtp.Download("DevLog.htm", DirTemp & "/DevLog.htm")
                        GotDev = True
                        If GotDev And GotDraratia Then Exit For
                    Catch ex As Exception
                        MyFtp.Close()
                        Exit Sub
                    End Try
                End If
                If UCase$(WIt.Name).StartsWith("DRARATIA") And LCase$(WIt.Name).EndsWith("install.exe") Then
                    ' The listed size is kept for the "of N MB" progress text.
                    NewVerSize = CInt(WIt.Size)
                    NewVerName = WIt.Name
                    GotDraratia = True
                    If GotDev And GotDraratia Then Exit For
                End If
            Next
        Catch ex As Exception
            ' Error - carry on, the checks below close the form
        End Try

        ' This connection is closed on every path, including when listing failed and the flags
        ' stayed False.
        MyFtp.Close()

        Dim OldD, NewD As Date
        Dim OldS, NewS, Old2S, New2S As String
        If Not GotDev Or Not GotDraratia Then
            Close()
        Else
            ' Takes the last 8 characters of the version text, e.g. "05/03/21", giving
            ' "#05/03/21#".
            OldS = "#" & Microsoft.VisualBasic.Right(OldVerDate, 8) & "#"   ' the build date, dd/mm/yy
            ' Swaps the first two fields: from "#05/03/21#", Mid(5,3)="03/" and Mid(2,2)="05" give
            ' "#03/05/21#", a fallback for when the first order won't convert.
            Old2S = "#" & Mid(OldS, 5, 3) & Mid(OldS, 2, 2) & "/" & Mid(OldS, 8, 2) & "#"
            ' "DRARATIA_dd-mm-yy..install.exe"
            NewS = "#" & Mid(NewVerName, 10, 2) & "/" & Mid(NewVerName, 13, 2) & "/" & Mid(NewVerName, 16, 2) & "#"
            ' For a name like "DRARATIA_05-03-21..install.exe", characters 10-11, 13-14 and 16-17
            ' give "#05/03/21#"; New2S swaps day and month the same way as Old2S.
            New2S = "#" & Mid(NewS, 5, 3) & Mid(NewS, 2, 2) & "/" & Mid(NewS, 8, 2) & "#"
            Try
                ' Both dates are converted in the same order so they stay comparable; if either
                ' conversion fails, the swapped pair is tried, and if that also fails the form
                ' closes.
                OldD = CDate(OldS)
                NewD = CDate(NewS)
            Catch
                Try
                    OldD = CDate(Old2S)
                    NewD = CDate(New2S)
                Catch
                    Close()
                    Exit Sub
                End Try
            End Try
            ' An equal date counts as no update, so only a strictly newer build is offered.
            If OldD >= NewD Then
                File.WriteAllText(InfoDir & "/UpdateInfo.txt", "No update")
                Close()
            Else
                File.WriteAllText(InfoDir & "/UpdateInfo.txt", "Success")
                ' The form becomes visible and interactive only on this branch; every other path
                ' closes it unseen.
                Me.SetDesktopLocation(400, 80)
                Me.Opacity = 1
                Me.Show()
                Lbl_BuildDate.Text = NewD.ToString("dd MMMM yyyy")
                Btn_Close.Text = "Close the form"
                Me.Refresh()
                Dim DoNow As System.Windows.Forms.WebBrowser
                DoNow = New System.Windows.Forms.WebBrowser()
                Btn_Install.Text = "Download the new version of DRARATIA"
                Btn_Install.Enabled = True
                Btn_Close.Enabled = True
                MsgTrigger = 0
                ' Start the timer which follows the download state and closes the form when done
                Timer_Fetching.Interval = 200
                ' The timer polls MsgTrigger, which is still 0 here, so nothing happens until the
                ' install button starts the worker.
                Timer_Fetching.Start()
                Me.BringToFront()
                ' Shows the change log downloaded into Temp during the listing.
                WebBrowser1.Navigate(DirTemp & "/DevLog.htm")
                Pbar_Progress.Value = 0
                ' Size is divided by 1,024,000, so 51,200,000 bytes shows as "50.00MB".
                Lbl_Progress.Text = "0% of " & Format((CDbl(NewVerSize) / 1024000), "0.00") & "MB"
            End If
        End If

    End Sub

    ' ********************************* Close the programme 
    Private Sub Btn_Close_Click(sender As System.Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

    ' *********************** Management of install and close buttons ... 
    Private Sub CheckToClose() Handles Timer_Fetching.Tick
        ' Runs on the UI thread every 200 ms, turning the worker's stage code into button text;
        ' cases 4 and 5 stop the timer before acting, so the follow-up runs only once.
        Select Case MsgTrigger
            Case 1
                Btn_Install.Text = "Logging in ..."
            Case 2
                Btn_Install.Text = "Connected ..."
            Case 3
                Btn_Install.Text = "Downloading ..."
            Case 4
                Timer_Fetching.Stop()
                Btn_Install.Text = "Complete"
                Btn_Install.Refresh()
                ManageDownloadedFile()
            Case 5
                Timer_Fetching.Stop()
                Me.Close()
        End Select
        Btn_Install.Refresh()
    End Sub

    ' *********************** GetInstaller

    Private Sub GetACROupdate(sender As Object, e As EventArgs) Handles Btn_Install.Click

        Try

            ' Deletes earlier installers named DRARATIA_... in Temp, so the later rename and
            ' delete steps find no stale copies.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(DirTemp)
                Dim intName As Integer = LastSlash(foundFile)
                Dim fileName As String = Microsoft.VisualBasic.Right(foundFile, Len(foundFile) - intName)
                If fileName.StartsWith("DRARATIA_") Then
                    My.Computer.FileSystem.DeleteFile(foundFile)
                End If
            Next


        Catch ex As Exception
            ' Do nothing - error if no files yet in Temp fine as is being deleted to avoid further potential issues
        End Try

        ' The download runs off the UI thread so progress can be shown. Both buttons are disabled
        ' so a second download can't start and the form can't close while it runs.
        Dim FTPthread As New System.Threading.Thread(AddressOf BackgroundThread)
        Btn_Install.Text = "Working ..."
        Btn_Install.Enabled = False
        Btn_Close.Enabled = False
        FTPthread.Start()

    End Sub

    Private Sub BackgroundThread()

        ' Delete any previous installers which are in a strange state part-way through down-loading ...

        If My.Computer.FileSystem.FileExists(DirTemp & "/DRARATIA") Then
            ' The download always goes to this fixed temporary name; a leftover from an
            ' interrupted run is removed first.
            My.Computer.FileSystem.DeleteFile(DirTemp & "/DRARATIA")
        End If

        Try

            MyFtp = New Ftp()
            AddHandler MyFtp.ServerCertificateValidate, AddressOf ValidateCerificate
            ' Progress events come from this thread and are passed to the form by Ftp_Progress.
            AddHandler MyFtp.Progress, AddressOf Ftp_Progress
            MsgTrigger = 1
            Dim FtpServer() As String = File.ReadAllLines(DirAppc & "/ftpserver.txt")   ' host, user
            MyFtp.Connect(FtpServer(0))
            MsgTrigger = 2
            MyFtp.Login(FtpServer(1), "ftp_password_placeholder")
            MyFtp.ChangeFolder("draratia-online/draratia-v5")
            MsgTrigger = 3
            ' The file gets its real name only after a complete download, in ManageDownloadedFile.
            MyFtp.Download(NewVerName, DirTemp & "/DRARATIA")
            MyFtp.Close()
            MyFtp.Dispose()
            MsgTrigger = 4

        Catch ex As Exception

            MsgBox("Download issue - " & ex.ToString())
            MyFtp.Close()
            MyFtp.Dispose()
            ' Setting 5 tells the polling timer to close the form after the error message.
            MsgTrigger = 5

        End Try

    End Sub

    Private Sub ValidateCerificate(ByVal sender As Object, ByVal e As Limilabs.FTP.Client.ServerCertificateValidateEventArgs)
        ' A server certificate is accepted only when there are no SSL policy errors.
        If e.SslPolicyErrors = SslPolicyErrors.None Then
            e.IsValid = True
        Else
            e.IsValid = False
        End If
    End Sub

    Private Sub Ftp_Progress(ByVal sender As Object, ByVal e As Limilabs.FTP.Client.ProgressEventArgs)
        ' Raised on the download thread, so BeginInvoke queues the control updates on the UI
        ' thread, while the sleep below slows the download thread itself.
        Me.BeginInvoke(New Action(Sub()
                                      Pbar_Progress.Value = CInt(e.Percentage)
                                      Pbar_Progress.Update()
                                      Lbl_Progress.Text = e.Percentage & "% of " & Format((CDbl(NewVerSize) / 1024000), "0.00") & "Mb"
                                  End Sub))
        ' Slow this down a little - maybe just a bit too fast on rapid downloads
        Thread.Sleep(TimeSpan.FromSeconds(0.1))
    End Sub

    ''' <summary>
    ''' Called from the timer once the worker sets stage 4, so it runs on the UI thread.
    ''' </summary>
    Private Sub ManageDownloadedFile()

        Dim AllProcs() As Process = System.Diagnostics.Process.GetProcesses()
        Try
            ' For collision avoidance, check that DRARATIA isn't running and kill it if it is ...
            For Each clProc As Process In AllProcs
                Dim clProcName As String = Trim(clProc.ProcessName)
                ' Matches other processes with this name but skips the current one, so the updater
                ' never kills itself.
                If clProcName = "DRARATIA - Aerobatic Contest Results Organiser" And clProc.Id <> Process.GetCurrentProcess().Id Then
                    MessageBox.Show("DRARATIA will now be closed and new build " & NewVerDate & " installed.", "Ready to Install ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    clProc.Kill()
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("DRARATIA can't be closed - please try Help > DRARATIA updates ...", "DRARATIA.exe can't be killed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' No need to do anything - just carry on anyway ...
        End Try

        Try
            ' RenameFile fails if the target name already exists, so any copy with the installer's
            ' final name is removed first.
            If My.Computer.FileSystem.FileExists(DirTemp & "/" & NewVerName) Then
                My.Computer.FileSystem.DeleteFile(DirTemp & "/" & NewVerName)
            End If
        Catch ex As Exception
            MessageBox.Show("Can't delete a prior copy of the new installer - please visit" & vbNewLine & "the DRARATIA website at www.contest-results.example to download a fresh" & vbNewLine & "copy of the DRARATIA Installer", "Failed to delete ...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End Try

        Try
            If My.Computer.FileSystem.FileExists(DirTemp & "/DRARATIA") Then
                ' RenameFile takes a bare file name, so the installer stays in Temp under its
                ' server name.
                My.Computer.FileSystem.RenameFile(DirTemp & "/DRARATIA", NewVerName)
            End If
        Catch ex As Exception
            MessageBox.Show("Can't update the downloaded filename - please visit" & vbNewLine & "the DRARATIA website at www.contest-results.example to download" & vbNewLine & "a fresh copy of the DRARATIA Installer" & vbNewLine & ex.ToString(), "Failed to copy ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End Try

        Try
            ' From here on NewVerName holds the full Temp path, which the Desktop copy below
            ' relies on.
            NewVerName = DirTemp & "/" & NewVerName
            System.Diagnostics.Process.Start(NewVerName)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("It's possible that your computers' security system is preventing auto-run of the Windows DRARATIA installer. Close this box and a copy of the DRARATIA Installer will be placed on your Desktop. Double-click the Installer to re-start the process." & vbNewLine & vbNewLine & "If you need further advice then visit the the DRARATIA website at www.contest-results.example and read through 'What to do if you need help with a problem' for advice on updates and re-installations.", "Internal system failure ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim DeskTop As String = My.Computer.FileSystem.SpecialDirectories.Desktop
            ' Keeps only the text after the position LastSlash returns, so the Desktop copy keeps
            ' the installer's file name.
            Dim iName As Integer = LastSlash(NewVerName)
            Dim TargetName As String = DeskTop & "/" & Microsoft.VisualBasic.Right(NewVerName, Len(NewVerName) - iName)
            Try
                My.Computer.FileSystem.CopyFile(NewVerName, TargetName)
            Catch ex2 As Exception
                MessageBox.Show("Can't copy the installer to your Desktop - please visit" & vbNewLine & "the DRARATIA website at www.contest-results.example to download" & vbNewLine & "a fresh copy of the DRARATIA Installer", "Failed to copy ...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Try

        Me.Close()

    End Sub

End Class
