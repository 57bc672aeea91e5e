' Runs the main form's File menu: it polls for a translated contest file, keeps the recent-files
' list on disk and in the menu, opens, imports or copies contest files, and opens the dialogs
' behind the other File, sequence and registration entries. Recent paths live in the shared
' RecentFileList array, which GetRecentFileNames fills and FileRecentFileList or a direct write to
' recentfiles.txt saves. Slot 1 of that array holds the most recent path. Building the menu always
' clears it first through ClearRecentFilenames, then inserts items at DropDownItems index 5 so
' they sit under their header. Dialogs report back through shared state such as OK,
' ContestFilePath, CopyString and RtClick rather than return values, so each caller reads that
' state right after the dialog closes.
Imports System.IO

Partial Friend Class Frm_MainForm
    Inherits System.Windows.Forms.Form

#Region "Import and recent files sub-section"

    ''' <summary>
    ''' Polls TransMsg.txt in DirTemp on each call. It stops Ctx_Timer and opens the file once the
    ''' DirConx .ctx exists, reports a translation that wrote Failed!, or stops it after 30 calls.
    ''' </summary>
    Private Sub MonitorCtxTranslation(sender As Object, e As System.EventArgs)
        ' Starting empty means a missing status file skips all the checks and just counts as one
        ' more call at the end of the sub.
        Dim TxTranStatus As String = ""
        If My.Computer.FileSystem.FileExists(DirTemp & "/TransMsg.txt") Then
            TxTranStatus = My.Computer.FileSystem.ReadAllText(DirTemp & "/TransMsg.txt")
            ' Both texts are handled alike; any other content, such as a partly written file, also
            ' falls through to the call counter.
            If TxTranStatus = "Exists!" Or TxTranStatus = "Success!" Then
                System.Threading.Thread.Sleep(1000)
                Dim Bpos As Integer
                Bpos = LastSlash(ContestFilePath)
                ' With no slash or backslash Bpos is 0 and the whole string is kept. Example: in
                ' "C:\A\Open.ctf" the last slash or backslash is at position 5, which leaves the right 8
                ' characters, "Open.ctf".
                CnameBare = Microsoft.VisualBasic.Right(ContestFilePath, Len(ContestFilePath) - Bpos)
                CnameBare = CnameBare.Replace(".ctf", ".ctx")
                ' ContestFilePath is rewritten on every call that sees a success status, so from
                ' the second such call on it already points into DirConx, and LastSlash then
                ' yields the same bare name again.
                ContestFilePath = DirConx & "/" & CnameBare
                ' Any exception from the check, delete or open is swallowed, and control drops to
                ' the call counter below.
                Try
                    If My.Computer.FileSystem.FileExists(ContestFilePath) Then
                        Ctx_Timer.Stop()
                        ' Deleting the status file means a later poll or translation can't read
                        ' this result again.
                        File.Delete(DirTemp & "/TransMsg.txt")
                        OpenAnDraratiaFile(sender, e)
                        Exit Sub
                    End If
                Catch ex As Exception
                    'do nothing
                End Try
            ElseIf TxTranStatus = "Failed!" Then
                Ctx_Timer.Stop()
                ' As after a success, the status is deleted so the next translation starts clean.
                File.Delete(DirTemp & "/TransMsg.txt")
                Msg_Text = "File problem ..."
                Msg_Text = Msg_Text & "¦For some reason DRARATIA has failed to create and read"
                Msg_Text = Msg_Text & "¦the version-" & versn & " .ctx data file for this event."
                Msg_Text = Msg_Text & "¦¦Close the file if necessary and try again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                ' The path is cleared so that no later step goes on with the failed file.
                ContestFilePath = ""
                Exit Sub
            End If
        End If
        ' This method only increments CtxTime. Example: on the 29th call with no usable status it
        ' is 29 and the sub returns. On the 30th call it reaches 30, the timer stops and the
        ' timeout message is shown.
        CtxTime += 1
        If CtxTime < 30 Then Exit Sub
        Ctx_Timer.Stop()
        ContestFilePath = ""
        Msg_Text = "File problem ..."
        Msg_Text = Msg_Text & "¦For some reason DRARATIA has failed to create and read"
        Msg_Text = Msg_Text & "¦the version-" & versn & " .ctx data file for this event."
        Msg_Text = Msg_Text & "¦¦Close the file if necessary and try again."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"
        ShowMessage(Me)
    End Sub

    ''' <summary>
    ''' Rewrites recentfiles.txt with ContestFilePath on the first line followed by up to nine other
    ''' non-blank entries, then reloads the array from that file.
    ''' </summary>
    Private Sub UpdateRecentFileList(sender As Object, e As System.EventArgs)
        Dim recentline As String = ""
        GetRecentFileNames(NumRcntFiles)
        Dim i As Integer
        Dim idx As Integer
        For i = 0 To UBound(RecentFileList)
            ' CnameBare must be non-blank because Contains("") is True for every string, which
            ' would blank the whole list.
            If RecentFileList(i) > "" And CnameBare > "" Then
                If RecentFileList(i).Contains(CnameBare) Then
                    If RecentFileList(i).EndsWith(".ctf") Then
                        RecentFileList(i) = RecentFileList(i).Replace("ctf", "ctx")
                    End If
                End If
                ' This is a substring match on the bare name, not on the whole path, so "Open.ctx"
                ' also removes "C:\x\MyOpen.ctx". The open file then appears only once, as the
                ' first line.
                If RecentFileList(i).Contains(CnameBare) Then
                    RecentFileList(i) = ""
                End If
            End If
        Next

        recentline = ContestFilePath & vbCrLf
        ' idx counts the ContestFilePath line as 1, so entries stop being written once idx passes
        ' 10. Example: the ninth kept entry makes idx 10 and is written; the tenth makes it 11 and
        ' is dropped.
        idx = 1
        For i = 0 To UBound(RecentFileList)
            If RecentFileList(i) > "" Then
                idx += 1
                If idx <= 10 Then
                    recentline = recentline & RecentFileList(i) & vbCrLf
                End If
            End If
        Next i
        ' The file is rebuilt whole, one path per line with CRLF endings.
        My.Computer.FileSystem.DeleteFile(DirSupp & "/recentfiles.txt")
        IO.File.WriteAllText(DirSupp & "/recentfiles.txt", recentline)
        ' The list in memory is read back as written, so RecentFileList(1) is the open file.
        GetRecentFileNames(NumRcntFiles)
    End Sub

    ''' <summary>
    ''' Removes the recent-files header and every recent item from the File menu, then puts the
    ''' current path in the tooltip of the close item.
    ''' </summary>
    Sub ClearRecentFilenames(sender As Object, e As System.EventArgs)

