' Imports pilots from a CSV file into the registration list and handles the detail-panel chores
' around it. The import handler first saves any pending edits, then opens the import dialog, which
' leaves parsed records in TxStore1. If OK is set and the duplicate check leaves records to take,
' ImportPilotData appends them to LstV_Reg as new numbered rows tinted MistyRose and fills empty
' Pname1/Pname2 entries from the list. ClearPilotDetails resets the entry controls and re-tints
' LightGray rows by asking TestIfItemChanged whether each row still matches its stored values.
' Sort menu clicks and column-header clicks both set SortBy and then call SortTheTable.
Partial Public Class Frm_PilotRegister
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TxStore1 is indexed (field, record), and records are read from index 1 upward. A record is
    ''' added only when field 0, the name, is non-blank and is not the text "Duplicate". New rows
    ''' are numbered on from the current count: with 12 rows already listed, the first imported row
    ''' gets "013". Field 0 fills the name column (subitem 2) and field 1 sits before it. The
    ''' remaining fields follow in order, except that fields 7 and 6 are swapped, and fixed
    ''' placeholder values fill the last columns.
    ''' </summary>
    Private Sub ImportPilotData(ByVal NxtP As String) 'data is put into TxStore1 in the CSVimporter
        ' SortTheTable runs once with PnumSort raised, then the sorter is detached so the items
        ' appended below are not re-sorted as each one is added.
        PnumSort = True
        SortTheTable()
        PnumSort = False
        LstV_Reg.ListViewItemSorter = Nothing
        Dim LastItem As Integer
        Dim LItem As ListViewItem
        Dim ItemStr As String

        LstV_Reg.BeginUpdate()                      'disable the listview update - see end
        LastItem = LstV_Reg.Items.Count
        For CSVitem As Integer = 1 To UBound(TxStore1, 2)
            ' The > "" test is a string comparison, true for any non-blank text.
            If Trim(TxStore1(0, CSVitem)) > "" _
                   And Trim(TxStore1(0, CSVitem)) <> "Duplicate" Then
                LastItem = LastItem + 1
                NxtP = Format(LastItem, "000")
                LItem = LstV_Reg.Items.Add(NxtP)
                ItemStr = TxStore1(1, CSVitem)
                ' A blank field is stored as a single space, and the same substitution is applied
                ' to each copied field except field 9.
                If ItemStr = "" Then ItemStr = " "
                LItem.SubItems.Add(ItemStr)
                ItemStr = TxStore1(0, CSVitem)
                If ItemStr = "" Then ItemStr = " "
                LItem.SubItems.Add(ItemStr)
                ItemStr = TxStore1(2, CSVitem)
                If ItemStr = "" Then ItemStr = " "
                LItem.SubItems.Add(ItemStr)
                ItemStr = TxStore1(3, CSVitem)
                If ItemStr = "" Then ItemStr = " "
                LItem.SubItems.Add(ItemStr)
                ItemStr = TxStore1(4, CSVitem)
                If ItemStr = "" Then ItemStr = " "
                LItem.SubItems.Add(ItemStr)
                ItemStr = TxStore1(5, CSVitem)
                If ItemStr = "" Then ItemStr = " "
                LItem.SubItems.Add(ItemStr)
                ' Field 7 is added before field 6, so their column order is the reverse of the CSV
                ' order.
                ItemStr = TxStore1(7, CSVitem)
                If ItemStr = "" Then ItemStr = " "
                LItem.SubItems.Add(ItemStr)
                ItemStr = TxStore1(6, CSVitem)
                If ItemStr = "" Then ItemStr = " "
                LItem.SubItems.Add(ItemStr)
                LItem.SubItems.Add("??") 'A holding value
                ItemStr = TxStore1(8, CSVitem)
                If ItemStr = "" Then ItemStr = " "
                LItem.SubItems.Add(ItemStr)
                ' Field 8 is followed by a marker column that reads "Full" when the field has text
                ' and a space otherwise; field 9 below gets the same treatment.
                If TxStore1(8, CSVitem) > "" Then
                    LItem.SubItems.Add("Full")
                Else
                    LItem.SubItems.Add(" ")
                End If
                LItem.SubItems.Add(TxStore1(9, CSVitem)) 'control/combo box text when LstV clicked on
                If TxStore1(9, CSVitem) > "" Then
                    LItem.SubItems.Add("Full")
                Else
                    LItem.SubItems.Add(" ")
                End If
                ItemStr = TxStore1(10, CSVitem)
                If ItemStr = "" Then ItemStr = " "
                LItem.SubItems.Add(ItemStr)
                LItem.SubItems.Add("Yes")
                LItem.SubItems.Add(" ")
                LItem.SubItems.Add("y")
                ' MistyRose is also the colour ClearPilotDetails gives to rows that differ from
                ' stored values.
                LItem.BackColor = System.Drawing.Color.MistyRose
            End If
        Next
        ' Pname1 and Pname2 are 1-based and follow list position, so list item Xcount maps to
        ' entry Xcount + 1. Only empty entries are filled, from the name column, so names that
        ' already exist are kept.
        For Xcount As Integer = 0 To LstV_Reg.Items.Count - 1
            If Pname1(Xcount + 1) = "" Then
                ItemStr = LstV_Reg.Items.Item(Xcount).SubItems(2).Text
                'the namestores 1 and 2 still have the next number values ...
                'they need to receive the correct values - i.e. from LstV_Reg
                Pname1(Xcount + 1) = NamePartReturn(ItemStr, 11) ' editing requries it
                Pname2(Xcount + 1) = FormatLastName(NamePartReturn(ItemStr, 12))
            End If
        Next
        LstV_Reg.EndUpdate() 'reenable the LstV_Reg update
        ' Sorts again now that PnumSort is False, so the appended rows join the table's normal
        ' order.
        SortTheTable()
    End Sub

    ''' <summary>
    ''' The form position is captured here so it can be restored after AdjustForm resizes the form.
    ''' Pending edits are saved before the import dialog opens.
    ''' </summary>
    Private Sub Menu_CSVimport_Click(sender As Object, e As EventArgs) Handles ToolStrip_CSVimport.Click, Menu_ManageCSVimport.Click
        'Import DB from a Comma Separated Values file see Frm_CSVimport for more
        Dim Xtemp As Integer
        Dim NxtP As String
        Dim Position As Point
        Position = New Point(Me.Location)
        If IsUpdated Then
            Msg_Text = "Some changes have been made ..."
            Msg_Text &= "¦Your changes will be saved first."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            SaveEverything(sender, e)
            SetIsUpdated(False)
        End If
        Frm_PilotImportCSV.ShowDialog() 'ODBC file picker is included here. When closed the data is in TxStore1()
        DoFlagSettings(sender, e)
        If OK Then
            NxtP = "None"
            ' CheckForDuplications sets Xtemp, and the import runs only when Xtemp is below the
            ' highest record index: with records 1 to 8, an Xtemp of 8 skips the import.
            CheckForDuplications(Xtemp)
            If Xtemp < UBound(TxStore1, 2) Then
                ImportPilotData(NxtP)
                SetIsUpdated(True)
                GetxFlags()
                ' Character 68 of Flags is changed between GetxFlags and PutxFlags, so this
                ' read-modify-write order must be kept; DoFlagSettings is then called again after
                ' the write.
                Mid(Flags, 68, 1) = "Y" ' set Pilot import done
                PutxFlags()
                DoFlagSettings(sender, e)
            End If
            CheckPilotInfo(sender, e) 'for debugging states
            AdjustForm(Me, 129, LstV_Reg)
            ' Puts the form back where it was before AdjustForm ran.
            Me.Location = Position
        End If
    End Sub

    ''' <summary>
    ''' Builds one warning about unsupported Levels, joining its lines with the ¦ character. The
    ''' list is first scrolled to its last row so the appended rows are in view. Lev2Note is added
    ''' only when the BadLevels text contains "Level-2".
    ''' </summary>
    Private Sub ShowBadLevels(ByVal BadLevels As String)
        LstV_Reg.EnsureVisible(LstV_Reg.Items.Count - 1)
        Msg_Text = "Be aware that ..."
        Msg_Text &= "¦One or more Pilot Level settings are not currently supported in this contest and"
        Msg_Text &= "¦you must revise every one before you can Save this table:"
        Msg_Text &= "¦¦" & BadLevels
        If InStr(BadLevels, "Level-2") >= 1 Then
            Msg_Text &= "¦" & Lev2Note
        End If
        Msg_Text &= "¦¦Tip: In the Pilot Registration form you can RIGHT-Click a Pilot to display a drop-list"
        Msg_Text &= "¦of all the Levels and quickly change Level-1 or 2 to a different setting."
        Msg_Text &= "¦¦Alternatively you can Save them unchanged and then revise your contest Levels"
        Msg_Text &= "¦to match the imported Pilots, but you must be VERY careful to ensure that the level"
        Msg_Text &= "¦of every Pilot registered here is also included in the Levels / Categories form."
        Msg_Text &= "¦¦Your existing set of 12 stored contest Levels / Categories is:¦" & Levels
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "O"
        ShowMessage(Me)
    End Sub

    ''' <summary>
    ''' Keeps IsUpdated and the enabled state of Ctx_CloseForm in step, so the close entry is
    ''' enabled only while there are unsaved changes.
    ''' </summary>
    Private Function SetIsUpdated(ByVal TrueFalse As Boolean) As Boolean
        Select Case TrueFalse
            Case True
                IsUpdated = True
            Case Else
                IsUpdated = False
        End Select
        Ctx_CloseForm.Enabled = TrueFalse
    End Function

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles Btn_Clear.Click
        ClearPilotDetails()
    End Sub

    ''' <summary>
    ''' Choosing any Level other than the first entry (index 0) sets the matching status combo to
    ''' index 1, and going back to index 0 resets it to 0. sender.name is late-bound, and any sender
    ''' other than ComboLev1 is handled as ComboLev2.
    ''' </summary>
    Private Sub ComboLev1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboLev1.SelectedIndexChanged, ComboLev2.SelectedIndexChanged 'automatic change to fullstop when Lev 1 or 2 is set
        Select Case sender.name
            Case "ComboLev1"
                If ComboLev1.SelectedIndex > 0 Then
                    Combo_HC1.SelectedIndex = 1
                Else
                    Combo_HC1.SelectedIndex = 0
                End If
            Case Else
                If ComboLev2.SelectedIndex > 0 Then
                    Combo_HC2.SelectedIndex = 1
                Else
                    Combo_HC2.SelectedIndex = 0
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Pending changes are saved first, and the form position is stored in Xloc/Yloc before the
    ''' photo manager opens modally.
    ''' </summary>
    Private Sub Btn_LinkPhoto_Click(sender As Object, e As EventArgs) Handles Menu_Photo.Click
        If IsUpdated Then
            Msg_Text = "Some changes have been made ..."
            Msg_Text &= "¦Your changes will be saved first."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            SaveEverything(sender, e)
            SetIsUpdated(False)
        End If

        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_PhotoManager.ShowDialog()
    End Sub

    Private Sub Menu_Flags_Click(sender As Object, e As EventArgs) Handles Menu_Flags.Click, ToolStrip_Flags.Click
        NatFlag_OnOrOff()
        DoFlagSettings(sender, e) 'is in Form_Flags for general reference - not specific to this From ...
    End Sub

    ''' <summary>
    ''' When Chk_LevStat1 is checked, Level-1 and Status-1 keep their current values and are not
    ''' cleared. PilotNumber becomes one past the current row count, ready for a new entry.
    ''' </summary>
    Private Sub ClearPilotDetails()
        TxtNameFirst.Text = ""
        TxtNameLast.Text = ""
        Txt_MemNo.Text = ""
        Txt_Chapter.Text = ""
        Rad_Male.Checked = True
        Combo_AcType.Text = ""
        TxtAircraftReg.Text = Trim(RegPrefix)

        If Chk_LevStat1.Checked = False Then
            ComboLev1.SelectedIndex = 0
        End If
        ComboLev2.SelectedIndex = 0
        Check_Active.Checked = False
        If Chk_LevStat1.Checked = False Then
            Combo_HC1.SelectedIndex = 0
        End If
        Combo_HC2.SelectedIndex = 0
        ComboTeam.SelectedIndex = 0
        PilotNumber = LstV_Reg.Items.Count + 1
        HdrStrip_1.Text = "  Add or Edit Pilot registrations"
        Btn_Register.Text = AddNew
        Btn_Register.Enabled = False
        Btn_Clear.Enabled = False
        LstV_Reg.Focus()
        ' Re-applies the current flag so that Ctx_CloseForm matches it.
        SetIsUpdated(IsUpdated)
        ' Each LightGray row is re-checked against its stored values: rows that match become Ivory
        ' and rows that differ become MistyRose.
        For LstItem As Integer = 0 To LstV_Reg.Items.Count - 1
            If LstV_Reg.Items(LstItem).BackColor = Color.LightGray Then
                TestIfItemChanged(LstItem, LstV_Reg.Items(LstItem).Text)
                If OK Then
                    LstV_Reg.Items.Item(LstItem).BackColor = Color.Ivory
                Else
                    LstV_Reg.Items.Item(LstItem).BackColor = Color.MistyRose
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Compares one list row with values stored under keys "pilot" &amp; Pnum &amp; "_" &amp;
    ''' field, and stops with OK = False at the first mismatch. For example, Pnum "007" reads keys
    ''' such as "pilot007_sex", while the name lookup passes Val("007") = 7. A status column fails
    ''' only when it shows "H/C" and the stored value is not "H", so a row without "H/C" never fails
    ''' on status. The Act column checks "Yes" against "A" and "No" against "N".
    ''' </summary>
    Private Sub TestIfItemChanged(ByVal LstvNum As Integer, ByVal Pnum As String)
        OK = True
        Dim Xstr As String = "pilot" & Pnum & "_"
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lsex).Text <> GetX(Xstr & "sex") Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lnam).Text <> GetxSomeName("pilot", Val(Pnum)) Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Ljnr).Text <> GetX(Xstr & "junior") Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lmem).Text <> GetX(Xstr & "memb") Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lchp).Text <> GetX(Xstr & "chap") Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Ltyp).Text <> GetX(Xstr & "actype") Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lreg).Text <> GetX(Xstr & "acreg") Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lvl1).Text <> GetX(Xstr & "lev1") Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lhc1).Text = "H/C" And GetX(Xstr & "hc1") <> "H" Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lvl2).Text <> GetX(Xstr & "lev2") Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lhc2).Text = "H/C" And GetX(Xstr & "hc2") <> "H" Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lnat).Text <> GetX(Xstr & "nat") Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lact).Text = "Yes" And GetX(Xstr & "active") <> "A" Then OK = False : Exit Sub
        If LstV_Reg.Items.Item(LstvNum).SubItems(Lact).Text = "No" And GetX(Xstr & "active") <> "N" Then OK = False : Exit Sub
    End Sub

    ''' <summary>
    ''' Restores the plain column-header and sort-menu captions. The chapter column and its menu
    ''' entry take their wording from ChapterOrLicense.
    ''' </summary>
    Private Sub ResetColHeaderTexts()
        LstV_Reg.Columns.Item(Lpno).Text = " №" 'Don't confuse № with # 
        LstV_Reg.Columns.Item(Lsex).Text = "Sex"
        LstV_Reg.Columns.Item(Lnam).Text = "Pilots Name"
        LstV_Reg.Columns.Item(Ljnr).Text = "Junr"
        LstV_Reg.Columns.Item(Lrok).Text = "Rook"
        LstV_Reg.Columns.Item(Lmem).Text = "Mem.№"
        LstV_Reg.Columns.Item(Lchp).Text = ChapterOrLicense
        LstV_Reg.Columns.Item(Ltyp).Text = "A/c Type"
        LstV_Reg.Columns.Item(Lreg).Text = "A/c Reg'n"
        LstV_Reg.Columns.Item(Lvl1).Text = "Level-1"
        LstV_Reg.Columns.Item(Lhc1).Text = "Status-1"
        LstV_Reg.Columns.Item(Lvl2).Text = "Level-2"
        LstV_Reg.Columns.Item(Lhc2).Text = "Status-2"
        LstV_Reg.Columns.Item(Lnat).Text = "Team"
        LstV_Reg.Columns.Item(Lact).Text = "Act"
        LstV_Reg.Columns.Item(Labc).Text = "ID №"
        LstV_Reg.Columns.Item(Lmul).Text = "Multi"
        LstV_Reg.Columns.Item(Lgdp).Text = "@"

        Menu_SortPnum.Text = "Pilot number"
        Menu_SortMF.Text = "Male or Female"
        Menu_SortPname.Text = "Pilots Name"
        Menu_SortJunior.Text = "Junior"
        Menu_SortRookie.Text = "Rookie"
        Menu_SortMembNum.Text = "Membership No."
        Menu_SortChapter.Text = ChapterOrLicense & " Identity"
        Menu_SortPlaneType.Text = "Aeroplane Type"
        Menu_SortPlaneReg.Text = "Aeroplane Reg'n"
        Menu_SortMulti.Text = "Multi ref. A, B, C ..."
        Menu_SortLevel1.Text = "Pilots Level 1"
        Menu_SortStatus1.Text = "Pilots Status 1"
        Menu_SortLevel2.Text = "Pilots Level 2"
        Menu_SortStatus2.Text = "Pilots Status 2"
        Menu_SortNation.Text = "Pilot Teams"
        Menu_SortActive.Text = "Active or not"
        Menu_SortBC.Text = "ID code number"
    End Sub

    ''' <summary>
    ''' A menu item's ToString gives its caption text. The " ↓" and " ↑" suffixes are removed before
    ''' the caption is mapped to a SortBy index. A caption that matches no case leaves SortBy
    ''' unchanged, so SortTheTable sorts again by the previous choice.
    ''' </summary>
    Private Sub Menu_SortingClick(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_SortPnum.Click, Menu_SortMF.Click, Menu_SortPname.Click, Menu_SortJunior.Click, Menu_SortRookie.Click, Menu_SortMembNum.Click, Menu_SortChapter.Click, Menu_SortPlaneType.Click, Menu_SortPlaneReg.Click, Menu_SortMulti.Click, Menu_SortLevel1.Click, Menu_SortStatus1.Click, Menu_SortLevel2.Click, Menu_SortStatus2.Click, Menu_SortNation.Click, Menu_SortActive.Click, Menu_SortBC.Click
        Dim ChosenItem As String = sender.ToString 'This stops exceptions in the Select routine below ...
        ChosenItem = ChosenItem.Replace(" ↓", "")
        ChosenItem = ChosenItem.Replace(" ↑", "")
        Select Case ChosenItem
            Case "Pilot number" : SortBy = 0
            Case "Male or Female" : SortBy = 1
            Case "Pilots Name" : SortBy = 2
            Case "Junior" : SortBy = 3
            Case "Rookie" : SortBy = 4
            Case "Membership No." : SortBy = 5
            Case "Chapter Identity" : SortBy = 6
            Case "Aeroplane Type" : SortBy = 7
            Case "Aeroplane Reg'n" : SortBy = 8
            Case "Pilots Level 1" : SortBy = 9
            Case "Pilots Status 1" : SortBy = 10
            Case "Pilots Level 2" : SortBy = 11
            Case "Pilots Status 2" : SortBy = 12
            Case "Pilots Nationality" : SortBy = 13
            Case "Active or not" : SortBy = 14
            Case "ID code №" : SortBy = 15
            Case "Multi ref. A, B, C ..." : SortBy = 16
        End Select
        SortTheTable()
    End Sub

    ''' <summary>
    ''' The clicked column index is used directly as SortBy.
    ''' </summary>
    Private Sub LstV_Reg_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LstV_Reg.ColumnClick
        SortBy = e.Column
        SortTheTable()
    End Sub
End Class
