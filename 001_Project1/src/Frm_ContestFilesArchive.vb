' Lists the contest files held in a remote FTP folder and lets the user download and open one of
' them. When the form is shown it connects, reads the folder listing and fills the list view. The
' .ctx files come first in blue, then one separator row, then the .ctf files in dark grey, with
' each group sorted by name and showing its size. Choosing an entry downloads it to the temp
' folder, passes it to the external contest-file handler and, if that succeeds, asks the main form
' to open it.
Option Explicit On
Option Strict On
Imports Limilabs.FTP.Client
Public Class Frm_ContestFilesArchive
    Friend Fname As String      ' Fname = filename for this file
    Friend Folder As String = "/web/contest_datafiles"
    ''' <summary>
    ''' Connection created and closed within the Shown handler; the fetch step uses a separate
    ''' download helper instead.
    ''' </summary>
    Dim Myftp As Ftp                        ' needed for FTP

    Private Sub Frm_ArchiveContestFiles_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        LocateForm(Me, Xloc, 70, Yloc, 35)

        ' ······················································
        ' Purpose: Display the DRARATIA archive of contest files on the server using ftps
        ' ······················································
        Try
            Lab_FileCount.Visible = False
            Timer1.Enabled = False
            ' Lets the progress label stay visible for 1.5 seconds after listing finishes before
            ' the tick hides it.
            Timer1.Interval = 1500
            LstV_ArchivedFiles.Items.Clear()
            LstV_ArchivedFiles.Refresh()
            Lab_Progress.Visible = True
            Btn_FetchAndRun.Enabled = False
            Refresh()

            Try
                SetUpDraratiaFtpCreds("contest_datafiles")
                Myftp = New Ftp
                Lab_Progress.Text = "Contacting server ..." : Lab_Progress.Refresh()
                ConnectFtp(sender, e, Myftp)
                ' OK is a shared flag set by ConnectFtp; on failure the connection is closed here,
                ' because the exit skips the close at the end of the method.
                If OK = False Then
                    MyftpClose(Myftp)
                    Exit Sub
                End If
                ' ··············································
                ' Get a collection of .ctf and .ctx files and pick the targets
                ' Store them in a list and sort it ... these are the filenames we show
                ' ··············································
                Lab_Progress.Text = "Reading filenames ..." : Lab_Progress.Refresh()
                Dim FtpItemList As List(Of Limilabs.FTP.Client.FtpItem) = Myftp.GetList()
                Dim EightyEightList As New ArrayList
                Dim EightiesList As New ArrayList
                For Each Ftpfile In FtpItemList
                    If Ftpfile.Name.EndsWith(".ctx") Then
                        ' Entries are stored as "name|size" so sorting orders them by name, with
                        ' the size carried along; for example a size of 1234567 is formatted as
                        ' "1,234,567".
                        EightyEightList.Add(Ftpfile.Name + "|" + Format(Ftpfile.Size, "###,###,###"))
                    ElseIf Ftpfile.Name.EndsWith(".ctf") Then
                        EightiesList.Add(Ftpfile.Name + "|" + Format(Ftpfile.Size, "###,###,###"))
                    End If
                Next
                ' ··············································
                ' Sort each list (in case someone has copied files in random order)
                ' then add the filename to the listview
                ' ··············································
                Dim Myitem As ListViewItem
                If EightyEightList.Count > 0 Then
                    Dim Tstring As String
                    Dim Myindex As Integer
                    EightyEightList.Sort()
                    For i = 0 To EightyEightList.Count - 1
                        Tstring = CStr(EightyEightList.Item(i))
                        ' InStr is 1-based, so for "a.ctx|2,048" it returns 6, Left takes 5
                        ' characters ("a.ctx") and Right takes 11-6=5 characters ("2,048").
                        Myindex = InStr(Tstring, "|")
                        Myitem = LstV_ArchivedFiles.Items.Add(Strings.Left(Tstring, Myindex - 1))
                        Myitem.SubItems.Add(Strings.Right(Tstring, Len(Tstring) - Myindex))
                        Myitem.ForeColor = Color.MediumBlue
                    Next
                End If
                ' The separator row is added even when either group is empty, so the list always
                ' has at least this one row.
                Myitem = LstV_ArchivedFiles.Items.Add(Bar)
                If EightiesList.Count > 0 Then
                    Dim Tstring As String
                    Dim Myindex As Integer
                    EightiesList.Sort()
                    For i = 0 To EightiesList.Count - 1
                        Tstring = CStr(EightiesList.Item(i))
                        Myindex = InStr(Tstring, "|")
                        Myitem = LstV_ArchivedFiles.Items.Add(Strings.Left(Tstring, Myindex - 1))
                        Myitem.SubItems.Add(Strings.Right(Tstring, Len(Tstring) - Myindex))
                        Myitem.ForeColor = Color.FromArgb(64, 64, 64)       ' a dark grey
                    Next
                End If
                Lab_Progress.Text = "List of files retrieved" : Lab_Progress.Refresh()
            Catch ex As Exception
                ' Rethrows to the outer handler so any listing failure produces the same
                ' connection-failure message.
                Throw
            End Try
            Timer1.Enabled = True
            Timer1.Start()

            ' Subtracts the separator row from the count; for example, 3 .ctx and 2 .ctf files
            ' give 6 rows and a reported count of 5.
            Lab_FileCount.Text = CStr(LstV_ArchivedFiles.Items.Count - 1) + " contest files found in the DRARATIA Online archive"
            Lab_FileCount.Visible = True
            Lab_FileCount.Refresh()
        Catch ex As Exception
            Msg_Text = "FTP system failure ..."
            Msg_Text += "¦The ftps connection has failed - please try again later."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "I" : Msg_Type = "I"
            ShowMessage(Me)
        End Try
        ' Reached after both success and the failure message, so the connection is released either
        ' way.
        MyftpClose(Myftp)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopped on the first tick so the label is hidden once, not every 1.5 seconds.
        Timer1.Stop()
        Lab_Progress.Visible = False
    End Sub

    Private Sub LstV_ArchivedFiles_Click(sender As Object, e As EventArgs) Handles LstV_ArchivedFiles.Click
        ' ······················································
        ' A change of highlight has been clicked, so set the selection if valid
        ' ······················································
        If LstV_ArchivedFiles.SelectedItems.Count > 0 Then
            With LstV_ArchivedFiles.SelectedItems
                ' A click on the separator row clears its selection instead of enabling the fetch
                ' button.
                If LstV_ArchivedFiles.Items.Item(.Item(0).Index).Text = Bar Then
                    LstV_ArchivedFiles.Items.Item(.Item(0).Index).Selected = False
                Else
                    Btn_FetchAndRun.Enabled = True
                End If
            End With
        Else
            Btn_FetchAndRun.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Also handles double-click, so double-clicking an entry fetches it directly.
    ''' </summary>
    Private Sub Btn_FetchAndRun_Click(sender As Object, e As EventArgs) Handles Btn_FetchAndRun.Click, LstV_ArchivedFiles.DoubleClick
        ' ··················································
        ' Get the selected filename
        ' ··················································
        Dim msgFname As String
        Try
            With LstV_ArchivedFiles.SelectedItems
                ' Item(0) throws when nothing is selected, for example after a click on the
                ' separator cleared the selection, and the catch then disables the button and
                ' leaves.
                msgFname = LstV_ArchivedFiles.Items.Item(.Item(0).Index).Text
            End With
        Catch ex As Exception
            Btn_FetchAndRun.Enabled = False : Exit Sub
        End Try
        '  ··················································
        '  Get a copy of the file from the website and run it
        '  ··················································
        Lab_Progress.Visible = True : Lab_Progress.Text = "  Fetching the file ...  " : Lab_Progress.Refresh()
        ' Removes any earlier copy with the same name from the temp folder before the download
        ' writes there.
        If My.Computer.FileSystem.FileExists(DirTemp + "/" + msgFname) Then My.Computer.FileSystem.DeleteFile(DirTemp + "/" + msgFname)
        DownloadOneFtpFile("contest_datafiles", msgFname, DirTemp, msgFname, False)
        ' ··············································
        '  Process any DRARATIA contest file --> copy from TEMP folder to the DATA folder and open it
        '  ··············································
        ExternalContestFileHandler(msgFname, DirTemp, "downloaded", False)
        ' OK is set by the external handler; the main form opens the file only when that handling
        ' succeeded.
        If OK Then Frm_MainForm.OpenAnDraratiaFile(sender, e)
        ' The form closes after a fetch whether or not the file was opened.
        Close()
    End Sub

End Class
