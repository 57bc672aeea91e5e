''' <summary>
''' Shows a small key-entry window that reads a single keypress and turns it into a code in
''' CopyString, then closes. The mode comes from the text of FPtags(1). "Free Unknown" accepts
''' figure letters A–J or L. "Free Known" accepts A–E or F. Any other value accepts superfamily
''' digits 2–7. On load it copies the link counts and PorG from Frm_KfactorsAndPenalties and
''' refreshes the tag arrays. It then lays out the labels, using FUinfo to show which figure letters
''' are already used. SetLabelText writes the key-hint label, and KeyEntryErrorMsg later reads that
''' text back to choose its message.
''' </summary>
Public Class Frm_KfactsSFinsert

    ''' <summary>
    ''' MaxLinks and NumLinks are copied once at load; when they are equal, the L (links) key is
    ''' refused.
    ''' </summary>
    Friend KeyCode, MaxLinks, NumLinks, SF As Integer
    Friend KeyChar, PorG As String

    Private Sub Frm_SupFamInsert_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetDesktopLocation(Xadd, Yadd)
        PorG = Frm_KfactorsAndPenalties.PorG
        MaxLinks = Frm_KfactorsAndPenalties.MaxLinks
        NumLinks = Frm_KfactorsAndPenalties.NumLinks
        Dim UBfta As Integer
        ' Runs before FillFPcodeLabels, which reads FPtags(1) to choose the panel layout.
        Frm_KfactorsAndPenalties.RefreshFPtagsArray(UBfta)
        SetLabelText()
        AddHandler Me.Shown, AddressOf SetFocus
        FillFPcodeLabels()
    End Sub
    Private Sub FillFPcodeLabels()
        Dim I, Tval As Integer
        Dim letr, FKorUK As String
        Dim FreeF, FreeKU, linkF As Boolean
        Dim UBfta As Integer

        linkF = False : FreeF = False : FreeKU = False
        If FPtags(1).StartsWith("Free Unknown") Then
            FreeKU = True
            Pan_FigCodes.Visible = True
            Pan_SFcodes.Visible = False
            ' PorG "P" shows rows H–J and a taller panel, while any other value hides those rows,
            ' matching the A–J versus A–G hint in SetLabelText.
            Select Case PorG
                Case "P"
                    linkF = True
                    Lab_FreeKnwnUnkL.Location = New Point(12, 154)
                    Lab_UsedL.Location = New Point(163, 154)
                    Pan_FigCodes.Height = 173
                    Pan_CodeBG.Height = 180
                Case Else
                    linkF = False
                    Lab_FreeKnwnUnkL.Location = New Point(12, 115)
                    Lab_UsedL.Location = New Point(163, 115)
                    Pan_FigCodes.Height = 134
                    Pan_CodeBG.Height = 141
            End Select
            Lab_FreeKnwnUnkH.Visible = linkF : Lab_UsedH.Visible = linkF
            Lab_FreeKnwnUnkI.Visible = linkF : Lab_UsedI.Visible = linkF
            Lab_FreeKnwnUnkJ.Visible = linkF : Lab_UsedJ.Visible = linkF
        ElseIf FPtags(1).StartsWith("Free Known") Then
            FreeF = True
            Pan_CodeBG.Height = 89 : Pan_CodeBG.Width = 270
        Else
            FreeKU = False
            Pan_FigCodes.Visible = False
            Pan_SFcodes.Location = New Point(1, 2)
            Pan_CodeBG.Height = 160 : Pan_CodeBG.Width = 330
        End If
        If FreeF Or FreeKU Then
            Frm_KfactorsAndPenalties.RefreshFPtagsArray(UBfta)
            ' Fills StoKdat, whose entries 1–10 give the K value shown beside letters A–J.
            Frm_KfactorsAndPenalties.SetupStoFdatStoKdat(True)
            If FreeF = True Then FKorUK = "Free Known figure code:  " Else FKorUK = "Free Unknown figure code:  "
            For I = 1 To 10
                Pan_FigCodes.Controls("Lab_FreeKnwnUnk" & Chr(64 + I)).Text = FKorUK & Chr(64 + I)
                Pan_FigCodes.Controls("Lab_Kval" & Chr(64 + I)).Text = StoKdat(I) & "K"
                ' An empty FUinfo entry marks the letter as free (blue, "used" label hidden); any
                ' other content marks it as used (black).
                If FUinfo(I) = "" Then
                    Pan_FigCodes.Controls("Lab_Used" & Chr(64 + I)).Visible = False
                    Pan_FigCodes.Controls("Lab_FreeKnwnUnk" & Chr(64 + I)).ForeColor = Color.MediumBlue
                    Pan_FigCodes.Controls("Lab_Kval" & Chr(64 + I)).ForeColor = Color.MediumBlue
                Else
                    Pan_FigCodes.Controls("Lab_Used" & Chr(64 + I)).Visible = True
                    Pan_FigCodes.Controls("Lab_FreeKnwnUnk" & Chr(64 + I)).ForeColor = Color.Black
                    Pan_FigCodes.Controls("Lab_Kval" & Chr(64 + I)).ForeColor = Color.Black
                End If
            Next I
            If FreeKU = True Then
                ' Drops the first two characters of FUinfo(12), the entry that the L key (Asc 76 −
                ' 64 = 12) indexes in the key handler.
                Pan_FigCodes.Controls("Lab_UsedL").Text = Strings.Right(FUinfo(12), Len(FUinfo(12)) - 2)
            End If
        End If
        ' Lists the first two tags starting with "S", then continues from the next index. FPtags
        ' must hold at least two such tags, because the loop only ends after the second.
        letr = "" : I = 1 : Tval = 0
        Do
            If FPtags(I).StartsWith("S") Then
                letr = letr & "  " & FPtags(I) & Chr(13) & Chr(10)
                Tval += 1
            End If
            I += 1
        Loop Until Tval > 1
        Lab_SupFamsAuto.Text = letr
        letr = ""
        ' Do…Loop Until runs the body at least once, so it starts at the tag just after the second
        ' "S" tag. Only tags longer than 25 characters are listed.
        Do
            If Len(FPtags(I)) > 25 Then letr = letr & "  " & FPtags(I) & Chr(13) & Chr(10)
            I += 1
        Loop Until I > UBound(FPtags)
        ' Removes the trailing CR/LF from the last line.
        If Len(letr) > 0 Then letr = Strings.Left(letr, Len(letr) - 2)
        Lab_SupFamsOther.Text = letr
    End Sub

    ''' <summary>
    ''' Runs on Shown rather than Load, because a control cannot take focus before the form is
    ''' visible.
    ''' </summary>
    Private Sub SetFocus(ByVal sender As Object, ByVal e As EventArgs)
        Txt_SFnumber.Focus()
        Txt_SFnumber.Text = ""
        Txt_SFnumber.SelectionStart = 0
    End Sub
    ''' <summary>
    ''' The exact wording matters: KeyEntryErrorMsg checks this label for "A - J", "A - G" or "A -
    ''' E" to decide which error to show.
    ''' </summary>
    Private Sub SetLabelText()
        If FPtags(1).StartsWith("Free Unknown") Then
            Select Case PorG
                Case "P"
                    Lab_FigCodeKeys.Text = "Figures A - J, Links L, Delete = Clear, X = Quit"
                Case Else
                    Lab_FigCodeKeys.Text = "Figures A - G, Links L, Delete = Clear, X = Quit"
            End Select
        Else
            If FPtags(1).StartsWith("Free Known") Then Lab_FigCodeKeys.Text = "Known figs A - E, Free figs F, Del = clear, X = quit" _
                     Else Lab_FigCodeKeys.Text = "SuperFamilies 2 to 7, Delete = Clear, X = Quit"
        End If
        Lab_FigCodeKeys.ForeColor = Color.DarkBlue
        Lab_FigCodeKeys.BackColor = Color.Lavender
    End Sub

    Private Sub Txt_SFnumber_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_SFnumber.KeyDown
        Dim UBarray As Integer
        ' Converts the "True"/"False" text of the NumLock state into a Boolean.
        Dim NumLkEntry As Boolean = My.Computer.Keyboard.NumLock.ToString
        KeyChar = ""
        ' KeyData includes modifier flags, so a shifted or Ctrl key gives a value above 127 and
        ' matches no case; such a key is ignored.
        KeyCode = e.KeyData
        Select Case KeyCode
            ' Code 32 is taken here before the 32 To 127 range below, so space always quits.
            Case 27, 32, 88, 120    'Esc, Spacebar, capital X or lower-case x keys quit the process.
                CopyString = "Esc"
                Me.Close()
            Case 8, 46    'Backspace, Delete
                CopyString = "Delete"
                Me.Close()
            Case 32 To 127
                KeyChar = UCase(Chr(KeyCode))
                If FPtags(1).StartsWith("Free") Then
                    If FPtags(1).Contains("Known") Then
                        If KeyChar >= "A" And KeyChar <= "F" Then
                        Else
                            ' An out-of-range key passes an empty KeyChar to KeyEntryErrorMsg.
                            ' Because "" is below "A", the generic "not a usable keypress" message
                            ' is shown.
                            Txt_SFnumber.Text = UCase(KeyChar)
                            KeyChar = ""
                            KeyEntryErrorMsg(KeyChar)
                            Exit Sub
                        End If
                        If KeyChar = "F" Then
                            CopyString = "AFF"
                            Me.Close()
                            Exit Sub
                        End If
                    ElseIf FPtags(1).Contains("Unknown") Then
                        If (KeyChar >= "A" And KeyChar <= "J") Or KeyChar = "L" Then
                        Else
                            KeyChar = ""
                            KeyEntryErrorMsg(KeyChar)
                            Exit Sub
                        End If
                    End If
                    If KeyChar = "L" And MaxLinks = NumLinks Then
                        KeyEntryErrorMsg("L") : Exit Sub
                    End If
                    ' In "G" mode, letters H–J are dropped silently, with no error shown.
                    If PorG = "G" Then If KeyChar = "H" Or KeyChar = "I" Or KeyChar = "J" Then Exit Sub
                    ' Maps a letter to its FUinfo index, for example C = 67 − 64 = 3. A letter
                    ' marked "Used" skips the close and falls through to the error below, which
                    ' reports that it is in use.
                    UBarray = KeyCode - Asc("@")
                    If UBarray > 0 And UBarray <= UBound(FUinfo) Then
                        If FUinfo(UBarray) <> "Used" Then
                            If FPtags(1).Contains("Known") Then CopyString = "FK" & KeyChar Else CopyString = "FU" & KeyChar
                            Txt_SFnumber.Text = KeyChar
                            Me.Close()
                            Exit Sub
                        End If
                    End If
                Else    'Not a free figure code.
                    ' Number-pad keys 97–105 give "a"–"i"; UCase turns these into 65–73, and
                    ' subtracting 16 gives "1"–"9". For example, NumPad3 = 99 → "c" → "C" (67) →
                    ' 51 = "3" → CopyString "SF3".
                    If NumLkEntry = True And KeyCode >= 96 And KeyCode <= 105 Then
                        KeyChar = Chr(Asc(KeyChar) - 16)
                    End If
                    If KeyChar >= "2" And KeyChar <= "7" Then
                        CopyString = "SF" & KeyChar
                        Me.Close()
                        Exit Sub
                    End If
                End If
                Txt_SFnumber.Text = KeyChar
                KeyEntryErrorMsg(KeyChar)
        End Select
    End Sub
    ''' <summary>
    ''' The checks compare against the hint text, not the key mode. While an error message is
    ''' showing, none of the "A - x" markers are present, so a second bad key gets the link or
    ''' generic message until the timer restores the hint.
    ''' </summary>
    Private Sub KeyEntryErrorMsg(ByVal KeyChar As String)
        If KeyChar >= "A" And KeyChar <= "J" And Lab_FigCodeKeys.Text.Contains("A - J") Then
            Lab_FigCodeKeys.Text = "Free Unknown figure code " & Invts & KeyChar & Invts & " is already in use!"
        Else
            If KeyChar >= "A" And KeyChar <= "G" And Lab_FigCodeKeys.Text.Contains("A - G") Then
                Lab_FigCodeKeys.Text = "Free Unknown figure code " & Invts & KeyChar & Invts & " is already in use!"
            Else
                If KeyChar >= "A" And KeyChar <= "G" And Lab_FigCodeKeys.Text.Contains("A - E") Then
                    Lab_FigCodeKeys.Text = "Free Known figure code " & Invts & KeyChar & Invts & " is already in use!"
                Else
                    If KeyChar = "L" Then
                        Lab_FigCodeKeys.Text = "The Link figures have already been used!"
                    Else
                        Lab_FigCodeKeys.Text = "Oh no - that is not a usable keypress!"
                    End If
                End If
            End If
        End If
        Lab_FigCodeKeys.ForeColor = Color.DarkRed
        DoSound("wrong")
        ' Clears any partial result so that nothing is reported while the form stays open.
        CopyString = ""
        Timer1.Interval = 1500
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Fires once, 1.5 s after an error, to restore the hint and clear the echoed key.
    ''' </summary>
    Private Sub FU_ErrorClose() Handles Timer1.Tick
        Timer1.Stop()
        SetLabelText()
        Txt_SFnumber.Text = ""
    End Sub
    Private Sub Btn_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Private Sub Frm_SupFamInsert_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.TopMost = False
    End Sub
End Class
