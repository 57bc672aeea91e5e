Imports System.IO
Imports Limilabs.FTP.Client

Partial Public Class Frm_WebFilesExplorer
    Inherits System.Windows.Forms.Form

    Private Sub Refresh_LocalList(sender As Object, e As EventArgs)
        Dim m As Integer, n As Integer, o As Integer 'Used to search for a filename
        Dim FileTitle As String
        Dim TempString1 As String, TempString2 As String, TempString3 As String
        Dim TempBoolean As Boolean = False
        Dim lvi As ListViewItem = Nothing

        ' With no sorter each added item keeps its insertion position, and the sort is applied
        ' once at the end.
        Lstv_LocalFiles.ListViewItemSorter = Nothing
        Lstv_LocalFiles.BeginUpdate()
        ' While Avoid is True the ItemChecked handler neither saves nor recounts, so ticks set
        ' while the list is filled are not written back one by one.
        Avoid = True

        Lab_IntFileDataBlue.Text = "In progress"
        Lab_IntFileDataRed.Text = "In progress"
        Lab_IntFileDataBlue.Refresh() : Lab_IntFileDataRed.Refresh()
        While Lstv_LocalFiles.Items.Count > 0
            Lstv_LocalFiles.Items.Item(0).Remove()
        End While

        If My.Computer.FileSystem.DirectoryExists(WebStoreFolder) = False Then
            WebStoreFolderWrong()
            Me.Close()
            Exit Sub
        End If

        If Trim(WebStoreFolder) > "" Then
            SourcePlace = WebStoreFolder 'set location of the folder for items to be uploaded
            TempBoolean = False

            'Look for any 'new' files 
            For Each TempString1 In My.Computer.FileSystem.GetFiles(SourcePlace)
                FileTitle = TempString1.ToString()
                ' For "C:\Web\res.htm" n is 7 and TempString2 becomes "res.htm".
                n = LastSlash(FileTitle)       'finds position of first backslash starting from the right
                TempString2 = Microsoft.VisualBasic.Right(FileTitle, Len(FileTitle) - n)
                If FtpDataEntryPos(TempString2) = 0 Then
                    ' Keeps one entry per line whether or not the data text already ends with a
                    ' line break.
                    ' A new file is listed for upload (S), as the upload manager lists it.
                    If FtpDataFile.EndsWith(vbNewLine) Then
                        FtpDataFile = (FtpDataFile) & "S" & TempString2 & vbCrLf
                    Else : FtpDataFile = (FtpDataFile) & vbCrLf & "S" & TempString2
                    End If
                    TempBoolean = True
                End If
            Next
            ' The data file is saved here only when new names were appended.
            If TempBoolean = True Then
                Save_Data(sender, e)
            End If

            Try
                ' add all files to listview
                Dim di As New IO.DirectoryInfo(SourcePlace)
                Dim aryFi As IO.FileInfo() = di.GetFiles()

                ReDim DisplayList(4, 1)
                ' Add to list
                For Each FiTemp In aryFi
                    'Display in listform
                    lvi = Lstv_LocalFiles.Items.Add(FiTemp.Name)
                    lvi.SubItems.Add(WebFileType(FiTemp.Name))
                    lvi.SubItems.Add(Microsoft.VisualBasic.Format(FiTemp.CreationTime, "dd/MM/yy - HH:mm"))
                    ' A zero-length file shows an empty size cell under this format.
                    lvi.SubItems.Add(Microsoft.VisualBasic.Format(FiTemp.Length, "#,###"))

                    FileTitle = FiTemp.Name 'Used as a marker from the ftp file
                    ' Each entry in FtpDataFile is one flag letter followed by the file name, so
                    ' the flag is the character just before the name in its own entry.
                    n = FtpDataEntryPos(FileTitle)
                    FileTitle = Mid(FtpDataFile, n - 1, 1)

                    Select Case n
                        Case > 0
                            ' Only "S" ticks a file here, whereas Rebuild_LocalList treats only
                            ' "N" as unticked.
                            Select Case Mid(FtpDataFile, n - 1, 1)
                                Case "S" : lvi.Checked = True : lvi.ForeColor = Color.Navy
                                Case Else : lvi.Checked = False : lvi.ForeColor = Color.DarkRed
                            End Select
                        ' A name missing from the data text is added as an upload and ticked.
                        Case Else
                            'If FileName not in ftp file, then add it 
                            'Add it here so that when the thread triggers for the server-side then it will look for it (Listview does we do a thread)
                            If FtpDataFile.EndsWith(vbNewLine) Then
                                FtpDataFile = (FtpDataFile) & "S" & FiTemp.Name
                            Else : FtpDataFile = (FtpDataFile) & vbCrLf & "S" & FiTemp.Name
                            End If
                            lvi.Checked = True
                    End Select
                Next
            Catch ex As Exception
                Lab_EmptyLocalFolder.Visible = True
                Lab_EmptyLocalFolder.Refresh()
            End Try

            If Lstv_LocalFiles.Items.Count > 0 Then
                Lab_EmptyLocalFolder.Visible = False
                Lab_EmptyLocalFolder.Refresh()
            End If

            'Check to see if there are files referred to in the data file but which no-longer exists
            o = InStr(FtpDataFile, "#UploadInfoStarts#") + 20
            Do
                m = InStr(o, FtpDataFile, vbCrLf) 'Look for a linefeed
                If m > o Then 'so probable a filename between 'o' and 'm'
                    ' The flag letter at o is skipped. For a line "Sres.htm" starting at o, m is
                    ' o+8 and this yields "res.htm".
                    FileTitle = Mid(FtpDataFile, o + 1, m - o - 1)

                    If My.Computer.FileSystem.FileExists(SourcePlace & "/" & FileTitle) = False Then
                        ' Keeps everything before the flag letter and everything after this line's
                        ' CR and LF, so the whole entry is dropped.
                        TempString2 = Microsoft.VisualBasic.Left(FtpDataFile, o - 1)
                        TempString3 = Microsoft.VisualBasic.Right(FtpDataFile, Len(FtpDataFile) - m - 1)
                        FtpDataFile = TempString2 & TempString3
                        TempBoolean = True 'signal that the datafile was amended
                        m = o - 2 'the next entry now starts at o
                    End If
                End If
                o = m + 2
            Loop While m > 0

            TempString3 = FtpDataFile 'Copy the data to a string prior to refresh
            ' GetFTPdataFile replaces FtpDataFile with the stored copy. The in-memory text kept in
            ' TempString3 is written back whenever it was amended or differs from what was read.
            GetFTPdataFile() 'Read if a ftpdataX file exists - converts to FtpDataFile
            If (TempBoolean = True Or FtpDataFile <> TempString3) Then
                FtpDataFile = TempString3
                StoreFTPdataFile()
            End If
        Else
            Lab_EmptyLocalFolder.Text = "The Web Store Folder is not set ..." : Lab_EmptyLocalFolder.BackColor = Color.MistyRose
        End If

        Lstv_LocalFiles.EndUpdate()
        Menu_SortIntBlueToTop_Click(sender, e) 'Sort the Listview
        Lstv_LocalFiles.Refresh()
        ' Avoid must be cleared first, because IntFileByteCounts returns at once while it is set.
        Avoid = False
        'Now continue to list remote files
        IntFileByteCounts()
    End Sub
    ''' <summary>
    ''' Totals follow the row colour, not the tick. Navy rows count as ticked and any other colour
    ''' as unticked.
    ''' </summary>
    Private Sub IntFileByteCounts() 'Byte counters for Local files
        Dim IcheckKbytes As Integer, IuncheckKbytes As Integer 'Byte size counters
        Dim IcheckedString As String, IuncheckedString As String
        Dim j As Integer
        Dim TempName As String
        Dim TempInfo As IO.FileInfo
        Dim CheckedFiles As Integer = 0, UncheckedFiles As Integer = 0

        If Avoid Then Exit Sub
        IcheckKbytes = 0
        IuncheckKbytes = 0
        For j = 0 To Lstv_LocalFiles.Items.Count - 1
            TempName = SourcePlace & "/" & Lstv_LocalFiles.Items.Item(j).Text
            TempInfo = My.Computer.FileSystem.GetFileInfo(TempName)   'Exclusion list may raise an exception

            If Lstv_LocalFiles.Items.Item(j).ForeColor = Drawing.Color.Navy Then
                Try
                    ' Reading Length throws for a file that no longer exists, and the row is then
                    ' marked as not found.
                    IcheckKbytes += TempInfo.Length
                    CheckedFiles += 1
                Catch ex As Exception
                    Lstv_LocalFiles.Items.Item(j).ForeColor = Color.Black
                    Lstv_LocalFiles.Items.Item(j).Checked = False
                    Lstv_LocalFiles.Items.Item(j).SubItems(1).Text = "File not found!"
                    Lstv_LocalFiles.Items.Item(j).SubItems(2).Text = ""
                    Lstv_LocalFiles.Items.Item(j).SubItems(3).Text = ""
                End Try
            Else
                Try
                    IuncheckKbytes += TempInfo.Length
                    UncheckedFiles += 1
                Catch ex As Exception
                    Lstv_LocalFiles.Items.Item(j).ForeColor = Color.Black
                    Lstv_LocalFiles.Items.Item(j).Checked = False
                    Lstv_LocalFiles.Items.Item(j).SubItems(1).Text = "File not found!"
                    Lstv_LocalFiles.Items.Item(j).SubItems(2).Text = ""
                    Lstv_LocalFiles.Items.Item(j).SubItems(3).Text = ""
                End Try
            End If
        Next

        ' "#,###" renders zero as an empty string, hence the explicit "0". 1234 files show as
        ' "1,234".
        If CheckedFiles > 0 Then IcheckedString = Format(CheckedFiles, "#,###") Else IcheckedString = "0"
        If UncheckedFiles > 0 Then IuncheckedString = Format(UncheckedFiles, "#,###") Else IuncheckedString = "0"

        If IcheckKbytes = 0 Then
            Lab_IntFileDataBlue.Text = IcheckedString & " files  " & "0" & " Kb"
        Else
            ' Bytes become kilobytes with one decimal, so 1536 bytes shows as "1.5 Kb".
            Lab_IntFileDataBlue.Text = IcheckedString & " files  " & Format(IcheckKbytes / 1024, "#,###.0") & " Kb"
        End If

        If IuncheckKbytes = 0 Then
            Lab_IntFileDataRed.Text = IuncheckedString & " files  " & "0" & " Kb"
        Else
            Lab_IntFileDataRed.Text = IuncheckedString & " files  " & Format(IuncheckKbytes / 1024, "#,###.0") & " Kb"
        End If
    End Sub

    Private Sub Rebuild_LocalList(sender As Object, e As EventArgs)
        Dim j As Integer
        Dim n As Integer 'Used to search for a filename
        Dim FileTitle As String
        Dim TempString1 As String

        ' Only rows whose name is found in the data text change. Other rows keep their current
        ' tick and colour.
        Avoid = True
        For j = 0 To Lstv_LocalFiles.Items.Count - 1
            FileTitle = Lstv_LocalFiles.Items.Item(j).Text
            n = FtpDataEntryPos(FileTitle)
            If n > 0 Then
                TempString1 = Mid(FtpDataFile, n - 1, 1)
                Select Case TempString1
                    Case "N" : Lstv_LocalFiles.Items.Item(j).ForeColor = Color.DarkRed : Lstv_LocalFiles.Items.Item(j).Checked = False
                    Case Else : Lstv_LocalFiles.Items.Item(j).ForeColor = Color.Navy : Lstv_LocalFiles.Items.Item(j).Checked = True
                End Select
            End If
        Next
        Avoid = False
    End Sub

    Private Sub Rebuild_RemoteList(sender As Object, e As EventArgs)

        ' Listing needs host, user name and password. If any is empty the server list is left as
        ' it is.
        If ftp_host = "" Or ftp_username = "" Or ftp_password = "" Then
            Lab_TargetFolder.Text = ""
            Exit Sub
        End If

        Lab_ExtFileData.Text = "In progress" : Lab_ExtFileData.Refresh()

        LstV_RemoteFiles.ListViewItemSorter = Nothing
        ' EndUpdate for this list is called in FtpDone once the listing has arrived or failed.
        LstV_RemoteFiles.BeginUpdate()
        While LstV_RemoteFiles.Items.Count > 0
            LstV_RemoteFiles.Items.Item(0).Remove()
        End While
        LstV_RemoteFiles.Refresh()
        My.Application.DoEvents()

        ' The timer polls Trigger on the UI thread every 500 ms. BackgroundThread_1 reports only
        ' through Trigger and MyList.
        Timer_ftp.Interval = 500 : Timer_ftp.Start()
        Lab_EmptyServerFolder.Text = "Connecting ..." : Lab_EmptyServerFolder.Visible = True
        Lab_EmptyServerFolder.Refresh()
        Dim t1 As New Threading.Thread(AddressOf BackgroundThread_1)
        t1.Start()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread. Trigger goes from "" to "Working" to "Dunnit", or to "Failed" on a
    ''' failed connect or any exception. The connection is closed in every case.
    ''' </summary>
    Private Sub BackgroundThread_1()
        ' ConnectFtp takes sender and e, and these placeholders carry no event data.
        Dim sender As Object = New Object()
        Dim e As EventArgs = New EventArgs()
        Trigger = ""
        Try
            MyFtp = New Ftp
            ConnectFtp(sender, e, MyFtp)
            If Not OK Then
                Trigger = "Failed"
            Else
                Trigger = "Working"
                MyList = MyFtp.GetList()
                Trigger = "Dunnit"
            End If
        Catch ex As Exception
            Trigger = "Failed"
        End Try
        MyftpClose(MyFtp)
    End Sub
    Private Sub FtpDone(sender As Object, e As EventArgs) Handles Timer_ftp.Tick
        Dim j As Integer, n As Integer, k As Integer, SizeList As Integer
        Dim TempSize As String
        Dim lvi As ListViewItem
        Select Case Trigger
            ' There is no result yet, so the timer keeps running.
            Case ""
            Case "Working" : Lab_EmptyServerFolder.Text = "Fetching list of files ..." : Lab_EmptyServerFolder.Visible = True
                Lab_EmptyServerFolder.Refresh() : Exit Sub
            Case "Failed"
                Trigger = "" : Timer_ftp.Stop() : LstV_RemoteFiles.EndUpdate()
                Lab_EmptyServerFolder.BackColor = Color.MistyRose : Lab_EmptyServerFolder.Text = "Connection not successful"
                Lab_EmptyServerFolder.Visible = True : Lab_EmptyServerFolder.Refresh() : Exit Sub
            ' Reached on "Dunnit". MyList is assigned before Trigger takes that value.
            Case Else
                Timer_ftp.Stop() : Trigger = ""
                If MyList.Count <= 2 Then 'No files
                    Lab_EmptyServerFolder.Text = "This folder is currently empty ..." : Lab_EmptyServerFolder.Visible = True
                    Lab_EmptyServerFolder.Refresh()
                End If
                SizeList = 0 : j = 0 : k = 0 : TempSize = ""

                LstV_RemoteFiles.ListViewItemSorter = Nothing
                ' Any exception ends the listing. Rows added so far stay, and the totals count
                ' only them.
                Try
                    While j < MyList.Count
                        ' Directories and other non-file entries are skipped and are not counted
                        ' in k or SizeList.
                        If MyList.Item(j).IsFile Then
                            lvi = LstV_RemoteFiles.Items.Add(MyList.Item(j).Name)
                            lvi.SubItems.Add(WebFileType(MyList.Item(j).Name))
                            lvi.SubItems.Add(Format(MyList.Item(j).ModifyDate, "dd/MM/yy - HH:mm"))
                            n = MyList.Item(j).Size
                            Select Case n
                                Case > 0 : lvi.SubItems.Add(Format(MyList.Item(j).Size, "#,###"))
                                Case Else : lvi.SubItems.Add("0")
                            End Select
                            SizeList += n : k += 1
                        End If
                        j += 1
                    End While
                Catch ex As Exception

                End Try
                LstV_RemoteFiles.EndUpdate() : LstV_RemoteFiles.Refresh()
                If SizeList = 0 Then
                    TempSize = "0"
                Else : TempSize = Format(SizeList / 1024, "#,###.0")
                End If
                Lab_ExtFileData.Text = k & " files  " & TempSize & " Kb"
                Lab_EmptyServerFolder.Visible = False

                FileExtName_SortUp = True 'Sort the Listview by FileName prior to sort by filetype
                Menu_SortExtFilename_Click(sender, e)
        End Select
    End Sub

    Private Sub Lstv_FileSelector_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles Lstv_LocalFiles.ItemChecked
        'This procedure is called when a field has it;s state changed, but not the selection change
        '  Used to test if an external file has been markeed to be removed from the list ...
        '  As such the main screen listview to be resorted to put the codenames back in to position

        If Avoid Then Exit Sub

        ' Colour is kept in step with the tick, because the counts and UpdatePendingFiles read the
        ' colour.
        If e.Item.Checked Then
            Lstv_LocalFiles.Items.Item(e.Item.Index).ForeColor = Color.Navy
        Else : Lstv_LocalFiles.Items.Item(e.Item.Index).ForeColor = Color.DarkRed
        End If

        IntFileByteCounts() 'Check the byte index count

        ' Every manual tick change is saved straight away.
        Save_Data(sender, e) 'automatically triggered by a change to the tick box of a file

        IsUpdated = True 'Used for 'Lap Line Totals' screen to indicate that 'save and exit' should be triggered on close
    End Sub

    Private Sub Menu_CheckSelectedItems_Click(sender As Object, e As EventArgs) Handles Menu_CheckSelectedItems.Click
        Dim n As Integer

        Lstv_LocalFiles.BeginUpdate()
        ' Per-item events are suppressed so the data is saved once after the loop. Colours are set
        ' here because the handler does not run.
        Avoid = True
        For n = 0 To Lstv_LocalFiles.Items.Count - 1
            'file name is in Listview.item(n).Text
            If Lstv_LocalFiles.Items.Item(n).Selected Then
                Lstv_LocalFiles.Items.Item(n).Checked = True
                Lstv_LocalFiles.Items.Item(n).ForeColor = Color.Navy
            End If
        Next
        Lstv_LocalFiles.EndUpdate()
        Avoid = False
        IsUpdated = True
        IntFileByteCounts()
        Btn_ClearSelections_Click(sender, e)
        Save_Data(sender, e)
    End Sub
    Private Sub Menu_CheckEveryItem_Click(sender As Object, e As EventArgs) Handles Menu_CheckEveryItem.Click, Ctx_CheckLocalFiles.Click
        Dim n As Integer

        Lstv_LocalFiles.BeginUpdate()
        Avoid = True
        For n = 0 To Lstv_LocalFiles.Items.Count - 1
            'file name is in Listview.item(n).Text
            Lstv_LocalFiles.Items.Item(n).Checked = True
            Lstv_LocalFiles.Items.Item(n).ForeColor = Color.Navy
        Next
        Lstv_LocalFiles.EndUpdate()
        Avoid = False
        IsUpdated = True
        IntFileByteCounts()
        Btn_ClearSelections_Click(sender, e)
        Save_Data(sender, e)
    End Sub
    Private Sub Menu_UncheckSelectedItems_Click(sender As Object, e As EventArgs) Handles Menu_UncheckSelectedItems.Click
        Dim n As Integer

        Lstv_LocalFiles.BeginUpdate()
        Avoid = True
        For n = 0 To Lstv_LocalFiles.Items.Count - 1
            'file name is in Listview.item(n).Text
            If Lstv_LocalFiles.Items.Item(n).Selected Then
                Lstv_LocalFiles.Items.Item(n).Checked = False
                Lstv_LocalFiles.Items.Item(n).ForeColor = Color.DarkRed
            End If
        Next
        Lstv_LocalFiles.EndUpdate()
        Avoid = False
        IsUpdated = True
        IntFileByteCounts()
        Btn_ClearSelections_Click(sender, e)
        Save_Data(sender, e)
    End Sub
    Private Sub Menu_UncheckAllItems_Click(sender As Object, e As EventArgs) Handles Menu_UncheckAllItems.Click, Ctx_UncheckAll.Click
        Dim n As Integer

        Lstv_LocalFiles.BeginUpdate()
        Avoid = True
        For n = 0 To Lstv_LocalFiles.Items.Count - 1
            'file name is in Listview.item(n).Text
            Lstv_LocalFiles.Items.Item(n).Checked = False
            Lstv_LocalFiles.Items.Item(n).ForeColor = Color.DarkRed
        Next
        Lstv_LocalFiles.EndUpdate()
        Avoid = False
        IsUpdated = True
        IntFileByteCounts()
        Btn_ClearSelections_Click(sender, e)
        Save_Data(sender, e)
    End Sub

    Private Sub Menu_UploadSelected_Click(sender As Object, e As EventArgs)
        Dim TempUpload As Boolean = True

        ExplorerUploadRequest = True
        UploadWasCheckedFiles = False

        UpdatePendingFiles(sender, e)
        ' Keeps the tick-based flags so they can be restored after the upload.
        FTPdataFileCopy = FtpDataFile

        'For any selected listview item mark it as 'S' (an upload), for any other mark it as 'N'
        'This differes from the 'upload checked' which will just upload what it finds

        Dim j As Integer, m As Integer
        ' Temporarily marks selected rows "S" and all others "N", so the upload sends exactly the
        ' selection.
        For j = 0 To Lstv_LocalFiles.Items.Count - 1
            m = FtpDataEntryPos(Lstv_LocalFiles.Items.Item(j).Text)
            If m > 0 Then
                Select Case Lstv_LocalFiles.Items.Item(j).Selected
                    Case TempUpload : Mid(FtpDataFile, m - 1, 1) = "S"
                    Case Else : Mid(FtpDataFile, m - 1, 1) = "N"
                End Select
            End If
        Next

        StoreFTPdataFile() 'Save the updated FTPdataFile (on the local hard-disk)

        ' Triggers the FTP_Uploader screen - but requests it to automatically upload an indexed file
        AutoWasTrue = AutoWebUpload
        ' The previous setting is kept in AutoWasTrue and restored after the upload.
        AutoWebUpload = True

        If CopyString = "MainForm" Then
            Frm_WebUploadManager.ShowDialog()
        Else : Frm_WebUploadManager.Btn_ProcessFiles_Click(sender, e)
        End If

        AutoWebUpload = AutoWasTrue

        ' The selection-based flags were on disk only during the upload, and the ticked flags are
        ' written back here.
        FtpDataFile = FTPdataFileCopy 'Reset back to the value obtained earlier
        StoreFTPdataFile()
        GetFtpDataFileInfo("Explore")

        Rebuild_LocalList(sender, e) 'Reload the datafile back into the two listview lists

        FileExtName_SortUp = True
        Rebuild_RemoteList(sender, e)  'Reload the list of files on the server (or empty it)

        Btn_ClearSelections_Click(sender, e)
        ExplorerUploadRequest = False
    End Sub
    Private Sub Menu_UploadChecked_Click(sender As Object, e As EventArgs) Handles Mnu_UploadCheckedLocal.Click, Ctx_UploadCheckedLocal.Click
        Dim FormToShow As Boolean = False

        ' Tells FinaliseFileStatus to leave the data text as it is.
        UploadWasCheckedFiles = True

        UpdatePendingFiles(sender, e) 'Save them as a 'marker' sign (just an ftrand S prefix in the facto file

        'For  any tickedlistview item, It means it is an upload (or 'S' 

        AutoWasTrue = AutoWebUpload

        'This code is here to avoid a crash if the webuploader screen was alredy on the screen, and taskbar
        'avoids the issue of having two concurrent screens of the same type with the auto move to last screen
        For Each TempoForm As Form In Application.OpenForms
            ' Matched by form name. When the uploader is already open it is reused instead of a
            ' second copy being opened.
            If TempoForm.Name.Equals("Frm_WebUploadManager") Then TempoForm.Show() : FormToShow = True : Exit For
        Next

        ' Triggers the FTP_Uploader screen - but requests it to automatically upload any indexed files

        If Not FormToShow Then 'If already loaded, then don't show it in mid-process screen reading
            AutoWebUpload = True
            ExplorerUploadRequest = True
            Frm_WebUploadManager.ShowDialog()
        Else : Frm_WebUploadManager.Btn_ProcessFiles_Click(sender, e)
            ' In this path AutoWebUpload and ExplorerUploadRequest are left unchanged, and the
            ' lists are not reloaded here.
            Exit Sub
        End If
        ResetLocalFilesStatus(sender, e)
        Btn_ClearSelections_Click(sender, e)
    End Sub

    Sub ResetLocalFilesStatus(sender As Object, e As EventArgs) 'sub put here to avoid code error
        'The code here is the recall of the web files
        AutoWebUpload = AutoWasTrue

        GetFtpDataFileInfo("Explore")
        Rebuild_LocalList(sender, e) 'Reload the datafile back into the two listview lists

        IntFileByteCounts() 'Check the byte index count

        FileExtName_SortUp = True
        Rebuild_RemoteList(sender, e)  'Reload the list of files on the server (or empty it)

        ExplorerUploadRequest = False
    End Sub
    Sub FinaliseFileStatus(sender As Object, e As EventArgs) 'sub put here to avoid code error

        Dim TempUpload As Boolean = True
        Dim j As Integer, m As Integer

        'This code has now been changed to ensure that all files uploaded from the Explorer FTP are indexed as uploaded
        'The reasoning for this is that these files are not for distributing results so they can be excluded.
        'It is possible to deselect them using the internet index screen (assuming it is viable to do so)
        'The code here is the recall of the web files

        'This code here is when it is not marked with signposts 
        If UploadWasCheckedFiles = False Then
            ' Relies on FTPdataFileCopy taken in Menu_UploadSelected_Click. The restored ticks are
            ' then overridden to "N" for the selected rows.
            FtpDataFile = FTPdataFileCopy
            'If the file is selected in the list then 'N' in the ftpdataXXXX.txt file
            For j = 0 To Lstv_LocalFiles.Items.Count - 1
                m = FtpDataEntryPos(Lstv_LocalFiles.Items.Item(j).Text)
                Select Case Lstv_LocalFiles.Items.Item(j).Selected
                    Case TempUpload : Mid(FtpDataFile, m - 1, 1) = "N"
                End Select
            Next
            StoreFTPdataFile()
        End If

        GetFtpDataFileInfo("Explore")
        Rebuild_LocalList(sender, e) 'Reload the datafile back into the two listview lists

        FileExtName_SortUp = True
        Rebuild_RemoteList(sender, e)  'Reload the list of files on the server (or empty it)
    End Sub

    Private Sub UpdatePendingFiles(sender As Object, e As EventArgs)
        Dim j As Integer
        Dim m As Integer

        'For any unticked listview items, mark them as 'no'

        For j = 0 To Lstv_LocalFiles.Items.Count - 1
            m = FtpDataEntryPos(Lstv_LocalFiles.Items.Item(j).Text)
            If m > 0 Then
                Select Case Lstv_LocalFiles.Items.Item(j).ForeColor
                    ' Flags follow the row colour: Navy becomes "S", and DarkRed or any other
                    ' colour becomes "N". Names not found in the data text are left out.
                    Case Color.Navy : Mid(FtpDataFile, m - 1, 1) = "S"
                    Case Else : Mid(FtpDataFile, m - 1, 1) = "N"
                End Select
            End If
        Next

        StoreFTPdataFile() 'Save the updated FTPdataFile (on the local hard-disk)

        SaveFTPdatX(sender, e)
    End Sub
    Private Sub SaveFTPdatX(sender As Object, e As EventArgs)
        Dim TempICName As String
        Dim TempInt As Integer
        Dim TempString As String, TempString2 As String

        TempICName = GetX("admin_icfn")
        GetxFlags() 'Get the flags string
        TempInt = Asc(Mid(Flags, 35, 1)) 'the value of the 'ftp-using-char' for upload ID
        ' The 35th character of Flags must be A to Z. "C" gives 67 - 64 = 3 and so "03", and
        ' anything else gives "00".
        If TempInt < Asc("A") Or TempInt > Asc("Z") Then TempInt = 64
        TempString2 = CStr(TempInt - 64).PadLeft(2, "0"c)

        TempString = "FTPdatX_" & ContFileURN & "_" & TempICName & "_" & TempString2 & ".txt"
        'FTPdataX is coded to hold 'files which need to be uploaded' so only files ticked will appear in this file
        File.WriteAllText(DirWork & "/" & TempString, FtpDataFile)
    End Sub

End Class
