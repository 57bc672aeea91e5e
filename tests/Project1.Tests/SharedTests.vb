Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Linq
Imports Project1
Imports Project1.Module_Variables
Imports Project1.Module_Subs

''' <summary>
''' The shared code most jobs rest on: file-name cleaning, the sequence combo order, the printed
''' logo and footer, choosing a contest file, and the preview and print of every report.
''' </summary>
Public Class SharedTests

    ''' <summary>
    ''' Starts from a fresh working folder and sets the datax and support folder variables, creating
    ''' only those two on disk. It then sets DraratiaCtx to a contest with three sequences whose
    ''' number, title and level orders all differ, so each sort can be told apart. ContestFilePath
    ''' is only a path: no file is written there, so a test that needs the contest on disk writes it
    ''' itself.
    ''' </summary>
    Private Shared Sub NewContest()
        NewWorkDir()
        DirConx = "c:/aerobatics/datax" : DirCont = "c:/aerobatics/data" : DirSupp = "c:/aerobatics/support"
        Directory.CreateDirectory(DirConx) : Directory.CreateDirectory(DirSupp)
        ' By title the order is 02, 03, 01 (Alpha, Mike, Zulu), and by level it is 03, 02, 01
        ' (ADV, INT, UNL). Both differ from the number order 01, 02, 03, so a wrong sort key gives
        ' a wrong sequence of ids.
        DraratiaCtx = "<admin_title>Spring Open" & vbCrLf &
            "<seq01_title>Zulu" & vbCrLf & "<seq01_active>A" & vbCrLf & "<seq01_level>UNL" & vbCrLf &
            "<seq02_title>Alpha" & vbCrLf & "<seq02_active>A" & vbCrLf & "<seq02_level>INT" & vbCrLf &
            "<seq03_title>Mike" & vbCrLf & "<seq03_active>A" & vbCrLf & "<seq03_level>ADV" & vbCrLf
        NameEvent = "Spring Open" : ContestFilePath = DirConx & "/Spring Open.ctx"
    End Sub

    <Fact>
    Public Sub FixBadChrs_ReplacesOnlyTheBadCharacters()
        ' Traced with the flags False, True, False: "<2024>:" becomes "+2024++" because "<", ">"
        ' and ":" each turn into "+". The "/", "\", "|", "*", "#", "?" and quote also become "+",
        ' while the spaces, the "&" and the dot of ".ctx" are kept.
        Dim s As String = "Open <2024>: A|B*C/D\E#F?""G & H.ctx"
        ' The string is changed in place, so the same variable carries the result into the assert.
        FixBadChrs(s, False, True, False)
        Assert.Equal("Open +2024++ A+B+C+D+E+F++G & H.ctx", s)      ' the dot of ".ctx" stays
        ' This input holds only an "&", a "/" and a dot to treat, so the second flag set shows the
        ' opposite choice for each one: the "/" is not turned into "+".
        s = "Smith & Jones/Open.ctx"
        FixBadChrs(s, True, False, True)
        Assert.Equal("Smith and JonesOpenctx", s)                 ' dropped, "&" spelt out, dots go
    End Sub

    <Fact>
    Public Sub PutCSVintoArray_KeepsTheLastFieldOfEachLineWhole()
        ' T starts as a 1 × 1 array and is resized by the call, since the asserts index row 1 and
        ' column 2. The header line lands in row 0 and fields start at column 1.
        Dim T(0, 0) As String, Cl, Ln As Integer
        ' "Ann Lee" has a space and is the line's last field, so a split that stopped early or
        ' took the line break along would fail the compare.
        Assert.True(PutCSVintoArray("No,Name" & vbCrLf & "7,Ann Lee" & vbCrLf, T, Cl, Ln))
        Assert.Equal({"No", "Name", "7", "Ann Lee"}, {T(0, 1), T(0, 2), T(1, 1), T(1, 2)})
    End Sub

    <Fact>
    Public Sub PutCSVintoArray_ReadsALastLineWithNoLineBreak()
        Dim T(0, 0) As String, Cl, Ln As Integer
        Using TestEnv.Answer(DialogResult.OK)                 ' closes a message, should one show
            ' Here the text ends straight after "Ann Lee", with no vbCrLf to close the last field,
            ' yet the whole value must still land in T(1, 2).
            Assert.True(PutCSVintoArray("No,Name" & vbCrLf & "7,Ann Lee", T, Cl, Ln))
        End Using
        Assert.Equal("Ann Lee", T(1, 2))
    End Sub

    <Fact>
    Public Sub SequenceComboSort_OrdersByNumberTitleOrLevel()
        NewContest()
        ' SequenceComboSort takes the form as well as the combo and the radio buttons, so they are
        ' put on a real form that is never displayed.
        Dim f As New Form With {.Name = "Frm_Test"}
        Dim cbo As New ComboBox, rn As New RadioButton, rl As New RadioButton, rt As New RadioButton
        f.Controls.AddRange({cbo, rn, rl, rt})
        ' Only the first five characters of each entry, such as "Seq02", are compared, so the rest
        ' of the entry text can be anything.
        Dim Ids = Function() cbo.Items.Cast(Of Object).Select(Function(i) Strings.Left(i.ToString, 5)).ToArray()
        ' Only the checked button decides the order. The buttons share one container, so checking
        ' one clears the one checked before it.
        rt.Checked = True
        SequenceComboSort(f, cbo, rn, rl, rt, False)
        Assert.Equal({"Seq02", "Seq03", "Seq01"}, Ids())               ' Alpha, Mike, Zulu
        rl.Checked = True
        SequenceComboSort(f, cbo, rn, rl, rt, False)
        Assert.Equal({"Seq03", "Seq02", "Seq01"}, Ids())               ' ADV, INT, UNL
        ' The number sort runs last, so the saved choice read back below comes from this call and
        ' not from the title or level sorts before it.
        rn.Checked = True
        SequenceComboSort(f, cbo, rn, rl, rt, False)
        Assert.Equal({"Seq01", "Seq02", "Seq03"}, Ids())
        Assert.Equal("N", Mid(CStr(Module_CtfToCtx.GetX("data")), 87, 1))  ' the choice is kept
    End Sub

    <Fact>
    Public Sub PrintedPage_CarriesTheLogoOnlyWhenSwitchedOn_AndTheFooter()
        NewContest()
        ' A solid red 40 × 20 logo is saved in the support folder, and pagelogo.txt points at its
        ' full path.
        Using logo As New Bitmap(40, 20)
            Using g = Graphics.FromImage(logo) : g.Clear(Color.Red) : End Using
            logo.Save(Path.GetFullPath(DirSupp & "/logo.png"))
        End Using
        ' Margins of 50 on an 850 × 1100 page match the bitmap and the PrintPageEventArgs built
        ' below, so positions can be checked in plain pixels.
        PmrgT = 50 : PmrgL = 50 : PmrgR = 50 : Pwidth = 850 : Pheight = 1100
        Dim PrintOnePage = Function(profile As String) As Bitmap
                               ' Each call rewrites pagelogo.txt as the profile word followed
                               ' directly by the logo's path. Only that leading word differs
                               ' between the two pages drawn, so it alone decides whether the logo
                               ' is printed.
                               File.WriteAllText(DirSupp & "/pagelogo.txt", profile & Path.GetFullPath(DirSupp & "/logo.png"))
                               Dim bmp As New Bitmap(850, 1100)
                               Using g = Graphics.FromImage(bmp)
                                   g.Clear(Color.White) : g.PageUnit = GraphicsUnit.Pixel
                                   ' The margin box runs from (50, 50) to (800, 1050) inside the
                                   ' 850 × 1100 page. With PageUnit set to Pixel on a bitmap's
                                   ' Graphics, drawing coordinates fall straight onto bitmap
                                   ' pixels.
                                   Dim e As New PrintPageEventArgs(g, New Rectangle(50, 50, 750, 1000), New Rectangle(0, 0, 850, 1100), New PageSettings)
                                   Page_Logo(Nothing, e)
                                   ' The footer values are set before FooterBuild, and FooterBuild
                                   ' runs before FooterPrint. FootLine, which is checked below,
                                   ' holds the event name after these two calls.
                                   Yadd = 900 : FooterType = 1 : FooterOfst = 0 : CalcType = ""
                                   FooterBuild("")
                                   FooterPrint(Nothing, e)
                               End Using
                               Return bmp
                           End Function
        Dim onPage = PrintOnePage("LogoPrint@100px")
        ' (790, 55) lies 10 px left of the right margin and 5 px below the top margin. That is
        ' inside where a 40 × 20 logo set against the corner (800, 50) would be drawn.
        Assert.Equal(Color.Red.ToArgb, onPage.GetPixel(790, 55).ToArgb)           ' top right, inside the margins
        Assert.NotEqual(Color.White.ToArgb, onPage.GetPixel(400, 950).ToArgb)     ' the footer rule
        Assert.Contains("Spring Open", FootLine(3))
        ' The same page is drawn again with the blank profile and must leave that corner white,
        ' even though the logo file is still in place.
        Dim offPage = PrintOnePage("LogoBlank@100px")
        Assert.Equal(Color.White.ToArgb, offPage.GetPixel(790, 55).ToArgb)
    End Sub

    <Fact>
    Public Sub ContestFileExplore_GivesTheNewestFile_OrNothingWhenCancelled()
        NewContest()
        ' The two files have the same content, and Old.ctx's write time is moved two days back, so
        ' New.ctx is the newest by write time.
        File.WriteAllText(DirConx & "/Old.ctx", DraratiaCtx)
        File.SetLastWriteTime(DirConx & "/Old.ctx", Now.AddDays(-2))
        File.WriteAllText(DirConx & "/New.ctx", DraratiaCtx)
        Dim chosen As String = ""
        Using TestEnv.Answer(DialogResult.OK)
            ' With OK answered, the explorer accepts the file it offers first. The call then
            ' returns True and gives that path back through its ByRef argument.
            Assert.True(SelectContestFile(chosen))
        End Using
        Assert.EndsWith("/New.ctx", chosen)
        Assert.Equal(chosen, CopyString)
        Using TestEnv.Answer(DialogResult.Cancel)
            ' On Cancel the call returns False and empties the ByRef argument, although it still
            ' held the path from the first call.
            Assert.False(SelectContestFile(chosen))
        End Using
        Assert.Equal("", chosen)
    End Sub

    <Fact>
    Public Sub APrintAfterAPreviewReachesTheDefaultPrinter_AndTheNextPreviewDrawsAfresh()
        Dim Out As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/PDF"  ' cups-pdf's (.ci/printer.sh)
        ' Files already in the PDF folder are listed first, so only a file made during this test
        ' counts at the end.
        Dim Before As String() = If(Directory.Exists(Out), Directory.GetFiles(Out), {})
        NewWorkDir()
        Dim Drawn As Integer
        ' Answers every dialog with OK; closes the preview once it has drawn the register, or
        ' after 5 s.
        Dim Shown As Date
        ' The timer ticks on the UI thread inside each modal dialog's message loop. That is how it
        ' reaches dialogs that PerformClick opened and is still waiting on.
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If d Is Nothing Then Exit Sub
                               If TypeOf d IsNot Frm_PreviewSheet Then d.DialogResult = DialogResult.OK : Exit Sub
                               ' Shown is set when a preview is first seen and cleared when it
                               ' closes, so each preview gets its own 5 s allowance.
                               If Shown = Nothing Then Shown = Now
                               If Drawn > 0 Or Now > Shown.AddSeconds(5) Then d.Close() : Shown = Nothing
                           End Sub
        t.Start()
        Dim Main = Project1.My.MyProject.Forms.Frm_MainForm
        Main.Show()
        Main.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
        Dim f = Project1.My.MyProject.Forms.Frm_PilotRegister
        f.Show()
        f.Menu_TitleEdit.PerformClick()                                     ' title editing off: no title dialog
        ' Counting PrintPage calls on the register's document shows whether each of the three
        ' outputs actually ran the page routine.
        AddHandler f.PrintDocument1.PrintPage, Sub() Drawn += 1
        f.Output_Preview.PerformClick()
        Assert.True(Drawn > 0)
        ' Drawn is zeroed between outputs, so each assert counts only the pages of its own output.
        Drawn = 0
        f.Output_Print.PerformClick()                                       ' Output > Print: the default printer
        Assert.True(Drawn > 0)
        Drawn = 0
        f.Output_Preview.PerformClick()
        Assert.True(Drawn > 0)                                              ' not the pages kept from the first
        t.Dispose()
        Main.Close()
        ' The PDF appears only after the print system has handled the job, so the folder is polled
        ' every 500 ms for up to 30 s for a file not in Before.
        Dim Made = Function() Directory.Exists(Out) AndAlso Directory.GetFiles(Out).Except(Before).Any()
        Dim Until As Date = Now.AddSeconds(30)
        While Not Made() And Now < Until
            Threading.Thread.Sleep(500)
        End While
        Assert.True(Made(), "no new PDF in " & Out)
    End Sub

    ' Mono places a printer page's text in points whatever the page unit, where lines follow it
    ' (1/100 inch = 0.72 pt): printed by Output > Print, the register's club name lands where drawn
    <Fact>
    Public Sub APrintedTextLandsWhereThePageRoutineDrawsIt()
        ' The eight random digits make the word unique to this run, so text from an older PDF
        ' cannot match it. Since, two seconds back, also leaves out PDFs written before the test.
        Dim Word = "Wombat" & New Random().Next(10000000, 99999999).ToString(), Since = Now.AddSeconds(-2)   ' digits: the PDF sets an "ff" as one ligature
        NewWorkDir()
        Using TestEnv.Answer(DialogResult.OK)
            Dim Main = Project1.My.MyProject.Forms.Frm_MainForm
            Main.Show()
            Main.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
            ' The club name is changed after the example contest is opened, so the register prints
            ' this word where the club goes.
            PutX("admin_club", Word)                                         ' the club name
            Dim f = Project1.My.MyProject.Forms.Frm_PilotRegister
            f.Show()
            f.Menu_TitleEdit.PerformClick()                                 ' title editing off: no title dialog
            f.Output_Print.PerformClick()                                   ' the club at (PmrgL + 120, PmrgT + 49)
            Main.Close()
        End Using
        ' pdftotext -bbox gives each word as an element with xMin and yMin in points, and the
        ' regex captures those two values for the word.
        Dim Box = System.Text.RegularExpressions.Regex.Match(PrintedPdfText(Word, Since, "-bbox"), "xMin=""([\d.]+)"" yMin=""([\d.]+)""[^>]*>" & Word)
        Assert.True(Box.Success, "no printout of " & Word)
        ' For example, with PmrgL at 50 the expected x is 0.72 × 170 = 122.4 pt, and 2 pt either
        ' way is allowed.
        Assert.InRange(Val(Box.Groups(1).Value), 0.72 * (PmrgL + 120) - 2, 0.72 * (PmrgL + 120) + 2)   ' points
        ' The vertical window allows 4 pt below the expected top but only 2 pt above it.
        Assert.InRange(Val(Box.Groups(2).Value), 0.72 * (PmrgT + 49) - 2, 0.72 * (PmrgT + 49) + 4)
    End Sub

    ' Mono's preview draws a page on an image of the paper's portrait size whatever the orientation:
    ' the sequence list (landscape) is previewed on a landscape page, the register on a portrait one
    <Fact>
    Public Sub ALandscapeJobIsPreviewedOnALandscapePage_APortraitOneOnAPortraitPage()
        NewWorkDir()
        Dim Page As Size, Ticks As Integer
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If d Is Nothing Then Exit Sub
                               If TypeOf d IsNot Frm_PreviewSheet Then d.DialogResult = DialogResult.OK : Exit Sub
                               ' The preview control's page list is a non-public field named
                               ' page_infos, read by reflection. It is Nothing or empty until the
                               ' preview has drawn a page.
                               Dim Pages As PreviewPageInfo() = GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(CType(d, Frm_PreviewSheet).PrintPrevCtrl)
                               If Pages IsNot Nothing AndAlso Pages.Length > 0 Then Page = Pages(0).Image.Size
                               Ticks += 1
                               ' At 150 ms a tick, 40 ticks make the 6 s limit. Ticks is reset on
                               ' each close, so the next preview starts its count afresh.
                               If Not Page.IsEmpty Or Ticks > 40 Then d.Close() : Ticks = 0  ' or after 6 s
                           End Sub
        t.Start()
        Dim Main = Project1.My.MyProject.Forms.Frm_MainForm
        Main.Show()
        Main.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
        Dim s = Project1.My.MyProject.Forms.Frm_SequenceManager
        s.Show()
        s.Menu_TitleEdit.PerformClick()                                     ' title editing off: no title dialog
        s.Menu_Preview.PerformClick()
        Assert.True(Page.Width > Page.Height, "the sequence list previewed on " & Page.ToString)
        ' Page is cleared, so the register's check cannot pass on the size left by the sequence
        ' list.
        Page = Size.Empty
        Dim f = Project1.My.MyProject.Forms.Frm_PilotRegister
        f.Show()
        f.Output_Preview.PerformClick()
        Assert.True(Page.Height > Page.Width, "the register previewed on " & Page.ToString)
        t.Dispose()
        Main.Close()
    End Sub

    <Fact>
    Public Sub FileOpen_OpensTheContestChosenInTheExplorer()
        NewWorkDir()
        Using TestEnv.Answer(DialogResult.OK)
            Dim f = Project1.My.MyProject.Forms.Frm_MainForm
            f.Show()
            ' With OK answered, File > Open takes the explorer's offered file. In a fresh folder
            ' that is the example contest, which the main window's start copies into datax.
            f.menu_file.DropDownItems("menu_file_open").PerformClick()
            Assert.Equal("DRARATIA v5 Example Contest File.ctx", f.TextFilename.Text)
            ' The sequence menu is still disabled at start, as the startup test shows, so its
            ' being enabled here means a contest is open.
            Assert.True(f.menu_sequence.Enabled)
            f.Close()
        End Using
    End Sub

End Class
