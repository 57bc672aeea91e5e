' Sets up the sequence manager form and fills its sequence list from the contest data. Load reads
' the contest file and admin data, fills the level, report-header, sequence-name and K-type combo
' boxes, and fixes the sort column at 8 in Flags. It then has PopulateListViewSeq build one list
' row per sequence from the shared SeqDesc array, stopping and closing the form if a row has an
' unusable level. On Shown, CheckBadLevels looks up each row's class in LevelShort, tints
' unmatched rows and reports them, and DoTheLineColours turns each row's state into a code for
' ListViewLineColour. KeyDown sends shortcut keys to the preview, print, save and help actions.
Partial Public Class Frm_SequenceManager
    Inherits System.Windows.Forms.Form

    Private Sub Frm_SeqAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        LocateForm(Me, Xloc, 70, Yloc, 35)
        LoadCtxFile()
        ' The default report title is used whenever the admin_txtseqs setting is empty.
        RepNameDef = "Established Sequences Report"
        RepNameUsr = GetX("admin_txtseqs")
        If RepNameUsr = "" Then RepNameUsr = RepNameDef

        '--- Set form icons and title
        ImageList_AddLocks(ImageList_Lock)

        ' The window title names the current event, taken from NameEvent.
        Text = "  Sequences in " & NameEvent

        '--- Fetch the Contest Admin data
        GetAdminData()

        SeqData()
        ' Contest files from before year 14 show the IAC raw-mark label with the same text as the
        ' general raw-mark label.
        If ContFileYear < 14 Then ScRawMkIAC = ScRawMkAll

        '--- Add the Levels to the dropdown list
        ComboSeqLevel.Items.Clear()
        ' Only levels with a long name are added, so a gap in LevelLong means a combo index no
        ' longer matches the level number x.
        For x As Integer = 1 To 12
            If LevelLong(x) > "" Then ComboSeqLevel.Items.Add(LevelShort(x) & " - " & LevelLong(x))
        Next

        ' Leaves no level chosen, so the user must pick one.
        ComboSeqLevel.SelectedIndex = -1

        '--- Set the Combo box contents for Report Headers
        Combo_RepHdr.Items.Clear()
        ' The blank first entry lets the user choose no report header.
        Combo_RepHdr.Items.Add(" ")
        Combo_RepHdr.Items.Add("Fr/Known")
        Combo_RepHdr.Items.Add("Fr/Unkwn")
        Combo_RepHdr.Items.Add("F/Unk P2")
        Combo_RepHdr.Items.Add("F/Unk P3")
        Combo_RepHdr.Items.Add("F/Unk P4")
        Combo_RepHdr.Items.Add("F/Unk #1")
        Combo_RepHdr.Items.Add("F/Unk #2")
        Combo_RepHdr.Items.Add("F/Unk #3")
        Combo_RepHdr.Items.Add("4m Free")
        Combo_RepHdr.Items.Add("Unknown")
        Combo_RepHdr.Items.Add("Unkwn P2")
        Combo_RepHdr.Items.Add("Unkwn P4")
        Combo_RepHdr.Items.Add("Unkwn P5")
        Combo_RepHdr.Items.Add("Unkwn #1")
        Combo_RepHdr.Items.Add("Unkwn #2")
        Combo_RepHdr.Items.Add("Unkwn #3")
        Combo_RepHdr.Items.Add("Known")
        Combo_RepHdr.Items.Add("Known #1")
        Combo_RepHdr.Items.Add("Known #2")
        Combo_RepHdr.Items.Add("Free")
        Combo_RepHdr.Items.Add("Free #1")
        Combo_RepHdr.Items.Add("Free #2")
        Combo_RepHdr.Items.Add("Masters")
        Combo_RepHdr.Items.Add("Apprtcs")

        '--- Set the Combo box contents for Sequence Names
        Combo_SeqName.Items.Clear()
        ' The blank first entry lets the user choose no sequence name.
        Combo_SeqName.Items.Add(" ")
        Combo_SeqName.Items.Add("Programme 1: Free Known")
        Combo_SeqName.Items.Add("Programme 2: Free Unknown #1")
        Combo_SeqName.Items.Add("Programme 3: Free Unknown #2")
        Combo_SeqName.Items.Add("Programme 4: Free Unknown #3")
        Combo_SeqName.Items.Add("Programme 5: Final Freestyle")
        Combo_SeqName.Items.Add("Programme 2: 1st Unknown Compulsory")
        Combo_SeqName.Items.Add("Programme 3: Free Unknown")
        Combo_SeqName.Items.Add("Programme 4: 2nd Unknown Compulsory")
        Combo_SeqName.Items.Add("Programme 5: 3rd Unknown Compulsory")
        Combo_SeqName.Items.Add("Free Known Sequence")
        Combo_SeqName.Items.Add("Free Unknown Sequence")
        Combo_SeqName.Items.Add("Unknown Sequence")
        Combo_SeqName.Items.Add("1st Unknown Sequence")
        Combo_SeqName.Items.Add("2nd Unknown Sequence")
        Combo_SeqName.Items.Add("3rd Unknown Sequence")
        Combo_SeqName.Items.Add("Known Sequence")
        Combo_SeqName.Items.Add("1st Known Sequence")
        Combo_SeqName.Items.Add("2nd Known Sequence")
        Combo_SeqName.Items.Add("Free Sequence")
        Combo_SeqName.Items.Add("4-minute Freestyle Sequence")
        Combo_SeqName.Items.Add("Apprentices Sequence")
        Combo_SeqName.Items.Add("Masters Sequence")

        '--- Set the Combo box contents for the K1/K2/K3 field
        ComboK1K2K3.Items.Clear()
        ' Offers the K1, K2 and K3 type labels that PopulateListViewSeq shows in the type column.
        ComboK1K2K3.Items.Add(T1_Known)
        ComboK1K2K3.Items.Add(T1_Unknown)
        ComboK1K2K3.Items.Add(T1_4minFree)
        ComboK1K2K3.Items.Add(T2_FreeKnownP)
        ComboK1K2K3.Items.Add(T2_FreeKnownG)
        ComboK1K2K3.Items.Add(T2_FreeUnkP)
        ComboK1K2K3.Items.Add(T2_FreeUnkG)
        ComboK1K2K3.Items.Add(T2_FreeProg)
        ComboK1K2K3.Items.Add(T3_MixedKs)
        ComboK1K2K3.SelectedIndex = -1

        Chk_Active.CheckState = CheckState.Checked

        '--- Setup the data fields for entering a new seqence
        BtnClear_Click(sender, e)

        '--- Set the Scoring display, in case there are no saved sequences
        Dim SeqNum As Integer
        Dim TitleOne, FpscOne, ScrngType As String
        Dim SeqLock, SeqLvl, SeqActv, SeqHdre, ScType, FPS As String
        Dim ScTypci, ScTypcom As String
        Dim ScVisable, Scoring, ScStyle, Suffix As String
        SeqNum = 1
        ' Walks saved sequences by number until one has no title; for example SeqNum 3 builds the
        ' prefix "seq03_" and reads keys such as "seq03_title".
        Do While SeqNum > 0
            ScVisable = ""
            FpscOne = ""
            Suffix = "seq" & CStr(SeqNum).PadLeft(2, "0") & "_"
            TitleOne = GetX(Suffix & "title")
            If TitleOne > "" Then
                SeqLock = GetX(Suffix & "lock")
                SeqLvl = GetX(Suffix & "level")
                SeqActv = GetX(Suffix & "active")
                SeqHdre = GetX(Suffix & "rpthdr")
                ScTypci = GetX(Suffix & "kstyle")           'Only here for now to allow WinUp1
                ScTypcom = GetX(Suffix & "kmaxsame")        'Only here for now to allow WinUp1
                ScType = GetX(Suffix & "kmaxdiff")          'Only here for now to allow WinUp1
                ' A kmaxsame value takes priority over kmaxdiff.
                If ScTypcom > "" Then
                    ScVisable = ScTypcom
                Else
                    ScVisable = ScType
                End If
                ScStyle = GetX(Suffix & "hzstyle")
                FPS = GetX(Suffix & "fps")
                ' The fps code selects the scoring label; for code 3 the choice also depends on
                ' whether hzstyle is "I".
                Select Case FPS
                    Case "1"
                        FpscOne = ScFpScCJNs
                    Case "2"
                        FpscOne = ScFpScCJNs
                    Case "4"
                        FpscOne = ScFpScCJSs
                    Case "3"
                        If ScStyle = "I" Then
                            CalcType = ScRawMkIAC
                        Else
                            FpscOne = ScRawMkCIV
                        End If
                    Case Else
                        FpscOne = ScRawMkAll
                End Select
            Else
                Exit Do
            End If
            SeqNum += 1
        Loop

        '--- Set the Sort order for the sequences, stored in xFlags character 84
        LastColSorted = 8
        ' Column 8, shown with an up arrow, ascending.
        SortBy = 8
        UpOrDn = " ↑"
        SortAscend = True

        GetxFlags()
        ' Loads Flags, writes "8" into character 84 and saves it back, so DoFlagSettings and
        ' PopulateListViewSeq read column 8 as the sort column.
        Mid(Flags, 84, 1) = "8"
        PutxFlags()
        '--- Add values to the context menu for options
        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)
        '--- Populate the Sequences
        PopulateListViewSeq(sender, e)
        ' A row with too few cells means PopulateListViewSeq met a bad level and closed the form,
        ' so the rest of setup is skipped.
        If LastRowUnfinished() Then Exit Sub ' PopulateListViewSeq closed the form on it

        '--- Set flags and parameters for this form
        Slist = False
        Olist = False
        ' Cleared after the list is filled.
        SetIsUpdated(False)
        Btn_SeqAdd.Enabled = False              'Disc All
        Btn_Clear.Enabled = False               'Disc All
        Btn_EditSeq.Enabled = False             'Disc All
        Pan_MaxKinst1.Visible = False

        Rad_CJscoring.Checked = True            'Disc All
        Rad_FPSystem.Checked = True
        Rad_WUexclude.Checked = True

        Combo_SeqName.Focus()                   'Disc All
        Timer_DropList.Interval = 250         'Disc All
        Timer_LineSel.Interval = 2000          'Disc All

        ' Must follow the Flags write above, because DoFlagSettings reads the sort column back
        ' from character 84.
        DoFlagSettings()
        DoTheLineColours()
        SortSequences()
        Dim TempHght As Integer
        ' GetFormHeight returning 1 is treated as no saved height for this form.
        TempHght = GetFormHeight(Me.Name, 1)
        If TempHght <> 1 Then
            Me.Height = TempHght
        Else
            ' Default height grows by 17 per row; 20 sequences give 307 + 340 = 647, capped at 95%
            ' of the primary screen's working area.
            Me.Height = 307 + 17 * LstV_Seq.Items.Count
            If Me.Height > Screen.PrimaryScreen.WorkingArea.Height Then
                Me.Height = CInt(Screen.PrimaryScreen.WorkingArea.Height * 0.95)
            End If
        End If

        ' Added at the end of Load, after PopulateListViewSeq has set K1UpdateReqd for any K1
        ' sequence with no type.
        AddHandler Shown, AddressOf K1_LegacyNotice

    End Sub
    ''' <summary>
    ''' Rebuilds every list row from SeqDesc, one row per sequence numbered from 1, then sorts and
    ''' colours the rows.
    ''' </summary>
    Private Sub PopulateListViewSeq(ByVal sender As Object, ByVal e As EventArgs)

        Dim ShortTitle As String
        Dim items As ListViewItem  'for making and setting items in the LstV_
        Dim Lnum As Integer
        '--- Start of processing Seq LstV

        LstV_Seq.BeginUpdate()

        '--- Empty the LstViews if they are already populated
        If LstV_Seq.Items.Count > 0 Then
            ' The upper bound is evaluated once, so the loop removes exactly the original number
            ' of rows.
            For Lnum = 1 To LstV_Seq.Items.Count
                LstV_Seq.Items(0).Remove()                              'Each time we remove an Item, the others get shuffled up by 1
            Next
        End If

        ' Sequences are read from index 1 of the second dimension; if that dimension ends at 0, no
        ' rows are added.
        nseq = UBound(SeqDesc, 2)        'The number of sequences currently setup/saved

        If nseq > 0 Then
            For Lnum = 1 To nseq
                ' Image 2 marks an inactive sequence, image 1 an active one placed in the result
                ' table, and image 0 any other active one.
                If SeqDesc(1, Lnum) <> "Active" Then
                    items = LstV_Seq.Items.Add("", 2)                       'this is the ... in the image list 
                ElseIf SeqDesc(8, Lnum) = "Y" Then                          'Sequence has been placed in the printed table
                    items = LstV_Seq.Items.Add("", 1)                       'this is the V in the image list 
                Else
                    items = LstV_Seq.Items.Add("", 0)                       'this is the white in the image list 
                End If
                '--- SeqDesc  1  Seq Active
                '--- SeqDesc  2  Seq Lvl
                '--- SeqDesc  3  Locked - K1 / K2 / K3
                '--- SeqDesc  4  Heading for Reports
                '--- SeqDesc  8  P1 Result Table
                '--- SeqDesc 10  O Known/Unknown style manoeuvres

                '--- Class -----------------------------------------------
                ShortTitle = Strings.Left(SeqDesc(2, Lnum), 3)
                items.SubItems().Add(ShortTitle)

                '--- Active ----------------------------------------------
                '--- Title -----------------------------------------------
                items.SubItems().Add(Trim(SeqDesc(0, Lnum)))
                ' At this point the row has only three cells (its own text, class and title),
                ' which LastRowUnfinished later detects; the form closes without adding more rows.
                If Trim(ShortTitle) = "" Or ShortTitle = "???" Or Len(ShortTitle) < 3 Then      '??? Are detected by routine Calculate_Totals
                    Msg_Text = "Critical problem with Levels ..."
                    Msg_Text &= "¦The Level/Class for " & SeqDesc(0, Lnum) & " is not acceptable, and may have been changed."
                    Msg_Text &= "¦Please review your Levels and reset to an acceptable format!"
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "C"
                    ShowMessage(Me)
                    Me.Close()
                    Exit Sub
                End If
                ShortTitle = Strings.Left(SeqDesc(1, Lnum), 3)
                ' Only a status starting with "Act" shows "Yes", which DoTheLineColours then tests
                ' in cell 3.
                If ShortTitle = "Act" Then ShortTitle = "Yes" Else ShortTitle = "No"
                items.SubItems().Add(ShortTitle)

                '--- Active ----------------------------------------------
                '--- K1 Type ---------------------------------------------------
                items.SubItems().Add(Trim(SeqDesc(4, Lnum)))
                '--- K1 Title --------------------------------------------------
                Select Case SeqDesc(3, Lnum)
                    ' For K1, a blank type marks the sequence for update; a type other than the
                    ' four listed adds no cell, so later cells move one place left.
                    Case "K1"
                        If Trim(SeqDesc(10, Lnum)) = "" Then                '--- No K1/K2 Type defined - this sequence will need updating
                            items.SubItems().Add(K1_Oldstyle)
                            K1UpdateReqd = True
                        ElseIf SeqDesc(10, Lnum) = "Knwn" Then
                            items.SubItems().Add(K1_Known)
                        ElseIf SeqDesc(10, Lnum) = "Unkn" Then
                            items.SubItems().Add(K1_Unknown)
                        ElseIf SeqDesc(10, Lnum) = "4mFr" Then
                            items.SubItems().Add(K1_4minFree)
                        End If

                    Case "K2"
                        ' For K2, a blank or "F" in field 12 means a free programme, "K" a free
                        ' known and anything else a free unknown; field 13 blank or "P" then picks
                        ' the P label, otherwise the G label.
                        If SeqDesc(12, Lnum) = " " Or SeqDesc(12, Lnum) = "F" Then
                            items.SubItems().Add(K2_FreeProg)
                        ElseIf SeqDesc(12, Lnum) = "K" Then
                            If SeqDesc(13, Lnum) = " " Or SeqDesc(13, Lnum) = "P" Then
                                items.SubItems().Add(K2_FreeKnownP)
                            Else
                                items.SubItems().Add(K2_FreeKnownG)
                            End If
                        Else
                            If SeqDesc(13, Lnum) = " " Or SeqDesc(13, Lnum) = "P" Then
                                items.SubItems().Add(K2_FreeUnkP)
                            Else
                                items.SubItems().Add(K2_FreeUnkG)
                            End If
                        End If

                    Case "K3"
                        items.SubItems().Add(K3_MixedKs)

                    Case Else
                End Select

                '--- K1 Title --------------------------------------------------
                '--- Sequence Description/Name ---------------------------------
                items.SubItems().Add(Trim(SeqDesc(6, Lnum)))
                '--- Sequence Description/Name ---------------------------------
                '--- Scoring method --------------------------------------------
                Select Case SeqDesc(7, Lnum)
                    ' Scoring code 3 gives one general raw-mark label from contest year 17; before
                    ' that, field 11 "I" gives the IAC label, for example code 3, year 16, style
                    ' "I".
                    Case "1"
                        items.SubItems().Add(ScFpScCJNs)
                    Case "2"
                        items.SubItems().Add(ScFpNsCJSs)
                    Case "3"
                        If ContFileYear < 17 Then
                            Select Case SeqDesc(11, Lnum)
                                Case "I"
                                    items.SubItems().Add(ScRawMkIAC)
                                Case Else
                                    items.SubItems().Add(ScRawMkCIV)
                            End Select
                        Else
                            items.SubItems().Add(ScRawMkAll)
                        End If
                    ' Any code other than 1, 2 or 3, including blank, shows the ScFpScCJSs label.
                    Case Else
                        items.SubItems().Add(ScFpScCJSs)
                End Select
                '--- Scoring method --------------------------------------------

                '--- Sequence Number -------------------------------------------
                items.SubItems().Add("Seq" & Format(Lnum, "00"))
                '--- Sequence Number -------------------------------------------

                '--- WU Included -----------------------------------------------
                ShortTitle = GetX("seq" & CStr(Lnum).PadLeft(2, "0") & "_inclwu")
                If ShortTitle = "Y" Then
                    items.SubItems().Add("Include")
                Else
                    items.SubItems().Add("Exclude")
                End If
                '--- WU Included -----------------------------------------------

            Next
        End If
        LstV_Seq.EndUpdate()

        ' Sorting comes after all rows are added, and colouring after sorting, so the colours
        ' match the final row order.
        SortBy = Val(Mid(Flags, 84, 1))
        SortSequences()
        DoTheLineColours()

    End Sub

    ''' <summary>
    ''' Applies the print highlighter and sort column stored in Flags, then the theme colours.
    ''' </summary>
    Private Sub DoFlagSettings()
        ' Character 71 turns the highlighter off only when it is exactly "N"; any other value,
        ' blank included, leaves it on.
        If Mid(Flags, 71, 1) <> "N" Then
            Ctx_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            Ctx_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If

        '--- Fetch the Sort order for the sequences, set by Admin and stored in xFlags character 84
        Try
            SortBy = Val(Mid(Flags, 84, 1))
        Catch ex As Exception
            ' Column 1 is used if reading the sort column fails.
            SortBy = 1
        End Try

        '--- Set Colours according to Theme selected ------
        SetTheHeaderStripColours(Me)

    End Sub


    ''' <summary>
    ''' Sets IsUpdated to the given value.
    ''' </summary>
    Private Sub SetIsUpdated(ByVal TrueFalse As Boolean)
        Select Case TrueFalse
            Case True
                IsUpdated = True
            Case False
                IsUpdated = False
        End Select
    End Sub
    ' A row of fewer than 9 columns is one that PopulateListViewSeq stopped at
    Private Function LastRowUnfinished() As Boolean
        ' A complete row has 10 cells, or 9 when a K1 type adds no cell, while the row left by a
        ' level error has 3.
        Return LstV_Seq.Items.Count > 0 AndAlso LstV_Seq.Items(LstV_Seq.Items.Count - 1).SubItems.Count < 9
    End Function

    ''' <summary>
    ''' Runs once the form is shown, after Load has filled the list.
    ''' </summary>
    Private Sub CheckBadLevels() Handles Me.Shown
        If LastRowUnfinished() Then Exit Sub ' Load closed the form on it (Mono still raises Shown)
        Dim Lnum As Integer
        Dim BadLevels As String = ""
        Dim PoS, A As String

        ' Each row adds its own line to BadLevels if its class is not found.
        For Lnum = 0 To LstV_Seq.Items.Count - 1
            AddBadLevels(Lnum, BadLevels)
        Next
        If BadLevels > "" Then
            ' The length of BadLevels picks singular or plural wording for the message.
            If Len(BadLevels) < 25 Then
                PoS = " is "
                A = "the "
            Else
                PoS = "es are "
                A = "each "
            End If

            Msg_Text = "Problem with Classes..."
            Msg_Text &= "¦The following Class" & PoS & "not supported in your contest:¦ "
            Msg_Text &= "¦" & BadLevels & "¦ "
            Msg_Text &= "¦Please revise these Sequences to use an existing Class or Category,"
            Msg_Text &= "¦or edit / extend the list of Pilot Classes to include the missing data."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        End If
        ' Output and print are enabled only when at least one sequence row exists.
        If LstV_Seq.Items.Count = 0 Then
            Btn_Output.Enabled = False       'Disc
            Menu_Preview.Enabled = False
            Menu_Print.Enabled = False
        Else
            Btn_Output.Enabled = True
            Menu_Preview.Enabled = True
            Menu_Print.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Appends one message line to Badlevels for row n when its class is not in LevelShort, and
    ''' tints that row.
    ''' </summary>
    Private Sub AddBadLevels(ByVal n As Integer, ByRef Badlevels As String)
        Dim FoundInTable As Integer
        Dim TempStr As String
        Dim TempLev As String = Trim(LstV_Seq.Items(n).SubItems(1).Text)

        ' Needs an exact match against a trimmed short level name, the first three characters of
        ' the sequence's level.
        FoundInTable = Array.IndexOf(LevelShort, TempLev)
        If FoundInTable < 0 Then
            ' Cell 8 holds the "SeqNN" number; a one-character value is padded with extra spaces
            ' so the columns line up.
            TempStr = " " & LstV_Seq.Items(n).SubItems(8).Text
            If Len(TempStr) = 2 Then TempStr = "  " & TempStr
            ' Each entry ends with the ¦ separator that Msg_Text uses between its parts.
            Badlevels = Badlevels & "        Sequence " & TempStr & "   Class  " & TempLev & "¦ "
            LstV_Seq.Items.Item(n).BackColor = Color.MistyRose
        End If

    End Sub

    ''' <summary>
    ''' Gives each row a state code for ListViewLineColour: an active row gets "A", then "F" if its
    ''' scoring text starts with F or else "R", then "J" if AddBadLevels tinted it or else "N";
    ''' inactive rows get "NNNN".
    ''' </summary>
    Private Sub DoTheLineColours()
        Dim i As Integer
        Dim SSS As String
        For i = 0 To LstV_Seq.Items.Count - 1
            If LstV_Seq.Items(i).SubItems(3).Text = "Yes" Then
                SSS = "A"
                If LstV_Seq.Items(i).SubItems(7).Text.StartsWith("F") Then
                    SSS &= "F"
                Else
                    SSS &= "R"
                End If
                ' MistyRose is set only by AddBadLevels, so "J" appears only once that check has
                ' run on the row.
                If LstV_Seq.Items(i).BackColor = Color.MistyRose Then
                    SSS &= "J"
                Else
                    SSS &= "N"
                End If
            Else
                SSS = "NNNN"
            End If
            ListViewLineColour(LstV_Seq, i, SSS)
        Next
    End Sub

    ''' <summary>
    ''' Shortcut keys are turned into an action name by HandleKeyDownResponse; an unknown name does
    ''' nothing.
    ''' </summary>
    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview"
                Output_Preview_Click(sender, e)
            Case "Print"
                Output_Print_Click(sender, e)
            Case "Dialog"
                ' Passes the string "dialog" in place of the sender, so the print handler gets
                ' that string instead of a control.
                Output_Print_Click("dialog", e)
            Case "Save Stay"
                SaveDataToCtxFile(sender, e)
            Case "Help!"
                ShowHelpPage(Me.Name.ToString())
        End Select
    End Sub

End Class
