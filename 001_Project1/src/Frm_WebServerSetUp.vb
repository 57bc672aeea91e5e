Imports Limilabs.FTP.Client

''' <summary>
''' The results web server's credentials. They are kept in lines 1-9 of the contest's
''' DirWork/FTPdata_*.txt file (Web Store Folder, type, port, A/P, then host, folder, username and
''' password EnCrypt'ed, then the destination index and label), the lines GetFtpDataFileInfo reads
''' for the upload manager and the web files explorer. The upload list after them is kept.
''' </summary>
Public Class Frm_WebServerSetUp

    Dim Myftp As Ftp

    Friend IsUpdated As Boolean                     ' has a value in a data box changed?

    Private Sub Frm_WebServerSetUp_Load(sender As Object, e As EventArgs) Handles Me.Load

        LocateForm(Me, Xloc, 70, Yloc, 35)                              ' centre the form
        LoadCtxFile()
        GetStoredWSFpath()
        GetFtpDataFileInfo("Setup")                                     ' the stored lines into ftp_* variables

        Lab_WebStoreFolder.Text = WebStoreFolder
        Txt_ServerDomain.Text = ftp_host
        Txt_ServerFolder.Text = ftp_folder
        Txt_UserName.Text = ftp_username
        Txt_Password.Text = ftp_password
        ' A stored "0" is the standard port and shows blank.
        If ftp_portnum > "0" Then Txt_FtpPort.Text = ftp_portnum Else Txt_FtpPort.Text = ""
        Chk_Active.Checked = (ftp_actpsv = "A")
        If Len(FtpWsfFileInfo(9)) > 2 Then Txt_Destination.Text = Mid(FtpWsfFileInfo(9), 3) Else Txt_Destination.Text = ""
        Lab_Test.Text = ""
        SetTheHeaderStripColours(Me)
        IsUpdated = False

    End Sub

    Private Sub Data_Changed(sender As Object, e As EventArgs) Handles Txt_ServerDomain.TextChanged, Txt_ServerFolder.TextChanged,
        Txt_UserName.TextChanged, Txt_Password.TextChanged, Txt_FtpPort.TextChanged, Chk_Active.CheckedChanged, Txt_Destination.TextChanged
        IsUpdated = True
    End Sub

    ''' <summary>The boxes into the ftp_* variables, as the connection and the save use them.</summary>
    Private Sub BoxesToFtpData()
        ftp_type = "F"
        ftp_host = Trim(Txt_ServerDomain.Text)
        ftp_folder = Trim(Txt_ServerFolder.Text)
        ftp_username = Trim(Txt_UserName.Text)
        ftp_password = Trim(Txt_Password.Text)
        ftp_portnum = CStr(Val(Txt_FtpPort.Text))
        If Chk_Active.Checked Then ftp_actpsv = "A" Else ftp_actpsv = "P"
    End Sub

    Private Sub Btn_Save_Click(sender As Object, e As EventArgs) Handles Btn_Save.Click

        Dim Rest As String
        Dim P As Integer

        BoxesToFtpData()
        GetFTPdataFile()
        ' The upload list from the "#UploadInfoStarts#" line on stays as it is.
        P = InStr(FtpDataFile, "#" & "UploadInfoStarts#")
        If P > 0 Then Rest = Mid(FtpDataFile, P) Else Rest = "#" & "UploadInfoStarts#" & vbCrLf
        FtpDataFile = WebStoreFolder & vbCrLf &
                      ftp_type & vbCrLf &
                      ftp_portnum & vbCrLf &
                      ftp_actpsv & vbCrLf &
                      EnCrypt(ftp_host) & vbCrLf &
                      EnCrypt(ftp_folder) & vbCrLf &
                      EnCrypt(ftp_username) & vbCrLf &
                      EnCrypt(ftp_password) & vbCrLf &
                      CStr(IntDestIndx).PadLeft(2, "0"c) & Trim(Txt_Destination.Text) & vbCrLf &
                      Rest
        StoreFTPdataFile()
        IsUpdated = False
        OK = True

    End Sub

    ''' <summary>
    ''' Logs in with the boxes' values, sends DirAppc/testfile.txt, fetches it back into DirTemp,
    ''' compares the two and deletes the copy on the server.
    ''' </summary>
    Private Sub Btn_RoundTripTest_Click(sender As Object, e As EventArgs) Handles Btn_RoundTripTest.Click

        Dim Back As String = DirTemp & "/testfile_retrieved.txt"

        BoxesToFtpData()
        Lab_Test.ForeColor = Color.DarkRed
        Lab_Test.Text = "Connecting ..." : Lab_Test.Refresh()
        Try
            Myftp = New Ftp
            ConnectFtp(sender, e, Myftp)
            If Not OK Then Lab_Test.Text = "No connection to the server" : Exit Sub

            Myftp.Upload("testfile_sent.txt", DirAppc & "/testfile.txt")
            If My.Computer.FileSystem.FileExists(Back) Then My.Computer.FileSystem.DeleteFile(Back)
            Myftp.Download("testfile_sent.txt", Back)
            Myftp.DeleteFile("testfile_sent.txt")
            MyftpClose(Myftp)

            If System.IO.File.ReadAllText(Back) <> System.IO.File.ReadAllText(DirAppc & "/testfile.txt") Then
                Lab_Test.Text = "The returned file is corrupted!"
                OK = False
            Else
                Lab_Test.ForeColor = Color.DarkGreen
                Lab_Test.Text = "Sent, fetched back and compared: the server works"
                DoSound("ting")
            End If
            My.Computer.FileSystem.DeleteFile(Back)

        Catch ex As Exception
            Lab_Test.Text = "FTP system failure: " & ex.Message
            OK = False
        End Try

    End Sub

    Private Sub FormIsClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If IsUpdated Then
            If SaveUpdatesYN() Then Btn_Save_Click(sender, e)
        End If
    End Sub

End Class
