' Merges imported judge and assistant names into the two registration list views, marks the
' contest chief judge's row, asks whether to rename a matching photo file when a name changes, and
' routes menu and toolbar clicks to their dialogs. The import dialog reports acceptance through
' the shared OK flag and hands over names in the shared TxStore1 (judges) and TxStore2
' (assistants) arrays. The import handler drops duplicates, adds the remaining rows, writes each
' one's fields to the key store through PutX, and then empties both arrays. New rows are coloured
' MistyRose, and Highlight_CCJ keeps that colour while recolouring the other rows. CheckPics also
' reports back through OK, which is False only when the user chooses to re-edit the name.
Imports System.Runtime.InteropServices
Partial Public Class Frm_JudgeAsstRegister
    Inherits System.Windows.Forms.Form

#Region "   Declarations"

#End Region

#Region "   Routines"

    ''' <summary>
    ''' Recomputes the chief judge marking from scratch on each call: the " - C/CJ" suffix and the
    ''' Aqua colour go only on the row whose number matches officer_cjnmbr, and are taken off every
    ''' other row.
    ''' </summary>
    Private Sub Highlight_CCJ()
        '   Highlight CCJ in judges list and Combo

        If LstV_JdgList.Items.Count = 0 Then Return
        ' Val gives 0 for a missing or non-numeric value, so no row numbered from 1 would match
        ' it.
        Dim CJN As Integer = CInt(Val(GetX("officer_cjnmbr")))
        Dim i As Integer
        Dim jj As String
        ' Needs Combo_ChiefJudge to have a selected item, because its text is read through
        ' SelectedItem.ToString with no check for Nothing.
        Dim TextForCJLbl = Trim(Strings.Left(Combo_ChiefJudge.SelectedItem.ToString, 50))

        '   Check whether a Chief Judge is set in Combo_ChiefJudge

        If TextForCJLbl = "The Contest Chief Judge is not set!" Then                                 '   CCJ not set up

            ' With no chief judge set, every row loses the suffix and is reset to LightYellow,
            ' including MistyRose rows from an import.
            For i = 0 To LstV_JdgList.Items.Count - 1
                jj = LstV_JdgList.Items.Item(i).SubItems(1).Text

                If jj.EndsWith(" - C/CJ") = True Then
                    ' Seven is the length of " - C/CJ", so "Ann Lee - C/CJ" (14 characters)
                    ' becomes "Ann Lee".
                    jj = Strings.Left(jj, Len(jj) - 7)
                End If

                LstV_JdgList.Items.Item(i).SubItems(1).Text = jj
                LstV_JdgList.Items.Item(i).BackColor = Color.LightYellow

            Next
        Else

            If TextForCJLbl.EndsWith(")") = True Then
                TextForCJLbl = Strings.Left(TextForCJLbl, Len(TextForCJLbl) - 6)
            End If

            For i = 0 To LstV_JdgList.Items.Count - 1

                jj = LstV_JdgList.Items.Item(i).SubItems(1).Text

                ' Compares the numeric value of the row number column, so the key "07" matches a
                ' CJN of 7.
                If Val(LstV_JdgList.Items(i).Text) = CJN Then                                   '   This is the CJ's row

                    ' The suffix is added only if it is missing, so repeated calls never stack it.
                    If jj.EndsWith(" - C/CJ") = False Then
                        LstV_JdgList.Items(i).SubItems(1).Text = jj & " - C/CJ"                   '   add " - C/CJ"
                    End If

                    LstV_JdgList.Items.Item(i).BackColor = Color.Aqua

                Else

                    If jj.EndsWith(" - C/CJ") = True Then jj = Strings.Left(jj, Len(jj) - 7)

                    ' Imported MistyRose rows lose only the suffix and keep their colour. All
                    ' other rows go back to LightYellow.
                    If LstV_JdgList.Items.Item(i).BackColor = Color.MistyRose Then

                        LstV_JdgList.Items.Item(i).SubItems(1).Text = jj                          '   remove " - C/CJ"

                    Else

                        LstV_JdgList.Items.Item(i).SubItems(1).Text = jj                          '   remove " - C/CJ" if there are no changes
                        LstV_JdgList.Items.Item(i).BackColor = Color.LightYellow

                    End If

                End If

            Next

        End If

    End Sub

#End Region

#Region "   Menu & ListView routines"

    ''' <summary>
    ''' Runs the import dialog, then checks both lists for the 48-entry limit and for duplicate
    ''' names, adds the remaining rows, and writes their fields to the key store.
    ''' </summary>
    Private Sub Btn_ImportJudges_Click(sender As Object, e As EventArgs) Handles Menu_Import.Click 'Import from a CTF file checked to be a judge/asst file

        Dim SearchString As String
        Dim ipaz, k, imp As Integer
        Dim jbm, bj As String
        Dim Msg_txt1 As String = ""
        Btn_Edit.Enabled = False                                                                  '   Disable record updating while they Import, then re-enable

        ' Reset before the dialog opens, so a True left over from an earlier dialog is not taken
        ' as acceptance of this import.
        OK = False                                                                                '   Moved here 22-Dec-15
        Xloc = Me.Location.X
        Yloc = Me.Location.Y

        Frm_JudgeAsstImport.ShowDialog()

        If OK = True Then                                                                         '   Ok from the File Import routine

            Dim CurrentJdgs As Integer = LstV_JdgList.Items.Count                                 '   Get current Judge numbers
            Dim CurrentAsts As Integer = LstV_AstList.Items.Count                                 '   Get current Assistant numbers

            ' Rows 1 to UBound of TxStore1 hold the incoming names, so UBound is the import count.
            ' For example, 40 existing judges plus 9 imports gives 49, which is over 48.
            If CurrentJdgs > 0 And UBound(TxStore1, 2) > 0 Then

                If CurrentJdgs + UBound(TxStore1, 2) > 48 Then
                    Msg_Text = "Too many Judges ..."
                    Msg_Text &= "¦You already have " & CurrentJdgs & " Judges and the " & UBound(TxStore1, 2) & " you are"
                    Msg_Text &= "¦trying to import will exceed DRARATIA's 48 limit.¦"
                    Msg_Text &= "¦Please try again with a smaller number of Judge imports."

                    Msg_BtnTxt = "O"                                                              '   OK
                    Msg_BtnDlg = "Y"                                                              '   Message box
                    Msg_Type = "I"                                                                '   Msg source (icon)
                    ShowMessage(Me)

                    ' Leaving here skips the assistants and the cleanup at the end, so nothing at
                    ' all is imported and TxStore1 and TxStore2 keep their contents.
                    Exit Sub

                Else

                    ' Names are compared without regard to case. A match is added to the report
                    ' text and its slot is overwritten with "Duplicate", which the add loop below
                    ' skips.
                    For ipaz = 0 To CurrentJdgs - 1
                        For k = 1 To UBound(TxStore1, 2)
                            If LCase(LstV_JdgList.Items(ipaz).SubItems(1).Text) = LCase(TxStore1(0, k)) Then
                                Msg_txt1 = Msg_txt1 & "    " & TxStore1(0, k) & "¦"
                                TxStore1(0, k) = "Duplicate"
                            End If
                        Next
                    Next

                End If

            End If

            If CurrentAsts > 0 And UBound(TxStore2, 2) > 0 Then

                If CurrentAsts + UBound(TxStore2, 2) > 48 Then
                    Msg_Text = "Too many Assistants ..."
                    Msg_Text &= "¦You already have " & CurrentAsts & " Assistants and the " & UBound(TxStore2, 2) & " you are"
                    Msg_Text &= "¦trying to import will exceed DRARATIA's 48 limit.¦"
                    Msg_Text &= "¦Please try again with a smaller number of Assistant imports."

                    Msg_BtnTxt = "O"                                                              '   OK
                    Msg_BtnDlg = "Y"                                                              '   Message box
                    Msg_Type = "I"                                                                '   Msg source (icon)
                    ShowMessage(Me)

                    Exit Sub

                Else

                    For ipaz = 0 To CurrentAsts - 1
                        For k = 1 To UBound(TxStore2, 2)

                            If LCase(LstV_AstList.Items(ipaz).SubItems(1).Text) = LCase(TxStore2(0, k)) Then
                                Msg_txt1 = Msg_txt1 & "    " & TxStore2(0, k) & "¦"
                                TxStore2(0, k) = "Duplicate"
                            End If

                        Next
                    Next

                End If

            End If

            ' Msg_txt1 is non-empty only when at least one duplicate was found.
            If Msg_txt1 > "" Then

                ' With one name the first "¦" is the last character. For "    Ann Lee¦" it sits at
                ' 12 of 12, which is not below 10, so the message says " is ". A second name
                ' pushes the length past the first "¦", giving "s are ".
                ipaz = InStr(Msg_txt1, "¦")
                If ipaz < Len(Msg_txt1) - 2 Then jbm = "s are " Else jbm = " is "

                Msg_Text = "Names duplicated ..."
                Msg_Text &= "¦The following name" & jbm & "already in your contest file and"
                Msg_Text &= "¦will not be imported:¦ "

                Msg_Text &= "¦" & Msg_txt1

                Msg_BtnTxt = "O"                                                                  '   OK
                Msg_BtnDlg = "Y"                                                                  '   Message box
                Msg_Type = "I"                                                                    '   Msg source (icon)
                ShowMessage(Me)

            End If

            ipaz = UBound(TxStore1, 2)

            If UBound(TxStore1, 2) > 0 Then

                LstV_JdgList.BeginUpdate()
                ' The sorter is removed while adding, so each new row stays at the end and
                ' Items.Count - 1 below points at the row just added. Setting a sorter again at
                ' the end re-sorts the list.
                LstV_JdgList.ListViewItemSorter = Nothing

                For ipaz = 1 To UBound(TxStore1, 2)

                    If TxStore1(0, ipaz) <> "Duplicate" Then

                        ' The row key is the next count padded to two digits. With 5 rows it is
                        ' "06", which gives store keys such as "judge06_name1".
                        SearchString = Format(LstV_JdgList.Items.Count + 1, "00")    '   Key to Judge's LstV row ("entry31")
                        Dim itmX As ListViewItem = LstV_JdgList.Items.Add(SearchString)

                        With itmX.SubItems
                            .Add(Trim(TxStore1(0, ipaz)))                                       '   Name (1,name)
                            .Add(Trim(TxStore1(1, ipaz)))                                       '   Nationality (1,nat)
                            .Add(Trim(TxStore1(2, ipaz)))                                       '   Membership ("M")
                            .Add(Trim(TxStore1(3, ipaz)))                                       '   Chapter #
                        End With

                        ' Splits the name at its last space. "Mary Ann Smith" gives imp 9, name1
                        ' "Mary Ann" and name2 "Smith". "Cher" has no space, so imp is 0, name1 is
                        ' "" and name2 is "Cher".
                        imp = InStrRev(Trim(TxStore1(0, ipaz)), " ", -1)                          '   Get "name2" for Ctx purposes

                        Select Case imp

                            ' The name is trimmed before the search, so a space cannot be at
                            ' position 1. Any space found therefore gives two non-empty parts.
                            Case Is > 1                                                           '   Two names : name2 is LhStr$ needed for ctx

                                Msg_txt1 = Strings.Left(Trim(TxStore1(0, ipaz)), imp - 1)
                                bj = Strings.Right(Trim(TxStore1(0, ipaz)), Len(Trim(TxStore1(0, ipaz))) - imp)

                            Case Else                                                             '   One name : name2 is "" needed for ctx

                                Msg_txt1 = ""
                                bj = Strings.Trim(TxStore1(0, ipaz))

                        End Select

                        PutX("judge" & SearchString & "_name1", Msg_txt1)
                        PutX("judge" & SearchString & "_name2", bj)

                        PutX("judge" & SearchString & "_nat", Trim(TxStore1(1, ipaz)))
                        PutX("judge" & SearchString & "_mem", Trim(TxStore1(2, ipaz)))
                        PutX("judge" & SearchString & "_chap", Trim(TxStore1(3, ipaz)))

                        ' MistyRose marks the newly imported rows, and Highlight_CCJ keeps this
                        ' colour on rows that are not the chief judge.
                        LstV_JdgList.Items(LstV_JdgList.Items.Count - 1).BackColor = Color.MistyRose

                    End If

                Next

                LstV_JdgList.ListViewItemSorter = New RegNameSort()
                LstV_JdgList.Sorting = SortOrder.Ascending                                        '   Sort ascending
                LstV_JdgList.EndUpdate()

            End If

            ' Assistants follow the same steps as judges, with the same "Duplicate" skip,
            ' two-digit keys and last-space name split, under "asst" keys.
            If UBound(TxStore2, 2) > 0 Then
                LstV_AstList.BeginUpdate()
                LstV_AstList.ListViewItemSorter = Nothing

                For ipaz = 1 To UBound(TxStore2, 2)

                    If TxStore2(0, ipaz) <> "Duplicate" Then

                        SearchString = Format(LstV_AstList.Items.Count + 1, "00")                 '   Key to Assistant's LstV row ("entry31")
                        Dim itmX As ListViewItem = LstV_AstList.Items.Add(SearchString)

                        With itmX.SubItems
                            .Add(Trim(TxStore2(0, ipaz)))                                       '   Name (1,name)
                            .Add(Trim(TxStore2(1, ipaz)))                                       '   Nationality (1,nat)
                            .Add(Trim(TxStore2(2, ipaz)))                                       '   Membership ("M")
                            .Add(Trim(TxStore2(3, ipaz)))                                       '   Ctx ("entry31_mem")
                        End With

                        imp = InStrRev(Trim(TxStore2(0, ipaz)), " ", -1)

                        Select Case imp

                            Case Is > 1

                                Msg_txt1 = Strings.Left(Trim(TxStore2(0, ipaz)), imp - 1)
                                bj = Strings.Right(Trim(TxStore2(0, ipaz)), Len(Trim(TxStore2(0, ipaz))) - imp)

                            Case Else

                                Msg_txt1 = ""
                                bj = Trim(TxStore2(0, ipaz))

                        End Select

                        PutX("asst" & SearchString & "_name1", Msg_txt1)
                        PutX("asst" & SearchString & "_name2", bj)
                        PutX("asst" & SearchString & "_nat", Trim(TxStore2(1, ipaz)))
                        PutX("asst" & SearchString & "_mem", Trim(TxStore2(2, ipaz)))
                        PutX("asst" & SearchString & "_chap", Trim(TxStore2(3, ipaz)))

                        LstV_AstList.Items(LstV_AstList.Items.Count - 1).BackColor = Color.MistyRose

                    End If

                Next

                LstV_AstList.ListViewItemSorter = New RegNameSort()
                LstV_AstList.Sorting = SortOrder.Ascending                                        '   Sort ascending
                LstV_AstList.EndUpdate()

            End If

        End If

        ' Set even when the import dialog was cancelled, because this line is outside the OK
        ' check.
        IsUpdated = True

        ' Shrinks both arrays so their UBound is 0, which makes every import check above a no-op
        ' until the dialog fills them again.
        ReDim TxStore1(0, 0)
        ReDim TxStore2(0, 0)

        Refresh()

    End Sub

    ''' <summary>
    ''' n148 selects the original name from column 1 of StartJdgAst. Values up to 48 are described
    ''' as Judges and higher ones as Assistants.
    ''' </summary>
    Private Sub CheckPics(n148 As Integer, NewJudge As String)
        '   this to check whether there is a photo file associated with the original Judge name
        Dim imp As Integer
        Dim jbm As String = Strings.Trim(StartJdgAst(1, n148))
        Dim iRes, jJ, JA As String

        If n148 <= 48 Then

            JA = "Judges"

        Else

            JA = "Assistants"

        End If

        FixBadChrs(NewJudge, False, False, False)

        ' Starts True and becomes False only when the user picks "Re-edit the name", so the caller
        ' can tell whether to return to editing.
        OK = True

        For Each pic_File As String In My.Computer.FileSystem.GetFiles(DirPhot)

            ' EndsWith is case-sensitive here, so files ending in ".JPG" are never checked.
            If pic_File.EndsWith(".jpg") Then

                imp = LastSlash(pic_File)
                ' Takes the file name after the position returned by LastSlash and drops the four
                ' characters of ".jpg", leaving just the name for comparison.
                jJ = Mid(pic_File, imp + 1, Len(pic_File) - imp - 4)

                ' Asks only when a photo carries the original name and the name has actually
                ' changed. An unchanged name never prompts.
                If jbm = jJ And jbm <> NewJudge Then                            '       Pic file matched first part and judge name is different

                    Msg_Text = "Name-change query ...¦"
                    Msg_Text &= "¦The " & JA & " name " & Invts & jbm & Invts & " has revised to " & Invts & NewJudge & Invts & ", but the"
                    Msg_Text &= "¦original name " & Invts & jbm & Invts & " is linked to a photo in your DRARATIA photos folder.¦ "
                    Msg_Text &= "¦Do you want to update the photo filename to be the same as the revised Judge name?¦ "
                    Msg_Text &= "¦Note that if " & jbm & " is registered in another contest file, then updating the photo"
                    Msg_Text &= "¦filename will make it inaccessible to this Judge in the other contest.¦ ¦"

                    Msg_BtnTxt = "Update photo filename¦Leave photo unchanged¦Re-edit the name"
                    Msg_BtnDlg = "YNA"                                                          '   Message box
                    Msg_Type = "I"                                                              '   Msg source (icon)

                    iRes = ShowMessage(Me)

                    If iRes = "Y" Then                                                           '   Rename and exit

                        Try
                            ' RenameFile takes a bare new name, so the photo stays in the same
                            ' folder as "<new name>.jpg".
                            My.Computer.FileSystem.RenameFile(pic_File, NewJudge & ".jpg")

                        Catch Ex As Exception

                            ' A failed rename only shows this notice. OK stays True and the loop
                            ' goes on to the remaining files.
                            Msg_Text = "No could do ...¦Can't change this JPG's filename - check that it's not locked by another application."
                            Msg_BtnTxt = "O"                                                    '   OK
                            Msg_BtnDlg = "Y"                                                    '   Message box
                            Msg_Type = "I"                                                      '   Msg source (icon)
                            ShowMessage(Me)

                        End Try

                    ElseIf iRes = "N" Then                                                      '   Leave it unchanged

                        ' Leaves this photo alone and keeps scanning the other files in the
                        ' folder.
                        Continue For

                    Else                                                                        '   Cancel - re-edit the name

                        ' Stops at once without looking at further files, and the False value
                        ' tells the caller the name is to be edited again.
                        OK = False

                        Exit Sub

                    End If
                End If

            End If

        Next


    End Sub

    ''' <summary>
    ''' Records this form's position in the shared Xloc and Yloc before opening the photo manager as
    ''' a modal dialog.
    ''' </summary>
    Private Sub Btn_LinkPhoto_Click(sender As Object, e As EventArgs) Handles Btn_LinkPhoto.Click      '   Open add/change photos screen 22-Dec-15
        Xloc = Me.Location.X
        Yloc = Me.Location.Y

        Frm_PhotoManager.ShowDialog()

    End Sub

    ''' <summary>
    ''' After the settings dialog closes, DoFlagSettings is run so the form reflects any changed
    ''' options.
    ''' </summary>
    Private Sub UserOptionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click
        Frm_UserSettings.ShowDialog()
        Call DoFlagSettings(sender, e)
    End Sub

    Private Sub ToolStripLogo_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripLogo.Click, Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggles the highlighter setting and then reapplies the flag settings, in the same way as the
    ''' flags and membership/chapter handlers below.
    ''' </summary>
    Private Sub Toolstrip_Highlight_Click(sender As System.Object, e As System.EventArgs) Handles Toolstrip_Highlight.Click, Menu_Highlight.Click
        Highlighter_Setting()
        Call DoFlagSettings(sender, e)
    End Sub

    Private Sub Menu_Flags_Click(sender As System.Object, e As System.EventArgs) Handles Menu_Flags.Click, ToolStrip_Flags.Click
        NatFlag_OnOrOff()
        Call DoFlagSettings(sender, e)
    End Sub

    Private Sub Menu_MemChapt_CheckStateChanged(sender As Object, e As EventArgs) Handles Menu_Highlight.CheckStateChanged, Menu_MemChapt.CheckStateChanged
    End Sub

    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) Handles Menu_TitleEdit.Click
        ' The menu caption is replaced with the text that FlipOutputTitleText returns for this
        ' menu item.
        Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)
    End Sub

    Private Sub ToolStrip_MemChapt_Click(sender As System.Object, e As System.EventArgs) Handles ToolStrip_MemChapt.Click, Menu_MemChapt.Click
        MembershipChapter()
        Call DoFlagSettings(sender, e)
    End Sub

    Private Sub HelpSystem_Click(sender As Object, e As EventArgs) Handles HelpSystemToolStripMenuItem.Click, Menu_Info.Click
        ' The help page is chosen by this form's Name.
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles Ctx_PhotoManager.Click, Menu_PhotoManager.Click
        Frm_PhotoManager.ShowDialog()
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPageSizeAndMargins.Click, Menu_Margins.Click
        ' Delegates page size and margin setup to the main form's routine. Both the toolbar item
        ' and the menu item use this handler.
        Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs)
    End Sub


#End Region

End Class
