Imports System.Drawing.Printing
Imports System.Linq
Imports Project1

''' <summary>
''' The Results menu (issue 10): the calculation from the marks in the example contest, raw and
''' FairPlay, and each report through its form's own output handlers.
''' </summary>
Public Class ResultsTests

    Private Function OpenExample() As String
        For Each Left As Form In Application.OpenForms.Cast(Of Form).ToList()
            Left.Dispose()
        Next
        TestEnv.NewWorkDir()
        Dim f = Project1.My.MyProject.Forms.Frm_MainForm
        f.Show()
        f.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
        Return ContestFilePath
    End Function

    ''' <summary>
    ''' Enters sequence 1's marks as the marks sheet stores them: one line per pilot and judge
    ''' panel place, two characters per column in tenths (10 figures, then the positioning K in
    ''' column 21). Marks(p)(j) is pilot p's mark from judge j for every figure.
    ''' </summary>
    Private Sub EnterMarks(Fps As String, ParamArray Marks()() As String)
        PutX("seq01_fps", Fps) : PutX("seq01_type", "Knwn")
        For p = 1 To Marks.Length
            For j = 1 To Marks(p - 1).Length
                Dim m As String = Marks(p - 1)(j - 1)
                PutX("marks_01p" & CStr(p).PadLeft(3, "0"c) & "J" & CStr(j).PadLeft(2, "0"c),
                     String.Concat(Enumerable.Repeat(m, 10)) & Space(20) & m)
            Next
        Next
        PutX("report001_title", "Overall") : PutX("report001_seqs", "01")
        GetxFlags() : Mid(Flags, 39, 1) = Chr(1 + 32) : PutxFlags()       ' last report used, as the designer keeps it
        SaveCtxFile()
    End Sub

    ''' <summary>Runs the calculation of report 1 as the report forms do.</summary>
    Private Sub Calculate()
        ReportNmbr = 1 : ReportSeqs = "" : Calc_Abort = False : Calc_FpKer = False
        Project1.My.MyProject.Forms.Frm_ResultsCalculate.ShowDialog()
    End Sub

    ' K's of sequence 1: 18 24 17 14 22 20 19 16 10 8 = 168, positioning 20: 188 in all.
    <Fact>
    Public Sub RawGradesGiveTheJudgesMeanOfKTimesMarkAndTheRanks()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            ' pilot 1: 8.0 from all; pilot 2: 7.0, 6.0, 7.0
            EnterMarks("3", {"80", "80", "80"}, {"70", "60", "70"})
            Calculate()
            Dim L = UBound(FinMtx, 1)
            Assert.Equal("P001", FinMtx(0, 1))
            Assert.Equal(1504, CDbl(FinMtx(L - 2, 1)), 6)                     ' 8 x 188
            Assert.Equal((1316 + 1128 + 1316) / 3, CDbl(FinMtx(L - 2, 2)), 6)
            Assert.Equal(80, CDbl(FinMtx(L - 1, 1)), 6)                       ' 1504 of 1880
            Assert.Equal({"1", "2"}, {FinMtx(L, 1), FinMtx(L, 2)})
        End Using
    End Sub

    <Fact>
    Public Sub RawGradesTakeAMajorityHzAsZeroAndAMinorityHzAsTheAverage()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            EnterMarks("3", {"80", "80", "80"}, {"70", "70", "70"})
            PutX("marks_01p001J03", "HZ" & String.Concat(Enumerable.Repeat("80", 9)) & Space(20) & "80")
            PutX("marks_01p002J02", "HZ" & String.Concat(Enumerable.Repeat("70", 9)) & Space(20) & "70")
            PutX("marks_01p002J03", "HZ" & String.Concat(Enumerable.Repeat("70", 9)) & Space(20) & "70")
            SaveCtxFile()
            Calculate()
            Dim L = UBound(FinMtx, 1)
            Assert.Equal(1504, CDbl(FinMtx(L - 2, 1)), 6)                     ' HZ -> 8.0
            Assert.Equal(1316 - 7 * 18, CDbl(FinMtx(L - 2, 2)), 6)            ' figure 1 scores 0
        End Using
    End Sub

    <Fact>
    Public Sub FairPlayNormalisesTheJudgesOffsetsAndRanksThePilots()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            ' FairPlay (FPS1), scoring chief judge. Judge 2 marks each pilot 1.0 higher and judge 3 0.5
            ' higher than judge 1: normalising takes each judge to the panel's mean and spread,
            ' so every judge's mark becomes the pilot's mark + 0.5 and no score is an anomaly.
            EnterMarks("1", {"80", "90", "85"}, {"70", "80", "75"}, {"90", "Tn", "95"})
            PutX("fps2_on", "N") : PutX("pilot003_active", "A") : PutX("seq01_flyorder", "001002003") : SaveCtxFile()
            Calculate()
            Dim L = UBound(FinMtx, 1)
            Assert.Equal({"P003", "P001", "P002"}, {FinMtx(0, 1), FinMtx(0, 2), FinMtx(0, 3)})
            Assert.Equal(9.5 * 188, CDbl(FinMtx(L - 2, 1)), 3)
            Assert.Equal(8.5 * 188, CDbl(FinMtx(L - 2, 2)), 3)
            Assert.Equal(7.5 * 188, CDbl(FinMtx(L - 2, 3)), 3)
            Assert.Equal({"1", "2", "3"}, {FinMtx(L, 1), FinMtx(L, 2), FinMtx(L, 3)})
        End Using
    End Sub

    <Fact>
    Public Sub FairPlayRejectsAMarkFarOffThePanel_AndTheCalculationCompletes()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            ' judge 3 gives pilot 1 a 1.5 in figure 4 where the others give 8.0: FairPlay fails it as low
            EnterMarks("1", {"80", "80", "80"}, {"70", "70", "70"}, {"60", "60", "60"})
            PutX("marks_01p001J03", "80808015808080808080" & Space(20) & "80")
            PutX("fps2_on", "N") : PutX("pilot003_active", "A") : PutX("seq01_flyorder", "001002003") : SaveCtxFile()
            Calculate()
            Assert.False(Calc_Abort)
            Assert.Equal({"P001", "P002", "P003"}, {FinMtx(0, 1), FinMtx(0, 2), FinMtx(0, 3)})
        End Using
    End Sub

    ' Five judges: judge 3's PZ in pilot 1's figure 1 fails low and, in a contest of 2021 on, becomes
    ' the average of the other marks there to the half point, 7.5: pilot 1 scores as if all gave 7.5
    <Fact>
    Public Sub FairPlayReplacesAFailedPZByTheAverageToTheHalfPoint()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            EnterMarks("1", {"75", "75", "75", "75", "75"}, {"70", "70", "70", "70", "70"}, {"60", "60", "60", "60", "60"})
            PutX("marks_01p001J03", "PZ" & String.Concat(Enumerable.Repeat("75", 9)) & Space(20) & "75")
            PutX("seq01_judges", "01AC02AJ03AJ04AJ05AJ") : PutX("fps2_on", "N") : PutX("pilot003_active", "A")
            PutX("seq01_flyorder", "001002003") : SaveCtxFile()
            Calculate()
            Assert.Equal(7.5 * 188, CDbl(FinMtx(UBound(FinMtx, 1) - 2, 1)), 3)
        End Using
    End Sub

    <Fact>
    Public Sub AMissingMarksSheetGetsTheProblemListAndThePilotIsLeftOut()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            EnterMarks("3", {"80", "80", "80"}, {"70", "70"})                 ' pilot 2 lacks judge 3
            Calculate()
            Assert.Equal(1, UBound(FinMtx, 2))
            Assert.Contains(Project1.My.MyProject.Forms.Frm_ResultsErrorInfo.Lbox_ProbList.Items.Cast(Of Object).Select(Function(o) o.ToString),
                            Function(s) s.Contains("has at least one blank mark"))
        End Using
    End Sub

    ''' <summary>
    ''' While it lives, answers a file dialog by typing FileName into it and pressing its Save
    ''' (or Open) button, approves a report title, and answers other modal dialogs with OK.
    ''' </summary>
    Private Function AnswerFiles(FileName As String) As IDisposable
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If Not f.Modal Then Continue For
                                   If f.GetType().FullName.Contains("CommonDialog") Then
                                       Dim All As New List(Of Control)
                                       Dim Walk As Action(Of Control) = Sub(c)
                                                                            All.Add(c)
                                                                            For Each k As Control In c.Controls : Walk(k) : Next
                                                                        End Sub
                                       Walk(f)
                                       Dim Cb = All.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                       Dim Bt = All.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Contains("Save") Or b.Text.Contains("Open"))
                                       If Cb IsNot Nothing And Bt IsNot Nothing Then Cb.Text = FileName : Bt.PerformClick()
                                   ElseIf f.Controls.Find("Btn_Approve", True).Length > 0 Then
                                       CType(f.Controls.Find("Btn_Approve", True)(0), Button).PerformClick()   ' a report title to approve
                                   Else
                                       f.DialogResult = DialogResult.OK
                                   End If
                                   Exit For
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Prints a document to a preview controller and returns the number of pages.</summary>
    Private Function PagesOf(Doc As PrintDocument) As Integer
        Dim Pc As New PreviewPrintController
        Doc.PrintController = Pc
        SkipDialog = True
        Doc.Print()
        Return Pc.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Public Sub TheResultsReportPreviewsAndWritesItsTextAndCsvFiles()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            EnterMarks("3", {"80", "80", "80"}, {"70", "60", "70"})
            Dim r = Project1.My.MyProject.Forms.Frm_ResultsReportPrint
            r.Show()
            r.Menu_Preview.PerformClick()
            Assert.Equal(2, UBound(r.PrtMtx, 2))
            Assert.Equal(1, PagesOf(r.Print_ResultsReport))
            Dim Txt = Path.Combine(DirWork, "results.txt")
            r.MakeTextResultsReport(Txt, "R")
            Assert.Contains("John Smith", File.ReadAllText(Txt))
            Assert.Contains("Rank;Pilot;", File.ReadAllText(Txt))                ' the contest's delimiter, 059
            Assert.Contains(Format(1504, Df2), File.ReadAllText(Txt))
            ' a women-only report ranked among the women ("f") numbers them from 1
            PutX("report001_chkmforboth", "f") : SaveCtxFile()
            r.MakeTextResultsReport(Txt, "R")
            Assert.Matches("(?m)^1;\s*Jane Brown;", File.ReadAllText(Txt))
            PutX("report001_chkmforboth", "B")
            ' a higher-class pilot the report excludes leaves no part of his line
            PutX("report001_hcranking", "E") : PutX("pilot001_hc1", "H") : SaveCtxFile()
            r.MakeTextResultsReport(Txt, "R")
            Assert.DoesNotContain("John Smith", File.ReadAllText(Txt))
            Assert.Contains("Jane Brown", File.ReadAllText(Txt))
            r.Close()
        End Using
        Dim Csv = Path.Combine(Environment.CurrentDirectory, "results.csv")
        Using AnswerFiles(Csv)
            Project1.My.MyProject.Forms.Frm_ResultsReportPrint.Show()
            Project1.My.MyProject.Forms.Frm_ResultsReportPrint.Menu_CSV.PerformClick()
            Assert.Contains("John Smith" & TAB, File.ReadAllText(Csv))
        End Using
    End Sub

    ' Two sequences printed through the report's page routine to the PDF printer: each heading once,
    ' each pilot's rank, name and scores on one line as the text output has them, the footer once
    <Fact>
    Public Sub ThePrintedResultsReportHasThePilotsLinesAndItsFooterOnce()
        Dim Word = "Zulu" & New Random().Next(10000000, 99999999).ToString(), Since = Now.AddSeconds(-2)   ' digits: the PDF sets an "ff" as one ligature
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            EnterMarks("3", {"80", "80", "80"}, {"70", "60", "70"})
            For j = 1 To 3                                                     ' sequence 2, flown by both
                PutX("marks_02p001J0" & j, String.Concat(Enumerable.Repeat("75", 10)) & Space(20) & "75")
                PutX("marks_02p002J0" & j, String.Concat(Enumerable.Repeat("85", 10)) & Space(20) & "85")
            Next
            PutX("seq02_level", "SPT") : PutX("seq02_flyorder", "001002") : PutX("report001_seqs", "0102")
            PutX("report001_title", Word) : SaveCtxFile()
            Project1.My.MyProject.Forms.Frm_ACROsplash.Show()                  ' the start-up splash names the version
            Dim r = Project1.My.MyProject.Forms.Frm_ResultsReportPrint
            r.Show()
            r.Menu_Preview.PerformClick()                                      ' sets the page up as printing does
            Dim Txt = Path.Combine(DirWork, "results.txt")
            r.MakeTextResultsReport(Txt, "R")
            r.Print_ResultsReport.PrinterSettings.PrinterName = "PDF"
            r.Print_ResultsReport.PrintController = New StandardPrintController
            SkipDialog = True
            r.Print_ResultsReport.Print()
            r.Close()
            Dim Pdf = PrintedPdfText(Word, Since)
            Assert.Contains(Word, Pdf)                                          ' the printout came
            For Each h In {"Rank", "Pilot", "Sports Known", "Intermediate Known", "Totals", "O/all %", "Contest file:", "Scoring:"}
                Assert.Equal(1, Text.RegularExpressions.Regex.Matches(Pdf, Text.RegularExpressions.Regex.Escape(h)).Count)
            Next
            Assert.Matches("Sports Known +Intermediate Known +Totals +O/all %", Pdf)   ' the headings side by side, none over another
            Assert.Contains("File ● DRARATIA Version", Pdf)                     ' the program's name once in it
            For Each Ln In File.ReadAllLines(Txt).Where(Function(l) l.Length > 0 AndAlso Char.IsDigit(l(0)))
                Assert.Matches(String.Join("\s+", Ln.Split(";"c).Select(Function(c) Text.RegularExpressions.Regex.Escape(c.Trim()))), Pdf)
            Next
        End Using
    End Sub

    ' A pilot disqualified in a sequence scores nothing there: "#Disq." (or "#Blank"), out of the total,
    ' shown as Disq. unless the report excludes disqualified pilots
    <Fact>
    Public Sub ADisqualifiedSequenceShowsAsDisqOrThePilotIsExcluded()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            EnterMarks("3", {"70", "70", "70"}, {"80", "80", "80"})
            Dim d = Project1.My.MyProject.Forms.Frm_PilotDisqualify
            d.Show()
            d.ComboPilotName.SelectedIndex = 1                                 ' pilot 2 in sequence 1
            d.Txt_DisQualFigNo.Text = "4" : d.Txt_DisqualReason.Text = "Low flying"
            d.Menu_Disqualify.PerformClick()
            d.Close()
        End Using
        Using TestEnv.Answer(DialogResult.OK)
            Dim r = Project1.My.MyProject.Forms.Frm_ResultsReportPrint
            Dim Txt = Path.Combine(DirWork, "results.txt")
            r.Show()
            r.MakeTextResultsReport(Txt, "R")
            Assert.Equal({"P002", "#Disq.", "0", "2"}, {FinMtx(0, 2), FinMtx(7, 2), FinMtx(8, 2), FinMtx(10, 2)})
            Assert.Matches("Jane Brown\S*\s+Disq\.", File.ReadAllText(Txt))
            PutX("report001_disq", "E") : SaveCtxFile()
            r.MakeTextResultsReport(Txt, "R")
            Assert.DoesNotContain("Jane Brown", File.ReadAllText(Txt))
            r.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TeamResultsPreviewAndWriteTheirTextFile()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()                                                      ' pilots 1 and 2 fly for GBR
            EnterMarks("3", {"80", "80", "80"}, {"70", "60", "70"})
            Dim t = Project1.My.MyProject.Forms.Frm_ResultsTeamPrint
            t.Show()
            t.Txt_TeamMemNo.Text = "2"
            t.Menu_Preview.PerformClick()
            Assert.Equal("GBR", TeamDat(0, 1))
            Assert.True(PagesOf(t.PrintDocument1) >= 1)
            t.Menu_Textfile.PerformClick()
            Assert.Contains("GBR", File.ReadAllText(Directory.GetFiles(DirWork, "Team Results for - *.txt").Single()))
            ' a team of two is short of three: listed unless "Full size teams only" is ticked
            t.Txt_TeamMemNo.Text = "3"
            For Each Full In {False, True}
                t.Chk_FullTeamSize.Checked = Full
                t.Menu_Preview.PerformClick()
                Assert.Equal(Not Full, Enumerable.Range(1, UBound(TeamDat, 2)).Any(Function(n) TeamDat(0, n) = "GBR"))
            Next
            t.Close()
        End Using
    End Sub

    ' The team results printed after their preview are titled "Provisional" once, as the preview is
    <Fact>
    Public Sub TeamResultsPrintedAfterThePreviewSayProvisionalOnce()
        Dim Word = "Zulu" & New Random().Next(10000000, 99999999).ToString(), Since = Now.AddSeconds(-2)   ' digits: the PDF sets an "ff" as one ligature
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            EnterMarks("3", {"80", "80", "80"}, {"70", "60", "70"})
            PutX("report001_title", Word) : SaveCtxFile()
            Dim t = Project1.My.MyProject.Forms.Frm_ResultsTeamPrint
            t.Show()
            t.Menu_Preview.PerformClick()
            t.PrintDocument1.PrinterSettings.PrinterName = "PDF"
            t.PrintDocument1.PrintController = New StandardPrintController
            SkipDialog = True
            t.PrintDocument1.Print()
            t.Close()
        End Using
        Dim Pdf = PrintedPdfText(Word, Since)
        Assert.Contains(Word & " - Provisional", Pdf)
        Assert.DoesNotContain("Provisional - Provisional", Pdf)
    End Sub

    ' Team results after the report designer (which reruns the form's load) follow the report then chosen
    <Fact>
    Public Sub TeamResultsFollowTheReportChosenAfterTheDesigner()
        Using AnswerFiles("")
            OpenExample()
            EnterMarks("3", {"80", "80", "80"}, {"70", "70", "70"})
            PutX("report002_title", "Second") : PutX("report002_seqs", "01") : SaveCtxFile()
            Dim t = Project1.My.MyProject.Forms.Frm_ResultsTeamPrint, d = Project1.My.MyProject.Forms.Frm_ResultsReportsCreate
            t.Show()
            AddHandler d.Shown, Sub() d.Menu_DiscardExit.PerformClick()
            t.Menu_Designer.PerformClick()
            t.Combo_Reports.SelectedIndex = 1 - t.Combo_Reports.SelectedIndex
            Assert.Equal(CInt(Val(Mid(t.Combo_Reports.Text, 4, 2))), ReportNmbr)
            t.Close()
        End Using
    End Sub

    ''' <summary>GBR (pilots 1, 2) over FRA (pilots 3, 4) previewed in teams of two, with flags; pages of Height.</summary>
    Private Function TwoTeams(Title As String, Height As Integer) As Frm_ResultsTeamPrint
        OpenExample()
        EnterMarks("3", {"80", "80", "80"}, {"70", "70", "70"}, {"60", "60", "60"}, {"60", "60", "60"})
        PutX("seq01_flyorder", "001002003004") : PutX("pilot003_lev1", "SPT") : PutX("pilot004_lev1", "SPT") : PutX("pilot004_nat", "FRA")
        PutX("report001_title", Title) : PutX("report001_chknat", "Y") : SaveCtxFile()
        Dim t = Project1.My.MyProject.Forms.Frm_ResultsTeamPrint
        t.Show()
        t.Txt_TeamMemNo.Text = "2"
        t.Menu_Preview.PerformClick()
        PrintMaxHeight = Height : SkipDialog = True
        Return t
    End Function

    ' A page full right after GBR's last member: GBR's totals end it and FRA's pilot is printed once
    <Fact>
    Public Sub ATeamPageFullAfterTheTeamsLastMemberLeavesTheNextTeamWhole()
        Dim Word = "Zulu" & New Random().Next(10000000, 99999999).ToString(), Since = Now.AddSeconds(-2)
        Using TestEnv.Answer(DialogResult.OK)
            Dim t = TwoTeams(Word, 170)
            t.PrintDocument1.PrinterSettings.PrinterName = "PDF"
            t.PrintDocument1.PrintController = New StandardPrintController
            t.PrintDocument1.Print()
            t.Close()
        End Using
        Assert.Single(Text.RegularExpressions.Regex.Matches(PrintedPdfText(Word, Since), "Martin"))
    End Sub

    ' Printing from page 2 with flags: GBR's flag (red here), on the page left out, is not on page 2
    <Fact>
    Public Sub TeamResultsPrintedFromPage2LeaveOutTheFlagsOfPage1()
        Using TestEnv.Answer(DialogResult.OK)
            Dim t = TwoTeams("Overall", 170), App = DirAppc, Pc As New PreviewPrintController
            DirAppc = DirWork : FileIO.FileSystem.CopyDirectory(App & "/flags", DirAppc & "/flags")
            Using B As New Drawing.Bitmap(4, 4)
                Drawing.Graphics.FromImage(B).Clear(Drawing.Color.Red) : B.Save(DirAppc & "/flags/Great BritainGBR48.png")
            End Using
            PrintFirstPage = 2 : PrintLastPage = 999 : PrintCopy = 1 : PrintCopies = 1
            t.PrintDocument1.PrintController = Pc
            t.PrintDocument1.Print()
            DirAppc = App : t.Close()
            Dim P As New Drawing.Bitmap(Pc.GetPreviewPageInfo()(0).Image)
            Assert.DoesNotContain(Drawing.Color.Red.ToArgb(), From x In Enumerable.Range(0, P.Width) From y In Enumerable.Range(0, P.Height \ 3) Select P.GetPixel(x, y).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub PenaltiesArePrintedAndTakenOffTheScore()
        Using AnswerFiles("")
            OpenExample()
            EnterMarks("3", {"80", "80", "80"}, {"70", "70", "70"})
            ' the chief judge's sheet of pilot 1: "Out of Box" (value 5) twice, in column 25
            PutX("marks_01p001J01", String.Concat(Enumerable.Repeat("80", 10)) & Space(20) & "80" & Space(4) & " 0 2")
            SaveCtxFile()
            Calculate()
            Assert.Equal(1504 - 2 * 5, CDbl(FinMtx(UBound(FinMtx, 1) - 2, 1)), 6)
            Dim p = Project1.My.MyProject.Forms.Frm_PenaltiesReport
            p.Show()
            p.Rad_PensOnly.PerformClick()
            p.Lstv_Seq.Items(0).Checked = True
            p.Menu_Preview.Enabled = True                                        ' as checking a sequence does
            p.Menu_Preview.PerformClick()
            Assert.Equal("001", Strings.Right(p.PenTab(1, 2), 3))
            Assert.Equal("2", p.PenTab(4, 2))
            Assert.True(PagesOf(p.PrintDocument1) >= 1)
            p.Close()
        End Using
    End Sub

    ' Three reports: the one chosen last in the designer is the one Print results opens on. The
    ' designer holds the chosen one as the last report while it files the one it leaves (and asks
    ' about the national flags, as the example's pilots have them).
    <Fact>
    Public Sub PrintResultsOpensOnTheReportLastChosenInTheDesigner()
        Using AnswerFiles("")
            OpenExample()
            EnterMarks("3", {"80", "80", "80"}, {"70", "70", "70"})
            PutX("report002_title", "Second") : PutX("report002_seqs", "01")
            PutX("report003_title", "Third") : PutX("report003_seqs", "01") : SaveCtxFile()
            Dim m = Project1.My.MyProject.Forms.Frm_MainForm
            Dim Opened As New List(Of String), Held As New HashSet(Of String)
            Dim Peek As New Timer With {.Interval = 50}
            AddHandler Peek.Tick, Sub() If Application.OpenForms.OfType(Of Frm_MsgBox).Any(Function(f) f.Modal) Then Held.Add(Mid(GetX("data"), 39, 1))
            Peek.Start()
            For Each n In {2, 1}
                Dim d = Project1.My.MyProject.Forms.Frm_ResultsReportsCreate
                AddHandler d.Shown, Sub()
                                        d.Combo_Reports.SelectedIndex = n - 1
                                        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.Combo_Reports, {EventArgs.Empty})
                                        d.Menu_SaveExit.PerformClick()
                                    End Sub
                m.menu_results_makenew.PerformClick()
                d.Dispose()
                Dim r = Project1.My.MyProject.Forms.Frm_ResultsReportPrint
                AddHandler r.Shown, Sub()
                                        Opened.Add(r.Combo_Reports.Text)
                                        r.Close()
                                    End Sub
                m.menu_results_printresults.PerformClick()
                r.Dispose()
            Next
            Peek.Dispose()
            Assert.Equal({"Rep02   Second", "Rep01   Overall"}, Opened)
            Assert.Equal({"""", "!"}, Held)                                    ' reports 2 and 1, as Chr(n + 32)
        End Using
    End Sub

    ' Overall judge analysis on the example (no FairPlay sequence): the message, then the form's Load
    ' closes it; the program stays up
    <Fact>
    Public Sub OverallJudgeAnalysisWithNoFairPlaySequenceGivesTheMessageAndTheProgramStaysUp()
        Using Ok As New Timer With {.Interval = 150}                          ' answers the messages
            AddHandler Ok.Tick, Sub() Application.OpenForms.OfType(Of Frm_MsgBox).Where(Function(f) f.Modal).ToList().ForEach(Sub(f) f.DialogResult = DialogResult.OK)
            Ok.Start()
            OpenExample()
            Dim m = Project1.My.MyProject.Forms.Frm_MainForm
            m.menu_results_overalljudgeanalysis.PerformClick()
            Assert.True(m.Visible And Not m.IsDisposed)
        End Using
    End Sub

    ' Print results on a contest with no results reports (the example's): the message, then the form's
    ' Load closes it; Mono still raises its Shown, which must leave the program up.
    <Fact>
    Public Sub PrintResultsWithNoReportsGivesTheMessageAndTheProgramStaysUp()
        Using Ok As New Timer With {.Interval = 150}                          ' answers the messages, not the report form
            AddHandler Ok.Tick, Sub() Application.OpenForms.OfType(Of Frm_MsgBox).Where(Function(f) f.Modal).ToList().ForEach(Sub(f) f.DialogResult = DialogResult.OK)
            Ok.Start()
            OpenExample()
            ReportNmbr = 0                                                   ' as at the start (the judge analyses leave 999)
            Dim m = Project1.My.MyProject.Forms.Frm_MainForm
            m.menu_results_printresults.PerformClick()
            Assert.True(m.Visible And Not m.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub TheReportsDesignerLinksASequenceAndSavesTheReport()
        Using AnswerFiles("")
            Dim Ctx = OpenExample()
            EnterMarks("3", {"80", "80", "80"}, {"70", "70", "70"})
            Dim d = Project1.My.MyProject.Forms.Frm_ResultsReportsCreate
            d.Show()
            Dim Seq2 = d.LstV_Seq.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(6).Text = "Seq02")
            Seq2.Selected = True
            d.Btn_LinkSeq.PerformClick()
            Assert.Equal("2", Seq2.SubItems(4).Text)
            Assert.Equal("results_seq01seq02.htm", d.Lab_WebRef.Text)
            d.Menu_SaveStay.PerformClick()
            Assert.Contains("<report001_seqs>0102", File.ReadAllText(Ctx))
            d.Menu_DiscardExit.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub JudgeAnalysisIndividualAndOverallPreview()
        Using AnswerFiles("")
            OpenExample()
            EnterMarks("1", {"80", "90", "85"}, {"70", "80", "75"}, {"90", "Tn", "95"})
            PutX("fps2_on", "N") : PutX("pilot003_active", "A") : PutX("seq01_flyorder", "001002003") : SaveCtxFile()
            Dim j = Project1.My.MyProject.Forms.Frm_JudgeAnalysisIndividual
            j.Show()
            j.Menu_Preview.PerformClick()
            Assert.True(PagesOf(j.PrintDocument1) >= 1)
            j.Close()
            PutX("seq01_lock", "Y") : SaveCtxFile()                             ' the overall analysis takes locked sequences
            Dim o = Project1.My.MyProject.Forms.Frm_JudgeAnalysisOverall
            o.Show()
            o.Lstv_Seq.Items(0).Checked = True
            o.Menu_Preview.Enabled = True                                       ' as checking a sequence does
            o.Menu_Preview.PerformClick()
            Assert.Equal("GBR", o.JdgDat2(0, 1 + 2))                           ' judge 1's team over his column
            Assert.Equal(Trim(GetxSomeName("jg", 1)), o.JdgDat2(1, 1 + 2))     ' and his name
            Assert.Equal("0_01", o.JdgDat2(61, 2 + 2))                          ' judge 2 ranks as the panel: RI 0 in one sequence
            Assert.True(PagesOf(o.PrintDocument1) >= 1)
            o.Close()
        End Using
    End Sub

    ' The overall analysis's Excel file: each team cell whole, a Hi value in the second field, bracketed
    ' for the judge's own team; the judges differ only in offset and spread, so 0.00 from the panel
    <Fact>
    Public Sub TheOverallAnalysisFileWritesEachTeamValueWhole()
        Dim Csv = Path.Combine(Environment.CurrentDirectory, "overall.csv")
        File.Delete(Csv)
        Using AnswerFiles(Csv)
            OpenExample()
            EnterMarks("1", {"80", "90", "85"}, {"70", "80", "75"}, {"90", "Tn", "95"})
            PutX("fps2_on", "N") : PutX("pilot003_active", "A") : PutX("seq01_flyorder", "001002003") : PutX("seq01_lock", "Y") : SaveCtxFile()
            Dim o = Project1.My.MyProject.Forms.Frm_JudgeAnalysisOverall
            o.Show()
            o.Lstv_Seq.Items(0).Checked = True
            o.Menu_CSV.Enabled = True                                           ' as clicking the sequence's row does
            o.Menu_CSV.PerformClick()
            Assert.Contains("GBR - GBR    2" & TAB & TAB & TAB & TAB & "[0.00 Hi]" & TAB & TAB & "0.00 Hi" & TAB, File.ReadAllText(Csv))
            Assert.Equal("0.00Hi", o.JdgDat2(59, 3))                            ' the all-pilots line, as the print reads it
            o.Close()
        End Using
    End Sub

    ' Sequence 2 alone is FairPlay, so it is the first row: locking that row locks sequence 2
    <Fact>
    Public Sub TheOverallAnalysisLocksTheSequenceOfTheRowChecked()
        Using TestEnv.Answer(DialogResult.Yes)                               ' "Lock it"
            OpenExample()
            PutX("seq02_fps", "1") : SaveCtxFile()
            Dim o = Project1.My.MyProject.Forms.Frm_JudgeAnalysisOverall
            o.Show()
            o.Lstv_Seq.Items(0).Checked = True
            Assert.Equal("Y", GetX("seq02_lock"))
            Assert.Equal("N", GetX("seq01_lock"))
            o.Close()
        End Using
    End Sub

    ' A locked FairPlay sequence with no marks yet gives the overall analysis no data
    <Fact>
    Public Sub TheOverallAnalysisLeavesOutASequenceWithNoMarks()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            PutX("seq02_fps", "1") : PutX("seq02_lock", "Y") : SaveCtxFile()
            Dim o = Project1.My.MyProject.Forms.Frm_JudgeAnalysisOverall
            o.Show()
            o.Lstv_Seq.Items(0).Checked = True
            o.Menu_Preview.Enabled = True                                       ' as checking a sequence does
            o.Menu_Preview.PerformClick()
            Assert.False(o.SomeData)
            Assert.False(o.Lstv_Seq.Items(0).Checked)
            o.Close()
        End Using
    End Sub

    ' FPS 2: the chief judge (judge 1, first on the panel) does not score; judge 3 puts pilot 2 above
    ' pilot 1, judge 2 ranks as the panel.
    <Fact>
    Public Sub TheIndividualAnalysisUnderFps2LeavesOutTheChiefJudgeAndFindsEachJudgesRankingIndex()
        Using AnswerFiles("")
            OpenExample()
            EnterMarks("2", {"", "80", "70"}, {"", "70", "75"}, {"", "60", "60"})
            PutX("seq01_flyorder", "001002003") : PutX("pilot003_active", "A") : PutX("fps2_on", "N")
            PutX("marks_01p001J01", "HZ" & Space(38) & "  ") : SaveCtxFile()      ' the chief judge's HZ on figure 1
            Dim j = Project1.My.MyProject.Forms.Frm_JudgeAnalysisIndividual
            j.Show()
            Assert.False(j.LstV_JdgSeq.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "1").Checked)
            Msg_Text = ""
            j.Menu_Preview.PerformClick()
            PagesOf(j.PrintDocument1)
            Dim Av As Double = AVsAndSDs(97, 2)
            Assert.DoesNotContain("Issue in Sequence", Msg_Text)                  ' judge 3's block was found
            ' judge 2's table: the panel's sequence scores and marks without the chief judge's
            Assert.Equal(Format((Val(Tab6Dat(2, 1)) + Val(Tab6Dat(3, 1))) / 2, "0.0"), JdgMain(UBound(JdgMain, 1) - 2, 2))
            Assert.Equal("HZ", JdgMain(1, 2))                                   ' figure 1 of pilot 1 is HZ for all
            j.Menu_Preview.PerformClick()
            PagesOf(j.PrintDocument1)
            Assert.Equal(Av, AVsAndSDs(97, 2), 6)                                ' a second preview, the same style sums
            j.Close()
        End Using
    End Sub

    ' Raw scores: pilot 1 7.667, pilot 2 7.333, pilot 3 6 (x 188). Judge 3 swaps pilots 1 and 2,
    ' each 2/3 x 188 from the panel: 1 place x 100 x (2/3) / (23/3) / 3 pilots = 2.899 each.
    <Fact>
    Public Sub TheRankingIndexWeighsEachMisrankedPilotByItsScoreDifference()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            EnterMarks("3", {"80", "80", "70"}, {"70", "70", "80"}, {"60", "60", "60"})
            PutX("pilot003_active", "A") : SaveCtxFile()
            JdgAnalysis = True : RI_ReportReqd = True
            Calculate()
            JdgAnalysis = False
            Assert.Equal("3", RI_ReportData(0, 0))
            Assert.Equal("0.00", RI_ReportData(0, 6))                          ' judge 1 ranks as the panel
            Assert.Equal("5.80", RI_ReportData(8, 6))                          ' judge 3's block: rows 8 to 11
            Assert.Equal("0", RI_ReportData(11, 8))                            ' pilot 3, ranked correctly, last
            Assert.Contains("+1", {RI_ReportData(9, 8), RI_ReportData(10, 8)})  ' pilot 2, put higher by judge 3
            Assert.Contains("-1", {RI_ReportData(9, 8), RI_ReportData(10, 8)})
            Assert.Equal(0.5, CDbl(RI_ReportData(9, 10)), 6)
        End Using
    End Sub

    ' The marks above under FairPlay (the scores stay as raw here), pilot 2 in FRA (team 6), pilots 1 and 3
    ' in GBR (team 7): judge 3 (register 3) put the FRA pilot one place higher (+2.899), a GBR one lower.
    <Fact>
    Public Sub TheIndividualAnalysisSumsEachJudgesSignedRankingIndexPerTeam()
        Using AnswerFiles("")
            OpenExample()
            EnterMarks("1", {"80", "80", "70"}, {"70", "70", "80"}, {"60", "60", "60"})
            PutX("fps2_on", "N") : PutX("seq01_flyorder", "001002003")
            PutX("pilot003_active", "A") : PutX("pilot002_nat", "FRA") : PutX("pilot003_nat", "GBR") : SaveCtxFile()
            Dim j = Project1.My.MyProject.Forms.Frm_JudgeAnalysisIndividual
            j.Show()
            j.Menu_Preview.PerformClick()
            PagesOf(j.PrintDocument1)                                           ' ends on judge 3's score anomalies
            Assert.StartsWith("Lo ", JdgSubS(5 + 3, 1))                         ' his own score, low for pilot 1
            Assert.StartsWith("Hi ", JdgSubS(5 + 3, 3))
            Assert.Equal("", JdgSubS(5 + 4, 2) & "")                            ' the unheaded column stays empty
            j.Close()
            Dim El As Double = 100 * (2 / 3) / (23 / 3) / 3
            Assert.Equal({"FRA", "GBR"}, {RI_Compare(0, 6), RI_Compare(0, 7)})
            Assert.Equal(El, CDbl(RI_Compare(3, 6)), 6)
            Assert.Equal(-El, CDbl(RI_Compare(3, 7)), 6)
            Assert.Equal(El, CDbl(RI_Compare(49, 6)), 6)                        ' all judges
            Assert.Equal(0, CDbl(RI_Compare(3, 42)), 6)                         ' all teams
            Assert.Equal("0", RI_Compare(1, 6))                                 ' judge 1 ranks as the panel
            Assert.Equal("", RI_Compare(49, 8) & "")                           ' GER: no pilot flew
        End Using
    End Sub

    <Fact>
    Public Sub TheReportLogoSettingsAreSavedInPagelogoTxt()
        Using AnswerFiles("")
            OpenExample()
            Dim l = Project1.My.MyProject.Forms.Frm_LogoControl
            l.Show()
            l.TrackBar1.Value = 100
            l.Menu_SaveStay.PerformClick()
            Assert.Contains("@100px", File.ReadAllText(DirSupp & "/pagelogo.txt"))
            l.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ALogoFileThatIsNoImageShowsNoLogo()
        Dim Bad As String = Path.GetTempFileName() & ".png"
        File.WriteAllText(Bad, "not an image")
        Using AnswerFiles(Bad)
            OpenExample()
            Dim l = Project1.My.MyProject.Forms.Frm_LogoControl
            l.Show()
            l.Btn_Browse.PerformClick()
            Assert.Null(l.Pbox_Logo.Image)
            l.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AMissingSequenceTypeIsAskedForAndFiled()
        Using AnswerFiles("")
            Dim Ctx = OpenExample()
            EnterMarks("3", {"80", "80", "80"}, {"70", "70", "70"})
            PutX("seq01_type", "") : SaveCtxFile()
            Dim s = Project1.My.MyProject.Forms.Frm_ResultsSeqIdent
            AddHandler s.Shown, Sub() s.Btn_Continue.PerformClick()           ' "Known sequence" is offered for a known title
            Calculate()
            Assert.Contains("<seq01_type>Knwn", File.ReadAllText(Ctx))
            Assert.Equal(2, UBound(FinMtx, 2))
        End Using
    End Sub

    <Fact>
    Public Sub AFreeSequenceTypeIsFiledWithItsPowerOrGlider()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            Dim s = Project1.My.MyProject.Forms.Frm_ResultsSeqIdent
            s.SeqNum = 1
            s.Show()
            s.Rad_FreeUnkGlider.Checked = True
            s.Btn_Continue.PerformClick()
            Assert.Equal({"Funk", "U", "G"}, {GetX("seq01_type"), GetX("seq01_freetype"), GetX("seq01_porg")})
        End Using
    End Sub

    <Fact>
    Public Sub AMinorityHzInARawSequenceTakesTheAverageOfTheOtherMarksToTheHalfPointBelow()
        Using AnswerFiles("")
            OpenExample()
            EnterMarks("3", {"75", "80", "80"}, {"70", "70", "70"})
            PutX("marks_01p001J03", "HZ" & String.Concat(Enumerable.Repeat("80", 9)) & Space(20) & "80") : SaveCtxFile()
            Dim p = Project1.My.MyProject.Forms.Frm_PenaltiesReport
            p.Show()
            p.Rad_ZerosOnly.PerformClick()
            p.Lstv_Seq.Items(0).Checked = True
            p.Menu_Preview.Enabled = True
            p.Menu_Preview.PerformClick()
            Assert.Equal("Final mark: " & Format(23 / 3, Df3), p.ZeroTab(19, 2))   ' 7.5, 8.0 and the HZ as 7.5
            p.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Exports the zeros of sequence 1 (raw), where judge 3 gives both pilots Mark in every figure, to a
    ''' file: its text, or Nothing when no file is written.
    ''' </summary>
    Private Function ZerosFile(Mark As String) As String
        Dim Csv = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        Using AnswerFiles(Csv)
            OpenExample()
            EnterMarks("3", {"75", "80", Mark}, {"70", "70", Mark})
            Dim p = Project1.My.MyProject.Forms.Frm_PenaltiesReport
            p.Show()
            p.Rad_ZerosOnly.PerformClick()
            p.Lstv_Seq.Items(0).Checked = True
            p.Menu_CSV.PerformClick()
            p.Close()
        End Using
        Return If(File.Exists(Csv), File.ReadAllText(Csv), Nothing)
    End Function

    ' No zero found: the file has the title and no empty rows; a PZ in a raw sequence stops the report
    ' with its message: no file
    <Fact>
    Public Sub TheZerosFileHasNoEmptyRowsWhenNoZeroIsFound_AndNoneIsWrittenForAnIllegalPZ()
        Dim Txt = ZerosFile("80")
        Assert.Contains("Report of Hard Zeros awarded", Txt)
        Assert.DoesNotContain(vbCrLf & TAB & TAB & vbCrLf, Txt)
        Assert.Null(ZerosFile("PZ"))
    End Sub

    ' Penalties on page 1, then 13 zeros to a page: printed from page 3, the job gives page 3 alone, the
    ' last figures of pilot 2
    <Fact>
    Public Sub TheZerosPrintedFromPage3AreThoseOfPage3Alone()
        Dim Word = "Zulu" & New Random().Next(10000000, 99999999).ToString(), Since = Now.AddSeconds(-2)   ' digits: the PDF sets an "ff" as one ligature
        Using AnswerFiles("")
            OpenExample()
            EnterMarks("3", {"75", "80", "HZ"}, {"70", "70", "HZ"})
            PutX("pilot002_name2", Word) : SaveCtxFile()
            Dim p = Project1.My.MyProject.Forms.Frm_PenaltiesReport
            p.Show()
            p.Lstv_Seq.Items(0).Checked = True
            p.Menu_Preview.Enabled = True
            p.Menu_Preview.PerformClick()
            p.PrintDocument1.PrinterSettings.PrinterName = "PDF"
            p.PrintDocument1.PrintController = PagePrintController()
            SkipDialog = True : PrintFirstPage = 3 : PrintLastPage = 999 : PrintCopy = 1 : PrintCopies = 1
            p.PrintDocument1.Print()
            p.Close()
        End Using
        Dim Pdf = PrintedPdfText(Word, Since)
        Assert.Single(Pdf.Split(Chr(12)).Skip(1))                               ' one page
        Assert.Contains("Fig: 10", Pdf)
        Assert.DoesNotContain("Smith", Pdf)
    End Sub

    ' The zeros file heads the marks of judges 1 to 3 of the panel J1 to J3, as the printout does
    <Fact>
    Public Sub TheZerosFileHeadsEachJudgesMarksWithThePanelPlace()
        Assert.Contains("Sports Known" & TAB & TAB & "J1" & TAB & "J2" & TAB & "J3" & TAB & vbCrLf, ZerosFile("HZ"))
    End Sub

    ' Calculations aborted at the FairPlay criteria message: the penalties still preview, and the next
    ' zeros file asks again and, carried on, is written
    <Fact>
    Public Sub AfterAnAbortedCalculationThePenaltiesPreviewAndTheZerosFileIsWritten()
        Dim Csv = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        Dim p As Frm_PenaltiesReport
        Using AnswerFiles("")
            OpenExample()
            EnterMarks("1", {"80", "80", "HZ"}, {"70", "70", "HZ"})
            PutX("fps2_on", "N") : PutX("fps1_knownpc", "65")
            GetxFlags() : Mid(Flags, 38, 1) = "N" : PutxFlags() : SaveCtxFile()     ' no title to approve
            p = Project1.My.MyProject.Forms.Frm_PenaltiesReport
            p.Show()
            p.Rad_ZerosOnly.PerformClick()
            p.Lstv_Seq.Items(0).Checked = True
        End Using
        Using TestEnv.Answer(DialogResult.No)                                   ' Abort calculations
            p.Menu_CSV.PerformClick()
        End Using
        Using AnswerFiles(Csv)                                                  ' Carry on anyway
            p.Rad_PensOnly.PerformClick()
            p.Menu_Preview.Enabled = True                                       ' as checking a sequence does
            p.Menu_Preview.PerformClick()
            p.Rad_ZerosOnly.PerformClick()
            p.Menu_CSV.PerformClick()
        End Using
        p.Close()
        Assert.Same(p.PrintDocument1, Project1.My.MyProject.Forms.Frm_PreviewSheet.PrintPrevCtrl.Document)
        Assert.True(File.Exists(Csv))
    End Sub

    ' Penalties on page 1, zeros on pages 2 and 3: printed to page 1, the job gives page 1 alone
    <Fact>
    Public Sub APrintRangeEndingOnThePenaltiesLeavesOutTheZerosPages()
        Using AnswerFiles("")
            OpenExample()
            EnterMarks("3", {"75", "80", "HZ"}, {"70", "70", "HZ"})
            Dim p = Project1.My.MyProject.Forms.Frm_PenaltiesReport
            p.Show()
            p.Lstv_Seq.Items(0).Checked = True
            p.Menu_Preview.Enabled = True
            p.Menu_Preview.PerformClick()
            PrintFirstPage = 1 : PrintLastPage = 1 : PrintCopy = 1 : PrintCopies = 1
            Assert.Equal(1, PagesOf(p.PrintDocument1))
            p.Close()
        End Using
    End Sub

End Class