regenList:
        OK = True ' cuts looping if this is found to be True below:

        ' Disposing an item shifts the indexes of the items after it, so each pass removes one
        ' item and stops. The GoTo restarts the scan until a full pass finds nothing.
        For i = 0 To menu_file.DropDownItems.Count - 1
            ' Recent items are recognised by their leading space, which BuildRecentFilesMenu gives
            ' them, and the header by its text; any other item starting with a space would be
            ' removed too.
            If menu_file.DropDownItems(i).ToString.Contains("Recently opened") Or menu_file.DropDownItems(i).ToString.StartsWith(" ") Then
                menu_file.DropDownItems(i).Dispose()
                OK = False
                Exit For
            End If
        Next
        If Not OK Then
            GoTo regenList
        End If

        For i = 0 To menu_file.DropDownItems.Count - 1
            ' ToString of a ToolStripItem returns its Text, so the match is on the caption.
            If menu_file.DropDownItems(i).ToString = "Close this contest file" Then
                menu_file.DropDownItems(i).ToolTipText = ContestFilePath
            End If
        Next

    End Sub

    '#### the DropDown items are not seriatim (and insertions change their indexes).
    ' menu_file.DropDownItems(4) is "5. - 0-" & ' "Open or create EMAIL attachments prior to hard copy printing"
    ' menu_file.DropDownItems(5) is the "Recently opened contest files header" if there are recent files
    ' menu_file.DropDownItems(6) is the first recent file listing if there are recent files
    ' ... etc list continues only if there are recent files.

    Sub BuildRecentFilesMenu(sender As Object, e As System.EventArgs)

        Dim m As Integer
        Dim recentline, bname, rightxt As String
        Dim labtext As New System.Windows.Forms.ToolStripMenuItem
        Dim nvr As Boolean

        ' When GetRecentFileNames leaves OK False, no menu is built; CloseDownTimer is started
        ' with a 2.5-second interval instead.
        GetRecentFileNames(NumRcntFiles)
        If OK = False Then
            CloseDownTimer.Interval = 2500
            CloseDownTimer.Start()
            Exit Sub
        End If

        If ContestFilePath = "" Then
            nvr = True
        Else
            nvr = False
        End If

        'clear out old menu items:
        ClearRecentFilenames(sender, e)

        ' Items are inserted at index 5 from the highest number down, so each one pushes the
        ' earlier ones below it, and the header, inserted last at the same index, ends up on top.
        ' Example: with 3 files, item 3 goes in, then 2 above it, then 1, then the header.
        If NumRcntFiles > 0 Then
            For m = NumRcntFiles To 1 Step -1
                If RecentFileList(m) > "" Then
                    Dim newItem As New ToolStripMenuItem
                    ' Numbers below 10 get two leading spaces and 10 or above get one, so the
                    ' captions line up and always start with a space. Example: "  3.   Open.ctx"
                    ' and " 10.   X.ctx".
                    Select Case m
                        Case Is < 10
                            rightxt = "  "
                        Case Else
                            rightxt = " "
                    End Select

                    recentline = RecentFileList(m)
                    ' The shown name is GetContestFilename's result plus the last four characters
                    ' of the path, which keeps an extension such as ".ctx".
                    bname = GetContestFilename(recentline) & Microsoft.VisualBasic.Right(recentline, 4)
                    rightxt += m & ".   " & bname
                    newItem.Text = rightxt
                    menu_file.DropDownItems.Insert(5, newItem)
                    menu_file.DropDownItems(5).Enabled = True
                    ' Both MouseDown handlers run on a press in the order they were added, so
                    ' DidRtClick sets RtClick before OpenRecentFile reads it. MouseUp calls
                    ' OpenRecentFile again.
                    AddHandler newItem.MouseDown, AddressOf Me.DidRtClick
                    AddHandler newItem.MouseDown, AddressOf OpenRecentFile
                    AddHandler newItem.MouseUp, AddressOf OpenRecentFile
                    ' The tooltip shows the full path, because the caption holds only the bare
                    ' name.
                    newItem.ToolTipText = RecentFileList(m)
                    newItem.ForeColor = Color.DarkBlue
                    newItem.Enabled = True
                End If
            Next m
            labtext.Font = FntSansSerif08r
            labtext.Text = "Recently opened contest files - hover to see path"
            labtext.ToolTipText = "Select from a list of recently opened contest files, or" & vbCrLf & "you can Right-Click to remove the file from the list"
            ' The header is disabled so that it acts only as a label and can't be chosen.
            labtext.Enabled = False
            menu_file.DropDownItems.Insert(5, labtext)
        End If

    End Sub

    ''' <summary>
    ''' Asks how to handle a contest file outside the contest folder, imports it through
    ''' ExternalContestFileHandler when asked to, and then resets the File menus.
    ''' </summary>
    Private Sub ImportFile(sender As Object, e As System.EventArgs, Cpath As String)

        '$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$
        '$$$$$ The 'ContestFilePath' variable is not set yet - we should be
        '$$$$$ processing only strings here passed from e.g. Form_Admin (Menu_Admin)
        '$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$
        Do
            Cpath = TxReplace(Cpath, "[1]", "", 1)
            ' "%20" is the URL encoding of a space, so encoded paths become normal file paths.
            Cpath = TxReplace(Cpath, "%20", " ", 1)
        Loop While OK

        Dim BPosn As Integer
        BPosn = LastSlash(Cpath)
        ' FPath is the folder part, without the final separator. Example: in "C:\A\Open.ctf" BPosn
        ' is 5, and Left with length 4 gives "C:\A".
        Dim FPath As String = Microsoft.VisualBasic.Left(Cpath, BPosn - 1)
        Msg_Text = "DRARATIA is opening an 'external' file ..."
        Msg_Text = Msg_Text & "¦You are trying to open the file: ¦ "
        Msg_Text = Msg_Text & "¦     " & Cpath & "¦ "
        Msg_Text = Msg_Text & "¦which is not located in your designated DRARATIA contest files"
        Msg_Text = Msg_Text & "¦folder. Please select an option to proceed."
        ' Each ¦-separated button label pairs with a letter of Msg_BtnDlg, and the result of
        ' ShowMessage is compared against those letters.
        Msg_BtnTxt = "Import and Open it¦Open where it is¦Ignore the file ..."
        Msg_BtnDlg = "YNI"
        Msg_Type = "I"
        ' "N" (open where it is) matches no case and goes straight on to the menu reset without
        ' importing.
        Select Case ShowMessage(Me)
            Case Is = "Y"
                ExternalContestFileHandler(GetContestFilename(Cpath), FPath, "alternate", True)
                ' CextFolder records which contest folder the imported file belongs to, chosen by
                ' the extension.
                If Cpath.EndsWith(".ctf") Then
                    CextFolder = DirCont
                ElseIf Cpath.EndsWith(".ctx") Then
                    CextFolder = DirConx
                End If
            Case Is = "I"
                Exit Sub
        End Select

        ' The menus are reset only while OK is True. OK is then set True again, so a False value
        ' doesn't carry over to the next caller.
        If OK Then
            ClearRecentFilenames(sender, e)
            ValidatexFPSstatus()
            SetMainMenus_FileOpen(sender, e, False)
        End If
        OK = True

    End Sub

    Private Sub OpenRecentFile(Sender As Object, e As System.EventArgs) ' MouseDown, MouseUp (handlers added in the 'BuildRecentFilesMenu' sub)
        Dim PicEventHndlr As New ToolStripMenuItem
        PicEventHndlr = Sender
        ' Mono also raises MouseUp on the item once the press has closed the menu: only the shown item opens.
        If Not PicEventHndlr.Visible Then Exit Sub
        ' The list number is read from the first six characters of the caption. Example: "  3.
        ' Open.ctx" gives "  3.  ", trimmed to "3.", and Val returns 3.
        Dim m As Integer = Val(Trim(Microsoft.VisualBasic.Left(PicEventHndlr.Text, 6)))
        ContestFilePath = RecentFileList(m)
        menu_file.DropDown.Close()  'Close menu before running another application
        ' RtClick was set by DidRtClick on the same mouse press.
        If RtClick Then
            Msg_Text = "Right-Click ..."
            Msg_Text = Msg_Text & "¦Do you want to remove:¦"
            Msg_Text = Msg_Text & Invts & ContestFilePath & Invts
            Msg_Text = Msg_Text & "¦from the list?"
            Msg_BtnTxt = "Yes, remove it¦No, Open it¦Cancel"
            ' "O" (No, Open it) matches no case below, so the code goes on to open the file. "N"
            ' (Cancel) leaves without doing anything.
            Msg_BtnDlg = "YON"
            Msg_Type = "I"
            Select Case ShowMessage(Me)
                Case Is = "Y"
                    DeletePathInList(Sender, e, ContestFilePath)
                    ContestFilePath = ""
                    ClearRecentFilenames(Sender, e)
                    BuildRecentFilesMenu(Sender, e)
                    ' After the rebuild, any recent item that was left disabled is enabled again.
                    For i = 0 To menu_file.DropDownItems.Count - 1
                        If menu_file.DropDownItems(i).ToString.StartsWith(" ") And Not menu_file.DropDownItems(i).Enabled Then
                            menu_file.DropDownItems(i).Enabled = True
                        End If
                    Next
                    Exit Sub
                Case Is = "N"
                    Exit Sub
            End Select
        End If

        ' The path is blank when the list slot for that number held nothing.
        If ContestFilePath = "" Then
            Msg_Text = "Data wrong or lost ..."
            Msg_Text = Msg_Text & "¦The file path is incorrect or missing from the 'Recent Files' list."
            Msg_Text = Msg_Text & "¦Please open the file directly."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        ' .ctf files go straight to OpenAnDraratiaFile, without the existence check or the list
        ' handling below.
        If ContestFilePath.EndsWith(".ctf") Then
            OpenAnDraratiaFile(Sender, e)
            Exit Sub
        End If

        ' Exceptions from the existence check or from LoadCtxFile land in the Catch, which shows a
        ' general message and re-enables the File menu.
        Try
            If Not My.Computer.FileSystem.FileExists(ContestFilePath) Then
                Msg_Text = "File Not found"
                Msg_Text = Msg_Text & "¦DRARATIA can't find:"
                Msg_Text = Msg_Text & "¦¦    " & ContestFilePath & "¦"
                Msg_Text = Msg_Text & "¦at the expected location. It may have been moved or renamed.¦"
                Msg_Text = Msg_Text & "¦Do you want to remove this file from your 'Recent Files' list?"
                Msg_BtnTxt = "Yes - remove it¦No ..."
                Msg_BtnDlg = "YN"
                Msg_Type = "I"
                Select Case ShowMessage(Me)
                    Case Is = "Y"
                        DeletePathInList(Sender, e, ContestFilePath)
                        ContestFilePath = ""
                        ' The menu is rebuilt from the list just rewritten, so the removed entry
                        ' disappears. Answering "N" leaves the list unchanged.
                        BuildRecentFilesMenu(Sender, e)
                    Case Is = "N"
                        Exit Sub
                End Select
                Exit Sub
            End If
            LoadCtxFile()
        Catch
            Msg_Text = "File opening issue ..."
            Msg_Text = Msg_Text & "¦DRARATIA can't open:"
            Msg_Text = Msg_Text & "¦¦    " & ContestFilePath & "¦¦ "
            Msg_Text = Msg_Text & "¦It may already be open in some other application,"
            Msg_Text = Msg_Text & "¦or renamed or moved to a different location."
            Msg_BtnTxt = "OK"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            menu_file.Enabled = True
            Exit Sub
        End Try

        ' These steps run only after a successful load: the path moves to the top of the list,
        ' which is also saved, and the recent items are then removed from the menu.
        ValidatexFPSstatus()
        CtxPathToTopOfList(Sender, e)
        ContestAdmin(Sender, e)
        ClearRecentFilenames(Sender, e)
        RtClick = False
        If m = 7 Then CfNum7ExitOK = False
    End Sub

    'CtxPathToTopOfList: puts path in 'ContestFilePath' at the top of the
    'RecentFileList array then calls the RW routine to write the str() array
    'out to file'
    Sub CtxPathToTopOfList(sender As Object, e As System.EventArgs)
        ' When the path is already first, the list and the file are left untouched.
        If RecentFileList(1) = ContestFilePath Then Exit Sub
        Dim TempList(10) As String
        Dim ptrA, ptrB As Integer
        TempList = RecentFileList.Clone
        ' ReDim without Preserve empties all 11 slots (0 to 10); the old entries survive only in
        ' TempList.
        ReDim RecentFileList(10)
        ptrA = 1
        ptrB = 2
        ' ptrA reads the old slots from 1 and ptrB writes from slot 2. Matches with the current
        ' path are skipped without regard to case, and blank slots are passed over until ptrA
        ' passes 10. Example: old list A, B, C with C current gives C, A, B.
        RecentFileList(1) = Trim(ContestFilePath)
        Do
            If LCase(TempList(ptrA)) = LCase(ContestFilePath) Then
                ptrA += 1
            Else
                If TempList(ptrA) > "" Then
                    RecentFileList(ptrB) = TempList(ptrA)
                    ptrA += 1
                    ptrB += 1
                Else
                    ptrA += 1
                    If ptrA > 10 Then Exit Do
                End If
            End If
            ' At most nine old entries are copied, because slots 2 to 10 are the only free ones.
            If ptrB > 10 Then Exit Do
        Loop
        ' The reordered array is written out, so the new order persists.
        FileRecentFileList()
    End Sub

    'DeletePathInList: reads the recentfilelist.txt file into memory,
    'then writes the array out again but with the current path deleted
    'from it.
    Private Sub DeletePathInList(sender As Object, e As System.EventArgs, TargetFile As String)
        ' The list is reloaded from disk first, so it removes the path from the saved list rather
        ' than from whatever the array held.
        Dim p, i As Integer
        Dim recentline As String
        Dim TempList(10) As String

        '############# - vers-5 code - ############
        GetRecentFileNames(NumRcntFiles)
        '##########################################

        TempList = RecentFileList.Clone
        ReDim RecentFileList(10)
        p = 1
        recentline = ""
        For i = 1 To NumRcntFiles
            ' The comparison trims and lowercases the stored entry but only lowercases TargetFile.
            ' Each match is dropped, and the others move up with no gaps. Example: of 4 entries
            ' with the target second, p ends at 4 and slots 4 to 10 are blanked.
            If LCase(Trim(TempList(i))) <> LCase(TargetFile) Then
                RecentFileList(p) = Trim(TempList(i))
                p += 1
            End If
        Next
        If p <= 10 Then
            For i = p To 10
                RecentFileList(i) = ""
            Next
        End If

        FileRecentFileList()

        ' TempList is shrunk to one slot once the list has been saved.
        ReDim TempList(0)
    End Sub

    'OpenLocalFile_Click: Displays the explorer Form with the local contestfiles folder
    ' loaded and allows the user to select any legacy contest file for conversion.
    Private Sub OpenLocalFile_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        ' The explorer dialog reports its result through OK and puts the chosen path in
        ' CopyString.
        Frm_ContestFileExplore.ShowDialog()
        '##########################################
        If OK Then
            ContestFilePath = CopyString
            OpenAnDraratiaFile(Sender, e)
        End If
        '##########################################
    End Sub

    ''' <summary>
    ''' Only a right press sets RtClick, and any other button clears it, so a normal click after a
    ''' right click opens the file instead of offering removal.
    ''' </summary>
    Private Sub DidRtClick(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                RtClick = True
            Case Else
                RtClick = False
        End Select
    End Sub

#End Region '########################################################################################################

#Region "File menu - control buttons"

    Public Sub menu_file_savecopyas_Click(Sender As Object, e As System.EventArgs)

        Dim Cdlg As New SaveFileDialog
        Try
            ' A folder used earlier for Save As is offered first, otherwise the contest folder.
            If SaveAsFolder > "" Then
                Cdlg.InitialDirectory = SaveAsFolder
            Else
                Cdlg.InitialDirectory = DirConx & "/"
            End If

            Cdlg.Filter = "Contest files (*.ctx)|*.ctx"
            Cdlg.FileName = TextFilename.Text
            Cdlg.RestoreDirectory = False

            ' The dialog reopens until it returns a name that can be used; Cancel or an empty name
            ' leaves without copying.
            Do
                If Cdlg.ShowDialog <> DialogResult.OK Then Exit Sub ' CancelEvent passed by 'Save As' box
                If Cdlg.FileName > "" Then
                    ' Saving under the default ContestName.ctx in DirCont is refused, and the
                    ' dialog reopens.
                    If UCase(Cdlg.FileName) = UCase(DirCont & "/ContestName.ctx") Then
                        Msg_Text = "Warning!"
                        Msg_Text = Msg_Text & "¦You haven't set the Contest Name!"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                    ElseIf UCase(ContestFilePath) = UCase(Cdlg.FileName) Then
                        Msg_Text = "Filename problem ..."
                        Msg_Text = Msg_Text & "¦This is the same filename - please set a different one!"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                    Else
                        ' An existing target file is deleted before the copy. If the delete fails,
                        ' the dialog reopens.
                        If My.Computer.FileSystem.FileExists(Cdlg.FileName) Then
                            Try
                                My.Computer.FileSystem.DeleteFile(Cdlg.FileName)
                                Exit Do
                            Catch ex As Exception
                                Msg_Text = "Filename problem ..."
                                Msg_Text = Msg_Text & "¦Can't overwrite an existing file - please set a different filename!"
                                Msg_BtnTxt = "O"
                                Msg_BtnDlg = "Y"
                                Msg_Type = "I"
                                ShowMessage(Me)
                            End Try
                        Else
                            Exit Do
                        End If
                    End If
                Else
                    Exit Sub
                End If
            Loop

            ' FileCopy copies the open contest file to the chosen name.
            FileCopy(ContestFilePath, Cdlg.FileName)
            Msg_Text = "Confirmation of File Copy ..."
            Msg_Text = Msg_Text & "¦The open contest file has been copied to the new filename:"
            Msg_Text = Msg_Text & "¦   " & Invts & Cdlg.FileName & Invts & "¦ "
            Msg_Text = Msg_Text & "¦Please select which file you want to continue with:"
            Msg_BtnTxt = "Open and use the new file¦Keep using the current file"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            Select Case ShowMessage(Me)
                Case Is = "Y"
                    ContestFilePath = Cdlg.FileName
                Case Is = "N"
                    ' do nothing
            End Select
            ' ContestFilePath is the new file or still the current one, and the chosen file is
            ' reopened in either case.
            OpenAnDraratiaFile(Sender, e)  'opens the selected file (original file if Frm_Msgs=N, else new file)
        Catch ex As Exception
            ContestFilePath = ""
            SetMainMenus_FileOpen(Sender, e, False)
            ClearVars()
            ShowMainFormText()
            Msg_Text = "Contest file closed ..."
            Msg_Text = Msg_Text & "¦A file handling error in the 'Save As' routine has occured."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End Try
    End Sub

    Public Sub menu_file_close_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        menu_results_individualjudgeanalysis.Enabled = True
        menu_results_overalljudgeanalysis.Enabled = True
        ShowMainFormText()
        ClearVars()
        ContestFilePath = ""
        ' FO_Multiple is reset to 100 empty slots (0 to 99).
        ReDim FO_Multiple(99)
        Set_LabStatus()
        ' The recent menu is rebuilt after the path is cleared, so it shows the list again for
        ' choosing a file.
        BuildRecentFilesMenu(Sender, e)
        SetMainMenus_FileOpen(Sender, e, False)
    End Sub

#End Region

#Region "File menu - archived files and help calls"

    Private Sub menu_file_GetArchivedFile_Click(sender As Object, e As System.EventArgs)
        ContestFilePath = ""
        Frm_ContestFilesArchive.ShowDialog()
    End Sub

    Private Sub menu_version5_Click(sender As Object, e As System.EventArgs) Handles menu_version5.Click
        ' The help topic is the form name followed by "1", as "0" is used for the general help
        ' system below.
        ShowHelpPage(Me.Name.ToString & "1")
    End Sub

    Private Sub menu_file_helpsystem_Click(sender As Object, e As EventArgs) Handles menu_help_helpsystem.Click
        ShowHelpPage(Me.Name.ToString & "0")
    End Sub

    Private Sub menu_file_backUp_Click(sender As Object, e As System.EventArgs)
        MakeCtxBackup()
    End Sub

    Private Sub menu_file_readfirst_Click(sender As Object, e As System.EventArgs)
        GetMyPosition(Me)
        Frm_ReadThisFirst.Show()
    End Sub

    Private Sub menu_file_scorersguide_Click(sender As Object, e As System.EventArgs)
        ' Opens the scorers' basic guide PDF through OpenWithHost.
        OpenWithHost("https://www.scoring-guide.example/pdf/Scorers_Basic_Guide.pdf")
    End Sub

    Private Sub menu_file_DotNet_Click(sender As Object, e As System.EventArgs)
        Frm_MsDotNet.ShowDialog()
    End Sub

#End Region

#Region "File menu - Admin calls (no contest file needed)"

    Sub menu_file_change_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        GetMyPosition(Me)
        Frm_ContestFileChange.ShowDialog()
    End Sub

    Sub menu_file_exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Exit is ignored while CfNum7ExitOK is False, which OpenRecentFile sets when it opens
        ' list item 7.
        If CfNum7ExitOK = True Then
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub menu_file_fpfams_Click_1(sender As Object, e As System.EventArgs)
        GetMyPosition(Me)
        Frm_FPS_Criteria.ShowDialog()
    End Sub

    Private Sub menu_file_locations_Click(sender As Object, e As System.EventArgs)
        GetMyPosition(Me)
        Frm_FileLocations.ShowDialog()
    End Sub

    Private Sub menu_file_supfilesdefault_Click(sender As Object, e As System.EventArgs)
        GetMyPosition(Me)
        Frm_SupportFilesRestore.ShowDialog()
    End Sub

    Private Sub menu_file_kpimpexpfile_Click(sender As Object, e As System.EventArgs) Handles menu_file_kpimpexpfile.Click
        Frm_KpFileEditCreate.ShowDialog()
    End Sub

    Private Sub menu_file_usersettings_ClickX(sender As Object, e As System.EventArgs)
        GetMyPosition(Me)
        Frm_UserSettings.ShowDialog()
    End Sub

    Private Sub menu_file_emailcopy_Click(sender As Object, e As EventArgs)
        GetMyPosition(Me)
        Frm_EmailCopyManager.ShowDialog()
    End Sub

#End Region

#Region "File menu - New file - Sequence - FP Sheet - Settings - Teams entry - Scorer and judge entry"

    'Sub menu_file_new_Click:  establishes a name and paths for the contest file to be created.
    '  ContestFilePath is set by Frm_ContestFileNew.
    Public Sub menu_file_new_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs)

        GetMyPosition(Me)
        Frm_ContestFileNew.ShowDialog()
        '##########################################
        If Not OK Then Exit Sub
        If Trim(ContestFilePath) > "" Then
            ' The new path goes to the top of the saved list and the menu is rebuilt before the
            ' settings dialog opens.
            CtxPathToTopOfList(Sender, e)
            BuildRecentFilesMenu(Sender, e)
            Frm_UserSettings.ShowDialog() 'Registers a new contest: adds Contest information to default to all templates

            Set_LabStatus()
            ' ClearRecentFilenames then removes the recent items just built, leaving the close
            ' item's tooltip set to the new path.
            ClearRecentFilenames(Sender, e)
            SetMainMenus_FileOpen(Sender, e, True)
            '##########################################
        End If
    End Sub

    Public Sub menu_sequence_levels_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_sequence_levels.Click
        GetMyPosition(Me)
        Frm_CategorySettings.ShowDialog()
    End Sub

    Public Sub menu_sequence_makenew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_sequence_makenew.Click
        GetMyPosition(Me)
        Frm_SequenceManager.ShowDialog()
    End Sub

    Public Sub menu_sequence_KandP_Click(sender As Object, e As System.EventArgs)
        GetMyPosition(Me)
        Frm_KfactorsAndPenalties.ShowDialog()
    End Sub

    Private Sub menu_sequence_PrintFSS_Click(sender As Object, e As System.EventArgs)
        GetMyPosition(Me)
        Frm_FlightSummarySht.ShowDialog()
    End Sub

    Private Sub menu_sequence_teams_Click_1(sender As Object, e As System.EventArgs)
        GetMyPosition(Me)
        Frm_FlagSetTLAs.ShowDialog()
    End Sub

    Public Sub menu_registration_judges_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_registration_regjudges.Click
        GetMyPosition(Me)
        Frm_JudgeAsstRegister.ShowDialog()
    End Sub

    Private Sub menu_registration_officials_Click(sender As Object, e As System.EventArgs)
        GetMyPosition(Me)
        Frm_JuryRegister.ShowDialog()
        ' DoEvents lets pending messages run so that the Refresh repaints the form with whatever
        ' the dialog changed.
        My.Application.DoEvents()
        Me.Refresh()
    End Sub

    Public Sub menu_registration_personnel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_registration_keypersonnel.Click
        GetMyPosition(Me)
        Frm_KeyPersonnel.ShowDialog()
        My.Application.DoEvents()
        Me.Refresh()
    End Sub

#End Region '################################################################################################

End Class
