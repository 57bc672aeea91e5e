' Lets the user choose which keyboard key enters each mark from 0.0 to 10.0 in half steps, plus
' the PZ, HZ, AV and CA entries, and stores the choice in keybd.txt under DirSupp. On load the
' file is read into Fdata, which holds 25 fields of 5 characters each; each field is the decimal
' character code of one key, in box order, and each text box shows the character for its field.
' Every key press replaces a box's single character and checks the panel for duplicates. Edits
' recolour the boxes against Fdata, and IsUpdated records whether anything differs. Saving writes
' the fields back in the same layout and sets admin_pzisused through PutX. Closing with unsaved
' changes offers to save, and the form stays open if a duplicate blocks the save.
Imports System.IO
Imports System.Threading

Public Class Frm_KeyMarkSettings
    ''' <summary>
    ''' Raw keybd.txt text as read on load; TestIfChanged compares each box with its 5-character
    ''' field here, so this is the baseline for what counts as changed.
    ''' </summary>
    Friend Fdata As String
    ''' <summary>
    ''' True when at least one box differs from its field in Fdata; CheckIfChanged recomputes it,
    ''' load and saving clear it, and FormIsClosing uses it to decide whether to offer a save.
    ''' </summary>
    Friend IsUpdated As Boolean
    ''' <summary>
    ''' While True, TextChanged is ignored, so boxes can be filled in bulk without recolouring on
    ''' each assignment.
    ''' </summary>
    Friend NotYet As Boolean
    Private Sub Frm_KeyMarksSettings_Load(sender As Object, e As EventArgs) Handles Me.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        ' Set before GetKeyCodes fills the boxes, so the TextChanged events those assignments
        ' raise do not each run CheckIfChanged.
        NotYet = True
        SetLabelDecPts()
        GetKeyCodes()
        ' Colours every box once; IsUpdated is then cleared so the form opens as unchanged and the
        ' close prompt appears only after a later edit.
        CheckIfChanged()
        IsUpdated = False
        SetTheHeaderStripColours(Me)
        Btn_Save.Enabled = True
        Btn_Save.Select()
        NotYet = False
    End Sub
    Private Sub TxtBox_GotFocus(sender As Object, e As EventArgs) Handles _
            Txt_00.GotFocus, Txt_05.GotFocus, Txt_10.GotFocus, Txt_15.GotFocus, Txt_20.GotFocus, Txt_25.GotFocus, Txt_30.GotFocus, Txt_35.GotFocus, Txt_40.GotFocus,
            Txt_45.GotFocus, Txt_50.GotFocus, Txt_55.GotFocus, Txt_60.GotFocus, Txt_65.GotFocus, Txt_70.GotFocus, Txt_75.GotFocus, Txt_80.GotFocus, Txt_85.GotFocus,
            Txt_90.GotFocus, Txt_95.GotFocus, Txt_Tn.GotFocus,
            Txt_PZ.GotFocus, Txt_HZ.GotFocus, Txt_AV.GotFocus, Txt_CA.GotFocus
        ' Crimson marks the box that takes the next key; it lasts until LostFocus runs
        ' CheckIfChanged, which sets the background again.
        CType(sender, TextBox).BackColor = Color.Crimson
        CType(sender, TextBox).ForeColor = Color.White
    End Sub
    Private Sub TxtBox_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_00.KeyDown, Txt_05.KeyDown, Txt_10.KeyDown, Txt_15.KeyDown, Txt_20.KeyDown, Txt_25.KeyDown, Txt_30.KeyDown, Txt_35.KeyDown, Txt_40.KeyDown,
            Txt_45.KeyDown, Txt_50.KeyDown, Txt_55.KeyDown, Txt_60.KeyDown, Txt_65.KeyDown, Txt_70.KeyDown, Txt_75.KeyDown, Txt_80.KeyDown, Txt_85.KeyDown,
            Txt_90.KeyDown, Txt_95.KeyDown, Txt_Tn.KeyDown,
            Txt_PZ.KeyDown, Txt_HZ.KeyDown, Txt_AV.KeyDown, Txt_CA.KeyDown
        ' KeyData includes modifier bits, so Shift+Q arrives as 81 plus 65536 and falls into the
        ' "Is > 90" case below, leaving the box untouched.
        Dim KeyCode As Integer = e.KeyData
        Select Case KeyCode
            ' Navigation and editing keys change nothing, so Enter, the arrows, Backspace and
            ' Delete cannot clear or alter a box's key.
            Case Keys.Enter, Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Back, Keys.Delete
            ' Tested before the "Is > 90" case so this one code above 90 is still accepted; it
            ' matches the Chr(223) that ResetToUkStandard uses for 0.5.
            Case 223
                CType(sender, TextBox).Text = Chr(KeyCode)
            Case Is > 90
            Case Else
                ' Remaining codes up to 90 replace the whole text, so the box holds one character;
                ' pressing Q gives key code 81 and the text "Q".
                CType(sender, TextBox).Text = Chr(KeyCode)
        End Select
        e.Handled = True
        ' Runs on every key press, ignored ones included, so a clash is reported as soon as it is
        ' typed.
        CheckDuplicateKeys()
    End Sub
    Private Sub TxtBox_LostFocus(sender As Object, e As EventArgs) Handles _
            Txt_00.LostFocus, Txt_05.LostFocus, Txt_10.LostFocus, Txt_15.LostFocus, Txt_20.LostFocus, Txt_25.LostFocus, Txt_30.LostFocus, Txt_35.LostFocus, Txt_40.LostFocus,
            Txt_45.LostFocus, Txt_50.LostFocus, Txt_55.LostFocus, Txt_60.LostFocus, Txt_65.LostFocus, Txt_70.LostFocus, Txt_75.LostFocus, Txt_80.LostFocus, Txt_85.LostFocus,
            Txt_90.LostFocus, Txt_95.LostFocus, Txt_Tn.LostFocus,
            Txt_PZ.LostFocus, Txt_HZ.LostFocus, Txt_AV.LostFocus, Txt_CA.LostFocus
        ' Besides updating IsUpdated, this replaces the crimson focus colour with the changed or
        ' unchanged colours.
        CheckIfChanged()
    End Sub
    Private Sub TxtBoxChanged(sender As Object, e As EventArgs) Handles _
                Txt_00.TextChanged, Txt_05.TextChanged, Txt_10.TextChanged, Txt_15.TextChanged, Txt_20.TextChanged, Txt_25.TextChanged, Txt_30.TextChanged, Txt_35.TextChanged, Txt_40.TextChanged,
                Txt_45.TextChanged, Txt_50.TextChanged, Txt_55.TextChanged, Txt_60.TextChanged, Txt_65.TextChanged, Txt_70.TextChanged, Txt_75.TextChanged, Txt_80.TextChanged, Txt_85.TextChanged,
                Txt_90.TextChanged, Txt_95.TextChanged, Txt_Tn.TextChanged,
                Txt_PZ.TextChanged, Txt_HZ.TextChanged, Txt_AV.TextChanged, Txt_CA.TextChanged
        If NotYet Then Exit Sub
        CheckIfChanged()
    End Sub

    Private Sub CheckIfChanged()
        ' Cleared first because TestIfChanged only ever sets it True; the result is True if any
        ' one box differs.
        IsUpdated = False
        ' Each box's field starts at 1 + 5 × its zero-based position, since Mid counts from 1;
        ' Txt_Tn is the 21st field, so it starts at 1 + 5 × 20 = 101.
        For Each ctrl As Control In Panel_Keys.Controls
            Select Case ctrl.Name
                Case "Txt_00"
                    TestIfChanged(ctrl, 1)
                Case "Txt_05"
                    TestIfChanged(ctrl, 6)
                Case "Txt_10"
                    TestIfChanged(ctrl, 11)
                Case "Txt_15"
                    TestIfChanged(ctrl, 16)
                Case "Txt_20"
                    TestIfChanged(ctrl, 21)
                Case "Txt_25"
                    TestIfChanged(ctrl, 26)
                Case "Txt_30"
                    TestIfChanged(ctrl, 31)
                Case "Txt_35"
                    TestIfChanged(ctrl, 36)
                Case "Txt_40"
                    TestIfChanged(ctrl, 41)
                Case "Txt_45"
                    TestIfChanged(ctrl, 46)
                Case "Txt_50"
                    TestIfChanged(ctrl, 51)
                Case "Txt_55"
                    TestIfChanged(ctrl, 56)
                Case "Txt_60"
                    TestIfChanged(ctrl, 61)
                Case "Txt_65"
                    TestIfChanged(ctrl, 66)
                Case "Txt_70"
                    TestIfChanged(ctrl, 71)
                Case "Txt_75"
                    TestIfChanged(ctrl, 76)
                Case "Txt_80"
                    TestIfChanged(ctrl, 81)
                Case "Txt_85"
                    TestIfChanged(ctrl, 86)
                Case "Txt_90"
                    TestIfChanged(ctrl, 91)
                Case "Txt_95"
                    TestIfChanged(ctrl, 96)
                Case "Txt_Tn"
                    TestIfChanged(ctrl, 101)
                Case "Txt_PZ"
                    TestIfChanged(ctrl, 106)
                Case "Txt_HZ"
                    TestIfChanged(ctrl, 111)
                Case "Txt_AV"
                    TestIfChanged(ctrl, 116)
                Case "Txt_CA"
                    TestIfChanged(ctrl, 121)
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Recolours one box against the 5-character field starting at nbr and sets IsUpdated when they
    ''' differ; the return value is always Nothing and callers ignore it.
    ''' </summary>
    Private Function TestIfChanged(Item As Control, nbr As Integer)
        Item.ForeColor = Color.DimGray
        ' A box is unchanged only if it holds exactly one character whose Asc code equals the
        ' trimmed field; the field "81   " trims to "81", so "Q" (81) matches and an empty box
        ' counts as changed.
        If Item.Text.Length <> 1 OrElse CStr(Asc(Item.Text)) <> Trim(Mid(Fdata, nbr, 5)) Then
            Item.ForeColor = Color.Black
            Item.BackColor = Color.GreenYellow
            IsUpdated = True
        Else
            Item.BackColor = Color.WhiteSmoke
        End If
        Return Nothing
    End Function
    Private Sub CheckDuplicateKeys()
        Dim KeyLetters As String = ""
        Dim Value As String
        ' OK is shared with SaveAll and FormIsClosing, which read it right after this call to
        ' decide whether to continue.
        OK = True
        For Each ctrl As Control In Panel_Keys.Controls
            If Not ctrl.Name.StartsWith("Txt_") Then Continue For
            Value = ctrl.Text
            ' Each box holds one character, so searching the joined texts of earlier boxes finds a
            ' repeat; after "0", "1" and "Q", a box holding "1" is found at position 2.
            If InStr(KeyLetters, Value) > 0 Then
                OK = False
                Msg_Text = "Duplicate use of a key ..."
                Msg_Text &= "¦You have used the key " & Invts & Value & Invts & " more than once!"
                Msg_Text &= "¦Please revise one instance and try again."
                Msg_BtnTxt = "OK"
                Msg_BtnDlg = "Y"
                Msg_Type = "C"
                ShowMessage(Me)
                ' Only the first duplicate, in the panel's control order, is reported.
                Exit Sub
            End If
            KeyLetters &= Value
        Next
    End Sub
    Private Sub SaveAll() Handles Btn_Save.Click
        Dim Result, Keycode, Hrt As String
        Dim Spgs As String
        CheckDuplicateKeys()
        ' Nothing is written while a duplicate exists.
        If Not OK Then Exit Sub
        ' The PZ question is asked only when ContFileYear is 23 or more; below that the PZ box is
        ' saved as it stands.
        If ContFileYear < 23 Then GoTo SkipPZ
        If Trim(Txt_PZ.Text) > "" Then
            Msg_Text = "Use of Perception Zero after 2022 ..."
            Msg_Text &= "¦The 'PZ' should not be used from 2023 onwards."
            Msg_Text &= "¦To keep using the PZ, click the Yes key below."
            Msg_BtnTxt = "Yes - use the PZ¦No - don't use PZ"
            Msg_BtnDlg = "YN"
            Msg_Type = "C"
            Result = ShowMessage(Me)
            If Result = "Y" Then
                ' The PZ key becomes "X", which may already belong to another box, so duplicates
                ' are checked again; on a clash nothing is set or written.
                Txt_PZ.Text = "X"
                CheckDuplicateKeys()
                If Not OK Then Exit Sub
                PutX("admin_pzisused", "Y")
                SaveCtxFile()
            Else
                ' A space rather than an empty string, so Asc below still gets a character and
                ' writes 32, which GetTheCode reads back as a blank.
                Txt_PZ.Text = " "
                PutX("admin_pzisused", "N")
                SaveCtxFile()
            End If
        End If
