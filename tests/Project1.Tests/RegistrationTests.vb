Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Linq
Imports System.Reflection
Imports Project1
Imports Project1.Module_CtfToCtx
Imports Project1.Module_Variables

''' <summary>
''' The Registration menu (issue 8): each job runs through its form's own handlers on the example
''' contest, and what it writes is checked in the .ctx on disk (or the page written) after the
''' contest is read back.
''' </summary>
Public Class RegistrationTests
    Implements IDisposable

    Private Shared ReadOnly Frms As Project1.My.MyProject.MyForms = Project1.My.MyProject.Forms

    ''' <summary>Closes every form a test opened, so the next test starts the program afresh.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Left As Form In Application.OpenForms.Cast(Of Form).ToList()
            Left.Dispose()
        Next
    End Sub

    ''' <summary>Starts the main window and opens the example contest.</summary>
    Private Shared Sub OpenExample()
        For Each Left As Form In Application.OpenForms.Cast(Of Form).ToList()     ' forms an earlier test left open
            Left.Dispose()
        Next
        TestEnv.NewWorkDir()
        Frms.Frm_MainForm.Show()
        Frms.Frm_MainForm.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
    End Sub

    ''' <summary>Reads the contest back from disk, as reopening it does, and returns one tag.</summary>
    Private Shared Function Reopened(tag As String) As String
        LoadCtxFile()
        Return CStr(GetX(tag))
    End Function

    ''' <summary>Draws a print document's pages again, as a preview does, and counts them.</summary>
    Private Shared Function PagesOf(Doc As PrintDocument) As Integer
        Dim Pc As New PreviewPrintController
        Doc.PrintController = Pc
        SkipDialog = True
        Doc.Print()
        Return Pc.GetPreviewPageInfo().Length
    End Function

    ''' <summary>Prints a document to the PDF printer, pages First to Last, and returns the text of the printout that holds Word.</summary>
    Private Shared Function PrintedPages(Doc As PrintDocument, First As Integer, Last As Integer, Word As String) As String
        Dim Since = Now
        PrintFirstPage = First : PrintLastPage = Last : PrintCopy = 1 : PrintCopies = 1
        Doc.PrinterSettings.PrinterName = "PDF"
        Doc.PrintController = Module_Functions.PagePrintController()
        SkipDialog = True
        Doc.Print()
        Return PrintedPdfText(Word, Since)
    End Function

    ''' <summary>The names "Zz<number> Word" in a printout's text, in their order.</summary>
    Private Shared Function Names(Txt As String, Word As String) As List(Of String)
        Return System.Text.RegularExpressions.Regex.Matches(Txt, "Zz\d+ " & Word).Cast(Of System.Text.RegularExpressions.Match).Select(Function(m) m.Value).ToList()
    End Function

    ''' <summary>The example with Sports pilots 5 to Last ("Zz<number> Name2") added to sequence 1's flying order, previewed in the flying orders form.</summary>
    Private Shared Function SportsFlyingOrder(Last As Integer, Name2 As String) As Frm_FO_CreateAll
        OpenExample()
        Dim Fo = "001002"
        For n = 5 To Last
            Dim k = "pilot" & Format(n, "000") & "_"
            PutX(k & "name1", "Zz" & n) : PutX(k & "lev1", "SPT") : PutX(k & "active", "A")
            If Name2 > "" Then PutX(k & "name2", Name2)
            Fo &= Format(n, "000")
        Next
        PutX("seq01_flyorder", Fo) : SaveCtxFile()
        Dim f = Frms.Frm_FO_CreateAll
        f.Show()
        f.ComboSeq.SelectedItem = f.ComboSeq.Items.Cast(Of Object).First(Function(i) i.ToString.StartsWith("Seq01"))
        GetxFlags() : Mid(Flags, 38, 1) = "N" : PutxFlags()               ' no title dialog
        f.ToolStrip_Preview.PerformClick()                                 ' sets the page up as printing does
        Return f
    End Function

    <Fact>
    Public Sub RegisteringAPilotWritesItsTags()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_PilotRegister
            f.Show()
            f.TxtNameFirst.Text = "Eve"
            f.TxtNameLast.Text = "Adams"
            f.ComboLev1.SelectedIndex = 1
            f.Combo_HC1.SelectedIndex = 1
            f.Combo_AcType.Text = "Pitts S-1"
            f.TxtAircraftReg.Text = "G-EVEA"
            f.Btn_Register.PerformClick()
            f.Menu_SaveStay.PerformClick()
            f.Close()
            Assert.Equal("Eve", Reopened("pilot005_name1"))
            Assert.Equal("Adams", Reopened("pilot005_name2"))
            Assert.Equal("G-EVEA", Reopened("pilot005_acreg"))
        End Using
    End Sub

    <Fact>
    Public Sub PilotRegisterWebPageListsThePilotsAndThePreviewRuns()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim web = Directory.CreateDirectory("web").FullName
            PutX("web_wsfpath", web)
            Dim f = Frms.Frm_PilotRegister
            f.Show()
            f.Menu_TitleEdit.PerformClick()         ' title editing off: no title dialog before output
            f.ToolStripMenuItemWebPage.PerformClick()
            Dim page = File.ReadAllText(Path.Combine(web, "wregs_pilots.htm"))
            Assert.Contains("John Smith", page)
            Assert.Contains("Klaus Muller", page)
            ' The preview sets the register up; its pages are then drawn again here and counted.
            f.Output_Preview.PerformClick()
            Assert.True(PagesOf(f.PrintDocument1) > 0)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RegisteringAJudgeWritesItsTags()
        ' "No" lets the save go on past the question about the judges' missing nationalities.
        Using TestEnv.Answer(DialogResult.No)
            OpenExample()
            Dim f = Frms.Frm_JudgeAsstRegister
            f.Show()
            f.Rad_Judge.Checked = True
            f.TxtNameFirst.Text = "Ola"
            f.TxtNameLast.Text = "Nordmann"
            f.Btn_Register.PerformClick()
            f.Menu_SaveStay.PerformClick()
            f.Close()
            Assert.Equal("Ola", Reopened("judge04_name1"))
            Assert.Equal("Nordmann", Reopened("judge04_name2"))
        End Using
    End Sub

    <Fact>
    Public Sub PanelTakesAllJudgesAndLosesOneOnRemove()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_JudgeAsstsPanels
            f.Show()
            f.Btn_ClearList.PerformClick()
            f.Btn_AllocateAll.PerformClick()
            Assert.Equal(0, f.LstV_JdgReg.Items.Count)
            ' The second line goes back to the register: its judge number is gone from the panel.
            f.LstV_JdgSeq.Items(1).Selected = True
            f.Btn_JdgRemove.PerformClick()
            f.Menu_SaveStay.PerformClick()
            f.Close()
            Dim jdgs = Reopened("seq01_judges")
            Assert.StartsWith("01", jdgs)
            Assert.Equal(2, (jdgs.Length - jdgs.Replace("J", "").Replace("C", "").Length))
        End Using
    End Sub

    <Fact>
    Public Sub JuryAndKeyPersonnelAreSavedWhenTheFormsClose()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim j = Frms.Frm_JuryRegister
            j.Show()
            j.Txt_Jury1first.Text = "Ann"
            j.Txt_Jury1last.Text = "Jury"
            j.Btn_CloseForm.PerformClick()
            Dim k = Frms.Frm_KeyPersonnel
            k.Show()
            k.Txt_Key08.Text = "Safety Officer - Sue Safe"
            k.Close()
            Assert.Equal("Jury", Reopened("officer_jury1name2"))
            Assert.Equal("Safety Officer - Sue Safe", Reopened("keystaff08"))
        End Using
    End Sub

    <Fact>
    Public Sub KeyPersonClearedFromItsBoxIsGoneWhenTheFormReopens()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim k = Frms.Frm_KeyPersonnel
            k.Show()
            k.Txt_Key01.Text = ""                       ' the example's Chief Marshal
            k.Close()
            k = Frms.Frm_KeyPersonnel
            k.Show()
            Assert.Equal("", k.Txt_Key01.Text)
            k.Close()
        End Using
    End Sub

    ' "Re-edit the name" (Abort) in the photo query keeps the old name and the form open, from
    ' the Close button and from the close box alike.
    <Fact>
    Public Sub ReEditingANameLinkedToAPhotoKeepsTheOldNameAndTheFormOpen()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim j = Frms.Frm_JuryRegister
            j.Show()
            j.Txt_Jury1first.Text = "Ann" : j.Txt_Jury1last.Text = "Jury"
            j.Btn_CloseForm.PerformClick()
        End Using
        File.WriteAllText(DirPhot & "/Ann Jury.jpg", "")
        Using TestEnv.Answer(DialogResult.Abort)
            Dim j = Frms.Frm_JuryRegister
            j.Show()
            j.Txt_Jury1first.Text = "Anne"
            j.Btn_CloseForm.PerformClick()
            j.Close()
            Assert.True(j.Visible)
        End Using
        Assert.Equal("Ann", Reopened("officer_jury1name1"))
    End Sub

    <Fact>
    Public Sub MixedLevelGroupIsSavedWithItsSequences()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_FO_MixedLevSelectSeqs
            f.GrpNoToEdit = 0
            f.Show()
            For Each it As ListViewItem In f.Lstv_Sequences.Items
                it.BackColor = Color.PaleGreen
            Next
            f.Txt_Title.Text = "All levels"
            f.Btn_SaveClose.PerformClick()
            Assert.Equal("All levels", Reopened("group01_title"))
            Assert.StartsWith("YY", Reopened("group01_seqs"))
            ' The list of groups: a click on the group enables Edit; the selection then cleared, or
            ' moved by keyboard onto one of its sequence rows (no click), Edit opens that group.
            Dim g = Frms.Frm_FO_MixedLevListGroups
            g.Show()
            g.LstV_FlyOrdGrps.Items(0).Selected = True
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g.LstV_FlyOrdGrps, {EventArgs.Empty})
            g.LstV_FlyOrdGrps.Items(0).Selected = False
            g.Btn_EditGroup.PerformClick()
            g.LstV_FlyOrdGrps.Items(1).Selected = True
            Dim Opened = ""
            f = Frms.Frm_FO_MixedLevSelectSeqs
            AddHandler f.Load, Sub() Opened = f.Lab_GroupNo.Text
            g.Btn_EditGroup.PerformClick()
            Assert.Equal("Edit Group 1", Opened)
        End Using
    End Sub

    <Fact>
    Public Sub PhotoAddedForAPersonIsStoredAndCopiedOut()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            Using b As New Bitmap(1200, 900)
                b.Save("in.png", Imaging.ImageFormat.Png)
            End Using
            Dim f = Frms.Frm_PhotoEditor
            f.Show()
            f.ShowPhoto(Path.GetFullPath("in.png"))
            f.Combo_Names.Text = "John Smith"
            f.Btn_Save.PerformClick()
            Using img = Image.FromFile(DirPhot & "/John Smith.jpg")
                Assert.Equal(New Size(660, 933), img.Size)
            End Using
            ' The photo copy form knows it as a DRARATIA photo and copies it out to a folder.
            ExtPhotoFolder = Directory.CreateDirectory("usb").FullName
            Dim x = Frms.Frm_PhotoExpImp
            x.Show()
            x.Rad_IntList.Checked = True
            For Each It As ListViewItem In x.Lstv_Photos.Items
                It.Selected = It.Text.StartsWith("John Smith")
            Next
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(x.Lstv_Photos, {EventArgs.Empty})
            Dim Until = Date.Now.AddSeconds(5)
            Do Until x.Btn_Export.Enabled Or Date.Now > Until       ' the selection is counted on a timer
                Application.DoEvents()
            Loop
            x.Btn_Export.PerformClick()
            Assert.True(File.Exists(ExtPhotoFolder & "/John Smith.jpg"))
            ExtPhotoFolder = ""
        End Using
    End Sub

    <Fact>
    Public Sub WithNoPhotoStoredThePhotoCopyDialogReturnsToThePhotoManager()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            DraratiaCtx = ""                                        ' a contest with nobody entered yet
            Dim m = Frms.Frm_PhotoManager
            m.Show()
            m.Btn_USB.PerformClick()                                ' the copy dialog, closed at once
            Assert.Equal("No photos are stored ...", m.Combo_ACROphotos.Items(0))
        End Using
    End Sub

    <Fact>
    Public Sub BadgeSheetsOfThePeopleWithAPhotoArePrinted()
        Dim Word = "Zulu" & New Random().Next(10000000, 99999999).ToString()   ' digits: the PDF sets an "ff" as one ligature
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Using b As New Bitmap(300, 400)
                b.Save(DirPhot & "/John Smith.jpg", Imaging.ImageFormat.Jpeg)
            End Using
            Dim p = Frms.Frm_PhotoPrintFormats
            p.Show()
            p.Menu_TitleEdit.PerformClick()
            p.Btn_SelectAll.PerformClick()
            p.Menu_Preview.PerformClick()
            p.PrintItem = 0
            Assert.True(PagesOf(p.PrintDocument1) > 0)
            ' One to a page: the page of a person with a photo names him without the list's photo mark.
            PutX("pilot001_name2", Word) : SaveCtxFile()
            File.Move(DirPhot & "/John Smith.jpg", DirPhot & "/John " & Word & ".jpg")
            p.Close()
            p = Frms.Frm_PhotoPrintFormats
            p.Show()
            p.Rad_1pp.Checked = True
            p.Btn_SelectAll.PerformClick()
            p.Menu_Preview.PerformClick()
            Dim Pdf = PrintedPages(p.PrintDocument1, 1, 999, Word)
            Assert.Contains("John " & Word, Pdf)
            Assert.DoesNotMatch("[●□]\s*John", Pdf)
        End Using
    End Sub

    ' One to a page, everyone selected and only John Smith with a photo: one page, his
    <Fact>
    Public Sub OneToAPageEndsWithTheLastSelectedPersonWithAPhoto()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Using b As New Bitmap(30, 40) : b.Save(DirPhot & "/John Smith.jpg", Imaging.ImageFormat.Jpeg) : End Using
            Dim p = Frms.Frm_PhotoPrintFormats
            p.Show()
            p.Rad_1pp.Checked = True
            p.Menu_TitleEdit.PerformClick()
            p.Btn_SelectAll.PerformClick()
            p.Menu_Preview.PerformClick()
            p.PrintItem = 0 : PrintFirstPage = 1 : PrintLastPage = 999 : PrintCopy = 1 : PrintCopies = 1
            Assert.Equal(1, PagesOf(p.PrintDocument1))
        End Using
    End Sub

    ' Twenty to a page, printed from page 2: the printout holds the people of pages 2 and 3 of the
    ' whole set; printed to page 1 alone, it is one page
    <Fact>
    Public Sub TwentyToAPagePrintedFromItsSecondPageHoldsThePeopleOfThosePages()
        Dim Word = "Zulu" & New Random().Next(10000000, 99999999).ToString()   ' digits: the PDF sets an "ff" as one ligature
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            For n = 5 To 34                                                    ' with the example's people, three pages
                Dim k = "pilot" & Format(n, "000") & "_"
                PutX(k & "name1", "Zz" & n) : PutX(k & "name2", Word) : PutX(k & "active", "A")
                Using b As New Bitmap(30, 40) : b.Save(DirPhot & "/Zz" & n & " " & Word & ".jpg", Imaging.ImageFormat.Jpeg) : End Using
            Next
            SaveCtxFile()
            Dim p = Frms.Frm_PhotoPrintFormats
            p.Show()
            p.Rad_20pp.Checked = True
            p.Menu_TitleEdit.PerformClick()
            p.Btn_SelectAll.PerformClick()
            p.Menu_Preview.PerformClick()                                      ' builds the list of people and sets the page up
            p.PrintItem = 0
            Dim Whole = PrintedPages(p.PrintDocument1, 1, 999, Word).Split(ChrW(12))
            Assert.NotEmpty(Names(Whole(1), Word))
            Assert.Equal(Names(Whole(1) & Whole(2), Word), Names(PrintedPages(p.PrintDocument1, 2, 999, Word), Word))
            PrintFirstPage = 1 : PrintLastPage = 1
            Assert.Equal(1, PagesOf(p.PrintDocument1))
        End Using
    End Sub

    <Fact>
    Public Sub DisqualifyingAndReinstatingAFigureAreRecorded()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_PilotDisqualify
            f.Show()
            f.Txt_DisQualFigNo.Text = "3"
            f.Txt_DisqualReason.Text = "Wrong figure"
            f.Menu_Disqualify.PerformClick()
            Dim tag = "disqual" & SequenceNumber.ToString.PadLeft(2, "0"c) & "_p" & PilotNumber.ToString.PadLeft(3, "0"c)
            SaveCtxFile()
            Assert.Equal("03Wrong figure", Reopened(tag))
            ' Reinstating keeps the record, with the figure number raised by 50.
            f.Menu_ReInstate.PerformClick()
            SaveCtxFile()
            f.Close()
            Assert.Equal("53Wrong figure", Reopened(tag))
        End Using
    End Sub

    <Fact>
    Public Sub DisqualificationsReportGoesOnFromWhereItsFirstPageEnded()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            For p = 5 To 12                                          ' twelve pilots, each disqualified in both sequences
                PutX("pilot" & Format(p, "000") & "_name1", "Pilot" & p)
            Next
            For s = 1 To 2
                For p = 1 To 12
                    PutX("disqual" & Format(s, "00") & "_p" & Format(p, "000"), "03Low flying")
                Next
            Next
            SaveCtxFile() : GetxPilotCount()
            Dim f = Frms.Frm_PilotDisqualify
            f.Show()
            Dim Pages As Integer = 0
            AddHandler f.PrintDocument1.PrintPage, Sub(s As Object, e As PrintPageEventArgs)
                                                       Pages += 1
                                                       If Pages = 3 Then e.Cancel = True         ' a report that starts each page again never ends
                                                   End Sub
            f.Menu_TitleEdit.PerformClick()         ' title editing off: no title dialog before output
            f.Menu_Preview.PerformClick()
            Pages = 0
            PagesOf(f.PrintDocument1)
            Assert.Equal(2, Pages)                                   ' 24 records fill a page and go on to a second
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RandomisedFlyingOrderIsSavedForTheSequence()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_FO_CreateAll
            f.Show()
            f.ComboSeq.SelectedIndex = 0
            f.Btn_Randomise.PerformClick()
            f.Menu_SaveStay.PerformClick()
            f.Close()
            ' Sequence 1 is flown by the two Sports pilots, 001 and 002, in either order.
            Dim Fo = Reopened("seq01_flyorder")
            Assert.Equal(6, Fo.Length)
            Assert.Contains("001", Fo)
            Assert.Contains("002", Fo)
        End Using
    End Sub

    ' A flying order printed from page 2 to page 2 holds the rows of that page of the whole order
    <Fact>
    Public Sub FlyingOrderPrintedFromItsSecondPageHoldsTheRowsOfThatPage()
        Dim Word = "Zulu" & New Random().Next(10000000, 99999999).ToString()   ' digits: the PDF sets an "ff" as one ligature
        Using TestEnv.Answer(DialogResult.Yes)
            Dim f = SportsFlyingOrder(124, Word)                               ' 122 Sports pilots: three pages
            Dim Whole = PrintedPages(f.PrintDocument1, 1, 999, Word).Split(ChrW(12))
            Assert.NotEmpty(Names(Whole(1), Word))
            Assert.Equal(Names(Whole(1), Word), Names(PrintedPages(f.PrintDocument1, 2, 2, Word), Word))
            f.Close()
        End Using
    End Sub

    ' 43 Sports pilots fill page 1 with the last row: pages 1 to 1, two copies, print it twice
    <Fact>
    Public Sub FlyingOrderWhoseLastRowFillsThePagePrintsEachCopyOfThatPage()
        Using TestEnv.Answer(DialogResult.Yes)
            Dim f = SportsFlyingOrder(45, "")
            Assert.Equal(1, PagesOf(f.PrintDocument1))
            PrintFirstPage = 1 : PrintLastPage = 1 : PrintCopy = 1 : PrintCopies = 2
            Assert.Equal(2, PagesOf(f.PrintDocument1))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PilotOfTheLevelAddedAfterItsOrderWasStoredIsListedWhenTheFlyingOrdersOpen()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_FO_CreateAll
            f.Show()
            f.Btn_Randomise.PerformClick()                 ' sequence 1 (Sports): 001 and 002
            f.Menu_SaveStay.PerformClick()
            f.Close()
            Dim p = Frms.Frm_PilotRegister
            p.Show()
            p.TxtNameFirst.Text = "Lou"
            p.TxtNameLast.Text = "Latecomer"
            p.ComboLev1.SelectedItem = "SPT"
            p.Combo_HC1.SelectedIndex = 1
            p.Btn_Register.PerformClick()
            p.Menu_SaveStay.PerformClick()
            p.Close()
            Dim Listed = ""
            f = Frms.Frm_FO_CreateAll
            AddHandler f.Shown, Sub()
                                    Listed = String.Join(" ", f.LstV_FlyOrd.Items.Cast(Of ListViewItem).SelectMany(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)).Select(Function(s) s.Text))
                                    f.Close()
                                End Sub
            Frms.Frm_MainForm.menu_registration_FO_All.PerformClick()
            Assert.Contains("Latecomer", Listed)
        End Using
    End Sub

    <Fact>
    Public Sub FlyingOrderTextFileNamesTheDirectorAndTheChiefJudge()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_FO_CreateAll
            f.Show()
            f.ComboSeq.SelectedIndex = 0
            GetxFlags() : Mid(Flags, 38, 1) = "N" : PutxFlags()           ' no title dialog
            f.OutputTextFile.PerformClick()
            Dim Txt = File.ReadAllText(Directory.GetFiles(DirWork, "Flying Order *.txt").Single())
            Assert.Contains("CD: Anne Director, CJ: Peter Judge", Txt)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PilotImportedFromAnotherContestIsRegistered()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            ' The other contest is the newest file, so the contest chooser offers it first.
            Dim Other = DirConx & "/Other Contest.ctx"
            File.WriteAllText(Other, File.ReadAllText(ContestFilePath).Replace("<pilot001_name1>John", "<pilot001_name1>Zed"))
            File.SetLastWriteTime(Other, Date.Now.AddMinutes(1))
            Dim Imp = Frms.Frm_PilotImportDRARATIA
            AddHandler Imp.Shown, Sub()
                                      For Each It As ListViewItem In Imp.LstV_PltList.Items
                                          It.Selected = It.Text.StartsWith("Zed")
                                      Next
                                      Imp.Btn_Import.PerformClick()
                                  End Sub
            Dim f = Frms.Frm_PilotRegister
            f.Show()
            f.Menu_ACROimport.PerformClick()
            f.Menu_SaveStay.PerformClick()
            f.Close()
            Assert.Equal("Zed", Reopened("pilot005_name1"))
            Assert.Equal("Smith", Reopened("pilot005_name2"))
        End Using
    End Sub

    <Fact>
    Public Sub JudgeImportedFromAnotherContestIsRegistered()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            Dim Other = DirConx & "/Other Contest.ctx"
            File.WriteAllText(Other, File.ReadAllText(ContestFilePath).Replace("<judge03_name1>Hans", "<judge03_name1>Zoe") &
                              "<asst01_name1>Ann" & vbCrLf & "<asst01_name2>Lee" & vbCrLf & "<asst01_nat>FRA" & vbCrLf)
            File.SetLastWriteTime(Other, Date.Now.AddMinutes(1))
            Dim Imp = Frms.Frm_JudgeAsstImport
            AddHandler Imp.Shown, Sub()
                                      For Each It As ListViewItem In Imp.LstV_JdgList.Items
                                          It.Selected = It.Text.StartsWith("Zoe")
                                      Next
                                      ' A click on the list counts the selection and enables Import.
                                      GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                                          Invoke(Imp.LstV_JdgList, {EventArgs.Empty})
                                      Imp.LstV_AstList.Items(0).Selected = True          ' as the keyboard adds it: no recount
                                      Imp.Btn_Import.PerformClick()
                                  End Sub
            Dim f = Frms.Frm_JudgeAsstRegister
            f.Show()
            f.Menu_Import.PerformClick()
            f.Menu_SaveStay.PerformClick()
            f.Close()
            Assert.Equal("Zoe", Reopened("judge04_name1"))
            Assert.Equal("GER", Reopened("judge04_nat"))
            Assert.Equal("Lee", Reopened("asst01_name2"))
            Assert.Equal("FRA", Reopened("asst01_nat"))
        End Using
    End Sub

    <Fact>
    Public Sub ArchivePhotosShowByNameAndTeam_OneIsImported_TheLastListedIsDeleted()
        Dim Ours = Function(n As String) n.StartsWith(NameToHex("zza nineteen")) Or n.StartsWith(NameToHex("zzb nineteen"))
        Dim Archive As New List(Of String)
        Try
            Using TestEnv.Answer(DialogResult.Yes)
                OpenExample()
                ' Two people named for this test alone; "zzb" is the last of the server's listing.
                PutX("pilot002_name1", "Zza") : PutX("pilot002_name2", "Nineteen")          ' GBR
                PutX("pilot003_name1", "Zzb") : PutX("pilot003_name2", "Nineteen")          ' FRA
                For Each n In {"Zza", "Zzb"}
                    Using b As New Bitmap(120, 160) : b.Save(DirPhot & "/" & n & " Nineteen.jpg", Imaging.ImageFormat.Jpeg) : End Using
                Next
                Dim x As New Frm_PhotoArchive With {.ImpExp_Show = 1}
                x.Show()
                For Each c In x.Flp_Export.Controls.Cast(Of Control).SelectMany(Function(p) p.Controls.Cast(Of Control)).
                    Where(Function(k) k.Name.StartsWith("Chk_") And k.Name.EndsWith(" Nineteen")).ToList()
                    FtpTests.Click(c)                                                       ' tick both photos
                Next
                x.Btn_UploadPhotos.PerformClick()
                x.Close()
                Dim f As New Frm_PhotoArchive With {.ImpExp_Show = 0}
                f.Show()
                Dim Strip = Function(n As String) f.Flp_Import.Controls.Cast(Of Control).FirstOrDefault(Function(p) p.Controls.ContainsKey("Chk_" & n))
                FtpTests.WaitFor(Function() Strip("Zzb Nineteen") IsNot Nothing, 30)
                Assert.Equal("GBR", Strip("Zza Nineteen").Controls("Lab_Nat").Text)
                Assert.Equal("FRA", Strip("Zzb Nineteen").Controls("Lab_Nat").Text)
                ' Zza's photo onto Klaus Muller, who has none.
                f.LstV_ArchNames.Items.Cast(Of ListViewItem).First(Function(i) i.Text.EndsWith("Klaus Muller")).Selected = True
                FtpTests.Click(f.LstV_ArchNames)
                FtpTests.Click(Strip("Zza Nineteen").Controls("Chk_Zza Nineteen"))
                f.Btn_GetNewPhoto.PerformClick()
                Assert.Equal(File.ReadAllBytes(DirPhot & "/Zza Nineteen.jpg"), File.ReadAllBytes(DirPhot & "/Klaus Muller.jpg"))
                ' Zzb's deleted from its photo's right-click menu.
                FtpTests.Click(Strip("Zzb Nineteen").Controls.OfType(Of PictureBox).First(Function(p) p.ContextMenuStrip IsNot Nothing).ContextMenuStrip)
                f.Close()
            End Using
        Finally
            FtpTests.OnServer("draratia-online/photo_archive", Sub(c)
                                                                   Archive.AddRange(c.GetList().Select(Function(i) i.Name).Where(Ours))
                                                                   For Each n In Archive : c.DeleteFile(n) : Next
                                                               End Sub)
        End Try
        Assert.Equal(2, Archive.Count)                                                      ' Zza's thumbnail and photo
        Assert.True(Archive.All(Function(n) n.StartsWith(NameToHex("zza nineteen"))))
    End Sub

    ' 40 registered judges: their list wraps to more than 8 lines on the panels report
    <Fact>
    Public Sub PanelsReportWithALongListOfJudgesPrints()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            For n = 4 To 40
                PutX("judge" & Format(n, "00") & "_name1", "Judgefirst" & n) : PutX("judge" & Format(n, "00") & "_name2", "Longsurname")
            Next
            SaveCtxFile()
            Dim f = Frms.Frm_JudgeAsstsPanels
            f.Show()
            f.Menu_TitleEdit.PerformClick()                                  ' no title dialog
            f.Output_Preview.PerformClick()                                  ' sets the page up
            Assert.True(PagesOf(f.PrintDocument1) > 0)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PanelWhoseAssistantIsNoLongerRegisteredStillShowsItsJudges()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            PutX("seq01_assts", "01") : SaveCtxFile()                  ' the example registers no assistant
            Dim f = Frms.Frm_JudgeAsstsPanels
            f.Show()
            f.ComboSeq.SelectedIndex = f.ComboSeq.FindString("Seq01")
            Assert.Equal({"01", "02", "03"}, f.LstV_JdgSeq.Items.Cast(Of ListViewItem).Take(3).Select(Function(i) i.Text))
        End Using
    End Sub

End Class
