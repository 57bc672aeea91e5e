' Shared helper routines for the forms: loading images and flags, turning key presses into command
' words, tinting list rows, building message text for ShowMessage, reading settings through GetX,
' handling the web store folder and making contest-file backups. Most work goes through
' module-level state rather than parameters. Message routines fill Msg_Text, Msg_BtnTxt,
' Msg_BtnDlg and Msg_Type before calling ShowMessage, and use the divider character ChrW(166)
' between parts, which GetTexts splits into arrays. Sequence lists are strings of two-digit
' sequence numbers read from keys such as reportNNN_seqs and walked in steps of two. Results are
' often left in globals such as OK, WebStoreFolder and SortAscend for callers to read afterwards.
Partial Module Module_Functions

    ''' <summary>
    ''' Returns a Bitmap loaded from a path, or Nothing on any failure, because every exception is
    ''' swallowed; callers must test for Nothing.
    ''' </summary>
    Public Function GetImage(ByVal SourceLoc As String) As Image
        Dim img As Bitmap = Nothing
        Try
            Using fs As System.IO.Stream = System.IO.File.OpenRead(SourceLoc)
                Using tmp As Image = Image.FromStream(fs)
                    ' The copy is needed because an image made by Image.FromStream depends on its
                    ' stream staying open; the new Bitmap stays usable after both Using blocks
                    ' close the file.
                    img = New Bitmap(tmp)
                End Using
            End Using
        Catch ex As Exception
        End Try
        Return img
    End Function

    ''' <summary>
    ''' Removes every space and colon. Because tx is ByRef, the caller's variable is changed as well
    ''' as returned, e.g. "12 : 30" becomes "1230".
    ''' </summary>
    Private Function DelSpacesAndColons(ByRef tx As String)
        tx = tx.Replace(" ", "")
        tx = tx.Replace(":", "")
        Return tx
    End Function

    ''' <summary>
    ''' Tints one row by status code: the "F" codes get blue text and the "R" codes black, while a
    ''' "J" ending gives a MistyRose background instead of Ivory. Any other code gives grey on
    ''' Ivory. Lno must be a valid item index.
    ''' </summary>
    Public Function ListViewLineColour(ByRef LstView As ListView,
                                       ByVal Lno As Integer,
                                       ByVal Ltype As String) As Boolean
        With LstView
            Select Case Ltype
                Case "AFN"      'DRARATIA pilot full results
                    .Items(Lno).ForeColor = Color.FromArgb(0, 0, 184)
                    .Items(Lno).BackColor = Color.Ivory
                Case "ARN"      'Round pilot normal results (where less than DRARATIA_FlownRnds for the pilot)
                    .Items(Lno).ForeColor = Color.Black
                    .Items(Lno).BackColor = Color.Ivory
                Case "AFJ"      '"DRARATIA pilot full results (where less than DRARATIA_FlownRnds for the pilot)
                    .Items(Lno).ForeColor = Color.FromArgb(0, 0, 184)
                    .Items(Lno).BackColor = Color.MistyRose
                Case "ARJ"      'Round pilot results possibly jeopardised (where less than DRARATIA_FlownRnds for the pilot)
                    .Items(Lno).ForeColor = Color.Black
                    .Items(Lno).BackColor = Color.MistyRose
                Case Else       'Simple grey
                    .Items(Lno).ForeColor = Color.Gray
                    .Items(Lno).BackColor = Color.Ivory
            End Select
        End With
    End Function

    ''' <summary>
    ''' Maps a KeyDown event to a command word for the calling form, returning "" for keys it does
    ''' not handle. On a match, Handled and SuppressKeyPress stop the keystroke reaching the focused
    ''' control. Testing e.Handled first keeps a key already handled elsewhere from acting twice.
    ''' </summary>
    Public Function HandleKeyDownResponse(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) As String
        Dim Resp As String = ""
        Dim isCTRLPressed As Boolean = False
        ' Equality with Keys.Control means Ctrl alone: Ctrl+Shift+S or Ctrl+Alt+S do not count
        ' here.
        If e.Modifiers = Keys.Control Then isCTRLPressed = True
        Select Case e.KeyCode
            Case Keys.D
                If isCTRLPressed And Not e.Handled Then
                    Resp = "Dialog"
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            Case Keys.P
                If isCTRLPressed And Not e.Handled Then
                    Resp = "Print"
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            Case Keys.S
                If isCTRLPressed And Not e.Handled Then
                    Resp = "Save Stay"
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            Case Keys.W
                If isCTRLPressed And Not e.Handled Then
                    Resp = "Preview"
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            Case Keys.X
                ' Unlike the other letters, X needs no Ctrl and ignores e.Handled; it acts only
                ' when the global FPsetting is 3.
                If FPsetting = 3 Then
                    Resp = "Bad PZ"
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            Case Keys.Up
                If isCTRLPressed And Not e.Handled Then
                    Resp = "Move line up"
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            Case Keys.Down
                If isCTRLPressed And Not e.Handled Then
                    Resp = "Move line down"
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            Case Keys.Space
                ' A Form's ToString includes its type name, so this test picks out that form as
                ' the sender.
                If sender.ToString.Contains("Frm_PilotMark") And Not e.Handled Then
                    Resp = "No Penalties"
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            Case Keys.F1
                ' F1 is handled in every case, with or without modifiers.
                Resp = "Help!"
                e.Handled = True
                e.SuppressKeyPress = True
        End Select
        Return Resp
    End Function

    ''' <summary>
    ''' Shows an information box with the exception text after it, using the divider character to
    ''' separate the parts. The "O" button code is the one GetTexts expands to " OK ".
    ''' </summary>
    Public Function PreviewFail(ByVal ex As Exception) As Boolean
        Msg_Text = "Hmmm ..."
        Msg_Text = Msg_Text & ChrW(166) & "Print preview failed ..."
        Msg_Text = Msg_Text & ChrW(166) & ex.Message
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"
        ShowMessage(Nothing)
    End Function

    ''' <summary>
    ''' Builds a two-line heading from the first row of RawShtInf: the numeric value of column 16,
    ''' then column 5 with three characters removed from index 4 ("abcdefghij" gives "abcdhij"). If
    ''' column 5 is shorter than seven characters, Remove throws and tx becomes "". The result is
    ''' written to tx and also returned.
    ''' </summary>
    Public Function GetSequenceInfo(ByRef tx As String)
        Try
            ' Val reads only a leading number, so a non-numeric column 16 shows as 0.
            tx = "Sequence number " & Val(RawShtInf(0, 16)) & Chr(13) & Chr(10)
            tx = tx & RawShtInf(0, 5).Remove(4, 3) & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        Catch ex As Exception
            tx = ""
        End Try
        Return tx
    End Function

    ''' <summary>
    ''' Enables the save button with a prompt and disables output; OutputOn_SaveOff reverses both.
    ''' Either button may be Nothing and is then left alone.
    ''' </summary>
    Public Function SaveOn_OutputOff(ByRef Btn_Save As Button, Btn_Output As Button) As Boolean
        If Btn_Save IsNot Nothing Then
            Btn_Save.Text = "Save is Required"
            Btn_Save.Enabled = True
        End If
        If Btn_Output IsNot Nothing Then Btn_Output.Enabled = False
    End Function

    ''' <summary>
    ''' Reverse of SaveOn_OutputOff: the save button is disabled and relabelled, and output is
    ''' enabled.
    ''' </summary>
    Public Function OutputOn_SaveOff(ByRef Btn_Save As Button, Btn_Output As Button) As Boolean
        If Btn_Save IsNot Nothing Then
            Btn_Save.Text = "Nothing to Save"
            Btn_Save.Enabled = False
        End If
        If Btn_Output IsNot Nothing Then Btn_Output.Enabled = True
    End Function

    ''' <summary>
    ''' Produces a sortable yyMMdd_HHmmss stamp for file names. VB's DateString is MM-dd-yyyy, so
    ''' Mid(…, 9, 2) gives the last two year digits, Left gives the month and Mid(…, 4, 2) gives the
    ''' day. TimeString is HH:mm:ss, read in three pieces without the colons.
    ''' </summary>
    Public Function GetTimeDateStamp()
        Return Mid(DateString, 9, 2) & Left(DateString, 2) & Mid(DateString, 4, 2) & "_" &
          Left(TimeString, 2) & Mid(TimeString, 4, 2) & Right(TimeString, 2)
    End Function

    ''' <summary>
    ''' Splits tx at each divider character into Msg_LabStr (when YesNo is "L") or Msg_BtnStr
    ''' (otherwise) and returns the highest index filled. With YesNo "B", filling starts at index 1
    ''' and slot 0 stays empty. Example: "A" &amp; divider &amp; "B" gives texs(0)="A" and
    ''' texs(1)="B" and returns 1; with "B" it fills 1 and 2 and returns 2. tx is consumed and is ""
    ''' on return.
    ''' </summary>
    Public Function GetTexts(ByRef tx As String)
        Dim MesLvl As Integer
        Dim i As Integer
        ' Index 250 is the largest slot, so at most 251 pieces fit before an index error.
        Dim texs(250) As String
        If YesNo = "B" Then MesLvl = MesLvl + 1
        ' The single-letter code "O" is shorthand for a padded OK caption.
        If tx = "O" Then tx = " OK "

        While 1 = 1
            'Checks for button divider and creates array according to number of divider signs
            i = InStr(tx, ChrW(166))
            ' InStr returns 0 when no divider remains, which counts as False, so the rest of tx
            ' becomes the last piece.
            If i Then
                texs(MesLvl) = Left(tx, i - 1)
                tx = Right(tx, Len(tx) - i)
            Else
                texs(MesLvl) = tx
                tx = ""
            End If
            MesLvl = MesLvl + 1
            ' Stops once tx is empty, so a trailing divider adds no empty last piece. Empty input
            ' still stores one empty piece and returns 0, or 1 with "B".
            If Not tx > "" Then Exit While
        End While
        ' Trims the array to the filled slots, so its UBound equals the returned value.
        ReDim Preserve texs(MesLvl - 1)

        Select Case YesNo
            Case "L"        'Labels
                Msg_LabStr = texs.Clone
            Case Else       'for more than one dialog button
                Msg_BtnStr = texs.Clone
        End Select
        Return MesLvl - 1
    End Function

    ''' <summary>
    ''' Keeps entries from index 1 whose Val is below 500 and whose marks tag for SeqNo is found in
    ''' DraratiaCtx. The caller's array is replaced, packed from index 1 with slot 0 empty. Non-numeric
    ''' entries have Val 0 and pass the 500 test.
    ''' </summary>
    Public Function GetRptPltsWithMarks(ByRef FO_All() As String,
                                        ByVal SeqNo As Integer) As Object
        Dim x As String
        Dim X1 As Integer
        Dim ii As Integer
        Dim j As Integer
        ' The clone keeps the entries, because the ReDim without Preserve on the next line empties
        ' FO_All at the same size.
        Dim temp_array = FO_All.Clone
        ' X1 is reused below for the InStr result. This does not alter the loop, because a For
        ' bound is evaluated once at the start.
        X1 = UBound(FO_All)
        ReDim FO_All(X1)
        j = 0
        For ii = 1 To X1
            If temp_array(ii) > "" Then
                If Val(temp_array(ii)) < 500 Then
                    ' Builds the tag searched for in DraratiaCtx; SeqNo 3 and entry "7" give
                    ' "<marks_03p007J".
                    x = "<marks_" & SeqNo.ToString.PadLeft(2, "0"c) & "p" & temp_array(ii).padleft(3, "0") & "J"
                    X1 = InStr(DraratiaCtx, x)
                    If X1 > 0 Then
                        j = j + 1
                        FO_All(j) = temp_array(ii)
                    End If
                End If
            End If
        Next ii
        ' Shrinks to the last kept entry; when nothing matches, only slot 0 remains.
        ReDim Preserve FO_All(j)
        Return FO_All
    End Function

    Public Function GetSeqPilInMk2(str As String) As Boolean
        ' A case-sensitive, culture-aware prefix test against the global SeqPil.
        If str.StartsWith(SeqPil) Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Loads the flag PNG for a three-letter code at a given size, or returns Nothing. The code is
    ''' found in Flag_TLA, and the Flag_Name entry at the same index is put in front of it, giving
    ''' DirAppc/flags/ + name + code + size + ".png". OK is False for an unknown code; on a load
    ''' error OK stays True and a message is shown.
    ''' </summary>
    Public Function GetFlagImage(ByRef FlagTLA As String,
                                 ByVal Fsize As Integer) As Object
        OK = True
        Dim Img As Image = Nothing
        Try
            Dim Index As Integer = Array.IndexOf(Flag_TLA, FlagTLA)
            ' Index 0 is rejected as well as -1 (not found), so a code in slot 0 is never loaded.
            If Index > 0 Then
                Dim FlagName As String = Flag_Name(Index)
                ' Image.FromFile keeps the file open for the life of the image, unlike the copy
                ' made in GetImage.
                Img = Image.FromFile(DirAppc & "/flags/" & FlagName & FlagTLA & Fsize & ".png")
            Else
                OK = False
            End If
        Catch ex As Exception
            Msg_Text = "Image problem ..."
            Msg_Text = Msg_Text & ChrW(166) & "Flag name = " & FlagTLA
            Msg_Text = Msg_Text & ChrW(166) & "Ubound(Flag_TLA)=" & UBound(Flag_TLA)
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
        End Try
        Return Img
    End Function

    ''' <summary>
    ''' Formats one report field by type code, returning it and writing it back to Fld. "T" pads to
    ''' a width: a negative Pad right-aligns and a positive one left-aligns, so "ab" with -5 gives "
    ''' ab" and with 5 gives "ab   "; longer text is never cut. "R" appends RTsep when Pad is
    ''' non-zero. "L" and unknown codes leave the text unchanged.
    ''' </summary>
    Public Function RTS_Nxt(ByRef Fld As String,
                            ByVal Typ As String,
                            ByVal Pad As Integer)
        ' Turns Nothing into "" so the pad calls below have a string to work on.
        If Fld = Nothing Then Fld = ""
        Select Case Typ
            Case "T"   'RTS = Text
                Select Case Pad
                    Case Is < 0
                        Fld = Fld.PadLeft(0 - Pad)
                    Case Is > 0
                        Fld = Fld.PadRight(Pad)
                End Select
            Case "R"   'RTS = Report
                If Pad Then Fld = Fld & RTsep
            Case "L"   'RTS = Pilot Listing
        End Select
        Return Fld
    End Function

    ''' <summary>
    ''' Returns the group number, the current long time and a line break, for building multi-line
    ''' text.
    ''' </summary>
    Public Function TheTime(ByVal GrpNo As Integer)
        Return GrpNo & " " & Now.ToLongTimeString & vbCrLf
    End Function

    ''' <summary>
    ''' Toggles the global sort direction and sets UpOrDn to the matching arrow, up for ascending.
    ''' </summary>
    Public Function FlipSortUpDown()
        Select Case SortAscend
            Case False
                SortAscend = True
                UpOrDn = " ↑"
            Case True
                SortAscend = False
                UpOrDn = " ↓"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns True if any sequence of report ReportNmbr has its "_inclwu" setting equal to "Y"; it
    ''' only reads settings. Pairs are checked in turn, and the loop stops at the first "Y".
    ''' </summary>
    Public Function SetWUpilotsInfo()
        Dim seq As String
        Dim seqs As String
        Dim IsWu As Boolean = False
        seqs = GetX("report" & ReportNmbr.ToString.PadLeft(3, "0"c) & "_seqs")
        If seqs = "" Then
            Return IsWu
        Else
            Dim I As Integer = 1
            Do
                seq = GetX("seq" & Mid(seqs, I, 2) & "_inclwu")
                If seq = "Y" Then
                    IsWu = True
                    Exit Do
                End If
                I += 2
            Loop While Len(seqs) > I
            Return IsWu
        End If
    End Function

    ''' <summary>
    ''' Returns the current day, short month name and 24-hour time in the form dd MMM HH:mm:ss.
    ''' </summary>
    Public Function [DateTime]()
        Dim DateT As String
        DateT = Format(Today, "dd MMM") & " " & Format(TimeOfDay, "HH:mm:ss")
        Return DateT
    End Function

    ''' <summary>
    ''' Loads the images in a fixed order, so index 0 is the down arrow, 1 the up arrow and 2 a
    ''' transparent blank. Clearing first stops repeated calls from adding duplicates. A missing
    ''' file throws to the caller, since nothing here catches it.
    ''' </summary>
    Public Function ImageList_UpDown(ImageList_UpDn As ImageList) As Boolean
        ImageList_UpDn.Images.Clear()
        ImageList_UpDn.Images.Add(Image.FromFile(DirAppc & "/arrow-down.gif"))
        ImageList_UpDn.Images.Add(Image.FromFile(DirAppc & "/arrow-up.gif"))
        ImageList_UpDn.Images.Add(Image.FromFile(DirAppc & "/10x10-transparent.gif"))
        Return Nothing
    End Function

    ''' <summary>
    ''' Lets the user choose the web store folder, starting from the current one or My Documents. On
    ''' OK the choice goes into WebStoreFolder and the caller's text and is saved through
    ''' StoreNewWSFpath. Any other result clears WebStoreFolder, and the caller's text keeps its old
    ''' value.
    ''' </summary>
    Public Function CreateNewWSFpath(ByRef Text_WebStoreFolder As String) As Boolean
        Dim F As New FolderBrowserDialog
        If WebStoreFolder = "" Then
            F.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            F.SelectedPath = WebStoreFolder
        End If
        Select Case F.ShowDialog
            Case DialogResult.OK
                WebStoreFolder = F.SelectedPath
                Text_WebStoreFolder = WebStoreFolder
                StoreNewWSFpath()
            Case Else
                'Reset in case pressed the X button
                WebStoreFolder = ""
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Loads the saved web store folder into WebStoreFolder. A saved path that no longer exists is
    ''' cleared and OK is set False; an empty saved value leaves OK True.
    ''' </summary>
    Public Function GetStoredWSFpath() As Boolean
        OK = True
        WebStoreFolder = GetX("web_wsfpath")
        If WebStoreFolder > "" And Not My.Computer.FileSystem.DirectoryExists(WebStoreFolder) Then
            WebStoreFolder = ""
            OK = False
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Copies WebStoreFolder to the caller's text and turns an empty value into a single space. The
    ''' global also keeps that space afterwards.
    ''' </summary>
    Public Function PutWSFintoTextBox(ByRef Text_WebStoreFolder As String) As Boolean
        If WebStoreFolder = "" Then WebStoreFolder = " "
        Text_WebStoreFolder = WebStoreFolder
        Return Nothing
    End Function

    ''' <summary>
    ''' Names the kind of a web-folder file from its name alone. Tests run in order and the first
    ''' match wins, so specific prefixes come before the general .jpg, image and .htm rules;
    ''' "photo_1.jpg" is a score sheet image, not a user graphic. Most tests are case-sensitive;
    ''' only the index and .pdf tests lower-case the name.
    ''' </summary>
    Public Function WebFileType(ByVal Fname As String)
        If Fname.StartsWith("tiny_") And Fname.EndsWith(".jpg") Then
            Return "Pilots score sheet image" '32*32
        ElseIf Fname.StartsWith("small_") And Fname.EndsWith(".jpg") Then
            Return "Pilots score sheet image" '100*132
        ElseIf Fname.StartsWith("photo_") And Fname.EndsWith(".jpg") Then
            Return "Pilots score sheet image" '600*792
        ElseIf Fname.StartsWith("scoresheet_") And Fname.EndsWith(".jpg") Then
            Return "Pilots score sheet image" 'Up to 1000*1320
        ElseIf Fname.StartsWith("photoalbum_") And Fname.EndsWith(".jpg") Then
            Return "Contest photo page image"
        ElseIf Fname.StartsWith("multi_") And Fname.EndsWith(".htm") And Len(Fname) > 17 Then
            Return "Multiple sequence report"
        ElseIf Fname.StartsWith("results_seq") And Fname.EndsWith(".htm") And Len(Fname) = 17 Then
            Return "Single sequence report"
        ElseIf Fname.StartsWith("team_") And Fname.EndsWith(".htm") Then
            Return "Team results report"
        ElseIf LCase(Fname).StartsWith("index") And LCase(Fname).Contains(".htm") Then
            Return "Web index page"    'GetWebPages writes index.htm, index_seq01.htm, index_seq02.htm etc
        ElseIf Fname.StartsWith("JdgAn_s") Then
            Return "Judge FPS Analysis file"
        ElseIf Fname.StartsWith("wpics_") Then
            Return "Web photos page"
        ElseIf Fname.StartsWith("wregs_") Then
            Return "Web registration page"
        ElseIf Fname.StartsWith("wfos_") Then
            Return "Web F/Order (single)"
        ElseIf Fname.StartsWith("wfom_") Then
            Return "Web F/Order (multi)"
        ElseIf Fname.StartsWith("SeqImg_") Then
            Return "Sequence image"
        ElseIf Fname.EndsWith(".css") Then
            Return "Cascading style-sheet"
        ElseIf Fname.EndsWith("16.png") Or Fname.EndsWith("48.png") Then
            Return "Team flag"
        ElseIf LCase(Fname).EndsWith(".pdf") Then
            Return "pdf file"
        ElseIf Fname = "draratia_blog.htm" Then
            Return "Contest blog file"
        ElseIf Fname = "Thumbs.db" Then
            Return "Windows file"
        ElseIf Fname = "DRARATIA-pageleft-large.gif" Or
                            Fname = "1x1-transparent.gif" Or
                            Fname = "5x5-transparent.gif" Or
                            Fname = "10x10-transparent.gif" Or
                            Fname = "125x1Grey.gif" Or
                            Fname = "170x1.gif" Or
                            Fname = "blue_lines.gif" Or
                            Fname = "DRARATIA-bg02.png" Or
                            Fname = "DRARATIA-v501-35.png" Or
                            Fname = "DRARATIA-v501-150.png" Or
                            Fname = "DRARATIA_indexbullet-power.png" Or
                            Fname = "DRARATIA_indexbullet-glider.png" Or
                            Fname = "DRARATIA_indexbullet-round1.png" Or
                            Fname = "DRARATIA_indexbullet-round2.png" Or
                            Fname = "DRARATIA_indexbullet-triangle1.png" Or
                            Fname = "DRARATIA_indexbullet-triangle2.png" Or
                            Fname = "FairPlay-Report-logo.jpg" Or
                            Fname = "DRARATIA-IndexSky01.jpg" Or
                            Fname = "DRARATIA-pageleft-v2.gif" Or
                            Fname = "webpic_bg.jpg" Or
                            Fname.StartsWith("cellback") Then
            Return "DRARATIA graphic file"
        ElseIf Fname.EndsWith(".gif") Or
                            Fname.EndsWith(".jpg") Or
                            Fname.EndsWith(".png") Or
                            Fname.EndsWith(".bmp") Then
            Return "User supplied graphic"
        ElseIf Fname.EndsWith(".ctx") Then
            Return "DRARATIA v5 contest file"
        ElseIf Fname.StartsWith("FTPdata_") Then
            Return "DRARATIA ftp log-file"
        ElseIf IsNumeric(Left(Fname, 2)) And IsNumeric(Mid(Fname, 6, 3)) And Mid(Fname, 9, 1) = "_" And Fname.EndsWith(".htm") Or
                    Left(Fname, 7) = "pilot_p" And Mid(Fname, 11, 1) = "s" And Right(Fname, 4) = ".htm" Or
                    Len(Fname) = 12 And IsNumeric(Left(Fname, 2)) And IsNumeric(Mid(Fname, 6, 3)) And Fname.EndsWith(".htm") Then
            Return "Pilots marks sheet"
        ElseIf Fname.EndsWith(".htm") Then
            Return "Other HTML file"
        Else
            Return "Not recognised ..."
        End If
    End Function

    ''' <summary>
    ''' Finds the medal setting for a report and whether medals may be given. A one-sequence report
    ''' reads that sequence's "_medals" key and any other length reads the report's key; an empty
    ''' setting defaults to "1" before going to Medals. GiveMeds turns False at the first sequence
    ''' locked "N", so empty or other values count as locked here, unlike GetRepSeqsLockStatus.
    ''' Rmeds is set and returned.
    ''' </summary>
    Public Function GetRptMedalStatus(ByVal RptNmbr As Integer,
                                      ByRef Rmeds As String,
                                      ByRef GiveMeds As Boolean)
        Dim X As String
        Dim Y As String
        Dim meds As String
        Dim Seqs As String = GetX("report" & RptNmbr.ToString.PadLeft(3, "0"c) & "_seqs")
        Select Case Len(Seqs)
            Case 2  'Only one sequence in the group
                meds = GetX("seq" & Seqs & "_medals")
            Case Else   'More than one sequence in the group
                meds = GetX("report" & RptNmbr.ToString.PadLeft(3, "0"c) & "_medals")
        End Select
        If meds = "" Then meds = "1"
        Rmeds = Medals(meds)
        GiveMeds = True
        For I As Integer = 1 To Len(Seqs) Step 2
            Y = Mid(Seqs, I, 2)
            X = GetX("seq" & Y & "_lock")
            If X = "N" Then
                GiveMeds = False
                Exit For
            End If
        Next
        Return Rmeds
    End Function

    ''' <summary>
    ''' Where sequence SeqNo starts a pair in Seqs, a run of two-digit sequence numbers, or 0 when
    ''' it is not there. A match across two pairs is passed over: "020111" and 11 give 5, not 4.
    ''' </summary>
    Public Function SeqPairPosition(ByVal Seqs As String, ByVal SeqNo As Integer) As Integer
        Dim Pos As Integer = InStr(Seqs, CStr(SeqNo).PadLeft(2, "0"c))
        ' Odd positions start a pair; an even position means the match straddles two pairs, so the
        ' search resumes one character later. InStr returns 0 when nothing is left, which ends the
        ' loop.
        Do While Pos Mod 2 = 0 And Pos > 0 : Pos = InStr(Pos + 1, Seqs, CStr(SeqNo).PadLeft(2, "0"c)) : Loop
        Return Pos
    End Function

    ''' <summary>
    ''' Returns "Y" only if every sequence in Rsqs has a lock value of exactly "Y", otherwise "N".
    ''' An empty list gives "Y".
    ''' </summary>
    Public Function GetRepSeqsLockStatus(ByVal Rsqs As String)
        Dim Lock As String = "Y"
        ' The Double quotient is converted to Integer, so for an even-length list the loop count
        ' is the number of pairs.
        Dim SeqCount As Integer = Len(Rsqs) / 2
        Dim seqno As Integer
        For I As Integer = 1 To SeqCount
            seqno = Val(Mid(Rsqs, 1 + (I - 1) * 2, 2))
            Dim RptLock = GetX("seq" & seqno.ToString.PadLeft(2, "0"c) & "_lock")
            If RptLock <> "Y" Then
                Lock = "N"
                Exit For
            End If
        Next
        Return Lock
    End Function

    ''' <summary>
    ''' Returns "Place" when the 23rd character of Flags is "P", read after GetxFlags runs. Anything
    ''' else, including a Flags string too short to have that character, gives "Rank".
    ''' </summary>
    Public Function RankOrPlace()
        Dim FPSstring As String = "Place"
        GetxFlags()
        If Mid(Flags, 23, 1) <> "P" Then FPSstring = "Rank"
        Return FPSstring
    End Function

    ''' <summary>
    ''' Writes the text in DraratiaCtx to a time-stamped .ctx file in DirBack and reports the
    ''' outcome. Nothing happens when ContestFilePath is empty.
    ''' </summary>
    Public Function MakeCtxBackup()
        If ContestFilePath > "" Then
            ' Built outside the Try so the error message can quote the intended path, which has
            ' the form "Backup yyMMdd_HHmmss - name.ctx".
            Dim Btext As String = DirBack & "/Backup " & GetTimeDateStamp() & " - " & GetContestFilename(ContestFilePath) & ".ctx"
            Try
                If My.Computer.FileSystem.DirectoryExists(DirBack) Then
                    System.IO.File.WriteAllText(Btext, DraratiaCtx)
                    Msg_Text = "Backup saved ..."
                    Msg_Text = Msg_Text & ChrW(166) & "A full backup of your contest file with the following path has been Saved at -" & ChrW(166)
                    Msg_Text = Msg_Text & ChrW(166) & Btext & ChrW(166)
                    Msg_BtnTxt = " OK " & ChrW(166) & "Open this folder"
                    Msg_BtnDlg = "YR"
                    Msg_Type = "I"
                    ' Two buttons are offered, and any answer other than "Y" opens a file dialog
                    ' at DirBack.
                    Dim Resp As String = ShowMessage(Nothing)
                    If Resp <> "Y" Then
                        Dim OpenFileDialog1 As New OpenFileDialog
                        With OpenFileDialog1
                            .InitialDirectory = DirBack
                            .ShowDialog()
                        End With
                    End If
                Else
                    ' A missing folder only raises a warning, and no backup is written.
                    Msg_Text = "No DRARATIA Backups folder ..."
                    Msg_Text = Msg_Text & ChrW(166) & "The designated '" & DirBack & "' folder is not available!" & ChrW(166)
                    Msg_Text = Msg_Text & ChrW(166) & "Please check and try again."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "C"
                    ShowMessage(Nothing)
                End If
            Catch ex As Exception
                Msg_Text = "Something has gone wrong  ..."
                Msg_Text = Msg_Text & ChrW(166) & "The backup of your contest file has not been successful."
                Msg_Text = Msg_Text & ChrW(166) & "It should have been stored at '" & Btext & ChrW(166)
                Msg_Text = Msg_Text & ChrW(166) & "but an issue has prevented this operation being completed."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "C"
                ShowMessage(Nothing)
            End Try
        End If
        Return Nothing
    End Function

End Module
