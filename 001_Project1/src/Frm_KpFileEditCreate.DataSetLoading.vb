' Loads a text file of KP data sets into this form so that one set at a time can be viewed and
' edited. The whole file is kept in AllFile, each "<title>" line becomes an entry in
' Combo_DataSets, and the chosen set's block is cut into DatFile and spread over the Kf, OK and Pe
' panels. The two digits at the end of Lab_SetNumber are the shared state that says which set is
' current, so the label must be updated before Make_DatFile or AllFileUpdate run. NotNow stops
' Combo_DataSets_Change from reacting while the list or boxes are filled from code. AllFileUpdate
' splices a rebuilt copy of the current set back into AllFile at the same position.
Imports System.IO

Partial Public Class Frm_KpFileEditCreate
    Inherits System.Windows.Forms.Form

    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label83 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label

    Public WithEvents Txt_Pn10 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Txt_Va13 to Txt_Va16 are the extra value boxes of pen09 and pen10: Populate_Form puts the
    ''' pen10 max, the pen10 rate, and the minutes of the pen09 min and max here.
    ''' </summary>
    Public WithEvents Txt_Va16 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Va15 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Va13 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Pn09 As System.Windows.Forms.TextBox
    Public WithEvents Chk_Pn10 As System.Windows.Forms.CheckBox
    Public WithEvents Txt_Va14 As System.Windows.Forms.TextBox
    Public WithEvents Chk_Pn09 As System.Windows.Forms.CheckBox
    Public WithEvents Lab_SetNumber As System.Windows.Forms.Label

    Private Sub Frm_KpCreateNewSets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ClearTheForm(sender, e)
        Menu_DeleteThisDataSet.Enabled = False 'Use only if there ARE datasets in this file
        ' The import file path is fixed relative to DirSupp, and OpenFrom copies it before the
        ' file is read.
        Txt_ImportFrom.Text = DirSupp & "/" & "impexpkp.ctx"
        AddNewSet = False
        Controls.Add(NewTxb)
        Controls.Add(NewBtn)
        OpenFrom = Txt_ImportFrom.Text
        SaveTo = ""
        DelDatSet = ""
        DelDatName = ""
        Txt_SaveTarget.Text = ""
        Txt_SaveFileName.Text = ""
        Txt_TargetYear.Text = ""
        NewTxb.Text = ""
        Lab_SetNumber.Text = "KP Set № 01"

        AllFile = File.ReadAllText(OpenFrom)
        ' The source year is taken from characters 7 to 10 of the raw file, so the file must start
        ' with a header of at least that length.
        Txt_SourceYear.Text = Mid(AllFile, 7, 4)
        FigCodesOn = False
        ' The order matters: the combo must hold the titles before Make_DatFile can pick the set
        ' that the label's number points to. Populate_Form runs Make_DatFile again itself.
        FillCombo_DataTitles(sender, e)
        Make_DatFile(sender, e)
        Populate_Form(sender, e)

        ' With the form just filled from disk, nothing is pending, so the copy is emptied and the
        ' save button shows the saved state.
        DataSetCopy = ""
        SetIsupdated(False)

        Btn_SaveTheFile.BackColor = Color.PaleGreen
        Btn_SaveTheFile.ForeColor = Color.Black

        Pbox_FileUpdated.Visible = False
        Show()

    End Sub

    Private Sub FillCombo_DataTitles(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Combo_DataSets.Items.Clear()
        Combo_DataSets.Focus()
        Combo_DataSets.SelectedItem = -1
        Combo_DataSets.SelectedText = ""
        Dim Pos As Integer = 1
        Dim Found As Integer
        If AllFile > "" Then
            Combo_DataSets.Items.Clear()
            While 1 = 1
                ' Each title runs from just after "<title>" to the next CRLF. For example,
                ' "<title>Set A" plus CRLF at position 1 gives Pos 13 and Mid(AllFile, 8, 5) =
                ' "Set A".
                Found = InStr(Pos, AllFile, "<title>")
                If Found > 0 Then
                    Pos = InStr(Found + 5, AllFile, vbCrLf)
                    Tx = Mid(AllFile, Found + 7, Pos - Found - 7)
                    Combo_DataSets.Items.Add(Tx)
                Else
                    Exit While
                End If
                ' The search resumes a few characters past the CRLF that ended the last title.
                Pos = Pos + 5
            End While
            ' Changing SelectedIndex raises SelectedIndexChanged, and NotNow makes that handler
            ' skip its save and repopulate.
            NotNow = True
            If Combo_DataSets.Items.Count > 0 Then
                Combo_DataSets.SelectedIndex = 0
            Else
                Combo_DataSets.SelectedIndex = -1
            End If
            ' Delete is enabled whenever the file text is not empty, even if no title was found.
            Menu_DeleteThisDataSet.Enabled = True
            NotNow = False
        End If

    End Sub


    Private Sub Make_DatFile(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim Cbx As Integer

        ' "KP Set № 01" is 11 characters, so its last two digits give the 1-based set number. A
        ' three-digit number such as "KP Set № 100" is 12 characters long, and set 1 is used
        ' instead.
        If Len(Lab_SetNumber.Text) = 11 Then
            Cbx = Val(Strings.Right(Lab_SetNumber.Text, 2))
        Else
            Cbx = 1
        End If
        If Combo_DataSets.Items.Count <= 0 Then GoTo Unravel
        Try
            ' A set number past the end of the list throws here, and the Catch leaves DatFile
            ' empty.
            Wkg_Title = Combo_DataSets.Items(Cbx - 1).ToString  'Starting at zero index.
            Menu_DeleteThisDataSet.ToolTipText = Wkg_Title
            ' Matches the first set whose title is Wkg_Title, so duplicate titles resolve
            ' to the earliest set.
            Dim x As Integer = InStr(AllFile, "<title>" & Wkg_Title & vbCrLf)
            If x < 1 Then Exit Sub
            ' The block ends where the next title begins, or at the end of the file. Mid drops the
            ' two characters just before that point, which is the CRLF before the next title, and
            ' one CRLF is appended. For example, x = 1 and y = 51 keep characters 1 to 48.
            Dim y As Integer = InStr(x + 5, AllFile, "<title>")
            If y < 1 Then y = Len(AllFile) + 1
            DatFile = Mid(AllFile, x, y - x - 2) & vbCrLf

        Catch ex As Exception
            ' Any failure gives an empty DatFile, so GetFx lookups in Populate_Form find nothing
            ' and the cleared form stays empty.
            DatFile = ""

        End Try
Unravel:
    End Sub


    Private Sub Populate_Form(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ClearTheForm(sender, e)
        Make_DatFile(sender, e)

        Dim i As Integer
        Dim Pfx As String = ""
        Dim Value As String = ""
        Dim Data As String
        Dim Txb As TextBox

        'Known Kfactor data ...
        Dim Flen As Integer
        Dim c1 As CheckBox
        Data = GetFx("knownkfacts", DatFile)
        If Data > "" Then
            Rad_Known.Checked = True
            ' Known K-factors are packed as 3-character cells, one per Txt_KfNN box. Assigning
            ' Len/3 to an Integer rounds to the nearest whole number.
            Flen = Len(Data) / 3
            For i = 1 To Flen
                Value = Trim(Mid(Data, 1 + (i - 1) * 3, 3))
                Txb = CType(Pan_Kf.Controls("Txt_Kf" & Format(i, "00")), TextBox)
                Txb.Text = Value
            Next
        Else

            'Free, but KNOWN Kfactor data ...
            Data = GetFx("fknwnkfacts", DatFile)
            If Data > "" Then
                Rad_FreeKnown.Checked = True

                NotNow = True
                ' Each cell is 4 characters: a 3-character value and a code. For "12 F", Txt_Kf01
                ' gets "12" and Lab_Fcode01 gets "Free". A blank code leaves the label as it is.
                Flen = Len(Data) / 4
                For i = 1 To Flen
                    Value = Trim(Mid(Data, 1 + (i - 1) * 4, 3))
                    Txb = CType(Pan_Kf.Controls("Txt_Kf" & Format(i, "00")), TextBox)
                    Txb.Text = Value
                    Value = Trim(Mid(Data, 4 + (i - 1) * 4, 1))
                    If Value = "F" Then
                        Value = "Free"
                    End If
                    Flab = CType(Pan_Kf.Controls("Lab_Fcode" & Format(i, "00")), Label)
                    If Value > "" Then
                        Flab.Text = Value
                    End If
                Next

                NotNow = False
            End If
        End If

        ' For each of the three OK rows, title and value are loaded only when the active flag is
        ' exactly "A". Otherwise only the box is unchecked. The checkbox names are not
        ' zero-padded, but the text box names are.
        For i = 1 To 3
            Pfx = "oak" & CStr(i)
            Data = GetFx(Pfx & "active", DatFile)
            c1 = CType(Pan_Ok.Controls("Chk_OK" & i), CheckBox)
            Txb = CType(Pan_Ok.Controls("Txt_Ot" & CStr(i).PadLeft(2, "0")), TextBox)
            Dim txk As TextBox = CType(Pan_Ok.Controls("Txt_OK" & CStr(i).PadLeft(2, "0")), TextBox)
            If Data = "A" Then
                c1.Checked = True
                Data = GetFx(Pfx & "title", DatFile)
                Txb.Text = Data
                Data = GetFx(Pfx & "value", DatFile)
                txk.Text = Data
            Else
                c1.Checked = False
            End If
        Next

        ' Penalties 1 to 8 share one layout: Chk_PnNN, Txt_PnNN for the title and Txt_VaNN for the
        ' value.
        For i = 1 To 8
            Pfx = "pen" & CStr(i).PadLeft(2, "0")
            Data = GetFx(Pfx & "active", DatFile)
            c1 = CType(Pan_Pe.Controls("Chk_Pn" & CStr(i).PadLeft(2, "0")), CheckBox)
            Txb = CType(Pan_Pe.Controls("Txt_Pn" & CStr(i).PadLeft(2, "0")), TextBox)
            Dim txa As TextBox = CType(Pan_Pe.Controls("Txt_Va" & CStr(i).PadLeft(2, "0")), TextBox)
            If Data = "A" Then
                c1.Checked = True
                Data = GetFx(Pfx & "title", DatFile)
                Txb.Text = Data
                Data = GetFx(Pfx & "value", DatFile)
                txa.Text = Data
            Else
                c1.Checked = False
            End If
        Next

        'pen09 ...
        Pfx = "pen09"
        Data = GetFx(Pfx & "active", DatFile)
        c1 = CType(Pan_Pe.Controls("Chk_Pn09"), CheckBox)
        Txb = CType(Pan_Pe.Controls("Txt_Pn09"), TextBox)
        ' The pen09 rate goes into Txt_Va11, not Txt_Va09. Txt_Va09 and Txt_Va10 take the seconds
        ' parts of the min and max.
        Dim txa2 As TextBox = CType(Pan_Pe.Controls("Txt_Va11"), TextBox)
        If Data = "A" Then
            c1.Checked = True
            Data = GetFx(Pfx & "title", DatFile)
            Txb.Text = Data
            Data = GetFx(Pfx & "rate", DatFile)
            txa2.Text = Data

            Dim Mins As String = ""
            Dim Secs As String = ""
            'Min value mins & secs
            Data = GetFx(Pfx & "minval", DatFile)
            ' The Mins and Secs strings left by SecsToMinsSecs go into Txt_Va15/Txt_Va09 for the
            ' min and Txt_Va16/Txt_Va10 for the max.
            SecsToMinsSecs(Data, Mins, Secs)
            txa2 = CType(Pan_Pe.Controls("Txt_Va15"), TextBox)
            txa2.Text = Mins
            txa2 = CType(Pan_Pe.Controls("Txt_Va09"), TextBox)
            txa2.Text = Secs

            'Max value mins & secs
            Data = GetFx(Pfx & "maxval", DatFile)
            SecsToMinsSecs(Data, Mins, Secs)
            txa2 = CType(Pan_Pe.Controls("Txt_Va16"), TextBox)
            txa2.Text = Mins
            txa2 = CType(Pan_Pe.Controls("Txt_Va10"), TextBox)
            txa2.Text = Secs


        Else
            c1.Checked = False
        End If

        'pn10 is always SECONDS ONLY ...
        Pfx = "pen10"
        Data = GetFx(Pfx & "active", DatFile)
        c1 = CType(Pan_Pe.Controls("Chk_Pn10"), CheckBox)
        Txb = CType(Pan_Pe.Controls("Txt_Pn10"), TextBox)
        Dim txa3 As TextBox = CType(Pan_Pe.Controls("Txt_Va14"), TextBox)
        If Data = "A" Then
            c1.Checked = True
            Data = GetFx(Pfx & "title", DatFile)
            Txb.Text = Data
            Data = GetFx(Pfx & "rate", DatFile)
            txa3.Text = Data
            ' The pen10 min and max are written unsplit, into Txt_Va12 and Txt_Va13.
            Data = GetFx(Pfx & "minval", DatFile)
            txa3 = CType(Pan_Pe.Controls("Txt_Va12"), TextBox)
            txa3.Text = Data
            Data = GetFx(Pfx & "maxval", DatFile)
            txa3 = CType(Pan_Pe.Controls("Txt_Va13"), TextBox)
            txa3.Text = Data
        Else
            c1.Checked = False
        End If

        ' The K-factor total is recalculated from the boxes just filled.
        Kf_Total(sender, e)

        My.Application.DoEvents()

    End Sub

    Private Sub Combo_DataSets_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_DataSets.SelectedIndexChanged


        If NotNow Then Exit Sub

        ' The save handler runs while Lab_SetNumber still holds the previous set's number, so it
        ' acts on the set being left.
        Btn_SaveTheFile_Click(sender, e)

        ' The label number is the 1-based index. Index 4 gives "KP Set № 05", which Make_DatFile
        ' in Populate_Form then reads.
        Dim wv As Integer = Val(CStr(Combo_DataSets.SelectedIndex + 1))
        Lab_SetNumber.Text = "KP Set № " & CStr(wv).PadLeft(2, "0")
        Lab_SetNumber.Refresh()
        Populate_Form(sender, e)
        Txt_Kf01.Focus()
        Txt_Kf01.SelectionLength = 0
        SetIsupdated(False)

    End Sub

    ''' <summary>
    ''' Keeps the IsUpdated flag and the save button's text and colours in step. The return value is
    ''' always Nothing.
    ''' </summary>
    Private Function SetIsupdated(TF As Boolean)

        Select Case TF
            Case True
                IsUpdated = True
                Btn_SaveTheFile.Text = "Save the file Now"
                Btn_SaveTheFile.BackColor = Color.Firebrick
                Btn_SaveTheFile.ForeColor = Color.White
                Pbox_FileUpdated.Visible = True  'Warning picture
            Case Else
                IsUpdated = False
                Btn_SaveTheFile.Text = "File data is Saved"
                Btn_SaveTheFile.BackColor = Color.PaleGreen
                Btn_SaveTheFile.ForeColor = Color.Black
                Pbox_FileUpdated.Visible = False  'Warning picture
        End Select
        ' Refresh repaints the warning picture at once rather than at the next paint cycle.
        Pbox_FileUpdated.Refresh()


        Return Nothing
    End Function

    Private Sub AllFileUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs)

        '---------------------------------------------
        'This replaces the dataset of interest in AllFile.
        '---------------------------------------------

        'Acquires DatFile for this dataset ...
        RebuildDataSetCopy(sender, e)
        ' The splice is skipped when RebuildDataSetCopy leaves OK False.
        If Not OK Then Exit Sub

        '... But there may be a worker change to the set No, so check again....
        Dim x1 As Integer = Val(Microsoft.VisualBasic.Right(Lab_SetNumber.Text, 2))
        Dim x2 As Integer = 0
        Dim x4 As Integer = -4
        Dim x3 As Integer
        ' Walks the "<title>" tags until the x1-th one is reached. x4 starts at -4 so the first
        ' search begins at 1, and each later search starts 10 characters past the last hit. For
        ' example, set 2 with titles at 1 and 51 ends with x3 = 51.
        Do
            x3 = InStr(x4 + 5, AllFile, "<title>")
            x2 = x2 + 1
            x4 = x3 + 5
        Loop Until x2 >= x1
        ' With fewer titles than the set number, the end of the file is used as the start.
        If x3 < 1 Then x3 = Len(AllFile)
        x4 = x3
        x3 = InStr(x4 + 5, AllFile, "<title>")
        If x3 < 1 Then x3 = Len(AllFile)
        Dim s1, s2 As String
        ' Text before the set keeps its line break, then the rebuilt set follows.
        s1 = Strings.Left(AllFile, x4 - 1)
        If Not s1.EndsWith(vbCrLf) Then
            s1 = s1 & vbCrLf
        End If
        s1 = s1 & DataSetCopy
        ' When no later title exists, the set ran to the end of the file, so nothing follows the
        ' new copy.
        If x3 <> Len(AllFile) Then
            s2 = Strings.Right(AllFile, Len(AllFile) - x3 + 1)
            s1 = s1 & s2
        End If
        AllFile = s1

    End Sub

End Class
