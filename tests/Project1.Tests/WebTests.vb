Imports System.Linq
Imports System.Reflection
Imports Limilabs.FTP.Client
Imports Project1
Imports Project1.Module_Variables

''' <summary>
''' The Web and Remote menus (issue 11) from the example contest with marks: the results and
''' index pages written into the web store folder, the credentials and the upload to the local
''' FTP server (.ci/ftp.sh, named in ftpserver.txt), the files explorer, and the tablet round trip.
''' </summary>
Public Class WebTests

    ''' <summary>
    ''' This folder sits on the local FTP server and is shared by every test here. Tests therefore
    ''' delete the files they later check for before uploading them.
    ''' </summary>
    Private Const Folder As String = "draratia-online/webtest"

    ''' <summary>
    ''' Disposes every form still listed in OpenForms and starts afresh on the example contest. It
    ''' then stores sequence 1 marks for two pilots and one report over sequence 01, and saves the
    ''' contest. It returns the web store folder it made and stored.
    ''' </summary>
    Private Function OpenExample() As String
        For Each Left As Form In Application.OpenForms.Cast(Of Form).ToList()
            Left.Dispose()
        Next
        TestEnv.NewWorkDir()
        Dim f = Project1.My.MyProject.Forms.Frm_MainForm
        f.Show()
        f.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
        ' marks of sequence 1 as the marks sheet stores them (10 figures, positioning in column 21)
        PutX("seq01_fps", "3") : PutX("seq01_type", "Knwn")
        ' Pilot 1 gets "80" from all three judges for each figure and pilot 2 gets "70", so pilot
        ' 1 ranks first on every judge's sheet.
        For p = 1 To 2
            For j = 1 To 3
                Dim m As String = If(p = 1, "80", "70")
                ' PadLeft builds keys such as marks_01p001J01 for pilot 1 and judge 1.
                PutX("marks_01p" & CStr(p).PadLeft(3, "0"c) & "J" & CStr(j).PadLeft(2, "0"c), String.Concat(Enumerable.Repeat(m, 10)) & Space(20) & m)
            Next
        Next
        ' Report 1 covers sequence 01 alone, which is why its web page is results_seq01.htm.
        PutX("report001_title", "Overall") : PutX("report001_seqs", "01") : PutX("report001_weboutput", "R")
        WebStoreFolder = Path.GetFullPath("c:/aerobatics/web")
        Directory.CreateDirectory(WebStoreFolder)
        StoreNewWSFpath()
        ' The changed contest is written out before any report form opens.
        SaveCtxFile()
        Return WebStoreFolder
    End Function

    Private Shared Sub Run(f As Object, handler As String, Optional sender As Object = Nothing)
        ' Calls a handler by name, private ones included, with EventArgs.Empty. The sender
        ' defaults to the form itself when none is given.
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(f, {If(sender, f), EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The host and the user name come from the first two lines of ftpserver.txt in the test binary
    ''' folder. Save stores them, so the upload and explorer forms read them back later.
    ''' </summary>
    Private Shared Sub SetServer()
        Dim s = Project1.My.MyProject.Forms.Frm_WebServerSetUp
        s.Show()
        s.Txt_ServerDomain.Text = File.ReadAllLines(DirAppc & "/ftpserver.txt")(0)
        s.Txt_ServerFolder.Text = Folder
        s.Txt_UserName.Text = File.ReadAllLines(DirAppc & "/ftpserver.txt")(1)
        s.Txt_Password.Text = "secret"
        s.Btn_Save.PerformClick()
        s.Close()
    End Sub

    ''' <summary>
    ''' Lists the server folder through a connection of its own, apart from the program, so what the
    ''' program uploaded can be checked.
    ''' </summary>
    Private Shared Function ServerFiles() As List(Of String)
        Using f As New Ftp
            f.Connect("127.0.0.1") : f.Login("aero", "x") : f.ChangeFolder(Folder)
            Return f.GetList().Select(Function(i) i.Name).ToList()
        End Using
    End Function

    <Fact>
    Public Sub ContestResultsPage_IsWrittenFromTheTemplate_WithTheRankedPilots()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            ' name1 is emptied and the whole name is put in name2, to check that the page still
            ' shows a pilot whose first part is empty.
            PutX("pilot002_name1", "") : PutX("pilot002_name2", "Anna Berg") : SaveCtxFile()     ' the whole name in one part
            Dim r = Project1.My.MyProject.Forms.Frm_WebContestTeamReport
            r.Show()
            Run(r, "Output_Preview_Click", r.Output_Preview)
            Dim Page As String = File.ReadAllText(Web & "/results_seq01.htm")
            Assert.Contains(GetxSomeName("pilot", 1), Page)
            Assert.Contains("Anna Berg", Page)
            ' Pilot 1, with all 80s, must appear before pilot 2, with all 70s.
            Assert.True(Page.IndexOf(GetxSomeName("pilot", 1)) < Page.IndexOf(GetxSomeName("pilot", 2)))
            Assert.Contains("1504.00", Page)
            ' No template comment marker may be left in the written page.
            Assert.DoesNotContain("<!--", Page)
            Assert.Contains("<th>Positioning</th>", File.ReadAllText(Web & "/pilot_p001s01.htm"))   ' the overall K's marks too
            r.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ResultsPage_LeavesOutThePilotsTheReportExcludes_AndSaysFinalWhenLocked()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            ' sequences 1 and 2, both locked: pilot 1 higher class (excluded), pilot 2 without marks in 2 (excluded)
            PutX("report001_seqs", "0102") : PutX("report001_hcranking", "E") : PutX("report001_disq", "D") : PutX("report001_unmarked", "E")
            PutX("pilot001_hc1", "H") : PutX("seq01_lock", "Y") : PutX("seq02_lock", "Y")
            For j = 1 To 3
                ' Pilot 3 gets 90s in both sequences and pilot 1 gets 90s in sequence 2. Only
                ' pilot 3 is left on the page, at 90.000%.
                PutX("marks_01p003J0" & j, String.Concat(Enumerable.Repeat("90", 10)) & Space(20) & "90")
                For Each p In {"001", "003"}
                    PutX("marks_02p" & p & "J0" & j, String.Concat(Enumerable.Repeat("90", 10)) & Space(20) & "90")
                Next
            Next
            SaveCtxFile()
            Dim r = Project1.My.MyProject.Forms.Frm_WebContestTeamReport
            r.Show()
            Run(r, "Output_Preview_Click", r.Output_Preview)
            r.Close()
            ' With two sequences, the page's name joins both: results_seq01seq02.htm.
            Dim Page As String = File.ReadAllText(Web & "/results_seq01seq02.htm")
            Assert.Contains(GetxSomeName("pilot", 3), Page)
            Assert.DoesNotContain(GetxSomeName("pilot", 1), Page)
            Assert.DoesNotContain(GetxSomeName("pilot", 2), Page)
            Assert.Contains("90.000%", Page)                                   ' to three decimals, as printed
            Assert.Contains("Final results", Page)
        End Using
    End Sub

    <Fact>
    Public Sub PrintedResults_AfterTheWebPages_MakeNoWebScoreSheets()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            Dim r = Project1.My.MyProject.Forms.Frm_WebContestTeamReport
            r.Show()
            Run(r, "Output_Preview_Click", r.Output_Preview)
            r.Close()
            ' The score sheet from the web output is deleted, so any rewrite of it by the print
            ' form's text report would show up.
            File.Delete(Web & "/pilot_p001s01.htm")
            Dim p = Project1.My.MyProject.Forms.Frm_ResultsReportPrint
            p.Show()
            Assert.True(p.Visible)                                               ' the print form opens after the web output
            Dim Txt = Path.Combine(DirWork, "results.txt")
            p.MakeTextResultsReport(Txt, "R")
            Assert.Contains(GetxSomeName("pilot", 1), File.ReadAllText(Txt))
            Assert.False(File.Exists(Web & "/pilot_p001s01.htm"))
            p.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndClose_WithTheReportTitleEmpty_StaysOpen_AndSavesOnceItIsGiven()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            Dim r = Project1.My.MyProject.Forms.Frm_WebContestTeamReport
            r.Show()
            r.Chk_RunContestResults.Checked = True : r.Txt_ContRepTitle.Text = ""
            r.Btn_CloseForm.PerformClick()
            ' The form is still visible, so the close was refused while the contest report title
            ' was empty.
            Assert.True(r.Visible)                                               ' the title is asked for
            r.Txt_ContRepTitle.Text = "Overall results"
            r.Btn_CloseForm.PerformClick()
            Assert.False(r.Visible)
            ' Once the form closes, the title is kept in the contest under web_mainrpt01.
            Assert.Equal("Overall results", GetX("web_mainrpt01"))
        End Using
    End Sub

    <Fact>
    Public Sub IndexPage_ListsThePostedItems_AndKeepsThemInTheContestFile()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            Dim p = Project1.My.MyProject.Forms.Frm_WebIndexPage
            p.Show()
            p.Txt_IndexFilename.Text = "indexpage"
            ' Each entry is "title|link", split at "|" into the two boxes before it is posted.
            For Each It In {"Overall|results_seq01.htm", "Photos|photos.htm"}
                p.Txt_SetItemTitle.Text = It.Split("|"c)(0) : p.Txt_SetItemLink.Text = It.Split("|"c)(1)
                p.Btn_PostItem.PerformClick()
            Next
            p.LstV_IndexItems.Items(2).Selected = True
            ' Moving row 2 to the top renumbers the items in the second column, so Photos becomes
            ' 1 and Overall 2.
            Run(p, "Btn_UpUp_Click")
            Assert.Equal({"Photos", "1", "Overall", "2"}, {p.LstV_IndexItems.Items(0).Text, p.LstV_IndexItems.Items(0).SubItems(1).Text,
                                                          p.LstV_IndexItems.Items(2).Text, p.LstV_IndexItems.Items(2).SubItems(1).Text})
            ' a separator put below item 1 and moved to the top; auto-add shows the listed report grey
            p.LstV_IndexItems.Items(0).Selected = True
            ' A separator is made, then inserted below the selected row 0.
            Run(p, "Btn_Separator_Click") : Run(p, "Btn_InsertSep_Click")
            p.LstV_IndexItems.Items(2).Selected = True
            Run(p, "Btn_UpUp_Click")
            Run(p, "Btn_AddKeyReports_Click")
            Assert.Equal(System.Drawing.Color.DimGray, Project1.My.MyProject.Forms.Frm_WebIndexAutoAdd.Lstv_RsltReps.Items(0).ForeColor)
            p.Btn_SaveAndClose.PerformClick()
            Dim Page As String = File.ReadAllText(Web & "/indexpage.htm")
            Assert.Contains("<a href=""photos.htm"">Photos</a>", Page)
            Assert.Contains("<a href=""results_seq01.htm"">Overall</a>", Page)
            ' The separator image must come before the Photos link in the written page.
            Assert.True(Page.IndexOf("125x1Grey.gif") < Page.IndexOf("photos.htm"))
            Assert.DoesNotContain("MiTeM", Page)
            ' The Overall item is stored third, under web_indextext03, after the separator and
            ' Photos.
            Assert.Equal("Overall", GetX("web_indextext03"))

        End Using
    End Sub

    <Fact>
    Public Sub IndexPage_KeepsTheStoredTitleStyles()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            ' The bold and italic flags of both title lines are stored as "Y" before the form
            ' opens.
            For Each k In {"1bold", "1italic", "2bold", "2italic"} : PutX("web_indextitle" & k, "Y") : Next
            SaveCtxFile()
            Dim p = Project1.My.MyProject.Forms.Frm_WebIndexPage
            p.Show()
            Assert.True(p.Ckb_EventBold.Checked And p.Ckb_EventItalic.Checked)
            ' Opening the form must load these flags and not overwrite title 2's stored styles.
            Assert.Equal("YY", GetX("web_indextitle2bold") & GetX("web_indextitle2italic"))
            p.Ckb_EventBold.Checked = False                                   ' the user's click still saves
            ' Unchecking event bold writes "N" to web_indextitle2bold at once and leaves the
            ' italic flag alone.
            Assert.Equal("NY", GetX("web_indextitle2bold") & GetX("web_indextitle2italic"))
            p.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WebFilenamesReport_PreviewsAndPrintsEveryReportOverThePages()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            PutX("seq02_lock", "Y")
            ' Reports 2 to 50 are added, 49 on top of report 1, so that the filenames report runs
            ' over three pages.
            For r = 2 To 50                                 ' every second report links sequences 02 and 01
                Dim Rk As String = "report" & CStr(r).PadLeft(3, "0"c)
                PutX(Rk & "_title", "R" & r) : PutX(Rk & "_seqs", If(r Mod 2 = 0, "0201", "02"))
            Next
            Dim p = Project1.My.MyProject.Forms.Frm_WebIndexPage
            Project1.My.MyProject.Forms.Frm_MainForm.menu_results_webfilenamesreport.PerformClick()
            ' The menu shows the preview sheet with the index form's own PrintDocument attached,
            ' checked by reference.
            Assert.Same(p.PrintDocument1, Project1.My.MyProject.Forms.Frm_PreviewSheet.PrintPrevCtrl.Document)
            p.Show()
            p.Menu_PrevFilenames.PerformClick()
            Dim Starts As New List(Of Integer)              ' the report each printed page starts from
            ' QueryPageSettings is raised before each page, so RptNo at that moment is the report
            ' the page begins with.
            AddHandler p.PrintDocument1.QueryPageSettings, Sub() Starts.Add(p.RptNo)
            p.Menu_PrintFilenames.PerformClick()            ' to the PDF printer
            ' page 2 takes up after report 20's linked rows, page 3 at report 48, and report 50 is the last
            Assert.Equal({20, 48}, Starts.Skip(1))
            ' RptNo finishes one past the last report it printed: 51 after report 50.
            Assert.Equal(51, p.RptNo)
        End Using
    End Sub

    <Fact>
    Public Sub Upload_SendsTheWebFilesToTheServer_AndTheExplorerFetchesOneBack()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            ' A small known page is written, so its content can be compared after it is fetched
            ' back.
            File.WriteAllText(Web & "/results_seq01.htm", "<html>results</html>")
            SetServer()
            ' GetFtpDataFileInfo("Upload") loads the saved set-up into ftp_host, ftp_folder,
            ' ftp_username and ftp_password.
            GetFtpDataFileInfo("Upload")
            Assert.Equal({"127.0.0.1", Folder, "aero", "secret"}, {ftp_host, ftp_folder, ftp_username, ftp_password})

            Dim u = Project1.My.MyProject.Forms.Frm_WebUploadManager
            u.Show()
            u.Btn_ProcessFiles.PerformClick()
            Dim StopAt = Now.AddSeconds(60)
            ' The button is enabled again when the upload ends. DoEvents keeps the form's work
            ' going while this waits for up to 60 s.
            Do Until u.Btn_ProcessFiles.Enabled Or Now > StopAt
                Application.DoEvents() : Threading.Thread.Sleep(20)
            Loop
            Assert.Contains("results_seq01.htm", ServerFiles())
            GetFTPdataFile()
            ' The page is listed on its own line with the "N" prefix in the data file read back.
            Assert.Contains(vbCrLf & "Nresults_seq01.htm", FtpDataFile)
            u.Close()
            ' Closing the upload form sends the data file, named by MakeFtpDataFileName, to the
            ' server.
            Assert.Contains(MakeFtpDataFileName(), ServerFiles())               ' sent on close with the contest file

            ' the explorer lists the server folder and fetches the page back into the store folder
            File.Delete(Web & "/results_seq01.htm")
            GetFtpDataFileInfo("Explore")
            Dim x = Project1.My.MyProject.Forms.Frm_WebFilesExplorer
            x.Show()
            StopAt = Now.AddSeconds(30)
            ' The explorer fills the server list in the background, so the page's row is polled
            ' for up to 30 s.
            Do Until x.LstV_RemoteFiles.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = "results_seq01.htm") Or Now > StopAt
                Application.DoEvents() : Threading.Thread.Sleep(20)
            Loop
            x.LstV_RemoteFiles.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "results_seq01.htm").Selected = True
            Run(x, "Ctx_DownloadSelectedRemote_Click")
            ' The fetch writes the page back into the store folder with exactly the uploaded
            ' content.
            Assert.Equal("<html>results</html>", File.ReadAllText(Web & "/results_seq01.htm"))
            x.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Upload_AfterKeepingTheStoreFolder_SendsTheResultsPage()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            SetServer()
        End Using
        ' A direct connection removes the page, so the later check can pass only through this
        ' run's upload.
        Using f As New Ftp
            f.Connect("127.0.0.1") : f.Login("aero", "x") : f.ChangeFolder(Folder)
            If ServerFiles().Contains("results_seq01.htm") Then f.DeleteFile("results_seq01.htm")
        End Using
        Dim r = Project1.My.MyProject.Forms.Frm_WebContestTeamReport
        r.Show()
        Dim Answerer As New Timer With {.Interval = 150}                        ' the messages only: the upload form closes itself when done
        ' Only Frm_MsgBox dialogs are answered. Answering every modal form, as Answer does, would
        ' also give the upload form a result before its work ends.
        AddHandler Answerer.Tick, Sub() Application.OpenForms.OfType(Of Frm_MsgBox).Where(Function(m) m.Modal).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.OK)
        Answerer.Start()
        ' The question is answered OK rather than Yes, so the store folder stays the one
        ' OpenExample set.
        r.Btn_BrowseContRep.PerformClick()                                      ' not answered Yes: the folder stays
        Run(r, "Output_UploadToWeb", r.Output_Upload)
        Answerer.Stop()
        Assert.Contains("results_seq01.htm", ServerFiles())
        r.Close()
    End Sub

    <Fact>
    Public Sub Explorer_KeepsTheDataFileWhole_AsGoneFilesLeave_AndListsNewFilesForUpload()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            SetServer()
            File.WriteAllText(Web & "/a.htm", "a") : File.WriteAllText(Web & "/b.htm", "b") : File.WriteAllText(Web & "/new.txt", "")
            GetFTPdataFile()
            ' InStr gives the 1-based start of the 18-character marker, so +17 reaches its last
            ' "#". Everything after it is replaced by four entries: a.htm and b.htm exist, while
            ' gone1.htm and gone2.htm do not.
            FtpDataFile = Left(FtpDataFile, InStr(FtpDataFile, "#UploadInfoStarts#") + 17) & vbCrLf & "Na.htm" & vbCrLf & "Sgone1.htm" & vbCrLf & "Ngone2.htm" & vbCrLf & "Sb.htm" & vbCrLf
            StoreFTPdataFile()
            GetFtpDataFileInfo("Explore")
            Dim x = Project1.My.MyProject.Forms.Frm_WebFilesExplorer
            x.Show()
            ' new.txt has zero length and an empty size cell, yet the sort must still put it
            ' first.
            Run(x, "Menu_SortIntFileSize_Click")                            ' the zero-length file has an empty size cell
            Assert.Equal("new.txt", x.Lstv_LocalFiles.Items(0).Text)
            GetFTPdataFile()                                                ' as the upload manager reads it while the explorer is open
            ' The entries begin 20 characters after the marker's start, which is its 18 characters
            ' plus vbCrLf.
            Dim Entries = Mid(FtpDataFile, InStr(FtpDataFile, "#UploadInfoStarts#") + 20).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            ' The gone files have left, a.htm and b.htm keep their letters, and new.txt is added
            ' with "S". The list is compared sorted by name without the letter.
            Assert.Equal({"Na.htm", "Sb.htm", "Snew.txt"}, Entries.OrderBy(Function(s) s.Substring(1)))
            x.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Explorer_DropOfALocalFileTheDataFileLacks_UploadsIt()
        Dim x As Frm_WebFilesExplorer
        ' drop.htm is removed from the server beforehand, if it is there, so the check below
        ' depends on this upload alone.
        Using f As New Ftp : f.Connect("127.0.0.1") : f.Login("aero", "x") : f.ChangeFolder(Folder) : If f.FileExists("drop.htm") Then f.DeleteFile("drop.htm")
        End Using
        Using TestEnv.Answer(DialogResult.OK)
            File.WriteAllText(OpenExample() & "/drop.htm", "drop")
            SetServer()
            GetFtpDataFileInfo("Explore")
            x = Project1.My.MyProject.Forms.Frm_WebFilesExplorer
            x.Show()
            FtpTests.WaitFor(Function() Not x.Timer_ftp.Enabled, 30)        ' the server's list has come
        End Using
        ' Removing the "Sdrop.htm" entry from the data file in memory makes the explorer take
        ' drop.htm as a file it lacks.
        FtpDataFile = FtpDataFile.Replace("Sdrop.htm", "")                 ' the stored upload data does not hold it
        x.Lstv_LocalFiles.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "drop.htm").Selected = True
        ' Setting the drag source and destination directly makes Move_and_Drop act as though the
        ' local row had been dropped on the server list.
        x.DragSource = x.Lstv_LocalFiles : x.DragDest = x.LstV_RemoteFiles   ' dragged onto the server list
        Run(x, "Move_and_Drop")                                             ' the upload closes itself when done
        FtpTests.WaitFor(Function() Not x.Timer_ftp.Enabled, 30)
        Assert.Contains("drop.htm", ServerFiles())
        x.Close()
    End Sub

    <Fact>
    Public Sub Explorer_AfterAFailedConnection_TheServerListIsNotLeftFrozen()
        Dim x As Frm_WebFilesExplorer
        Dim L As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0) : L.Start()
        ' Port 0 lets the system pick a free port, and stopping the listener releases it, so the
        ' explorer connects to a port with nothing behind it.
        Dim Port As String = CStr(CType(L.LocalEndpoint, Net.IPEndPoint).Port) : L.Stop()             ' a local port nothing listens on
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            SetServer()
            Dim s = Project1.My.MyProject.Forms.Frm_WebServerSetUp
            s.Show() : s.Txt_FtpPort.Text = Port : s.Btn_Save.PerformClick() : s.Close()
            x = Project1.My.MyProject.Forms.Frm_WebFilesExplorer
            x.Show()
            FtpTests.WaitFor(Function() Not x.Timer_ftp.Enabled, 30)
        End Using
        Assert.Equal("Connection not successful", x.Lab_EmptyServerFolder.Text)
        ' A row added after the failure must get non-empty bounds, which shows the list still lays
        ' out its rows.
        Assert.False(x.LstV_RemoteFiles.Items.Add("a.htm").Bounds.IsEmpty)     ' a row put in the list is laid out
        x.Close()
    End Sub

    <Fact>
    Public Sub Explorer_NewFileWhoseNameEndsAnotherEntry_IsListedAndUploaded_AndThatEntryStaysWhole()
        Dim x As Frm_WebFilesExplorer
        ' page.htm is removed from the server first, so the check below depends on this upload.
        FtpTests.OnServer(Folder, Sub(f) If f.FileExists("page.htm") Then f.DeleteFile("page.htm"))
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            SetServer()
            File.WriteAllText(Web & "/old_page.htm", "old") : File.WriteAllText(Web & "/page.htm", "new")
            ' old_page.htm is recorded as sent. "page.htm" is the tail of that entry's name, so a
            ' plain search for it in the data file would also find the old entry.
            GetFTPdataFile() : FtpDataFile &= "Nold_page.htm" & vbCrLf : StoreFTPdataFile()   ' sent before
            x = Project1.My.MyProject.Forms.Frm_WebFilesExplorer
            x.Show()
            FtpTests.WaitFor(Function() Not x.Timer_ftp.Enabled, 30)
        End Using
        ' page.htm must still be checked as a new file, despite the old entry ending in its name.
        Assert.True(x.Lstv_LocalFiles.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "page.htm").Checked)
        x.Rad_NewFiles.Checked = True : x.Btn_Go.PerformClick()                     ' the upload closes itself when done
        FtpTests.WaitFor(Function() Not x.Timer_ftp.Enabled, 30)
        Assert.Contains("page.htm", ServerFiles())
        GetFTPdataFile()
        ' The old entry must still read whole between its line breaks, and page.htm must get an
        ' entry of its own.
        Assert.Contains(vbLf & "Nold_page.htm" & vbCr, FtpDataFile)
        Assert.Contains(vbLf & "Npage.htm", FtpDataFile)
        x.Close()
    End Sub

    <Fact>
    Public Sub ServerSetups_RoundTripTestsPassOnTheLocalServer()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            Dim w = Project1.My.MyProject.Forms.Frm_WebServerSetUp
            w.Show()
            w.Txt_ServerDomain.Text = "127.0.0.1" : w.Txt_ServerFolder.Text = Folder : w.Txt_UserName.Text = "aero" : w.Txt_Password.Text = "x"
            w.Btn_RoundTripTest.PerformClick()
            ' DarkGreen on the result label marks a round trip that passed.
            Assert.Equal(Drawing.Color.DarkGreen, w.Lab_Test.ForeColor)
            w.Close()

            PutX("tablet_hashcode", "0123456789abcdef")
            Dim t = Project1.My.MyProject.Forms.Frm_RemoteFilesServerSetup
            t.Show()
            t.Rad_Server.Checked = True
            t.Txt_ServerDomain.Text = "127.0.0.1" : t.Txt_ServerFolder.Text = Folder : t.Txt_UserName.Text = "aero" : t.Txt_Password.Text = "x"
            Directory.CreateDirectory(t.Lab_PackageCache.Text)
            t.Btn_RoundTripTest.PerformClick()
            Assert.Equal(Drawing.Color.DarkGreen, t.Lab_Test6.ForeColor)
            t.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PhotosPage_ShowsEachPilotWithAPhoto()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            Dim Name As String = GetX("pilot001_name1") & " " & GetX("pilot001_name2")
            Directory.CreateDirectory(DirPhot)
            ' A blank 60 × 84 JPEG is saved as "name1 name2.jpg" in the photos folder.
            Using Bm As New Drawing.Bitmap(60, 84) : Bm.Save(DirPhot & "/" & Name & ".jpg", Drawing.Imaging.ImageFormat.Jpeg) : End Using
            Dim w = Project1.My.MyProject.Forms.Frm_WebPhotosReport
            w.Show()
            w.Txt_OutputFileName.Text = "photos" : w.Txt_PageHeader.Text = "The pilots"
            Run(w, "Btn_Proceed_Click")
            Dim Page As String = File.ReadAllText(Web & "/photos.htm")
            Assert.Contains("The pilots", Page)
            ' The page links the copied photo by the hex form of the pilot's name, and that file
            ' must also exist in the store folder.
            Assert.Contains("photo_" & NameToHex(Name) & "_l.jpg", Page)
            Assert.True(File.Exists(Web & "/photo_" & NameToHex(Name) & "_l.jpg"))
            ' Pilot 2 has no photo and so is left off the page.
            Assert.DoesNotContain(GetxSomeName("pilot", 2), Page)
            ' a withdrawn pilot is left out unless the photo print formats show the withdrawn (flag 21)
            PutX("pilot001_active", "W") : GetxFlags() : Mid(Flags, 21, 1) = "N" : PutxFlags()
            Run(w, "Btn_Proceed_Click")
            Assert.DoesNotContain("photo_" & NameToHex(Name) & "_l.jpg", File.ReadAllText(Web & "/photos.htm"))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TeamResultsPage_IsWrittenWithTheTeams()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            ' The report's web output is switched to "B" and the team report is given a title,
            ' then both are saved before the form opens.
            PutX("report001_weboutput", "B") : PutX("web_teamrpt01", "Teams") : SaveCtxFile()
            Dim r = Project1.My.MyProject.Forms.Frm_WebContestTeamReport
            r.Show()
            r.Txt_TeamMemNo.Text = "2"                                         ' pilots 1 and 2 fly for GBR
            Run(r, "Output_Preview_Click", r.Output_Preview)
            r.Close()
            Dim Page As String = File.ReadAllText(Web & "/team_seq01.htm")
            Assert.Contains(GetX("pilot001_nat"), Page)
            Assert.Contains("<th>" & GetX("seq01_title") & "</th>", Page)
            ' Both pilots fly for one team, so the single team is ranked 1.
            Assert.Contains(">1</td></tr>", Page)                              ' the team's rank, as printed
            Assert.DoesNotContain("<!--", Page)
        End Using
    End Sub

    <Fact>
    Public Sub JudgeAnalysisPages_AreWrittenForEachAnalysedJudge_WithHisRankingIndex()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            ' judge 2 puts pilot 2 above pilot 1: his ranking index is the only one above zero
            PutX("marks_01p002J02", String.Concat(Enumerable.Repeat("90", 10)) & Space(20) & "90")
            GetxFlags() : Mid(Flags, 18, 1) = "Y" : PutxFlags() : SaveCtxFile()
            Dim r = Project1.My.MyProject.Forms.Frm_WebContestTeamReport
            r.Show()
            Run(r, "Output_Preview_Click", r.Output_Preview)
            r.Close()
            For j = 1 To 3
                Dim Page As String = File.ReadAllText(Web & "/JdgAn_s01j0" & j & ".htm")
                Assert.Contains(Trim(GetxSomeName("jg", j)), Page)
                Assert.Contains(GetxSomeName("pilot", 2), Page)
                ' Judges 1 and 3 must show "Ranking Index = 0.00". For judge 2 only the text
                ' before the value is required.
                Assert.Contains("Ranking Index = " & If(j = 2, "", "0.00"), Page)
                ' For judges 1 and 3 this checks an empty string, so it binds only on judge 2's
                ' page, where the index must not be 0.00.
                Assert.DoesNotContain("Ranking Index = 0.00", If(j = 2, Page, ""))
            Next
            ' under FairPlay each page shows the sequence's own style averages, run after run
            PutX("seq01_fps", "1") : PutX("fps2_on", "N") : SaveCtxFile()
            Dim Styles As New List(Of String)
            For i = 1 To 2
                r = Project1.My.MyProject.Forms.Frm_WebContestTeamReport
                r.Show() : Run(r, "Output_Preview_Click", r.Output_Preview) : r.Close()
                ' The "Judge average" text is captured on two runs. It must not be ".00" and must
                ' not change from one run to the next.
                Styles.Add(Text.RegularExpressions.Regex.Match(File.ReadAllText(Web & "/JdgAn_s01j01.htm"), "Judge average [^<]*").Value)
            Next
            Assert.DoesNotContain("average .00", Styles(0))
            Assert.Equal(Styles(0), Styles(1))
        End Using
    End Sub

    <Fact>
    Public Sub FairPlayScoreSheetPage_IsWrittenForALockedSequence()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Web = OpenExample()
            ' FairPlay (FPS1) with three pilots, the sequence locked: the score sheets take the FairPlay pages;
            ' pilot 3's figure 1 (K 18) has only zeros, so it scores 0
            PutX("seq01_fps", "1") : PutX("seq01_lock", "Y") : PutX("fps2_on", "N")
            ' Pilot 3 is made active and added to the fly order, so three pilots fly the sequence.
            PutX("pilot003_active", "A") : PutX("seq01_flyorder", "001002003") : PutX("report001_chkmforboth", "B")
            For j = 1 To 3
                ' Each judge gives pilot 3 "00" for figure 1 and 90s for the other nine figures.
                PutX("marks_01p003J" & CStr(j).PadLeft(2, "0"c), "00" & String.Concat(Enumerable.Repeat("90", 9)) & Space(20) & "90")
            Next
            SaveCtxFile()
            Dim r = Project1.My.MyProject.Forms.Frm_WebContestTeamReport
            r.Show()
            ' The sheets are written and checked for both score sheet sizes in turn.
            For Each Size In {"Nrm", "Min"}
                PutX("report001_scoreshtsize", Size) : SaveCtxFile()
                Run(r, "Output_Preview_Click", r.Output_Preview)
                Dim Sheet As String = File.ReadAllText(Web & "/pilot_p001s01.htm")
                Assert.Contains(GetxSomeName("pilot", 1), Sheet)
                Assert.Contains("Sports : " & GetX("seq01_title"), Sheet)
                Assert.Contains("(80.000)", Sheet)                             ' 1504 of 10 x 188, as printed
                Assert.DoesNotContain("MxP", Sheet)
                ' Pilot 3's figure 1 shows 0.00 in both of its cells.
                Assert.Contains("<td>0.00</td><td>0.00&nbsp;</td>", File.ReadAllText(Web & "/pilot_p003s01.htm"))
            Next
            r.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ResultsCsv_IsSentToTheTabletServerFolder()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            ' The tablet server settings go straight into the module variables, and
            ' PutFiledRTSdata stores them.
            ftp_type = "F" : ftp_actpsv = "P" : tablet_interval = "60" : ftp_portnum = "0"
            ftp_host = "127.0.0.1" : ftp_folder = Folder : ftp_username = "aero" : ftp_password = "x"
            tablet_localnet = "" : tablet_cache = Path.GetFullPath("c:/aerobatics/workfiles/cache") : tablet_hash = "0123456789abcdef"
            Directory.CreateDirectory(tablet_cache)
            PutFiledRTSdata() : PutX("tablet_hashcode", tablet_hash) : SaveCtxFile()
            Dim c = Project1.My.MyProject.Forms.Frm_RemoteFilesResultsCSV
            c.Show()
            c.Btn_Output.PerformClick()
            ' The file is named by the hash, "_out_results_", the report title "Overall" and
            ' ".csv".
            Assert.Contains(tablet_hash & "_out_results_Overall.csv", ServerFiles())

            ' the server review lists it (the package cache, not used for a server, may be gone)
            Directory.Delete(tablet_cache, True)
            c.Btn_ReviewServerFiles.PerformClick()
            Dim v = Project1.My.MyProject.Forms.Frm_RemoteFilesExplorer
            Assert.Contains("out_results_Overall.csv", v.LstV_Server.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            ' The label shows the host and the folder separated by "  /  ".
            Assert.Equal("127.0.0.1  /  " & Folder, v.Lab_RemoteAddress.Text)
            c.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Tablets_PackageGoesOut_AndReturnedMarksGoIntoTheContestFile()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            ftp_type = "F" : ftp_actpsv = "P" : tablet_interval = "60" : ftp_portnum = "0"
            ftp_host = "127.0.0.1" : ftp_folder = Folder : ftp_username = "aero" : ftp_password = "x"
            tablet_localnet = "" : tablet_cache = Path.GetFullPath("c:/aerobatics/workfiles/cache") : tablet_hash = "0123456789abcdef"
            Directory.CreateDirectory(tablet_cache)
            ' Pilots 1 and 2 are put in sequence 1's fly order, so pilot 2 is part of the package.
            PutFiledRTSdata() : PutX("tablet_hashcode", tablet_hash) : PutX("seq01_flyorder", "001002") : SaveCtxFile()

            Dim g = Project1.My.MyProject.Forms.Frm_RemoteFilesGenerator
            g.Show()
            g.LstV_Seqs.Items(0).Checked = True
            g.Btn_Send.PerformClick()
            Assert.Contains(tablet_hash & "_out_seq01.txt", ServerFiles())
            ' MakePackage("01") includes pilot 2's tags.
            Assert.Contains("<pilot002_", g.MakePackage("01"))
            g.Close()

            ' the server review lists the package without its hash prefix
            Dim v = Project1.My.MyProject.Forms.Frm_RemoteFilesExplorer
            v.Show()
            Assert.Contains("out_seq01.txt", v.LstV_Server.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            v.Close()

            ' the tablets send back pilot 2's marks from judge 1
            Dim Back As String = Path.GetTempFileName()
            ' The returned file is a single line in the contest's tag form: ten "65" marks for
            ' pilot 2 from judge 1.
            File.WriteAllText(Back, "<marks_01p002J01>" & String.Concat(Enumerable.Repeat("65", 10)) & vbCrLf)
            Using f As New Ftp
                f.Connect("127.0.0.1") : f.Login("aero", "x") : f.ChangeFolder(Folder)
                ' Uploaded under the hash with "_in_marks_s01.txt", the name the marks form lists
                ' it by.
                f.Upload(tablet_hash & "_in_marks_s01.txt", Back)
            End Using
            Dim m = Project1.My.MyProject.Forms.Frm_RemoteFilesMarksEnter
            m.Show()
            Run(m, "ListPackages")
            m.LstV_Packages.Items.Cast(Of ListViewItem).First(Function(i) i.Text = tablet_hash & "_in_marks_s01.txt").Checked = True
            m.Btn_Enter.PerformClick()
            ' Reloading from disk shows that the marks were saved into the contest file and are
            ' not only held in memory.
            LoadCtxFile()
            Assert.Equal(String.Concat(Enumerable.Repeat("65", 10)), GetX("marks_01p002J01"))
            m.Close()
        End Using
    End Sub

End Class
