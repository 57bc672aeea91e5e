Partial Friend Class Frm_MainForm
    Inherits System.Windows.Forms.Form

    Public WithEvents menu_registration_changename As ToolStripMenuItem

#Region "Variables used on multiple subs in this form"
    'CONstestFilename, CnameBare, CpathBare, CnameSfx, are used on many subs in this form. 
    '(The similar variables in other forms are used locally only). 

#End Region

    Private Sub Frm_MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Pan_FirstTimeInfo.Visible = False
        While Frm_ACROsplash.Visible = True
            ' The splash may share this thread (as under Mono), so its timers must be let run.
            Application.DoEvents()
        End While


        ' The form is shown and painted inside Load so that the window is visible during the
        ' slower startup steps that follow.
        Call SetDesktopLocation(60, 15)
        Me.Show()
        Refresh()
        FPrevised = False
        RtClick = False
        SleepTime = 300
        CfNum7ExitOK = True

        Lab_UpdateCheck.Text = ""
        Lab_UpdateCheck.Visible = False
        DraratiaUpdate = "Start"

        DirAppc = My.Application.Info.DirectoryPath
        ConExmCtx = "DRARATIA v5 Example Contest File.ctx"


        '*********  Set values for always-in-use global variables.   *********
        DirTemp = My.Computer.FileSystem.SpecialDirectories.Temp    'used also within DRARATIA_Translate

        'Calling sub to check if a startup contest file is being supplied.
        Call Set_LabStatus()

        'Launching the saved structure here, just so that when the Startup form is opened the 
        'linked structure fields will already be operational.
        Call GetStructureEstablished(sender, e)

        'This sub is the one to call whenever the various flag lists need updating.
        Call MakeFlagLists()

        Call FairPlayFileProb(FPrevised)

        'Update the registry for .pz files if it is not already done.
        Call UpdateForPZ()

        'Run through processes to copy the ftp support file from this update to the \datax folder.
        'This is done initially on any update, allows a safe change to be made public only when
        'is wanted to.
        Call UpdateToFPS2_SupportFile()

        'Checks  the current version of the file ImportKPfile.bat in using \datax, and updates
        'if necessary. If this cant be done it reports problem here. 
        Call UpdateImportKPfile(sender, e)
        ' DirWork is known only once GetStructureEstablished has read filelocs5.ctx.
        Try
            ' A failure to delete this file is ignored so that startup always continues.
            If My.Computer.FileSystem.FileExists(DirWork & "/UpdateInfo.txt") Then
                My.Computer.FileSystem.DeleteFile(DirWork & "/UpdateInfo.txt")
            End If
        Catch ex As Exception
        End Try
        Call StartUpdateCheck(sender, e)
    End Sub


    Private Sub Set_LabStatus()
        ' Any non-empty path counts as an open contest file. An empty path or Nothing shows the
        ' start prompt.
        If ContestFilePath > "" Then
            Lab_Status.Text = "Key details from the Contest File that is now open -"
        Else
            Lab_Status.Text = "Start or Open an DRARATIA Contest File using the File menu ..."
        End If
    End Sub


    Private Sub Btn_InfoClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Pan_FirstTimeInfo.Visible = False
    End Sub

    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Every key is marked handled, including keys not listed below.
        e.Handled = True
        Select Case e.KeyCode
            Case Keys.O
                ' Ctrl+O works only while no contest is shown, which the "-" filename label
                ' indicates. "And" evaluates both sides.
                If e.Modifiers = Keys.Control And Trim(TextFilename.Text) = "-" Then
                    OpenLocalFile_Click(sender, e)
                End If
            Case Keys.F1
                Call ShowHelpPage(Me.Name.ToString)
            Case Keys.F9
                ' The modifiers must match exactly, so Ctrl+Shift+Alt+F9 does nothing.
                If e.Modifiers = (Keys.Shift Or Keys.Control) Then
                    Frm_FtpCredentialsManager.ShowDialog()
                End If
            Case Keys.F10
                If e.Modifiers = (Keys.Shift Or Keys.Control) Then
                    OpenWithHost(DirAppc & "/Ctx File Tokens.pdf")
                End If
            Case Keys.F11
                If e.Modifiers = (Keys.Shift Or Keys.Control) Then
                    If Not TextEventName.Text = "-" Then
                        ' The file is saved first so that Notepad shows the current data. The path
                        ' is quoted because it may contain spaces.
                        Call SaveCtxFile()
                        OpenWithHost(ContestFilePath)
                    End If
                End If
            Case Keys.F12
                If e.Modifiers = (Keys.Shift Or Keys.Control) Then
                    Try
                        Dim a As Integer = 1
                        Dim b As Integer = 0
                        ' VB's "/" always divides as Double, so 1/0 gives Infinity and only the
                        ' conversion to Integer throws, as an overflow; the next lines reword that
                        ' message so it reads as a divide-by-zero.
                        Dim k As Integer = a / b
                    Catch ex As Exception
                        ErrorText = ex.ToString
                        ErrorText = ErrorText.Replace("Arithmetic", "Divide by zero")
                        ' In Msg_Text "¦" starts a new line, so each line of the exception text is
                        ' shown after a blank line as a bulleted item.
                        ErrorText = ErrorText.Replace(vbNewLine, "¦¦  ●")
                        Msg_Text = "This is a simulated software crash ...¦" & ErrorText & "¦¦¦"
                        Msg_Text += "When you clear this message the DRARATIA error handling form will be displayed.¦"
                        Msg_Text += "Close the form to continue normally.¦"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "C"
                        Call ShowMessage(Nothing)
                        ErrorText = ErrorText.Replace("¦¦  ●   ", vbNewLine)
                        Frm_ErrorHandler.ShowDialog()
                    End Try
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This sorts the selected file by extension: a .ctx may be copied into \datax, a .ctf is
    ''' handed to the translator, and anything else clears ContestFilePath.
    ''' </summary>
    Public Sub OpenAnDraratiaFile(sender As Object, e As EventArgs)

        If ContestFilePath = "" Then
            Exit Sub
        End If

        Dim Cn = ContestFilePath

        ' This takes the last four characters, e.g. "Event.ctx" gives ".ctx". The Select below
        ' compares it in lower case, so ".CTX" is treated as ".ctx".
        CnameSfx = Strings.Right(Cn, 4)         'gets file extension alone with period
        CnameBare = GetContestFilename(ContestFilePath)  'gets file name less extension alone

        Dim i = LastSlash(ContestFilePath)      'location of last "\"
        ' ContestFilePath must hold a full path. For example, "C:\A\b.ctx" gives i = 5 and
        ' CpathBare = "C:\A".
        CpathBare = Strings.Left(ContestFilePath, (i - 1))  'path only, no file name 

        Select Case LCase(CnameSfx)
            Case ".ctx"
                'A v5 .ctx format file has been selected. 
                'Check if the file is not in the \datax subfolder, then ask whether to use it in its existing place or
                'move it into the \datax subfolder before using it.
                If Not LCase(IO.Path.GetFullPath(CpathBare)) = LCase(IO.Path.GetFullPath(DirConx)) Then
                    ' The paths are compared in full and in lower case because Windows paths ignore
                    ' case and a file dialog gives the full path of the folder.
                    Msg_Text = "File location?¦"
                    Msg_Text += "¦This contest file is not in your normal DRARATIA ... \datax folder."
                    Msg_Text += "¦Do you want to use the existing location, or move it to \datax ?"
                    ' Captions are separated by "¦" and pair in order with the letters in
                    ' Msg_BtnDlg. ShowMessage returns the chosen letter.
                    Msg_BtnTxt = "Move file into \datax¦Use existing location"
                    Msg_BtnDlg = "YN"
                    Msg_Type = "I"
                    Dim Resp As String = ShowMessage(Me)
                    Select Case Resp
                        Case "Y"    'Have selected to move the file into \datax
                            Try
                                If My.Computer.FileSystem.FileExists(DirConx & "/" & CnameBare & CnameSfx) = True Then
                                    'Have to delete the existing file here.
                                    Msg_Text = "File exists ..."
                                    Msg_Text += "¦There is already a file with this name in"
                                    Msg_Text += "¦your \datax folder."
                                    Msg_BtnTxt = "Overwrite this file¦Abort the operation"
                                    Msg_BtnDlg = "YN"
                                    Msg_Type = "E"
                                    Dim Resp2 As String = ShowMessage(Me)
                                    If Resp2 = "N" Then Exit Sub
                                    ' CopyFile without an overwrite flag throws when the target
                                    ' exists, so the old file is deleted only after the user
                                    ' agrees to overwrite it.
                                    My.Computer.FileSystem.DeleteFile(DirConx & "/" & CnameBare & CnameSfx)
                                End If
                                My.Computer.FileSystem.CopyFile(ContestFilePath, DirConx & "/" & CnameBare & CnameSfx)
                                ' The path switches to \datax only after the copy succeeds. The
                                ' original file stays where it was.
                                ContestFilePath = DirConx & "/" & CnameBare & CnameSfx
                            Catch ex As Exception
                                Msg_Text = "Problem copying file ..."
                                Msg_Text += "¦The file could not be copied to the new location."
                                Msg_BtnTxt = "O"
                                Msg_BtnDlg = "Y"
                                Msg_Type = "E"
                                Call ShowMessage(Me)
                                ContestFilePath = ""
                                Exit Sub
                            End Try
                        ' Any answer other than "Y", including closing the dialog, keeps the file
                        ' where it is.
                        Case Else    'Have selected to use the existing location of the file.
                            ContestFilePath = CpathBare & "/" & CnameBare & CnameSfx
                    End Select
                End If

            Case ".ctf"
                'An older v4 .ctf format file has been selected. Do .ctx translation processes,
                'including for eventual .v4 files and translation of this file. 
                ContestFilePath = CpathBare & "/" & CnameBare & CnameSfx
                Call CtfToCtxManager(sender, e)
                If OK = False Then
                    ContestFilePath = ""
                End If
                ' After a new translation ContestFilePath still ends in ".ctf", and after a
                ' failure it is empty, so loading continues here only when an existing .ctx was
                ' chosen.
                If Not ContestFilePath.EndsWith(".ctx") Then
                    Exit Sub
                End If
            Case Else
                ContestFilePath = ""
                Exit Sub
        End Select

        Call UseThisCtxFile(sender, e)
        Call ContestAdmin(sender, e)
        Call ShowMainFormText()
        Call SetMainMenus_FileOpen(sender, e, True)
        Call ClearRecentFilenames(sender, e)
        Call UpdateRecentFileList(sender, e)
    End Sub

    ''' <summary>
    ''' This loads ContestFilePath once the file exists. On timeout it clears the path, but the
    ''' caller carries on with its next steps anyway.
    ''' </summary>
    Private Sub UseThisCtxFile(sender As Object, e As EventArgs)

        ' The file is checked up to 51 times with 50 sleeps of 250 ms, about 12.5 s, before giving
        ' up. The form does not respond while it waits.
        Dim i = 0
        Do
            If My.Computer.FileSystem.FileExists(ContestFilePath) Then
                Call LoadCtxFile()
                Exit Do
            End If
            i += 1
            If i > 50 Then
                Msg_Text = "File Not found"
                Msg_Text += "¦For some reason DRARATIA has failed to create and read"
                Msg_Text += "¦the version-5 .ctx data file for this event."
                Msg_Text += "¦¦Close the file if necessary and try again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                Call ShowMessage(Me)
                ContestFilePath = ""
                Exit Do
            End If
            System.Threading.Thread.Sleep(250)
        Loop

    End Sub

    Private Sub menu_file_examplecontest_Click(sender As Object, e As EventArgs)
        'As the file is manipulated while working through this it would be useful to be able to cycle in a fresh copy.
        Msg_Text = "Open the DRARATIA v5 Example Contest file ...¦"
        Msg_Text += "You can open the existing version of this test file from \datax, which¦"
        Msg_Text += "you may already have changed during testing, or you can have have a¦"
        Msg_Text += "fresh copy of the file that is bundled with this build of DRARATIA transferred¦"
        Msg_Text += "into the \datax folder and open this instead."
        Msg_BtnTxt = "Open the existing file¦Open a fresh copy of the file"
        Msg_BtnDlg = "YN"
        Msg_Type = "I"
        tx = ShowMessage(Me)
        Select Case tx
            Case "N"
                ' For a fresh copy, the old file is deleted first because CopyFile will not
                ' overwrite. Any other answer opens whatever is already in \datax.
                If My.Computer.FileSystem.FileExists(DirConx & "/DRARATIA v5 Example Contest File.ctx") Then
                    My.Computer.FileSystem.DeleteFile(DirConx & "/DRARATIA v5 Example Contest File.ctx")
                End If
                My.Computer.FileSystem.CopyFile(DirAppc & "/DRARATIA v5 Example Contest File.ctx", DirConx & "/DRARATIA v5 Example Contest File.ctx")
        End Select

        ContestFilePath = DirConx & "/DRARATIA v5 Example Contest File.ctx"
        Call OpenAnDraratiaFile(sender, e)

    End Sub

    ''' <summary>
    ''' This either points ContestFilePath at an existing .ctx in \datax or launches DRARATIA_Translate.
    ''' OK is set to False only when the launch throws.
    ''' </summary>
    Private Sub CtfToCtxManager(sender As Object, e As EventArgs)
        DraratiaCtx = ""
        OK = True
        Dim m = GetContestFilename(ContestFilePath)
        If My.Computer.FileSystem.FileExists(Dirconx & "/" & m & ".ctx") Then
            Ctx_Exists = True
        Else
            Ctx_Exists = False
        End If

        If ContestFilePath > "" And Ctx_Exists = True Then
            Msg_Text = "Contest file management ...¦"
            Msg_Text += "¦The old format .ctf contest file that you have selected -¦"
            Msg_Text += "¦" & ContestFilePath & "¦"
            Msg_Text += "¦has already been converted into v5 DRARATIA .ctx format and"
            Msg_Text += "¦this file is present in your \datax folder.¦"
            Msg_Text += "¦Please select whether to -¦"
            Msg_Text += "¦   1. Open the existing (probably newer) v5 .ctx file, or"
            Msg_Text += "¦   2. Re-translate the original v4 .ctf again¦"
            Msg_Text += "¦Note that option-2 will over-write your existing v5 .ctx"
            Msg_Text += "¦version with previous data that may be different."
            Msg_BtnTxt = "Open existing v5 .ctx file¦Re-translate old v4 file"
            Msg_BtnDlg = "YN"
            Msg_Type = "E"
            Dim Resp As String = ShowMessage(Me)
            Select Case Resp
                Case "Y"
                    ' Choosing the existing file switches the path to .ctx, which lets
                    ' OpenAnDraratiaFile go on to load it.
                    ContestFilePath = DirConx & "/" & m & ".ctx"
                    OK = True
                    Exit Sub
            End Select
        End If

        Dim Runprog As String
        Try
            Runprog = My.Application.Info.DirectoryPath & "/DRARATIA_Translate.exe"
            Dim StartInfo As New ProcessStartInfo(Runprog)
            ' Spaces become "@" so that each of the three paths stays a single space-separated
            ' argument, e.g. "C:\My Files\a.ctf" is passed as "C:\My@Files\a.ctf".
            Dim Cf As String = ContestFilePath.Replace(" ", "@")
            Dim Cx As String = DirConx.Replace(" ", "@")
            Dim Cx2 As String = DirTemp.Replace(" ", "@")
            StartInfo.Arguments = Cf + " " + Cx + " " & Cx2
            StartInfo.UseShellExecute = False
            ' The translator is started without waiting for it. CtxTime is reset to 0 so that
            ' Ctx_Timer counts from zero for this run.
            Call Process.Start(StartInfo)
            CtxTime = 0
            Ctx_Timer.Start()
        Catch ex As Exception
            OK = False
        End Try

    End Sub

End Class
