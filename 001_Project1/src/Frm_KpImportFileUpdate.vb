Imports System.IO

Imports Limilabs.FTP.Client

' K+P import file update from DRARATIA-online
Public Class Frm_KpImportFileUpdate
    '
    'When the form is shown, display the list of K+P items available online
Private Sub Frm_ArchiveContestFiles_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        'Center form on screen
        LocateForm(Me, Xloc, 270, Yloc, 315)
        '
        Dim TitleCount As Integer, pStart As Integer, pStop As Integer
        Dim LstVitem As ListViewItem
        Dim WorkLine As String = ""
        '
        'Set up and display the form
        Btn_ImportFile.Enabled = False
        Timer1.Enabled = False
        ' The progress label is hidden 1.5 seconds after the list is filled.
        Timer1.Interval = 1500
        LstV_KPdatafile.Items.Clear()
        LstV_KPdatafile.Refresh()
        Lab_Progress.Text = "Contacting server ..."
        Lab_Progress.Refresh()
        Lab_Progress.Visible = True
        Btn_ImportFile.Enabled = False
        '=====
        DeleteThisFile(DirWork & "/impexpkp.ctx")
        '
        Me.Refresh()
        '=====
        ' OPEN FTP CONNECTION
        Try
            Myftp = New Ftp()
            SetUpDraratiaFtpCreds("draratia-v5")
            ConnectFtp(sender, e, Myftp)


            ' On a failed connection the form stays open with the import button still disabled.
            If OK = False Then
                'bailout
                MyftpClose(Myftp)
                Exit Sub
            End If
            ' SERVER CONNECTION ESTABLISHED
            '
            ' READ KP DATA FILE
            Lab_Progress.Text = "Reading the K+P file ..."
            Lab_Progress.Refresh()
            Try
                MyList = Myftp.GetList
                For FIle = 0 To MyList.Count - 1
                    If MyList.Item(FIle).Name = "impexpkp.ctx" Then
                        Lab_FileDate.Text = "Date of available K+P file: " _
                            & Format(MyList.Item(FIle).ModifyDate, "dd/MM/yyyy")
                        Lab_FileDate.Refresh()
                        '
                        ' Anm: sometimes the file is not ready - error says nothing on server!
                        '
                        Myftp.Download("impexpkp.ctx", DirTemp & "/impexpkp.ctx")
                        Exit For
                    End If
                Next
                ' move to load file...
                WorkLine = File.ReadAllText(DirTemp & "/impexpkp.ctx")
            Catch ex As Exception
                Msg_Text = "Ooops ..."
                Msg_Text += "¦Can't find 'impexpkp.ctx' in the DRARATIA website"
                Msg_Text += "¦Please re-install DRARATIA."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "E"
                ShowMessage(Nothing)
                '
                MyftpClose(Myftp)
                Me.Close()
                Exit Sub
            End Try
        Catch ex As Exception
            Msg_Text = "FTP system failure ..."
            Msg_Text += "¦The ftp connection has failed - please try again later."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
            '
            MyftpClose(Myftp)
            Me.Close()
            Exit Sub
        End Try
        ' Parsing uses only the text already read, so the connection can close first.
        MyftpClose(Myftp)
        '
        ' Now process the ftp data file structure
        KPdataSets.Clear()
        TitleCount = 0
        ' The parser starts at the first "<title>" tag. Each pass takes the text from the next "<"
        ' up to the following CR LF, so stored lines keep their tag. It stops when no further "<"
        ' is found.
        pStart = InStr(WorkLine, "<title>")
        If pStart = 0 Then pStart = 1
        Do
            pStop = InStr(pStart, WorkLine, "<")
            If pStop > 0 Then
                pStart = InStr(pStop, WorkLine, CStr(vbCrLf))
                ' If the last line has no CR LF, this takes the rest of the text. pStart then moves
                ' past the end, so the loop ends.
                If pStart = 0 Then pStart = Len(WorkLine) + 1
                Dim TitleLine As String = Mid(WorkLine, pStop, (pStart - pStop))
                KPdataSets.Add(TitleLine)
                ' Steps over the two-character CR LF so the next search begins on the following
                ' line.
                pStart += 2
            Else
                Exit Do
            End If
        Loop
        '
        ' Output the K+P item 'titles' to the listviewer
        LstV_KPdatafile.BeginUpdate()
        TitleCount = 0
        Do While TitleCount < KPdataSets.Count
            ' Only "<title>" lines are listed, with the tag removed. Other tagged lines stay in
            ' KPdataSets but are not shown.
            If KPdataSets.Item(TitleCount).StartsWith("<title>") Then
                LstVitem = LstV_KPdatafile.Items.Add(KPdataSets.Item(TitleCount).Replace("<title>", ""))
            End If
            TitleCount += 1
            If TitleCount > KPdataSets.Count - 1 Then
                Exit Do
            End If
        Loop
        LstV_KPdatafile.EndUpdate()
        ' This is the only place the import button is enabled, so a click always follows a
        ' completed download and read.
        Btn_ImportFile.Enabled = True
        Timer1.Start()

    End Sub
    '
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' progress box 
        Timer1.Stop()
        Lab_Progress.Visible = False
    End Sub
    '
    Private Sub Btn_ImportFile_Click(sender As Object, e As EventArgs) Handles Btn_ImportFile.Click
        'move the supplied file into the supplementary data folder
        DeleteThisFile(DirSupp & "/impexpkp.ctx")
        ' File.Copy does not overwrite, so it relies on the existing target having been deleted
        ' just before.
        File.Copy((DirTemp & "/impexpkp.ctx"), (DirSupp & "/impexpkp.ctx"))
        DeleteThisFile(DirTemp & "/impexpkp.ctx")
        '
        Me.Close()
    End Sub
    '
    Private Function DeleteThisFile(ThisFile As String) As Object
        ' Missing files are ignored, so callers need not check first.
        If My.Computer.FileSystem.FileExists(ThisFile) = True Then
            My.Computer.FileSystem.DeleteFile(ThisFile)
        End If
        Return Nothing
    End Function
    '
    Private Sub Btn_ExitNoChange_Click(sender As Object, e As EventArgs) Handles Btn_ExitNoChange.Click
        Me.Close()
    End Sub
    '
    Friend Fname As String, Folder As String = "/web/contest_datafiles"
    Private Myftp As Ftp
    Friend KPdataSets As New List(Of String)
    Friend MyList As List(Of FtpItem)

End Class
