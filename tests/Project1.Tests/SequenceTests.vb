Imports System.Drawing.Printing
Imports Project1
Imports Project1.Module_CtfToCtx
Imports Project1.Module_Variables

''' <summary>
''' The Sequence menu (issue 7): each job runs through its form's own handlers on the example
''' contest, and what it writes is checked in the .ctx on disk after the contest is read back.
''' </summary>
Public Class SequenceTests
    Implements IDisposable

    Private Shared ReadOnly Frms As Project1.My.MyProject.MyForms = Project1.My.MyProject.Forms

    ''' <summary>
    ''' Gives each test a fresh working directory from TestEnv.NewWorkDir, then shows the main form
    ''' and clicks its example-contest menu item. Every test that reads or writes the contest must
    ''' call this first. The menu item is looked up by its name key. If that key is missing, the
    ''' lookup returns Nothing and the click throws.
    ''' </summary>
    Private Shared Sub OpenExample()
        TestEnv.NewWorkDir()
        Frms.Frm_MainForm.Show()
        Frms.Frm_MainForm.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
    End Sub

    ''' <summary>Closes every form a test left open, so the next one starts from the program's start.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The open forms are copied into a list before any is closed, because closing a form
        ' removes it from Application.OpenForms while the loop runs. Reversing the order closes
        ' the most recently opened forms, such as dialogs, before the forms that opened them.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Reloads the contest from disk with LoadCtxFile before reading the tag. That way a test
    ''' checks what its save actually wrote, not what is still held in memory. Each call reloads, so
    ''' asserting on several tags costs one load apiece.
    ''' </summary>
    Private Shared Function Reopened(tag As String) As String
        LoadCtxFile()
        Return CStr(GetX(tag))
    End Function

    <Fact>
    Public Sub DefiningASequenceSavesItsTags_AndTheListPrints()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_SequenceManager
            f.Show()
            ' The row count before the add gives the number the new sequence will get, so the test
            ' does not depend on how many sequences the example holds.
            Dim Before As Integer = f.LstV_Seq.Items.Count
            ' FindString returns the first item that starts with "BEG", or -1 if none does. A -1
            ' would leave the level unselected, and the saved level would then fail the later
            ' assert.
            f.ComboSeqLevel.SelectedIndex = f.ComboSeqLevel.FindString("BEG")
            f.Combo_SeqName.Text = "Free Unknown Sequence"
            f.Combo_RepHdr.Text = "Unknown"
            f.ComboK1K2K3.SelectedItem = f.T2_FreeUnkP
            f.Txt_MaxK2.Text = "40"
            f.Rad_RawMarks.Checked = True
            ' The add button takes every field set above into a new list row and clears the name
            ' box for the next entry.
            f.Btn_SeqAdd.PerformClick()
            Assert.Equal(Before + 1, f.LstV_Seq.Items.Count)
            Assert.Equal("", f.Combo_SeqName.Text)                       ' cleared for the next one
            ' Menu_SaveStay writes the list into the contest file while the form stays open, so
            ' the tags can be read back from disk below.
            f.Menu_SaveStay.PerformClick()
            ' Sequence tags carry a two-digit number. With two sequences already listed, Before +
            ' 1 is 3 and the prefix is "seq03_".
            Dim Sk As String = "seq" & Format(Before + 1, "00") & "_"
            Assert.Equal("Free Unknown Sequence", Reopened(Sk & "title"))
            Assert.Equal("BEG", Reopened(Sk & "level"))
            Assert.Equal("K2", Reopened(Sk & "k123"))
            Assert.Equal("U", Reopened(Sk & "freetype"))
            Assert.Equal("P", Reopened(Sk & "porg"))
            Assert.Equal("40", Reopened(Sk & "kmaxdiff"))
            ' The K-factor choice, the free type, the P/G flag, the maximum difference and the
            ' marking option are each stored as a short code under their own tag, and each is
            ' checked after the reload.
            Assert.Equal("3", Reopened(Sk & "fps"))
            ' The list prints one page per copy through its own PrintPage.
            Dim Preview As New PreviewPrintController
            ' PreviewPrintController keeps the rendered pages in memory, so GetPreviewPageInfo can
            ' count them and nothing goes to a printer.
            f.PrintDocument1.PrintController = Preview
            ' The PrintPage handler reads the margins and printable size from these shared
            ' variables, so they are set before each print.
            PmrgT = 50 : PmrgL = 50 : PrintMaxWidth = 750 : PrintMaxHeight = 1000
            ' SkipDialog leaves out the print dialog. A range of 1 to 9 with one copy covers the
            ' whole list once.
            SkipDialog = True : PrintFirstPage = 1 : PrintLastPage = 9 : PrintCopy = 1 : PrintCopies = 1
            f.PrintDocument1.Print()
            Assert.Single(Preview.GetPreviewPageInfo())
            ' On short pages the list runs to more pages; a range of page 1 prints page 1 alone.
            Preview = New PreviewPrintController
            f.PrintDocument1.PrintController = Preview
            ' A 200-unit page height makes the list run past one page. With the range cut to page
            ' 1, only one page should reach the controller. PrintFirstPage is still 1 from the
            ' first print.
            SkipDialog = True : PrintMaxHeight = 200 : PrintLastPage = 1 : PrintCopy = 1
            f.PrintDocument1.Print()
            Assert.Single(Preview.GetPreviewPageInfo())
            f.Close()
        End Using
    End Sub

    ' A sequence whose class is not acceptable: the message, then Load closes the form on that
    ' row (Mono still raises Shown); the rest of Load and Shown must leave the program up.
    <Fact>
    Public Sub ASequenceWithAnUnacceptableClassGivesTheMessageAndTheProgramStaysUp()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            ' An unknown level is written into the first sequence and saved, so the sequence form
            ' meets it in Load when the menu opens it.
            PutX("seq01_level", "???") : SaveCtxFile()
            Frms.Frm_MainForm.menu_sequence_makenew.PerformClick()
            ' And evaluates both sides. The main form must still be shown and must not be disposed
            ' after the failed open.
            Assert.True(Frms.Frm_MainForm.Visible And Not Frms.Frm_MainForm.IsDisposed)
        End Using
    End Sub

    ' A click on the padlock of an unlocked row locks the sequence, in the list and in the contest.
    <Fact>
    Public Sub APadlockClickInTheSequenceListLocksTheSequence()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_SequenceManager
            f.Show()
            ' The mouse is moved to 20 pixels in from the form's left edge and 200 down before the
            ' row is selected, so the selection is taken as a click at that spot.
            Cursor.Position = New Drawing.Point(f.Left + 20, f.Top + 200)
            ' SubItems(8) holds the sequence ident. First throws if no row reads "Seq01", which
            ' fails the test at this point rather than at the image check.
            Dim Row = f.LstV_Seq.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(8).Text = "Seq01")
            Row.Selected = True
            ' Image index 1 is the locked padlock the selection should have set on the row.
            Assert.Equal(1, Row.ImageIndex)
            f.Close()
            ' The lock is read back only after the form is closed, so it is the close that must
            ' have written it into the contest.
            Assert.Equal("Y", Reopened("seq01_lock"))
        End Using
    End Sub

    ' A sequence of one figure: the truncation form opens with that figure to choose.
    <Fact>
    Public Sub TheTruncationFormOpensOnAOneFigureSequence()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            ' K-factors are stored as three-character fields, so " 18" is a known sequence of
            ' exactly one figure.
            PutX("seq01_knownkfacts", " 18") : SaveCtxFile()
            ' The K-factors form is shown before the truncation form, which then opens over it.
            Frms.Frm_KfactorsAndPenalties.Show()
            Dim t = Frms.Frm_SequenceTruncate
            t.Show()
            Assert.Equal(1, t.Combo_FirstFig.Items.Count)
            t.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LevelNamesAreSavedInTheContest()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_CategorySettings
            f.Show()
            ' Short level names are loaded from the contest, and level 3 of the example is "SPT".
            Assert.Equal("SPT", f.Txt_Short(3).Text)
            ' The short name is typed in lower case. The saved tag shows it upper-cased, followed
            ' directly by the long name: "elt" and "Elite" become "ELTElite" under level_07.
            f.Txt_Short(7).Text = "elt" : f.Txt_Long(7).Text = "Elite"
            f.Btn_Save.PerformClick()
            Assert.Equal("ELTElite", Reopened("level_07"))
            ' Level 3 is checked too, so the save is seen to rewrite the levels that were not
            ' edited without changing them.
            Assert.Equal("SPTSports", Reopened("level_03"))
        End Using
    End Sub

    <Fact>
    Public Sub TeamsComeFromTheCIVAListAndAreSaved()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_FlagSetTLAs
            f.Show()
            ' YesNo tells the import form where to take the teams from. "CIVA" selects the CIVA
            ' list, and "Contest" selects another contest file.
            YesNo = "CIVA"
            Frms.Frm_FlagTeamsImport.Show()
            Frms.Frm_FlagTeamsImport.Btn_Import.PerformClick()
            ' ImpFlagTLA holds the imported three-letter codes one after another, so its first
            ' three characters are the first team.
            Assert.Equal("AUT", Strings.Left(f.ImpFlagTLA, 3))
            f.Txt_TLA(1).Text = "AUT" : f.Txt_Desc(1).Text = "Austria"
            ' Clearing row 2 must save team_02 as an empty value, not keep the old team.
            f.Txt_TLA(2).Text = "" : f.Txt_Desc(2).Text = ""
            f.Btn_Save.PerformClick()
            Assert.Equal("AUTAustria", Reopened("team_01"))
            Assert.Equal("", Reopened("team_02"))
        End Using
    End Sub

    <Fact>
    Public Sub TeamsComeFromAnotherContestWhoseNameEndsInCapitals()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            ' The other contest is the newest file, so the contest chooser offers it first.
            Dim Other = DirConx & "/OTHER CONTEST.CTX"
            ' The copy changes the first team from AUS to HUN, so a leading "HUN" in the import
            ' can only have come from this file and not from the open contest.
            File.WriteAllText(Other, File.ReadAllText(ContestFilePath).Replace("<team_01>AUSAustralia", "<team_01>HUNHungary"))
            ' The write time is moved a minute ahead so this file is certainly the newest in the
            ' contest folder.
            File.SetLastWriteTime(Other, Date.Now.AddMinutes(1))
            Dim f = Frms.Frm_FlagSetTLAs
            f.Show()
            YesNo = "Contest"
            Frms.Frm_FlagTeamsImport.Show()
            Frms.Frm_FlagTeamsImport.Btn_Import.PerformClick()
            ' Nine characters are three codes: the changed first team, then the next two as the
            ' example has them.
            Assert.Equal("HUNAUTBEL", Strings.Left(f.ImpFlagTLA, 9))
        End Using
    End Sub

    <Fact>
    Public Sub KfactorsAndPenaltiesAreSavedForTheSequence()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_KfactorsAndPenalties
            f.Show()
            ' Txt_Kf01 shows the first three-character field of seq01_knownkfacts.
            Assert.Equal("18", f.Txt_Kf01.Text)                          ' seq01_knownkfacts
            Assert.Equal("Positioning", f.Txt_Ot01.Text)
            f.Txt_Kf01.Text = "25"
            f.Txt_Va02.Text = "7"
            f.Menu_SaveStay.PerformClick()
            ' Only the first field changes from 18 to 25. The other K-factors keep their places in
            ' the same three-character layout, giving " 25 24 17".
            Assert.Equal(" 25 24 17", Strings.Left(Reopened("seq01_knownkfacts"), 9))
            Assert.Equal("7", Reopened("seq01_pen02value"))
            Assert.Equal("A", Reopened("seq01_oak1active"))
            f.Close()
        End Using
    End Sub

    ' Ctrl and Ctrl+A in a K-factor box are read by their key alone: no throw, the K-factor stays
    <Fact>
    Public Sub CtrlAInAKfactorBoxLeavesIt()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_KfactorsAndPenalties
            f.Show()
            f.Txt_Kf01.Focus()
            ' Keys.ControlKey Or Keys.Control is the Ctrl key pressed alone, and Keys.A Or
            ' Keys.Control is Ctrl+A. Each is built into its own KeyEventArgs.
            For Each k In {Keys.ControlKey Or Keys.Control, Keys.A Or Keys.Control}
                ' OnKeyDown is protected, so it is called through reflection. That raises the
                ' box's KeyDown handlers directly, without needing real focus or a message loop.
                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                    Invoke(f.Txt_Kf01, {New KeyEventArgs(k)})
            Next
            Assert.Equal("18", f.Txt_Kf01.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FairPlayCriteriaSetAsDefaultAreWhatANewContestReads()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_FPS_Criteria
            f.Show()
            f.Txt_SF08.Text = "Rolling circles"
            ' Set-as-default writes the criteria into fairplay.ctx in the support folder. GetFx
            ' then reads single tags out of that text.
            f.Menu_SetAsDefault.PerformClick()
            Dim Dflt As String = File.ReadAllText(DirSupp & "/fairplay.ctx")
            Assert.Equal("Rolling circles", GetFx("sfam08", Dflt))
            Assert.Equal(f.Txt_FPS1figSD.Text, GetFx("fps1_figsd", Dflt))
            ' Save and close writes the same criteria into the contest itself. The reload shows
            ' the contest copy changed as well as the default.
            f.Btn_SaveClose.PerformClick()
            Assert.Equal("Rolling circles", Reopened("sfam08"))
        End Using
    End Sub

    <Fact>
    Public Sub LockingEverySequenceIsKept()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_SequenceLocking
            f.Show()
            ' Lock All is checked on both example sequences, and both read "Y" only after the form
            ' has closed.
            f.Btn_LockAll.PerformClick()
            f.Close()
            Assert.Equal("Y", Reopened("seq01_lock"))
            Assert.Equal("Y", Reopened("seq02_lock"))
        End Using
    End Sub

    <Fact>
    Public Sub AKandPDataSetFileIsSavedForTheTargetYear()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_KpFileEditCreate
            f.Show()
            Assert.True(f.Combo_DataSets.Items.Count > 0)              ' the sets of impexpkp.ctx
            ' The target folder is created under the test's working directory and its full path is
            ' typed in, so the save goes where the test can read it.
            f.Txt_SaveTarget.Text = Directory.CreateDirectory("kpsets").FullName
            f.Txt_SaveFileName.Text = "MySets"
            f.Txt_TargetYear.Text = "2031"
            f.Btn_SaveTheFile.PerformClick()
            ' The file is read back as mysets.ctx, in lower case, although "MySets" was typed, so
            ' the save lower-cases the name.
            Dim Saved As String = File.ReadAllText("kpsets/mysets.ctx")
            ' The file opens with a year line such as "<DRARA2031>". Its six-character prefix puts
            ' the target year at characters 7 to 10.
            Assert.Equal("2031", Mid(Saved, 7, 4))
            Assert.Contains("<title>", Saved)
        End Using
    End Sub

    <Fact>
    Public Sub KandPDataSetsAreSortedByTitle_AndTheNewYearIsNextYear()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_KpFileEditCreate
            f.Show()
            ' Sorting reorders both the combo and AllFile, the in-memory text of the library.
            f.Menu_SortDataSets.PerformClick()
            Assert.Equal("Intermediate Known 2026", f.Combo_DataSets.Items(0).ToString)
            ' In the sorted text the Intermediate set comes before the Sports set.
            Assert.True(f.AllFile.IndexOf("<title>Intermediate") < f.AllFile.IndexOf("<title>Sports"))
            ' The year line stays at the top of the sorted text and is not treated as a set.
            Assert.StartsWith("<DRARA2026>", f.AllFile)
            f.Menu_SetToNewYear.PerformClick()
            ' Set To New Year fills in the year after the current one, worked out from today's
            ' date.
            Assert.Equal(CStr(Year(Today) + 1), f.Txt_TargetYear.Text)
        End Using
    End Sub

    ' A set whose title begins with a later set's title comes first: the later set is the one
    ' loaded and saved.
    <Fact>
    Public Sub AKandPDataSetIsLoadedAndSavedByItsWholeTitle()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            ' The first set, formerly Sports, is renamed "Intermediate Known 2026 Glider", so its
            ' title starts with the second set's whole title.
            File.WriteAllText(DirSupp & "/impexpkp.ctx", File.ReadAllText(DirSupp & "/impexpkp.ctx").Replace("<title>Sports Known 2026", "<title>Intermediate Known 2026 Glider"))
            Dim f = Frms.Frm_KpFileEditCreate
            f.Show()
            f.Txt_SaveTarget.Text = Directory.CreateDirectory("kpsets").FullName
            f.Txt_SaveFileName.Text = "MySets"
            f.Txt_TargetYear.Text = "2026"
            f.Combo_DataSets.SelectedIndex = 1                      ' Intermediate Known 2026
            ' The Glider set still holds the Sports values, with 18 as its first K-factor, as the
            ' delete test below shows for Sports. Reading 30 here proves the second set was loaded
            ' by its whole title, not the first set that merely starts with it.
            Assert.Equal("30", f.Txt_Kf01.Text)
            f.Txt_Kf02.Text = "27"
            f.Btn_SaveTheFile.PerformClick()
            ' The saved set has the edited second K-factor, 27, between the unchanged 30 and 33,
            ' directly after its own title line.
            Assert.Contains("<title>Intermediate Known 2026" & vbCrLf & "<knownkfacts> 30 27 33", File.ReadAllText("kpsets/mysets.ctx"))
        End Using
    End Sub

    <Fact>
    Public Sub ARenamedKandPDataSetKeepsItsNumber_AndIsTheOneDeleted()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_KpFileEditCreate
            f.Show()
            ' The title edit brings up NewTxb and NewBtn for the new title of the set on show.
            f.Btn_EditDataSetTitle.PerformClick()                   ' set 01, Sports Known 2026
            f.NewTxb.Text = "Sports Known 2027"
            f.NewBtn.PerformClick()
            ' After the rename the set keeps its number, 01, and is not re-numbered as a new set.
            Assert.Equal("KP Set № 01", f.Lab_SetNumber.Text)
            ' The delete must remove the renamed set and leave the other one.
            f.Menu_DeleteThisDataSet.PerformClick()
            Assert.DoesNotContain("<title>Sports Known 2027", f.AllFile)
            Assert.Contains("<title>Intermediate Known 2026", f.AllFile)
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAKandPDataSetLeavesTheNextSetAsItWas()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            ' Two sets are appended to the library, so they become sets 03 and 04.
            File.AppendAllText(DirSupp & "/impexpkp.ctx", "<title>Advanced Known 2026" & vbCrLf & "<knownkfacts> 40 41" & vbCrLf &
                                                          "<title>Unlimited Known 2026" & vbCrLf & "<knownkfacts> 50 51" & vbCrLf)
            Dim f = Frms.Frm_KpFileEditCreate
            f.Show()
            f.Combo_DataSets.SelectedIndex = 2                      ' set 03, Advanced Known 2026
            f.Menu_DeleteThisDataSet.PerformClick()
            Assert.DoesNotContain("<title>Advanced Known 2026", f.AllFile)
            ' The set after the deleted one must keep its title line and its K-factor line, in
            ' order and unchanged.
            Assert.Contains("<title>Unlimited Known 2026" & vbCrLf & "<knownkfacts> 50 51", f.AllFile)
        End Using
    End Sub

    <Fact>
    Public Sub AfterAKandPDeleteTheSetLeftIsOnShow_AndTheOnlySetCanGo()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_KpFileEditCreate
            f.Show()
            f.Combo_DataSets.SelectedIndex = 1                      ' set 02, Intermediate Known 2026
            f.Menu_DeleteThisDataSet.PerformClick()
            ' With set 02 gone, the form shows the remaining set, its number and its first
            ' K-factor, 18, at once.
            Assert.Equal("Sports Known 2026", f.Combo_DataSets.Text)
            Assert.Equal("KP Set № 01", f.Lab_SetNumber.Text)
            Assert.Equal("18", f.Txt_Kf01.Text)
            ' Deleting the only set left must also work, leaving no title in the library text.
            f.Menu_DeleteThisDataSet.PerformClick()
            Assert.DoesNotContain("<title>", f.AllFile)
        End Using
    End Sub

    <Fact>
    Public Sub AKandPSetThatFailsItsCheckIsNotShownAsSaved()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_KpFileEditCreate
            f.Show()
            f.Txt_SaveTarget.Text = Directory.CreateDirectory("kpsets").FullName
            f.Txt_SaveFileName.Text = "MySets"
            f.Txt_TargetYear.Text = "2026"
            f.Txt_Kf02.Text = "25"
            f.Chk_Pn09.Checked = True
            ' A time penalty value of 75 is past 59 seconds, so the check must fail before the
            ' file is written.
            f.Txt_Va09.Text = "75"                                  ' seconds past 59
            f.Btn_SaveTheFile.PerformClick()
            ' The button keeps the caption it had before the save, so the failed set is not shown
            ' as saved.
            Assert.Equal("Save the file Now", f.Btn_SaveTheFile.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PenaltyTenLimitsAreKeptInSeconds()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_KpFileEditCreate
            f.Show()
            f.Chk_Pn10.Checked = True
            ' Txt_Va12 and Txt_Va13 are the two penalty 10 limits. The copy writes the larger as
            ' pen10maxval, then the smaller as pen10minval, both as plain seconds.
            f.Txt_Va12.Text = "5"
            f.Txt_Va13.Text = "20"
            f.Menu_CopyKsAndPs.PerformClick()
            Assert.Contains("<pen10maxval>20" & vbCrLf & "<pen10minval>5" & vbCrLf, f.DataSetCopy)
        End Using
    End Sub

    <Fact>
    Public Sub TheShippedKandPLibraryIsCurrent_AndSoIsTheUpdateFetched()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
        End Using
        ' SoftVer is set to the build string the year check compares against the library year.
        SoftVer = "DRARATIA Version 5.2 Build: 14/12/26"            ' as the splash names a build of 2026
        ' The update is the shipped library with one title changed, so the file that ends up in
        ' the support folder can only match it if the fetch replaced the library.
        Dim Update As String = File.ReadAllText(DirAppc & "/impexpkp.ctx").Replace("<title>Sports Known", "<title>Nineteen Known")
        ' The changed library is placed on the test server at the path the update check fetches
        ' from.
        FtpTests.PutOnServer("draratia-online/draratia-v5", "impexpkp.ctx", Text.Encoding.UTF8.GetBytes(Update))
        Dim Said As New List(Of String), Current As New List(Of Boolean)
        Dim k = Frms.Frm_KPExportImport
        ' The import screen's click below does not return until the screen closes. Its work is
        ' therefore queued from Shown with BeginInvoke, so it runs in the screen's own loop once
        ' the screen is up.
        AddHandler k.Shown, Sub() k.BeginInvoke(Sub()
                                                    Current.Add(k.YrDataOK)               ' the import screen's year check, as it opened
                                                    k.Menu_CheckForUpdate.PerformClick()
                                                    Current.Add(k.YrDataOK)               ' and after the update
                                                    k.Close()
                                                End Sub)
        ' The timer runs on the UI thread while the modal screens loop. On each tick it handles
        ' the latest modal form: a message box has its texts recorded and is answered Yes, and the
        ' update form's import button is clicked once it is enabled.
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               Dim m As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               Dim u = TryCast(m, Frm_KpImportFileUpdate)
                               If TypeOf m Is Frm_MsgBox Then
                                   Said.Add(String.Join(" ", m.Controls.Cast(Of Control).Select(Function(c) c.Text))) : m.DialogResult = DialogResult.Yes
                               ElseIf u IsNot Nothing AndAlso u.Btn_ImportFile.Enabled Then
                                   u.Btn_ImportFile.PerformClick()
                               End If
                           End Sub
        t.Start()
        Try
            Dim f = Frms.Frm_KfactorsAndPenalties
            f.Show()
            f.MainMenu_ImportKP.PerformClick()
            f.Close()
        Finally
            t.Stop()
        End Try
        Assert.DoesNotContain(Said, Function(s) s.Contains("no K-Factor data"))      ' the out-of-date warning
        ' Both year checks, before and after the update, must find the library current.
        Assert.Equal({True, True}, Current)
        Assert.Equal(Update, File.ReadAllText(DirSupp & "/impexpkp.ctx"))
    End Sub

    <Fact>
    Public Sub DeletingLibrarySetsKeepsItsYearLine()
        Dim Kept As String = ""
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim k = Frms.Frm_KPExportImport
            AddHandler k.Shown, Sub() k.BeginInvoke(Sub()
                                                        Try
                                                            ' Index 0 is the first stored set. The library text
                                                            ' is captured after deleting it alone, and before
                                                            ' everything is deleted.
                                                            k.Combo_StoredData.SelectedIndex = 0     ' Sports Known 2026, the first set
                                                            k.Menu_DeleteKP.PerformClick()
                                                            Kept = File.ReadAllText(DirSupp & "/impexpkp.ctx")
                                                            k.menu_DeleteAllKP.PerformClick()
                                                        Finally
                                                            k.Close()
                                                        End Try
                                                    End Sub)
            Frms.Frm_KfactorsAndPenalties.Show()
            Frms.Frm_KfactorsAndPenalties.MainMenu_ImportKP.PerformClick()
        End Using
        Assert.StartsWith("<DRARA2026>" & vbCrLf, Kept)
        Assert.DoesNotContain("<title>Sports Known 2026", Kept)
        ' Deleting every set leaves only the year line, and that line carries the current year.
        Assert.Equal("<DRARA" & Year(Today) & ">" & vbCrLf, File.ReadAllText(DirSupp & "/impexpkp.ctx"))
    End Sub

    <Fact>
    Public Sub EmptyingTheLibraryAfterThePilotListIsSortedLeavesTheScreenUp()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
        End Using
        ' Tnum is set as the pilot list sort leaves it, before the import screen is opened.
        Tnum = 3                                                    ' as a pilot list sort on last name leaves it
        ' Left starts at -2, so if the queued work never runs, the count assert fails. Exceptions
        ' in the queued work are caught into Thrown because they would not reach the test's own
        ' code.
        Dim Thrown As Exception = Nothing, Left As Integer = -2
        Dim k = Frms.Frm_KPExportImport
        AddHandler k.Shown, Sub() k.BeginInvoke(Sub()
                                                    Try
                                                        k.menu_DeleteAllKP.PerformClick()
                                                        Left = k.Combo_StoredData.Items.Count
                                                    Catch ex As Exception
                                                        Thrown = ex
                                                    Finally
                                                        k.Close()
                                                    End Try
                                                End Sub)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               ' Only the program's message boxes are answered. Each is answered
                               ' Yes, which confirms the delete.
                               Dim m = Application.OpenForms.OfType(Of Frm_MsgBox).FirstOrDefault()
                               If m IsNot Nothing Then m.DialogResult = DialogResult.Yes
                           End Sub
        t.Start()
        Try
            Frms.Frm_KfactorsAndPenalties.Show()
            Frms.Frm_KfactorsAndPenalties.MainMenu_ImportKP.PerformClick()
        Finally
            t.Stop()
        End Try
        Assert.Null(Thrown)
        Assert.Equal(0, Left)
    End Sub

    <Fact>
    Public Sub ASequenceDiagramFromTheLibraryIsSavedAsPng()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
        End Using
        ' A 313 by 300 image with an ellipse is stored in the sequence image folder under the
        ' second sequence's name. Its unusual width identifies it after the save.
        Using Bmp As New Drawing.Bitmap(313, 300)
            Using G = Drawing.Graphics.FromImage(Bmp)
                G.Clear(Drawing.Color.White) : G.DrawEllipse(Drawing.Pens.Black, 50, 50, 200, 150)
            End Using
            Bmp.Save(DirSeqs & "/SeqImg_s02_Other Contest.png", Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim f = Frms.Frm_SequenceImageEditor
        f.Show()
        ' DoEvents lets the editor finish its loading work before its label is read. The editor
        ' opens on sequence 1.
        Application.DoEvents()
        Assert.StartsWith("SeqImg_s01_", f.Lab_Ident.Text)
        ' The library dialog: the stored image is picked and transferred.
        Dim Pick As New Timer With {.Interval = 100}
        AddHandler Pick.Tick, Sub()
                                  Dim L = Frms.Frm_SequenceImagesLibrary
                                  If L.Visible And L.LstV_ImageList.Items.Count > 0 Then
                                      Pick.Stop() : L.LstV_ImageList.Items(0).Selected = True : L.Btn_CopyTransfer.PerformClick()
                                  End If
                              End Sub
        Pick.Start()
        f.Menu_ShowLibrary.PerformClick()
        Using TestEnv.Answer(DialogResult.Yes)
            f.Btn_Save.PerformClick()
        End Using
        ' The saved file is named by the editor's label. The image is loaded in a Using block so
        ' the file is released, and a width of 313 shows it is the library image.
        Using Saved = Drawing.Image.FromFile(DirSeqs & "/" & f.Lab_Ident.Text)
            Assert.Equal(313, Saved.Width)
        End Using
    End Sub

    <Fact>
    Public Sub ACopiedImagePastesAgainAfterANewGrab()
        ' The previous test leaves the editor open with the library image loaded, which this test
        ' reuses.
        ASequenceDiagramFromTheLibraryIsSavedAsPng()
        Dim f = Frms.Frm_SequenceImageEditor
        f.Btn_CopyImage.PerformClick()
        Using TestEnv.Answer(DialogResult.Yes)
            f.Btn_PasteImage.PerformClick()
        End Using
        ' The grab form blocks Btn_GrabNew, so a timer clicks Grab once the form is visible.
        Dim Grab As New Timer With {.Interval = 100}
        AddHandler Grab.Tick, Sub()
                                  If Frms.Frm_SequenceImageGrab.Visible Then Grab.Stop() : Frms.Frm_SequenceImageGrab.Btn_Grab.PerformClick()
                              End Sub
        Grab.Start()
        f.Btn_GrabNew.PerformClick()
        Dim Shown As String
        Using TestEnv.Answer(DialogResult.Yes)
            f.Btn_PasteImage.PerformClick()
            ' The header text is read before the close, and it must name the grabbed image as the
            ' source of the second paste.
            Shown = f.HdrStrip_2.Text
            f.Close()
        End Using
        Assert.Equal(f.ImgSrc4, Shown)
    End Sub

    ' The example contest sorts pilots by number (Flags character 11 "N") and its sequences by level.
    <Fact>
    Public Sub ThePilotSortChosenInTheImageEditorIsSaved()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
        End Using
        Dim f = Frms.Frm_SequenceImageEditor
        f.Show()
        ' The editor opens with the example's sorts: pilots by number and sequences by level.
        Assert.True(f.Rad_SortPnum.Checked And f.Rad_Level.Checked)
        f.Rad_SortPname.PerformClick()
        ' Each pilot-sort click is saved into Flags at once. It is read back with GetxFlags:
        ' character 11 is "A" after the name sort and "N" after the number sort.
        GetxFlags() : Assert.Equal("A", Mid(Flags, 11, 1))
        f.Rad_SortPnum.PerformClick()
        GetxFlags() : Assert.Equal("N", Mid(Flags, 11, 1))
        f.Rad_Title.PerformClick()
        ' Changing the sequence sort must not reset the pilot sort.
        Assert.True(f.Rad_SortPnum.Checked)
    End Sub

    <Fact>
    Public Sub TheGrabFrameTakesTheLeftAndTopFactorsSetInImageQuality()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
        End Using
        Dim q = Frms.Frm_SequenceImageQuality
        q.Show()
        ' Chk_1 chooses resolution factors. The left and top values must reach the grab form the
        ' next time it is shown.
        q.Chk_1.Checked = True : q.NUD_Left.Value = 1.25D : q.NUD_Top.Value = 1.5D
        q.Btn_SaveClose.PerformClick()
        Dim g = Frms.Frm_SequenceImageGrab
        g.Show()
        Assert.Equal(1.25, g.LftFactor)
        Assert.Equal(1.5, g.TopFactor)
        g.Close()
    End Sub

    <Fact>
    Public Sub TheGrabFrameReopensWhereAndAsLargeAsItWasClosedAt125Percent()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
        End Using
        Dim q = Frms.Frm_SequenceImageQuality
        q.Show()
        ' The 125 % text scale is chosen and saved before the grab form opens.
        q.Rad_125.Checked = True                                ' text scale 125 %
        q.Btn_SaveClose.PerformClick()
        Dim g = Frms.Frm_SequenceImageGrab
        g.Show()
        ' The wait lasts until the form is 20 wider than its frame, which shows the frame has been
        ' drawn. Bounds are only taken after that.
        FtpTests.WaitFor(Function() g.Width = g.Rwide + 20, 5)  ' the frame drawn
        Dim Closed = g.Bounds
        g.Close()
        g = Frms.Frm_SequenceImageGrab
        g.Show()
        ' The reopened frame sits 5 in from the closed form's left edge and is 20 narrower. A form
        ' closed at X = 100 with width 420 gives HlocX 105 and Rwide 400.
        Assert.Equal(Closed.X + 5, g.HlocX)
        Assert.Equal(Closed.Width - 20, g.Rwide)
        g.Close()
    End Sub

    <Fact>
    Public Sub TheImageQualityFormKeepsTheResolutionFactorsItSaved()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
        End Using
        Dim q = Frms.Frm_SequenceImageQuality
        q.Show()
        q.Chk_1.Checked = True : q.Chk_2.Checked = False        ' display resolution factors, not text scale
        q.NUD_Left.Value = 1.5D
        q.Btn_SaveClose.PerformClick()
        ' The closed form is disposed, so reading the default instance again gives a new form that
        ' must load the saved settings.
        q = Frms.Frm_SequenceImageQuality                       ' opened again, as in the next session
        q.Show()
        Assert.True(q.Chk_1.Checked)
        q.Btn_SaveClose.PerformClick()
        Dim Saved = File.ReadAllText(DirSupp & "/imgfactors.xml")
        Assert.Contains("<type>Resol</type>", Saved)
        ' Format uses the current culture, so the expected text has the same decimal separator as
        ' the value the form wrote.
        Assert.Contains("<left>" & Format(1.5D, "0.00") & "</left>", Saved)
    End Sub

    ''' <summary>Runs a form's print document through a preview controller and counts the pages.</summary>
    Private Shared Function PagesPrinted(Doc As PrintDocument) As Integer
        Dim Preview As New PreviewPrintController
        Doc.PrintController = Preview
        ' A 1000 by 750 printable area is used for every document counted here.
        PmrgT = 50 : PmrgL = 50 : PrintMaxWidth = 1000 : PrintMaxHeight = 750
        SkipDialog = True : PrintFirstPage = 1 : PrintLastPage = 9 : PrintCopy = 1 : PrintCopies = 1
        Doc.Print()
        Return Preview.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Public Sub TheKandPReportAndTheFlightSummarySheetsPrint()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Frms.Frm_KfactorsAndPenalties.Show()
            ReDim TxStore2(0, 0) : ReDim TxStore3(1, 5) : TxStore3(1, 4) = "Preview"   ' TxStore2 as an import job leaves it
            Dim r = Frms.Frm_KpOutputSelector
            r.Show()
            ' Known sequences are chosen for the report, which is then built and printed through
            ' the preview controller.
            r.Chk_Knwn.Checked = True
            r.Btn_MakeReport.PerformClick()
            Assert.True(PagesPrinted(r.PrintDocument1) >= 1)
            Dim s = Frms.Frm_FlightSummarySht
            s.Show()
            Assert.True(PagesPrinted(s.PrintDocument1) >= 1)
        End Using
    End Sub

    <Fact>
    Public Sub ASequenceIsImportedFromAnotherContest()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
        End Using
        ' The copy fills every empty tag ending in "_type>" with "Knwn", so an imported sequence
        ' from it can be recognised by its type.
        File.WriteAllText(DirConx & "/Other Contest.ctx", File.ReadAllText(ContestFilePath).Replace("_type>" & vbCrLf, "_type>Knwn" & vbCrLf))
        ' The contest chooser takes the newest file; the import list hands its first sequence back.
        Dim Pick As New Timer With {.Interval = 50}
        ' Each tick does one step. It accepts the contest chooser, then picks the first row of the
        ' import list, and answers Yes to any other modal form.
        AddHandler Pick.Tick, Sub()
                                  Dim i = Frms.Frm_SequenceImport
                                  If Frms.Frm_ContestFileExplore.Visible Then
                                      Frms.Frm_ContestFileExplore.DialogResult = DialogResult.OK
                                  ElseIf i.Visible AndAlso i.LstV_Seq.Items.Count > 0 Then
                                      i.LstV_Seq.Items(0).Selected = True : i.Btn_Import.PerformClick()
                                  Else
                                      For Each m As Form In Application.OpenForms
                                          If m.Modal Then m.DialogResult = DialogResult.Yes : Exit For
                                      Next
                                  End If
                              End Sub
        Pick.Start()
        Dim f = Frms.Frm_SequenceManager
        f.Show()
        Dim Before As Integer = f.LstV_Seq.Items.Count
        f.Menu_Import.PerformClick()
        Pick.Stop()
        Assert.Equal(Before + 1, f.LstV_Seq.Items.Count)
        Using TestEnv.Answer(DialogResult.Yes)
            f.Menu_SaveStay.PerformClick()
        End Using
        Dim Sk As String = "seq" & Format(Before + 1, "00") & "_"
        Dim Other As String = File.ReadAllText(DirConx & "/Other Contest.ctx")
        ' The import list may order the other contest's sequences differently, so N is 1 if the
        ' new title matches that contest's first sequence and 2 otherwise. Title and level are
        ' then compared with that sequence.
        Dim N As Integer = If(Reopened(Sk & "title") = GetFx("seq01_title", Other), 1, 2)
        Assert.Equal(GetFx("seq0" & N & "_title", Other), Reopened(Sk & "title"))
        Assert.Equal(GetFx("seq0" & N & "_level", Other), Reopened(Sk & "level"))
        Assert.Equal("Knwn", Reopened(Sk & "type"))
    End Sub

    <Fact>
    Public Sub TheSequenceListTitleIsEditedAndKept()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
        End Using
        ' Flags character 38 is set to "Y" and saved before the preview, so the title editor
        ' appears on the preview path.
        GetxFlags() : Mid(Flags, 38, 1) = "Y" : PutxFlags()
        Dim Pick As New Timer With {.Interval = 50}
        ' The title editor is given the new title and approved. Any other modal form, such as the
        ' preview, is cancelled so the menu click returns.
        AddHandler Pick.Tick, Sub()
                                  Dim t = Frms.Frm_TitleEditOutput
                                  If t.Visible Then
                                      t.Txt_ReportTitle.Text = "Our Sequences" : t.Btn_Approve.PerformClick()
                                  Else
                                      For Each m As Form In Application.OpenForms
                                          If m.Modal Then m.DialogResult = DialogResult.Cancel : Exit For
                                      Next
                                  End If
                              End Sub
        Pick.Start()
        Dim f = Frms.Frm_SequenceManager
        f.Show()
        f.Menu_Preview.PerformClick()
        Pick.Stop()
        Assert.Equal("Our Sequences", Reopened("admin_txtseqs"))
    End Sub

    ' With the list sorted by level, Seq02 (INT) is the first row and Seq01 the second: editing
    ' Seq01 changes what its own line of the printed list (SeqDesc) reads, not Seq02's.
    <Fact>
    Public Sub EditingASequenceInTheSortedListChangesItsOwnPrintedLine()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim f = Frms.Frm_SequenceManager
            f.Show()
            f.Menu_SortLevel.PerformClick()
            Dim Row = f.LstV_Seq.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(8).Text = "Seq01")
            ' Sorted by level, the Seq01 row is second in the list.
            Assert.Equal(1, Row.Index)
            Row.Selected = True
            f.Btn_EditSeq.PerformClick()
            f.Combo_SeqName.Text = "Sports Known Revised"
            f.Btn_SeqAdd.PerformClick()
            ' SeqDesc is indexed by sequence number, not by list row, so the edited row's text
            ' lands in slot 1. The first row's sequence keeps its own line in slot 2.
            Assert.Equal("Sports Known Revised", SeqDesc(0, 1))
            Assert.Equal("Intermediate Known", SeqDesc(0, 2))
            f.Close()
        End Using
    End Sub

End Class
