Imports System.Drawing.Printing
Imports System.Linq
Imports System.Reflection
Imports Project1

''' <summary>
''' The Marks menu (issue 9): the marks sheet of the example contest typed through its own key
''' handler, checked, saved into the .ctx and read back; the sheet's extras; the key settings.
''' </summary>
Public Class MarksTests

    ''' <summary>Starts the program, opens the example contest and returns the path of its .ctx.</summary>
    Private Function OpenExample() As String
        ' Leftover forms are disposed so that the next access through My.Forms creates fresh
        ' default instances and the main window starts afresh, not with state from an earlier
        ' test.
        For Each Left As Form In Application.OpenForms.Cast(Of Form).ToList()     ' forms an earlier test left open
            Left.Dispose()
        Next
        ' A new work directory per test means later lookups such as the single RawMarks_*.txt file
        ' or the .ctx contents see only what this test wrote.
        TestEnv.NewWorkDir()
        Dim f = Project1.My.MyProject.Forms.Frm_MainForm
        f.Show()
        ' The click runs the menu's own handler, so the example contest is opened exactly as a
        ' user would open it; ContestFilePath is read only after it.
        f.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
        Return ContestFilePath
    End Function

    ''' <summary>Opens the marks sheet of a pilot of sequence 1, as Frm_PilotToMark does.</summary>
    Private Function OpenSheet(Pilot As Integer) As Frm_PilotMarkSheet
        ' The globals are set before SeqData and SetRawShtInf run, so the default sheet instance
        ' shown next belongs to this pilot of sequence 1.
        SequenceNumber = 1 : PilotNumber = Pilot
        SeqData()
        SetRawShtInf(SequenceNumber, PilotNumber)
        Dim s = Project1.My.MyProject.Forms.Frm_PilotMarkSheet
        s.Show()
        Return s
    End Function

    ''' <summary>Presses a key in a box of the sheet (its KeyDown handlers turn keys into marks).</summary>
    Private Sub Press(s As Frm_PilotMarkSheet, Box As String, K As Keys)
        ' OnKeyDown is protected, so it is reached by reflection; invoking it on the box raises
        ' that box's KeyDown event, and the sheet's handlers turn the key into a mark with no real
        ' keyboard input.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(s.TB_Ctrls(Box), {New KeyEventArgs(K)})
    End Sub

    ''' <summary>Types one key for every figure and K box of each judge, and zero penalties.</summary>
    Private Sub TypeSheet(s As Frm_PilotMarkSheet, ParamArray JudgeKeys() As Keys)
        For Each Tb As TextBox In s.TB_Ctrls
            ' For a box named like F04J02, Mid(name, 5, 2) is "02", Val gives 2, and JudgeKeys(1)
            ' is pressed, so the second key given is typed for every box of judge 2; only F and K
            ' boxes are typed, the rest are left to the penalty menu below.
            If Tb.Name.StartsWith("F") Or Tb.Name.StartsWith("K") Then Press(s, Tb.Name, JudgeKeys(Val(Mid(Tb.Name, 5, 2)) - 1))
        Next
        ' Filling penalties with zeros leaves the sheet complete, so saving is not stopped by
        ' blank penalty entries.
        s.Menu_ZeroPens.PerformClick()
    End Sub

    <Fact>
    Public Sub MarksTypedForTwoPilotsAreSavedInTheCtxAndReadBack()
        Using TestEnv.Answer(DialogResult.Yes)
            Dim Ctx = OpenExample()
            ' Each judge types one key in all his boxes, so a judge's ten figure marks are all the
            ' same value.
            TypeSheet(OpenSheet(1), Keys.D8, Keys.I, Keys.D7)      ' 8.0, 8.5, 7.0
            ' The save goes through the default instance, the same form OpenSheet showed;
            ' Answer(Yes) accepts any confirmation box it raises.
            Project1.My.MyProject.Forms.Frm_PilotMarkSheet.Btn_SaveAndClose.PerformClick()
            TypeSheet(OpenSheet(2), Keys.D6, Keys.H, Keys.P)       ' 6.0, HZ, 10.0
            Project1.My.MyProject.Forms.Frm_PilotMarkSheet.Btn_SaveAndClose.PerformClick()
            Dim Txt = File.ReadAllText(Ctx)
            ' Judge 2 of pilot 1 typed 8.5 in all ten figures, so his line holds ten two-character
            ' entries "85" with no decimal sign.
            Assert.Contains("<marks_01p001J02>" & String.Concat(Enumerable.Repeat("85", 10)), Txt)
            Assert.Contains("<marks_01p002J02>" & String.Concat(Enumerable.Repeat("HZ", 10)), Txt)
            ' The P key gave judge 3 of pilot 2 a 10.0, stored as "Tn" in each of his ten figures.
            Assert.Contains("<marks_01p002J03>" & String.Concat(Enumerable.Repeat("Tn", 10)), Txt)
            Dim s = OpenSheet(1)
            ' Reopening the sheet loads the saved line back into the boxes, shown with Dc between
            ' the digits.
            Assert.Equal("8" & Dc & "5", s.TB_Ctrls("F04J02").Text)
            Assert.Equal("7" & Dc & "0", s.TB_Ctrls("F10J03").Text)
            ' Filling the boxes from the .ctx must not count as an edit; otherwise closing the
            ' sheet would ask to save marks that did not change.
            Assert.False(s.IsUpdated)
            s.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Like TestEnv.Answer(Yes), also noting the title of each box it answers; in the pilots' swap
    ''' dialog it clicks Swap.
    ''' </summary>
    Private Function AnswerNoting(Seen As List(Of String)) As IDisposable
        ' A Windows Forms timer ticks on the UI thread, so it keeps running while a modal box's
        ' message loop waits, and every 150 ms it answers the newest modal form.
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               ' Tag marks a form whose click is already queued through
                               ' BeginInvoke, so a later tick before that click runs does not
                               ' record it twice or queue a second click.
                               If f Is Nothing OrElse f.Tag IsNot Nothing Then Exit Sub
                               ' Titles are trimmed before noting, so tests compare against the
                               ' bare text.
                               Seen.Add(Trim(f.Text))
                               If TypeOf f Is Frm_PilotMarksSwap Then
                                   f.Tag = "clicked" : f.BeginInvoke(Sub() CType(f, Frm_PilotMarksSwap).Btn_Swap.PerformClick())
                               ElseIf TypeOf f Is Frm_WebAutoOutputSetting Then   ' opens the login form, then closes
                                   f.Tag = "clicked" : f.BeginInvoke(Sub()
                                                                         CType(f, Frm_WebAutoOutputSetting).Btn_ServerLoginForm.PerformClick()
                                                                         f.Close()
                                                                     End Sub)
                               Else
                                   ' Setting DialogResult on a modal form closes it, answering the
                                   ' box as Yes.
                                   f.DialogResult = DialogResult.Yes
                               End If
                           End Sub
        t.Start()
        ' The timer is returned as the IDisposable for a Using block; disposing it stops the
        ' answering when the test ends.
        Return t
    End Function

    ''' <summary>Stores marks lines for pilots 1 and 2 of sequence 1 (judges 01-03).</summary>
    Private Sub StoreMarks(ParamArray Lines() As String)
        For Each L In Lines
            ' Each line is appended with its own CR LF to the in-memory contest text, so each
            ' marks tag stays on its own line when SaveCtxFile writes the file.
            DraratiaCtx &= L & vbCrLf
        Next
        SaveCtxFile()
    End Sub

    <Fact>
    Public Sub WrongKeysAndBlankOrAllAverageMarksGetTheSheetsWarnings()
        Dim Seen As New List(Of String)
        Using AnswerNoting(Seen)
            Dim Ctx = OpenExample()
            Dim s = OpenSheet(1)
            ' Z maps to no mark, so the box stays empty instead of taking some default.
            Press(s, "F01J01", Keys.Z)                               ' no mark on Z
            Assert.Equal("", s.TB_Ctrls("F01J01").Text)
            ' A sheet where every mark of every judge is AV is refused on saving: the warning is
            ' noted and no marks line for pilot 1 reaches the .ctx.
            TypeSheet(s, Keys.A, Keys.A, Keys.A)                     ' every judge AV
            s.Btn_SaveAndClose.PerformClick()
            Assert.Contains("Unacceptable entries detected ...", Seen)
            Assert.DoesNotContain("<marks_01p001", File.ReadAllText(Ctx))
            Press(s, "F01J01", Keys.D8)
            ' Deleting one mark after the fix leaves exactly one blank, so the warning text counts
            ' 1 and uses the singular.
            Press(s, "F02J01", Keys.Delete)                          ' one blank mark
            s.Btn_SaveAndClose.PerformClick()
            Assert.Equal("This marks sheet has 1 blank mark", Tab5Dat(0, 1))
        End Using
    End Sub

    <Fact>
    Public Sub TheSheetPrintsToThePreviewAndToATextFileWithItsMarks()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            Dim s = OpenSheet(1)
            TypeSheet(s, Keys.D8, Keys.I, Keys.D7)
            ' Answer(OK) closes the preview window; the document is then drawn again below into a
            ' PreviewPrintController, which keeps the pages in memory instead of sending them to a
            ' printer.
            s.Menu_Preview.PerformClick()                            ' saves, then shows the preview
            Dim Pc As New PreviewPrintController
            s.PrintDocument1.PrintController = Pc
            SkipDialog = True
            s.PrintDocument1.Print()
            Assert.Single(Pc.GetPreviewPageInfo())
            ' The drawn table holds the three judges' first-figure marks in row 7, columns 4 to 6,
            ' matching the keys typed above.
            Assert.Equal({"8" & Dc & "0", "8" & Dc & "5", "7" & Dc & "0"}, {Dtab(7, 4), Dtab(7, 5), Dtab(7, 6)})
            s.Menu_ASCII.PerformClick()
            ' Single fails if the export wrote no file or more than one, which the fresh work
            ' directory makes a clean check.
            Dim Txt = File.ReadAllText(Directory.GetFiles(DirWork, "RawMarks_*.txt").Single())
            Assert.Contains("Sports Known", Txt)
            Assert.Contains("8" & Dc & "5", Txt)
        End Using
    End Sub

    <Fact>
    Public Sub JudgesSwapAndTheSheetClears()
        Using TestEnv.Answer(DialogResult.Yes)
            Dim Ctx = OpenExample()
            Dim s = OpenSheet(1)
            TypeSheet(s, Keys.D8, Keys.I, Keys.D7)
            ' Setting JudgeSwap(1) and JudgeSwap(2) to "01" and "02" swaps judges 1 and 2, so
            ' F01J01 then shows judge 2's 8.5 and F01J02 judge 1's 8.0.
            JudgeSwap(1) = "01" : JudgeSwap(2) = "02"                ' as Frm_PilotJudgeSwap leaves them
            s.Menu_SwapJudges.PerformClick()
            Assert.Equal("8" & Dc & "5", s.TB_Ctrls("F01J01").Text)
            Assert.Equal("8" & Dc & "0", s.TB_Ctrls("F01J02").Text)
            s.Ctx_Save.PerformClick()
            ' The swapped marks are what gets saved: judge 1's line now starts with 85.
            Assert.Contains("<marks_01p001J01>85", File.ReadAllText(Ctx))
            ' Clearing removes every marks line of pilot 1 from the .ctx and empties the boxes.
            s.Menu_Clear.PerformClick()
            Assert.DoesNotContain("<marks_01p001", File.ReadAllText(Ctx))
            Assert.Equal("", s.TB_Ctrls("F01J01").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingASequenceAndPilotOpensHisSheetAndNextPilotTheNextWithItsOwnBoxesOnly()
        Dim Boxes As New Dictionary(Of Integer, Integer)           ' pilot number: the marks boxes on his sheet
        Dim t As New Timer With {.Interval = 150}
        ' This timer answers any other modal box Yes, and for each marks sheet notes how many text
        ' boxes its marks panel holds.
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If f Is Nothing Then Exit Sub
                               If Not TypeOf f Is Frm_PilotMarkSheet Then f.DialogResult = DialogResult.Yes : Exit Sub
                               ' The sheet stays open over several ticks; the key check records
                               ' each pilot once and clicks Next Pilot only once.
                               If Boxes.ContainsKey(PilotNumber) Then Exit Sub
                               Dim s = CType(f, Frm_PilotMarkSheet)
                               Boxes(PilotNumber) = s.Pan_Marks.Controls.OfType(Of TextBox).Count
                               ' BeginInvoke lets the tick handler return before Next Pilot opens
                               ' the second sheet's modal loop; the second sheet is closed, which
                               ' ends the chain.
                               If Boxes.Count = 1 Then s.BeginInvoke(Sub() s.Btn_NextPilot.PerformClick()) Else s.Close()
                           End Sub
        t.Start()
        Try
            OpenExample()
            Dim p = Project1.My.MyProject.Forms.Frm_PilotToMark
            p.Show()
            p.ComboSeqGrp.SelectedIndex = p.ComboSeqGrp.FindString("Seq01")
            p.ComboPilotName.SelectedIndex = p.ComboPilotName.FindString("Brown Jane")
            p.Btn_MakeSheet.PerformClick()                           ' Next Pilot on the first sheet opens the second
            ' Jane Brown is pilot 2 and opens first; Next Pilot then moves to pilot 1.
            Assert.Equal({2, 1}, Boxes.Keys)                         ' Jane Brown, then John Smith
            ' Each sheet has 3 judges × (10 figures + K) = 33 boxes, so a count above 33 would
            ' mean boxes from the previous sheet were left on the panel.
            Assert.Equal({33, 33}, Boxes.Values)                     ' 3 judges x (10 figures + K) each, none left from the sheet before
            Assert.True(p.Enabled)
        Finally
            ' The timer is disposed in Finally so that, even on a failed assert, it stops
            ' answering dialogs for later tests.
            t.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PilotsMarksSwap()
        Dim Seen As New List(Of String)
        Using AnswerNoting(Seen)
            Dim Ctx = OpenExample()
            ' Pilot 1 gets full marks lines from all three judges before the swap.
            StoreMarks("<marks_01p001J01>80808080808080808080", "<marks_01p001J02>85858585858585858585", "<marks_01p001J03>70707070707070707070")
            Project1.My.MyProject.Forms.Frm_PilotToMark.Show()        ' its pilot list feeds the swap dialog
            Dim s = OpenSheet(1)
            ' AnswerNoting clicks Swap in the swap dialog and notes the "Check ..." box on the
            ' way.
            s.Menu_SwapPilots.PerformClick()
            Assert.Contains("Check ...", Seen)
            Assert.Contains("<marks_01p002J02>85858585858585858585", File.ReadAllText(Ctx))
            ' After the swap, pilot 1's judge 2 tag remains with an empty value, and pilot 2 holds
            ' the marks.
            Assert.Contains("<marks_01p001J02>" & vbCrLf, File.ReadAllText(Ctx))
            Assert.Equal("8" & Dc & "5", s.TB_Ctrls("F01J02").Text)      ' the sheet now shows pilot 2
            Assert.Equal(2, PilotNumber)
        End Using
    End Sub

    <Fact>
    Public Sub TheMarkingWindowsMenuChecksTheServerLoginAndOpensTheUpload()
        Dim Seen As New List(Of String)
        Using AnswerNoting(Seen)
            OpenExample()
            PutX("report001_title", "Overall") : PutX("report001_seqs", "01") : SaveCtxFile()   ' a results report to upload
            Dim p = Project1.My.MyProject.Forms.Frm_PilotToMark
            p.Show()
            p.ToolStrip_WebServer.PerformClick()
            ' Skip(1) drops the box the example contest raised on opening, leaving the web output
            ' settings form, then the server setup form opened by its login button.
            Assert.Equal({"Results Recalculation and Upload settings", Trim(Project1.My.MyProject.Forms.Frm_WebServerSetUp.Text)}, Seen.Skip(1))   ' after the example's box
            p.Combo_SelectReport.SelectedIndex = 0
            p.ToolStrip_ResultsToWeb.PerformClick()
            Assert.Equal("Select a Report to refresh and Upload", p.Lab_OutputType.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RawSheetsBatchPrintOnePagePerPilot()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            StoreMarks("<marks_01p001J01>80808080808080808080", "<marks_01p002J01>60606060606060606060",
                       "<marks_01p002J02>70707070707070707070", "<marks_01p002J03>Bk707070707070707070")   ' judge 3 left figure 1 blank
            Dim r = Project1.My.MyProject.Forms.Frm_RawMarkSheets
            r.Show()
            r.ComboSeq.SelectedIndex = r.ComboSeq.FindString("Seq01")
            For Each It As ListViewItem In r.LstV_Pmark.Items
                It.Checked = True
            Next
            r.Menu_Preview.PerformClick()                            ' the selected pilots go to the marks sheet's document
            Dim Doc = Project1.My.MyProject.Forms.Frm_PilotMarkSheet.PrintDocument1
            Doc.PrintController = New PreviewPrintController : SkipDialog = True
            Doc.Print()                                              ' as the preview draws it
            ' The first element of PSelected is skipped; the rest lists pilots 1 and 2, both
            ' ticked.
            Assert.Equal({1, 2}, PSelected.Skip(1))
            ' One page per selected pilot: two pilots give two pages.
            Assert.Equal(2, CType(Doc.PrintController, PreviewPrintController).GetPreviewPageInfo().Length)
            Assert.Equal("6" & Dc & "0", Dtab(7, 4))
            ' The blank takes the average of the other two marks: (6.0 + 7.0) / 2 = 6.50.
            Assert.Equal("6" & Dc & "50", Dtab(7, 6))                   ' in FPS setting 3 a blank mark gets the average of the others
            ' The mean then includes that value: (6.0 + 7.0 + 6.50) / 3 = 6.50.
            Assert.Equal("6" & Dc & "50", Dtab(7, 19))                  ' and so counts in the mean
        End Using
    End Sub

    ' The batch preview turns to the second pilot's page: the page count grows with each page drawn
    <Fact>
    Public Sub RawSheetsBatchPreviewTurnsToTheLastPilotsPage()
        Dim Shown As String = "", Ticks As Integer
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If d Is Nothing Then Exit Sub
                               If TypeOf d IsNot Frm_PreviewSheet Then d.DialogResult = DialogResult.OK : Exit Sub
                               Dim p = CType(d, Frm_PreviewSheet)
                               Ticks += 1
                               ' The preview control keeps its drawn pages in the private
                               ' page_infos field, read by reflection because no public member
                               ' exposes them before they are shown.
                               Dim Pages As PreviewPageInfo() = GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(p.PrintPrevCtrl)
                               ' The tick waits while no pages are drawn, but only for 30 ticks
                               ' (about 4.5 s), after which it goes on anyway so the test cannot
                               ' hang.
                               If (Pages Is Nothing OrElse Pages.Length = 0) And Ticks < 30 Then Exit Sub   ' until the pages are drawn
                               p.Btn_DownToLast.PerformClick()
                               ' The page label is read after going to the last page; closing the
                               ' preview ends Menu_Preview's modal call so the assert can run.
                               Shown = p.Lab_MaxPages.Text : d.Close()
                           End Sub
        t.Start()
        OpenExample()
        StoreMarks("<marks_01p001J01>80808080808080808080", "<marks_01p002J01>60606060606060606060")
        Dim r = Project1.My.MyProject.Forms.Frm_RawMarkSheets
        r.Show()
        r.ComboSeq.SelectedIndex = r.ComboSeq.FindString("Seq01")
        r.Btn_SelectAll.PerformClick()
        r.Menu_Preview.PerformClick()
        t.Dispose()
        Assert.Equal("Page 2 of 2", Shown)
    End Sub

    <Fact>
    Public Sub RawSheetsCheckAllThenPrintPrintsTheTickedPilots()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            StoreMarks("<marks_01p001J01>80808080808080808080", "<marks_01p002J01>60606060606060606060")
            Dim r = Project1.My.MyProject.Forms.Frm_RawMarkSheets
            r.Show()
            r.ComboSeq.SelectedIndex = r.ComboSeq.FindString("Seq01")
            Dim Doc = Project1.My.MyProject.Forms.Frm_PilotMarkSheet.PrintDocument1
            Dim Pages As Integer = 0
            ' The handler counts PrintPage events, one for each page the print actually draws.
            AddHandler Doc.PrintPage, Sub() Pages += 1
            Doc.PrintController = New PreviewPrintController
            ' OK is reset because a value left by an earlier form could change how the print
            ' proceeds.
            OK = False                                               ' as an earlier form may leave it
            r.Btn_SelectAll.PerformClick()
            r.Menu_Print.PerformClick()
            Assert.Equal(2, Pages)
        End Using
    End Sub

    <Fact>
    Public Sub TheRawSheetsMarkAndTheProcessedSheetsLeaveOutADisqualifiedPilot()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            StoreMarks("<marks_01p001J01>80808080808080808080", "<marks_01p002J01>60606060606060606060")
            ' The disqualification value is a two-digit figure number followed by the reason, and
            ' setting FPS 1 for sequence 1 selects the processed sheets checked below.
            PutX("disqual01_p002", "04Low flying") : PutX("seq01_fps", "1") : SaveCtxFile()   ' processed sheets are FairPlay's
            Dim r = Project1.My.MyProject.Forms.Frm_RawMarkSheets
            r.Show()
            r.ComboSeq.SelectedIndex = r.ComboSeq.FindString("Seq01")
            ' The second row is pilot 2, whose name is marked as disqualified.
            Assert.EndsWith(" - Disq.", r.LstV_Pmark.Items(1).SubItems(1).Text)
            Dim p = Project1.My.MyProject.Forms.Frm_ProcMarkSheets
            p.Show()
            p.ComboSeq.SelectedIndex = 0
            ' The processed sheets list only pilot 001, leaving out the disqualified pilot 002.
            Assert.Equal({"001"}, p.LstV_Pmark.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ADisqualifiedPilotsSheetShowsAndSavesTheDisqualification()
        Using TestEnv.Answer(DialogResult.Yes)
            Dim Ctx = OpenExample()
            PutX("disqual01_p001", "03Low flying")                   ' as Frm_PilotDisqualify stores it
            Dim s = OpenSheet(1)
            Assert.True(s.Pnl_DisQual.Visible)
            TypeSheet(s, Keys.D8, Keys.I, Keys.D7)
            s.Ctx_Save.PerformClick()
            ' Saving the sheet writes a judge 00 line carrying D followed by the disqualification
            ' record.
            Assert.Contains("<marks_01p001J00>D03Low flying", File.ReadAllText(Ctx))
        End Using
    End Sub

    ' Disqualify a pilot: the entry boxes follow the lock of each sequence chosen in turn
    <Fact>
    Public Sub TheDisqualifyBoxesFollowTheLockOfTheSequenceChosen()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            PutX("seq02_lock", "Y")
            Dim f = Project1.My.MyProject.Forms.Frm_PilotDisqualify
            f.Show()
            ' OK is reset so a value left by earlier forms does not affect how the sequence choice
            ' is handled.
            OK = False                                               ' as the forms before it leave it
            f.ComboSeq.SelectedIndex = f.ComboSeq.FindString("Seq02")
            ' Sequence 2 is locked, so the reason box is disabled; choosing sequence 1 afterwards
            ' checks that it is enabled again, not left as it was.
            Assert.False(f.Txt_DisqualReason.Enabled)
            f.ComboSeq.SelectedIndex = f.ComboSeq.FindString("Seq01")
            Assert.True(f.Txt_DisqualReason.Enabled)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TheSheetsApprovalFlips()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim s = OpenSheet(1)
            s.ValidityToolStripMenuItem.PerformClick()
            Assert.True(s.Panel_Scoresheet.Visible)
            ' The button flips the approval, which starts as approved, so it becomes N and the
            ' label changes to match.
            s.Btn_SetValidity.PerformClick()
            Assert.Equal("N", GetX("scoreappr01_p001"))
            Assert.Contains("NOT Approved", s.Lab_Validity.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KeySettingsAreSavedIntoKeybdTxt()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim k = Project1.My.MyProject.Forms.Frm_KeyMarkSettings
            k.Show()
            k.Txt_85.Text = "K"
            k.Btn_Save.PerformClick()
            ' The key setting is saved as its key code padded to five characters: Keys.K is 75 in
            ' the Keys enumeration.
            Assert.Equal("75   ", Mid(File.ReadAllText(DirSupp & "/keybd.txt"), 86, 5))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingKeySettingsWithADuplicateKeyAndYesToSaveKeepsThemOpen()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            Dim k = Project1.My.MyProject.Forms.Frm_KeyMarkSettings
            k.Show()
            k.Txt_85.Text = k.Txt_80.Text                            ' 8.5 on the key of 8.0
            ' Answering Yes to save on closing runs the duplicate check, which stops the save and
            ' cancels the close, so the form stays visible.
            k.Close()                                                ' Yes to save: the duplicate stops the save
            Assert.True(k.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub APanelWithTheHalfTechDirectorNeedsNoScoringChiefJudgeOnIt()
        Using TestEnv.Answer(DialogResult.OK)
            OpenExample()
            ' The judges field is padded to 56 characters so the last entry starts at character
            ' 57; with FPS setting 4, this panel must still allow a sheet to be made.
            PutX("seq01_fps", "4") : PutX("seq01_judges", "02AJ03AJ".PadRight(56) & "50AZ") : SaveCtxFile()
            Dim p = Project1.My.MyProject.Forms.Frm_PilotToMark
            p.Show()
            p.ComboSeqGrp.SelectedIndex = p.ComboSeqGrp.FindString("Seq01")
            Assert.True(p.Btn_MakeSheet.Enabled)
        End Using
    End Sub

    ' Swap with no other pilot in the list does nothing
    <Fact>
    Public Sub SwapWithNoOtherPilotDoesNothing()
        Using TestEnv.Answer(DialogResult.Yes)
            OpenExample()
            ' With pilot 2 inactive, sequence 1 has no other pilot to swap with.
            PutX("pilot002_active", "N") : SaveCtxFile()             ' pilot 1 alone in sequence 1
            Project1.My.MyProject.Forms.Frm_PilotToMark.Show()
            OpenSheet(1)
            Dim w = Project1.My.MyProject.Forms.Frm_PilotMarksSwap
            w.Show()                                                 ' as the sheet's Swap Pilots opens it
            w.Btn_Swap.PerformClick()
            ' The Swap click does nothing and the dialog stays open.
            Assert.True(w.Visible)
        End Using
    End Sub

End Class
