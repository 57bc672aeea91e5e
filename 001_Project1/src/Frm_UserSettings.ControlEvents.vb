' Event handlers for a user settings form that keep a shared fixed-position flag string, Flags, in
' step with its checkboxes, radio buttons and zoom trackbar. DoFlagSettings copies single
' characters of Flags into the controls, and the change handlers write them back and then call
' PutxFlags. Colour buttons pick highlight and header-strip colours, file them, and refresh the
' labels that show how they differ from the defaults. One button merges two A/c Types text lists.
' On closing, the prefixes and the RTS delimiter are stored with PutX before SaveCtxFile runs.
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class Frm_UserSettings
    Inherits Form

    Public WithEvents Lab_BgColour As System.Windows.Forms.Label
    Public WithEvents Lab_TxColour As System.Windows.Forms.Label
    ''' <summary>
    ''' PrepFormHeaderStripsPanel compares the Text of these default labels with the header strip
    ''' colours after "Color [A=255, " and "]" are stripped from them, so the text must be in the
    ''' "R=.., G=.., B=.." form.
    ''' </summary>
    Public WithEvents Lab_DefaultBg As System.Windows.Forms.Label
    Public WithEvents Lab_DefaultTx As System.Windows.Forms.Label

    ''' <summary>
    ''' Positions in Flags are 1-based Mid$ positions. Setting a checkbox's Checked to a new value
    ''' here raises its CheckedChanged handler, which writes the same character back and calls
    ''' PutxFlags.
    ''' </summary>
    Private Sub DoFlagSettings()

        'flags
        If Mid$(Flags, 5, 1) = "Y" Then Chk_MarkWrongKey.Checked = True Else Chk_MarkWrongKey.Checked = False
        If Mid$(Flags, 6, 1) = "Y" Then Chk_MarkTen.Checked = True Else Chk_MarkTen.Checked = False
        If Mid$(Flags, 7, 1) = "Y" Then Chk_MarkHZ.Checked = True Else Chk_MarkHZ.Checked = False
        If Mid$(Flags, 17, 1) = "Y" Then Chk_NextJudge.Checked = True Else Chk_NextJudge.Checked = False
        ' Any character other than "U" selects UTF-8, and any character other than "N" ticks the
        ' alternate background box, so unset positions fall to those choices.
        If Mid$(Flags, 61, 1) <> "U" Then Rad_UTF8.Checked = True Else Rad_Unicode.Checked = True
        If Mid$(Flags, 71, 1) <> "N" Then Chk_PrintAltBG.Checked = True Else Chk_PrintAltBG.Checked = False

        If Mid$(Flags, 4, 1) = "Y" Then
            Chk_PrintDirect.Checked = True
            Chk_PrintDirect.Text = PrintDirect
        Else
            ' Any value other than "Y" is normalised to "N" in the in-memory string.
            Mid$(Flags, 4, 1) = "N"
            Chk_PrintDirect.Checked = False
            Chk_PrintDirect.Text = PrintViaBox
        End If

        If Mid$(Flags, 8, 1) = "1" Then Rad_KeepLogs.Checked = True Else Rad_ClearLogs.Checked = True

        Dim zoomsetting As Integer
        'filezoom preset
        zoomsetting = (Asc(Mid$(Flags, 56, 1)) - 64) + ((Asc(Mid$(Flags, 57, 1)) - 64) * 26)

        ' A decoded value outside 50 to 400 falls back to 100%.
        If zoomsetting < 50 Or zoomsetting > 400 Then zoomsetting = 100

        Trk_Preview.Value = zoomsetting

        Txt_RegPrefix.Text = (Trim$(RegPrefix))
        Txt_RegPrefix.Select(4, 1)

        ' Rank/place is written back by Click handlers, not CheckedChanged, so setting Checked
        ' here causes no write. Anything but "P" shows Rank.
        Select Case Mid$(Flags, 23, 1)
            Case "P"
                Rad_Place.Checked = True
            Case Else
                Rad_Rank.Checked = True
        End Select


    End Sub

    ''' <summary>
    ''' Each of these four buttons only plays the named sound through DoSound.
    ''' </summary>
    Private Sub Btn_wrong_Click(sender As Object, e As EventArgs) Handles Btn_WrongKey.Click
        DoSound("wrong")
    End Sub

    Private Sub Btn_ten_Click(sender As Object, e As EventArgs) Handles Btn_Ten.Click
        DoSound("ten!")

    End Sub

    Private Sub Btn_HZ_Click(sender As Object, e As EventArgs) Handles Btn_HZ.Click
        DoSound("doh")

    End Sub

    Private Sub Btn_NextJudge_Click(sender As Object, e As EventArgs) Handles Btn_NextJudge.Click
        DoSound("next_judge")

    End Sub

    ''' <summary>
    ''' Each checkbox handler writes "Y" or "N" at its own position (7, 6, 5, 17, 4 and 71) and
    ''' persists the string at once with PutxFlags.
    ''' </summary>
    Private Sub Chk_MarkHZ_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_MarkHZ.CheckedChanged
        If Chk_MarkHZ.Checked = True Then
            Mid$(Flags, 7, 1) = "Y"
        Else
            Mid$(Flags, 7, 1) = "N"
        End If
        PutxFlags()

    End Sub

    Private Sub Chk_MarkTen_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_MarkTen.CheckedChanged
        If Chk_MarkTen.Checked = True Then
            Mid$(Flags, 6, 1) = "Y"
        Else
            Mid$(Flags, 6, 1) = "N"
        End If
        PutxFlags()
    End Sub

    Private Sub Chk_MarkWrongKey_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_MarkWrongKey.CheckedChanged
        If Chk_MarkWrongKey.Checked = True Then
            Mid$(Flags, 5, 1) = "Y"
        Else
            Mid$(Flags, 5, 1) = "N"
        End If
        PutxFlags()
    End Sub

    Private Sub Chk_NextJudge_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_NextJudge.CheckedChanged
        If Chk_NextJudge.Checked = True Then
            Mid$(Flags, 17, 1) = "Y"
        Else
            Mid$(Flags, 17, 1) = "N"
        End If
        PutxFlags()
    End Sub

    ''' <summary>
    ''' The caption is swapped between PrintDirect and PrintViaBox in the same way DoFlagSettings
    ''' does it.
    ''' </summary>
    Private Sub Chk_PrintDirect_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_PrintDirect.CheckedChanged
        If Chk_PrintDirect.Checked = True Then
            Mid$(Flags, 4, 1) = "Y"
            Chk_PrintDirect.Text = PrintDirect
        Else
            Mid$(Flags, 4, 1) = "N"
            Chk_PrintDirect.Text = PrintViaBox
        End If
        PutxFlags()
    End Sub

    ''' <summary>
    ''' PrintBG is set to the opposite of the checkbox: ticked means False.
    ''' </summary>
    Private Sub Chk_PrintAltBG_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_PrintAltBG.CheckedChanged
        If Chk_PrintAltBG.Checked = True Then
            Mid$(Flags, 71, 1) = "Y"
            PrintBG = False
        Else
            Mid$(Flags, 71, 1) = "N"
            PrintBG = True
        End If
        PutxFlags()
    End Sub

    ''' <summary>
    ''' The colour is filed and the label rewritten even when the dialog is cancelled, so the
    ''' current colour is filed again. For example, 221,247,255 shows as "#DDF7FF".
    ''' </summary>
    Private Sub Btn_SetColour_Click(sender As System.Object, e As System.EventArgs) Handles Btn_SetHighlightColour.Click
        ' Show color picker, and only update if OK pressed
        ColorDialog1.Color = Lab_HexBGcol.BackColor
        ColorDialog1.AllowFullOpen = True
        ColorDialog1.FullOpen = True
        ColorDialog1.AnyColor = True
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Lab_HexBGcol.BackColor = ColorDialog1.Color
        End If

        Dim red As Int32 = Lab_HexBGcol.BackColor.R
        Dim green As Int32 = Lab_HexBGcol.BackColor.G
        Dim blue As Int32 = Lab_HexBGcol.BackColor.B

        FileTheColour1(red, green, blue)

        Lab_HexBGcol.Text = "#" & red.ToString("X2") & green.ToString("X2") & blue.ToString("X2")
        ' The colour is rebuilt from RGB alone, so it is always fully opaque.
        Lab_HexBGcol.BackColor = Color.FromArgb(red, green, blue)
        Lab_HexBGcol.Refresh()

    End Sub

    ''' <summary>
    ''' The reset button is enabled only while the highlight differs from the default 221,247,255.
    ''' </summary>
    Private Sub PanelHighlightColor_ColourChanged()
        If Lab_HexBGcol.BackColor = Color.FromArgb(221, 247, 255) Then
            Btn_DefaultHighlightColour.Enabled = False
        Else
            Btn_DefaultHighlightColour.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Restores the default highlight and files it exactly as a dialog choice would be filed.
    ''' </summary>
    Private Sub Btn_DefaultHighlightColour_Click(sender As Object, e As EventArgs) Handles Btn_DefaultHighlightColour.Click

        Dim red As Int32 = 221
        Dim green As Int32 = 247
        Dim blue As Int32 = 255

        Lab_HexBGcol.Text = "#" & red.ToString("X2") & green.ToString("X2") & blue.ToString("X2")
        Lab_HexBGcol.BackColor = Color.FromArgb(red, green, blue)

        FileTheColour1(red, green, blue)

        PrepFormHeaderStripsPanel()

        Lab_HexBGcol.Refresh()

    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler: "R" is written when Rank is checked, otherwise "P".
    ''' </summary>
    Private Sub Rad_Rank_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_Place.Click, Rad_Rank.Click
        Select Case Rad_Rank.Checked
            Case True
                Mid$(Flags, 23, 1) = "R"
            Case Else
                Mid$(Flags, 23, 1) = "P"
        End Select
        PutxFlags()

    End Sub

    ''' <summary>
    ''' The late-bound caption of the clicked button chooses which strip colour seeds the dialog. It
    ''' is also passed to FileStripColours as the part to change.
    ''' </summary>
    Private Sub Btn_StripColourSet_Click(sender As Object, e As EventArgs) Handles Btn_HeaderStripBackground.Click, Btn_HeaderStripText.Click
        'background or text colour change

        Select Case sender.text
            Case Is = "Other text colour"
                ColorDialog2.Color = HdrStrip_HeaderColour.ForeColor
            Case Is = "Other background"
                ColorDialog2.Color = HdrStrip_HeaderColour.BackColor
        End Select

        ColorDialog2.AllowFullOpen = True
        ColorDialog2.FullOpen = True
        ColorDialog2.AnyColor = True

        If ColorDialog2.ShowDialog() = DialogResult.OK Then

            Dim red As Int32 = ColorDialog2.Color.R
            Dim green As Int32 = ColorDialog2.Color.G
            Dim blue As Int32 = ColorDialog2.Color.B

            FileStripColours(sender.text, red, green, blue)
            SetTheHeaderStripColours(Me)

            ' The button is disabled first, and PrepFormHeaderStripsPanel re-enables it if either
            ' strip colour still differs from its default.
            Btn_DefaultFormHeaders.Enabled = False

            PrepFormHeaderStripsPanel()

        End If

    End Sub

    ''' <summary>
    ''' Color.ToString on an ARGB colour gives "Color [A=255, R=221, G=247, B=255]", and the two
    ''' Replace calls reduce this to "R=221, G=247, B=255" for comparison with the default labels.
    ''' </summary>
    Private Sub PrepFormHeaderStripsPanel()
        Dim hexline As String

        Dim allareequal As Boolean = True

        Btn_DefaultFormHeaders.Enabled = False

        'first get the current strip colour text and background colour text
        hexline = HdrStrip_HeaderColour.ForeColor.ToString
        hexline = hexline.Replace("Color [A=255, ", "")
        hexline = hexline.Replace("]", "")

        If hexline = Lab_DefaultTx.Text Then
            Lab_TxColour.Text = "to the default colour"
        Else
            Lab_TxColour.Text = hexline
            allareequal = False
        End If

        hexline = HdrStrip_HeaderColour.BackColor.ToString
        hexline = hexline.Replace("Color [A=255, ", "")
        hexline = hexline.Replace("]", "")

        If hexline = Lab_DefaultBg.Text Then
            Lab_BgColour.Text = "to the default colour"
        Else
            Lab_BgColour.Text = hexline
            allareequal = False
        End If

        ' The default button is enabled if either the text or the background colour differs.
        If allareequal = False Then Btn_DefaultFormHeaders.Enabled = True


    End Sub

    ''' <summary>
    ''' Files the strips as "Default" with zero RGB, reapplies the colours to this form, and
    ''' refreshes the labels.
    ''' </summary>
    Private Sub Btn_Default2_Click(sender As Object, e As EventArgs) Handles Btn_DefaultFormHeaders.Click

        FileStripColours("Default", 0, 0, 0)

        Btn_DefaultFormHeaders.Enabled = False
        SetTheHeaderStripColours(Me)
        PrepFormHeaderStripsPanel()

    End Sub

    Private Sub TrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles Trk_Preview.ValueChanged
        Lab_TrackBarVal.Text = Trk_Preview.Value & "%"
    End Sub


    ''' <summary>
    ''' The trackbar value is the sender name's last three characters read as a number, divided by
    ''' 10, minus 4. A name ending "120" gives 8.
    ''' </summary>
    Private Sub Lab_TB040_Click(sender As Object, e As EventArgs) Handles Label24.Click
        '                                                       TB040 ... ''' TB200
        Dim tmp As Integer = CInt(Val(Strings.Right(sender.name, 3)) / 10 - 4)
        Trk_Preview.Value = tmp
    End Sub

    ''' <summary>
    ''' Merges the A/c Types lines found only in the first file into the second file, re-sorts it,
    ''' writes it and opens it. If the lists already match, it only reports that.
    ''' </summary>
    Private Sub Btn_AutoUpdateTypes_Click(sender As Object, e As EventArgs) Handles Btn_AutoUpdateTypes.Click

        Dim dummy1, test_line As String
        Dim pos, t_cnt, s_cnt, p_Count, r As Integer

        dummy1 = File.ReadAllText(DirAppc & "/civa_actypes.txt")
        test_line = File.ReadAllText(DirSupp & "/draratia_actypes.txt")

        'extract civa_actypes.txt into an array variable
        Dim civa(1000) As String
        ' The split is on CR and steps two characters, which assumes CRLF endings. Trailing text
        ' without a CR becomes the last entry. Each entry is trimmed.
        t_cnt = 0
        pos = 1
        Do
            r = InStr(pos, dummy1, vbCr, CompareMethod.Binary)
            If r > 0 Then
                t_cnt += 1
                civa(t_cnt) = Trim$(Mid$(dummy1, pos, r - pos))
                pos = r + 2
            ElseIf Len(dummy1) > pos Then
                t_cnt += 1
                civa(t_cnt) = Trim$(Strings.Right(dummy1, Len(dummy1) - pos + 1))
            End If
        Loop Until r = 0
        ' Index 0 is never filled, so it stays Nothing. Array.Sort puts Nothing first, which keeps
        ' the real entries at 1 to t_cnt.
        ReDim Preserve civa(t_cnt)
        Array.Sort(civa)
        p_Count = t_cnt

        'repeat with draratia_actypes.txt
        Dim draratia(1000) As String
        t_cnt = 0
        pos = 1
        Do
            r = InStr(pos, test_line, vbCr, CompareMethod.Binary)
            If r > 0 Then
                t_cnt += 1
                draratia(t_cnt) = Trim$(Mid$(test_line, pos, r - pos))
                pos = r + 2
            ElseIf Len(test_line) > pos Then
                t_cnt += 1
                draratia(t_cnt) = Trim$(Strings.Right(test_line, Len(test_line) - pos + 1))
            End If
        Loop Until r = 0
        ReDim Preserve draratia(t_cnt)
        Array.Sort(draratia)
        s_cnt = t_cnt

        ' The shared OK is True only when both sorted lists have the same length and every entry
        ' matches exactly.
        OK = True
        If Not UBound(civa) = UBound(draratia) Then
            OK = False
        Else

            For t_cnt = 1 To UBound(civa)
                If Not civa(t_cnt) = draratia(t_cnt) Then
                    OK = False
                    Exit For
                End If
            Next

        End If

        If OK = True Then

            msg_text = "No update is required!"
            msg_text = msg_text & "¦Your local DRARATIA A/c Types list is identical to the CIVA list."

            msg_btntxt = "O"
            msg_btndlg = "Y"

            msg_type = "I"
            ShowMessage(Me)

            Exit Sub

        End If

        ' Message lines are separated by "¦", and the update goes ahead only if ShowMessage
        ' returns "Y".
        msg_text = "Update your list of A/c Types ..."
        msg_text = msg_text & "¦This will update and re-sort your list of A/c Types to include new ones"
        msg_text = msg_text & "¦that are only in the CIVA list, and display the result in Notepad so that"
        msg_text = msg_text & "¦you can check them and edit/change/delete any you do not require."

        msg_btntxt = "OK¦Cancel"
        msg_btndlg = "YN"

        msg_type = "I"
        If ShowMessage(Me) <> "Y" Then
            Exit Sub
        End If

        ' This leaves room for every first-list entry to be appended after the existing ones.
        ReDim Preserve draratia(p_Count + s_cnt)

        pos = 1
        Do
            dummy1 = civa(pos)
            If dummy1 > "" Then
                ' Array.IndexOf needs an exact match, so entries that differ only in case or
                ' spacing are added as new entries.
                t_cnt = Array.IndexOf(draratia, dummy1)
                If t_cnt < 0 Then
                    s_cnt += 1
                    draratia(s_cnt) = dummy1
                End If
            End If
            pos += 1
        Loop Until pos > UBound(civa)

        ' The array is trimmed to the filled size and re-sorted, so new entries join the existing
        ' ones in order.
        ReDim Preserve draratia(s_cnt)

        Array.Sort(draratia)

        dummy1 = ""
        For t_cnt = 1 To s_cnt
            dummy1 = dummy1 & draratia(t_cnt) & vbCrLf
        Next


        ' The final CRLF is removed so the file does not end with a blank line.
        test_line = Strings.Left(dummy1, Len(dummy1) - 2)

        t_cnt = FreeFile()

