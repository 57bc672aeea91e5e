''' <summary>
''' Moves one of nine program folders to a new location: the checked radio button picks the kind,
''' Browse picks the target, and the make-changes button moves the files and records the new
''' setting. IdentifySelectedFolder maps the checked radio to its text box and stores that kind's
''' current path in OldFolderPath. Browse stores the target in NewFolderPath and refuses a folder
''' already shown in another box. MakeChangesReset enables the action button only when a target is
''' given and differs from the current folder. Every top-level file is moved, clashes are asked
''' about, and an abort or failure moves files back through MoveBack; only a finished run reaches
''' ResetFileLocations, which updates the matching global and its tagged line in the pointer file
''' filelocs5.ctx.
''' </summary>
Public Class Frm_FileLocations

    ''' <summary>
    ''' NewFolderPath is the target chosen in Browse, and OldFolderPath is the current folder of the
    ''' checked kind. TxBxName names that kind's box so Browse can skip it when looking for reuse.
    ''' </summary>
    Friend NewFolderPath, OldFolderPath, TxBxName As String
    ''' <summary>
    ''' FilesMoved counts moves in the current run and feeds the progress label.
    ''' </summary>
    Friend FolderIdent, ActionIdent, FilesMoved As Integer
    Friend FileWasRunning As Boolean

    ''' <summary>
    ''' Shared loop variables: IdentifySelectedFolder leaves SelTxtBox on the checked kind's box,
    ''' but Browse's scan later leaves it on the last box it scanned.
    ''' </summary>
    Friend AnyItem As Control
    Friend SelTxtBox As TextBox

    Private Sub Frm_FileLocs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Call LocateForm(Me, Xloc, 70, Yloc, 35)

        NewFolderPath = ""
        SetACROfolders()
        Lab_AllDone.Visible = False
        FolderIdent = 0
        OldFolderPath = ""
        Txt_NewFolder.Text = ""
        Txt_NewFolder.Select(1, 0)
        Btn_MakeChanges.Enabled = False
        Rad_BackupFiles.Checked = True

    End Sub

    Private Sub Frm_FileLocations_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' OldFolderPath is still empty here, so MakeChangesReset only disables the button;
        ' IdentifySelectedFolder then loads the checked kind's current path.
        MakeChangesReset(sender, e)
        IdentifySelectedFolder()

        Call SetTheHeaderStripColours(Me)

        Txt_NewFolder.Select()

    End Sub

    Private Sub SetACROfolders()

        ' Fills the nine boxes from the global folder settings; it runs on load and again after a
        ' move, so the boxes show the updated value.
        Txt_BackupFilesFolder.Text = DirBack
        Txt_ContestCtfFolder.Text = DirCont
        Txt_ContestCtxFolder.Text = DirConx
        Txt_ProcessLogFilesFolder.Text = DirLogN
        Txt_PhotoFilesFolder.Text = DirPhot
        Txt_WorkFilesFolder.Text = DirWork
        Txt_SupportFilesFolder.Text = DirSupp
        Txt_SequenceImageFilesFolder.Text = DirSeqs
        Txt_TempFilesFolder.Text = DirTemp

    End Sub

    Private Sub Btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Browse.Click

        ' The checked kind's current folder becomes the dialog's starting path.
        NewFolderPath = IdentifySelectedFolder()

        ' On Cancel the path stays the current folder. That passes the reuse check below, because
        ' its own box is skipped, and MakeChangesReset then rejects it as the same folder.
        GetNewDirectory(NewFolderPath)

        If NewFolderPath = "" Then Exit Sub
        ' Only a trailing forward slash is trimmed; a trailing backslash is kept.
        If NewFolderPath.EndsWith("/") Then NewFolderPath = Microsoft.VisualBasic.Left(NewFolderPath, Len(NewFolderPath) - 1)

        ' Rejects a target already held by any other Txt_ box in the panel; the checked kind's own
        ' box is skipped.
        For Each AnyItem In Pan_Locations.Controls

            If AnyItem.Name.StartsWith("Txt_") Then
                SelTxtBox = AnyItem

                If SelTxtBox.Name <> TxBxName Then
                    If SelTxtBox.Text = NewFolderPath Then
                        Msg_Text = "Can't re-use the same folders ..."
                        Msg_Text &= "¦This folder is already used for another purpose."
                        Msg_Text &= "¦Please designate a different folder!"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "E"
                        Dim E2 = ShowMessage(Me)
                        Exit Sub
                    End If
                End If

            End If

        Next

        Txt_NewFolder.Text = NewFolderPath
        Btn_MakeChanges.Enabled = True

        ' This disables the button again, then re-enables it only if the new path differs from
        ' OldFolderPath.
        MakeChangesReset(sender, e)
        Exit Sub

    End Sub

    Private Sub GetNewDirectory(ByRef NewDirPath As String)

        ' NewDirPath is ByRef: OK replaces it with the dialog's selection, and any other result
        ' leaves the caller's value as it was.
        Dim FolderBox As New FolderBrowserDialog

        FolderBox.SelectedPath = NewDirPath

        If FolderBox.ShowDialog() = Windows.Forms.DialogResult.OK Then
            NewDirPath = FolderBox.SelectedPath
        Else
            NewDirPath = NewDirPath
        End If

        Exit Sub

    End Sub

    Private Function IdentifySelectedFolder() As String

        Dim S As String
        Dim RadBtn As RadioButton

        ' The first checked Rad control in the panel wins; if none is checked, the fields keep
        ' their old values and the previous OldFolderPath is returned.
        For Each AnyItem In Pan_Locations.Controls
            If AnyItem.Name.StartsWith("Rad") Then   'look through the radio buttons
                RadBtn = AnyItem

                If RadBtn.Checked Then
                    ' Relies on names pairing up: "Rad_BackupFiles" minus "Rad" gives
                    ' "Txt_BackupFilesFolder", and "Rad_ContestFilesCtf" gives "Txt_ContestCtfFolder"
                    ' as the contest boxes drop "Files". Renaming either control breaks this lookup.
                    S = "Txt" & RadBtn.Name.Remove(0, 3).Replace("ContestFiles", "Contest") & "Folder"

                    SelTxtBox = Pan_Locations.Controls(S)
                    TxBxName = SelTxtBox.Name
                    OldFolderPath = SelTxtBox.Text

                    Exit For

                End If
            End If
        Next

        Return OldFolderPath

    End Function

    Private Sub Btn_MakeChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MakeChanges.Click

        Dim MoveFiles As Collections.ObjectModel.ReadOnlyCollection(Of String)
        Dim FileLocation, FileName As String
        Dim WhereSlash As Integer
        Dim OverWriteAllFiles As Boolean = False

        ' NewFolderPath comes from the last Browse, and it must still exist on disk when the move
        ' starts.
        If Not My.Computer.FileSystem.DirectoryExists(NewFolderPath) Then
            Msg_Text = "Folder Not found¦"
            Msg_Text &= "¦The(designated) '" & NewFolderPath & "' DRARATIA folder is not valid!¦ "
            Msg_Text &= "¦Please reset this to a working folder by specifying a target"
            Msg_Text &= "¦location and using the " & Invts & "No file operations ..." & Invts & " option first."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            Dim E2 = ShowMessage(Me)
            Exit Sub
        End If

        ' The kind picked may have changed since Browse, so its folder is read again here.
        IdentifySelectedFolder()
        Application.DoEvents()

        FilesMoved = 0
        Lab_AllDone.Text = FilesMoved & " files moved"
        Lab_AllDone.Visible = True

        ' GetFiles lists only the top level of the old folder, so subfolders and their contents
        ' are not moved.
        MoveFiles = My.Computer.FileSystem.GetFiles(OldFolderPath)

        For Each FileLocation In MoveFiles

            ' Takes the name after the last slash or backslash, for example "C:\A\b.txt": slash at 5,
            ' length 10, Right 5 gives "b.txt".
            WhereSlash = LastSlash(FileLocation)
            FileName = Microsoft.VisualBasic.Right(FileLocation, Len(FileLocation) - WhereSlash)

            Try
                If My.Computer.FileSystem.FileExists(NewFolderPath & "/" & FileName) Then

                    ' Once OverWriteAllFiles is set, later clashes are deleted without asking.
                    If Not OverWriteAllFiles Then
                        Msg_Text = "This file already exists at the destination ..."
                        Msg_Text &= "¦Overwrite existing file in the target destination?¦"
                        Msg_Text &= "¦Filename:  " & FileName
                        Msg_BtnTxt = "Overwrite this file¦Overwrite all files¦No¦Abort"
                        Msg_BtnDlg = "OYNA"
                        Msg_Type = "E"
                        ' The four button labels pair with the letters in Msg_BtnDlg: O deletes
                        ' this clash, Y also sets OverWriteAllFiles, N skips the file, and
                        ' anything else aborts.
                        Select Case ShowMessage(Me)
                            Case Is = "O"
                                My.Computer.FileSystem.DeleteFile(NewFolderPath & "/" & FileName)
                            Case Is = "Y"
                                OverWriteAllFiles = True
                                My.Computer.FileSystem.DeleteFile(NewFolderPath & "/" & FileName)
                            Case Is = "N"
                                ' Blanking the loop variable only marks this file as skipped. The
                                ' file stays in the old folder even though the setting still moves
                                ' to the new one.
                                FileLocation = ""
                            Case Else
                                ' Abort stops the process as a failure below does: files moved so
                                ' far are moved back, and the setting is not changed.
                                MoveBack(MoveFiles)
                                Exit Sub
                        End Select
                    Else
                        My.Computer.FileSystem.DeleteFile(NewFolderPath & "/" & FileName)
                    End If

                End If

                If FileLocation > "" Then   'make sure this file hasn't been skipped
                    FilesMoved += 1
                    My.Computer.FileSystem.MoveFile(FileLocation, NewFolderPath & "/" & FileName)
                    Lab_AllDone.Text = FilesMoved & " files moved"
                    Me.Refresh()
                End If

            Catch ex As Exception

                Msg_Text = "Problem ..."
                Msg_Text &= "¦Can't handle the file: ¦ ¦" & FileName
                Msg_Text &= "¦ ¦The process has been aborted."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "I"
                Msg_Type = "I"
                Dim E2 = ShowMessage(Me)
                ' Files moved before the failure are moved back, and the setting is not changed.
                MoveBack(MoveFiles)
                Exit Sub

            End Try

        Next

        ' Reached only after every file was moved or skipped; the pointer file and globals change
        ' here, and then the boxes are refilled.
        Txt_NewFolder.Text = ""
        ResetFileLocations(NewFolderPath)  'change the main file location settings
        SetACROfolders()

        Call DoSound("ting")
        ' Pauses two seconds on the UI thread so the final count stays visible before the label is
        ' hidden.
        Application.DoEvents() : Threading.Thread.Sleep(2000)

        Lab_AllDone.Visible = False
        Btn_MakeChanges.Enabled = False

        ' Txt_NewFolder is now empty, so the button stays disabled.
        MakeChangesReset(sender, e)

        Exit Sub

    End Sub

    ''' <summary>
    ''' Moves the files of MoveFiles that are no longer in the old folder back from NewFolderPath,
    ''' when a move is aborted or fails partway.
    ''' </summary>
    Private Sub MoveBack(MoveFiles As IEnumerable(Of String))
        ' A file counts as moved when it no longer exists at its original path. Files skipped with
        ' N, or not yet reached, still exist there and are left alone.
        For Each Moved As String In MoveFiles
            If Not My.Computer.FileSystem.FileExists(Moved) Then My.Computer.FileSystem.MoveFile(NewFolderPath & "/" & Mid(Moved, LastSlash(Moved) + 1), Moved)
        Next
    End Sub

    ''' <summary>
    ''' Finds the global that equals OldFolderPath, sets it to the new folder, and then rewrites
    ''' that kind's tagged line in the pointer file.
    ''' </summary>
    Sub ResetFileLocations(ByVal NewDirPath As String)

        ' Without the pointer file nothing is changed, neither the globals nor the file.
        If Not My.Computer.FileSystem.FileExists("c:/aerobatics/filelocs5.ctx") Then
            Msg_Text = "Can't locate 'filelocs5.ctx' ..."
            Msg_Text &= "¦You must have the DRARATIA pointer file 'filelocs5.ctx' in folder 'c:\aerobatics'.¦ "
            Msg_Text &= "¦Replace that folder if necessary, then copy 'filelocs5.ctx' to that location"
            Msg_Text &= "¦from your Program Files folder. If that doesn't work then exit and re-start DRARATIA."
            Msg_Text &= "¦You may have to reset non-standard default folder locations if you have set them up."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "C"
            Dim E2 = ShowMessage(Me)
            Exit Sub
        End If

        Dim NameStr As String = ""

        Try
            Dim S, T As String
            Dim Wa, IntD As Integer

            ' Cases are tried in order, so if two globals held the same path, only the first one
            ' listed is changed. The global changes before the file is read, so a failure below
            ' leaves memory and file disagreeing.
            Select Case OldFolderPath
                Case Is = DirCont
                    NameStr = "<data>"
                    DirCont = NewDirPath
                Case Is = DirConx
                    NameStr = "<datax>"
                    DirConx = NewDirPath
                Case Is = DirLogN
                    NameStr = "<logs>"
                    DirLogN = NewDirPath
                Case Is = DirPhot
                    NameStr = "<photos>"
                    DirPhot = NewDirPath
                Case Is = DirBack
                    NameStr = "<backups>"
                    DirBack = NewDirPath
                Case Is = DirWork
                    NameStr = "<workfiles>"
                    DirWork = NewDirPath
                Case Is = DirSupp
                    NameStr = "<support>"
                    DirSupp = NewDirPath
                Case Is = DirSeqs
                    NameStr = "<sequences>"
                    DirSeqs = NewDirPath
                Case Is = DirTemp
                    NameStr = "<temp>"
                    DirTemp = NewDirPath
            End Select

            S = IO.File.ReadAllText("c:/aerobatics/filelocs5.ctx")

            ' Example: S = "<logs>c:/x" followed by CrLf gives Wa 1, a value starting at 7 and
            ' IntD 11, so T = Mid(S, 7, 11-1-6) = "c:/x". A missing tag (Wa 0), or a tag on a last
            ' line with no CrLf (negative length), throws and lands in the catch.
            Wa = InStr(S, NameStr)
            IntD = InStr(Wa, S, vbCrLf)

            T = Mid(S, Wa + Len(NameStr), IntD - Wa - Len(NameStr))

            ' Only the tag's own line is swapped: "c:/aerobatics/data" is also the start of the
            ' <datax> folder.
            S = S.Replace(NameStr & T, NameStr & NewDirPath)

            ' WriteAllText replaces the whole pointer file with the edited text.
            IO.File.WriteAllText("c:/aerobatics/filelocs5.ctx", S)

        Catch ex As Exception

            Msg_Text = "File access problem ..."
            Msg_Text &= "¦Problem accessing/refiling 'file_locs.ctx' in 'c:\aerobatics'."
            Msg_Text &= "¦Please check this file is present and try again."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "C"
            Msg_Type = "E"
            Dim E2 = ShowMessage(Me)
            Exit Sub

        End Try

        Exit Sub

    End Sub

    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Dim KeyTrap As String = HandleKeyDownResponse(sender, e)

        ' Only the "Help!" result from HandleKeyDownResponse acts here; it opens the help page
        ' named after this form.
        If KeyTrap = "Help!" Then ShowHelpPage(Me.Name.ToString)

        Exit Sub

    End Sub

    Private Sub Pbx_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pbx_Help.Click
        Call ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub Btn_SaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SaveClose.Click
        ' Folder changes are written when a move finishes, so closing only dismisses the form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checked is not tested, so this also runs for the button being unchecked. It retitles the
    ''' prompt, enables Browse and rechecks the action button.
    ''' </summary>
    Private Sub Rad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_BackupFiles.CheckedChanged, _
        Rad_ContestFilesCtf.CheckedChanged, Rad_ProcessLogFiles.CheckedChanged, Rad_PhotoFiles.CheckedChanged, _
            Rad_SupportFiles.CheckedChanged, Rad_TempFiles.CheckedChanged, _
                Rad_WorkFiles.CheckedChanged, Rad_ContestFilesCtx.CheckedChanged, Rad_SequenceImageFiles.CheckedChanged

        Dim ReplacementText As String = ""

        Dim RadBtn As RadioButton
        RadBtn = sender
        Select Case RadBtn.Name
            Case Is = "Rad_BackupFiles"
                ReplacementText = "Backup"
            Case Is = "Rad_ContestFilesCtf"
                ReplacementText = "Contest files (.ctf)"
            Case Is = "Rad_ContestFilesCtx"
                ReplacementText = "Contest files (.ctx)"
            Case Is = "Rad_ProcessLogFiles"
                ReplacementText = "Process logs"
            Case Is = "Rad_PhotoFiles"
                ReplacementText = "Photos"
            Case Is = "Rad_SequenceImageFiles"
                ReplacementText = "Sequence images"
            Case Is = "Rad_SupportFiles"
                ReplacementText = "Support files"
            Case Is = "Rad_WorkFiles"
                ReplacementText = "Work files"
            Case Is = "Rad_TempFiles"
                ReplacementText = "Temporary files"
        End Select

        Lab_ThisFolder.Text = "Browse to specify a new " & ReplacementText & " folder location:"
        Btn_Browse.Enabled = True

        MakeChangesReset(sender, e)

    End Sub

    ''' <summary>
    ''' Wired directly to seven of the radio buttons and also called from Rad_CheckedChanged for all
    ''' nine, so for those seven it runs more than once per change.
    ''' </summary>
    Private Sub MakeChangesReset(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rad_BackupFiles.CheckedChanged, Rad_ContestFilesCtf.CheckedChanged, _
    Rad_ProcessLogFiles.CheckedChanged, Rad_PhotoFiles.CheckedChanged, Rad_SequenceImageFiles.CheckedChanged, Rad_SupportFiles.CheckedChanged, Rad_TempFiles.CheckedChanged

        Dim Boxes As Integer = 0

        Btn_MakeChanges.Enabled = False
        ' Case-insensitive. OldFolderPath is only refreshed by IdentifySelectedFolder, on Shown,
        ' on Browse and on Make the change.
        If OldFolderPath <> Nothing And UCase(OldFolderPath) = UCase(Txt_NewFolder.Text) Then
            Msg_Text = "Not this one ...¦"
            Msg_Text &= "¦You can't use the same folder!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            Dim E2 = ShowMessage(Me)
            Exit Sub
        End If

        ' Any non-empty target that passed the check above enables the button.
        If Txt_NewFolder.Text > "" Then
            Btn_MakeChanges.Enabled = True
        End If

        Exit Sub

    End Sub

End Class
