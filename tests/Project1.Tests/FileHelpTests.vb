Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Linq
Imports System.Reflection
Imports Project1
Imports Project1.Module_CtfToCtx
Imports Project1.Module_Variables

''' <summary>
''' The File and Help menus (issue 6): each job runs from the main window's own menu items and
''' handlers, on the example contest or on a new contest the test makes; the result is checked on
''' disk or on screen.
''' </summary>
Public Class FileHelpTests
    Implements IDisposable

    Private Shared ReadOnly Frms As Project1.My.MyProject.MyForms = Project1.My.MyProject.Forms

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Left As Form In Application.OpenForms.Cast(Of Form).ToList()
            Left.Dispose()
        Next
    End Sub

    ''' <summary>Starts the main window afresh in a new working folder.</summary>
    Private Shared Function Main() As Frm_MainForm
        For Each Left As Form In Application.OpenForms.Cast(Of Form).ToList()
            Left.Dispose()
        Next
        TestEnv.NewWorkDir()
        Using TestEnv.Answer(DialogResult.OK)
            Frms.Frm_MainForm.Show()
        End Using
        Return Frms.Frm_MainForm
    End Function

    Private Shared Function Item(Name As String) As ToolStripItem
        Dim Tops = Frms.Frm_MainForm.MainMenu1.Items.OfType(Of ToolStripMenuItem)
        Return Tops.SelectMany(Function(t) t.DropDownItems.Cast(Of ToolStripItem)).Concat(
            Frms.Frm_MainForm.ContextMenuStrip1.Items.Cast(Of ToolStripItem)).First(Function(i) i.Name = Name)
    End Function

    ''' <summary>
    ''' While it lives, answers each modal dialog as it opens: Act may fill it and return True; else
    ''' a file dialog gets FilePath typed and confirmed, and any other form gets the Result.
    ''' </summary>
    Private Shared Function Drive(Result As DialogResult, Optional FilePath As String = "",
                                  Optional Act As Func(Of Form, Boolean) = Nothing) As IDisposable
        Dim t As New Timer With {.Interval = 150}
        Dim Done As New List(Of Form)
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If f Is Nothing OrElse Done.Contains(f) Then Exit Sub
                               Done.Add(f)
                               If Act IsNot Nothing AndAlso Act(f) Then Exit Sub
                               If f.GetType().Name = "DialogForm" AndAlso (f.Text = "Save As" Or f.Text = "Open") Then
                                   Dim Ctl = AllControls(f)
                                   Ctl.OfType(Of ComboBox).First(Function(c) c.Visible AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = FilePath
                                   Ctl.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save" Or b.Text.Replace("&", "") = "Open").PerformClick()
                               Else
                                   f.DialogResult = Result
                               End If
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>File > New: fills the new-contest form, saves it under the name given, closes the settings.</summary>
    Private Shared Function NewContest(Name As String) As String
        Dim Target As String = Path.GetFullPath("c:/aerobatics/datax/" & Name & ".ctx").Replace("\", "/")
        Using Drive(DialogResult.Yes, Target, Function(f)
                                                  Dim n = TryCast(f, Frm_ContestFileNew)
                                                  If n Is Nothing Then Return False
                                                  f.BeginInvoke(Sub()
                                                                    n.TextEventName.Text = Name
                                                                    n.TextAirfield.Text = "New Field"
                                                                    n.TextMainTrophy.Text = "Cup"
                                                                    n.TextDateRange.Text = "1-2 May"
                                                                    n.TextClubName.Text = "Club"
                                                                    n.TextSponsors.Text = "None"
                                                                    n.Txt_CDnameFirst.Text = "Cath"
                                                                    n.Txt_CDnameLast.Text = "Dee"
                                                                    n.Txt_SDnameFirst.Text = "Sam"
                                                                    n.Txt_SDemail.Text = "sam@example.org"
                                                                    n.ComboTeamCD.SelectedIndex = 1
                                                                    n.BTN_SaveClose.PerformClick()
                                                                End Sub)
                                                  Return True
                                              End Function)
            Item("menu_filehandler").PerformClick()
        End Using
        Return Target
    End Function

    <Fact>
    Public Sub NewContestWritesTheTagsFlagsAndSupportText()
        Dim f = Main()
        Dim StaysOpen As Boolean
        Using Drive(DialogResult.Yes, "", Function(d)
                                              If d.Text = "Save As" Then d.DialogResult = DialogResult.Cancel : Return True
                                              Dim n = TryCast(d, Frm_ContestFileNew)
                                              If n Is Nothing Then Return False
                                              d.BeginInvoke(Sub()
                                                                n.TextEventName.Text = "Spring Open"
                                                                n.Close()                   ' "Save", then Cancel in the file dialog
                                                                StaysOpen = n.Visible
                                                                n.IsUpdated = False : n.Close()
                                                            End Sub)
                                              Return True
                                          End Function)
            Item("menu_filehandler").PerformClick()
        End Using
        Assert.True(StaysOpen)
        Dim Ctx As String = NewContest("Spring Open")
        Dim Text As String = File.ReadAllText(Ctx)
        For Each Tag In {"<admin_title>Spring Open", "<admin_place>New Field", "<officer_cdname1>Cath", "<officer_sdname1>Sam", "<data>",
                         "<fps1_", "<level_01>", "<team_01>"}
            Assert.Contains(Tag, Text)
        Next
        Assert.Equal("Spring Open", f.TextEventName.Text)
        Assert.StartsWith(Ctx, File.ReadAllText(DirSupp & "/recentfiles.txt"))
    End Sub

    ''' <summary>Starts the main window and opens the example contest from the File menu.</summary>
    Private Shared Function Example() As Frm_MainForm
        Dim f = Main()
        Using TestEnv.Answer(DialogResult.Yes)
            Item("menu_file_examplecontest").PerformClick()
        End Using
        Return f
    End Function

    <Fact>
    Public Sub OpenListsTheContestFilesAndOpensTheChosenOne()
        Dim f = Main()
        Dim Made As String = NewContest("Autumn Cup")
        Item("menu_file_close").PerformClick()
        Assert.Equal("-", f.TextFilename.Text)
        Using Drive(DialogResult.OK, "", Function(d) TypeOf d Is Frm_ContestFileExplore AndAlso
                                                     CType(d, Frm_ContestFileExplore).LstV_Files.Items.Count = 0)
            Item("menu_file_open").PerformClick()
        End Using
        Assert.Equal("Autumn Cup.ctx", f.TextFilename.Text)
        Assert.Equal(Made, ContestFilePath)
    End Sub

    <Fact>
    Public Sub RecentFilesRightClickMovesToTopAndDeletes()
        Dim f = Main()
        Dim Made As String = NewContest("Winter Open")
        Dim Recent = Function() File.ReadAllLines(DirSupp & "/recentfiles.txt").Where(Function(l) l > "").ToArray()
        Item("menu_file_close").PerformClick()
        Using TestEnv.Answer(DialogResult.Yes)
            Item("menu_file_examplecontest").PerformClick()
        End Using
        Assert.EndsWith("Example Contest File.ctx", Recent()(0))
        Item("menu_file_close").PerformClick()
        Dim Entry = Function(n As String) f.menu_file.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text.EndsWith(n))
        ' A click on the shown menu: the press closes it, and Mono still gives the item the release.
        Dim Press = Sub(i As ToolStripItem, b As MouseButtons)
                        f.menu_file.ShowDropDown()
                        For Each Ev In {"OnMouseDown", "OnMouseUp"}
                            GetType(ToolStripItem).GetMethod(Ev, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(i, {New MouseEventArgs(b, 1, 0, 0, 0)})
                        Next
                    End Sub
        ' A left click on the new contest, second in the list, opens it and moves it to the top of the list.
        Press(Entry("Winter Open.ctx"), MouseButtons.Left)
        Assert.Equal("Winter Open.ctx", f.TextFilename.Text)
        Assert.Equal(Made, Recent()(0))
        ' A right click answered "Yes, remove it" takes it off the list.
        Item("menu_file_close").PerformClick()
        Using TestEnv.Answer(DialogResult.Yes)
            Press(Entry("Winter Open.ctx"), MouseButtons.Right)
        End Using
        Assert.DoesNotContain(Made, Recent())
    End Sub

    <Fact>
    Public Sub SaveCopyAsBackupCloseAndExit()
        Dim f = Example()
        Dim Copy As String = Path.GetFullPath("c:/aerobatics/datax/Copy.ctx").Replace("\", "/")
        Using Drive(DialogResult.Yes, Copy)
            Item("menu_file_savecopyas").PerformClick()
        End Using
        Assert.Equal(Copy, ContestFilePath)
        Assert.Equal("DRARATIA v5 Example Contest", f.TextEventName.Text)
        Using TestEnv.Answer(DialogResult.OK)
            Item("menu_file_savebackup").PerformClick()
        End Using
        Assert.Single(Directory.GetFiles(DirBack, "Backup*Copy.ctx"))
        Item("menu_file_close").PerformClick()
        Assert.Equal("", ContestFilePath)
        Assert.False(f.menu_sequence.Enabled)
        Item("menu_file_exit").PerformClick()
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub ChangeDetailsRewritesTheTagsAndRenamesTheFile()
        Dim f = Main()
        Dim Made As String = NewContest("Old Name")
        Using Drive(DialogResult.Yes, "", Function(d)
                                              Dim c = TryCast(d, Frm_ContestFileChange)
                                              If c Is Nothing Then Return False
                                              d.BeginInvoke(Sub()
                                                                c.Txt_FileName.Text = "New Name"
                                                                c.Txt_Airfield.Text = "Moved Field"
                                                                c.Btn_CloseExit.PerformClick()
                                                            End Sub)
                                              Return True
                                          End Function)
            Item("menu_file_changename").PerformClick()
        End Using
        Assert.False(File.Exists(Made))
        Assert.Contains("<admin_place>Moved Field", File.ReadAllText(DirConx & "/New Name.ctx"))
    End Sub

    <Fact>
    Public Sub ChangeDetailsWorksOnTheFileThatFileOpenOpened()
        Dim f = Main()
        Dim Beta As String = NewContest("Beta Cup")
        Item("menu_file_close").PerformClick()
        Dim Other As String = NewContest("Other Open")             ' the newest, first in File > Open's list
        Item("menu_file_close").PerformClick()
        Using Drive(DialogResult.OK, "", Function(d)
                                             If TypeOf d Is Frm_ContestFileExplore Then CType(d, Frm_ContestFileExplore).LstV_Files.Items.
                                                 Cast(Of ListViewItem).First(Function(i) i.Text = "Beta Cup.ctx").Selected = True
                                             Return False
                                         End Function)
            Item("menu_file_open").PerformClick()
        End Using
        Assert.Equal(Beta, ContestFilePath)
        Dim Kept As Byte() = File.ReadAllBytes(Other)
        File.WriteAllText(DirSeqs & "/SeqImg_s01_Beta Cup.png", "png")
        Dim StaysOpen As Boolean
        Dim Change = Sub(Name As String, Field As String)
                         Using Drive(DialogResult.Yes, "", Function(d)
                                                               Dim c = TryCast(d, Frm_ContestFileChange)
                                                               If c Is Nothing Then Return False
                                                               d.BeginInvoke(Sub()
                                                                                 c.Txt_FileName.Text = Name
                                                                                 c.Txt_EventName.Text = Name & " 2026"
                                                                                 c.Txt_Airfield.Text = Field
                                                                                 c.Btn_CloseExit.PerformClick()
                                                                                 If c.Visible Then               ' a refused save leaves it open,
                                                                                     c.Close()                   ' and so does saving on closing
                                                                                     StaysOpen = c.Visible
                                                                                     c.IsUpdated = False : c.Close()
                                                                                 End If
                                                                             End Sub)
                                                               Return True
                                                           End Function)
                             Item("menu_file_changename").PerformClick()
                         End Using
                     End Sub
        Change("Beta Cup", "North Field")                           ' the same file name
        Assert.Equal(Beta, ContestFilePath)
        Assert.Contains("<admin_place>North Field", File.ReadAllText(Beta))
        Assert.Contains("<admin_title>Beta Cup 2026", File.ReadAllText(Beta))
        Change("Other Open", "West Field")                          ' another file's name: refused, nothing renamed
        Assert.True(StaysOpen)
        Assert.Equal(Beta, ContestFilePath)
        Assert.True(File.Exists(DirSeqs & "/SeqImg_s01_Beta Cup.png"))
        Change("Gamma Trophy", "South Field")                       ' a new file name; "Yes" renames the images too
        Dim Gamma As String = Beta.Replace("Beta Cup.ctx", "Gamma Trophy.ctx")
        Assert.Equal(Gamma, ContestFilePath)
        Assert.False(File.Exists(Beta))
        Assert.Contains("<admin_place>South Field", File.ReadAllText(Gamma))
        Assert.Equal(Kept, File.ReadAllBytes(Other))
        Assert.True(File.Exists(DirSeqs & "/SeqImg_s01_Gamma Trophy.png"))
        Assert.False(File.Exists(DirSeqs & "/SeqImg_s01_Beta Cup.png"))
        Dim Recent = File.ReadAllLines(DirSupp & "/recentfiles.txt")
        Assert.Equal(Gamma, Recent(0))
        Assert.Contains(Other, Recent)
    End Sub

    <Fact>
    Public Sub ContestSettingsSetTheFlagsAndTheTestPrintIsNotBlank()
        Dim f = Example()
        Dim s = Frms.Frm_UserSettings
        s.Show()
        s.Chk_MarkTen.Checked = Not s.Chk_MarkTen.Checked
        Dim Ten As String = If(s.Chk_MarkTen.Checked, "Y", "N")
        s.Trk_Preview.Value = 150
        Assert.Equal("150%", s.Lab_TrackBarVal.Text)
        s.Close()
        LoadCtxFile()
        Assert.Equal(Ten, Mid(CStr(GetX("data")), 6, 1))
        ' The test page through the settings' own print document, as the preview draws it.
        Dim Pc As New PreviewPrintController
        s = Frms.Frm_UserSettings
        s.Show()
        s.PrintDocument1.PrintController = Pc
        s.skipdialog = True                         ' as the preview's print sets it: no printer dialog
        s.PrintDocument1.Print()
        Dim Page = Pc.GetPreviewPageInfo()(0).Image
        Dim Bmp As New Bitmap(Page.Width \ 4, Page.Height \ 4)
        Using g = Graphics.FromImage(Bmp)
            g.Clear(Color.White) : g.DrawImage(Page, 0, 0, Bmp.Width, Bmp.Height)
        End Using
        Assert.True(Enumerable.Range(0, Bmp.Height).Any(Function(y) Enumerable.Range(0, Bmp.Width).Any(Function(x) Bmp.GetPixel(x, y).R < 128)))
        s.Close()
    End Sub

    <Fact>
    Public Sub AContestWhoseLastLineHasNoLineBreakTakesAChangeToIt()
        Dim f = Example()
        ' Saved by an editor that drops the last CRLF: the last line is then "<web_wsfpath>".
        File.WriteAllText(ContestFilePath, File.ReadAllText(ContestFilePath).TrimEnd(ChrW(13), ChrW(10)))
        LoadCtxFile()
        PutX("web_wsfpath", "c:/web")
        SaveCtxFile()
        Assert.Contains("<web_wsfpath>c:/web" & vbCrLf, File.ReadAllText(ContestFilePath))
    End Sub

    <Fact>
    Public Sub EmailCopyCopiesTheContestAndSequenceImages()
        Dim f = Example()
        File.WriteAllText(DirSeqs & "/Q1 DRARATIA v5 Example Contest File.png", "png")
        Dim Target = Directory.CreateDirectory("mail").FullName.Replace("\", "/")
        Using TestEnv.Answer(DialogResult.OK)
            Dim m = Frms.Frm_EmailCopyManager
            m.Show()
            m.Txt_CopyPath.Text = Target                ' as Browse sets it; a box ticked after it enables the copy
            m.Chk_Photos.Checked = False
            m.Chk_ContestFile.Checked = False : m.Chk_ContestFile.Checked = True
            m.Chk_SequenceImages.Checked = False : m.Chk_SequenceImages.Checked = True
            m.Btn_CopyFiles.PerformClick()
        End Using
        Assert.True(File.Exists(Target & "/DRARATIA v5 Example Contest File.ctx"))
        Assert.True(File.Exists(Target & "/sequences/Q1 DRARATIA v5 Example Contest File.png"))
    End Sub

    <Fact>
    Public Sub FileLocationsMoveTheBackupsAndRewriteFilelocs()
        Dim f = Example()
        Using TestEnv.Answer(DialogResult.OK)
            Item("menu_file_savebackup").PerformClick()
        End Using
        Dim NewBack = Directory.CreateDirectory("bak2").FullName.Replace("\", "/")
        Using TestEnv.Answer(DialogResult.Yes)
            Dim l = Frms.Frm_FileLocations
            l.Show()
            l.Rad_BackupFiles.Checked = True
            l.NewFolderPath = NewBack : l.Txt_NewFolder.Text = NewBack
            l.Btn_MakeChanges.Enabled = True
            l.Btn_MakeChanges.PerformClick()
            l.Close()
        End Using
        Assert.Equal(NewBack, DirBack)
        Assert.Single(Directory.GetFiles(NewBack, "Backup*.ctx"))
        Assert.Contains("<backups>" & NewBack & vbCrLf, File.ReadAllText("c:/aerobatics/filelocs5.ctx"))
    End Sub

    <Fact>
    Public Sub FileLocationsMoveTheOldContestFilesAndKeepTheNewContestFolder()
        Dim f = Example()
        Dim OldConx = DirConx
        Dim NewData = Directory.CreateDirectory("data2").FullName.Replace("\", "/")
        Using TestEnv.Answer(DialogResult.OK)
            Dim l = Frms.Frm_FileLocations
            l.Show()
            l.Rad_ContestFilesCtf.Checked = True
            l.NewFolderPath = NewData : l.Txt_NewFolder.Text = NewData
            l.Btn_MakeChanges.Enabled = True
            l.Btn_MakeChanges.PerformClick()
            l.Close()
        End Using
        Dim Locs = File.ReadAllText("c:/aerobatics/filelocs5.ctx")
        Assert.Contains("<data>" & NewData & vbCrLf, Locs)
        Assert.Contains("<datax>" & OldConx & vbCrLf, Locs)        ' "c:/aerobatics/data" starts it too
    End Sub

    <Fact>
    Public Sub FileLocationsMoveTheKindPickedAfterTheBrowse()
        Dim f = Example()
        Dim OldBack = DirBack
        Dim NewPhot = Directory.CreateDirectory("phot2").FullName.Replace("\", "/")
        Using TestEnv.Answer(DialogResult.OK)
            Dim l = Frms.Frm_FileLocations
            l.Show()
            l.NewFolderPath = NewPhot : l.Txt_NewFolder.Text = NewPhot     ' as Browse sets it, for the backups
            l.Rad_PhotoFiles.Checked = True                                ' then the photos are picked
            l.Btn_MakeChanges.PerformClick()
            l.Close()
        End Using
        Assert.Equal(NewPhot, DirPhot)
        Assert.Equal(OldBack, DirBack)
    End Sub

    ''' <summary>File locations, its kind left at the backups: NewFolder as Browse sets it, and Make the change.</summary>
    Private Shared Sub MakeTheChange(NewFolder As String)
        Dim l = Frms.Frm_FileLocations
        l.Show()
        l.NewFolderPath = NewFolder : l.Txt_NewFolder.Text = NewFolder
        l.Btn_MakeChanges.Enabled = True
        l.Btn_MakeChanges.PerformClick()
        l.Close()
    End Sub

    <Fact>
    Public Sub FileLocationsAbortAtAnOverwriteKeepsTheOldFolder()
        Dim f = Example()
        Dim OldBack = DirBack
        File.WriteAllText(DirBack & "/Backup1.ctx", "one")
        Dim NewBack = Directory.CreateDirectory("bak2").FullName.Replace("\", "/")
        File.WriteAllText(NewBack & "/Backup1.ctx", "two")
        Using TestEnv.Answer(DialogResult.Abort)            ' Abort at "Overwrite existing file?"
            MakeTheChange(NewBack)
        End Using
        Assert.Equal(OldBack, DirBack)
        Assert.Contains("<backups>" & OldBack & vbCrLf, File.ReadAllText("c:/aerobatics/filelocs5.ctx"))
    End Sub

    <Theory, InlineData(False), InlineData(True)>
    Public Sub FileLocationsAMoveStoppedPartwayMovesTheOthersBack(Abort As Boolean)
        Dim f = Example()
        File.WriteAllText(DirBack & "/Backup1.ctx", "one") : File.WriteAllText(DirBack & "/Backup2.ctx", "two")
        Dim NewBack = Directory.CreateDirectory("bak2").FullName.Replace("\", "/")
        ' In the way of the last file listed, once the others have moved: a folder ("Can't handle
        ' the file") or a file (Abort at "Overwrite existing file?").
        Dim InTheWay = NewBack & "/" & Path.GetFileName(Directory.GetFiles(DirBack).Last())
        If Abort Then File.WriteAllText(InTheWay, "kept") Else Directory.CreateDirectory(InTheWay)
        Using TestEnv.Answer(If(Abort, DialogResult.Abort, DialogResult.OK))
            MakeTheChange(NewBack)
        End Using
        Assert.True(File.Exists(DirBack & "/Backup1.ctx") And File.Exists(DirBack & "/Backup2.ctx"))
    End Sub

    <Fact>
    Public Sub FileLocationsBrowseForTheContestFilesStartsAtTheirFolder()
        Dim f = Example()
        Dim l = Frms.Frm_FileLocations
        l.Show()
        For Each r In {l.Rad_ContestFilesCtf, l.Rad_ContestFilesCtx}
            Using TestEnv.Answer(DialogResult.Cancel)       ' the folder dialog cancelled: its start folder stays
                r.Checked = True
                l.Btn_Browse.PerformClick()
            End Using
            Assert.Equal(If(r Is l.Rad_ContestFilesCtf, DirCont, DirConx), l.Txt_NewFolder.Text)
        Next
        l.Close()
    End Sub

    <Fact>
    Public Sub RestoreSupportFilesCopiesTheDefaults()
        Dim f = Main()
        File.WriteAllText(DirSupp & "/levels.txt", "<level_01>Mine" & vbCrLf)
        Using TestEnv.Answer(DialogResult.OK)
            Dim r = Frms.Frm_SupportFilesRestore
            r.Show()
            r.Chk_levels.Checked = True
            r.Btn_RestoreFiles.PerformClick()
        End Using
        Assert.Equal(File.ReadAllText(DirAppc & "/levels.txt"), File.ReadAllText(DirSupp & "/levels.txt"))
    End Sub

    <Fact>
    Public Sub PreviewZoomsAndPrintClosesIt()
        Dim f = Example()
        Dim p = Frms.Frm_PreviewSheet
        p.PrintPrevCtrl.Document = Frms.Frm_UserSettings.PrintDocument1
        p.Show()
        p.Combo_Zoom.Text = "50"
        Assert.Equal(0.5, p.PrintPrevCtrl.Zoom, 2)
        ' "Output and Close" asks for the printer; a cancel leaves nothing to print and closes the preview.
        Using Drive(DialogResult.Cancel)
            p.Btn_Print.PerformClick()
        End Using
        Assert.Equal("", PreviewToPrint)
        Assert.False(p.Visible)
    End Sub

    <Fact>
    Public Sub PageSetUpTakesThePaperSizeAndOkWithNoChangeKeepsTheMargins()
        Dim f = Example()
        Pwidth = 0
        Pset.Margins = New Margins(150, 150, 150, 200)
        Dim Seen As New List(Of String)
        ' The dialog's own OK, as a user presses it without changing anything; twice, as the
        ' second OK once found the printable area too small.
        For i = 1 To 2
            Using Drive(DialogResult.OK, "", Function(d)
                                                 Seen.Add(d.Text)
                                                 If d.Text = "Page Setup" Then d.AcceptButton.PerformClick()
                                                 Return d.Text = "Page Setup"
                                             End Function)
                f.PageSetUpForPrinting(f, EventArgs.Empty)
            End Using
        Next
        Assert.Equal(Pset.PaperSize.Width, Pwidth)
        Assert.True(Pwidth > 0)
        Assert.Equal({"Page Setup", "Page Setup"}, Seen)                 ' no message came up
        Assert.Equal(New Margins(150, 150, 150, 200), Pset.Margins)
    End Sub

    <Fact>
    Public Sub MessagesAndTheErrorReport()
        Dim f = Example()
        Dim Seen As New List(Of String)
        Using Drive(DialogResult.OK, "", Function(d)
                                             Seen.Add(d.GetType().Name)
                                             Return False
                                         End Function)
            For Each k In {Keys.F12, Keys.F9}
                f.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(k Or Keys.Control Or Keys.Shift)})
            Next
        End Using
        Assert.Equal({"Frm_MsgBox", "Frm_ErrorHandler", "Frm_FtpCredentialsManager"}, Seen)
        Assert.Contains("Divide by zero", ErrorText)
    End Sub

    <Fact>
    Public Sub HelpFormsOpenFromTheirMenus()
        Dim f = Example()
        Dim Seen As New List(Of Form)
        Using Drive(DialogResult.OK, "", Function(d)
                                             Seen.Add(d)
                                             Return False
                                         End Function)
            Item("menu_help_about").PerformClick()
            Item("menu_file_dotnet").PerformClick()
        End Using
        Assert.Contains("Assembly version", CType(Seen(0), Frm_ACROabout).Lab_About.Text)
        Assert.IsType(Of Frm_MsDotNet)(Seen(1))
        Item("menu_file_readfirst").PerformClick()
        Assert.Contains(DirConx, Frms.Frm_ReadThisFirst.Txt_Info.Text)
        Item("menu_help_developmentlog").PerformClick()
        Assert.True(Frms.Frm_DevelopmentLog.Visible)
        Assert.True(File.Exists(DirAppc & "/DevLog.htm"))
        File.WriteAllText(DirLogN & "/FP log 1.txt", "log")
        Using TestEnv.Answer(DialogResult.Cancel)
            Item("menu_results_processlogs").PerformClick()
        End Using
        Assert.Contains("FP log 1.txt", Frms.Frm_LogFilesDisplay.Lbx_Logs.Items(0).ToString)
    End Sub

    <Fact>
    Public Sub IacGeneratorMakesAndOpensANewContest()
        Dim f = Main()
        Using Drive(DialogResult.OK, "", Function(d)
                                             Dim g = TryCast(d, Frm_CreateIACcontestfile)
                                             If g Is Nothing Then Return False
                                             d.BeginInvoke(Sub()
                                                               g.TextEventName.Text = "IAC Regional"
                                                               g.TextAirfield.Text = "Sebring"
                                                               g.Btn_Create.PerformClick()
                                                           End Sub)
                                             Return True
                                         End Function)
            Item("Ctx_IACfileGenerator").PerformClick()
        End Using
        Assert.Equal("IAC Regional.ctx", f.TextFilename.Text)
        Assert.Contains("<admin_place>Sebring", File.ReadAllText(DirConx & "/IAC Regional.ctx"))
    End Sub

End Class
