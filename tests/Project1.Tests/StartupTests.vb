''' <summary>
''' The main program's start (issue 2): the main window's Load builds the folders under
''' c:/aerobatics and copies the support files; GetFileLocs reads filelocs5.ctx; the File menu
''' opens the example contest and fills the main window's labels.
''' </summary>
Public Class StartupTests

    <Fact>
    Public Sub StartUpBuildsTheFoldersAndCopiesTheSupportFiles()
        ' A fresh working folder has no c:/aerobatics, so the main window's Load must build
        ' everything from scratch.
        TestEnv.NewWorkDir()
        Using TestEnv.Answer(DialogResult.OK)
            Dim f = Project1.My.MyProject.Forms.Frm_MainForm
            f.Show()
            ' Each folder name is passed as the assert message, so a failure names the folder that
            ' is missing.
            For Each d In {"backups", "data", "datax", "help", "logs", "photos", "sequences", "support", "temp", "workfiles"}
                Assert.True(Directory.Exists("c:/aerobatics/" & d), d)
            Next
            For Each s In {"draratia_actypes.txt", "fairplay.ctx", "acrodata.txt", "levels.txt", "teams.txt", "keybd.txt",
                           "pagelogo.txt", "webchampdata.txt", "comments.xml", "imgfactors.xml", "impexpkp.ctx", "testfile.txt",
                           "recentfiles.txt"}
                Assert.True(File.Exists("c:/aerobatics/support/" & s), s)
            Next
            ' Besides the support files, the start also places the example contest in datax, an
            ' image in workfiles and a style sheet in temp.
            Assert.True(File.Exists("c:/aerobatics/datax/DRARATIA v5 Example Contest File.ctx"))
            Assert.True(File.Exists("c:/aerobatics/workfiles/DRARATIA-v501-150.png"))
            Assert.True(File.Exists("c:/aerobatics/temp/style1.css"))
            ' The first start shows the first-time panel; the contest menus wait for an open file.
            Assert.True(f.Pan_FirstTimeInfo.Visible)
            Assert.False(f.menu_sequence.Enabled)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub GetFileLocsReadsEachFolderUnderItsOwnTag()
        TestEnv.NewWorkDir()
        ' Only the root folder is made, because GetFileLocs needs nothing but filelocs5.ctx.
        Directory.CreateDirectory("c:/aerobatics")
        ' <datax> comes first, so "<data>" must not be matched inside it.
        File.WriteAllText("c:/aerobatics/filelocs5.ctx", "<datax>f/ctx" & vbCrLf & "<data>f/ctf" & vbCrLf &
            "<logs>f/log" & vbCrLf & "<photos>f/pho" & vbCrLf & "<backups>f/bak" & vbCrLf & "<workfiles>f/wrk" & vbCrLf &
            "<support>f/sup" & vbCrLf & "<sequences>f/seq" & vbCrLf & "<temp>f/tmp" & vbCrLf)
        ' Every tag carries a different value, so a folder read from the wrong line gives a
        ' mismatch.
        Project1.Module_Startup.GetFileLocs()
        ' DirCont must come out as "f/ctf". If "<data" were matched as a prefix, it would hit the
        ' "<datax>" line first and give "f/ctx".
        Assert.Equal(New String() {"f/ctf", "f/ctx", "f/log", "f/pho", "f/bak", "f/wrk", "f/sup", "f/seq", "f/tmp"},
                     New String() {DirCont, DirConx, DirLogN, DirPhot, DirBack, DirWork, DirSupp, DirSeqs, DirTemp})
    End Sub

    <Fact>
    Public Sub OpeningTheExampleContestFillsTheMainWindowLabels()
        TestEnv.NewWorkDir()
        Using TestEnv.Answer(DialogResult.Yes)
            Dim f = Project1.My.MyProject.Forms.Frm_MainForm
            f.Show()
            f.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
            Assert.Equal("DRARATIA v5 Example Contest File.ctx", f.TextFilename.Text)
            Assert.Equal("DRARATIA v5 Example Contest", f.TextEventName.Text)
            Assert.Equal("Example Airfield", f.TextAirfield.Text)
            Assert.Equal("Anne Director", f.TextCD.Text)
            Assert.Equal("Peter Judge", f.TextCJ.Text)
            ' All of these labels are filled from the opened file, including the pilot count of
            ' four.
            Assert.Equal("4", f.TextPilotsEntered.Text)
            Assert.True(f.menu_sequence.Enabled)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub APreFps2FairplayFileIsReplacedAndARevisedOneIsKeptAndFlagged()
        TestEnv.NewWorkDir()
        ' DirSupp points at a "sup" folder inside the working folder. DirAppc, which NewWorkDir
        ' set to the test binary folder, holds the installed fairplay.ctx used for the compare.
        DirSupp = Directory.CreateDirectory("sup").FullName
        ' The file holds a single fps1 figure tag, and the update replaces it with the installed
        ' copy.
        File.WriteAllText(DirSupp & "/fairplay.ctx", "<fps1_figsd>2.24" & vbCrLf)
        Project1.Module_Startup.UpdateToFPS2_SupportFile()
        Assert.Equal(File.ReadAllText(DirAppc & "/fairplay.ctx"), File.ReadAllText(DirSupp & "/fairplay.ctx"))
        ' Changing the trigger from 30 to 25 makes the support file differ from the installed
        ' copy.
        Dim Revised As String = File.ReadAllText(DirSupp & "/fairplay.ctx").Replace("<fps1_trigger>30", "<fps1_trigger>25")
        File.WriteAllText(DirSupp & "/fairplay.ctx", Revised)
        Dim FPrevised As Boolean
        ' A second update run must leave the revised file as it is, and FairPlayFileProb must then
        ' set its ByRef flag to True.
        Project1.Module_Startup.UpdateToFPS2_SupportFile()
        Project1.Module_Startup.FairPlayFileProb(FPrevised)
        Assert.Equal(Revised, File.ReadAllText(DirSupp & "/fairplay.ctx"))
        Assert.True(FPrevised)
    End Sub

End Class
