Option Explicit On

Imports System.IO

Module Module_Startup
    'Saved 12-08-2023
    '22-08-2022 tidy-up ftp error trapping
    '30-06-2023 add FixImpExpCtxFinalFreestyleP9Error() call

    'Make/check required folder structure on startup

    '============================================================
    Sub GetStructureEstablished(sender As Object, e As EventArgs)

        '01-07-2022 New module style sub

        '---------------------------------------------------------------------------------------------------------
        'Ensure the standard folder structure and a basic worksheet are available and if necessary create them 
        Dim uFolder As String
        ' CreateDirectory also creates the missing parent, so c:\aerobatics appears with its first
        ' subfolder. The first-time panel and help page show only when the root folder was absent.
        If Not My.Computer.FileSystem.DirectoryExists("c:/aerobatics") Then
            Try
                My.Computer.FileSystem.CreateDirectory("c:/aerobatics/backups")
                My.Computer.FileSystem.CreateDirectory("c:/aerobatics/data")
                My.Computer.FileSystem.CreateDirectory("c:/aerobatics/datax")
                My.Computer.FileSystem.CreateDirectory("c:/aerobatics/help")
                My.Computer.FileSystem.CreateDirectory("c:/aerobatics/logs")
                My.Computer.FileSystem.CreateDirectory("c:/aerobatics/photos")
                My.Computer.FileSystem.CreateDirectory("c:/aerobatics/sequences")
                My.Computer.FileSystem.CreateDirectory("c:/aerobatics/support")
                My.Computer.FileSystem.CreateDirectory("c:/aerobatics/temp")
                My.Computer.FileSystem.CreateDirectory("c:/aerobatics/workfiles")
                Frm_MainForm.Pan_FirstTimeInfo.Visible = True
                ShowHelpPage("index")
            Catch ex As Exception
                Frm_MainForm.Show()
                Msg_Text = "Set-up problem ..."
                Msg_Text = Msg_Text & "¦Unable to create the default 'c:\aerobatics' folder¦ "
                Msg_Text = Msg_Text & "¦Please use 'Files > DRARATIA contest file locations' to reset your working folders"
                Msg_Text = Msg_Text & "¦The example contest file " & ConExmCtx & " can be"
                Msg_Text = Msg_Text & "¦found at " & DirAppc
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Nothing)
                Frm_MainForm.Close()
            End Try
        End If

        '----------------------------------------------------------------------------------
        'Ensure the resources required are properly set up in the DRARATIA aerobatics folders
        If Not My.Computer.FileSystem.FileExists("c:/aerobatics/filelocs5.ctx") Then
            ' The copy happens before GetFileLocs so the file is present when that call runs.
            My.Computer.FileSystem.CopyFile(DirAppc & "/filelocs5.ctx", "c:/aerobatics/filelocs5.ctx")
        End If
        GetFileLocs()
        ' The installed source here is civa_actypes.txt, which is saved under the name
        ' draratia_actypes.txt.
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/draratia_actypes.txt") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/civa_actypes.txt", DirSupp & "/draratia_actypes.txt")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/fairplay.ctx") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/fairplay.ctx", DirSupp & "/fairplay.ctx")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/acrodata.txt") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/acrodata.txt", DirSupp & "/acrodata.txt")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/levels.txt") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/levels.txt", DirSupp & "/levels.txt")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/teams.txt") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/teams.txt", DirSupp & "/teams.txt")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/keybd.txt") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/keybd.txt", DirSupp & "/keybd.txt")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/pagelogo.txt") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/pagelogo.txt", DirSupp & "/pagelogo.txt")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/webchampdata.txt") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/webchampdata.txt", DirSupp & "/webchampdata.txt")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/comments.xml") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/comments.xml", DirSupp & "/comments.xml")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/imgfactors.xml") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/imgfactors.xml", DirSupp & "/imgfactors.xml")
        If Not My.Computer.FileSystem.FileExists(DirConx & "/" & ConExmCtx) Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/" & ConExmCtx, DirConx & "/" & ConExmCtx)
        If Not My.Computer.FileSystem.FileExists(DirWork & "/DRARATIA-v501-150.png") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/DRARATIA-v501-150.png", DirWork & "/DRARATIA-v501-150.png")
        ' impexpkp.ctx must be in place before FixImpExpCtxFinalFreestyleP9Error runs below.
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/impexpkp.ctx") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/impexpkp.ctx", DirSupp & "/impexpkp.ctx")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/testfile.txt") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/testfile.txt", DirSupp & "/testfile.txt")
        GetFileLocs()
        'Whilst updating the 'impexpkp.ctx' modify it to overcome a bug in the older version that misnames P9 in Final Freestyle
        FixImpExpCtxFinalFreestyleP9Error()
        'Each time update the 'comments.xml' file ensuring the current version
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/comments.xml") Then
            My.Computer.FileSystem.CopyFile(DirAppc & "/comments.xml", DirSupp & "/comments.xml")
        Else
            Try
                ' CopyFile without the overwrite flag throws if the target exists, so the old copy
                ' is deleted first. A failure is reported and startup carries on with whatever
                ' file is left.
                My.Computer.FileSystem.DeleteFile(DirSupp & "/comments.xml")
                My.Computer.FileSystem.CopyFile(DirAppc & "/comments.xml", DirSupp & "/comments.xml")
            Catch ex As Exception
                Msg_Text = "Update problem ..."
                Msg_Text = Msg_Text & "¦Can't update 'comments'xml' in " & DirSupp & "!"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Nothing)
            End Try
        End If
        'Sometimes the keyboard file ends up with image data - if less than 119 bytes replace it
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/keybd.txt") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/keybd.txt", DirSupp & "/keybd.txt")
        ' Any keybd.txt shorter than 119 bytes, including an empty one, is swapped for the
        ' installed copy. The copy just above guarantees the file exists, which FileLen needs.
        If FileLen(DirSupp & "/keybd.txt") < 119 Then
            My.Computer.FileSystem.DeleteFile(DirSupp & "/keybd.txt")
            My.Computer.FileSystem.CopyFile(DirAppc & "/keybd.txt", DirSupp & "/keybd.txt")
        End If
        If Not My.Computer.FileSystem.FileExists(DirConx & "/" & ConExmCtx) Then _
         My.Computer.FileSystem.CopyFile(DirAppc & "/" & ConExmCtx, DirConx & "/" & ConExmCtx)
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/acrodata.txt") Then _
         My.Computer.FileSystem.CopyFile(DirAppc & "/acrodata.txt", DirSupp & "/acrodata.txt")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/webchampdata.txt") Then _
         My.Computer.FileSystem.CopyFile(DirAppc & "/webchampdata.txt", DirSupp & "/webchampdata.txt")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/imgfactors.xml") Then _
         My.Computer.FileSystem.CopyFile(DirAppc & "/imgfactors.xml", DirSupp & "/imgfactors.xml")
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/draratia_actypes.txt") Then _
 My.Computer.FileSystem.CopyFile(DirAppc & "/draratia_actypes.txt", DirSupp & "/draratia_actypes.txt")
        'Check that the new '*.txt' files are what is expected and ensure that the old formats are replaced
        Dim ftc As String
        If File.Exists(DirSupp & "/teams.txt") Then
            ftc = File.ReadAllText(DirSupp & "/teams.txt")
            ' A file whose text does not begin with "<", including an empty file, is treated as
            ' the old format and replaced by the installed copy.
            If Not ftc.StartsWith("<") Then
                My.Computer.FileSystem.DeleteFile(DirSupp & "/teams.txt")
                My.Computer.FileSystem.CopyFile(DirAppc & "/teams.txt", DirSupp & "/teams.txt")
            End If
        End If
        If File.Exists(DirSupp & "/levels.txt") Then
            ftc = File.ReadAllText(DirSupp & "/levels.txt")
            If Not ftc.StartsWith("<") Then
                My.Computer.FileSystem.DeleteFile(DirSupp & "/levels.txt")
                My.Computer.FileSystem.CopyFile(DirAppc & "/levels.txt", DirSupp & "/levels.txt")
            End If
        End If
        'In case they do not exist build the '*.txt' files
        If Not File.Exists(DirSupp & "/teams.txt") Then MakeNewTeamsDotTxt()
        ' These builders run only when the file is still absent after the copy and replace steps
        ' above.
        If Not File.Exists(DirSupp & "/levels.txt") Then MakeNewLevelsDotCtx()
        If Not File.Exists(DirSupp & "/fairplay.ctx") Then MakeNewFairplayDotCtx()
        ' recentfiles.txt is made before BuildRecentFilesMenu runs at the end of this Sub.
        If Not File.Exists(DirSupp & "/recentfiles.txt") Then MakeNewRecentFilesDotTxt()
        'Ensure the current '*.css' file for the HTML version is available in the 'temp' folder
        If Not File.Exists(DirTemp & "/style1.css") Then My.Computer.FileSystem.CopyFile(DirAppc & "/style1.css", DirTemp & "/style1.css")
        'Also set-up the medal letters
        Medals = {"000", "YYY", "YYN", "YNN", "NNN", "NYY", "NNY", "YNY", "NYN"}
        'Check if working folders are established for the current DRARATIA file
        uFolder = DirBack
        ' Each path is passed through uFolder and written back, so a folder the user picks inside
        ' EnsureFolderExists replaces the stored path. The first argument is the tag name in
        ' filelocs5.ctx.
        EnsureFolderExists("backups", uFolder)
        DirBack = uFolder
        uFolder = DirCont
        EnsureFolderExists("data", uFolder)
        DirCont = uFolder
        uFolder = DirConx
        EnsureFolderExists("datax", uFolder)
        DirConx = uFolder
        uFolder = DirLogN
        EnsureFolderExists("logs", uFolder)
        DirLogN = uFolder
        uFolder = DirPhot
        EnsureFolderExists("photos", uFolder)
        DirPhot = uFolder
        uFolder = DirSupp
        EnsureFolderExists("support", uFolder)
        DirSupp = uFolder
        uFolder = DirSeqs
        EnsureFolderExists("sequences", uFolder)
        DirSeqs = uFolder
        uFolder = DirTemp
        EnsureFolderExists("temp", uFolder)
        DirTemp = uFolder
        uFolder = DirWork
        EnsureFolderExists("workfiles", uFolder)
        DirWork = uFolder

        Frm_MainForm.BuildRecentFilesMenu(sender, e)

        '-------------------------------------------------------------------------
        'Set the mainform characteristics to the conditions required on start up
        'Users start by opening, creating or accessing help files
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, False)

        'Display the version on the mainform
        Frm_MainForm.Lab_ACROver.Text = SoftVer
        '------------------------------------
        'Set-up the global key report variables
        FileDataProb = False

        'Derive the decimal common symbol on the user machine (can't assume it is a 'dot')
        Dc = Mid(1.5, 2, 1)
        'Set-up the rounding figure overrides 
        D0 = "0" & Dc & "0"
        ' The "." in a .NET custom format string stands for the machine's decimal separator, so
        ' "0.0" shows 2.5 as "2,5" on a comma locale. D0, by contrast, is built from Dc, which
        ' takes the second character of 1.5 converted to text, for example "," from "1,5".
        Df1 = "0.0"
        Df2 = "0.00"
        Df3 = "0.000"
        Df4 = "0.0000"
        Df6 = "0.000000"
        Df10 = "0.0000000000"
        Df12 = "0.000000000000"

        'Set-up the default scaling figures
        FPfigs = 2.24
        FPseqs = 1.65

        'the default page setup details
        Pset.PrinterSettings = Frm_MainForm.PageSetupDialog1.PrinterSettings
        ' Margin values are in hundredths of an inch, so 150 is 1.5 inches and 200 is 2 inches.
        ' Where the page settings need an installed printer (Mono) and there is none, start-up carries on.
        Try
            Pset.Margins.Left = 150
            Pset.Margins.Right = 150
            Pset.Margins.Top = 150
            Pset.Margins.Bottom = 200
        Catch ex As Printing.InvalidPrinterException
        End Try
        'set the control for the visual refresh timer
        Frm_MainForm.Ctx_Timer.Interval = 500
        Frm_MainForm.Ctx_Timer.Stop()
    End Sub
    '============================================================
    Sub GetFileLocs()

        'Load the working folder locations from 'c:\aerobatics\filelocs5.ctx', one "<tag>path" line each
        Dim FileLocs As String = File.ReadAllText("c:/aerobatics/filelocs5.ctx")
        DirCont = GetFx("data", FileLocs)
        DirConx = GetFx("datax", FileLocs)
        DirLogN = GetFx("logs", FileLocs)
        DirPhot = GetFx("photos", FileLocs)
        DirBack = GetFx("backups", FileLocs)
        DirWork = GetFx("workfiles", FileLocs)
        DirSupp = GetFx("support", FileLocs)
        DirSeqs = GetFx("sequences", FileLocs)
        DirTemp = GetFx("temp", FileLocs)
    End Sub
    '============================================================
    Sub MakeFlagLists()

        'Fill Flag_TLA() and Flag_Name() from the flag images "{Name}{TLA}16.png" in the application's \flags folder.
        'Entry 0 stays empty: the lists are used from 1.
        ReDim Flag_TLA(0), Flag_Name(0)
        If Not Directory.Exists(DirAppc & "/flags") Then Exit Sub
        Dim FlagFiles() As String = Directory.GetFiles(DirAppc & "/flags", "*16.png")
        Array.Sort(FlagFiles)
        ReDim Flag_TLA(FlagFiles.Length), Flag_Name(FlagFiles.Length)
        For n As Integer = 1 To FlagFiles.Length
            Dim FlagFile As String = Path.GetFileName(FlagFiles(n - 1))
            FlagFile = Left(FlagFile, Len(FlagFile) - 6)     'less "16.png"
            Flag_TLA(n) = Right(FlagFile, 3)
            Flag_Name(n) = Left(FlagFile, Len(FlagFile) - 3)
        Next
    End Sub
    '============================================================
    Sub FairPlayFileProb(ByRef FPrevised As Boolean)

        'FPrevised is set when the \support 'fairplay.ctx' differs from the copy in this build (revised criteria)
        FPrevised = False
        Try
            If File.ReadAllText(DirAppc & "/fairplay.ctx") <> File.ReadAllText(DirSupp & "/fairplay.ctx") Then FPrevised = True
        Catch ex As Exception
            Msg_Text = "Folder missing ..."
            Msg_Text = Msg_Text & "¦Can't find DRARATIA support file '" & DirSupp & "/fairplay.ctx' - please check and re-try!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Nothing)
        End Try
    End Sub
    '============================================================
    Sub UpdateForPZ()

        'Register the '.pz' file type to this program in the user's registry, if it is not already done.
        'The registry is a Windows store: elsewhere there is nothing to update.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub
        Try
            Dim PzKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Classes\.pz")
            If CStr(PzKey.GetValue("")) <> "DRARATIA.pz" Then
                PzKey.SetValue("", "DRARATIA.pz")
                Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Classes\DRARATIA.pz\shell\open\command").SetValue("",
                    Invts & Application.ExecutablePath & Invts & " " & Invts & "%1" & Invts)
            End If
            PzKey.Close()
        Catch ex As Exception
        End Try
    End Sub
    '============================================================
    Sub UpdateToFPS2_SupportFile()

        'A \support 'fairplay.ctx' from before FairPlay System 2 (no <fps2_on> tag) is replaced by the copy in
        'this build; one that already holds FPS2 settings is the user's own and is kept.
        Try
            If Not File.ReadAllText(DirSupp & "/fairplay.ctx").Contains("<fps2_on>") Then
                File.Copy(DirAppc & "/fairplay.ctx", DirSupp & "/fairplay.ctx", True)
            End If
        Catch ex As Exception
            Msg_Text = "Update problem ..."
            Msg_Text = Msg_Text & "¦Can't update 'fairplay.ctx' in " & DirSupp & "!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
        End Try
    End Sub
    '============================================================
    Sub UpdateImportKPfile(sender As Object, e As EventArgs)

        'Keep the \datax 'ImportKPfile.bat' the same as the copy in this build (when the build carries one)
        If Not File.Exists(DirAppc & "/ImportKPfile.bat") Then Exit Sub
        Try
            If Not File.Exists(DirConx & "/ImportKPfile.bat") OrElse
              File.ReadAllText(DirAppc & "/ImportKPfile.bat") <> File.ReadAllText(DirConx & "/ImportKPfile.bat") Then
                File.Copy(DirAppc & "/ImportKPfile.bat", DirConx & "/ImportKPfile.bat", True)
            End If
        Catch ex As Exception
            Msg_Text = "Update problem ..."
            Msg_Text = Msg_Text & "¦Can't update 'ImportKPfile.bat' in " & DirConx & "!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
        End Try
    End Sub
    '============================================================
    Function versn() As String
        'The main version number of this build, e.g. "5"
        Return My.Application.Info.Version.Major.ToString
    End Function
    '============================================================
    Private Sub EnsureFolderExists(FolderName As String, ByRef FolderPath As String)

        'Original taken from Module_Startup 05-03-2021
        'Changed from a Function to a Sub 01-07-2022

        'Purpose - this checks that a folder exists at the given path, and if it doesn't makes it exist

        'Parameter - FolderName is the tag name of the folder in 'filelocs5.ctx'
        'Parameter - FolderPath is the folder path being examined

        'Error routine -
        '    If the folder cannot be created the user is told of the problem and asked to reinstate the folder
        '       by reconnecting the drive in the same place as before and unlocking any file protection.
        '    First, when the question is answered 'yes to try again' a new folder location can be selected;
        '       if none is selected the 'Try to create the folder' is activated again.
        '    Second, if the user does not wish to try again the program exits.

