' Registers judges and assistants in two list views and mirrors each row into a keyed store
' through PutX, using keys such as judge03_nat or asst07_mem. Btn_PutJAintoRegister adds or
' replaces a row from the entry fields. The Register button's caption picks whether it adds or
' replaces, and Rad_Judge picks the list. It then re-sorts the list, tints revised rows and checks
' for duplicate names. SaveAllData runs the duplicate, chief-judge and nationality checks in that
' order, each reporting through the shared OK flag, before rewriting every row to the store.
' Messages are built in the shared Msg_Text, Msg_BtnTxt, Msg_BtnDlg and Msg_Type fields before
' ShowMessage is called. DoFlagSettings and the FAI toggle work on single characters of the shared
' Flags string through GetxFlags and PutxFlags.
Partial Public Class Frm_JudgeAsstRegister
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each gate below stops the save at its first failure, and nothing is written to the store
    ''' until all of them pass. A failure in the first three gates sets IsUpdated to True, so the
    ''' pending changes stay flagged for the next attempt.
    ''' </summary>
    Private Sub SaveAllData(sender As Object, e As System.EventArgs)
        'Attempt final save of all input data before dismissal
        Dim I As Integer
        Dim pad As String
        Dim padv As String
        Dim prefix As String
        Dim prefixa As String
        Dim prefixv As String
        Dim prefixp As String

        Dim TempData As String
        Dim TempName As String
        Dim FAIflagged As Boolean = False

        ' Both duplicate checks reset OK to True on entry, so OK here reflects only the check just
        ' run.
        CheckDuplicateJudges(sender, e)
        If Not OK Then
            IsUpdated = True
            Exit Sub
        End If

        CheckDuplicateAssistants(sender, e)
        If Not OK Then
            IsUpdated = True
            Exit Sub
        End If

        ' UpdateCJdata copies the chief judge's fields out of the store before the loop below
        ' rewrites the rows, so it uses the values that earlier PutX calls left there.
        UpdateCJdata(sender, e)
        If Not OK Then
            IsUpdated = True
            Exit Sub
        End If

        ' The nationality check runs only when IsUpdated is True. The end of Btn_PutJAintoRegister
        ' sets it, and so does a failed gate above. If the user chooses to revise, the exit leaves
        ' IsUpdated unchanged.
        If IsUpdated Then
            CheckNations(sender, e)
            If Not OK Then Exit Sub
        End If

        prefix = "judge"
        ' A judge row's label is its two-digit number, so label "03" gives the prefix "judge03"
        ' and keys such as "judge03_name1". The number comes from the label, not the row index,
        ' because the list is sorted by name.
        For I = 0 To LstV_JdgList.Items.Count - 1
            pad = LstV_JdgList.Items(I).Text
            prefixv = prefix & pad

            TempData = LstV_JdgList.Items(I).SubItems(1).Text
            ' Strips the chief-judge marker that the replace path keeps on the name cell, so the
            ' stored names never carry it.
            TempData = TempData.Replace(" - C/CJ", "")
            ' The codes 11 and 12 select the parts of the combined name cell that are written to
            ' _name1 and _name2.
            TempName = NamePartReturn(TempData, 11)
            PutX(prefixv & "_name1", TempName)
            TempName = NamePartReturn(TempData, 12)
            PutX(prefixv & "_name2", TempName)
            PutX(prefixv & "_nat", Trim(LstV_JdgList.Items(I).SubItems(2).Text))
            PutX(prefixv & "_mem", Trim(LstV_JdgList.Items(I).SubItems(3).Text))
            PutX(prefixv & "_chap", Trim(LstV_JdgList.Items(I).SubItems(4).Text))
            ' Every saved judge row is repainted LightYellow, which replaces any MistyRose tint
            ' that SetRevLinesBg applied to revised rows.
            LstV_JdgList.Items(I).BackColor = Color.LightYellow
            ' A single judge whose nationality is exactly "FAI" is enough to trigger the warning,
            ' but only while the FAI checkbox is ticked.
            If Chk_FAIflag.Checked And Trim(LstV_JdgList.Items(I).SubItems(2).Text) = "FAI" Then FAIflagged = True
        Next

        prefixa = "asst"
        For I = 0 To LstV_AstList.Items.Count - 1
            ' Only the last two characters of an assistant's label are used, so any longer label
            ' still maps to an "asstNN" prefix.
            padv = Strings.Right(LstV_AstList.Items(I).Text, 2)
            prefixp = prefixa & padv

            TempData = LstV_AstList.Items(I).SubItems(1).Text
            TempName = NamePartReturn(TempData, 11)
            PutX(prefixp & "_name1", TempName)
            TempName = NamePartReturn(TempData, 12)
            PutX(prefixp & "_name2", TempName)
            PutX(prefixp & "_nat", Trim(LstV_AstList.Items(I).SubItems(2).Text))
            PutX(prefixp & "_mem", Trim(LstV_AstList.Items(I).SubItems(3).Text))
            PutX(prefixp & "_chap", Trim(LstV_AstList.Items(I).SubItems(4).Text))
            LstV_AstList.Items(I).BackColor = Color.Honeydew
            If Chk_FAIflag.Checked And Trim(LstV_AstList.Items(I).SubItems(2).Text) = "FAI" Then FAIflagged = True
        Next

        ' The store has already been rewritten at this point. Answering "Y" only sets OK to False
        ' and skips the final state reset, so IsUpdated keeps its earlier value.
        If FAIflagged Then
            Msg_Text = "Check the NAT settings ..."
            Msg_Text &= "¦The 'Display FAI flag' checkbox is ticked, and in this case the Judge"
            Msg_Text &= "¦and Assistant NAT's should normally be set to the correct countries.¦"
            Msg_Text &= "¦This will ensure that in the Judging Analysis pages, pilots with the"
            Msg_Text &= "¦same nationality as the Judge will be correctly highlighted.¦"
            Msg_Text &= "¦Do you want to exit and revise some of the Nations?"
            Msg_BtnTxt = "Exit and revise some Nations¦Finish the Nations later"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) = "Y" Then
                OK = False
                Exit Sub
            End If
        End If

        ' Clearing IsUpdated records that the store now matches both lists.
        IsUpdated = False
        Highlight_CCJ()
        GetxJdgAstData()
    End Sub

    ''' <summary>
    ''' A list fails when a blank nationality follows a filled one in list order. For example, "",
    ''' "GBR", "" fails at the third row. But "", "", "GBR" passes, and so does a list with no
    ''' nationalities at all. The &gt; "" test is True for any non-empty text.
    ''' </summary>
    Private Sub CheckNations(sender As Object, e As System.EventArgs)
        Dim I As Integer
        Dim pad As String = ""
        OK = True
        Dim goon As Boolean = False
        Dim goona As Boolean = False
        Dim badone As Boolean = False
        Dim badonea As Boolean = False
        For I = 0 To LstV_JdgList.Items.Count - 1
            If Trim(LstV_JdgList.Items(I).SubItems(2).Text) > "" Then goon = True
            If Trim(LstV_JdgList.Items(I).SubItems(2).Text) = "" And goon Then
                badone = True
                Exit For
            End If
        Next
        For I = 0 To LstV_AstList.Items.Count - 1
            If Trim(LstV_AstList.Items(I).SubItems(2).Text) > "" Then goona = True
            If Trim(LstV_AstList.Items(I).SubItems(2).Text) = "" And goona Then
                badonea = True
                Exit For
            End If
        Next
        If badone Or badonea Then
            Msg_Text = "Incomplete nationalities ..."
            Msg_Text &= "¦Some Judges and/or Assistants in your lists have their Nationality"
            Msg_Text &= "¦entered but others do not. These are essential to ensure that Judging"
            Msg_Text &= "¦Analysis can be fully detailed, especially at CIVA championships.¦"
            Msg_Text &= "¦If possible please ensure that these details are completed before"
            Msg_Text &= "¦you create any Results or use either of the Judge Analysis options."
            Msg_BtnTxt = "Exit and add Nations¦Finish the Nations later"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            ' Choosing "Y" sets OK to False, which makes SaveAllData stop before it writes
            ' anything.
            If ShowMessage(Me) = "Y" Then OK = False
        End If
    End Sub

    Private Sub Btn_PutJAintoRegister(sender As Object, e As System.EventArgs) Handles Btn_Register.Click
        Dim overflow As Boolean = True
        Dim I As Integer
        Dim RevNo As Integer
        Dim pad As String
        Dim padv As String
        Dim padp As String
        Dim TempData As String
        ' An entry is rejected only when both name fields are blank, so a single first or last
        ' name is accepted.
        If Trim(TxtNameFirst.Text) = "" And Trim(TxtNameLast.Text) = "" Then
            Msg_Text = "No name given ...¦"
            Msg_Text &= "You must put a proper name!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        If Rad_Judge.Checked Then
            ' Avoid stays True while the list is being changed, and every path out of this block
            ' sets it back to False.
            Avoid = True
            LstV_JdgList.BeginUpdate()
            Select Case Btn_Register.Text
                Case JdgNew
                    I = LstV_JdgList.Items.Count
                    ' A list holds at most 48 rows. Before returning, the refusal path closes
                    ' BeginUpdate and restores the name sorter, just as the normal path does.
                    If I >= 48 Then
                        Msg_Text = "No room left ...¦"
                        Msg_Text &= "There are already 48 Judges - this is the DRARATIA limit."
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                        LstV_JdgList.EndUpdate()
                        Avoid = False
                        LstV_JdgList.ListViewItemSorter = New RegNameSort
                        LstV_JdgList.Sorting = SortOrder.Ascending
                        Exit Sub
                    Else
                        ' A new row is numbered one past the current count. With 5 rows the new
                        ' label is "06" and its keys are "judge06_*". Numbers follow the order of
                        ' entry, not the sorted order.
                        With LstV_JdgList.Items.Add(CStr(I + 1).PadLeft(2, "0"c))
                            padp = CStr(I + 1).PadLeft(2, "0"c)
                            .SubItems.Add(Trim(TxtNameFirst.Text) & " " & Trim(TxtNameLast.Text))
                            .SubItems.Add(Trim(Combo_Team.SelectedItem.ToString))
                            .SubItems.Add(Trim(Txt_MemNo.Text))
                            .SubItems.Add(Trim(Txt_Region.Text))
                            PutX("judge" & padp & "_name1", Trim(TxtNameFirst.Text))
                            PutX("judge" & padp & "_name2", Trim(TxtNameLast.Text))
                            PutX("judge" & padp & "_nat", Trim(Combo_Team.SelectedItem.ToString))
                            PutX("judge" & padp & "_mem", Trim(Txt_MemNo.Text))
                            PutX("judge" & padp & "_chap", Trim(Txt_Region.Text))
                        End With
                        Lab_JdgsListed.Text = CStr(I + 1)
                        ' Marks number I + 1 as revised, so SetRevLinesBg tints the new row.
                        JdgRevised(I + 1) = 1
                    End If
                Case JdgRpl
                    ' The replace path expects a judge row to be selected and edits the first
                    ' selected row.
                    With LstV_JdgList.SelectedItems(0)
                        I = .Index
                        pad = Trim(Strings.Left(Combo_ChiefJudge.SelectedItem.ToString, 50))
                        If pad.EndsWith(")") Then pad = Strings.Left(pad, Len(pad) - 6)
                        ' The store key comes from the row's label rather than its position,
                        ' because sorting makes the two differ.
                        padp = Strings.Right(LstV_JdgList.Items(I).Text, 2)
                        TempData = Trim(TxtNameFirst.Text) & " " & Trim(TxtNameLast.Text)
                        ' Re-appending the marker keeps the chief-judge tag when the name is
                        ' replaced.
                        If LstV_JdgList.Items(I).SubItems(1).Text.EndsWith(" - C/CJ") Then
                            TempData &= " - C/CJ"
                        End If
                        LstV_JdgList.Items(I).SubItems(1).Text = TempData
                        ' Forcing a selection makes sure SelectedItem is not Nothing when it is
                        ' read below.
                        If Combo_Team.SelectedIndex < 0 Then Combo_Team.SelectedIndex = 0
                        LstV_JdgList.Items(I).SubItems(2).Text = Trim(Combo_Team.SelectedItem.ToString)
                        LstV_JdgList.Items(I).SubItems(3).Text = Trim(Txt_MemNo.Text)
                        LstV_JdgList.Items(I).SubItems(4).Text = Trim(Txt_Region.Text)
                        PutX("judge" & padp & "_name1", Trim(TxtNameFirst.Text))
                        PutX("judge" & padp & "_name2", Trim(TxtNameLast.Text))
                        PutX("judge" & padp & "_nat", Trim(Combo_Team.SelectedItem.ToString))
                        PutX("judge" & padp & "_mem", Trim(Txt_MemNo.Text))
                        PutX("judge" & padp & "_chap", Trim(Txt_Region.Text))
                        pad = LstV_JdgList.Items(I).Text
                        ' A label such as "07" gives RevNo 7, so JdgRevised(7) is set and
                        ' SetRevLinesBg tints that row.
                        RevNo = CInt(Strings.Right(pad, 2))
                        JdgRevised(RevNo) = 1
                    End With
            End Select
            LstV_JdgList.EndUpdate()
            Avoid = False
            ' Assigning the RegNameSort comparer with Ascending order re-sorts the rows by name
            ' after the change. A single row is left as it is.
            If LstV_JdgList.Items.Count > 1 Then
                LstV_JdgList.ListViewItemSorter = New RegNameSort
                LstV_JdgList.Sorting = SortOrder.Ascending
            End If
            ' Scrolls to the row just entered by matching the name cell exactly. A name that
            ' carries the " - C/CJ" marker does not match, so nothing scrolls in that case.
            For I = 0 To LstV_JdgList.Items.Count - 1
                If LstV_JdgList.Items(I).SubItems(1).Text = Trim(TxtNameFirst.Text) & " " & Trim(TxtNameLast.Text) Then
                    LstV_JdgList.Items(I).EnsureVisible()
                    Exit For
                End If
            Next
        Else
            Avoid = True
            LstV_AstList.BeginUpdate()
            Select Case Btn_Register.Text
                Case AsstNew
                    I = LstV_AstList.Items.Count
                    If I >= 48 Then
                        Msg_Text = "No room left ...¦"
                        Msg_Text &= "There are already 48 Assistant - this is the DRARATIA limit."
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                        LstV_AstList.EndUpdate()
                        Avoid = False
                        LstV_AstList.ListViewItemSorter = New RegNameSort
                        LstV_AstList.Sorting = SortOrder.Ascending
                        Exit Sub
                    Else
                        padv = CStr(I + 1).PadLeft(2, "0"c)
                        With LstV_AstList.Items.Add(padv)
                            .SubItems.Add(Trim(TxtNameFirst.Text) & " " & Trim(TxtNameLast.Text))
                            .SubItems.Add(Trim(Combo_Team.SelectedItem.ToString))
                            .SubItems.Add(Trim(Txt_MemNo.Text))
                            .SubItems.Add(Trim(Txt_Region.Text))
                            PutX("asst" & padv & "_name1", Trim(TxtNameFirst.Text))
                            PutX("asst" & padv & "_name2", Trim(TxtNameLast.Text))
                            PutX("asst" & padv & "_nat", Trim(Combo_Team.SelectedItem.ToString))
                            PutX("asst" & padv & "_mem", Trim(Txt_MemNo.Text))
                            PutX("asst" & padv & "_chap", Trim(Txt_Region.Text))
                        End With
                        Lab_AsstListed.Text = CStr(I + 1)
                        AstRevised(I + 1) = 1
                    End If
                Case AsstRpl
                    With LstV_AstList.SelectedItems(0)
                        I = .Index
                        padv = Strings.Right(LstV_AstList.Items(I).Text, 2)
                        LstV_AstList.Items(I).SubItems(1).Text = Trim(TxtNameFirst.Text) & " " & Trim(TxtNameLast.Text)
                        LstV_AstList.Items(I).SubItems(2).Text = Trim(Combo_Team.SelectedItem.ToString)
                        LstV_AstList.Items(I).SubItems(3).Text = Trim(Txt_MemNo.Text)
                        LstV_AstList.Items(I).SubItems(4).Text = Trim(Txt_Region.Text)
                        PutX("asst" & padv & "_name1", Trim(TxtNameFirst.Text))
                        PutX("asst" & padv & "_name2", Trim(TxtNameLast.Text))
                        PutX("asst" & padv & "_nat", Trim(Combo_Team.SelectedItem.ToString))
                        PutX("asst" & padv & "_mem", Trim(Txt_MemNo.Text))
                        PutX("asst" & padv & "_chap", Trim(Txt_Region.Text))
                        pad = LstV_AstList.Items(I).Text
                        RevNo = CInt(Strings.Right(pad, 2))
                        AstRevised(RevNo) = 1
                    End With
            End Select
            LstV_AstList.EndUpdate()
            Avoid = False
            If LstV_AstList.Items.Count > 1 Then
                LstV_AstList.ListViewItemSorter = New RegNameSort
                LstV_AstList.Sorting = SortOrder.Ascending
            End If

            For I = 0 To LstV_AstList.Items.Count - 1
                If LstV_AstList.Items(I).SubItems(1).Text = Trim(TxtNameFirst.Text) & " " & Trim(TxtNameLast.Text) Then
                    LstV_AstList.Items(I).EnsureVisible()
                    Exit For
                End If
            Next
        End If


        ' overflow is always True, so this Select acts as a test of Rad_Judge.Checked. It returns
        ' the Register button to its "new" caption for the active list.
        Select Case Rad_Judge.Checked
            Case overflow
                Btn_Register.Text = JdgNew
            Case Else
                Btn_Register.Text = AsstNew
        End Select

        SetCJ_Combo()
        Highlight_CCJ()
        SetRevLinesBg()
        AdjustForm(Me, 175, LstV_JdgList)
        ' The duplicate checks run after the row is already stored. On a duplicate, the exit skips
        ' both the clearing of the entry fields and the setting of IsUpdated.
        CheckDuplicateJudges(sender, e)
        If Not OK Then Exit Sub

        CheckDuplicateAssistants(sender, e)
        If Not OK Then Exit Sub

        Btn_Clear_Click(sender, e)
        GetxJdgAstData()
        IsUpdated = True
    End Sub

    Private Sub CheckDuplicateJudges(sender As Object, e As System.EventArgs)
        Dim I, J As Integer
        Dim pad1, pad2 As String

        OK = True
        If LstV_JdgList.Items.Count > 1 Then
            For J = 0 To LstV_JdgList.Items.Count - 2
                For I = J + 1 To LstV_JdgList.Items.Count - 1
                    pad1 = Trim(LstV_JdgList.Items(I).SubItems(1).Text)
                    pad2 = Trim(LstV_JdgList.Items(J).SubItems(1).Text)
                    If pad1 = pad2 Then
                        ' Scrolls to the later of the two duplicate rows so the user can see it.
                        LstV_JdgList.Items(I).EnsureVisible()
                        Msg_Text = "Duplicate Judge found ..."
                        Msg_Text &= "¦The name for Judge " & Format(J + 1, "00") & " " & Invts & pad1 & Invts & " is"
                        Msg_Text &= "¦duplicated at Judge " & Format(I + 1, "00") & " in the list.¦ "
                        Msg_Text &= "¦Please use the redundant line for a different"
                        Msg_Text &= "¦Judge, or for now set it to " & Invts & "(unused)" & Invts & "."
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                        OK = False
                        Exit Sub
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the judge check but on the assistant list, with an "R" prefix on the
    ''' positions in the message.
    ''' </summary>
    Private Sub CheckDuplicateAssistants(sender As Object, e As System.EventArgs)
        Dim I, J As Integer
        Dim pad1, pad2 As String

        OK = True
        If LstV_AstList.Items.Count > 1 Then
            For J = 0 To LstV_AstList.Items.Count - 2
                For I = J + 1 To LstV_AstList.Items.Count - 1
                    pad1 = Trim(LstV_AstList.Items(I).SubItems(1).Text)
                    pad2 = Trim(LstV_AstList.Items(J).SubItems(1).Text)
                    If pad1 = pad2 Then
                        LstV_AstList.Items(I).EnsureVisible()
                        Msg_Text = "Duplicate Assistant found ..."
                        Msg_Text &= "¦The name for Assistant R" & Format(J + 1, "00") & " " & Invts & pad1 & Invts & " is"
                        Msg_Text &= "¦duplicated at Assistant R" & Format(I + 1, "00") & " in the list.¦ "
                        Msg_Text &= "¦Please use the redundant line for a different"
                        Msg_Text &= "¦Assistant, or for now set it to " & Invts & "(unused)" & Invts & "."
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                        OK = False
                        Exit Sub
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when there are no judges, and OK then keeps the True value left by the
    ''' duplicate checks. The chosen combo item's last two characters are the judge number. For an
    ''' item ending "03", CJnumber becomes 3, officer_cjnmbr is set to "03", and judge03's name and
    ''' nationality are copied into the officer_cj keys.
    ''' </summary>
    Private Sub UpdateCJdata(sender As Object, e As System.EventArgs)
        Dim pad As String
        Dim CJname As String
        If LstV_JdgList.Items.Count > 0 Then
            NoChiefJudge_Message()
            If Not OK Then Exit Sub

            pad = Combo_ChiefJudge.SelectedItem.ToString
            CJnumber = CInt(Strings.Right(pad, 2))
            SetCJ_Combo()
            PutX("officer_cjnmbr", Strings.Right(pad, 2))
            CJname = CStr(GetX("judge" & Strings.Right(pad, 2) & "_name1"))
            PutX("officer_cjname1", CJname)
            CJname = CStr(GetX("judge" & Strings.Right(pad, 2) & "_name2"))
            PutX("officer_cjname2", CJname)
            CJname = CStr(GetX("judge" & Strings.Right(pad, 2) & "_nat"))
            PutX("officer_cjnat", CJname)
        End If
    End Sub

    ''' <summary>
    ''' Resets the entry fields, turns off Edit and Register, re-enables both role buttons and
    ''' deselects every row in both lists. Setting index 0 on Combo_Team requires it to hold at
    ''' least one item.
    ''' </summary>
    Private Sub Btn_Clear_Click(sender As Object, e As System.EventArgs) Handles Btn_Clear.Click
        Dim I As Integer
        Combo_Team.SelectedIndex = 0
        Rad_Judge.Enabled = True
        Rad_Asst.Enabled = True
        Btn_Clear.Enabled = False
        TxtNameFirst.Text = "" : TxtNameLast.Text = ""
        Txt_MemNo.Text = "" : Txt_Region.Text = ""
        Btn_Edit.ForeColor = Color.Black
        Btn_Register.ForeColor = Color.Black
        Btn_Edit.Enabled = False
        Btn_Register.Enabled = False
        For I = 0 To LstV_JdgList.Items.Count - 1
            LstV_JdgList.Items(I).Selected = False
        Next
        For I = 0 To LstV_AstList.Items.Count - 1
            LstV_AstList.Items(I).Selected = False
        Next
        TxtNameFirst.Focus()
    End Sub

    ''' <summary>
    ''' Tints rows whose number is marked in JdgRevised or AstRevised and never clears a tint, so
    ''' untinted rows keep whatever colour they had. The last two characters of each label index the
    ''' flag arrays.
    ''' </summary>
    Private Sub SetRevLinesBg()
        Dim I As Integer
        Dim pad As String
        Dim xy As Integer
        For I = 0 To LstV_JdgList.Items.Count - 1
            pad = LstV_JdgList.Items(I).Text
            xy = CInt(Strings.Right(pad, 2))
            If JdgRevised(xy) = 1 Then
                LstV_JdgList.Items(I).BackColor = Color.MistyRose
            End If
        Next
        For I = 0 To LstV_AstList.Items.Count - 1
            pad = LstV_AstList.Items(I).Text
            xy = CInt(Strings.Right(pad, 2))
            If AstRevised(xy) = 1 Then
                LstV_AstList.Items(I).BackColor = Color.MistyRose
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads characters 9, 68, 71 and 72 of Flags. Characters 9 and 72 count as on only when they
    ''' are "Y", while 68 and 71 count as on unless they are "N". Because Mid returns an empty
    ''' string past the end of the text, a short Flags string leaves 68 and 71 on and 9 and 72 off.
    ''' </summary>
    Private Sub DoFlagSettings(sender As Object, e As EventArgs)
        'Show the stored output settings on the check box and the menus
        GetxFlags()
        '   - officials flag
        If Mid(Flags, 9, 1) <> "Y" Then
            Chk_FAIflag.Checked = False
            ToolStrip_FAIflags.Text = "Officials get own flag - click for FAI"
            Menu_FAIflags.Text = "Officials get own flag - click for FAI"
            Menu_FAIflags.Checked = False
        Else
            Chk_FAIflag.Checked = True
            ToolStrip_FAIflags.Text = "Officials get FAI flag - click to turn OFF"
            Menu_FAIflags.Text = "Officials get FAI flag - click to turn OFF"
            Menu_FAIflags.Checked = True
        End If
        '   - MemChapt
        If Mid(Flags, 68, 1) <> "N" Then
            ToolStrip_MemChapt.Text = "Print Mem/Chapters on - click to turn off"
            Menu_MemChapt.Text = "Print Mem/Chapters on - click to turn off"
            Menu_MemChapt.CheckState = CheckState.Checked
        Else
            ToolStrip_MemChapt.Text = "Print Mem/Chapters off - click to turn on"
            Menu_MemChapt.Text = "Print Mem/Chapters off - click to turn on"
            Menu_MemChapt.CheckState = CheckState.Unchecked
        End If
        '   - Highlighter flag
        If Mid(Flags, 71, 1) <> "N" Then
            Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            ' PrintBG mirrors character 71 so that other code can read the highlighter state
            ' without parsing Flags.
            PrintBG = True
        Else
            Toolstrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If
        '   - National Flags flag
        If Mid(Flags, 72, 1) = "Y" Then
            ToolStrip_Flags.Text = "National flags on - click to turn off"
            Menu_Flags.Text = "National flags on - click to turn off"
            Menu_Flags.CheckState = CheckState.Checked
        Else
            ToolStrip_Flags.Text = "National flags off - click to turn on"
            Menu_Flags.Text = "National flags off - click to turn on"
            Menu_Flags.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Flips character 9 between "Y" and "N", and any value other than "Y" becomes "Y". Re-reading
    ''' Flags before the flip and calling DoFlagSettings after it keep the checkbox, menu and
    ''' toolbar in step, whichever of the three was clicked.
    ''' </summary>
    Private Sub Chk_FAIflag_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_FAIflag.Click, Menu_FAIflags.Click, ToolStrip_FAIflags.Click
        GetxFlags()
        Select Case Mid(Flags, 9, 1)
            Case "Y" : Mid(Flags, 9, 1) = "N"
            Case Else : Mid(Flags, 9, 1) = "Y"
        End Select
        PutxFlags()
        DoFlagSettings(sender, e)
    End Sub

    Private Sub Frm_JudgeAsstRegister_SizeChanged(sender As Object, e As EventArgs) _
                                                      Handles Me.SizeChanged
        ' Keeps the bottom panel 121 pixels above the form's bottom edge and makes both lists 154
        ' pixels shorter than the form. For example, a form 600 pixels high puts the panel at y =
        ' 479 and makes the lists 446 high.
        Pan_Base.Location = New Point(7, Me.Height - 121)
        LstV_JdgList.Height = Me.Height - 154
        LstV_AstList.Height = Me.Height - 154
    End Sub

    ''' <summary>
    ''' Index 0 of the chief-judge combo counts as no nomination. The method sets OK so that
    ''' UpdateCJdata can stop.
    ''' </summary>
    Private Sub NoChiefJudge_Message()
        OK = True
        If Combo_ChiefJudge.SelectedIndex = 0 Then
            Msg_Text = "The overall Contest Chief Judge is not nominated ..."
            Msg_Text &= "¦You must nominate one judge as the overall Contest Chief Judge by"
            Msg_Text &= "¦selecting the name of the CJ from the Contest Chief Judge drop-list.¦ "
            Msg_Text &= "¦You can set a local 'alternative' CJ on the Judge Allocation form"
            Msg_Text &= "¦for any individual sequence where this is required."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            OK = False
            Exit Sub
        End If
    End Sub
End Class
