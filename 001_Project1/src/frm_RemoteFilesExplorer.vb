' Lists the files held at a remote location and lets the user select and delete them. The location
' is an FTP server when ftp_type is "F", and a network folder otherwise. Load reads the RTS
' settings through GetFiledRTSdata, fills the address label and SubFolder, and attaches
' Btn_Refresh_Click to Shown so the listing is built once the form is visible. Refresh and Delete
' each open and close their own FTP connection, and both end by clearing selections. The shared
' Msg_* globals are set before every ShowMessage call, and NumFilesSelected keeps the count label
' in step with the list.
Imports Limilabs.FTP.Client
Imports Limilabs.FTP
Imports System.IO

Public Class Frm_RemoteFilesExplorer
    'This subroutine allows the user to review a list of the current files on the Server RTS file folder,
    'for this event.
    'and will display a few details of every file. You can also DELETE files if you
    'select them by clicking on the line
    '============================================================================================================

    Friend Fname As String
    ''' <summary>
    ''' Holds "/" plus ftp_folder, or is empty, and is put in front of every FTP delete path.
    ''' </summary>
    Friend SubFolder As String
    ''' <summary>
    ''' Recomputed from scratch by NumFilesSelected each time it runs.
    ''' </summary>
    Friend NumSelected As Integer
    ''' <summary>
    ''' Keeps the most recent FTP listing, which the refresh loop reads after the connection is
    ''' closed.
    ''' </summary>
    Friend MyList As List(Of FtpItem)
    ''' <summary>
    ''' A new instance is made for each refresh or delete and released through MyftpClose
    ''' afterwards.
    ''' </summary>
    Dim MyFtp As Ftp

    Private Sub Frm_RemoteFilesReview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LocateForm(Me, Xinf, 5, Yinf, 0)

        Dim RTSdata As String = ""
        ' GetFiledRTSdata reports through the global OK, and on failure the form closes before any
        ' control is set.
        GetFiledRTSdata(RTSdata)
        If Not OK Then
            ShowFtpErrorMsg()
            Me.Close()
            Exit Sub
        End If

        ' The address is the server (or the network folder) that GetFiledRTSdata read from the RTS
        ' lines, and the extra part the server sub-folder, which is shown only when not blank.
        If UCase(ftp_type) = "F" Then Lab_RemoteAddress.Text = ftp_host Else Lab_RemoteAddress.Text = tablet_localnet
        ' The sub-folder is shown only in FTP mode, because network mode uses tablet_localnet on
        ' its own.
        Dim U2 As String = If(UCase(ftp_type) = "F", ftp_folder, "")
        ' The string comparison against "" is true for any non-empty value.
        If U2 > "" Then
            Lab_RemoteAddress.Text &= "  /  " & U2
        End If

        ' For example, ftp_folder "in" gives SubFolder "/in", so a delete targets "/in/" followed
        ' by the full server name.
        If ftp_folder > "" Then SubFolder = "/" & ftp_folder Else SubFolder = ""

        Btn_ClearSelections_Click(sender, e)

        ' Running the refresh from Shown lets the form paint before the listing, which can be
        ' slow, blocks the UI thread.
        AddHandler Me.Shown, AddressOf Btn_Refresh_Click

    End Sub

    Sub Btn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Refresh.Click
        'Produces a list of *Input* files available for review, and PROCESSING, on the REMOTE Server (or network directory)

        Dim FullList As Integer
        Dim fileDate As String
        Dim FileSz As String
        Dim fi As System.IO.FileInfo()
        Dim finf As FileInfo
        Dim whichDirectory As String

        If UCase(ftp_type) = "F" Then whichDirectory = tablet_cache Else whichDirectory = tablet_localnet

        Dim CacheFolder As New IO.DirectoryInfo(whichDirectory)

        ' The controls are hidden and the working label is forced to repaint now, because the work
        ' below keeps the form from redrawing.
        Btn_SelectAll.Visible = False
        Btn_ClearSelections.Visible = False
        Btn_Delete.Visible = False
        Panel_Base.Visible = False
        Lab_Working.Visible = True
        Lab_Working.BringToFront()
        Lab_Working.Refresh()

        ' Rows are removed from the last index down, so removing one never shifts the indexes
        ' still to be visited.
        If LstV_Server.Items.Count > 0 Then
            For FullList = LstV_Server.Items.Count - 1 To 0 Step -1
                LstV_Server.Items(FullList).Remove()
            Next
        End If

        If LCase(ftp_type) = "f" Then

            LstV_Server.Items.Clear()
            LstV_Server.Refresh()
            Try
                MyFtp = New Ftp
                ConnectFtp(sender, e, MyFtp)
                ' ConnectFtp reports success through the global OK, so a failed connect ends the
                ' refresh here.
                If Not OK Then
                    MyftpClose(MyFtp)
                    Exit Sub
                End If

                MyList = MyFtp.GetList

                MyftpClose(MyFtp)

                For FullList = 0 To MyList.Count - 1

                    Fname = MyList(FullList).Name.ToString

                    ' Only names that begin with tablet_hash are listed, and every other file on
                    ' the server is skipped.
                    If Fname.StartsWith(tablet_hash) Then
                        fileDate = MyList(FullList).ModifyDate
                        ' The "###,##0" pattern groups thousands, so 1234567 becomes "1,234,567"
                        ' and 0 stays "0".
                        FileSz = Format(MyList(FullList).Size, "###,##0")

                        ' The first 17 characters are dropped from the display, so a 25-character
                        ' server name shows its last 8.
                        Dim item2 As ListViewItem = LstV_Server.Items.Add(Microsoft.VisualBasic.Right(Fname, Len(Fname) - 17))
                        item2.SubItems.Add(fileDate)
                        item2.SubItems.Add(FileSz)
                    End If
                Next

                LstV_Server.Refresh()

            Catch ex As Exception
                ' Any exception during connect, listing or row building ends up here, and the
                ' refresh returns after the message.
                Msg_Text = "FTP system failure ..."
                Msg_Text &= "¦The ftp connection has failed for an unknown reason - please try again later"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                Exit Sub
            End Try

        Else

            Try
                ' Read here, so a folder that can't be reached gets the message below.
                fi = CacheFolder.GetFiles

                For Each finf In fi

                    ' Network mode shows every file under its full name, with no hash filter, and
                    ' uses the last-access time instead of a modify date.
                    Fname = finf.Name
                    Dim item2 As ListViewItem = LstV_Server.Items.Add(Fname)
                    item2.SubItems.Add(finf.LastAccessTime)
                    item2.SubItems.Add(Format(finf.Length, "###,##0"))

                Next
            Catch ex As Exception
                Msg_Text = "Network access failure ..."
                Msg_Text &= "¦The network folder specified is not accessible"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
            End Try

        End If

        If LstV_Server.Items.Count > 0 Then
            For FullList = 0 To LstV_Server.Items.Count - 1
                ' The colour depends on the displayed prefix: "out_" is dark red, "ret_" is dark
                ' green, and other names keep the default colour.
                If LstV_Server.Items(FullList).Text.StartsWith("out_") Then
                    LstV_Server.Items(FullList).ForeColor = Color.DarkRed
                ElseIf LstV_Server.Items(FullList).Text.StartsWith("ret_") Then
                    LstV_Server.Items(FullList).ForeColor = Color.DarkGreen
                End If
            Next
        End If

        Panel_Base.Visible = True
        Lab_Working.Visible = False
        Btn_SelectAll.Visible = True
        Btn_SelectAll.Enabled = True
        Btn_ClearSelections.Visible = True
        Btn_ClearSelections.Enabled = False
        Btn_Delete.Visible = True
        Btn_Delete.Enabled = False
        ' Clearing selections here also sets the final enabled state of the three buttons and the
        ' count label.
        Btn_ClearSelections_Click(sender, e)

        NumFilesSelected()
        LstV_Server.Refresh()

    End Sub

    Private Sub Frm_RemoteFilesReview_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged

        ' The list and panels are sized from the form height, which keeps Panel_Base 64 pixels
        ' above the bottom edge.
        LstV_Server.Height = Me.Height - 145
        LstV_Server.Refresh()
        Panel1.Height = Me.Height - 70
        Panel_Base.Location = New System.Drawing.Point(4, Me.Height - 64)
        Panel_Base.BringToFront()

    End Sub

    Private Sub Btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Delete.Click
        'Sets up delete request for server-based files

        Dim ListIndex As Integer

        Msg_Text = "Be very careful ..."
        Msg_Text = Msg_Text & "¦If you delete these files then they are GONE!"
        Msg_BtnTxt = "Yes - delete them¦Cancel please"
        Msg_BtnDlg = "YC"
        Msg_Type = "I"
        ' Anything other than "Y" from the confirmation cancels, and nothing is deleted.
        If ShowMessage(Me) <> "Y" Then Exit Sub

        Lab_Working.Visible = True
        Lab_Working.BringToFront()
        Lab_Working.Refresh()

        If LCase(ftp_type) = "f" Then 'server

            MyFtp = New Ftp
            ConnectFtp(sender, e, MyFtp)
            If Not OK Then
                MyftpClose(MyFtp)
                Exit Sub
            End If

            For ListIndex = 0 To LstV_Server.Items.Count - 1

                If LstV_Server.Items(ListIndex).Selected Then
                    ' The server name is rebuilt by putting tablet_hash and an underscore in front
                    ' of the displayed text.
                    Dim fn As String = tablet_hash & "_" & LstV_Server.Items(ListIndex).Text 'get the filename 
                    ' Each file has its own Try, so one failed delete shows a message and the loop
                    ' carries on with the rest of the selection.
                    Try
                        MyFtp.DeleteFile(SubFolder & "/" & fn)
                    Catch ex As Exception
                        Msg_Text = "Ooops ..."
                        Msg_Text &= "¦Couldn't delete '" & fn & "' from the Server!"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                    End Try
                End If
            Next

            MyftpClose(MyFtp)

        Else 'local network

            For ListIndex = 0 To LstV_Server.Items.Count - 1

                If LstV_Server.Items(ListIndex).Selected Then
                    Try
                        ' The network path joins tablet_localnet and the displayed name with "/".
                        My.Computer.FileSystem.DeleteFile(tablet_localnet & "/" & LstV_Server.Items(ListIndex).Text)
                    Catch ex As Exception
                        Msg_Text = "Ooops ..."
                        Msg_Text = Msg_Text & "¦Couldn't delete file:"
                        Msg_Text = Msg_Text & "¦" & LstV_Server.Items(ListIndex).Text
                        Msg_Text = Msg_Text & "¦ from the network folder!"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                    End Try
                End If
            Next

        End If

        'Refresh the display 
        Btn_Refresh_Click(sender, e)

    End Sub

    Private Sub LstV_Server_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstV_Server.Click

        ' Delete and Clear are enabled only while at least one row is selected.
        If LstV_Server.SelectedItems.Count > 0 Then
            Btn_Delete.Enabled = True
            Btn_ClearSelections.Enabled = True
        Else
            Btn_Delete.Enabled = False
            Btn_ClearSelections.Enabled = False
        End If

        NumFilesSelected()

    End Sub

    Private Sub Btn_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SelectAll.Click

        ' Every row is marked, whatever was selected before.
        For rowcount As Integer = 0 To LstV_Server.Items.Count - 1
            LstV_Server.Items(rowcount).Selected = True
        Next
        LstV_Server.Refresh()
        Btn_SelectAll.Enabled = True
        Btn_ClearSelections.Enabled = True
        Btn_Delete.Enabled = True
        NumFilesSelected()

    End Sub

    Private Sub Btn_ClearSelections_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ClearSelections.Click

        ' This also runs from Load and at the end of every refresh, so each new listing starts
        ' with nothing selected.
        For rowcount As Integer = 0 To LstV_Server.Items.Count - 1
            LstV_Server.Items(rowcount).Selected = False
        Next
        Btn_SelectAll.Enabled = True
        Btn_ClearSelections.Enabled = False
        Btn_Delete.Enabled = False
        NumFilesSelected()

    End Sub

    Private Sub NumFilesSelected()

        ' Selected rows are counted by scanning all items, so the label reads, for example, "3
        ' selected from 10", or "10 files found" when nothing is selected.
        NumSelected = 0

        For Rec As Integer = 0 To LstV_Server.Items.Count - 1
            If LstV_Server.Items(Rec).Selected Then NumSelected += 1
        Next
        If NumSelected > 0 Then
            Lab_FilesFound.Text = NumSelected & " selected from " & LstV_Server.Items.Count
        Else
            Lab_FilesFound.Text = LstV_Server.Items.Count & " files found"
        End If

    End Sub

End Class