' The write is retried for as long as the user picks Retry. Notepad opens afterwards only if
' the write succeeded.
TryAgain2:
        Try
            If My.Computer.FileSystem.FileExists(DirSupp & "/draratia_actypes.txt") Then My.Computer.FileSystem.DeleteFile(DirSupp & "/draratia_actypes.txt")
            File.WriteAllText(DirSupp & "/draratia_actypes.txt", test_line)
        Catch ex As Exception
            msg_text = "The A/c Types list could not be saved."
            msg_text = msg_text & "¦" & ex.Message
            msg_text = msg_text & "¦"
            msg_btntxt = "Retry¦Cancel"
            msg_btndlg = "RN"
            msg_type = "I"
            If ShowMessage(Me) = "R" Then GoTo TryAgain2
            Exit Sub

        End Try

        ' Opens the merged file for the user to review and edit, as the prompt described.
        OpenWithHost(DirSupp & "/draratia_actypes.txt")

    End Sub

    Private Sub Btn_ACROlist_Click(sender As Object, e As EventArgs) Handles Btn_ACROlist.Click
        OpenWithHost(DirSupp & "/draratia_actypes.txt")
    End Sub

    Private Sub Btn_CIVAlist_Click(sender As Object, e As EventArgs) Handles Btn_CIVAlist.Click
        OpenWithHost(DirAppc & "/civa_actypes.txt")
    End Sub

    ''' <summary>
    ''' The inverse of the decoding in DoFlagSettings. For example, 100 gives Chr(22+64) "V" and
    ''' Chr(3+64) "C". A multiple of 26 such as 52 gives "@" and "B".
    ''' </summary>
    Private Sub FileZoomSetting()

        Dim wrk1, wrk2 As String

        wrk1 = Chr(Trk_Preview.Value Mod 26 + 64)
        wrk2 = Chr(Int(Trk_Preview.Value / 26) + 64)
        Mid$(Flags, 56, 2) = wrk1 & wrk2
        PutxFlags()

    End Sub

    ''' <summary>
    ''' Both radio buttons raise CheckedChanged on a switch, but only the one becoming checked
    ''' writes position 61.
    ''' </summary>
    Private Sub Rad_UTF8_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_UTF8.CheckedChanged
        If Rad_UTF8.Checked = True Then
            Mid$(Flags, 61, 1) = "8"
            PutxFlags()
        End If
    End Sub

    Private Sub Rad_Unicode_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_Unicode.CheckedChanged
        If Rad_Unicode.Checked = True Then
            Mid$(Flags, 61, 1) = "U"
            PutxFlags()
        End If
    End Sub

    ''' <summary>
    ''' The prefix is handled only when the text differs from the stored value. The trimmed text is
    ''' what gets stored.
    ''' </summary>
    Private Sub FormIsClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If Not Txt_RegPrefix.Text = RegPrefix Then
            If Trim$(Txt_RegPrefix.Text) = "" Then
                msg_text = "Caution ..."
                msg_text = msg_text & "¦The default A/c registration / tail number prefix is blank."
                msg_text = msg_text & "¦Is this correct?"
                msg_btntxt = "Yes¦No"
                msg_btndlg = "YN"
                msg_type = "I"
                ' Any answer other than Yes skips every later save step in this handler. The form
                ' stays open, because e.Cancel is set.
                If ShowMessage(Me) <> "Y" Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            RegPrefix = Trim$(Txt_RegPrefix.Text)
            PutX("admin_regprefix", RegPrefix)

            ' The confirmation appears only for a non-blank prefix.
            If RegPrefix > "" Then
                msg_text = "OK!"
                msg_text = msg_text & "¦In this contest your default A/c registration or"
                msg_text = msg_text & "¦tail number prefix has now been changed to '" & RegPrefix & "'."
                msg_btntxt = "O"
                msg_btndlg = "Y"
                msg_type = "I"
                ShowMessage(Me)
            End If
        End If

        If Trim$(Txt_RtsDelimeter.Text) = "" Then
            msg_text = "Stop!"
            msg_text = msg_text & "¦The RTS text-file delimiter ASCII reference is unusable,"
            msg_text = msg_text & "¦so the default semi-colon chr(59) will be used."
            msg_btntxt = "O"
            msg_btndlg = "Y"
            msg_type = "I"
            ShowMessage(Me)
            ' The blank case stores "059" and sets RTsep to the semicolon.
            PutX("admin_rtsdelimiter", "059")
            RTsep = Chr(59)
        Else
            ' The delimiter is an ASCII code stored as three digits. For example, "44" is stored
            ' as "044", and RTsep becomes a comma.
            PutX("admin_rtsdelimiter", (Txt_RtsDelimeter.Text).PadLeft(3, CType("0", Char)))
            RTsep = Chr(Val(Txt_RtsDelimeter.Text))
        End If

        PutX("admin_resprefix", Txt_ResRepPrefix.Text)
        PutX("admin_seqprefix", Txt_SeqRepPrefix.Text)

        PrefixResRepts = Txt_ResRepPrefix.Text
        PrefixSeqRepts = Txt_SeqRepPrefix.Text

        ' SaveCtxFile runs after every PutX, and the main form's menus are then refreshed.
        SaveCtxFile()

        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)

    End Sub

    ''' <summary>
    ''' Shows the edit panel with the first six characters of the stored admin_fileurn value.
    ''' </summary>
    Private Sub DOB_Mod(sender As Object, e As EventArgs) Handles DOBmod.Click

        Dim d_o_b As String = GetX("admin_fileurn")

        Pan_Dob.Visible = True
        Pan_Dob.BringToFront()

        TxtDobMod.Text = (Strings.Left(d_o_b, 6))

    End Sub

    ''' <summary>
    ''' Only exactly six characters are accepted. The Mid$ assignment overwrites in place and keeps
    ''' the rest of the stored value, then the form reloads from storage.
    ''' </summary>
    Private Sub Btn_Dob_Click(sender As Object, e As EventArgs) Handles Btn_Dob.Click

        If TxtDobMod.Text > "" Then
            If Len(TxtDobMod.Text) = 6 Then
                Dim d_o_b As String = GetX("admin_fileurn")
                Mid$(d_o_b, 1, 6) = TxtDobMod.Text
                PutX("admin_fileurn", d_o_b)
                Frm_UserSettings_Load(sender, e)
            End If
        End If

    End Sub

    Private Sub Btn_Exit_Click(sender As Object, e As EventArgs) Handles Btn_Exit.Click
        ' Re-runs the load handler, so the controls are refilled from stored values.
        Frm_UserSettings_Load(sender, e)
    End Sub

    Private Sub Btn_TestPrev_Click(sender As Object, e As EventArgs) Handles Pbx_Landscape.Click, Pbx_Portrait.Click, PictureBox1.Click

        ' The trackbar zoom is filed into Flags before the preview opens.
        FileZoomSetting()

        Select Case sender.Name
            Case Is = "Pbx_Portrait"
                ' Only the portrait case sets OK, and the PrintDialog branch below tests it. A
                ' click on PictureBox1 leaves the orientation unchanged.
                SetPortrait(PrintDocument1)
                OK = True
            Case Is = "Pbx_Landscape"
                SetLandscape(PrintDocument1)
        End Select

        Try
            Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
            skipdialog = True
            Frm_PreviewSheet.ShowDialog()
        Catch ex As Exception
            PreviewFail(ex)
        End Try

        ' The trackbar is refreshed from the zoom characters in Flags after the preview closes.
        Trk_Preview.Value = (Asc(Mid$(Flags, 56, 1)) - 64) + ((Asc(Mid$(Flags, 57, 1)) - 64) * 26)

        ' The shared PreviewToPrint chooses the output. "PrintDialog" copies Pset's printer
        ' settings first, and any other value prints nothing.
        Select Case PreviewToPrint
            Case Is = "Default"
                PrintOutput("Y")
            Case Is = "PrintDialog"
                If OK = True Then
                    PrintDocument1.PrinterSettings = Pset.PrinterSettings
                    PrintOutput("N")
                End If
        End Select

    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Only a "Help!" response is acted on, and it opens the help page for this form's name.
        Select Case HandleKeyDownResponse(sender, e)
            Case Is = "Help!"
                ShowHelpPage(Name.ToString)
        End Select

    End Sub

    Private Sub Rad_ClearLogs_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_KeepLogs.Click, Rad_ClearLogs.Click
        ' Flags is reloaded before position 8 is written, so the write goes over the current
        ' stored flags. "1" means keep, and DoFlagSettings reads anything else as clear.
        GetxFlags()
        Select Case True
            Case Is = Rad_KeepLogs.Checked
                Mid$(Flags, 8, 1) = "1"
            Case Else
                Mid$(Flags, 8, 1) = "2"
        End Select
        PutxFlags()
    End Sub

    Private Sub Pbx_Help_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click
        ShowHelpPage(Name.ToString)
    End Sub


End Class
