''' <summary>
''' Lets the user edit a contest file's event details and its directors' names, team codes and
''' scorer email, and rename the file. Load calls LoadCtxFile, reads values by key with GetX into
''' the controls, and fills the three team lists from the team_01 to team_40 entries. Every tracked
''' edit sets IsUpdated. The close button validates the filename and required fields, renames linked
''' sequence images and the contest file when the name changes, reloads through Frm_MainForm, then
''' writes the fields back with PutX and SaveCtxFile. FormClosing offers the same save while
''' IsUpdated is still set.
''' </summary>
Friend Class Frm_ContestFileChange
    ''' <summary>
    ''' Set True by any tracked edit and cleared at the end of Load and after a completed save;
    ''' FormIsClosing reads it both to decide whether to prompt and whether to cancel the close.
    ''' </summary>
    Friend IsUpdated As Boolean
    ''' <summary>
    ''' Holds the TextBox that last raised the shared change handler, so its name can be tested.
    ''' </summary>
    Friend Tbox As TextBox
    Private Sub Frm_ContestChange_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        ' The file must be loaded before the GetX calls below, which read keys from the currently
        ' loaded contest data.
        LoadCtxFile()
        Txt_EventName.Text = NameEvent
        Txt_Airfield.Text = GetX("admin_place")
        Txt_MainTrophy.Text = NameMainTrophy
        Txt_DateRange.Text = NameDateRange
        Txt_ClubName.Text = NameClub
        Txt_Sponsors.Text = NameSponsors
        ComboTeamCD.Items.Clear()
        ComboTeamFD.Items.Clear()
        ComboTeamSD.Items.Clear()
        Dim AllCodes = My.Computer.FileSystem.ReadAllText(DirSupp & "/teams.txt")
        Try
            Dim n As Integer
            Dim DraratiaCode As String
            ' Keys are zero-padded to two digits, so n = 7 reads "team_07"; only non-empty trimmed
            ' values are used, cut to their first three characters, and the same list goes into
            ' all three combos.
            For n = 1 To 40
                DraratiaCode = Trim(GetX("team_" & CStr(n).PadLeft(2, "0"c)))
                If DraratiaCode > "" Then
                    ComboTeamCD.Items.Add(Strings.Left(DraratiaCode, 3))
                    ComboTeamFD.Items.Add(Strings.Left(DraratiaCode, 3))
                    ComboTeamSD.Items.Add(Strings.Left(DraratiaCode, 3))
                End If
            Next
            ' The blank entry goes in at index 0 after the loop so an empty team choice is always
            ' first; on any exception each combo is reduced to just that blank entry.
            ComboTeamCD.Items.Insert(0, "   ")
            ComboTeamFD.Items.Insert(0, "   ")
            ComboTeamSD.Items.Insert(0, "   ")
        Catch ex As Exception
            ComboTeamCD.Items.Clear()
            ComboTeamCD.Items.Insert(0, "   ")
            ComboTeamFD.Items.Clear()
            ComboTeamFD.Items.Insert(0, "   ")
            ComboTeamSD.Items.Clear()
            ComboTeamSD.Items.Insert(0, "   ")
        End Try
        Txt_FileName.Text = GetContestFilename(ContestFilePath)
        Dim EventTitle As String = GetX("admin_title")
        Dim FileName As String = GetX("admin_icfn")
        ' The two keys are compared to decide whether to show the stored title or the "unchanged"
        ' note.
        If EventTitle <> FileName Then
            '  ... implies that a previous manual edit of the contest file scoring title has been done
            Lab_OriginalFilename.Text = EventTitle
        Else
            Lab_OriginalFilename.Text = "(unchanged from the Contest Filename above)"
        End If
        Txt_CDnameFirst.Text = GetX("officer_cdname1")
        Txt_CDnameLast.Text = GetX("officer_cdname2")
        Dim TeamID As String = GetX("officer_cdnat")
        ' FindString does a case-insensitive prefix match and returns -1 when nothing matches,
        ' which leaves the combo with no selection.
        ComboTeamCD.SelectedIndex = ComboTeamCD.FindString(TeamID)
        Txt_FDnameFirst.Text = GetX("officer_fdname1")
        Txt_FDnameLast.Text = GetX("officer_fdname2")
        TeamID = GetX("officer_fdnat")
        ComboTeamFD.SelectedIndex = ComboTeamSD.FindString(TeamID)
        Txt_SDnameFirst.Text = GetX("officer_sdname1")
        Txt_SDnameLast.Text = GetX("officer_sdname2")
        TeamID = GetX("officer_sdnat")
        ComboTeamSD.SelectedIndex = ComboTeamSD.FindString(TeamID)
        Txt_SdEmail.Text = GetX("admin_scoreremail")
        SetTheHeaderStripColours(Me)
        ' Setting the Text and SelectedIndex values above raises the change handler, which marks
        ' the form as updated, so the flag is reset here once loading is done.
        IsUpdated = False
        ' Puts the caret at the start of the event name rather than leaving it wherever the loaded
        ' text placed it.
        Txt_EventName.SelectionStart = 0
    End Sub
    Private Sub TextEventName_TextChanged(sender As Object, e As EventArgs) Handles _
                Txt_EventName.TextChanged, Txt_Airfield.TextChanged, Txt_CDnameFirst.TextChanged,
                Txt_MainTrophy.TextChanged, Txt_DateRange.TextChanged, Txt_FileName.TextChanged,
                Txt_ClubName.TextChanged, Txt_Sponsors.TextChanged, Txt_FDnameFirst.TextChanged,
                Txt_SDnameFirst.TextChanged, Txt_CDnameLast.TextChanged, Txt_FDnameLast.TextChanged,
                Txt_SDnameLast.TextChanged, Txt_SdEmail.TextChanged, ComboTeamCD.SelectedIndexChanged, ComboTeamFD.SelectedIndexChanged, ComboTeamSD.SelectedIndexChanged
        Dim WhatAreWeonNow = sender.GetType.ToString
        ' The name-length checks run only for TextBoxes; combo selection changes skip them but
        ' still set IsUpdated below.
        If WhatAreWeonNow.Contains(".TextBox") Then
            Tbox = sender
            ' Characters 5 and 6 of the control name choose the check: "Txt_CDnameFirst" gives
            ' "CD" and "Txt_ClubName" gives "Cl", while names such as "Txt_EventName" ("Ev") match
            ' no case.
            Select Case Mid(Tbox.Name, 5, 2)
                Case "CD"
                    ' The first and last names are limited to 50 characters together; for example
                    ' 30 + 25 = 55 shows the warning label beside the CD row, plays the sound and
                    ' tints both boxes, while 50 or fewer clears them.
                    If Len(Txt_CDnameFirst.Text) + Len(Txt_CDnameLast.Text) > 50 Then
                        Lab_LongText.Location = New Point(364, 216)
                        Lab_LongText.Visible = True
                        DoSound("wrong")
                        Txt_CDnameFirst.BackColor = Color.Bisque
                        Txt_CDnameLast.BackColor = Color.Bisque
                    Else
                        Txt_CDnameFirst.BackColor = Color.Ivory
                        Txt_CDnameLast.BackColor = Color.Ivory
                        Lab_LongText.Visible = False
                    End If
                Case "FD"
                    If Len(Txt_FDnameFirst.Text) + Len(Txt_FDnameLast.Text) > 50 Then
                        Lab_LongText.Location = New Point(364, 265)
                        Lab_LongText.Visible = True
                        DoSound("wrong")
                        Txt_FDnameFirst.BackColor = Color.Bisque
                        Txt_FDnameLast.BackColor = Color.Bisque
                    Else
                        Txt_FDnameFirst.BackColor = Color.Ivory
                        Txt_FDnameLast.BackColor = Color.Ivory
                        Lab_LongText.Visible = False
                    End If
                Case "SD"
                    If Len(Txt_SDnameFirst.Text) + Len(Txt_SDnameLast.Text) > 50 Then
                        Lab_LongText.Location = New Point(364, 314)
                        Lab_LongText.Visible = True
                        DoSound("wrong")
                        Txt_SDnameFirst.BackColor = Color.Bisque
                        Txt_SDnameLast.BackColor = Color.Bisque
                    Else
                        Txt_SDnameFirst.BackColor = Color.Ivory
                        Txt_SDnameLast.BackColor = Color.Ivory
                        Lab_LongText.Visible = False
                    End If
                Case "Cl"
                    ' The comparison is case-insensitive through UCase, and only the exact
                    ' abbreviation, with nothing else in the box, is expanded to the full club
                    ' name.
                    If UCase(Txt_ClubName.Text) = "BAEA" Then Txt_ClubName.Text = "British Aerobatic Association"
            End Select
        End If
        ' Reached by every handled event, whatever the control or check result.
        IsUpdated = True
    End Sub
    ''' <summary>
    ''' Renames sequence images in DirSeqs whose names end in the current contest name plus ".png"
    ''' so they follow a new contest name. It sets the shared OK flag False when a rename fails, and
    ''' the caller checks that flag before renaming the contest file.
    ''' </summary>
    Private Sub CheckForStoredSeqImgs()
        Dim SeqImgCount As Integer = 0
        Dim n As Integer
        Dim FileName As String
        Dim CurrentCtfCompactName = GetContestFilename(ContestFilePath)
        ' Both names are passed through FixBadChrs so the comparison and the image-name match use
        ' the same compacted form; the two calls differ only in their last flag.
        FixBadChrs(CurrentCtfCompactName, True, True, True)
        Dim NewCtfCompactName = Txt_FileName.Text
        FixBadChrs(NewCtfCompactName, True, True, False)
        ' No image work is needed when the compacted names match.
        If NewCtfCompactName = CurrentCtfCompactName Then Exit Sub
        Dim AllSeqFiles = ""
        Dim OldName As String
        OK = True
        For Each AllSeqFiles In My.Computer.FileSystem.GetFiles(DirSeqs)
            ' The first pass only counts matches, so the user can be told how many files are
            ' involved before anything is renamed.
            If AllSeqFiles.EndsWith(CurrentCtfCompactName & ".png") Then SeqImgCount += 1
        Next

        If SeqImgCount > 0 Then
            Msg_Text = "Linked files query ..."
            Msg_Text += "¦You have " & SeqImgCount & " sequence image files linked to the existing contest filename."
            Msg_Text += "¦DRARATIA must revise all the image filenames to retain linkage with this event.¦"
            Msg_Text += "¦Do you want to update all these image filenames?"
            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "E"
            If ShowMessage(Me) = "Y" Then
                Try
                    For Each AllSeqFiles In My.Computer.FileSystem.GetFiles(DirSeqs)
                        If AllSeqFiles.EndsWith(CurrentCtfCompactName & ".png") Then
                            ' The text after the last slash is the bare file name, which is all
                            ' RenameFile accepts as the new name.
                            n = LastSlash(AllSeqFiles)
                            FileName = Strings.Right(AllSeqFiles, Len(AllSeqFiles) - n)
                            ' Replace changes every occurrence of the current name in the file
                            ' name; for example "Loop_Spring.png" with current "Spring" and new
                            ' "Autumn" becomes "Loop_Autumn.png".
                            OldName = FileName.Replace(CurrentCtfCompactName, NewCtfCompactName)
                            My.Computer.FileSystem.RenameFile(AllSeqFiles, OldName)
                        End If
                    Next
                Catch ex As Exception
                    ' AllSeqFiles still holds the path being processed when the exception was
                    ' raised, so the message names that file; files handled earlier in the loop
                    ' stay renamed.
                    Msg_Text = "Oops ...¦Couldn't change image filename " & AllSeqFiles & "!"
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "I"
                    Msg_Type = "C"
                    ShowMessage(Me)
                    OK = False
                End Try
            End If
        End If
    End Sub
    Private Sub Pbx_Help_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub
    Private Sub CloseExit_Click(sender As Object, e As EventArgs) Handles Btn_CloseExit.Click
        Dim DirPath As String
        Dim FileName1 As String
        Dim CfnString As String
        Dim FileName2 As String
        ' ContestFilePath holds the full path of the open contest file. For example,
        ' "C:\Draratia\Spring.ctx" gives a DirPath of "C:\Draratia\" (with the trailing backslash) and a
        ' FileName1 of "Spring.ctx".
        Dim n As Integer = LastSlash(ContestFilePath)
        DirPath = Strings.Left(ContestFilePath, n)
        ' FileName1 is the current file name including its extension, used later to detect a name
        ' change and to build the source path for the rename.
        FileName1 = Strings.Right(ContestFilePath, Len(ContestFilePath) - n)
        CfnString = DirPath      '  ... set this up to create the new filename + path ... that can then be used for the file rename
        FileName2 = Trim(Txt_FileName.Text)
        If FileName2 = "" Then
            Msg_Text = "Your filename is blank ..."
            Msg_Text += "¦You must set a suitable file-name¦before saving your changes"
            Msg_BtnTxt = " OK "
            Msg_BtnDlg = "I"
            Msg_Type = "C"
            ShowMessage(Me)
            Exit Sub
        End If
        ' InStr is 1-based and returns 0 when there is no dot. For "Spring.ctx" it gives 7,
        ' leaving "Spring". A name with no dot is kept whole, and a name starting with a dot ends
        ' the save with no message.
        n = InStr(FileName2, ".")
        Select Case n
            Case 1
                FileName2 = ""
                Exit Sub
            Case Is > 1
                FileName2 = Strings.Left(FileName2, n - 1)
        End Select
        ' The box is updated before asking, so if the user chooses to go back and edit, the
        ' replaced text stays in the box for that edit.
        If FileName2.Contains("&") Then
            FileName2 = FileName2.Replace("&", "and")
            Txt_FileName.Text = FileName2
            Txt_FileName.Refresh()
            Txt_FileName.Focus()
            Msg_Text = "Filename changed ..."
            Msg_Text += "¦The '&&' in your filename has been changed to 'and' to"
            Msg_Text += "¦prevent later file system and print formatting problems.¦"
            Msg_BtnDlg = "YN"
            Msg_BtnTxt = "That's OK!¦No - go back to edit it"
            Msg_Type = "I"
            If ShowMessage(Me) <> "Y" Then Exit Sub
        End If
        ' The extension is added before the character test, so the name that is checked is the
        ' same one used for the exists test and the rename.
        FileName2 += ".ctx"         '  ... just change the name 
        Dim y = FileName2
        ' FixBadChrs works on a copy, and any difference from the original means a disallowed
        ' character was present.
        FixBadChrs(y, False, False, False)
        If y <> FileName2 Then
            Msg_Text = "Your filename has unacceptable characters in it ...¦"
            Msg_Text += "¦You must not use any of these:  " & BadChrs & "¦" & "Please revise the filename and try again."
            Msg_BtnTxt = " OK "
            Msg_BtnDlg = "I"
            Msg_Type = "C"
            ShowMessage(Me)
            Exit Sub
        End If
        If Txt_EventName.Text = "" Or
            Trim(Txt_Airfield.Text) = "" Or
            Trim(Txt_MainTrophy.Text) = "" Or
            Trim(Txt_DateRange.Text) = "" Or
            Trim(Txt_ClubName.Text) = "" Or
            Trim(Txt_Sponsors.Text) = "" Or
            Trim(Txt_CDnameFirst.Text) = "" Or
            Trim(Txt_SDnameFirst.Text) = "" Or
            Trim(Txt_SdEmail.Text) = "" Then
            ' This check runs only when at least one required field is blank; an "N" answer from
            ' ContestFileInfoTest stops the save, and any other answer carries on with the blanks.
            If ContestFileInfoTest(Txt_MainTrophy.Text, Txt_DateRange.Text, Txt_ClubName.Text, Txt_Sponsors.Text, Txt_CDnameFirst.Text, Txt_SDnameFirst.Text, Txt_SdEmail.Text) = "N" Then
                Exit Sub
            End If
        End If
        ' The comparison is case-sensitive and includes the extension, so a change in letter case
        ' alone counts as a new name.
        If FileName2 <> FileName1 Then
            Dim TestFile = My.Computer.FileSystem.FileExists(CfnString & FileName2)
            If TestFile = True Then
                Msg_Text = "Filename exists ...¦"
                Msg_Text += "¦There is already a contest file with your revised filename."
                Msg_Text += "¦Please revise the filename and try again."
                Msg_BtnTxt = " OK "
                Msg_BtnDlg = "I"
                Msg_Type = "C"
                ShowMessage(Me)
                Exit Sub
            End If
            ' Image files are renamed here, after the blank-field and existing-file checks.
            OK = True
            CheckForStoredSeqImgs()
            If Not OK Then Exit Sub
            Try
                ' RenameFile is given only the new name, so the file stays in the same folder. The
                ' main form then closes the file, the path is set again, and the file is reopened
                ' under its new name.
                My.Computer.FileSystem.RenameFile(CfnString & FileName1, FileName2)
                ContestFilePath = CfnString & FileName2
                RecentFileList(1) = ContestFilePath
                FileRecentFileList()
                GetRecentFileNames(n)
                Frm_MainForm.BuildRecentFilesMenu(sender, e)
                Frm_MainForm.menu_file_close_Click(sender, e)
                ' The path is set again after the main form's close handler and before LoadCtxFile
                ' reads it.
                ContestFilePath = CfnString & FileName2
                LoadCtxFile()
                Frm_MainForm.ContestAdmin(sender, e)
                Frm_MainForm.ClearRecentFilenames(sender, e)

            Catch ex As Exception
                Msg_Text = "File name-change problem!¦"
                Msg_Text += "It has not been possible to change to the new filename as requested."
                Msg_BtnTxt = " OK "
                Msg_BtnDlg = "I"
                Msg_Type = "C"
                ShowMessage(Me)
                ' On failure the original path is restored and the same close-and-reload sequence
                ' reopens the file under its old name before the fields are saved.
                ContestFilePath = CfnString & FileName1
                RecentFileList(1) = ContestFilePath
                FileRecentFileList()
                GetRecentFileNames(n)
                Frm_MainForm.BuildRecentFilesMenu(sender, e)
                Frm_MainForm.menu_file_close_Click(sender, e)
                ContestFilePath = CfnString & FileName1
                LoadCtxFile()
                Frm_MainForm.ContestAdmin(sender, e)
                Frm_MainForm.ClearRecentFilenames(sender, e)
            End Try
        End If
        ' These values are stored in the shared Name variables that other code reads, and under
        ' the same keys that Load read with GetX; the event name is stored under the title key.
        NameEvent = Txt_EventName.Text
        NameAirfield = Txt_Airfield.Text
        NameMainTrophy = Txt_MainTrophy.Text
        NameDateRange = Txt_DateRange.Text
        NameClub = Txt_ClubName.Text
        NameSponsors = Txt_Sponsors.Text
        PutX("admin_title", NameEvent)
        PutX("admin_place", NameAirfield)
        PutX("admin_trophy", NameMainTrophy)
        PutX("admin_dates", NameDateRange)
        PutX("admin_club", NameClub)
        PutX("admin_sponsor", NameSponsors)
        PutX("officer_cdname1", Txt_CDnameFirst.Text)
        PutX("officer_cdname2", Txt_CDnameLast.Text)
        PutX("officer_cdnat", ComboTeamCD.Text)
        PutX("officer_sdname1", Txt_SDnameFirst.Text)
        PutX("officer_sdname2", Txt_SDnameLast.Text)
        PutX("officer_sdnat", ComboTeamSD.Text)
        PutX("officer_fdname1", Txt_FDnameFirst.Text)
        PutX("officer_fdname2", Txt_FDnameLast.Text)
        PutX("officer_fdnat", ComboTeamFD.Text)
        PutX("admin_scoreremail", Txt_SdEmail.Text)
        ' SaveCtxFile writes the values set with PutX above.
        SaveCtxFile()
        Frm_MainForm.ShowMainFormText()
        Frm_MainForm.Refresh()
        ' Cleared before Close so that FormIsClosing, which runs during Close, does not prompt
        ' again.
        IsUpdated = False
        Me.Close()
    End Sub
    Private Sub FormIsClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If IsUpdated = True Then
            ' When the user agrees to save, the close button's full routine runs; if it exits
            ' early on a validation message, IsUpdated stays True and the close is cancelled so
            ' the user can correct the fields.
            If SaveUpdatesYN() Then
                CloseExit_Click(sender, e)
                If IsUpdated = True Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' Reached on every close that is not cancelled, whether or not the user chose to save the
        ' edits; the main-form menus are then reset for an open file.
        SaveCtxFile()
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
    End Sub

End Class
