Partial Public Class Frm_FO_CreateAll
    Inherits System.Windows.Forms.Form

    Private Sub NUD_SepPilots_ValueChanged(sender As Object, e As EventArgs)

        ' With multi-pilot on, the button shows the current separation value. Otherwise it shows
        ' OFF.
        If Chk_MultiPilot.Checked = True Then
            Btn_Randomise.Text = " Randomise F/O  " & vbCrLf &
                                 "with separation = " & NUD_SepPilots.Value
            Exit Sub
        End If

        Btn_Randomise.Text = " Randomise F/O  " & vbCrLf &
                              "with separation OFF"

    End Sub

    Private Sub Frm_FO_MultiSeqOrderCreate_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        'Keep the bottom panel below the list when the form is resized

        Panel_BtmOfForm.Location = New Point(5, Me.Height - 105)
        LstV_FlyOrd.Height = Me.Height - 236

        ' The height is saved only after load, so resizes during set-up are not stored.
        If FormIsLoaded = True Then PutFormHeight(Me.Name, Me.Height)
    End Sub

    'Keep all Pilots
    Private Sub Menu_AddAllCutPilots_Click(sender As Object, e As EventArgs) Handles Menu_AddAllCutPilots.Click, ToolStrip_AddAllCutPilots.Click

        'Here, the user will want to quickly restore a previously Cut pilot result back to a normal position
        'in the Fly Order. This resets the whole Fly order.

        'We need to set all cut pilots to Selected, renumber and then Cancel the selection
        Dim Ctr As Integer
        Dim Tag As String

        ' Indicate on msg, whether Seq or Group
        If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
            Tag = "Seq"
        Else
            Tag = "Grp"
        End If


        ' Grey text is what marks a pilot as Cut (set in CutAllPilots), so changing that colour
        ' stops this restore finding them.
        For Ctr = 0 To LstV_FlyOrd.Items.Count - 1

            'Set any pilots that are listed as 'Cut' to 'selected'
            If LstV_FlyOrd.Items(Ctr).ForeColor = Color.Gray Then LstV_FlyOrd.Items(Ctr).Selected = True
        Next

        'Now re-number all the selected pilots
        ReRankAll()

        'And now reset all of them to unselected - call the CancelBtn code
        Btn_Deselect_Click(sender, e)

        'Message for multi-pilot sequence
        Check_MultiDat(sender, e)
        ShowInitialFoMsg(Tag)

        SetUpdated(True)

    End Sub

    'Rank ALL Pilots - this is a useful tool for creating a whole barge of pilots into a new order
    Private Sub Menu_RebuildConsecutive_Click(sender As Object, e As EventArgs) Handles Menu_RebuildConsecutive.Click, ToolStripMenuItem2.Click

        'We need to select ALL ranked pilots and then rank them in sequence.
        Dim Ctr As Integer

        For Ctr = 0 To LstV_FlyOrd.Items.Count - 1

            'Select only the pilots that have a numeric position
            If IsNumeric(LstV_FlyOrd.Items(Ctr).SubItems(0).Text) = False Then
                LstV_FlyOrd.Items(Ctr).Selected = False

            Else
                LstV_FlyOrd.Items(Ctr).Selected = True

            End If

        Next

        'Now re-number all the selected pilots
        ReRankAll()

        'And now reset all of them to unselected - call the CancelBtn code
        Btn_Deselect_Click(sender, e)
        SetUpdated(True)

    End Sub

    'Cut all pilots
    Private Sub Menu_CutAllPilots_Click(sender As Object, e As EventArgs) Handles Menu_CutAllPilots.Click, ToolStrip_CutAllPilots.Click

        Dim SeqType As String = Strings.Left(ComboSeq.SelectedItem.ToString, 1)

        Msg_Text = "Cut all Pilots from this Flying Order ..."
        Msg_Text &= "¦This will make a Copy of the existing Flying Order, then set the"
        Msg_Text &= "¦status of all Pilots to 'Cut'. You can still Paste back the original"
        Msg_Text &= "¦Flying Order prior to Copying another one or closing the form."
        Msg_Text &= "¦¦Note that 'Cut' Pilots cannot have marks entered - you will need"
        Msg_Text &= "¦to use the buttons or menu items on the form to select and rank"
        Msg_Text &= "¦some Pilots before they can be marked."


        Msg_BtnTxt = "Set all Pilots to 'Cut'¦Cancel"
        Msg_BtnDlg = "YN" : Msg_Type = "E"

        ' Only the "Y" button goes on to cut the pilots.
        If CStr(ShowMessage(Me)) <> "Y" Then Exit Sub

        CutAllPilots(sender, e)
    End Sub

    Private Sub Menu_DeleteThisFO_Click(sender As Object, e As EventArgs) Handles Menu_DeleteThisFO.Click, ToolStrip_DeleteThisFO.Click

        'Ask if you want to delete the current F/O ... 

        Msg_Text = "Delete this Flying Order ..."
        Msg_Text &= "¦This will make a Copy of the existing Flying Order, then completely"
        Msg_Text &= "¦delete it from the file.¦"
        Msg_Text &= "¦You can still Paste back the deleted Flying Order prior to Copying"
        Msg_Text &= "¦another one or closing the form."


        Msg_BtnTxt = "Delete the Flying Order¦Cancel"
        Msg_BtnDlg = "YN" : Msg_Type = "C"

        If CStr(ShowMessage(Me)) <> "Y" Then Exit Sub

        'Copy the F/O which the user has selected
        Menu_CopyThisFO.PerformClick()

        Dim Sg As String
        Dim Tag As String

        ' Only the first three characters decide the type. "seq" is a sequence and anything else
        ' is treated as a group.
        Sg = LCase(Mid(ComboSeq.SelectedItem.ToString, 1, 3))

        Tag = LCase(Mid(ComboSeq.SelectedItem.ToString, 1, 3))

        Select Case Tag
            Case "seq"
                ' Characters 4-5 of the item are the number. For example, "Seq05" clears
                ' "seq05_flyorder".
                Sg = "seq" & Mid(ComboSeq.SelectedItem.ToString, 4, 2) & "_flyorder"

                PutX(Sg, "")

            Case Else

                Sg = "group" & Mid(ComboSeq.SelectedItem.ToString, 4, 2) & "_flyorder"

                PutX(Sg, "")
                ' A group also keeps a fly-level key, which is cleared along with its order.
                Sg = "group" & Mid(ComboSeq.SelectedItem.ToString, 4, 2) & "_flylevel"
                PutX(Sg, "")

        End Select


        'Save the CTX file
        SaveCtxFile()

        'Should refresh the form and delete this F/O
        PopulateForm(sender, e)

    End Sub

    Private Sub CutAllPilots(sender As Object, e As EventArgs)

        'We need to select ALL pilots and then make them 'CUT'
        Dim Ctr As Integer
        Dim Tag As String

        ' Indicate on msg, whether Seq or Group
        If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
            Tag = "Seq"
        Else
            Tag = "Grp"
        End If

        'Make a copy of the current F/O 
        Btn_Copy_Click(sender, e)

        For Ctr = 0 To LstV_FlyOrd.Items.Count - 1

            ' Every item is cut, including those already cut.
            LstV_FlyOrd.Items(Ctr).Text = "Cut"
            LstV_FlyOrd.Items(Ctr).ForeColor = Color.Gray
            LstV_FlyOrd.Items(Ctr).Font = Btn_VerDiscard.Font
            LstV_FlyOrd.Items(Ctr).BackColor = SeqGrpColour


        Next
        'And now get rid of the info msg
        Frm_MsgBox.Close()

        'Only applies to a multi-pilot sequence
        Check_MultiDat(sender, e)
        ShowInitialFoMsg(Tag)

        'And now reset all of them to unselected - call the CancelBtn code
        Btn_Deselect_Click(sender, e)

        'Save this F/O now
        SaveFlyOrder(sender, e)

        SetUpdated(True)

    End Sub

    Private Sub Menu_Margins_Click(sender As Object, e As EventArgs) Handles Menu_Margin.Click, ToolStrip_PrintPageSizeAndMargins.Click

        Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs)

    End Sub

    Private Sub Menu_Defaults_Click(sender As Object, e As EventArgs) Handles Menu_Defaults.Click, ToolStrip_UserOptions.Click

        'Set the contest Defaults
        Frm_UserSettings.ShowDialog()
        SetTheHeaderStripColours(Me)

    End Sub

    Private Sub Menu_Logo_Click(sender As Object, e As EventArgs) Handles Menu_Logo.Click, ToolStrip_Logo.Click
        Frm_LogoControl.ShowDialog()

    End Sub

    Private Sub Menu_InclCutPilots_Click(sender As Object, e As EventArgs) Handles Menu_InclCutPilots.Click, ToolStrip_InclCutPilots.Click

        'Allow 'Cut' Pilots to be included in results - Includes Pilot in .CTX -
        'but will cause an error if NOT FLAGGED.
        GetxFlags()
        ' Flag 67 toggles so that "N" becomes "Y" and any other value, blank included, becomes
        ' "N".
        If Mid$(Flags, 67, 1) <> "N" Then Mid$(Flags, 67, 1) = "N" Else Mid$(Flags, 67, 1) = "Y"
        PutxFlags()
        DoFlagSettings(sender, e)

    End Sub

    Private Sub Menu_Flags_Click(sender As Object, e As EventArgs) Handles Menu_Flags.Click, ToolStrip_Flags.Click

        NatFlag_OnOrOff()
        SaveCtxFile()
        DoFlagSettings(sender, e)

    End Sub

    Private Sub Menu_Highlight_Click(sender As Object, e As EventArgs) Handles Menu_Highlight.Click, ToolStrip_Highlight.Click

        'Turn the highlighter on or off

        Highlighter_Setting()
        DoFlagSettings(sender, e)

    End Sub

    Private Sub Menu_InclWUpilots_Click(sender As Object, e As EventArgs) Handles Menu_InclWUpilots.Click
        Dim seqstr As String

        'Toggle the warm-up pilot setting
        InclWu = CStr(GetSeqWuPStatus(CStr(SequenceNumber).PadLeft(2, "0"c)))

        seqstr = InclWu

        Select Case seqstr
            Case "Y"
                InclWu = "N"
                Menu_InclWUpilots.Text = "Warm-Up pilots are Excluded from Results - click to Include"
                Menu_InclWUpilots.Checked = False

            ' Any stored value other than "Y", blank included, is treated as excluded and switches
            ' to included.
            Case Else
                InclWu = "Y"
                Menu_InclWUpilots.Text = "Warm-Up pilots are Included in Results - click to Exclude"
                Menu_InclWUpilots.Checked = True

        End Select

        'The most recently opened sequence: SequenceNumber
        PutSeqWuPstatus(CStr(SequenceNumber).PadLeft(2, "0"c), InclWu)

    End Sub

    Private Sub Menu_SetVersion_Click(sender As Object, e As EventArgs) Handles Lab_Version.Click, ToolStrip_SetVersion.Click, Menu_SetVersion.Click

        Get_FOversionNumber()

        Pan_Version.Visible = True
        Pan_Version.Enabled = True

        SetFoVersion()
        Lab_VerCurrent.Text = "Current version: " & FOverNo
        Lab_VerCurrent.Refresh()

        'Set the numeric Up down to the current version
        UpDn_NewVer.Value = FOverNo

    End Sub

    Private Function Get_FOversionNumber() As Integer
        Dim Sq As String
        Dim Tag As String
        Dim SeqNo As Integer

        'NB for Sequences a FO version is an additional FO version of the Seq for that round. BUT
        'Scoring groups contain F/O and F/O's in different rounds in the same and different versions.

        'Get the version number for the F/O
        'INFO= seq01FOversion = 0
        'group01FOversion =0 this is total number rounds for the spaghetti chart arrangement

        Sq = Strings.Left(ComboSeq.SelectedItem.ToString, 5)
        ' Characters 4-5 of the item hold the number. For example, "Seq07" gives 7, which is
        ' padded back to "07" for the key.
        SeqNo = Val(Mid$(Sq, 4, 2))

        ' Indicate on msg, whether Seq or Group
        If Sq.StartsWith("S") Then
            Tag = GetX("seq" & CStr(SeqNo).PadLeft(2, "0"c) & "_foversion")
        Else
            Tag = GetX("group" & CStr(SeqNo).PadLeft(2, "0"c) & "_foversion")
        End If

        'Get the type of version we are looking at
        '------------------------------------------
        If Tag > "" Then
            'We need to show the F/O Version
            FOverNo = CInt(Tag)

        Else
            'F/O version tag is empty so do NOT display the current F/O Version !
            FOverNo = 0

        End If

        Return FOverNo

    End Function

    Private Sub Btn_VerDiscard_Click(sender As Object, e As EventArgs) Handles Btn_VerDiscard.Click

        'Discard any changes that were made just now !!
        Pan_Version.Visible = False

    End Sub


    Private Sub Btn_VerSave_Click(sender As Object, e As EventArgs) Handles Btn_VerSave.Click

        ' CInt rounds the NumericUpDown's Decimal value to a whole number.
        Dim NewVersionNumber As Integer = CInt(UpDn_NewVer.Value)
        Dim s As String
        Dim Sq As String

        'Get the F/O ID (Version) etc
        '----------------------------
        'Get the sequence/group ready to modify the version number accordingly
        Sq = Strings.Left(ComboSeq.SelectedItem.ToString, 5)

        ' Version numbers map to letters by adding 64, so 1 gives "A" and 26 gives "Z"; 0 gives
        ' "@".
        FOverChr = Chr(CInt(UpDn_NewVer.Value + 64))
        ' Any character outside ">" to "Z" is replaced by "@", which counts as version 0 in the
        ' check below.
        If FOverChr < ">" Or FOverChr > "Z" Then FOverChr = "@"

        ' Ask before saving a number that is not above the current version or is past 26. For
        ' example, with FOverNo = 3, entering 2 gives Asc("B") - 64 = 2, so the prompt appears.
        If Asc(FOverChr) - 64 <= FOverNo Or NewVersionNumber > 26 Then
            Msg_Text = "Version number ... ?" &
                "¦Are you sure that this number is correct?" &
                "¦Click a button below to continue."
            Msg_BtnTxt = "Try again¦Accept¦Cancel"
            Msg_BtnDlg = "YOC" : Msg_Type = "I"

            s = CStr(ShowMessage(Me))
            ' The buttons map by position: "Y" is Try again (the panel stays open), "O" is Accept
            ' (the save goes ahead) and "C" is Cancel (the panel closes).
            Select Case s
                Case "C"
                    Pan_Version.Visible = False
                    Pan_Version.Enabled = False
                    Exit Sub

                Case "Y"
                    Exit Sub

            End Select

        End If

        'Get the category Seq or Group
        Select Case Strings.Left(Sq, 1)
            Case "S"
                ' Sq is the first five characters of the item, so Right(Sq, 2) is the two-digit
                ' number. For example, "Seq03" writes "seq03_foversion", the same key that
                ' Get_FOversionNumber reads.
                PutX("seq" & Strings.Right(Sq, 2) & "_foversion", CStr(NewVersionNumber))

            Case Else
                PutX("group" & Strings.Right(Sq, 2) & "_foversion", CStr(NewVersionNumber))

        End Select

        'Set the global variable
        FOverNo = NewVersionNumber
        Pan_Version.Visible = False
        Pan_Version.Enabled = False

        'And set the text on the form to show the current Fly Order
        SetFoVersion()

    End Sub
    Private Sub Menu_MsgOnAgain_Click(sender As Object, e As EventArgs) Handles Menu_MsgOnAgain.Click

        GetxFlags()
        ' Setting flag 36 to "Y" turns the initial F/O message back on, and the menu item is
        ' disabled once it has been used.
        Mid$(Flags, 36, 1) = "Y"
        PutxFlags()
        Menu_MsgOnAgain.Enabled = False
        If ComboSeq.SelectedItem.ToString.StartsWith("S") Then
            ShowInitialFoMsg("Seq")
        Else
            ShowInitialFoMsg("Grp")
        End If


    End Sub

    Private Sub LockBtn_SetImage()
        ' This byte Locks the Seq & Grp, as a pair. It is initialised to 0 at start of program and changed here or if training sequences are deleted.

        If ComboSeq.SelectedItem.ToString.StartsWith("Seq") Then SetLockImage(Pbx_Lock)

    End Sub

    Private Sub LockBtn_FlipStatus(sender As Object, e As EventArgs) Handles Pbx_Lock.Click

        'Change the byte and then the .Image
        FlipSequenceLock()
        LockBtn_SetImage()
        ' The controls are enabled when OK is False and disabled when OK is True.
        SetFormStatus(Not OK)
        Btn_Deselect_Click(sender, e)
        Check_MultiDat(sender, e)

    End Sub

    Private Sub Pic_Locked_Click(sender As Object, e As EventArgs) Handles Menu_Locking.Click, CtxMenu_Locking.Click
        GetMyPosition(Me)
        Frm_SequenceLocking.ShowDialog()
        LockBtn_SetImage()
        SetFormStatus(Not OK)
        Btn_Deselect_Click(sender, e)
    End Sub

    Private Sub SetFormStatus(TrueFalse As Boolean)

        'Set buttons Enabled TrueFalse
        LstV_FlyOrd.Enabled = TrueFalse
        Menu_AddAllCutPilots.Enabled = TrueFalse
        Menu_CutAllPilots.Enabled = TrueFalse
        Menu_RebuildConsecutive.Enabled = TrueFalse
        Menu_DeleteThisFO.Enabled = TrueFalse
        Btn_Reverse.Enabled = TrueFalse
        Btn_Randomise.Enabled = TrueFalse
        Btn_TestMulti.Enabled = TrueFalse
        NUD_SepPilots.Enabled = TrueFalse
        Chk_MultiPilot.Enabled = TrueFalse
    End Sub

    Private Sub Rad_Level_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_Number.Click, Rad_Level.Click, Rad_Title.Click
        ' Showing the Seqs by Name, Code or Level or Number 

        SequenceComboSort(Me, ComboSeq, Rad_Number, Rad_Level, Rad_Title, False)

    End Sub

    Private Sub Menu_ShowPnum_Click(sender As Object, e As EventArgs) Handles Menu_ShowPnum.Click, ToolStrip_ShowPnum.Click

        'Toggle show Pilot Number instead of names in the Flyorder list view only
        'Used for blind judging effectively and to ensure rankings are the same on paper and on screen.
        GetxFlags()
        ' Flag 22 toggles so that "Y" becomes "N" and any other value becomes "Y".
        If Mid$(Flags, 22, 1) <> "Y" Then Mid$(Flags, 22, 1) = "Y" Else Mid$(Flags, 22, 1) = "N"
        PutxFlags()
        DoFlagSettings(sender, e)

        'Update the current form for status of flags
        PopulateForm(sender, e)

    End Sub

    Public Function WarnIncompleteMsg() As Boolean

        'Only issue this if it is LOADED - no updating of flagged fo data takes place until the form is up and running and populated

        If FormIsLoaded = False Then Exit Function
        If OK = False Or PfoExceedsPilots = True Then

            WarnIncompleteFO()

        End If

    End Function

    Private Sub Get_Ginfo()

        Dim Flyg As String
        Dim Ctr As Integer
        Dim Sg As String
        Dim SeqNo As Integer
        Dim MaxV As String
        Dim x As Integer

        'Get the Category, constituent sequences and versions
        ReDim GrpInfA(48)
        ReDim GrpInfB(48)
        ReDim GrpInfC(48)
        ReDim GrpInfV(48)

        'Get the group name from the selected F/O
        SeqData() 'Load any Seq names etc that exist in the ordinary context file

        SeqNo = Val(Mid$(ComboSeq.SelectedItem.ToString, 4, 2))
        Sg = GetX("group" & CStr(SeqNo).PadLeft(2, "0"c) & "_seqs")

        MaxV = GetX("group" & CStr(SeqNo).PadLeft(2, "0"c) & "_foversion")
        'Get the type of version we are looking at

        '------------------------------------------
        If MaxV > "0" Then
            'If its >0 then we need to show the F/O Version
            GrpInfV(SeqNo) = CInt(MaxV)

        Else
            'F/O version tag is empty so do NOT display the current F/O Version !
            GrpInfV(SeqNo) = 0

        End If

        x = 0
        ' Sg is a flag string where "Y" at position n means sequence n belongs to the group. Only
        ' positions 1 to 48 are read.
        For Ctr = 1 To 48

            If Mid$(Sg, Ctr, 1) = "Y" Then
                ' The GrpInf arrays are filled from index 1, so element 0 is never used.
                x += 1
                GrpInfA(x) = Strings.Left(SeqDesc(2, Ctr), 3)
                GrpInfB(x) = SeqDesc(0, Ctr)
                GrpInfC(x) = Ctr
                Flyg = Mid$(Sg, 93, 1)
            End If

        Next

        ' The arrays are trimmed so their upper bound equals the number of member sequences. With
        ' no members, only element 0 is left.
        ReDim Preserve GrpInfA(x)
        ReDim Preserve GrpInfB(x)
        ReDim Preserve GrpInfC(x)
        ReDim Preserve GrpInfV(x)

    End Sub

    Private Sub GetPilotsSeqFUident(SeqNo As Integer, Pnum As Integer, ByRef FU As String)

        Dim sg As String

        'Get the Flying Ident (A thru F per round) for the pilot
        sg = GetX("kseq" & CStr(SeqNo).PadLeft(2, "0"c) & "p" & CStr(Pnum).PadLeft(3, "0"c))
        ' Character 81 of the pilot's record holds the flying ident.
        FU = Mid$(sg, 81, 1)

    End Sub

End Class
