' Edits a KP file held as one string, AllFile, through the form's menus and buttons. AllFile is a
' header followed by data sets, and each set begins with "<title>". Handlers move values between
' AllFile, the DataSetCopy string and three panels: K-factors in Pan_Kf, overall Ks in Pan_Ok and
' penalties in Pan_Pe. Edits are marked through SetIsupdated, and NotNow is held True while the
' code itself clears the form or moves the selection. The AddNewSet flag decides whether the
' NewTxb/NewBtn overlay adds a new title or renames the selected one. Deleting a set keeps the
' removed text in DelDatSet so it can be restored, and saving writes the target year into
' characters 7 to 10 before writing the file.
Imports System.Math
Imports System.IO

Partial Public Class Frm_KpFileEditCreate
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Copies overall Ks and penalties from DataSetCopy into the panels, reading each field as a
  ''' prefix plus a suffix through GetFx. A group is filled only when its "active" field is "A";
  ''' otherwise only its checkbox is cleared and the old text stays in the boxes. For example, ix =
  ''' 2 reads "oak2active" and fills Chk_OK2, Txt_Ot02 and Txt_OK02.
  ''' </summary>
  Private Sub Menu_PasteOKsAndPs_Click(sender As Object, e As EventArgs) Handles Menu_PasteOKsAndPs.Click

    Dim str, StrN As String
    Dim t, p As TextBox
    Dim c As CheckBox

    For ix = 1 To 3
      StrN = "oak" & ix

      str = GetFx(StrN & "active", DataSetCopy)
      c = CType(Pan_Ok.Controls("Chk_OK" & ix), Windows.Forms.CheckBox)
      t = CType(Pan_Ok.Controls("Txt_Ot" & ix.ToString.PadLeft(2, "0"c)), Windows.Forms.TextBox)
      p = CType(Pan_Ok.Controls("Txt_OK" & ix.ToString.PadLeft(2, "0"c)), Windows.Forms.TextBox)

      If str = "A" Then
        c.Checked = True
        str = GetFx(StrN & "title", DataSetCopy)
        t.Text = str
        str = GetFx(StrN & "value", DataSetCopy)
        p.Text = str

      Else
        c.Checked = False
      End If

    Next

    ' Penalties 01 to 08 share one layout: a checkbox, a title box Txt_PnNN and a value box
    ' Txt_VaNN.
    For ix = 1 To 8
      StrN = "pen" & ix.ToString.PadLeft(2, "0"c)
      str = GetFx(StrN & "active", DataSetCopy)
      c = CType(Pan_Pe.Controls("Chk_Pn" & ix.ToString.PadLeft(2, "0"c)), Windows.Forms.CheckBox)
      t = CType(Pan_Pe.Controls("Txt_Pn" & ix.ToString.PadLeft(2, "0"c)), Windows.Forms.TextBox)
      p = CType(Pan_Pe.Controls("Txt_Va" & ix.ToString.PadLeft(2, "0"c)), Windows.Forms.TextBox)

      If str = "A" Then
        c.Checked = True
        str = GetFx(StrN & "title", DataSetCopy)
        t.Text = str
        str = GetFx(StrN & "value", DataSetCopy)
        p.Text = str

      Else
        c.Checked = False
      End If

    Next

    ' Time penalty
    StrN = "pen09"
    ' Penalty 09 uses "rate" in place of "value", and its min and max are held as seconds.
    ' SecsToMinsSecs splits each into minutes (Txt_Va15 and Txt_Va16) and seconds (Txt_Va09 and
    ' Txt_Va10).
    str = GetFx(StrN & "active", DataSetCopy)
    c = CType(Pan_Pe.Controls("Chk_Pn09"), Windows.Forms.CheckBox)
    t = CType(Pan_Pe.Controls("Txt_Pn09"), Windows.Forms.TextBox)
    p = CType(Pan_Pe.Controls("Txt_Va11"), Windows.Forms.TextBox)

    If str = "A" Then
      c.Checked = True
      str = GetFx(StrN & "title", DataSetCopy)
      t.Text = str
      str = GetFx(StrN & "rate", DataSetCopy)
      p.Text = str
      Dim Mins As String = ""
      Dim Secs As String = ""
      str = GetFx(StrN & "minval", DataSetCopy)
      Module_Functions.SecsToMinsSecs(str, Mins, Secs)
      p = CType(Pan_Pe.Controls("Txt_Va15"), Windows.Forms.TextBox)
      p.Text = Mins
      p = CType(Pan_Pe.Controls("Txt_Va09"), Windows.Forms.TextBox)
      p.Text = Secs
      str = GetFx(StrN & "maxval", DataSetCopy)
      Module_Functions.SecsToMinsSecs(str, Mins, Secs)
      p = CType(Pan_Pe.Controls("Txt_Va16"), Windows.Forms.TextBox)
      p.Text = Mins
      p = CType(Pan_Pe.Controls("Txt_Va10"), Windows.Forms.TextBox)
      p.Text = Secs

    Else
      c.Checked = False

    End If

    ' Out of limits
    StrN = "pen10"
    ' Penalty 10 also uses "rate", but its min and max go into Txt_Va12 and Txt_Va13 unchanged.
    str = GetFx(StrN & "active", DataSetCopy)
    c = CType(Pan_Pe.Controls("Chk_Pn10"), Windows.Forms.CheckBox)
    t = CType(Pan_Pe.Controls("Txt_Pn10"), Windows.Forms.TextBox)
    p = CType(Pan_Pe.Controls("Txt_Va14"), Windows.Forms.TextBox)

    If str = "A" Then
      c.Checked = True
      str = GetFx(StrN & "title", DataSetCopy)
      t.Text = str
      str = GetFx(StrN & "rate", DataSetCopy)
      p.Text = str
      str = GetFx(StrN & "minval", DataSetCopy)
      p = CType(Pan_Pe.Controls("Txt_Va12"), Windows.Forms.TextBox)
      p.Text = str
      str = GetFx(StrN & "maxval", DataSetCopy)
      p = CType(Pan_Pe.Controls("Txt_Va13"), Windows.Forms.TextBox)
      p.Text = str

    Else
      c.Checked = False

    End If

    ' The pasted values are not yet in AllFile, so the set is marked as changed.
    SetIsupdated(True)

  End Sub

  ''' <summary>
  ''' Adding reuses the title editor: with AddNewSet True it opens with an empty title, and the Done
  ''' button appends the title in place of renaming one.
  ''' </summary>
  Private Sub Btn_AddNewSet_Click(sender As Object, e As EventArgs) Handles Btn_AddNewSet.Click, Menu_AddNewDataSet.Click

    AddNewSet = True
    Btn_EditDataSetTitle_Click(sender, e)

  End Sub

  Private Sub Btn_EditDataSetTitle_Click(sender As Object, e As EventArgs) Handles Btn_EditDataSetTitle.Click, Menu_EditDataSetTitle.Click

    Dim Wkg_Title As String
    Dim i As Integer

    ' When renaming with nothing selected, the editor does not open.
    If AddNewSet Then
      Wkg_Title = ""
    Else
      i = Combo_DataSets.SelectedIndex
      If i < 0 Then Exit Sub
      Wkg_Title = Combo_DataSets.Items(i).ToString
    End If
    ' NewTxb and NewBtn are placed over the form as a small editor. Until Done is clicked, the
    ' combo and both title buttons are disabled so the selection cannot change during the edit.
    With NewTxb
      .Name = "Txb_EditSetTitle"
      .BackColor = Color.FromArgb(192, 255, 192)
      .ForeColor = Color.DarkRed
      .BorderStyle = BorderStyle.FixedSingle
      .Location = New Point(87, 224)
      .Width = 308
      .Text = Wkg_Title
      .SelectionStart = Len(Wkg_Title)
      .SelectAll()
      .Visible = True
      .BringToFront()
    End With

    With NewBtn
      .Name = "Btn_OK_DataSetTitle"
      .Width = 72 : .Height = 23
      .FlatStyle = FlatStyle.Flat
      .BackColor = Color.GreenYellow
      .ForeColor = Color.Black
      .Cursor = Cursors.Hand
      .Location = New Point(397, 222)
      .Text = "Done"
      .TextAlign = ContentAlignment.MiddleCenter
      .Visible = True
      .BringToFront()
    End With

    Btn_EditDataSetTitle.Enabled = False
    Btn_AddNewSet.Enabled = False
    Combo_DataSets.Enabled = False

  End Sub

  Private Sub Btn_OK_DataSetTitle_Click(sender As Object, e As EventArgs) Handles NewBtn.Click

    Dim WkgString As String
    Dim ComboIndex, TitlePosition As Integer
    Dim Wkg_Title As String

    ' Any non-empty string compares greater than "", so this branch runs only when the trimmed
    ' title has text.
    WkgString = Trim(NewTxb.Text)
    If WkgString > "" Then
      If AddNewSet Then
        ' NotNow covers both the new selection and the clearing of the form, so the new set starts
        ' empty.
        NotNow = True
        Combo_DataSets.Items.Add(Trim(NewTxb.Text))
        Combo_DataSets.SelectedIndex = Combo_DataSets.Items.Count - 1
        ClearTheForm(sender, e)
        NotNow = False
        SetIsupdated(True)
      Else
        ' Replacing an existing data set title.
        ComboIndex = Combo_DataSets.SelectedIndex
        Wkg_Title = Combo_DataSets.Items(ComboIndex).ToString
        Combo_DataSets.Items(ComboIndex) = Trim(NewTxb.Text)
        ' Need to find and replace in the AllFile as well.
        TitlePosition = InStr(AllFile, "<title>" & Wkg_Title & vbCrLf)
        AllFile = TxReplace(AllFile, Wkg_Title, Trim(NewTxb.Text), TitlePosition)
        SetIsupdated(True)
      End If

    Else
      ' An empty title cancels the edit. The overlay is hidden and the controls are enabled again,
      ' with nothing changed.
      NewTxb.Visible = False
      NewBtn.Visible = False
      Btn_EditDataSetTitle.Enabled = True
      Btn_AddNewSet.Enabled = True
      Combo_DataSets.Enabled = True
      AddNewSet = False
      Exit Sub

    End If

    NewTxb.Text = ""
    NewTxb.Visible = False
    NewBtn.Visible = False
    Btn_AddNewSet.Enabled = True
    Btn_EditDataSetTitle.Enabled = True
    ' The label shows the 1-based set number with two digits; for example, index 2 gives "KP Set №
    ' 03".
    Lab_SetNumber.Text = "KP Set № " & (Combo_DataSets.SelectedIndex + 1).ToString.PadLeft(2, "0"c)
    Combo_DataSets.Enabled = True

    AddNewSet = False

  End Sub

  ''' <summary>
  ''' Clears K-factors, figure codes and overall Ks and penalties with NotNow held True. Clearing
  ''' the figure codes calls SetIsupdated(True), so callers that need the set unmarked reset it
  ''' afterwards.
  ''' </summary>
  Private Sub ClearTheForm(sender As Object, e As EventArgs)

    NotNow = True
    Menu_ClearKfactors_Click(sender, e)
    Menu_ClearFigCodes_Click(sender, e)
    Menu_ClearOallKandP_Click(sender, e)
    NotNow = False

  End Sub

  ''' <summary>
  ''' Clears all figure codes, then gives labels whose names end in 01 to 05 the letters A to E. For
  ''' example, "03" gives Chr(3 + 64) = "C".
  ''' </summary>
  Private Sub Menu_SetFigCodesAtoE_Click(sender As Object, e As EventArgs) Handles Menu_SetFigCodesAtoE.Click

    Menu_ClearFigCodes_Click(sender, e)
    Dim WkgStr As String
    For Each Item In Pan_Kf.Controls
      If Item.Name.StartsWith("Lab_") Then
        Flab = CType(Item, Label)
        WkgStr = Strings.Right(Flab.Name, 2)
        If WkgStr <> "01" And WkgStr <> "02" And WkgStr <> "03" And WkgStr <> "04" And WkgStr <> "05" Then
          ' Do nothing
        Else
          Flab.Text = Chr(CInt(Val(WkgStr) + 64))
        End If
      End If
    Next

    Pan_Kf.Refresh()
    SetIsupdated(True)

  End Sub

  ''' <summary>
  ''' Same as the A to E menu, but for the ten labels ending 01 to 10, which get A to J.
  ''' </summary>
  Private Sub Menu_SetFigCodesAtoJ_Click(sender As Object, e As EventArgs) Handles Menu_SetFigCodesAtoJ.Click

    Menu_ClearFigCodes_Click(sender, e)
    Dim WkgStr As String
    For Each Item In Pan_Kf.Controls
      If Item.Name.StartsWith("Lab_") Then
        Flab = CType(Item, Label)
        WkgStr = Strings.Right(Flab.Name, 2)
        Select Case WkgStr
          Case "01", "02", "03", "04", "05", "06", "07", "08", "09", "10"
            Flab.Text = Chr(CInt(Val(WkgStr) + 64))
          Case Else
            ' Do nothing
        End Select
      End If
    Next

    Pan_Kf.Refresh()
    SetIsupdated(True)

  End Sub

  ''' <summary>
  ''' Empties every label in Pan_Kf whose name starts with "Lab_" and marks the set as changed.
  ''' </summary>
  Private Sub Menu_ClearFigCodes_Click(sender As Object, e As EventArgs) Handles Menu_ClearAllFigCodes.Click

    For Each Item In Pan_Kf.Controls
      If Item.Name.StartsWith("Lab_") Then
        Flab = CType(Item, Label)
        Flab.Text = ""
      End If
    Next

    Pan_Kf.Refresh()
    SetIsupdated(True)

  End Sub

  ''' <summary>
  ''' Empties the K-factor text boxes, the Lab_Fcode labels and the total. It does not mark the set
  ''' as changed, unlike the figure-code clear.
  ''' </summary>
  Private Sub Menu_ClearKfactors_Click(sender As Object, e As EventArgs) Handles Menu_ClearKfactors.Click

    For Each Item In Pan_Kf.Controls
      If Item.Name.StartsWith("Txt_") Then
        TxBx = CType(Item, TextBox)
        TxBx.Text = ""
      ElseIf Item.Name.StartsWith("Lab_Fcode") Then
        Flab = CType(Item, Label)
        Flab.Text = ""
      End If
    Next

    Label_Total.Text = ""

    Pan_Kf.Refresh()

  End Sub

  ''' <summary>
  ''' Unchecks every checkbox and empties every text box in both the overall-K and penalty panels,
  ''' based only on the name prefix.
  ''' </summary>
  Private Sub Menu_ClearOallKandP_Click(sender As Object, e As EventArgs) Handles Menu_ClearOallKsandPs.Click

    For Each Item In Pan_Ok.Controls
      If Item.Name.StartsWith("Chk_") Then
        Ckbx = CType(Item, CheckBox)
        Ckbx.Checked = False
        Ckbx.Refresh()
      ElseIf Item.Name.StartsWith("Txt_") Then
        TxBx = CType(Item, TextBox)
        TxBx.Text = ""
        TxBx.Refresh()
      End If
    Next
    For Each Item In Pan_Pe.Controls
      If Item.Name.StartsWith("Chk_") Then
        Ckbx = CType(Item, CheckBox)
        Ckbx.Checked = False
        Ckbx.Refresh()
      ElseIf Item.Name.StartsWith("Txt_") Then
        TxBx = CType(Item, TextBox)
        TxBx.Text = ""
        TxBx.Refresh()
      End If
    Next

    Pan_Pe.Refresh()

  End Sub

  Private Sub Btn_DeleteThisDataSet_Click(sender As Object, e As EventArgs) Handles Menu_DeleteThisDataSet.Click

    Dim DestinationSet, Counter, StartPosition, NextStartPosition, StartDelete, EndDelete As Integer

    If Trim(Combo_DataSets.Text) = "" Then
      Msg_Text = "Ooops!"
      Msg_Text &= "¦The data Set title Is blank. Please enter"
      Msg_Text &= "¦a suitable title And Try again."
      Msg_BtnTxt = "O"
      Msg_BtnDlg = "Y"
      Msg_Type = "I"

      ShowMessage(Me)
      Exit Sub

    End If

    ' The set number is taken from the last two characters of the label; for example, "KP Set №
    ' 03" gives 3.
    DestinationSet = CInt(Val(Strings.Right(Lab_SetNumber.Text, 2)))

    ' Need to find the previous title loaction
    StartPosition = 1
    ' Counts "<title>" tags from the start until it reaches the tag of that set. The set's end is
    ' the next tag, searched from 5 characters past this one, or the end of AllFile when it is the
    ' last set.
    Counter = 0
    Do
      NextStartPosition = InStr((StartPosition), AllFile, "<title>")
      If NextStartPosition > 0 Then
        Counter += 1
        If Counter = DestinationSet Then
          ' This is the title we need to delete.
          StartDelete = NextStartPosition
          ' We now need to find the end of the current data set
          EndDelete = InStr((StartDelete + 5), AllFile, "<title>")
          If EndDelete < 1 Then
            EndDelete = Len(AllFile) + 1
          End If
          Exit Do
        Else
          ' We need to get next start position NextStartPosition
          StartPosition = NextStartPosition + 5
        End If
      Else
        Exit Do
      End If
    Loop

    ' The removed text starts two characters before its tag and stops two characters before the
    ' next tag. For example, with the tag at 100 and the next tag at 160, Mid(98, 60) covers
    ' characters 98 to 157.
    DelDatSet = Mid(AllFile, (NextStartPosition - 2), (EndDelete - NextStartPosition))

    DelDatName = Wkg_Title

    ' Replace removes every copy of that text from AllFile, not only the one that was found.
    AllFile = AllFile.Replace(DelDatSet, "")

    ' The tooltip of the restore menu names what a restore will bring back.
    Menu_RestoreLastDataSet.ToolTipText = "Restore To: " & DelDatName

    ClearTheForm(sender, e)
    ' The cleared screen holds no set, so the selection below must not save it over one.
    SetIsupdated(False)
    FillCombo_DataTitles(sender, e)
    ' Once the last set is deleted the new last one is selected, or none when none is left.
    If DestinationSet > Combo_DataSets.Items.Count Then
      Combo_DataSets.SelectedIndex = Combo_DataSets.Items.Count - 1
    ElseIf DestinationSet = 1 And Combo_DataSets.Items.Count > 0 Then
      Combo_DataSets.SelectedIndex = 0
    Else
      Combo_DataSets.SelectedIndex = DestinationSet - 1
    End If
    ' The change handler sets the label only when the selection moves, so it is set here too.
    Lab_SetNumber.Text = "KP Set № " & (Combo_DataSets.SelectedIndex + 1).ToString.PadLeft(2, "0"c)
    ' The form is rebuilt from AllFile for the set that is now selected.
    Make_DatFile(sender, e)
    Populate_Form(sender, e)

    Msg_Text = "Note -"
    Msg_Text &= "¦The data set with title:¦"
    Msg_Text &= "¦   " & Combo_DataSets.Text & "¦"
    Msg_Text &= "¦that you have just deleted can be restored using the Toolbox menu."
    Msg_BtnTxt = "O"
    Msg_BtnDlg = "Y"
    Msg_Type = "I"

    ShowMessage(Me)

  End Sub

  Private Sub MenuSaveAsImportFolder_Click(sender As Object, e As EventArgs) Handles MenuSaveAsImportFolder.Click

    Dim TextStr As String = Txt_ImportFrom.Text
    Dim Cnt As Integer = LastSlash(TextStr)
    ' With no slash or backslash, the save folder is left unchanged. Otherwise it becomes the text before
    ' the last slash or backslash, for example "Dir\file.ctx" gives "Dir".
    If Cnt > 0 Then Txt_SaveTarget.Text = Strings.Left(TextStr, Cnt - 1)

  End Sub

  ''' <summary>
  ''' Sets the save name to the import file name with no folder and no ".ctx". For example,
  ''' "Dir\kp.ctx" gives "kp". An empty import path shows an error instead.
  ''' </summary>
  Private Sub MenuSaveNameAsImportFrom_Click(sender As Object, e As EventArgs) Handles MenuSaveNameAsImportFrom.Click

    Dim Str1, Str2 As String
    Dim Cnt As Integer

    If Txt_ImportFrom.Text = "" Then
      Msg_Text = "Ooops -"
      Msg_Text &= "¦You must set the " & Invts & "Import from" & Invts & " target first!"
      Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "E"
      Str1 = ShowMessage(Me)
      Exit Sub
    Else
      Str1 = Txt_ImportFrom.Text
      Cnt = LastSlash(Str1)
      Str2 = Strings.Right(Str1, Len(Str1) - Cnt)
      Txt_SaveFileName.Text = Str2.Replace(".ctx", "")
    End If

  End Sub

  Private Sub MenuSetCurrentYear_Click(sender As Object, e As EventArgs) Handles MenuSetCurrentYear.Click

    ' DateString gives the date as month-day-year, so its last four characters are the year.
    Dim Str1 As String = DateString()

    Txt_TargetYear.Text = Strings.Right(Str1, 4)

  End Sub

  ''' <summary>
  ''' Runs the four fill-ins in order. The new-year fill-in comes after the current-year one and
  ''' overwrites it, so the target year ends up as next year.
  ''' </summary>
  Private Sub Menu_SetFileCriteria_Click(sender As Object, e As EventArgs) Handles Menu_SetFileCriteria.Click

    MenuSaveAsImportFolder.PerformClick()
    MenuSaveNameAsImportFrom.PerformClick()
    MenuSetCurrentYear.PerformClick()
    Menu_SetToNewYear.PerformClick()

  End Sub

  Private Sub Menu_SetToNewYear_Click(sender As Object, e As EventArgs) Handles Menu_SetToNewYear.Click

    ' The new year is the one after this year.
    Txt_TargetYear.Text = CStr(Year(Today) + 1)

  End Sub

  Private Sub Menu_SortDataSets_Click(sender As Object, e As EventArgs) Handles Menu_SortDataSets.Click

    ' Any change on show goes back into AllFile first. The sets then follow the header line
    ' in title order, and set 01 is shown.
    If IsUpdated Then
      AllFileUpdate(sender, e)
      If Not OK Then Exit Sub
    End If
    ' With no "<title>" in AllFile there is nothing to sort. Any text before the first tag is kept
    ' as the header.
    Dim x As Integer = InStr(AllFile, "<title>")
    If x < 1 Then Exit Sub
    Dim Sets As New List(Of String)
    ' The split removes the tags, so each piece gets its tag back and ends with exactly one CR LF.
    ' Sorting the whole pieces without regard to case orders them mainly by title.
    For Each DataSet As String In Mid(AllFile, x).Split({"<title>"}, StringSplitOptions.RemoveEmptyEntries)
      Sets.Add("<title>" & DataSet.TrimEnd(vbCr, vbLf) & vbCrLf)
    Next
    AllFile = Strings.Left(AllFile, x - 1) & String.Concat(Sets.OrderBy(Function(S) S, StringComparer.OrdinalIgnoreCase))
    Lab_SetNumber.Text = "KP Set № 01"
    FillCombo_DataTitles(sender, e)
    Populate_Form(sender, e)
    SetIsupdated(True)

  End Sub

  Private Sub Btn_BrowseImport_Click(sender As Object, e As EventArgs) Handles Btn_BrowseImport.Click

    ' Opens another KP file and shows its first data set, as the form does on loading.
    Dim Ofd As New OpenFileDialog With {.Filter = "KP files (*.ctx)|*.ctx", .FileName = Txt_ImportFrom.Text}
    If Ofd.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
    Txt_ImportFrom.Text = Ofd.FileName
    OpenFrom = Ofd.FileName
    ' The whole file is read into AllFile. Characters 7 to 10 of its header hold the source year.
    AllFile = File.ReadAllText(OpenFrom)
    Txt_SourceYear.Text = Mid(AllFile, 7, 4)
    Lab_SetNumber.Text = "KP Set № 01"
    FillCombo_DataTitles(sender, e)
    Populate_Form(sender, e)
    ' DataSetCopy is emptied, so the paste menu does not bring in values from the file that was
    ' open before.
    DataSetCopy = ""
    ' A file just read from disk has no unsaved changes.
    SetIsupdated(False)

  End Sub

  Private Sub Btn_BrowseSave_Click(sender As Object, e As EventArgs) Handles Btn_BrowseSave.Click

    Dim FolderBox As New FolderBrowserDialog With {.SelectedPath = Txt_SaveTarget.Text}
    If FolderBox.ShowDialog() = Windows.Forms.DialogResult.OK Then
      Txt_SaveTarget.Text = FolderBox.SelectedPath
      ' SaveTo changes only when a folder is chosen; cancelling leaves both values as they were.
      SaveTo = FolderBox.SelectedPath
    End If

  End Sub

  Private Sub Restore_LastDataSet(sender As Object, e As EventArgs) Handles Menu_RestoreLastDataSet.Click

    Msg_Text = "Note -"
    Msg_Text &= "¦This will restore the deleted data set with title:¦"
    Msg_Text &= "¦   " & DelDatName & "¦"
    Msg_Text &= "¦It will be added at the end of the open KP file.¦"
    Msg_Text &= "¦Please confirm to proceed."
    Msg_BtnTxt = "Restore this data set¦Exit / no restore"
    Msg_BtnDlg = "YN"
    Msg_Type = "E"

    ' ShowMessage returns "Y" for the first button, which confirms the restore.
    Dim Reply As String = ShowMessage(Me)

    If Reply = "Y" Then
      ' Add the deleted data set to the end of AllFile
      AllFile += DelDatSet

      ' The form and title list are rebuilt so the restored set appears last.
      ClearTheForm(sender, e)
      FillCombo_DataTitles(sender, e)
      Make_DatFile(sender, e)
      Populate_Form(sender, e)
    End If

    ' SetIsupdated(True) runs whether or not the restore was confirmed.
    SetIsupdated(True)

  End Sub

  Private Sub Btn_SaveTheFile_Click(sender As Object, e As EventArgs) Handles Btn_SaveTheFile.Click

    Dim Reply As String

    ' A missing folder, a folder that does not exist or an empty file name offers to fill the save
    ' details from the import path, through Menu_SetFileCriteria.
    If Txt_SaveTarget.Text = "" _
     Or Not My.Computer.FileSystem.DirectoryExists(Txt_SaveTarget.Text) _
     Or Txt_SaveFileName.Text = "" Then

      Msg_Text = "Not yet ..."
      Msg_Text &= "¦Some of the required Save target information is missing!¦"
      Msg_Text &= "¦Please carefully select an option -"
      Msg_BtnTxt = "Use the Import source data¦Exit and complete by hand"
      Msg_BtnDlg = "YN"
      Msg_Type = "I"

      Reply = ShowMessage(Me)
      If Reply <> "Y" Then Exit Sub

      Menu_SetFileCriteria.PerformClick()

    End If

    ' The year check sets OK, and a bad target year stops the save before anything changes.
    Txt_TargetYear_CheckNumber(sender, e)

    If Not OK Then Exit Sub    ' <========= => Year error

    ' Edits on show are merged into AllFile first, so the saved text includes the set currently on
    ' screen. That merge can also set OK.
    If IsUpdated Then
      ' Need to gather all data into this file and save
      AllFileUpdate(sender, e)
    End If

    ' The Mid statement overwrites characters 7 to 10 of AllFile in place with the target year,
    ' keeping its length the same.
    If Mid(AllFile, 7, 4) <> Txt_TargetYear.Text Then
      ' Need to change the year
      Mid(AllFile, 7, 4) = Txt_TargetYear.Text
    End If

    ' The name is lowercased and any ".ctx" is removed, so ".ctx" is added exactly once below.
    Txt_SaveFileName.Text = LCase(Txt_SaveFileName.Text).Replace(".ctx", "")

    If Txt_SaveTarget.Text > "" Then
      ' The path joins folder and name with "/", and one extra CR LF is added after AllFile.
      Call File.WriteAllText(Txt_SaveTarget.Text & "/" & Txt_SaveFileName.Text & ".ctx", AllFile & vbCrLf)
    End If
    ' A set on show that failed its checks above is not in the file, so it stays unsaved.
    If OK Then SetIsupdated(False)

    Txt_Kf01.Focus()
    Txt_Kf01.SelectionLength = 0

  End Sub

  ''' <summary>
  ''' Builds one data set's text in NewDatFile as a "&lt;title&gt;" line followed by the K-factors
  ''' and penalties. Callers read OK: when it is False, a message has been shown and NewDatFile is
  ''' left as it was.
  ''' </summary>
  Private Sub CaptureScreenDataSet(sender As Object, e As EventArgs, ByRef NewDatFile As String)

    ' Gather all data together for one KP DATA set
    ' Then check for simple errors.

    Dim s1 As String
    Dim LastK, NumberOfFc, i As Integer

    s1 = ""
    OK = True

    ' Check Title
    If Trim(Combo_DataSets.Text) = "" Then
      Msg_Text = "Title ..."
      Msg_Text &= "¦There is no title given. Please"
      Msg_Text &= "¦fix this and try again."
      Msg_BtnTxt = "O"
      Msg_BtnDlg = "Y"
      Msg_Type = "I"

      ShowMessage(Me)
      OK = False
      Exit Sub
    End If

    ' First run down the K factors and make sure there are no gaps.
    ' But check if there is a flight code assigned by referencing FigCodesOn
    ' And count a total.
    NumberOfFc = 0
    LastK = 0
    ' Scanning down from 20, LastK becomes the highest K-factor box that holds text, and any empty
    ' box below it is a gap. For example, with 01 to 05 and 07 filled, LastK becomes 7 and the
    ' empty 06 sets OK to False.
    For i = 20 To 1 Step -1
      TxBx = CType(Pan_Kf.Controls("Txt_Kf" & i.ToString.PadLeft(2, "0"c)), Windows.Forms.TextBox)
      If LastK = 0 And TxBx.Text > "" Then
        LastK = i
      End If
      If TxBx.Text = "" And LastK > 0 Then
        ' There is a gap!
        OK = False
      End If

      ' Only boxes 1 to 10 have figure-code checkboxes, named Chk_A to Chk_J through Chr(i + 64).
      ' They are counted only while FigCodesOn is True.
      If i <= 10 Then
        ' Check fig code when applicable.
        Ckbx = CType(Pan_Kf.Controls("Chk_" & Chr(i + 64)), Windows.Forms.CheckBox)
        If FigCodesOn Then
          If Ckbx.Checked Then
            NumberOfFc += 1
          End If
        End If
      End If
    Next

    If Not OK Then
      Msg_Text = "Problem ..."
      Msg_Text &= "¦There is a gap in your K-factors. Please"
      Msg_Text &= "¦fix this and try again."
      Msg_BtnTxt = "O"
      Msg_BtnDlg = "Y"
      Msg_Type = "E"

      ShowMessage(Me)
      OK = False
      Exit Sub
    End If

    ' Check if the number of flight codes = 0, 5 or 10.

    Select Case NumberOfFc
      ' Only no codes, A to E or A to J are allowed, matching the two figure-code menus.
      Case 0, 5, 10
        ' OK
      Case Else
        Msg_Text = "Problem ..."
        Msg_Text &= "¦There are " & NumberOfFc & " checkboxes ticked. Please"
        Msg_Text &= "¦review this and try again."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "E"

        ShowMessage(Me)
        OK = False
        Exit Sub
    End Select

    ' Chr(60) and Chr(62) are "<" and ">", so this writes the same "<title>" tag that the other
    ' handlers search for.
    NewDatFile = Chr(60) & "title" & Chr(62) & Combo_DataSets.Text & vbCrLf

    CopyAllKsAndPs(sender, e, s1)

    NewDatFile += s1

  End Sub

  ''' <summary>
  ''' Hands back in s1 the known K-factors, figure codes and penalties of the data set on show,
  ''' as RebuildDataSetCopy lays them out, without its title line.
  ''' </summary>
  Private Sub CopyAllKsAndPs(sender As Object, e As EventArgs, ByRef s1 As String)
    ' DataSetCopy is rebuilt from the screen first, so the text returned reflects what is on show
    ' now.
    RebuildDataSetCopy(sender, e)
    ' The text after the first CR LF is everything except the title line, which the caller writes
    ' on its own.
    s1 = Mid(DataSetCopy, InStr(DataSetCopy, vbCrLf) + 2)
  End Sub

End Class
