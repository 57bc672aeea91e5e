' Sets up the sequence image editor when it opens, and keeps its selection controls, flag string
' and image status in step as the user picks a sequence, pilot or free-unknown ident letter. Load
' reads the context file and fills the sequence combo. If there are no sequences it closes the
' form; otherwise it presets the texts, timers, working images and control states. Shown calls the
' selection handlers directly to display a first image, then starts a one-shot timer that clears
' the updated state and disables Save. Each selection handler sets the image titles, rebuilds the
' filename, updates WorkStarted and the status, and queues a repaint through Timer_ImgRefresh,
' which paints once and stops.
Partial Public Class Frm_SequenceImageEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: the context file and image list are built before the sequence combo is
    ''' filled. The flags, sequence data and new-picture variables are also set before ReSizeForm
    ''' places the controls.
    ''' </summary>
    Private Sub Frm_SeqImgEditor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Call LocateForm(Me, Xloc, 70, Yloc, 35)

        Call LoadCtxFile()
        Call MakeSeqImgList()                                                                       ' make a list for this program

        ' FillSeqGrpCombo leaves the number of sequences in nseq. With none, the form is closed
        ' inside Load, so it is never shown and none of the setup below runs.
        Call FillSeqGrpCombo(Me, ComboSeq, "", nseq, False)                  ' FillCombo as specified
        If nseq = 0 Then
            Me.Close()
            Exit Sub
        End If

        ' Stays False until the Shown event sets it, so code that checks it can tell start-up work
        ' from user activity.
        FormIsOpen = False

        ' allocate text variables
        RepNameDef = "DRARATIA Sequence Images stored for this contest"                                 ' like it says
        ' The contest's own report title, read through GetX. An empty result falls back to the
        ' default wording on the next line.
        RepNameUsr = GetX("admin_txtseqs")                                                          ' optional wording for this contest
        If RepNameUsr = "" Then RepNameUsr = RepNameDef                                             ' use this title insread

        ImgStat1 = "Grab a new Image, or select a Sequence, Pilot and F/U Seq Ident letter to display a stored one"
        ImgStat2 = "This is a NEW grabbed sequence image that has not yet been Saved"
        ImgStat3 = "To replace this stored image: Grab -> edit -> Save a new one."
        ImgStat4 = "This is a Library image that has not yet been Saved"

        ImgSrc1 = "This is a Stored Image"
        ImgSrc2 = "This is a Grabbed Image"
        ImgSrc3 = "This is a Library Image"
        ImgSrc4 = "This is a Copy / Pasted Image"
        ImgSrc5 = "This is a Windows Clipboard image"
        ImgSrc6 = "No Image stored ..."

        Rad_WindLeft.Checked = True                                                                 ' copied -> left edge
        Rad_WindRight.Checked = True                                                                ' pasted -> right edge

        ' Both refresh timers are used one shot: their Tick handlers stop the timer before
        ' working, so each Start produces a single deferred repaint about 100 ms later.
        Timer_ImgRefresh.Interval = 100
        Timer_ImgRefresh.Stop()

        Timer_TitleRefresh.Interval = 100
        Timer_TitleRefresh.Stop()

        Timer_FormOpen.Interval = 250                                                               ' opening the form
        Timer_FormOpen.Stop()

        ' Only the interval is set here; this timer is not started during Load.
        Timer_DropList.Interval = 250

        ' prepare ...start the image refresher
        Timer_ImgRefresh.Start()
        CurHand = False                                                                             ' magnifier cursor
        RefreshBG = True                                                                            ' use it ...

        PbxMouseDown = False
        ImageIsFromFile = False
        Call MakeSeqImgList()                                                                       ' lists all stored sequence images

        ' preset most settings in case user clicks 'Save' before Grabbing / Selecting anything
        Lab_Ident.Text = "Starting ..."
        ' ImgSrc6 doubles as the "no image" marker that the pilot and ident handlers compare
        ' against when deciding WorkStarted.
        HdrStrip_2.Text = ImgSrc6                                                                   ' image source is "None"
        Lab_CopiedFilename.Text = "(none)"                                                          ' copying source or dest

        ToolStrip_DeleteImage.Enabled = False
        Size_Zoom.Enabled = True                                                                    ' control image scaling / zoom
        Hscrollbar.Enabled = True                                                                   ' Horizontal image scroll
        Vscrollbar.Enabled = True                                                                   ' Vertical image scroll
        Menu_DeleteImage.Enabled = False                                                            ' over-write (delete) current image

        LibraryImage = False                                                                        ' suppress prompt to 'Save'
        CopiedImage = False                                                                         ' copy / paste a solo-sequence group image

        ' Image.FromFile keeps the gif file open for the life of WkgSeqImg. SeqImg is a separate
        ' Bitmap clone, so drawing on it leaves the loaded placeholder unchanged.
        WkgSeqImg = Image.FromFile(DirAppc & "/1x1-transparent.gif")                                ' 1x1 pixel  (stops flicker during loading)
        SeqImg = CType(WkgSeqImg.Clone, Bitmap)                                                     ' set as a bitmap working image

        ShowComboGroups = False                                                                     ' keep ident letter hidden

        JustGrabbed = False                                                                         ' image was 'just grabbed' from screen
        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)                                    ' define main pgm menu text & set Output Title text

        ' Sets the sort, highlighter, box-outline and verbosity controls from the saved flags
        ' before SeqData and the new-picture setup run.
        Call DoFlagSettings()                                                                       ' Getx flags , setup sort ordering , highlighter, box = etc.

        Call SeqData()                                                                              ' log sequence desc as in CMD,GPS,Font color etc
        Call SetUpNewPicVars()                                                                      ' Set up various items for a new picture

        Call MakeCursors()                                                                          ' make the hand cursors

        Lab_FreeImg.Visible = False                                                                 ' set to off to start
        Lab_FunkImg.Visible = False
        Pan_RePos.Visible = False

        WorkStarted = True                                                                          ' flag for the pre-loaded grid displayed diffs
        RefreshTitle = True                                                                         ' image direct from 'Grab'

        Minimising = False                                                                          ' required for control placement
        Call ShowFileMessage(1)                                                                     ' in case a previous image is left unsaved
        Call ReSizeForm()                                                                           ' set up the form and controls

        ' These stay disabled until a selection enables them. ComboSeq_SelectedIndexChanged turns
        ' them on for the "U", "K" and "F" sequence types when pilots or idents are available.
        Lab_Erase.Enabled = False                                                                   ' v4.4.8632.29335 untill a pre-stored image is loaded
        Btn_Undo.Enabled = False                                                                    ' v4.4.8643.20276 
        Btn_PasteImage.Enabled = False                                                              ' v4.4.8661.35469  totally disable 'Paste' and wind selectors
        Menu_PasteImage.Enabled = False                                                             ' v4.4.8661.35469     "    "    "     "    "     "     "
        Rad_WindLeft.Enabled = False                                                                ' until a sequence image is active                                 ' v4.6.8528.35734
        Rad_WindRight.Enabled = False                                                               ' do not forget the Undo button

    End Sub
    ''' <summary>
    ''' Setting SelectedIndex from code does not raise SelectionChangeCommitted, so the handlers are
    ''' called directly here to show the first image once the form is visible.
    ''' </summary>
    Private Sub Frm_SeqImgEditor_Shown(ByVal sender As Object, e As EventArgs) Handles Me.Shown
        FormIsOpen = True

        ' The pilot combo is reset to its first pilot only when it has items and a current
        ' selection. Otherwise the sequence handler rebuilds the pilot and ident combos for the
        ' selected sequence.
        If ComboPilotName.Items.Count > 0 And ComboPilotName.SelectedIndex >= 0 Then
            ComboPilotName.SelectedIndex = 0
            Call ComboPilotName_SelectedIndexChanged(sender, e)                                     ' display the image
        Else
            Call ComboSeq_SelectedIndexChanged(sender, e)                                           ' (added v5.2.8629.17520)
        End If

        ' The 250 ms delay lets the selection handlers and their queued repaint finish before
        ' Timer_FormOpen_Tick clears the updated state.
        Timer_FormOpen.Start()                                                                      ' CANT leave the form up without refreshing !!   ' v5.2.8629.17520
    End Sub

    ''' <summary>
    ''' Runs once after opening. It turns the Save controls enabled by the selection handlers off
    ''' again and resets the updated state, so an image shown at start-up is not treated as unsaved
    ''' work.
    ''' </summary>
    Private Sub Timer_FormOpen_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_FormOpen.Tick
        ' process whatever happens immediatey after form opens

        Timer_FormOpen.Stop()
        SetIsUpdated(False)                                                                         ' makes sure the module level flag values match

        Menu_Save.Enabled = False                                                                   ' locks in
        Btn_Save.Enabled = False
        Ctx_Save.Enabled = False
    End Sub


    ''' <summary>
    ''' Maps single characters of the saved Flags string onto controls: position 11 picks the sort
    ''' order, 71 the print highlighter, 95 the box outline and 87 the verbosity option. It then
    ''' writes the string back with PutxFlags.
    ''' </summary>
    Private Sub DoFlagSettings()
        GetxFlags()

        ' set up sort order
        If Mid(Flags, 11, 1) = "N" Then
            Rad_SortPnum.Checked = True                                                             ' sort in pilot# order
        ElseIf Mid(Flags, 11, 1) = "n" Then
            Rad_SortNat.Checked = True                                                              ' sort in order of nationality
        Else
            Rad_SortPname.Checked = True                                                            ' sort alphbetically (by letter)
        End If

        ' Only "Y" turns the print highlighter on; PrintBG carries the same choice into printing.
        If Mid(Flags, 71, 1) = "Y" Then
            ToolStrip_Highlight.Text = "Print highlighter On - click for Off"
            Menu_Highlight.Text = "Print highlighter On - click for Off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            ToolStrip_Highlight.Text = "Print highlighter Off - click for On"
            Menu_Highlight.Text = "Print highlighter Off - click for On"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If

        ' Any character other than "N" counts as on and is normalised to "Y". For example, a blank
        ' at position 95 becomes "Y" and is saved that way by PutxFlags.
        If Mid(Flags, 95, 1) <> "N" Then                                                            ' N=off
            Menu_BoxOutline.Text = "Box-outline printed sequence images - On"
            Menu_BoxOutline.CheckState = CheckState.Checked
            ToolStrip_BoxOutline.Text = "Box-outline printed sequence images - On"
            Mid(Flags, 95, 1) = "Y"
        Else
            Menu_BoxOutline.Text = "Box-outline printed sequence images - Off"
            Menu_BoxOutline.CheckState = CheckState.Unchecked
            ToolStrip_BoxOutline.Text = "Box-outline printed sequence images - Off"
            Mid(Flags, 95, 1) = "N"
        End If

        ' "N" and "L" select the number or level wording; any other character, including a blank,
        ' falls back to the title option.
        Select Case Mid(Flags, 87, 1) ' verbosity option
            Case "N" : Rad_Number.Checked = True
            Case "L" : Rad_Level.Checked = True
            Case Else : Rad_Title.Checked = True
        End Select

        PutxFlags()                                                                                 ' flags set up - save em
        SetTheHeaderStripColours(Me)                                                                ' set up controls back and fore colour

    End Sub
    ''' <summary>
    ''' Stops itself first, so a single Start of Timer_ImgRefresh yields exactly one PaintPicture
    ''' call.
    ''' </summary>
    Private Sub PaintThePicture(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_ImgRefresh.Tick
        Timer_ImgRefresh.Stop()                                                                     ' stop the timer
        PaintPicture()
    End Sub
    ''' <summary>
    ''' Same one-shot pattern for the title: WriteTitle runs once per Start of Timer_TitleRefresh.
    ''' </summary>
    Private Sub PaintTheHeader() Handles Timer_TitleRefresh.Tick
        Timer_TitleRefresh.Stop()                                                                   ' stop the timer
        WriteTitle()
    End Sub

