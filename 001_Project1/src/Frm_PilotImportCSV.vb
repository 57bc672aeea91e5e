Imports System.IO
Public Class Frm_PilotImportCSV
    Friend DatFile As String
    Friend DatTable(0, 0) As String
    Friend Delimiter As String
    Friend ImpCsvFile As String
    Friend Cl As Integer
    Friend Ln As Integer

    Private Sub Frm_FFApilotimport_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)       ' and store the new location into the Xloc & Yloc vars
        Dim MainFileName As String = Frm_MainForm.TextFilename.Text

        Timer_SelectPause.Interval = 50            ' short select pause
        Timer_SelectPause.Enabled = False
        Pan_SetDelimiter.Visible = False           ' dont show the set delimiter panel
        Pan_SetCombos.Visible = False              ' dont show the set combos panel
        ImpCsvFile = ""

        SelectExternalFile(ImpCsvFile, "Comma Separated Variable files (*.csv)|*.csv", "CSV filename", ".csv")
        ' If ImpCsvFile is still empty after the picker, the form closes before any panel is
        ' shown.
        If ImpCsvFile = "" Then                    ' make sure that a file is selected ...
            Me.Close()
            Frm_PilotRegister.Focus()              ' close form if an import file is not valid
        Else
            PrepareForm(sender, e)                 ' run the form dressing routine
        End If
    End Sub

    Private Sub PrepareForm(sender As Object, e As System.EventArgs)
        Btn_Import.Enabled = False
        While LstV_PilotList.Items.Count > 0
            LstV_PilotList.Items(0).Remove()       ' clear the table
        End While
        GetxFlags()                                ' get the table flags
        ' Only "L" switches the wording to License. Column 10 is the Chapter column of the table.
        Select Case Mid(Flags, 32, 1)              ' calc the table list type (H=Chapter, L=Licence, 1=Nat/Team)
            Case Is <> "L"
                Lab_ChapterOrLicence.Text = "Chapter"
                LstV_PilotList.Columns(10).Text = "Chapter"
            Case Else
                Lab_ChapterOrLicence.Text = "License"
                LstV_PilotList.Columns(10).Text = "License"
        End Select
        SetCSVtype()                               ' drop into the next stage
    End Sub
    Private Sub SetCSVtype()
        Me.Show()
        Pan_Translations.Enabled = False
        Pan_SetDelimiter.Visible = True            ' turn on visibility ...
        Pan_SetDelimiter.BringToFront()            ' make sure that the SetDelimiter panel is top most 
        Rad_Tab.Checked = True
    End Sub
    Private Sub Btn_SetDelimiter_Click(sender As System.Object, e As System.EventArgs) Handles Btn_SetDelimiter.Click
        If Rad_Comma.Checked Then                  ' set the data delimiter selected by the user
            Delimiter = ","
        ElseIf Rad_Tab.Checked Then
            Delimiter = vbTab
        Else
            Delimiter = ";"
        End If
        Pan_SetDelimiter.Visible = False

        Try
            ' The whole file is read only here; every later pass re-parses DatFile.
            DatFile = My.Computer.FileSystem.ReadAllText(ImpCsvFile)
        Catch ex As Exception
            Msg_Text = "Ooops!"
            Msg_Text &= "¦DRARATIA can't read this CSV file ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Me.Close()
            Frm_PilotRegister.Focus()
            Exit Sub
        End Try
        SetUpStart()
        DataFileTranslation(sender, e)             ' work through the translation of CSV data
        OK = False
    End Sub

    Private Sub DataFileTranslation(sender As Object, e As System.EventArgs)
        Dim xx As String
        Dim yy As String
        Dim CurlyT As New ArrayList
        Dim ComboCSV As New ComboBox

        OK = PutCSVintoArray(DatFile, DatTable, Cl, Ln)
        If OK = False Then
            ' Potential errors have been reported to the user - so reload the starting position and exit
            SetCSVtype()
            Exit Sub
        End If

        For Each thing In Pan_Translations.Controls    ' cycle through the panel population
            xx = thing.GetType.ToString
            If xx.Contains(".ComboBox") Then           ' populate the Dat translate combo box lists
                yy = thing.name
                If yy.Contains("Combo_Dat") Then
                    ComboCSV = CType(thing, Windows.Forms.ComboBox)
                    ComboCSV.Items.Clear()             ' load the Combo box with the header data
                    ComboCSV.Items.Add(" ")
                    ' Header c goes in at index c, after the blank at 0, so SelectedIndex maps
                    ' straight onto a DatTable column and 0 means no column chosen.
                    For c = 1 To Cl
                        ComboCSV.Items.Add(DatTable(0, c))
                    Next c
                End If
            ElseIf xx.Contains(".Label") Then
                Dim L As Integer
                yy = thing.name
                If yy.StartsWith("Lab_Lev") Then          ' populate the Lev translate dat label descriptions
                    ' The level number comes from the last two characters of the label name, e.g.
                    ' "Lab_Lev07" gives 7, so these labels and the Combo_Lev boxes must keep
                    ' two-digit suffixes.
                    L = Val(Strings.Right(yy, 2))
                    Dim ll As Windows.Forms.Label = CType(thing, Windows.Forms.Label)
                    ll.Text = LevelShort(L)
                End If
            End If
        Next
        Pan_SetCombos.Visible = True
    End Sub
    ''' <summary>
    ''' The ByRef parameters shadow the form fields of the same name. Both callers pass those
    ''' fields, so the sizes and the table land on the form. Delimiter is read from the form field
    ''' and must be set first.
    ''' </summary>
    Private Function PutCSVintoArray(DatFile As String, ByRef DatTable(,) As String, ByRef Cl As Integer, ByRef Ln As Integer)
        OK = True
        Dim DatLine As String
        Dim Errline As String
        ' With no CRLF anywhere, InStr gives 0 and DatLine is empty, so a one-line file or one
        ' with LF-only endings gets the null line message. The header taken here still ends in its
        ' CR; the parse loop below leaves it out.
        If InStr(DatFile, vbCrLf) > 0 AndAlso Not DatFile.EndsWith(vbCrLf) Then DatFile &= vbCrLf
        Dim CrLf = InStr(DatFile, vbCrLf)
        DatLine = Strings.Left(DatFile, CrLf)               ' the header line
        If DatLine = "" Then
            Msg_Text = "Null line found ..."
            Msg_Text &= "¦Make sure that your file"
            Msg_Text &= "¦has no null lines at the top."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
            OK = False
            Return OK
        End If
        '
        Ln = 1                                              ' get the number of data lines
        ' Ln counts CRLF pairs, so only CRLF-terminated lines become rows; a final line without
        ' one had a CRLF added above. Example: "H\r\nA\r\nB\r\n" gives Ln = 3, the header plus two data
        ' rows.
        Dim NxtCrLf = CrLf + 2
        Do
            CrLf = InStr(NxtCrLf, DatFile, vbCrLf)
            If CrLf > 0 Then
                Ln = Ln + 1
                NxtCrLf = CrLf + 2
            Else
                Exit Do
            End If
        Loop
        If Ln < 2 Then
            Msg_Text = "No data lines found ..."
            Msg_Text &= "¦Make sure that your file"
            Msg_Text &= "¦has some lines of data!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
            OK = False
            Return OK
        End If
        '
        Dim DelPosn = InStr(DatLine, Delimiter)
        If DelPosn <= 0 Then
            Msg_Text = "No delimiters found ..."
            Msg_Text &= "¦Make sure that you have set the correct delimiter for this file!"
            Msg_Text &= "¦The header line for your CSV file starts with -"
            If Len(DatLine) > 75 Then
                Errline = Strings.Left(DatLine, 75) & " ..."
            Else
                Errline = DatLine & " ..."
            End If
            Msg_Text = Msg_Text & "¦¦" & Errline
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Nothing)
            OK = False
            Return OK
        End If
        ' Columns are counted from the header only: Cl is its delimiter count plus one, e.g.
        ' "First;Last;Sex" gives 3. Data cells past column Cl are not stored.
        Cl = 1
        NxtCrLf = 1
        Do
            DelPosn = InStr(NxtCrLf, DatLine, Delimiter)
            If DelPosn > 0 Then
                Cl = Cl + 1
                NxtCrLf = DelPosn + 1
            Else
                Exit Do
            End If
        Loop
        If Cl < 2 Then
            Msg_Text = "No data columns found ..."
            Msg_Text &= "¦Make sure that your file"
            Msg_Text &= "¦has some columns of data!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
            OK = False
            Return OK
        End If
        '
        ReDim DatTable(Ln - 1, Cl)    ' size the data array to match the csv file Ln & Cl
        ' DatTable now holds rows 0..Ln-1, with row 0 as the header, and columns 0..Cl. Column 0
        ' is never filled, so a header combo's SelectedIndex, with its blank entry at 0, is the
        ' DatTable column itself.
        Dim c As Integer = 0
        Dim x As Integer
        Dim y As Integer
        Try
            y = 1                            'first delimiter
            x = 1                            'record separator
            Do
                CrLf = InStr(x, DatFile, vbCrLf)
                If CrLf > 0 Then             ' more lines still exist
                    DatLine = Strings.Mid(DatFile, x, CrLf - x)
                    y = 1 : x = 1
                    For P = 1 To Cl
                        y = InStr(x, DatLine, Delimiter)        ' find current column delimiter
                        If y > 0 Then
                            ' The cell runs from x up to the delimiter at y. Example: "Ann;Lee"
                            ' with x = 1 finds y = 4, stores "Ann" and moves x to 5.
                            DatTable(c, P) = Trim(Strings.Mid(DatLine, x, y - x)).Replace(Invts, "") ' save data from x to delim found at y
                            x = y + 1
                        Else
                            If x <= Len(DatLine) Then
                                DatTable(c, P) = Trim(Mid(DatLine, x, Len(DatLine) - x + 1)).Replace(Invts, "") ' save the substring from after
                            Else
                                DatTable(c, P) = "" ' trailing Delimiter(s) found - make certain of a blank cell
                            End If
                        End If
                    Next P
                    ' This restores x as a position in DatFile just past this line's CRLF. It must
                    ' stay after the column loop, which reuses x.
                    x = CrLf + 2        ' find the next LF
                End If
                c = c + 1               ' iterate through the imported data file, line by line
            Loop Until c >= Ln
        Catch exc As Exception
            Msg_Text = "Problem reading data from the CSV file"
            Msg_Text &= "¦Revise the data file and try again ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
            OK = False
        End Try
        Return OK
    End Function

    Private Sub Combo_Dat05_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Combo_Dat05.SelectedIndexChanged
        Dim l As Integer, UniLev(0) As String, LevUB As Integer, LevLev As Integer = 0   ' (List) of blank leveltype currently ...
        Dim X As String, Y As String
        ' The blank entry keeps blank level cells out of the choices, since Array.IndexOf already
        ' finds "" here.
        UniLev(0) = ""                     ' ... start the list with a blank entry
        If Trim(Combo_Dat05.SelectedItem.ToString) > "" Then
            l = Combo_Dat05.SelectedIndex  ' get the datatable column for the user's selection of Levels column
            ' UBound gives the last row index, Ln - 1, not a line count. The loop starts at 1 to
            ' skip the header row. Example: Ln = 3 reads rows 1 and 2.
            LevUB = UBound(DatTable)       ' the number of lines in the imported data file
            For c = 1 To LevUB
                Y = DatTable(c, l)         ' step down the data list
                If Array.IndexOf(UniLev, Y) < 0 Then                 ' does the next level already appear in the UniLev() list?
                    LevLev = LevLev + 1                              ' No, add it to the UniLev() list
                    ReDim Preserve UniLev(LevLev)
                    UniLev(LevLev) = Y
                End If
            Next c
            '
            For Each thing In Pan_Translations.Controls   ' cycle through the panel population
                X = thing.GetType.ToString
                If X.Contains(".ComboBox") Then      ' populate the Lev translate combo box lists
                    Y = thing.name
                    If Y.Contains("Combo_Lev") Then
                        Dim ComboCSV As ComboBox = CType(thing, Windows.Forms.ComboBox)
                        ComboCSV.Items.Clear()       ' load the Combo box with the level data
                        ' Btn_GetData_Click reads index 0 as no level chosen. With Sorted = True
                        ' on these boxes, this relies on the blank sorting ahead of every level
                        ' value.
                        ComboCSV.Items.Add(" ")
                        For c = 1 To LevLev
                            ComboCSV.Items.Add(UniLev(c))
                        Next c
                    End If
                End If
            Next
            Btn_GetData.Enabled = True                   ' enables the "Read CSV file into table" button
        End If
    End Sub

    Private Sub SetUpStart()
        Pan_Translations.Enabled = True            ' allow the form filters to work
        LstV_PilotList.Enabled = False             ' ... and the import data table
        Btn_Import.Enabled = False
        Btn_ReviewSettings.Enabled = False
        Btn_Clear.Enabled = False
        Btn_SelectAll.Enabled = False
        Pan_Translations.Enabled = True
    End Sub
    Private Sub EnableLevels()
        Dim C As System.Windows.Forms.ComboBox, CboName As String
        For l As Integer = 1 To 12
            ' Example: l = 7 gives "Combo_Lev07". All twelve boxes must sit directly in
            ' Pan_Translations or the lookup yields Nothing.
            CboName = "Combo_Lev" & CStr(l).PadLeft(2, "0"c)   ' reset the user's earlier selections
            C = CType(Pan_Translations.Controls(CboName), ComboBox)
            C.Enabled = True
        Next
    End Sub

    Private Sub EnableImport()
        LstV_PilotList.Enabled = True          ' and the import data table
        Btn_Import.Enabled = True
        Btn_Clear.Enabled = True
        Btn_SelectAll.Enabled = True
        Pan_Translations.Enabled = False       ' lock up the translation parameters
    End Sub
    Private Sub Btn_ReviewSettings_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ReviewSettings.Click
        While LstV_PilotList.Items.Count > 0
            LstV_PilotList.Items(0).Remove()   ' clear the table
        End While

        ' This re-parses the text read once at load rather than the disk. That also restores the
        ' original Sex column which Btn_GetData_Click overwrote.
        OK = PutCSVintoArray(DatFile, DatTable, Cl, Ln)
        If OK = False Then
            SetCSVtype()
        End If
        ' Set up for a fresh go
        Btn_Import.Enabled = False
        LstV_PilotList.Enabled = True
        Pan_Translations.Enabled = True          ' restart the translation parameters
    End Sub
    Private Sub Btn_GetData_Click(sender As System.Object, e As System.EventArgs) Handles Btn_GetData.Click
        Dim i As Integer
        Dim LtV As ListViewItem = Nothing    ' store the current listview item
        Dim xx As String
        Dim yy As String
        Dim s As String
        Dim Str As String
        Dim Levx As Integer                  ' the arraylists stores the xref between the
        Dim UniLev As New List(Of String)    ' CSV file Levels (Levx) and the datatable levels
        Dim LevelList As New List(Of String)
        '
        ' Translate the gender data to "F" or "M"
        Pan_SetCombos.Visible = False        ' In case the user made a booboo after the first go
        s = "M or F - data"
        Try
            For i = 1 To Ln - 1
                ' The Sex column is overwritten in place with "F" or "M"; anything not listed,
                ' blank included, becomes "M". A repeat run leaves the column unchanged because
                ' "f" and "m" map to themselves. With the blank heading chosen, this writes into
                ' the unused column 0, and with no heading chosen index -1 throws into the catch
                ' below.
                Select Case (LCase(DatTable(i, Combo_Dat03.SelectedIndex)))
                    Case "mme", "mme.", "mlle.", "female", "f", "woman", "girl", "lady", "miss", "ms", "ms."
                        s = "F"
                    Case Else
                        s = "M"
                End Select
                DatTable(i, Combo_Dat03.SelectedIndex) = s
            Next

            ' Just before we do the little dance, we'll find the Levels in the imported data file
            For Each thing In Pan_Translations.Controls   ' cycle through the controls in the data definition panel
                xx = thing.GetType.ToString                  ' if the control is the levels combo box
                If xx.Contains(".ComboBox") Then
                    s = thing.name
                    If s.Contains("Combo_Lev") Then
                        Dim ComboCSV As ComboBox = CType(thing, Windows.Forms.ComboBox)
                        If ComboCSV.SelectedIndex > 0 Then                 ' if the user has selected a level
                            ' UniLev and LevelList grow together, so index k in one matches index
                            ' k in the other. If two level boxes pick the same file level, the one
                            ' met first in Pan_Translations.Controls wins. That order follows the
                            ' designer's add order, not the level number.
                            If UniLev.Contains(ComboCSV.SelectedItem.ToString) = False Then ' if this is a new level
                                UniLev.Add(ComboCSV.SelectedItem.ToString) ' remember the level selected for the "LevX" <-> "datal0X"
                                yy = "Lab_Lev" & Strings.Right(ComboCSV.Name, 2) ' ... and add it to the unique Levels list
                                For Each lab In Pan_Translations.Controls ' find the level's list text label that has this
                                    xx = lab.GetType.ToString              ' Levx name, then ...
                                    If xx.Contains(".Label") Then
                                        If lab.name = yy Then              ' ... save the level Abbreviation
                                            LevelList.Add(lab.text)
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    End If
                End If
            Next
        Catch exc As Exception
            Msg_Text = "Problem initialising the table ..."
            Msg_Text &= "¦Please reset the Headings drop-lists and try again."
            Msg_Text = Msg_Text & "¦The issue is: " & s & " not found"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            SetUpStart()
            EnableLevels()
            Exit Sub
        End Try

        While LstV_PilotList.Items.Count > 0
            LstV_PilotList.Items(0).Remove() ' (re)initialise the table
        End While
        Try
            For i = 1 To (Ln - 1)          ' populate the datatable (remember the last CrLf marks the end of the file)
                ' SubItems are added in ListView column order, indices 0 to 10. Btn_Import_Click
                ' reads them by those indices, so every branch must add exactly one entry, blank
                ' or not.
                If Combo_Dat01.SelectedIndex > 0 Then
                    LtV = LstV_PilotList.Items.Add(DatTable(i, Combo_Dat01.SelectedIndex))
                Else
                    LtV = LstV_PilotList.Items.Add(" ")
                End If
                If Combo_Dat02.SelectedIndex > 0 Then
                    LtV.SubItems.Add(DatTable(i, Combo_Dat02.SelectedIndex))
                Else
                    LtV.SubItems.Add(" ")
                End If
                If Combo_Dat03.SelectedIndex > 0 Then
                    LtV.SubItems.Add(DatTable(i, Combo_Dat03.SelectedIndex))
                Else
                    LtV.SubItems.Add(" ")
                End If
                If Combo_Dat10.SelectedIndex > 0 Then ' if a column has been assigned for Jr, then OK
                    Str = DatTable(i, Combo_Dat10.SelectedIndex) ' Specialists - Junior data
                    LtV.SubItems.Add(Str)
                Else
                    LtV.SubItems.Add(" ")
                End If
                If Combo_Dat11.SelectedIndex > 0 Then ' if a column has been assigned for Rookie, then OK
                    Str = DatTable(i, Combo_Dat11.SelectedIndex) ' Specialists - Rookie data
                    LtV.SubItems.Add(Str)
                Else
                    LtV.SubItems.Add(" ")
                End If

                If Combo_Dat04.SelectedIndex > 0 Then
                    LtV.SubItems.Add(DatTable(i, Combo_Dat04.SelectedIndex)) ' enter Team / NAT
                Else
                    LtV.SubItems.Add(" ")
                End If
                If Combo_Dat05.SelectedIndex > 0 Then
                    ' Example: with UniLev = {"Adv", "Int"} and the cell holding "Int", Levx = 1
                    ' and the label text at LevelList(1) is shown. A file level that no box maps
                    ' gives -1 and a blank cell.
                    Levx = UniLev.IndexOf(DatTable(i, Combo_Dat05.SelectedIndex))  ' enter PilotLevel
                    Select Case Levx
                        Case Is >= 0
                            LtV.SubItems.Add(LevelList.Item(Levx))
                        Case Else
                            LtV.SubItems.Add(" ")
                    End Select
                Else
                    LtV.SubItems.Add(" ")
                End If

                ' Index 7 is the registration and 8 the type, even though the designer swaps their
                ' DisplayIndex on screen.
                If Combo_Dat06.SelectedIndex > 0 Then
                    LtV.SubItems.Add(DatTable(i, Combo_Dat06.SelectedIndex)) ' enter A/c Reg'n
                Else
                    LtV.SubItems.Add(" ")
                End If
                If Combo_Dat07.SelectedIndex > 0 Then
                    LtV.SubItems.Add(DatTable(i, Combo_Dat07.SelectedIndex)) ' enter A/c type
                Else
                    LtV.SubItems.Add(" ")
                End If

                If Combo_Dat08.SelectedIndex > 0 Then
                    LtV.SubItems.Add(DatTable(i, Combo_Dat08.SelectedIndex)) ' enter member no.
                Else
                    LtV.SubItems.Add(" ")
                End If
                If Combo_Dat09.SelectedIndex > 0 Then
                    LtV.SubItems.Add(DatTable(i, Combo_Dat09.SelectedIndex)) ' enter Chapter/Licence
                Else
                    LtV.SubItems.Add(" ")
                End If
            Next
        Catch exc As Exception
            Msg_Text = "Problem building the data table ..."
            Msg_Text &= "¦Please reset the Level drop-lists and try again."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            SetUpStart()
            EnableLevels()
            Exit Sub
        End Try

        EnableImport()
        Btn_ReviewSettings.Enabled = True
        ' EnableImport turned this button on; it stays off until Lstv_PilotTable_Click sees a
        ' selection.
        Btn_Import.Enabled = False
    End Sub
    Private Sub Btn_SelectAll_Click(sender As Object, e As System.EventArgs) Handles Btn_SelectAll.Click
        If LstV_PilotList.Items.Count > 0 Then
            For i = 0 To LstV_PilotList.Items.Count - 1
                LstV_PilotList.Items(i).Selected = True
            Next
        End If
        LstV_PilotList.Refresh()
        My.Application.DoEvents()
        ' Selections set in code raise no Click, so the timer's tick reruns Lstv_PilotTable_Click
        ' to set Btn_Import from the new selection count.
        Timer_SelectPause.Enabled = True
        Timer_SelectPause.Start()
    End Sub

    Private Sub Btn_Clear_Click(sender As Object, e As System.EventArgs) Handles Btn_Clear.Click
        For i = 0 To LstV_PilotList.Items.Count - 1
            LstV_PilotList.Items(i).Selected = False
        Next
        LstV_PilotList.Refresh()
        My.Application.DoEvents()
        Timer_SelectPause.Enabled = True
        Timer_SelectPause.Start()
    End Sub
    Private Sub Lstv_PilotTable_Click(sender As Object, e As System.EventArgs) Handles LstV_PilotList.Click, Timer_SelectPause.Tick
        ' Stopping first makes the timer fire once for each Select All or Clear.
        Timer_SelectPause.Stop()                   ' in case this event is triggered by the timer
        Dim SelCount As Integer = LstV_PilotList.SelectedItems.Count
        If SelCount > 0 Then
            Btn_Import.Enabled = True
        Else
            Btn_Import.Enabled = False
        End If
    End Sub
    Private Sub LstV_PltList_ColumnClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LstV_PilotList.ColumnClick
        GetxFlags()
        ' Only columns 0 to 7 write a sort code into character 1 of Flags. Clicks on later columns
        ' store Flags unchanged and still resort.
        SortBy = e.Column                                ' the sortable column number to pass to the selected form
        Select Case SortBy                               '  - this is a bit rough and ready but it works!
            Case 0
                Mid(Flags, 1, 1) = "2"                   ' back to alphabetical name
                SortBy = 0
            Case 1
                Mid(Flags, 1, 1) = "2"
                SortBy = 1
            Case 2
                Mid(Flags, 1, 1) = "7"
                SortBy = 2
            Case 3
                Mid(Flags, 1, 1) = "5"
                SortBy = 3
            Case 4
                Mid(Flags, 1, 1) = "4"
                SortBy = 4
            Case 5
                Mid(Flags, 1, 1) = "A"
                SortBy = 5
            Case 6
                Mid(Flags, 1, 1) = "8"
                SortBy = 6
            Case 7
                Mid(Flags, 1, 1) = "9"
                SortBy = 7
        End Select
        PutxFlags()
        SortByColumn()
    End Sub
    Private Sub SortByColumn()
        LstV_PilotList.BeginUpdate()
        LstV_PilotList.Sorting = Windows.Forms.SortOrder.Ascending
        LstV_PilotList.ListViewItemSorter = New LvSortCol_AllText
        LstV_PilotList.EndUpdate()
    End Sub
    Private Sub Btn_Import_Click(sender As Object, e As System.EventArgs) Handles Btn_Import.Click
        Dim i As Integer
        Dim S As String

        Dim k As Integer = 0                                ' row index
        ' Pilots go in the second dimension, 1..NSelected, so the ReDim Preserve below can trim
        ' it; VB only lets Preserve change the last dimension. Column 0 is never filled.
        TxStore1 = New String(10, LstV_PilotList.Items.Count) {}   ' store the data here to read it into rows 0, 1, ...
        Dim NSelected = 0          ' initialise numbers of entries selected to be zero
        S = ""
        For i = 0 To LstV_PilotList.Items.Count - 1
            If LstV_PilotList.Items(i).Selected = True Then
                ' process data - count the entries selected
                NSelected = NSelected + 1
                ' First and last names join with one space. Blank " " cells trim away, so a
                ' missing first name leaves just the last name.
                S = Trim(LstV_PilotList.Items(i).Text & " " & Trim(LstV_PilotList.Items(i).SubItems(1).Text))
                TxStore1(0, NSelected) = S
                TxStore1(1, NSelected) = Trim(LstV_PilotList.Items(i).SubItems(2).Text)
                TxStore1(2, NSelected) = Trim(LstV_PilotList.Items(i).SubItems(3).Text)
                TxStore1(3, NSelected) = Trim(LstV_PilotList.Items(i).SubItems(4).Text) ' Rookie
                S = Trim(LstV_PilotList.Items(i).SubItems(9).Text)
                ' Cells are cut to fixed widths: member 6, chapter or licence 8, registration 15
                ' and type 10 characters.
                If Len(S) > 6 Then S = Strings.Left(S, 6)
                TxStore1(4, NSelected) = S
                S = Trim(LstV_PilotList.Items(i).SubItems(10).Text)
                If Len(S) > 8 Then S = Strings.Left(S, 8)
                TxStore1(5, NSelected) = S
                S = Trim(LstV_PilotList.Items(i).SubItems(7).Text)
                If Len(S) > 15 Then S = Strings.Left(S, 15)
                TxStore1(6, NSelected) = S   ' Aircraft Reg
                S = Trim(LstV_PilotList.Items(i).SubItems(8).Text)
                If Len(S) > 10 Then S = Strings.Left(S, 10)
                TxStore1(7, NSelected) = S   ' Aircraft Type
                TxStore1(8, NSelected) = Trim(LstV_PilotList.Items(i).SubItems(6).Text)          ' Pilot Level
                S = Trim(LstV_PilotList.Items(i).SubItems(5).Text)   ' Team / Country Nationality
                ' Only a three-character team code is kept; any other length, e.g. "UK", becomes
                ' "###".
                If Not Len(S) = 3 Or Trim(S) = "" Then S = "###"
                TxStore1(10, NSelected) = S
            End If
        Next

        ' Example: 5 rows with 2 selected are allocated as (10, 5) and trimmed to (10, 2).
        ReDim Preserve TxStore1(10, NSelected)        ' remove the extra null line from the array
        ' OK = True tells the calling form that TxStore1 is ready.
        OK = True
        ' A list of entries is available (TxStore1()) which can be handled in the calling form
        Me.Close()
    End Sub
End Class