GetFolder:
        'If the required folder is not currently on the disk
        If Not My.Computer.FileSystem.DirectoryExists(FolderPath) Then
            ' Creation failure is handled here rather than passed up, so the caller always gets
            ' back either a usable path or a closed main form.
            Try
                'Try to create it (assuming this cannot be achieved, the exception is sent to the CATCH)
                My.Computer.FileSystem.CreateDirectory(FolderPath)
            Catch ex As Exception
                'If it cannot be created on attempt then State the problem, ask the user to fix it and, if they agree,
                '  give them a chance to try again. If they won't try again, exit the programme.
                Msg_Text = "Folder problem ...¦"
                Msg_Text = Msg_Text & "DRARATIA can't find the designated " & FolderName & " folder which should be at -¦"
                Msg_Text = Msg_Text & "¦   " & FolderPath & "¦"
                Msg_Text = Msg_Text & "¦Please select one of the following options -"
                Msg_Text = Msg_Text & "¦  ●  If this folder was previously on a memory stick that you have since removed,"
                Msg_Text = Msg_Text & "¦      then replace the memory stick in the same location and try again"
                Msg_Text = Msg_Text & "¦  ●  Exit from DRARATIA to restore the folder for this task using your file Explorer,"
                Msg_Text = Msg_Text & "¦      then restart the software and try again."
                Msg_BtnTxt = " Replace the memory stick! ¦ Exit to restore the folder location "
                Msg_BtnDlg = "YN"
                Msg_Type = "C"
                Dim rspn As String = ShowMessage(Nothing)
                ' Only a "Y" reply offers a new location. Any other reply closes the main form and
                ' leaves this Sub without changing FolderPath.
                If rspn = "Y" Then
                    'Propose a new folder location/path
                    Dim FolderBrowser As New FolderBrowserDialog
                    'Set the Pre-selection file path so that users retain the available drive letters (if they want to stay on the supplied drives)
                    FolderBrowser.SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop
                    'Set-up the default path for the Browse Dialog once the control is activated
                    Dim pth As String
                    ' A folder picked in the dialog already exists, so the new path is written to
                    ' filelocs5.ctx without another check.
                    If FolderBrowser.ShowDialog() = DialogResult.OK Then
                        ' A drive root comes back as "D:\" and is trimmed to "D:", so paths built
                        ' later as folder & "\" & name get a single backslash.
                        pth = FolderBrowser.SelectedPath
                        'Ensure it is a usable form For the DRARATIA structure functions
                        '  - trim any backslash
                        '  - (it Then automatically has the filename added)
                        If pth.EndsWith("/") Then pth = Left(pth, Len(pth) - 1)
                        '  - set the revised resource path
                        FolderPath = pth
                        'Record the new location in the 'filelocs5.ctx'
                        Dim insertpoint, segmentdivider As Integer, insertstring, ctsegment1, ctsegment2 As String
                        ctsegment1 = File.ReadAllText("c:/aerobatics/filelocs5.ctx")
                        ' The tag name must appear in the file exactly as passed and its value
                        ' must end at a CRLF. Example: with text "A<data>old" & CRLF & "Z" & CRLF
                        ' (15 chars) and FolderName "data", InStr gives 2 and insertpoint becomes
                        ' 7, the ">".
                        insertpoint = InStr(ctsegment1, "<" & FolderName & ">")
                        insertpoint = insertpoint + (Len(FolderName) + 1)
                        ' Continuing the example, the CRLF after "old" is at 11. The head is
                        ' Mid(1, 7) = "A<data>", and the tail is Mid(11) = CRLF & "Z" & CRLF, so
                        ' the result is "A<data>" & FolderPath & CRLF & "Z" & CRLF.
                        segmentdivider = InStr(insertpoint, ctsegment1, vbCrLf)
                        '  - isolate the previous part of the tag pair segment
                        ctsegment2 = Mid(ctsegment1, 1, insertpoint)
                        '  - isolate the closing part of the tag pair segment
                        insertstring = Mid(ctsegment1, segmentdivider)
                        '  - construct the revised text to add into '.ctx' file
                        ctsegment1 = ctsegment2 & FolderPath & insertstring
                        '  - write the revised string to the '.ctx' file
                        File.WriteAllText("c:/aerobatics/filelocs5.ctx", ctsegment1)
                    Else 'The FolderBrowserDialog failed to select a new folder location
                        ' Cancelling the browser returns to the existence check for the same path,
                        ' so the message repeats until the folder can be created, a folder is
                        ' picked, or the user chooses to exit.
                        GoTo GetFolder
                    End If
                Else 'Respond to the user not currently wishing to provide the folder option
                    Frm_MainForm.Close()
                    Exit Sub
                End If
            End Try
        End If
    End Sub
End Module