#Region "Selecting Pilot, FUirden Seq or Title"
    ''' <summary>
    ''' Handles both a user selection and the direct call from Shown. It resets the grab, paste and
    ''' library state, then configures the pilot and ident combos and the editing controls according
    ''' to the sequence type.
    ''' </summary>
    Private Sub ComboSeq_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboSeq.SelectionChangeCommitted
        Dim ty As String

        If ComboSeq.Items.Count = 0 Then Exit Sub
        Lab_FreeImg.Visible = False
        ' Characters 4 and 5 of the trimmed item give the sequence number; Val yields 0 when they
        ' are not digits.
        tx = Trim(ComboSeq.SelectedItem.ToString)
        SeqNum = CInt(Val(Mid(tx, 4, 2)))                                                           ' flags with letter A-Z
        Call GetxFlags()
        ' The sequence number is kept in the flags as one character offset by 31, e.g. SeqNum 5 is
        ' stored as Chr(36), and is saved at once with PutxFlags.
        Mid(Flags, 12, 1) = Chr(SeqNum + 31)
        Call PutxFlags()
        ' Takes everything from character 12 onward; for a 20-character item that is 20 - 11 = 9
        ' characters.
        ImgTitle1 = Trim(Mid(tx, 12, Len(tx) - 11))                                                 ' remove number and just get text

        WorkStarted = False
        RefreshTitle = True                                                                         ' v4.2.8243.26855 - fix for Snr / judge composite images
        Lab_SeqStyle.Text = SeqTypeText(SeqNum)
        Btn_GrabNew.Enabled = True
        LibraryImage = False
        JustPasted = False
        JustGrabbed = False

        ' The last character of descriptor row 3 decides this branch. A value of 1 or 3 means the
        ' image belongs to all pilots, so both the pilot and ident combos are cleared and
        ' disabled.
        K123 = CInt(Strings.Right(SeqDesc(3, SeqNum), 1))
        If K123 = 1 Or K123 = 3 Then                                                                ' VdFc6 or judges composite
            ComboPilotName.Enabled = False
            ComboPilotName.SelectedIndex = -1
            ComboFUident.Items.Clear()
            ComboFUident.Enabled = False
            ComboFUident.SelectedIndex = -1
            ImgTitle2 = "All pilots"
        Else
            ' Row 12 of the sequence descriptor selects the layout. A value not listed in this
            ' Select leaves the combos and buttons as they were.
            ty = SeqDesc(12, SeqNum)                                                                ' Sequence type ... DRARATIA naming convention)
            Select Case ty
                Case ""
                    ComboPilotName.Enabled = False
                    ComboPilotName.SelectedIndex = -1
                    ComboFUident.Items.Clear()
                    ComboFUident.Enabled = False
                    ComboFUident.SelectedIndex = -1
                    ImgTitle2 = "All pilots"

                Case "U"
                    ComboPilotName.Items.Clear()
                    ComboPilotName.Enabled = False
                    ComboPilotName.SelectedIndex = -1
                    ' Free-unknown sequences have no pilot. The ident combo is built and its first
                    ' letter selected, which does not raise its SelectionChangeCommitted handler.
                    Call MakeFUidentCombo()
                    ComboFUident.SelectedIndex = 0
                    ComboFUident.Enabled = True
                    Btn_Save.Enabled = True
                    Menu_Save.Enabled = True
                    Ctx_Save.Enabled = True
                    Rad_WindRight.Enabled = True
                    Rad_WindLeft.Enabled = True
                    Lab_Erase.Enabled = True
                    Btn_Undo.Enabled = True
                    Btn_ClearGrab.Enabled = True

                Case "K"
                    ' FillPilotCombo decides whether any pilot is registered. With none, a single
                    ' message item is shown and every editing and grab control is disabled, so
                    ' nothing can be saved without a pilot.
                    Call FillPilotCombo()
                    If ComboPilotName.Items.Count > 0 Then
                        ComboPilotName.Enabled = True
                        ComboPilotName.SelectedIndex = 0
                        ComboFUident.Items.Clear()
                        ComboFUident.Enabled = False
                        ComboFUident.SelectedIndex = -1
                        Btn_Save.Enabled = True
                        Menu_Save.Enabled = True
                        Ctx_Save.Enabled = True
                        Rad_WindRight.Enabled = True
                        Rad_WindLeft.Enabled = True
                        Lab_Erase.Enabled = True
                        Btn_Undo.Enabled = True
                        Btn_ClearGrab.Enabled = True
                        Call MakeFUidentCombo()
                    Else
                        ComboPilotName.Items.Clear()
                        ' The message item is selected only for display; the combo is disabled, so
                        ' the pilot handler cannot run on it.
                        ComboPilotName.Items.Add(" No Pilots are registered for this Level")
                        ComboPilotName.SelectedIndex = 0
                        ComboPilotName.Enabled = False
                        ComboFUident.Items.Clear()
                        ComboFUident.Enabled = False
                        ComboFUident.SelectedIndex = -1
                        Btn_Save.Enabled = False
                        Menu_Save.Enabled = False
                        Ctx_Save.Enabled = False
                        Rad_WindRight.Enabled = False
                        Rad_WindLeft.Enabled = False
                        Lab_Erase.Enabled = False
                        Btn_Undo.Enabled = False
                        Btn_ClearGrab.Enabled = False
                        Btn_GrabNew.Enabled = False
                    End If

                Case "F"
                    ' Same handling as "K", except that the stored image list is rebuilt
                    ' afterwards.
                    Call FillPilotCombo()
                    If ComboPilotName.Items.Count > 0 Then
                        ComboPilotName.Enabled = True
                        ComboPilotName.SelectedIndex = 0
                        ComboFUident.Items.Clear()
                        ComboFUident.Enabled = False
                        ComboFUident.SelectedIndex = -1
                        Btn_Save.Enabled = True
                        Menu_Save.Enabled = True
                        Ctx_Save.Enabled = True
                        Rad_WindRight.Enabled = True
                        Rad_WindLeft.Enabled = True
                        Lab_Erase.Enabled = True
                        Btn_Undo.Enabled = True
                        Btn_ClearGrab.Enabled = True
                        Call MakeFUidentCombo()
                    Else
                        ComboPilotName.Items.Clear()
                        ComboPilotName.Items.Add(" No Pilots are registered for this Level")
                        ComboPilotName.SelectedIndex = 0
                        ComboPilotName.Enabled = False
                        ComboFUident.Items.Clear()
                        ComboFUident.Enabled = False
                        ComboFUident.SelectedIndex = -1
                        Btn_Save.Enabled = False
                        Menu_Save.Enabled = False
                        Ctx_Save.Enabled = False
                        Rad_WindRight.Enabled = False                                                       ' v4.4.8661.35469       
                        Rad_WindLeft.Enabled = False                                                        ' v4.4.8661.35469       
                        Lab_Erase.Enabled = False
                        Btn_Undo.Enabled = False
                        Btn_ClearGrab.Enabled = False
                        Btn_GrabNew.Enabled = False
                    End If
                    MakeSeqImgList()

            End Select

        End If
        MakeFilename()                                                                              ' seq ident letter, pilot name and t&die
        SetImageStatus()
        MakeFilename()                                                                              ' v4.2.8235.29211 for missing ImgTitle2

        ' Runs after the per-type settings above, so any control it sets overrides them.
        SetUpEnables(False)

    End Sub

    ''' <summary>
    ''' Builds the image title from the chosen pilot and rebuilds the filename. Work is marked as
    ''' started only when a stored image exists for that pilot.
    ''' </summary>
    Private Sub ComboPilotName_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboPilotName.SelectionChangeCommitted
        WorkStarted = False
        If ComboPilotName.SelectedIndex < 0 Then Exit Sub                                                       ' v4.4.8643.20276

        tx = ComboPilotName.SelectedItem.ToString
        ' Drops the first four characters of the item and keeps up to 30 more, trimmed.
        ImgTitle2 = Trim(Mid(tx, 5, 30))                                                                        ' v4.4.8643.20276
        MakeFilename()                                                                                          ' v4.2.8235.29211 for missing ImgTitle2
        ' Lab_Ident.Text holds the filename set by MakeFilename. WorkStarted becomes True only if
        ' that file exists in DirSeqs and the source header is not the "No Image stored" text.
        If My.Computer.FileSystem.FileExists(DirSeqs & "/" & Lab_Ident.Text) = False _
        Or HdrStrip_2.Text = ImgSrc6 Then
            WorkStarted = False
        Else
            WorkStarted = True
        End If

        SetImageStatus()

        ' Set before the timer starts, so the deferred PaintPicture redraws the background using
        ' the flags set above.
        RefreshBG = True                                                                                        ' v4.6.8462.37034 - force a repaint with the good flags !!!
        Timer_ImgRefresh.Start()
    End Sub

    ''' <summary>
    ''' Handles a new free-unknown ident letter. It clears the grab, paste and library states so the
    ''' library checks start fresh, then builds the title and filename from the letter.
    ''' </summary>
    Private Sub ComboFUident_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboFUident.SelectionChangeCommitted
        WorkStarted = False

        If ComboFUident.SelectedIndex < 0 Then Exit Sub                                                       ' v4.4.8643.20276
        JustGrabbed = False                                                                                     ' reset library tests
        JustPasted = False
        LibraryImage = False

        tx = ComboFUident.SelectedItem.ToString
        ' Stripping the " ≡" marker leaves the ident letter as the last character, e.g. "Ident B
        ' ≡" gives "Free Unknown B".
        tx = tx.Replace(" ≡", "")
        ImgTitle2 = "Free Unknown " & Strings.Right(tx, 1)                                                              ' v4.4.8643.20276 - just copy the ident letter part of the string
        ' This first result is replaced by the test after MakeFilename, which also requires the
        ' stored file to exist.
        If HdrStrip_2.Text = ImgSrc6 _
           Then                                                                                                 ' set pre-selected status
            WorkStarted = False
        Else
            WorkStarted = True
        End If

        MakeFilename()                                                                                          ' v4.2.8235.29211 for missing ImgTitle2
        If My.Computer.FileSystem.FileExists(DirSeqs & "/" & Lab_Ident.Text) = False Then
            WorkStarted = False
        ElseIf HdrStrip_2.Text = ImgSrc6 Then
            WorkStarted = False
        Else
            WorkStarted = True
        End If

        SetImageStatus()

        RefreshBG = True                                                                                        ' v4.6.8462.37034 - force a repaint with the good flags !!!
        Timer_ImgRefresh.Start()

    End Sub


#End Region

End Class
