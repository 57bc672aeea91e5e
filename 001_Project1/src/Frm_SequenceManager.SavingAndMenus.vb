Partial Public Class Frm_SequenceManager
    Inherits System.Windows.Forms.Form

    '--- Clears the entry fields ready for a new sequence, and puts the Add button back into add mode
    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles Btn_Clear.Click
        ' The level and K style lists are deselected with -1 rather than cleared, so their items
        ' stay available for the next entry.
        ComboSeqLevel.SelectedIndex = -1
        Combo_SeqName.Text = ""
        Combo_RepHdr.Text = ""
        ComboK1K2K3.SelectedIndex = -1
        Txt_MaxK2.Text = ""
        Chk_Active.CheckState = CheckState.Checked
        ' When the Add button shows SeqPst, the row at LstvLineEdited goes back to Ivory unless
        ' WasPink is set. The count check keeps that index inside the list if rows were removed
        ' meanwhile.
        If Btn_SeqAdd.Text = SeqPst And LstvLineEdited < LstV_Seq.Items.Count Then
            If Not WasPink Then LstV_Seq.Items(LstvLineEdited).BackColor = Color.Ivory
        End If
        Btn_SeqAdd.Text = SeqAdd
        Btn_SeqAdd.Enabled = False
        Btn_Clear.Enabled = False
        Btn_EditSeq.Enabled = False
    End Sub

    '--- Writes every line of the sequence list into the contest file as its seqNN_ tags
    Private Sub SaveDataToCtxFile(sender As Object, e As EventArgs)
        Dim Sk, Kst, Typ, Ftyp, Porg, Fps As String
        For Each itm As ListViewItem In LstV_Seq.Items
            ' The tag prefix comes from the last two characters of column 8, so "Seq 07" gives
            ' keys such as "seq07_title".
            Sk = "seq" & Strings.Right(itm.SubItems(8).Text, 2) & "_"
            PutX(Sk & "title", itm.SubItems(2).Text)
            PutX(Sk & "level", itm.SubItems(1).Text)
            ' Only the exact text "Yes" files "A". Any other text files "N".
            PutX(Sk & "active", If(itm.SubItems(3).Text = "Yes", "A", "N"))
            ' Backticks in the header are filed as apostrophes.
            PutX(Sk & "rpthdr", itm.SubItems(4).Text.Replace("`", "'"))
            ' These defaults are reset for each row. A column 5 value matching no case is filed as
            ' K2 with empty type, freetype and porg. K1_Oldstyle and K3_MixedKs also leave the
            ' type fields empty.
            Kst = "K2" : Typ = "" : Ftyp = "" : Porg = ""
            Select Case itm.SubItems(5).Text
                Case K1_Known : Kst = "K1" : Typ = "Knwn"
                Case K1_Unknown : Kst = "K1" : Typ = "Unkn"
                Case K1_4minFree : Kst = "K1" : Typ = "4mFr"
                Case K1_Oldstyle : Kst = "K1"
                Case K2_FreeKnownP : Typ = "Knwn" : Ftyp = "K" : Porg = "P"
                Case K2_FreeKnownG : Typ = "Knwn" : Ftyp = "K" : Porg = "G"
                Case K2_FreeUnkP : Typ = "Funk" : Ftyp = "U" : Porg = "P"
                Case K2_FreeUnkG : Typ = "Funk" : Ftyp = "U" : Porg = "G"
                Case K2_FreeProg : Typ = "Free" : Ftyp = "F"
                Case K3_MixedKs : Kst = "K3"
            End Select
            PutX(Sk & "k123", Kst)
            PutX(Sk & "type", Typ)
            PutX(Sk & "freetype", Ftyp)
            PutX(Sk & "porg", Porg)
            PutX(Sk & "kmaxdiff", Trim(itm.SubItems(6).Text))
            ' Each known method maps to a code, such as ScFpNsCJSs to "2". Anything else,
            ' including raw marks, files "3".
            Select Case itm.SubItems(7).Text
                Case ScFpScCJNs : Fps = "1"
                Case ScFpNsCJSs : Fps = "2"
                Case ScFpScCJSs : Fps = "4"
                Case Else : Fps = "3"
            End Select
            PutX(Sk & "fps", Fps)
            ' "I" is filed only for ScRawMkIAC. Every other method files "H".
            PutX(Sk & "hzstyle", If(itm.SubItems(7).Text = ScRawMkIAC, "I", "H"))
            PutX(Sk & "inclwu", If(itm.SubItems(9).Text = "Include", "Y", "N"))
            ' A lock tag that already has a value is kept. Only a missing lock tag is set to "N".
            If GetX(Sk & "lock") = "" Then PutX(Sk & "lock", "N")
        Next
        ' The file is written once, after every row's tags are put. SeqData then reloads, and the
        ' updated flag is cleared.
        SaveCtxFile()
        SeqData()
        SetIsUpdated(False)
    End Sub

    '--- Sequences picked from another contest file come back in TxStore1 (0 level, 1 title,
    '--- 2 header, 3 K style, 4 max K, 5 calculation method) and are added as new lines
    Private Sub Menu_Import_Click(sender As Object, e As EventArgs) Handles Menu_Import.Click
        ' OK is cleared first, so a dialog closed without confirming imports nothing.
        OK = False
        Frm_SequenceImport.ShowDialog()
        If Not OK Then Exit Sub
        ' Entries start at column 1 of TxStore1. Column 0 is not read.
        For n As Integer = 1 To UBound(TxStore1, 2)
            ' Clearing first returns the Add button to add mode, so each entry becomes a new line.
            BtnClear_Click(sender, e)
            For L As Integer = 0 To ComboSeqLevel.Items.Count - 1
                ' The level is matched by prefix. If several items match, the last one wins. With
                ' no match the level stays unselected.
                If ComboSeqLevel.Items(L).ToString.StartsWith(TxStore1(0, n)) Then ComboSeqLevel.SelectedIndex = L
            Next
            Combo_SeqName.Text = TxStore1(1, n)
            Combo_RepHdr.Text = TxStore1(2, n)
            ' K1_Oldstyle, K3_MixedKs and unknown codes leave the K style unselected after the
            ' clear.
            Select Case TxStore1(3, n)
                Case K1_Known : ComboK1K2K3.SelectedItem = T1_Known
                Case K1_Unknown : ComboK1K2K3.SelectedItem = T1_Unknown
                Case K1_4minFree : ComboK1K2K3.SelectedItem = T1_4minFree
                Case K2_FreeKnownP : ComboK1K2K3.SelectedItem = T2_FreeKnownP
                Case K2_FreeKnownG : ComboK1K2K3.SelectedItem = T2_FreeKnownG
                Case K2_FreeUnkP : ComboK1K2K3.SelectedItem = T2_FreeUnkP
                Case K2_FreeUnkG : ComboK1K2K3.SelectedItem = T2_FreeUnkG
                Case K2_FreeProg : ComboK1K2K3.SelectedItem = T2_FreeProg
            End Select
            Txt_MaxK2.Text = TxStore1(4, n)
            Select Case TxStore1(5, n)
                ' Both full-scoring variants select scoring CJ. Only ScFpNsCJSs selects
                ' non-scoring CJ.
                Case ScFpScCJSs, ScFpScCJNs : Rad_FPSystem.Checked = True : Rad_CJscoring.Checked = True
                Case ScFpNsCJSs : Rad_FPSystem.Checked = True : Rad_CJnscoring.Checked = True
                Case Else : Rad_RawMarks.Checked = True
            End Select
            ' The Add handler reads the controls just filled and appends the line.
            Btn_SeqAdd_Click(sender, e)
        Next
    End Sub

    Private Sub Menu_SaveStay_Click(sender As Object, e As EventArgs) Handles Menu_SaveStay.Click, ToolStrip_SaveStay.Click
        ' Nothing is written unless IsUpdated is set. The save then clears that flag.
        If IsUpdated Then SaveDataToCtxFile(sender, e)
    End Sub

    Private Sub Menu_SaveExit_Click(sender As Object, e As EventArgs) Handles Menu_SaveExit.Click, ToolStrip_SaveExit.Click
        Me.Close()
    End Sub

    Private Sub Menu_Help_Click(sender As Object, e As EventArgs) Handles Menu_Help.Click, Menu_Info.Click, Ctx_HelpSystem.Click,
        Menu_RawOrFPS.Click, Menu_ScoreOrNscoreCJ.Click, Btn_FPSvsRaw.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) Handles Menu_TitleEdit.Click
        Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)
    End Sub

    Private Sub Menu_Locking_Click(sender As Object, e As EventArgs) Handles Menu_Locking.Click, Ctx_Locking.Click
        Frm_SequenceLocking.ShowDialog()
        ' After the locking dialog, the data is reloaded and the list rebuilt, so changed locks
        ' show.
        SeqData()
        PopulateListViewSeq(sender, e)
    End Sub

    Private Sub Menu_Logo_Click(sender As Object, e As EventArgs) Handles Menu_Logo.Click, Ctx_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub Menu_Defaults_Click(sender As Object, e As EventArgs) Handles Menu_Defaults.Click, Ctx_UserOptions.Click
        Frm_UserSettings.ShowDialog()
        ' The flag-driven settings are reapplied after the dialog closes.
        DoFlagSettings()
    End Sub

    Private Sub Menu_Highlight_Click(sender As Object, e As EventArgs) Handles Menu_Highlight.Click, Ctx_Highlight.Click
        Highlighter_Setting()
        ' The flag settings are reapplied after the highlighter setting.
        DoFlagSettings()
    End Sub

    Private Sub Menu_Margins_Click(sender As Object, e As EventArgs) Handles Menu_Margins.Click, Ctx_SizeAndMargins.Click
        Frm_MainForm.PageSetUpForPrinting(sender, e)
    End Sub

End Class
