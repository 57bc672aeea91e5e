Imports System.Drawing
Imports Limilabs.FTP.Client
Imports Project1
Imports Project1.Module_Variables

''' <summary>
''' The FTP jobs against the local server that .ci/ftp.sh starts (127.0.0.1, named in the
''' application folder's ftpserver.txt): the update check, the contest-file archive, the K+P
''' library update and the photo archive.
''' </summary>
Public Class FtpTests

    ''' <summary>Works in a folder of the server, as another user of the archive would.</summary>
    Friend Shared Sub OnServer(folder As String, work As Action(Of Ftp))
        ' The first line is the host and the second the user name; a file with fewer than two
        ' lines throws IndexOutOfRangeException before any connection is tried.
        Dim server() As String = File.ReadAllLines(DirAppc & "/ftpserver.txt")    ' host, user
        ' The Using block disposes the client even when work throws, while the Close call below
        ' runs only after work returns normally.
        Using f As New Ftp
            ' The order is required: FTP accepts a folder change only in a logged-in session, so
            ' ChangeFolder comes after Login.
            f.Connect(server(0)) : f.Login(server(1), "any") : f.ChangeFolder(folder)
            ' work receives a client already inside folder, so the plain file names that callers
            ' pass to Upload, DeleteFile or GetList refer to that folder.
            work(f)
            f.Close()
        End Using
    End Sub

    Friend Shared Sub PutOnServer(folder As String, name As String, content As Byte())
        ' Upload takes a local path, so the bytes go into a new temporary file first; its random
        ' name does not matter because name is used on the server.
        Dim local As String = Path.GetTempFileName()
        File.WriteAllBytes(local, content)
        OnServer(folder, Sub(f) f.Upload(name, local))
    End Sub

    ''' <summary>A 71 x 101 JPEG, the photo the archive tests put on the server.</summary>
    Private Shared Function SmallJpg() As MemoryStream
        ' Assigning to the function name sets the return value; the stream stays open, and callers
        ' use ToArray, which returns every byte whatever the position.
        SmallJpg = New MemoryStream
        ' The bitmap is only needed for encoding and is disposed at once; the stream keeps the
        ' JPEG bytes.
        Using b As New Bitmap(71, 101) : b.Save(SmallJpg, Imaging.ImageFormat.Jpeg) : End Using
    End Function

    Private Shared Sub NewFolders()
        NewWorkDir()
        ' These Module_Variables fields are shared by the whole program, so each test sets them
        ' again; otherwise values left by an earlier test would carry over.
        DirTemp = "c:/aerobatics/temp" : DirConx = "c:/aerobatics/datax" : DirCont = "c:/aerobatics/data"
        DirSupp = "c:/aerobatics/support" : DirWork = "c:/aerobatics/workfiles" : DirPhot = "c:/aerobatics/photos"
        DirBack = "c:/aerobatics/backups" : ConExmCtx = "DRARATIA v5 Example Contest File.ctx"    ' as start-up sets them
        ' CreateDirectory does nothing for a folder that already exists, so repeated runs don't
        ' fail here.
        For Each d In {DirTemp, DirConx, DirCont, DirSupp, DirWork, DirPhot, DirBack} : Directory.CreateDirectory(d) : Next
    End Sub

    Friend Shared Sub Click(c As Control)
        ' OnClick is protected on Control, so reflection raises the Click event directly; this
        ' works for list views, tab controls and check boxes, which have no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Closes what a test opened, so the next test starts the program afresh.</summary>
    Private Shared Sub CloseAll()
        ' ToList copies the collection first, because disposing a form removes it from
        ' Application.OpenForms, which would change the collection while it is being enumerated.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList() : f.Dispose() : Next
        ' Clearing the My.Forms default instances makes the next access create new forms instead
        ' of returning the ones just disposed.
        Project1.My.MyProject.Forms.Frm_MainForm = Nothing
        Project1.My.MyProject.Forms.Frm_GetNewDraratiaBuild = Nothing
    End Sub

    ''' <summary>
    ''' Polls without failing on timeout; the caller's asserts decide the outcome. With 60 seconds
    ''' that is at most about 3000 passes of 20 ms, plus the time DoEvents takes.
    ''' </summary>
    Friend Shared Sub WaitFor(done As Func(Of Boolean), seconds As Integer)
        Dim stopAt As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > stopAt
            ' DoEvents lets timers, queued UI work and background completions that post to the UI
            ' thread run while the test waits.
            Application.DoEvents() : Threading.Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub UpdateCheck_FindsTheNewerInstaller_AndTheUpdateFormFetchesIt()
        NewFolders()
        ' This points the workfiles location at the folder where UpdateInfo.txt is read back at
        ' the end.
        File.WriteAllText("c:/aerobatics/filelocs5.ctx", "<workfiles>c:/aerobatics/workfiles" & vbCrLf)
        ' 200000 bytes with distinct nonzero first and last bytes, so the byte comparison at the
        ' end catches a truncated or shifted download.
        Dim installer As Byte() = New Byte(199999) {}
        installer(0) = 77 : installer(199999) = 90
        PutOnServer("draratia-online/draratia-v5", "DevLog.htm", System.Text.Encoding.ASCII.GetBytes("<html>Changes</html>"))
        PutOnServer("draratia-online/draratia-v5", "DRARATIA_31-12-29_install.exe", installer)
        Dim fetched As String = Path.Combine(Path.GetTempPath(), "DRARATIA_31-12-29_install.exe")
        ' Deleting any earlier copy means the wait below can only succeed on this run's download.
        File.Delete(fetched)
        SoftVer = "DRARATIA Version 5.2 Build: 14/12/26"

        ' The update form opens modally from the check; press its download button, then answer
        ' the message that the installer can't be started here.
        Dim clicker As New Timer With {.Interval = 200}
        ' The handler runs on the UI thread, also inside modal loops; it clicks Install only once
        ' the button is enabled and the form is at full opacity, and it closes any other modal
        ' form with OK.
        AddHandler clicker.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                         Dim u = TryCast(f, Frm_GetNewDraratiaBuild)
                                         If u IsNot Nothing Then
                                             If u.Btn_Install.Enabled And u.Opacity = 1 Then u.Btn_Install.PerformClick()
                                         ElseIf f.Modal Then
                                             ' Setting DialogResult on a modal form closes it and
                                             ' ends its ShowDialog call.
                                             f.DialogResult = DialogResult.OK
                                         End If
                                     Next
                                 End Sub
        ' The timer must be running before the check starts, because the check's modal forms block
        ' that call until they are answered.
        clicker.Start()
        Try
            Module_ftp.StartUpdateReview()            ' what Help > check update does
            ' Both conditions are needed: the file can appear before the update form has finished
            ' and closed.
            WaitFor(Function() File.Exists(fetched) AndAlso Not Application.OpenForms.OfType(Of Frm_GetNewDraratiaBuild).Any(), 60)
        Finally
            clicker.Stop()
            ' Removing the installer in Finally keeps later program starts in other tests from
            ' finding an update, even when this test fails.
            OnServer("draratia-online/draratia-v5", Sub(f) f.DeleteFile("DRARATIA_31-12-29_install.exe"))   ' no update for later starts
        End Try

        Assert.Equal("There is an update", Project1.My.MyProject.Forms.Frm_MainForm.Lab_UpdateCheck.Text)
        ' The expected date is the one carried in the uploaded installer's file name.
        Assert.Equal(New Date(2029, 12, 31), Module_ftp.NewVerDate)
        Assert.Equal("Success", File.ReadAllText("c:/aerobatics/workfiles/UpdateInfo.txt"))
        Assert.Equal(installer, File.ReadAllBytes(fetched))
        CloseAll()
    End Sub

    <Fact>
    Public Sub ContestArchive_ListsDownloadsAndOpensTheFile()
        NewFolders()
        ' The example contest file's bytes are uploaded under another name, so the later byte
        ' comparison proves this download and not a local copy.
        Dim ctx As Byte() = File.ReadAllBytes(DirAppc & "/DRARATIA v5 Example Contest File.ctx")
        PutOnServer("draratia-online/contest_datafiles", "Archive Open.ctx", ctx)
        Using Answer(DialogResult.OK)
            Dim f As New Frm_ContestFilesArchive
            f.Show()
            ' Waits for more than one listed file; First then throws if the uploaded name is still
            ' missing.
            WaitFor(Function() f.LstV_ArchivedFiles.Items.Count > 1, 20)
            Dim item = f.LstV_ArchivedFiles.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Archive Open.ctx")
            item.Selected = True
            ' Setting Selected raises no Click, so the click is raised by hand to reach the list's
            ' click handler.
            Click(f.LstV_ArchivedFiles)                 ' the user's click on the name enables the button
            f.Btn_FetchAndRun.PerformClick()
        End Using
        Assert.Equal(ctx, File.ReadAllBytes(DirConx & "/Archive Open.ctx"))
        Assert.Equal(DirConx & "/Archive Open.ctx", ContestFilePath)       ' and it is the open contest
        CloseAll()
    End Sub

    <Fact>
    Public Sub KpUpdate_ListsTheTitles_AndPutsTheFileInSupport()
        NewFolders()
        ' A header line, two title lines and a fig line; the assertion below expects only the two
        ' title texts in the list.
        Dim kp As String = "<DRARA2026>" & vbCrLf & "<title>Known figures" & vbCrLf & "<fig>1" & vbCrLf & "<title>Spins" & vbCrLf
        PutOnServer("draratia-online/draratia-v5", "impexpkp.ctx", System.Text.Encoding.ASCII.GetBytes(kp))
        Dim f As New Frm_KpImportFileUpdate
        f.Show()
        ' The import button becoming enabled is taken as the sign that the listing has been read.
        WaitFor(Function() f.Btn_ImportFile.Enabled, 20)
        Assert.Equal({"Known figures", "Spins"}, f.LstV_KPdatafile.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        f.Btn_ImportFile.PerformClick()
        ' The whole file must arrive unchanged in DirSupp.
        Assert.Equal(kp, File.ReadAllText(DirSupp & "/impexpkp.ctx"))
    End Sub

    <Fact>
    Public Sub UnreachableServer_GivesTheConnectionMessage()
        NewFolders()
        ' The original server setting is kept so that Finally can restore it, and later tests can
        ' still reach the local server.
        Dim setting As String = DirAppc & "/ftpserver.txt", kept As String = File.ReadAllText(setting)
        Dim shown As String = ""
        Dim reader As New Timer With {.Interval = 150}
        ' Collects the text of every control on each modal Frm_MsgBox, then closes that box with
        ' OK so the code that showed it can go on.
        AddHandler reader.Tick, Sub()
                                    For Each m In Application.OpenForms.OfType(Of Frm_MsgBox).Where(Function(x) x.Modal).ToArray()
                                        shown &= String.Join(" ", m.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                        m.DialogResult = DialogResult.OK
                                    Next
                                End Sub
        Try
            File.WriteAllText(setting, "127.0.0.2" & vbCrLf & "aero" & vbCrLf)    ' nothing listens there
            reader.Start()
            Dim f As New Frm_ContestFilesArchive
            f.Show()
            ' Up to 20 seconds, until at least one message box has been read.
            WaitFor(Function() shown > "", 20)
            f.Close()
        Finally
            reader.Stop()
            File.WriteAllText(setting, kept)
        End Try
        Assert.Contains("Please check your online connection status", shown)
    End Sub

    <Fact>
    Public Sub WrongSubFolder_MessageLeavesOutThePassword()
        NewFolders()
        ' A password text that can't occur by chance, so the last assertion can prove that the
        ' message leaves it out.
        Dim server() As String = File.ReadAllLines(DirAppc & "/ftpserver.txt"), shown As String = "", f As New Ftp
        ftp_host = server(0) : ftp_username = server(1) : ftp_password = "pw-of-aero" : ftp_folder = "no-such-folder"
        ftp_portnum = "0" : ftp_actpsv = "P"
        Dim reader As New Timer With {.Interval = 150}
        AddHandler reader.Tick, Sub()
                                    For Each m In Application.OpenForms.OfType(Of Frm_MsgBox).Where(Function(x) x.Modal).ToArray()
                                        shown &= String.Join(" ", m.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                        m.DialogResult = DialogResult.OK
                                    Next
                                End Sub
        reader.Start()
        ' ConnectFtp is called with event-handler arguments and runs synchronously; the timer
        ' answers its message boxes meanwhile.
        Module_ftp.ConnectFtp(Nothing, EventArgs.Empty, f)
        reader.Stop()
        Assert.Contains("Change to specified sub-folder not successful", shown)
        Assert.DoesNotContain("pw-of-aero", shown)
    End Sub

    ''' <summary>
    ''' Runs once with port text "0" and once with "21".
    ''' </summary>
    <Theory, InlineData("0"), InlineData("21")>
    Public Sub ActiveMode_IsKeptByTheTlsRetry(Port As String)
        NewFolders()
        Dim f As New Ftp
        ' Nothing listens there, so the plain login fails and the TLS retry runs (and fails too).
        ftp_host = "127.0.0.2" : ftp_username = "aero" : ftp_password = "pw" : ftp_folder = "" : ftp_portnum = Port : ftp_actpsv = "A"
        Using Answer(DialogResult.OK)
            Module_ftp.ConnectFtp(Nothing, EventArgs.Empty, f)
        End Using
        ' Both connection attempts fail, and the mode is checked on the client that ConnectFtp
        ' left in f.
        Assert.Equal(FtpMode.Active, f.Mode)            ' f is now the retry's client
    End Sub

    <Fact>
    Public Sub WebChampData_LeavesTheUsersServerSettings()
        NewFolders()
        PutOnServer("draratia-online/draratia-v5", "webchampdata.txt", System.Text.Encoding.ASCII.GetBytes("CIVA " & Today.Year & vbCrLf & "End" & vbCrLf))
        ' Every server setting is given a distinct value, so the last assertion detects any one
        ' that GetWebChampData overwrites.
        ftp_host = "ftp.user.example" : ftp_username = "me" : ftp_password = "pw" : ftp_type = "s" : ftp_portnum = "2121" : ftp_folder = "mine" : ftp_actpsv = "A"
        Using Answer(DialogResult.OK)
            Module_ftp.GetWebChampData()
        End Using
        ' The file's first line is expected in IntDestData(1).
        Assert.Equal("CIVA " & Today.Year, IntDestData(1))
        Assert.Equal({"ftp.user.example", "me", "pw", "s", "2121", "mine", "A"}, {ftp_host, ftp_username, ftp_password, ftp_type, ftp_portnum, ftp_folder, ftp_actpsv})
    End Sub

    <Fact>
    Public Sub WebChampData_AFileWithNoLineBreakIsReadToItsEnd()
        NewFolders()
        ' The same content as above but with no trailing line break.
        PutOnServer("draratia-online/draratia-v5", "webchampdata.txt", System.Text.Encoding.ASCII.GetBytes("CIVA " & Today.Year))
        ' On a thread of its own, so that a read that never ends fails the test.
        Assert.True(EndsInTime(Sub() Module_ftp.GetWebChampData()))
    End Sub

    <Fact>
    Public Sub PhotoArchive_FetchesTheArchiveThumbnails()
        NewFolders()
        Dim jpg = SmallJpg()
        ' The s.jpg name is the thumbnail and b.jpg the full photo, as the upload test's final
        ' check shows.
        Dim baseName As String = NameToHex("jane doe") & "GBR"
        PutOnServer("draratia-online/photo_archive", baseName & "s.jpg", jpg.ToArray())
        PutOnServer("draratia-online/photo_archive", baseName & "b.jpg", jpg.ToArray())
        Dim thumb As String = DirWork & "/photoarchive_thumbs/" & baseName & "s.jpg"
        Module_Startup.MakeFlagLists()                  ' as the program's start does
        Using Answer(DialogResult.OK)
            ' These tests use 0 with Flp_Import and 1 with Flp_Export.
            Dim f As New Frm_PhotoArchive With {.ImpExp_Show = 0}
            f.Show()
            WaitFor(Function() File.Exists(thumb), 30)
            f.Close()
        End Using
        Assert.Equal(jpg.ToArray(), File.ReadAllBytes(thumb))
    End Sub

    <Fact>
    Public Sub PhotoArchive_ThumbnailsKeepComingWhileTheUserSwitchesToExport()
        NewFolders()
        Dim jpg As String = Path.GetTempFileName()
        Using b As New Bitmap(71, 101) : b.Save(jpg, Imaging.ImageFormat.Jpeg) : End Using
        ' 30 names give 60 files, all uploaded in one session from the same local JPEG.
        Dim names = Enumerable.Range(1, 30).Select(Function(i) NameToHex("tab switch " & i) & "GBR").ToList()
        Dim files = names.SelectMany(Function(n) {n & "s.jpg", n & "b.jpg"}).ToList()
        OnServer("draratia-online/photo_archive", Sub(c) files.ForEach(Sub(n) c.Upload(n, jpg)))
        Module_Startup.MakeFlagLists()
        Dim fetched = Function() names.All(Function(n) File.Exists(DirWork & "/photoarchive_thumbs/" & n & "s.jpg"))
        Try
            Using Answer(DialogResult.OK)
                Dim f As New Frm_PhotoArchive With {.ImpExp_Show = 0}
                f.Show()
                ' Switching to the export tab happens right after Show, while the thumbnail
                ' downloads are still running.
                f.Tab_ImpExpPhotos.SelectedIndex = 1
                Click(f.Tab_ImpExpPhotos)               ' while the thumbnails come in
                WaitFor(fetched, 30)
                f.Close()
            End Using
        Finally
            OnServer("draratia-online/photo_archive", Sub(c) files.ForEach(Sub(n) c.DeleteFile(n)))
        End Try
        Assert.True(fetched())
    End Sub

    <Fact>
    Public Sub PhotoArchive_ShowsItsPhotosWhenSomeFullPhotosHaveNoThumbnail()
        NewFolders()
        Dim jpg = SmallJpg()
        ' Three full photos but only one thumbnail, four files in all.
        Dim files = {"has thumbnail", "no thumbnail", "no thumbnail two"}.Select(Function(n) NameToHex(n) & "GBRb.jpg").ToList()
        files.Add(NameToHex("has thumbnail") & "GBRs.jpg")
        For Each n In files : PutOnServer("draratia-online/photo_archive", n, jpg.ToArray()) : Next
        Module_Startup.MakeFlagLists()
        Dim shown As Boolean
        Try
            Using Answer(DialogResult.OK)
                Dim f As New Frm_PhotoArchive With {.ImpExp_Show = 0}
                f.Show()
                ' The search includes child controls, because the check box sits in nested
                ' containers; its name uses the plain name, not the NameToHex form.
                WaitFor(Function() f.Flp_Import.Controls.Find("Chk_has thumbnail", True).Any(), 20)
                ' Checked again because WaitFor does not report whether it timed out.
                shown = f.Flp_Import.Controls.Find("Chk_has thumbnail", True).Any()
                f.Close()
            End Using
        Finally
            OnServer("draratia-online/photo_archive", Sub(c) files.ForEach(Sub(n) c.DeleteFile(n)))
        End Try
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub PhotoArchive_ImportingAPhotoGoneFromTheServerKeepsThePersonsPhoto()
        ' Closes forms left by an earlier test, because this test needs a fresh main form.
        CloseAll()
        NewWorkDir()
        Dim jpg = SmallJpg()
        Dim baseName As String = NameToHex("gone photo") & "GBR"
        PutOnServer("draratia-online/photo_archive", baseName & "s.jpg", jpg.ToArray())
        PutOnServer("draratia-online/photo_archive", baseName & "b.jpg", jpg.ToArray())
        Try
            Using Answer(DialogResult.Yes)
                Dim main = Project1.My.MyProject.Forms.Frm_MainForm
                main.Show()
                main.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
                ' The person already has a photo; its bytes must survive the failed import.
                File.WriteAllBytes(DirPhot & "/John Smith.jpg", jpg.ToArray())
                Dim f As New Frm_PhotoArchive With {.ImpExp_Show = 0}
                f.Show()
                Dim chk = Function() f.Flp_Import.Controls.Find("Chk_gone photo", True).FirstOrDefault()
                WaitFor(Function() chk() IsNot Nothing, 30)
                ' The full photo is deleted only after the form has listed it, so the import's
                ' download is the step that fails.
                OnServer("draratia-online/photo_archive", Sub(c) c.DeleteFile(baseName & "b.jpg"))   ' another user deletes it
                ' The person's row is found by the end of its text; First throws if the example
                ' contest has no such person.
                f.LstV_ArchNames.Items.Cast(Of ListViewItem).First(Function(i) i.Text.EndsWith("John Smith")).Selected = True
                Click(f.LstV_ArchNames)
                Click(chk())
                f.Btn_GetNewPhoto.PerformClick()
                f.Close()
            End Using
        Finally
            OnServer("draratia-online/photo_archive", Sub(c) c.DeleteFile(baseName & "s.jpg"))
        End Try
        Assert.Equal(jpg.ToArray(), File.ReadAllBytes(DirPhot & "/John Smith.jpg"))
    End Sub

    <Fact>
    Public Sub PhotoArchive_UploadsAStoredPhoto()
        CloseAll()
        NewWorkDir()
        Dim name As String, sent As New List(Of String)
        Using Answer(DialogResult.Yes)
            Dim main = Project1.My.MyProject.Forms.Frm_MainForm
            main.Show()
            main.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
            ' The person name comes from the open example contest and is trimmed before being used
            ' as a file name.
            name = Trim(CStr(GetxSomeName("pilot", 1)))
            Using b As New Bitmap(120, 160) : b.Save(DirPhot & "/" & name & ".jpg", Imaging.ImageFormat.Jpeg) : End Using
            Dim f As New Frm_PhotoArchive With {.ImpExp_Show = 1}
            f.Show()
            ' Photo check boxes sit one level inside Flp_Export's child controls and are found by
            ' a name ending in the person's name.
            Dim chk As Control = f.Flp_Export.Controls.Cast(Of Control).SelectMany(Function(p) p.Controls.Cast(Of Control)).First(Function(c) c.Name.EndsWith(name))
            Click(chk)                                  ' tick the photo
            f.Btn_UploadPhotos.PerformClick()
        End Using
        CloseAll()
        ' The server names are built from the lower-case name, so the listing below is filtered on
        ' that prefix.
        Dim hexName As String = NameToHex(LCase(name))
        OnServer("draratia-online/photo_archive", Sub(f)
                                                      ' The names are collected first and then deleted, so
                                                      ' the count still holds after the server is cleaned
                                                      ' up.
                                                      sent.AddRange(f.GetList().Select(Function(i) i.Name).Where(Function(n) n.StartsWith(hexName)))
                                                      For Each n In sent : f.DeleteFile(n) : Next
                                                  End Sub)
        Assert.Equal(2, sent.Count)                     ' the thumbnail and the photo
        ' One of the two files must be the full photo.
        Assert.Contains(sent, Function(n) n.EndsWith("b.jpg"))
    End Sub
End Class
