Imports System.IO
Imports Limilabs.FTP.Client

Partial Public Class Frm_WebFilesExplorer
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on MouseEnter, and as a context menu opens, so the menu texts match the lists; local
    ''' actions count checked items, remote actions count selected ones.
    ''' </summary>
    Private Sub FileHandlingTexts(sender As Object, e As EventArgs) Handles Mnu_DirectFileTransfers.MouseEnter, Ctx_LocalFiles.MouseEnter, Ctx_RemoteFiles.MouseEnter, Ctx_LocalFiles.Opening, Ctx_RemoteFiles.Opening
        Dim SelLFiles As ListView.CheckedListViewItemCollection = Lstv_LocalFiles.CheckedItems
        Dim SelRFiles As ListView.SelectedListViewItemCollection = LstV_RemoteFiles.SelectedItems
        Mnu_DisplayCheckedLocal.Enabled = False
        Mnu_DeleteCheckedLocal.Enabled = False
        Mnu_UploadCheckedLocal.Enabled = False
        Ctx_DisplayCheckedLocal.Enabled = False
        Ctx_DeleteCheckedLocal.Enabled = False
        Ctx_UploadCheckedLocal.Enabled = False
        ' A count of 0 leaves these items disabled, with their texts as last set.
        Select Case SelLFiles.Count
            Case 1
                Mnu_DisplayCheckedLocal.Enabled = True
                Mnu_DeleteCheckedLocal.Enabled = True
                Mnu_UploadCheckedLocal.Enabled = True
                Ctx_DisplayCheckedLocal.Enabled = True
                Ctx_DeleteCheckedLocal.Enabled = True
                Ctx_UploadCheckedLocal.Enabled = True
                Mnu_UploadCheckedLocal.Text = "Upload the checked local file"
                Mnu_DisplayCheckedLocal.Text = "Display the checked local file"
                Mnu_DeleteCheckedLocal.Text = "Delete the checked local file"
                Ctx_UploadCheckedLocal.Text = "Upload the checked local file"
                Ctx_DisplayCheckedLocal.Text = "Display the checked local file"
                Ctx_DeleteCheckedLocal.Text = "Delete the checked local file"
            Case Is > 1
                Mnu_DisplayCheckedLocal.Enabled = True
                Mnu_DeleteCheckedLocal.Enabled = True
                Mnu_UploadCheckedLocal.Enabled = True
                Ctx_DisplayCheckedLocal.Enabled = True
                Ctx_DeleteCheckedLocal.Enabled = True
                Ctx_UploadCheckedLocal.Enabled = True
                ' Display only ever opens the first item, hence the wording.
                Mnu_DisplayCheckedLocal.Text = "Display the first checked local file"
                Mnu_DeleteCheckedLocal.Text = "Delete " & CStr(SelLFiles.Count) & " checked local files"
                Mnu_UploadCheckedLocal.Text = "Upload " & CStr(SelLFiles.Count) & " checked local files"
                Ctx_UploadCheckedLocal.Text = "Upload " & CStr(SelLFiles.Count) & " checked local files"
                Ctx_DisplayCheckedLocal.Text = "Display first checked local file"
                Ctx_DeleteCheckedLocal.Text = "Delete " & CStr(SelLFiles.Count) & " checked local files"
        End Select
        Mnu_DisplaySelectedRemote.Enabled = False
        Mnu_DeleteSelectedRemote.Enabled = False
        Mnu_DownloadSelectedRemote.Enabled = False
        Ctx_DownloadSelectedRemote.Enabled = False
        Ctx_DisplaySelectedRemote.Enabled = False
        Ctx_DeleteSelectedRemote.Enabled = False
        Select Case SelRFiles.Count
            Case 1
                Mnu_DisplaySelectedRemote.Enabled = True
                Mnu_DeleteSelectedRemote.Enabled = True
                Mnu_DownloadSelectedRemote.Enabled = True
                Ctx_DownloadSelectedRemote.Enabled = True
                Ctx_DisplaySelectedRemote.Enabled = True
                Ctx_DeleteSelectedRemote.Enabled = True
                Mnu_DownloadSelectedRemote.Text = "Download the selected remote file"
                Mnu_DisplaySelectedRemote.Text = "Display the selected remote file"
                Mnu_DeleteSelectedRemote.Text = "Delete the selected remote file"
                Ctx_DownloadSelectedRemote.Text = "Download the selected remote file"
                Ctx_DisplaySelectedRemote.Text = "Display the selected remote file"
                Ctx_DeleteSelectedRemote.Text = "Delete the selected remote file"
            Case Is > 1
                Mnu_DisplaySelectedRemote.Enabled = True
                Mnu_DeleteSelectedRemote.Enabled = True
                Mnu_DownloadSelectedRemote.Enabled = True
                Ctx_DownloadSelectedRemote.Enabled = True
                Ctx_DisplaySelectedRemote.Enabled = True
                Ctx_DeleteSelectedRemote.Enabled = True
                Mnu_DownloadSelectedRemote.Text = "Download " & CStr(SelRFiles.Count) & " selected remote files"
                Mnu_DisplaySelectedRemote.Text = "Display the first selected remote file"
                Mnu_DeleteSelectedRemote.Text = "Delete " & CStr(SelRFiles.Count) & " selected remote files"
                Ctx_DownloadSelectedRemote.Text = "Download " & CStr(SelRFiles.Count) & " selected remote files"
                Ctx_DisplaySelectedRemote.Text = "Display first selected remote file"
                Ctx_DeleteSelectedRemote.Text = "Delete " & CStr(SelRFiles.Count) & " selected remote files"
        End Select
    End Sub

    Private Sub SetUpDragBasis(sender As Object, e As EventArgs)
        ' Intervals are in milliseconds; Timer_DragStart sets how long a press waits before a drag
        ' starts.
        Timer_MouseDown.Interval = 50
        Timer_DragStart.Interval = 250
        Timer_DropList.Interval = 50
        Timer_DropDelay.Interval = 50
        AddHandler Me.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.AnyTime_KeyDown)
        AddHandler Lstv_LocalFiles.MouseDown, New System.Windows.Forms.MouseEventHandler(AddressOf Me.LstV_MouseDown)
        AddHandler Lstv_LocalFiles.DragOver, New System.Windows.Forms.DragEventHandler(AddressOf Me.LstV_DragOver)
        AddHandler Lstv_LocalFiles.DragDrop, New System.Windows.Forms.DragEventHandler(AddressOf Me.LstV_DragDrop)
        AddHandler LstV_RemoteFiles.MouseDown, New System.Windows.Forms.MouseEventHandler(AddressOf Me.LstV_MouseDown)
        AddHandler LstV_RemoteFiles.DragOver, New System.Windows.Forms.DragEventHandler(AddressOf Me.LstV_DragOver)
        AddHandler LstV_RemoteFiles.DragDrop, New System.Windows.Forms.DragEventHandler(AddressOf Me.LstV_DragDrop)
    End Sub

    Private Sub LstV_MouseDown(sender As Object, e As MouseEventArgs)
        'Starts dragging the list view
        'This code first checks which ListView raised the event
        'And then it creates a delay Interval before the drag actually starts
        If e.Button = MouseButtons.Left Then
            DragSource = DirectCast(sender, ListView)
            Timer_DragStart.Start()
            Timer_DragStart.Enabled = True 'Starts a timer process
        End If
    End Sub

    ''' <summary>
    ''' Firing 250 ms after the press lets a plain click finish selecting before a drag starts from
    ''' the selection.
    ''' </summary>
    Private Sub Delayed_LstV_MouseDown(sender As Object, e As EventArgs) Handles Timer_DragStart.Tick
        'Performs dragging
        'To move an item with the mouse DragDrop is first enabled, then that item is selected
        'and then it starts moving the item with "DoDragDrop"
        Timer_DragStart.Enabled = False
        LstV_sel = DragSource.SelectedItems
        ' With nothing selected no drag starts and AllowDrop is left unchanged.
        If LstV_sel.Count = 0 Then Exit Sub
        LstV_RemoteFiles.AllowDrop = True
        Lstv_LocalFiles.AllowDrop = True
        'We're moving Index 0 even if we have some to move
        'This Index is trapped here just in case Index numbers change before we actually move something
        'If we ever move more than one then they will get handled in order by being selected by the user
        DragIndex = LstV_sel(0).Index
        ' DoDragDrop blocks until the mouse is released; the drop itself only starts
        ' Timer_DropDelay, so Move_and_Drop runs after the drag loop has finished.
        DragSource.DoDragDrop(DragIndex, DragDropEffects.Move)
    End Sub

    Private Sub LstV_DragOver(sender As Object, e As DragEventArgs)
        'Opens the drop / release of the items after the drag - following on from above
        'Insists we have a real source and selected item
        'Then we change drag / drop ability from "none" to "move" or "dropable"
        Try
            ' Or evaluates both sides, so a Nothing LstV_sel throws here even when DragSource is
            ' Nothing; either way the effect stays None and the drop is refused.
            If DragSource Is Nothing Or LstV_sel.Count = 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub 'Safety return if weird selection state got here
        End Try
        ' Only a Move effect lets DragDrop fire on release.
        e.Effect = DragDropEffects.Move
        'We moved Index 0 even if we had some to move
        'This Index is trapped here just in case Index numbers change before we actually move something
        'If we ever move more than one then they will get handled in order by being selected by the user
        DragIndex = LstV_sel(0).Index
    End Sub

    Private Sub LstV_DragDrop(sender As Object, e As DragEventArgs)
        'This event comes when the user releases the mouse
        'This code first checks which ListView raised the event
        '... and if it differs from the drag source then it saves it into a variable and starts a timer-delay period
        'But if the drop destination is the same as the source then it cancels the deal
        DragDest = DirectCast(sender, ListView)
        ' Dropping back onto the source list cancels the move.
        If DragSource Is DragDest Then
            DragDest = Nothing
        Else
            Timer_DropDelay.Enabled = True 'Delay Enabled
            Timer_DropDelay.Start() 'Start Delay period for move
        End If
    End Sub

    Private Sub Move_and_Drop(sender As Object, e As System.EventArgs) Handles Timer_DropDelay.Tick
        'Begins moving
        ' This code utilises other events for the MoveItem process to take place after a delay
        'This prevents an error or a glitch

        Timer_DropDelay.Enabled = False

        ' DragSource is cleared after every move, so a late or repeated tick does nothing.
        If DragSource Is Nothing Then Exit Sub

        Dim MovingItemIndex As Integer
        Dim ix As Integer
        Dim sx As Integer
        MovingItemIndex = -1
        Dim Sel As ListView.SelectedListViewItemCollection = DragSource.SelectedItems
        If Sel.Count > 0 Then MovingItemIndex = Sel(0).Index Else Sel = Nothing : Exit Sub
        If DragDest.Name <> DragSource.Name Then
            Select Case DragSource.Name
                Case Is = "Lstv_LocalFiles"
                    'Top part duplicates the web upload manager action when transfer is too difficult to resolve here.
                    FTPdataFileCopy = FtpDataFile
                    ' Every selected local file is flagged, not only the dragged one.
                    For ix = 0 To DragSource.SelectedItems.Count - 1
                        sx = FtpDataEntryPos(DragSource.SelectedItems(ix).Text)
                        ' Each entry holds its flag character directly before the file name, so sx
                        ' - 1 is that flag; a match sets it to "S" so the upload manager treats
                        ' the file as selected, and a name not in the data is added as an "S" entry.
                        If sx > 0 Then Mid(FtpDataFile, sx - 1, 1) = "S" Else FtpDataFile &= vbCrLf & "S" & DragSource.SelectedItems(ix).Text
                    Next ix
                    StoreFTPdataFile()
                    AutoWasTrue = AutoWebUpload
                    ' AutoWebUpload is forced on for the dialog and then put back to its previous
                    ' value.
                    AutoWebUpload = True
                    Frm_WebUploadManager.ShowDialog()
                    AutoWebUpload = AutoWasTrue
                    FtpDataFile = FTPdataFileCopy
                    StoreFTPdataFile()
                    GetFtpDataFileInfo("Explore") 'Does a full rebuild
                    FileExtName_SortUp = True
                    Rebuild_RemoteList(sender, e)
                    ExplorerUploadRequest = False
                Case Is = "LstV_RemoteFiles"
                    'We can allow the download to run here
                    Ctx_DownloadSelectedRemote_Click(sender, e)
            End Select
        End If
        'Then finally cancels the drag in case it didn't release properly
        Sel = Nothing
        DragSource = Nothing 'Worst case - tried to drop without moving anything
        DragDest = Nothing
        ' IsUpdated is set here and consumed by Save_Data.
        IsUpdated = True
        Btn_ClearSelections_Click(sender, e)
    End Sub


    Private Sub RevertToFtpDataX(sender As Object, e As EventArgs)
        Dim AirBricks As String = GetX("admin_icfn")
        Call GetxFlags() 'To ensure that various parameters are available
        Dim DataName As String
        Dim DataNameNo As String
        ' Flag 35 holds a letter A to Z (65 to 90) that picks the numbered data file; for example
        ' "C" is 67, giving 3 and "03".
        Dim x As Integer = Asc(Mid(Flags, 35, 1)) ' Used as an image index number
        ' Any other character gives 64, which becomes "00".
        If x < 65 Or x > 90 Then x = 64 'Out of range reverts to 00 for safety
        DataNameNo = CStr(x - 64).PadLeft(2, "0") '1 to "01"
        DataName = "FTPdatX_" & ContFileURN & "_" & AirBricks & "_" & DataNameNo & ".txt"
        If File.Exists(DirWork & "/" & DataName) Then
            FTPdataX = File.ReadAllText(DirWork & "/" & DataName)
            If FTPdataX > "" Then
                Lstv_LocalFiles.BeginUpdate()
                '------------ Module to find the position of the data start, 20 characters after the start of the tag
                Dim PTR As Integer = InStr(FTPdataX, "#UploadInfoStarts#", CompareMethod.Binary) + 20
                '------------ Then to strip lines with vbCrLf in between, up to the end of the data
                Dim i As Integer
                Dim li As Integer
                Dim CP As Integer
                For i = PTR To Len(FTPdataX)
                    ' Each pass reads one line up to the next vbCrLf; once none are left CP is 0
                    ' and the remaining passes do nothing.
                    CP = InStr(PTR, FTPdataX, vbCrLf, CompareMethod.Binary)
                    If CP > 0 Then 'This test prevents no-tag errors
                        ' A line is one flag character followed by the file name.
                        AirBricks = Mid(FTPdataX, PTR, CP - PTR)
                        If AirBricks > "" Then
                            DataName = Strings.Right(AirBricks, Len(AirBricks) - 1) 'Must store for cycle convenience
                            For li = 0 To Lstv_LocalFiles.Items.Count - 1
                                If Lstv_LocalFiles.Items(li).Text = DataName Then
                                    ' Only "S" checks the item; any other flag clears it, and
                                    ' names not in the list are ignored.
                                    Select Case Strings.Left(AirBricks, 1)
                                        Case "S"
                                            Lstv_LocalFiles.Items(li).Checked = True
                                        Case Else
                                            Lstv_LocalFiles.Items(li).Checked = False
                                    End Select
                                End If
                            Next li
                        End If
                        PTR = CP + 2 'Extra 2 chars - goes to the start of the next line
                    End If 'This ends the data exists check
                Next i
                Lstv_LocalFiles.EndUpdate()
            End If
        End If
    End Sub


    Private Sub Save_Data(sender As Object, e As EventArgs)
        Dim FName As String
        Dim NewUpload As String = ""
        Dim OrigUpload As String = ""
        Dim FCreated As String
        Dim Excess As Integer
        Dim FirstPtr As Integer

        For Excess = 0 To Lstv_LocalFiles.Items.Count - 1
            If Excess > 0 Then OrigUpload += vbCrLf
            ' The S/N flag comes from the item colour, not from its check box.
            If Lstv_LocalFiles.Items(Excess).ForeColor = Color.Navy Then
                NewUpload = "S" 'S for selected, to be uploaded
            Else
                NewUpload = "N" 'N for Not selected, not wanted, mandatory
            End If
            Try
                FName = Lstv_LocalFiles.Items(Excess).Text
            Catch
                FName = "filename unknown"
            End Try
            Try
                FCreated = Lstv_LocalFiles.Items(Excess).SubItems(2).Text.PadRight(15)
            Catch
                FCreated = Space(15)
            End Try
            OrigUpload += NewUpload & FName
        Next
        ' +17 points at the last "#" of the tag: a tag at 101 gives 118, so Left keeps everything
        ' up to and including the tag, and the entries go after a new vbCrLf, the layout
        ' RevertToFtpDataX reads back with its +20.
        FirstPtr = InStr(FtpDataFile, "#UploadInfoStarts#") + 17
        NewUpload = Strings.Left(FtpDataFile, FirstPtr)
        ' With no local items the stored text stays as it was, but it is still written out below.
        If OrigUpload > "" Then FtpDataFile = NewUpload & vbCrLf & OrigUpload
        StoreFTPdataFile()
        IsUpdated = False 'Consumed token for the move
    End Sub

    Private Sub DisplaySelectedLocalFile_Click(sender As Object, e As EventArgs) Handles Mnu_DisplayCheckedLocal.Click, Ctx_DisplayCheckedLocal.Click
        Try
            ' Only the first checked file opens; with none checked the exception is swallowed and
            ' nothing happens.
            Dim TempFile As String = Lstv_LocalFiles.CheckedItems(0).Text
            OpenWithHost(WebStoreFolder & "/" & TempFile)
        Catch ex As Exception
            'No action
        End Try
    End Sub

    Private Sub Ctx_DownloadSelectedRemote_Click(sender As Object, e As EventArgs) Handles Mnu_DownloadSelectedRemote.Click, Ctx_DownloadSelectedRemote.Click
        Dim SelRFiles As ListView.SelectedListViewItemCollection = LstV_RemoteFiles.SelectedItems

        MyFtp = New Ftp() 'Opens FTP connection
        ConnectFtp(sender, e, MyFtp) 'Provides Ftp access variable
        ' ConnectFtp reports its result through OK; on failure the connection is closed and
        ' nothing is downloaded.
        If OK = False Then
            MyftpClose(MyFtp)
            Trigger = "Failed"
            Exit Sub
        End If
        ' Counted before the loop because each item is deselected once handled, which shrinks
        ' SelectedItems.
        Dim FilesToGo As Integer = LstV_RemoteFiles.SelectedItems.Count
        Dim FileNowGoing As Integer = 0
        Lab_EmptyServerFolder.Visible = True
        ' Any failure stops the remaining downloads, but the connection is still closed and the
        ' local list rebuilt.
        Try
            Dim x As Integer
            Dim RText As String
            ' Walks all items by index, since deselecting inside a loop over SelectedItems would
            ' change that collection while it is read.
            For x = 0 To LstV_RemoteFiles.Items.Count - 1
                If LstV_RemoteFiles.Items(x).Selected = True Then
                    RText = LstV_RemoteFiles.Items(x).SubItems(0).Text
                    FileNowGoing += 1
                    Lab_EmptyServerFolder.Text = "Downloading file " & FileNowGoing & " of " & FilesToGo
                    Lab_EmptyServerFolder.Refresh()
                    LstV_RemoteFiles.Items(x).EnsureVisible()
                    ' Lets the progress label and the scrolled list repaint between downloads.
                    My.Application.DoEvents()
                    ' Names that would resolve outside WebStoreFolder are skipped but still
                    ' deselected below.
                    If IsPathInFolder(WebStoreFolder, RText) Then
                        MyFtp.Download(RText, WebStoreFolder & "/" & RText)
                    End If
                    LstV_RemoteFiles.Items(x).Selected = False
                    My.Application.DoEvents()
                End If
            Next x
        Catch
        End Try
        MyftpClose(MyFtp)
        Lab_EmptyServerFolder.Visible = False
        Lab_EmptyServerFolder.Refresh()
        Refresh_LocalList(sender, e) 'Reads the folder again, so the fetched files are listed
    End Sub

    Private Sub Mnu_DisplaySelectedRemoteFile_Click(sender As Object, e As EventArgs) Handles Mnu_DisplaySelectedRemote.Click, Ctx_DisplaySelectedRemote.Click
        Dim TempFile As String = LstV_RemoteFiles.SelectedItems(0).Text
        ' The file is fetched only if its name stays inside DirTemp.
        If Not IsPathInFolder(DirTemp, TempFile) Then Exit Sub
        MyFtp = New Ftp() 'Opens FTP connection
        ConnectFtp(sender, e, MyFtp) 'Provides Ftp access variable
        If OK = False Then
            MyftpClose(MyFtp)
            Msg_Text = "FTP connection failed ...¦"
            Msg_Text = Msg_Text & "¦Couldn't connect to the remote site."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If
        MyFtp.Download(TempFile, DirTemp & "/" & TempFile)
        MyftpClose(MyFtp)
        OpenWithHost(DirTemp & "/" & TempFile)
        Btn_ClearSelections_Click(sender, e)
    End Sub

    Private Function IsPathInFolder(folder As String, name As String) As Boolean
        Try
            ' The trailing "\" makes the root end in a separator, so "C:\Web" cannot match a
            ' sibling such as "C:\Website\a.htm".
            Dim root As String = Path.GetFullPath(folder & "/")
            If Not root.EndsWith("/") Then root &= "/"
            Dim target As String = Path.GetFullPath(folder & "/" & name)
            ' True only for a path strictly inside the folder: names using ".." to climb out,
            ' rooted names and the folder itself all fail.
            Return target.Length > root.Length AndAlso target.StartsWith(root, StringComparison.OrdinalIgnoreCase)
        Catch
            ' Names with characters that GetFullPath rejects count as outside.
            Return False
        End Try
    End Function

    Private Sub Del_Local_Click(sender As Object, e As EventArgs) Handles Mnu_DeleteCheckedLocal.Click, Ctx_DeleteCheckedLocal.Click
        Dim SelLFiles As ListView.CheckedListViewItemCollection = Lstv_LocalFiles.CheckedItems
        Dim x As Integer
        ' The count is held as text; the comparison below is a string one, in which "1" is not
        ' greater than "1" but "2", "10" and the like are.
        Dim nokms As String = SelLFiles.Count
        Dim ess As String = ""
        If nokms > "1" Then ess = "s"
        'First we trap any other ownership issues
        Try
            Msg_Text = "File delete requested ...¦"
            Msg_Text = Msg_Text & "¦Really delete " & nokms & " local file" & ess & " ?¦"
            Msg_Text = Msg_Text & "¦This operation cannot be undone!"
            Msg_BtnTxt = "Delete¦Ooops - No"
            Msg_BtnDlg = "YN"
            Msg_Type = "E"
            If ShowMessage(Me) = "Y" Then
                ' Files are only deleted from disk, so item indexes stay fixed until the rebuild.
                For x = 0 To Lstv_LocalFiles.Items.Count - 1
                    If Lstv_LocalFiles.Items(x).Checked Then
                        ' Files already gone from disk are skipped without a message.
                        If My.Computer.FileSystem.FileExists(WebStoreFolder & "/" & Lstv_LocalFiles.Items(x).Text) Then
                            My.Computer.FileSystem.DeleteFile(WebStoreFolder & "/" & Lstv_LocalFiles.Items(x).Text)
                        End If
                    End If
                Next
            End If
        Catch
            'Otherwise just ignore any errors
        End Try
        ' Runs whether or not deletion was confirmed, and after any error. The folder is read
        ' again, so deleted files leave the list and the ftp data file.
        Refresh_LocalList(sender, e)
    End Sub

    Private Sub Del_Remote_Click(sender As Object, e As EventArgs) Handles Mnu_DeleteSelectedRemote.Click, Ctx_DeleteSelectedRemote.Click
        Dim SelRFiles As ListView.SelectedListViewItemCollection = LstV_RemoteFiles.SelectedItems
        Dim x As Integer
        Dim nokms As String = SelRFiles.Count
        Dim ess As String = ""
        If nokms > "1" Then ess = "s"
        Msg_Text = "File delete requested ...¦"
        Msg_Text = Msg_Text & "¦Really delete " & nokms & " remote file" & ess & " ?¦"
        Msg_Text = Msg_Text & "¦This operation may prevent your website from displaying"
        Msg_Text = Msg_Text & "¦the results correctly, and cannot be undone!"
        Msg_BtnTxt = "Delete¦Ooops - No"
        Msg_BtnDlg = "YN"
        Msg_Type = "E"
        If ShowMessage(Me) = "Y" Then
            ' Widened to fit the progress text during deletes.
            Lab_EmptyServerFolder.Width = 300
            Lab_EmptyServerFolder.Visible = True
            Lab_EmptyServerFolder.Refresh()
            MyFtp = New Ftp() 'Opens FTP connection
            ConnectFtp(sender, e, MyFtp) 'Provides Ftp access variable
            ' On a failed connection nothing is deleted.
            If OK = False Then
                MyftpClose(MyFtp)
                Trigger = "Failed"
                Exit Sub
            End If
            Lab_EmptyServerFolder.ForeColor = Color.DarkRed
            For x = 0 To LstV_RemoteFiles.Items.Count - 1
                If LstV_RemoteFiles.Items(x).Selected Then
                    Lab_EmptyServerFolder.Text = "Deleting file " & x + 1 & " of " & nokms
                    Lab_EmptyServerFolder.Refresh()
                    nokms = LstV_RemoteFiles.Items(x).SubItems(0).Text
                    MyFtp.DeleteFile(LstV_RemoteFiles.Items(x).SubItems(0).Text)
                End If
            Next
            MyftpClose(MyFtp)
            Lab_EmptyServerFolder.Enabled = False
            Rebuild_RemoteList(sender, e)
        End If
        Lab_EmptyServerFolder.Width = 180
    End Sub

    ''' <summary>
    ''' Column index maps to the local sort handlers; columns beyond 3 do nothing.
    ''' </summary>
    Private Sub Lstv_FileSelector_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Lstv_LocalFiles.ColumnClick
        Select Case e.Column
            Case 0
                Menu_SortIntFilename_Click(sender, e)
            Case 1
                Menu_SortIntFileType_Click(sender, e)
            Case 2
                Menu_SortIntCreated_Click(sender, e)
            Case 3
                Menu_SortIntFileSize_Click(sender, e)
        End Select
    End Sub

    Private Sub Btn_ClearSelections_Click(sender As Object, e As EventArgs) Handles Btn_ClearSelections.Click
        'Avoid is just a token to indicate that not to call other events when manipulating the views
        Avoid = True
        Dim x As Integer
        For x = 0 To Lstv_LocalFiles.Items.Count - 1
            ' Only selection is cleared; check marks on local files stay.
            Lstv_LocalFiles.Items(x).Selected = False
        Next
        For x = 0 To LstV_RemoteFiles.Items.Count - 1
            LstV_RemoteFiles.Items(x).Selected = False
        Next
        FileHandlingTexts(sender, e)
        Avoid = False
    End Sub

    Private Sub Menu_SortIntFilename_Click(sender As Object, e As EventArgs) Handles Menu_LocalSortName.Click
        Lstv_LocalFiles.BeginUpdate()
        ' All headers are reset first so only the active column shows an arrow.
        ClearIntImages()
        ' Each click flips the direction; ChrW(8593) is the up arrow and ChrW(8595) the down
        ' arrow.
        If FileIntName_SortUp Then
            Lstv_LocalFiles.Columns(0).Text = "          File name " & ChrW(8593)
            Lstv_LocalFiles.ListViewItemSorter = New FileSelector_FileNameUp
            FileIntName_SortUp = False
        Else
            Lstv_LocalFiles.Columns(0).Text = "          File name " & ChrW(8595)
            Lstv_LocalFiles.ListViewItemSorter = New FileSelector_FileNameDn
            FileIntName_SortUp = True
        End If
        Lstv_LocalFiles.EndUpdate()
    End Sub

    Private Sub Menu_SortIntFileType_Click(sender As Object, e As EventArgs) Handles Menu_LocalSortType.Click
        Lstv_LocalFiles.BeginUpdate()
        ClearIntImages()
        If FileIntType_SortUp Then
            Lstv_LocalFiles.Columns(1).Text = "File type " & ChrW(8593)
            Lstv_LocalFiles.ListViewItemSorter = New FileSelector_FileTypeUp
            FileIntType_SortUp = False
        Else
            Lstv_LocalFiles.Columns(1).Text = "File type " & ChrW(8595)
            Lstv_LocalFiles.ListViewItemSorter = New FileSelector_FileTypeDn
            FileIntType_SortUp = True
        End If
        Lstv_LocalFiles.EndUpdate()
    End Sub

    Private Sub Menu_SortIntCreated_Click(sender As Object, e As EventArgs) Handles Menu_LocalSortDate.Click
        Lstv_LocalFiles.BeginUpdate()
        ClearIntImages()
        If FileIntDate_SortUp Then
            Lstv_LocalFiles.Columns(2).Text = "Created " & ChrW(8593)
            Lstv_LocalFiles.ListViewItemSorter = New FileSelector_FileDateUp
            FileIntDate_SortUp = False
        Else
            Lstv_LocalFiles.Columns(2).Text = "Created " & ChrW(8595)
            Lstv_LocalFiles.ListViewItemSorter = New FileSelector_FileDateDn
            FileIntDate_SortUp = True
        End If
        Lstv_LocalFiles.EndUpdate()
    End Sub

    Private Sub Menu_SortIntFileSize_Click(sender As Object, e As EventArgs) Handles Menu_LocalSortSize.Click
        Lstv_LocalFiles.BeginUpdate()
        ClearIntImages()
        If FileIntSize_SortUp Then
            Lstv_LocalFiles.Columns(3).Text = "Size " & ChrW(8593)
            Lstv_LocalFiles.ListViewItemSorter = New FileSelector_FileSizeUp
            FileIntSize_SortUp = False
        Else
            Lstv_LocalFiles.Columns(3).Text = "Size " & ChrW(8595)
            Lstv_LocalFiles.ListViewItemSorter = New FileSelector_FileSizeDn
            FileIntSize_SortUp = True
        End If
        Lstv_LocalFiles.EndUpdate()
    End Sub

    Private Sub Menu_SortIntBlueToTop_Click(sender As Object, e As EventArgs) Handles Menu_LocalSortToTop.Click
        Lstv_LocalFiles.BeginUpdate()
        ClearIntImages()
        ' No direction toggle here; the list is always sorted the same way and scrolled to the
        ' top, and an empty list is ignored.
        Lstv_LocalFiles.ListViewItemSorter = New FileSelector_IncludesUp
        Try
            Lstv_LocalFiles.Items(0).EnsureVisible()
        Catch ex As Exception
            'Ignore this
        End Try
        Lstv_LocalFiles.EndUpdate()
    End Sub

    Private Sub ClearIntImages()
        Lstv_LocalFiles.Columns(0).Text = "          File name"
        Lstv_LocalFiles.Columns(1).Text = "Type of file"
        Lstv_LocalFiles.Columns(2).Text = "Created"
        Lstv_LocalFiles.Columns(3).Text = "Size"
        Lstv_LocalFiles.ListViewItemSorter = Nothing
    End Sub

    Private Sub RadFileSettings_Changed(sender As Object, e As EventArgs) Handles Rad_NewFiles.CheckedChanged, Rad_AllFiles.CheckedChanged
        ' Flags is loaded first so its other characters are current before character 97 is written
        ' back.
        Call GetxFlags()
        Select Case True
            Case Rad_AllFiles.Checked
                ' Character 97 records the choice, Y for all files and N for checked ones only,
                ' and is saved straight away.
                Mid(Flags, 97, 1) = "Y"
                Btn_Go.Text = "All to Go"
            Case Else
                Mid(Flags, 97, 1) = "N"
                Btn_Go.Text = "Some to Go"
        End Select
        Call PutxFlags()
        Call SaveCtxFile()
    End Sub

    Private Sub Btn_Go_Click(sender As Object, e As EventArgs) Handles Btn_Go.Click
        Select Case True
            ' All files are checked first, so both branches end in the same checked-only upload.
            Case Rad_AllFiles.Checked = True
                Menu_CheckEveryItem_Click(sender, e)
                Menu_UploadChecked_Click(sender, e)
            Case Else
                Menu_UploadChecked_Click(sender, e)
        End Select
    End Sub

    Private Sub Ctx_CheckRemoteFiles_Click(sender As Object, e As EventArgs) Handles Ctx_SelectRemoteFiles.Click
        Dim x As Integer
        For x = 0 To LstV_RemoteFiles.Items.Count - 1
            ' The remote list works on selection, not check boxes.
            LstV_RemoteFiles.Items(x).Selected = True
        Next
        LstV_RemoteFiles.Refresh()
    End Sub

    Private Sub Ctx_UncheckRemoteFiles_Click(sender As Object, e As EventArgs) Handles Ctx_UnSelectRemoteFiles.Click
        Dim x As Integer
        For x = 0 To LstV_RemoteFiles.Items.Count - 1
            LstV_RemoteFiles.Items(x).Selected = False
        Next
        LstV_RemoteFiles.Refresh()
    End Sub

End Class