SkipPZ:
        ' Each code is padded to 5 characters and the 25 fields are joined in the order
        ' GetKeyCodes reads them, e.g. "0" becomes "48   ", 125 characters in all; Asc reads each
        ' box's first character, so every box must hold one.
        Keycode = CStr(Asc(Txt_00.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_05.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_10.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_15.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_20.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_25.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_30.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_35.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_40.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_45.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_50.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_55.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_60.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_65.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_70.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_75.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_80.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_85.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_90.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_95.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_Tn.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_PZ.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_HZ.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_AV.Text)).PadRight(5)
        Keycode &= CStr(Asc(Txt_CA.Text)).PadRight(5)
        Spgs = DirSupp & "/keybd.txt"
        ' The whole file is replaced by the new 125-character string.
        File.WriteAllText(Spgs, Keycode)
        GetKeyboardDataFile()
        If Trim(Txt_PZ.Text) > "" Then
            ' Repaints the PZ box and pauses half a second so the value chosen above is visible
            ' before the form closes.
            Txt_PZ.Refresh() : My.Application.DoEvents() : Thread.Sleep(500)
        End If
        ' admin_pzisused is set again from the final PZ box, blank meaning "N"; this also covers
        ' years before 23, where no question was asked.
        Hrt = Trim(Txt_PZ.Text)
        If Hrt = "" Then
            PutX("admin_pzisused", "N")
        Else
            PutX("admin_pzisused", "Y")
        End If
        SaveCtxFile()
        ' Cleared before Close so FormIsClosing does not offer to save again.
        IsUpdated = False
        Close()
    End Sub
    Private Sub SetLabelDecPts()
        ' Each label is the whole part, Dc and the fraction digit, e.g. "2" & Dc & "5" for Lab_25;
        ' assignment order does not matter.
        Lab_00.Text = "0" & Dc & "0"
        Lab_05.Text = "0" & Dc & "5"
        Lab_15.Text = "1" & Dc & "5"
        Lab_25.Text = "2" & Dc & "5"
        Lab_35.Text = "3" & Dc & "5"
        Lab_45.Text = "4" & Dc & "5"
        Lab_55.Text = "5" & Dc & "5"
        Lab_65.Text = "6" & Dc & "5"
        Lab_75.Text = "7" & Dc & "5"
        Lab_85.Text = "8" & Dc & "5"
        Lab_95.Text = "9" & Dc & "5"
        Lab_Tn.Text = "10" & Dc & "0"
        Lab_90.Text = "9" & Dc & "0"
        Lab_80.Text = "8" & Dc & "0"
        Lab_70.Text = "7" & Dc & "0"
        Lab_60.Text = "6" & Dc & "0"
        Lab_50.Text = "5" & Dc & "0"
        Lab_40.Text = "4" & Dc & "0"
        Lab_30.Text = "3" & Dc & "0"
        Lab_20.Text = "2" & Dc & "0"
        Lab_10.Text = "1" & Dc & "0"
    End Sub
    Private Sub GetKeyCodes()
        Try
            ' Any failure in this block, such as a missing file or a field CInt cannot read, goes
            ' to the Catch.
            Fdata = File.ReadAllText(DirSupp & "/keybd.txt")
            For Each ctrl As Control In Panel_Keys.Controls
                ' Fields are read at the same offsets CheckIfChanged compares against.
                If Strings.Left(ctrl.Name, 3) <> "Txt" Then Continue For
                Select Case ctrl.Name
                    Case "Txt_00" : Txt_00.Text = GetTheCode(Mid(Fdata, 1, 5))
                    Case "Txt_05" : Txt_05.Text = GetTheCode(Mid(Fdata, 6, 5))
                    Case "Txt_10" : Txt_10.Text = GetTheCode(Mid(Fdata, 11, 5))
                    Case "Txt_15" : Txt_15.Text = GetTheCode(Mid(Fdata, 16, 5))
                    Case "Txt_20" : Txt_20.Text = GetTheCode(Mid(Fdata, 21, 5))
                    Case "Txt_25" : Txt_25.Text = GetTheCode(Mid(Fdata, 26, 5))
                    Case "Txt_30" : Txt_30.Text = GetTheCode(Mid(Fdata, 31, 5))
                    Case "Txt_35" : Txt_35.Text = GetTheCode(Mid(Fdata, 36, 5))
                    Case "Txt_40" : Txt_40.Text = GetTheCode(Mid(Fdata, 41, 5))
                    Case "Txt_45" : Txt_45.Text = GetTheCode(Mid(Fdata, 46, 5))
                    Case "Txt_50" : Txt_50.Text = GetTheCode(Mid(Fdata, 51, 5))
                    Case "Txt_55" : Txt_55.Text = GetTheCode(Mid(Fdata, 56, 5))
                    Case "Txt_60" : Txt_60.Text = GetTheCode(Mid(Fdata, 61, 5))
                    Case "Txt_65" : Txt_65.Text = GetTheCode(Mid(Fdata, 66, 5))
                    Case "Txt_70" : Txt_70.Text = GetTheCode(Mid(Fdata, 71, 5))
                    Case "Txt_75" : Txt_75.Text = GetTheCode(Mid(Fdata, 76, 5))
                    Case "Txt_80" : Txt_80.Text = GetTheCode(Mid(Fdata, 81, 5))
                    Case "Txt_85" : Txt_85.Text = GetTheCode(Mid(Fdata, 86, 5))
                    Case "Txt_90" : Txt_90.Text = GetTheCode(Mid(Fdata, 91, 5))
                    Case "Txt_95" : Txt_95.Text = GetTheCode(Mid(Fdata, 96, 5))
                    Case "Txt_Tn" : Txt_Tn.Text = GetTheCode(Mid(Fdata, 101, 5))
                    Case "Txt_PZ" : Txt_PZ.Text = GetTheCode(Mid(Fdata, 106, 5))
                    Case "Txt_HZ" : Txt_HZ.Text = GetTheCode(Mid(Fdata, 111, 5))
                    Case "Txt_AV" : Txt_AV.Text = GetTheCode(Mid(Fdata, 116, 5))
                    Case "Txt_CA" : Txt_CA.Text = GetTheCode(Mid(Fdata, 121, 5))
                End Select
            Next
        Catch ex As Exception
            ' Offers the UK layout first; if the user declines, the boxes are left as they are
            ' before the missing file is reported.
            ResetToUkStandard()
            Msg_Text = "File Not found"
            Msg_Text &= "¦Couldn't find the 'keybd.txt' file!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        End Try
    End Sub
    ''' <summary>
    ''' Turns one stored field into its key character, e.g. "81   " trims to "81" and gives "Q".
    ''' </summary>
    Private Function GetTheCode(KeyStr As String)
        KeyStr = Trim(KeyStr)
        ' A blank field reads as 32, a space, matching what the save writes for an unused PZ.
        If KeyStr = "" Then KeyStr = "32"
        Dim ch As String = Chr(CInt(KeyStr))
        Return ch
    End Function
    ''' <summary>
    ''' Runs from the Reset button and from GetKeyCodes when the file cannot be read; nothing is
    ''' written here, so the new keys count as changes until saved.
    ''' </summary>
    Private Sub ResetToUkStandard() Handles Btn_ResetUK.Click
        Msg_Text = "Reset all keys to UK standard ..."
        Msg_Text &= "¦This will reset all marks-entry keys for this computer"
        Msg_Text &= "¦to the UK standard layout as shown in the graphic."
        Msg_BtnTxt = " Reset all keys to UK standard " &
                        "¦ No - Exit! "
        Msg_BtnDlg = "YN"
        Msg_Type = "E"
        If ShowMessage(Me) <> "Y" Then Exit Sub
        ' Suppresses TextChanged while all boxes are rewritten; the highlighting is refreshed
        ' once afterwards.
        NotYet = True
        For Each ctrl As Control In Panel_Keys.Controls
            Select Case ctrl.Name
                Case "Txt_00" : Txt_00.Text = "0"
                ' 0.5 uses Chr(223), the one code above 90 that the KeyDown handler also accepts.
                Case "Txt_05" : Txt_05.Text = Chr(223)
                Case "Txt_10" : Txt_10.Text = "1"
                Case "Txt_15" : Txt_15.Text = "Q"
                Case "Txt_20" : Txt_20.Text = "2"
                Case "Txt_25" : Txt_25.Text = "W"
                Case "Txt_30" : Txt_30.Text = "3"
                Case "Txt_35" : Txt_35.Text = "E"
                Case "Txt_40" : Txt_40.Text = "4"
                Case "Txt_45" : Txt_45.Text = "R"
                Case "Txt_50" : Txt_50.Text = "5"
                Case "Txt_55" : Txt_55.Text = "T"
                Case "Txt_60" : Txt_60.Text = "6"
                Case "Txt_65" : Txt_65.Text = "Y"
                Case "Txt_70" : Txt_70.Text = "7"
                Case "Txt_75" : Txt_75.Text = "U"
                Case "Txt_80" : Txt_80.Text = "8"
                Case "Txt_85" : Txt_85.Text = "I"
                Case "Txt_90" : Txt_90.Text = "9"
                Case "Txt_95" : Txt_95.Text = "O"
                Case "Txt_Tn" : Txt_Tn.Text = "P"
                ' PZ is left as a space, which the save turns into admin_pzisused "N".
                Case "Txt_PZ" : Txt_PZ.Text = " "
                Case "Txt_HZ" : Txt_HZ.Text = "H"
                Case "Txt_AV" : Txt_AV.Text = "A"
                Case "Txt_CA" : Txt_CA.Text = "C"
            End Select
        Next
        NotYet = False
        ' Marks every box whose new key differs from Fdata and sets IsUpdated, so closing without
        ' saving prompts.
        CheckIfChanged()
    End Sub

    Private Sub FormIsClosing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If IsUpdated = True Then
            Msg_Text = "Some data has been changed ..."
            Msg_Text &= "¦Do you want to save your changes?"
            Msg_BtnTxt = " Yes - Save changes " &
                        "¦ No - just Exit "
            Msg_BtnDlg = "YN"
            Msg_Type = "E"
            Dim Result As String = ShowMessage(Me)
            ' Any answer but Yes closes without writing.
            If Result <> "Y" Then Exit Sub
            ' SaveAll shows its own prompts and may stop without writing if it finds a duplicate
            ' key; the form then stays open so the key can be revised.
            SaveAll()
            If Not OK Then e.Cancel = True
        End If
    End Sub
End Class
