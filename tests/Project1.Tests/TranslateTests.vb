''' <summary>
''' 002_Demo, the .ctf to .ctx translator (issue 12), on its own and as 001 uses it. TestContest.ctf
''' beside this file is a small v4 contest: 100-character records with 4-character keys (A001-A003
''' admin and teams, DATA, F001-F006, HASH, L001-L003 levels and L004, N001-N003 officers and
''' judges, P001-P003 pilots, S001-S024 two sequences).
''' </summary>
Public Class TranslateTests

    ''' <summary>A fresh c:/aerobatics with the installed filelocs5.ctx and the test .ctf in its data folder.</summary>
    Private Shared Function NewCtf(Optional damage As String = "") As String
        NewWorkDir()
        For Each d In {"data", "datax", "temp"}
            Directory.CreateDirectory("c:/aerobatics/" & d)
        Next
        File.Copy(DirAppc & "/filelocs5.ctx", "c:/aerobatics/filelocs5.ctx")
        Dim Ctf As String = File.ReadAllText(DirAppc & "/../../../TestContest.ctf")
        ' A record key that doesn't start with a capital letter makes the file unreadable.
        If damage > "" Then Ctf = Ctf.Replace(damage, LCase(damage))
        File.WriteAllText("c:/aerobatics/data/TestContest.ctf", Ctf)
        Return Path.GetFullPath("c:/aerobatics/data/TestContest.ctf")
    End Function

    ''' <summary>The translator as 001 starts it: the .ctf, DirConx and DirTemp already set.</summary>
    Private Shared Sub RunTranslator(ctf As String)
        Demo.Module_TranslateVars.PathToTranslate = ctf
        Demo.Module_TranslateVars.PathToSaveCtx = "c:/aerobatics/datax"
        Demo.Module_TranslateVars.PathForMessage = "c:/aerobatics/temp"
        Using Answer(DialogResult.OK)
            Dim f As New Demo.Frm_TranslateCtfToCtx
            f.Show()
        End Using
    End Sub

    <Fact>
    Public Sub Translator_WritesTheCtxWithTheContestsTagsAndReportsSuccess()
        RunTranslator(NewCtf())
        Dim Ctx As String = File.ReadAllText("c:/aerobatics/datax/TestContest.ctx")
        For Each Tag In {"<admin_title>Translator Test Contest", "<admin_place>Test Airfield", "<officer_cdname1>Anne",
                         "<officer_cdname2>Director", "<level_03>SPTSports", "<team_02>Blue Team", "<judge02_name2>Dupont",
                         "<pilot003_name2>Martin", "<pilot002_actype>Extra 200", "<seq01_title>Sports Known",
                         "<seq02_flyorder>003", "<admin_icfn>TestContest", "<tablet_delimiter>059"}
            Assert.Contains(Tag & vbCrLf, Ctx)
        Next
        ' Lines are saved sorted by tag.
        Assert.StartsWith("<admin_acrobuild>01/05/26" & vbCrLf & "<admin_club>Test Aerobatic Club", Ctx)
        Assert.Equal("Success!", File.ReadAllText("c:/aerobatics/temp/TransMsg.txt"))
    End Sub

    <Fact>
    Public Sub Translator_ADamagedOrMissingCtfIsReportedAsFailedAndNoCtxIsSaved()
        RunTranslator(NewCtf("P002"))
        Assert.Equal("Failed!", File.ReadAllText("c:/aerobatics/temp/TransMsg.txt"))
        Assert.False(File.Exists("c:/aerobatics/datax/TestContest.ctx"))
        ' A .ctf that is no longer there (a recent files entry, a mistyped name) takes the same read-failure path.
        RunTranslator(Path.GetFullPath("c:/aerobatics/data/Gone.ctf"))
        Assert.Equal("Failed!", File.ReadAllText("c:/aerobatics/temp/TransMsg.txt"))
    End Sub

    <Fact>
    Public Sub Translator_ComesUpAtEveryStartAsTheMainProgramStartsIt()
        Dim Ctf As String = NewCtf()
        Dim Msg As String = "c:/aerobatics/temp/TransMsg.txt"
        Assert.Equal(10, StartsThatComeUp("DRARATIA_Translate.exe", Ctf & " c:/aerobatics/datax c:/aerobatics/temp", 10,
                                          Sub() File.Delete(Msg), Function() File.Exists(Msg) AndAlso File.ReadAllText(Msg) = "Success!"))
    End Sub

    <Fact>
    Public Sub MainProgram_OpeningACtfLaunchesTheTranslatorAndOpensTheNewContest()
        NewWorkDir()
        Using Answer(DialogResult.OK)
            Dim f = Project1.My.MyProject.Forms.Frm_MainForm
            f.Show()
            File.WriteAllBytes("c:/aerobatics/data/TestContest.ctf", File.ReadAllBytes(DirAppc & "/../../../TestContest.ctf"))
            ' File > Open lists the newest file first, which is the .ctf just written.
            f.menu_file.DropDownItems("menu_file_open").PerformClick()
            Dim StopAt As Date = Now.AddSeconds(40)
            Do Until f.TextEventName.Text = "Translator Test Contest" OrElse Now > StopAt
                Application.DoEvents() : Threading.Thread.Sleep(50)
            Loop
            Assert.Equal("TestContest.ctx", f.TextFilename.Text)
            Assert.Equal("Translator Test Contest", f.TextEventName.Text)
            Assert.Equal("Anne Director", f.TextCD.Text)
            Assert.Equal("3", f.TextPilotsEntered.Text)
            Assert.False(File.Exists(DirTemp & "/TransMsg.txt"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MainProgram_AFailedTranslationIsReportedAndTheWaitEnds()
        NewWorkDir()
        Using Answer(DialogResult.OK)
            Dim f = Project1.My.MyProject.Forms.Frm_MainForm
            f.Show()
            File.WriteAllText(DirTemp & "/TransMsg.txt", "Failed!")
            ContestFilePath = DirCont & "/TestContest.ctf"
            f.CtxTime = 0
            f.Ctx_Timer.Start()
            Dim StopAt As Date = Now.AddSeconds(5)
            Do While f.Ctx_Timer.Enabled AndAlso Now < StopAt
                Application.DoEvents() : Threading.Thread.Sleep(50)
            Loop
            ' Reported on the first tick, not after the 30-tick wait.
            Assert.False(f.Ctx_Timer.Enabled)
            Assert.Equal(0, f.CtxTime)
            Assert.Equal("", ContestFilePath)
            Assert.False(File.Exists(DirTemp & "/TransMsg.txt"))
            f.Close()
        End Using
    End Sub

End Class
