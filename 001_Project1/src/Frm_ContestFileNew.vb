' Collects the details of a new contest and saves them as a new contest file. On load, the three
' team combo boxes are filled from the support teams file, and the form watches the officer name
' pairs for overlong entries. Save & Close first checks the required fields and asks for a path,
' cleaning the file name. It then builds DraratiaCtx as one "<tag>value" line per setting,
' followed by the support fairplay, levels and teams texts, and pushes the details to Frm_MainForm
' before SaveCtxFile runs. IsUpdated links the edit handlers to FormClosing, and a one-shot Shown
' handler compares two fairplay.ctx copies.
#Region " Imports statements"

Imports System.Drawing.Color

#End Region ' Imports statements

''' <summary>
''' Dialog that collects the new contest details and builds DraratiaCtx as lines of tag plus value. It
''' then sets the main form and calls SaveCtxFile.
''' </summary>
Friend Class Frm_ContestFileNew

#Region " Variable definitions for this Form"

    ''' <summary>
    ''' IsUpdated is set by any watched edit and cleared once the file content is built; FormClosing
    ''' reads it to offer a save. FPrevised is set when the application and support copies of
    ''' fairplay.ctx differ.
    ''' </summary>
    Friend IsUpdated, FPrevised As Boolean
    ''' <summary>
    ''' Holds whichever officer name box raised the most recent TextChanged, overwritten on every
    ''' call to NameTextChanged.
    ''' </summary>
    Friend Tbox As TextBox

#End Region ' Variable definitions for this Form

#Region " Form activities"

    Private Sub Frm_ContestDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LocateForm(Me, Xloc, 70, Yloc, 35)

        ' Check the copy of fairplay.ctx file in ...\AppFiles\Support\
        ' and update it from the latest version in ...\AppFiles
        UpdateToFPS2_SupportFile()

        'Labels for "Too long!" display
        Lab_LongText.Visible = False
        ' 2000 ms, so the "Too long!" timer would tick every two seconds once enabled.
        Timer_LongText.Interval = 2000
        Timer_LongText.Enabled = False

        'Enter new contest data
        TextEventName.Text = ""
        TextAirfield.Text = ""
        TextMainTrophy.Text = ""
        TextDateRange.Text = ""
        TextClubName.Text = ""
        TextSponsors.Text = ""
        Txt_CDnameFirst.Text = ""
        Txt_CDnameLast.Text = ""
        Txt_FDnameFirst.Text = ""
        Txt_FDnameLast.Text = ""
        Txt_SDnameFirst.Text = ""
        Txt_SDnameLast.Text = ""
        Txt_SDemail.Text = ""
        TextEventName.Select(1, 0)

        ' Load combo box sources
        Dim Team_n As Integer, InString, TeamStrng As String
        ComboTeamCD.Items.Clear()
        ComboTeamFD.Items.Clear()
        ComboTeamSD.Items.Clear()
        ' Looks up keys team_01 to team_40 in the teams text through GetFx; for example Team_n = 7
        ' pads to "team_07". Blank results are skipped, so gaps in the numbering are allowed, and
        ' only the first three characters of each entry are listed.
        Team_n = 1
        Try
            InString = System.IO.File.ReadAllText(DirSupp & "/teams.txt")
            Do
                TeamStrng = GetFx("team_" & CStr(Team_n).PadLeft(2, "0"c), InString)
                If Trim(TeamStrng) > "" Then
                    ComboTeamCD.Items.Add(Microsoft.VisualBasic.Left(TeamStrng, 3))
                    ComboTeamFD.Items.Add(Microsoft.VisualBasic.Left(TeamStrng, 3))
                    ComboTeamSD.Items.Add(Microsoft.VisualBasic.Left(TeamStrng, 3))
                End If
                Team_n = Team_n + 1

            Loop Until Team_n > 40

            ' The blank entry is inserted after loading so index 0 means no team; at save time
            ' Trim turns it into an empty value.
            ComboTeamCD.Items.Insert(0, "   ")
            ComboTeamCD.SelectedIndex = 0

            ComboTeamFD.Items.Insert(0, "   ")
            ComboTeamFD.SelectedIndex = 0

            ComboTeamSD.Items.Insert(0, "   ")
            ComboTeamSD.SelectedIndex = 0

        Catch ex As Exception
            ' Any read or lookup failure leaves each list holding just the blank entry, so
            ' SelectedItem is still set when the file is saved.
            ComboTeamCD.Items.Clear()
            ComboTeamCD.Items.Insert(0, "   ")
            ComboTeamCD.SelectedIndex = 0
            ComboTeamFD.Items.Clear()
            ComboTeamFD.Items.Insert(0, "   ")
            ComboTeamFD.SelectedIndex = 0
            ComboTeamSD.Items.Clear()
            ComboTeamSD.Items.Insert(0, "   ")
            ComboTeamSD.SelectedIndex = 0

        End Try

        ' Runs the fairplay comparison after the form is first displayed rather than during Load;
        ' the handler removes itself when it runs.
        AddHandler Shown, AddressOf TestForFPchange

        ' Setting SelectedIndex above raises SelectedIndexChanged, which Textfield_TextChanged
        ' answers by setting IsUpdated and enabling the button, so both are reset here.
        IsUpdated = False
        FPrevised = False

        BTN_SaveClose.Enabled = False

        SetTheHeaderStripColours(Me)

        TextEventName.Select()
        TextEventName.Focus()
        TextEventName.SelectionStart = 0


    End Sub

#Region " Specific Form Functions and Controls"

    Private Sub TextClubName_LostFocus(sender As Object, e As EventArgs) Handles TextClubName.LostFocus

        ' The match ignores case and surrounding spaces, so " baea " becomes the full association
        ' name; any other text is left as typed.
        Dim TextInput As String = UCase(Trim(TextClubName.Text))
        Select Case TextInput
            Case = "BAEA"
                TextClubName.Text = "British Aerobatic Association"
            Case = "IAC"
                TextClubName.Text = "International Aerobatic Club"
        End Select

    End Sub

    Private Sub NameTextChanged(Sender As Object, e As EventArgs) _
      Handles Txt_CDnameFirst.TextChanged, Txt_CDnameLast.TextChanged,
              Txt_FDnameFirst.TextChanged, Txt_FDnameLast.TextChanged,
              Txt_SDnameFirst.TextChanged, Txt_SDnameLast.TextChanged

        ' Create a reference to Tbox, NOT a copy of
        ' the control, so Tbox is an alias of Sender

        Dim SendControlType = Sender.GetType.ToString
        ' Only TextBox senders are checked, matched on the type name.
        If SendControlType.Contains(".TextBox") Then

            Tbox = CType(Sender, System.Windows.Forms.TextBox)

            ' Now do a test on the send data item
            ' and provide a warning if it should be too-long

            Select Case Mid(Tbox.Name, 5, 2)
                ' Characters 5 and 6 of the control name select the officer pair, e.g.
                ' "Txt_FDnameLast" gives "FD"; every other name, including the SD boxes, falls to
                ' Case Else.
                Case = "CD"
                    ' The warning triggers when first plus last name exceeds 20 characters, e.g.
                    ' 12 + 9 = 21; exactly 20 passes. The label is moved beside the offending row
                    ' (y 216, 265 or 314), and the pair turns Bisque until the total drops back.
                    If (Len(Txt_CDnameFirst.Text) + Len(Txt_CDnameLast.Text)) > 20 Then
                        Lab_LongText.Location = New Drawing.Point(264, 216)
                        Lab_LongText.Visible = True
                        DoSound("wrong")
                        Txt_CDnameFirst.BackColor = Color.Bisque
                        Txt_CDnameLast.BackColor = Color.Bisque
                    Else
                        Txt_CDnameFirst.BackColor = Color.Ivory
                        Txt_CDnameLast.BackColor = Color.Ivory
                        Lab_LongText.Visible = False
                    End If

                Case = "FD"
                    If (Len(Txt_FDnameFirst.Text) + Len(Txt_FDnameLast.Text)) > 20 Then
                        Lab_LongText.Location = New Drawing.Point(264, 265)
                        Lab_LongText.Visible = True
                        DoSound("wrong")
                        Txt_FDnameFirst.BackColor = Color.Bisque
                        Txt_FDnameLast.BackColor = Color.Bisque
                    Else
                        Txt_FDnameFirst.BackColor = Color.Ivory
                        Txt_FDnameLast.BackColor = Color.Ivory
                        Lab_LongText.Visible = False
                    End If

                Case Else
                    If (Len(Txt_SDnameFirst.Text) + Len(Txt_SDnameLast.Text)) > 20 Then
                        Lab_LongText.Location = New Drawing.Point(264, 314)
                        Lab_LongText.Visible = True
                        DoSound("wrong")
                        Txt_SDnameFirst.BackColor = Color.Bisque
                        Txt_SDnameLast.BackColor = Color.Bisque
                    Else
                        Txt_SDnameFirst.BackColor = Color.Ivory
                        Txt_SDnameLast.BackColor = Color.Ivory
                        Lab_LongText.Visible = False
                    End If
            End Select

        End If

    End Sub
#End Region '  Specific Form Functions and Controls

#Region " Set up and Save the new Contest File"

    Private Sub SaveClose_Click(Sender As Object, e As EventArgs) _
      Handles BTN_SaveClose.Click

        ' First make sure that you have the required data - maybe not else

        Dim TmpStrng As String = ""
        If TextEventName.Text = "" _
          Or Trim(TextAirfield.Text) = "" _
          Or Trim(TextMainTrophy.Text) = "" _
          Or Trim(TextDateRange.Text) = "" _
          Or Trim(TextClubName.Text) = "" _
          Or Trim(TextSponsors.Text) = "" _
          Or Trim(Txt_SDnameFirst.Text) = "" _
          Or Trim(Txt_SDemail.Text) = "" Then

            ' When any required field is blank, the values go to ContestFileInfoTest; a result of
            ' "N" abandons the save before any dialog appears.
            If ContestFileInfoTest(TextMainTrophy.Text, TextDateRange.Text,
                                   TextClubName.Text, TextSponsors.Text, Txt_CDnameFirst.Text,
                                   Txt_SDnameFirst.Text, Txt_SDemail.Text) Is "N" Then Exit Sub
        End If

        ' z keeps the position of the last slash in the chosen path, and after the loop it is
        ' reused to rebuild the folder part.
        Dim YN, Tmpstrng2 As String, i, z As Integer
        Dim MyDialogContest As New SaveFileDialog

        ' SaveFileDialog title And preset values.
        MyDialogContest.InitialDirectory = DirConx
        MyDialogContest.Filter = "Contest files (*.ctx)|*.ctx"
        ' The dialog starts in the contest folder with the event name as the suggested file name.
        MyDialogContest.FileName = TextEventName.Text
        MyDialogContest.RestoreDirectory = False

        ' Get the name of the file to save to
        ' but take action to avoid any file-system
        ' induced problems in future

        Do ' the set filename loop

            ' Cancelling the dialog leaves the handler without building or saving anything. The
            ' loop repeats only when the user picks retry after a character change.
            If MyDialogContest.ShowDialog() = DialogResult.OK Then
                ' An empty name ends the loop with TmpStrng still "" and z still 0.
                If MyDialogContest.FileName > "" Then

                    ' Intercept loading over the "CONTESTNAME.CTx"
                    ' in case you manage to propose an identical filename

                    If UCase(MyDialogContest.FileName) =
                      UCase(DirCont) & "/CONTESTNAME.CTF" Then
                        ' A path equal, ignoring case, to DirCont plus "/CONTESTNAME.CTF" abandons
                        ' the save after this warning instead of reopening the dialog.
                        Msg_Text = "Warning! ..."
                        Msg_Text &= "¦You haven't set the Contest filename!"
                        Msg_Text &= "¦Try again with a suitable name for the file."
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                        Exit Sub
                    End If

                    ' Extract INTO an independent variable only the filename
                    ' as then we can change any character(s) which are
                    ' "dangerous" for at the filing-system level

                    z = LastSlash(MyDialogContest.FileName)
                    ' This keeps only what follows the last slash or backslash. For example,
                    ' "C:\Conx\Spring Open.ctx" gives z = 8 and length 23, so the 15 characters
                    ' "Spring Open.ctx" are kept.
                    TmpStrng = Microsoft.VisualBasic.Right(MyDialogContest.FileName,
                            (Len(MyDialogContest.FileName) - z))
                    FixBadChrs(TmpStrng, False, True, False)

                    ' If a change has been made then issue a warning and try again

                    If Not TmpStrng.Contains("+") Then Exit Do

                    ' Every "+" in the name becomes "~" and is shown to the user. Any answer other
                    ' than "N" keeps the revised name. "N" writes it back into the dialog's
                    ' FileName, e.g. "C:\Conx\" & "A~B.ctx", so the next ShowDialog offers it.
                    TmpStrng = TmpStrng.Replace("+", "~")
                    Msg_Text = "Filename changed ..."
                    Msg_Text &= "¦At least one character in your filename has been changed to"
                    Msg_Text &= "¦prevent later file system and print formatting problems."
                    Msg_Text &= "¦¦The revised filename is:  " & TmpStrng
                    Msg_Text &= "¦¦Please check this revised version and retry if necessary."
                    Msg_BtnTxt = "OK to proceed¦Exit and retry"
                    Msg_BtnDlg = "YN"
                    Msg_Type = "I"
                    YN = ShowMessage(Me)
                    If YN <> "N" Then Exit Do

                    MyDialogContest.FileName = Microsoft.VisualBasic.Left(MyDialogContest.FileName, z) & TmpStrng

                Else
                    Exit Do
                End If
            Else
                Exit Sub
            End If

        Loop ' until change-choice of file name

        ' The path is rebuilt from the first z characters plus TmpStrng, so the "~" substitution
        ' applies even after "OK to proceed". With an empty FileName, ContestFilePath is not
        ' assigned here.
        If MyDialogContest.FileName > "" Then

            ContestFilePath = Microsoft.VisualBasic.Left(MyDialogContest.FileName, z) & TmpStrng

            ' And if there is an "&" in the filename ...

            If TmpStrng.Contains("&") Then
                ' The replace runs on the file name only, so a folder name containing '&' is
                ' kept.
                ContestFilePath = Microsoft.VisualBasic.Left(MyDialogContest.FileName, z) & TmpStrng.Replace("&", "and")
                Msg_Text = "Filename changed ..."
                Msg_Text &= "¦The '&&' in your filename has been changed to 'and' to"
                Msg_Text &= "¦prevent later file system and print formatting problems."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
            End If

        End If

        'Enter new contest data
        DraratiaCtx = "<admin_acrobuild>" & Microsoft.VisualBasic.Right(SoftVer, 8) & vbCrLf
        ' Each setting is written as its tag followed by its value and a CRLF, in the order below.
        DraratiaCtx = DraratiaCtx & "<admin_club>" & Trim(TextClubName.Text) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_dates>" & Trim(TextDateRange.Text) & vbCrLf
        ' The URN comes from GetDateTime(""); ContFileURN further down is filled by a separate
        ' call.
        DraratiaCtx = DraratiaCtx & "<admin_fileurn>" & GetDateTime("") & vbCrLf
        ' The name after the last slash, including any "&" to "and" change, goes both to the main
        ' form's filename box and to admin_icfn.
        i = LastSlash(ContestFilePath)
        Frm_MainForm.TextFilename.Text = Microsoft.VisualBasic.Right(ContestFilePath, (Len(ContestFilePath) - i))
        DraratiaCtx = DraratiaCtx & "<admin_icfn>" & Frm_MainForm.TextFilename.Text & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_place>" & Trim(TextAirfield.Text) & vbCrLf
        ' These settings are fixed literals for every new contest rather than values taken from
        ' the form.
        DraratiaCtx = DraratiaCtx & "<admin_printbgcolour>215244255" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_ptomarkstyle>003" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_pzisused>N" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_regprefix>G-" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_rtsdelimiter>059" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_scoreremail>" & Trim(Txt_SDemail.Text) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_sponsor>" & Trim(TextSponsors.Text) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_szorpz>PZ" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_title>" & Trim(TextEventName.Text) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<admin_trophy>" & Trim(TextMainTrophy.Text) & vbCrLf
        Tmpstrng2 = DefaultFlags()
        ' The Mid statement overwrites only the 9th character of the DefaultFlags string with "Y";
        ' when the FAI box is unchecked, the default flags are kept as returned.
        If Chk_FAIflag.Checked Then Mid(Tmpstrng2, 9, 1) = "Y"
        DraratiaCtx = DraratiaCtx & "<data>" & Tmpstrng2 & vbCrLf
        DraratiaCtx = DraratiaCtx & "<officer_cdname1>" & Trim(Txt_CDnameFirst.Text) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<officer_cdname2>" & Trim(Txt_CDnameLast.Text) & vbCrLf
        ' The combo's SelectedItem is the blank entry unless a team was picked, giving an empty
        ' nationality after Trim.
        DraratiaCtx = DraratiaCtx & "<officer_cdnat>" & Trim(ComboTeamCD.SelectedItem.ToString) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<officer_fdname1>" & Trim(Txt_FDnameFirst.Text) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<officer_fdname2>" & Trim(Txt_FDnameLast.Text) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<officer_fdnat>" & Trim(ComboTeamFD.SelectedItem.ToString) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<officer_sdname1>" & Trim(Txt_SDnameFirst.Text) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<officer_sdname2>" & Trim(Txt_SDnameLast.Text) & vbCrLf
        DraratiaCtx = DraratiaCtx & "<officer_sdnat>" & Trim(ComboTeamSD.SelectedItem.ToString) & vbCrLf
        ' The formht tags are written with empty values.
        DraratiaCtx = DraratiaCtx & "<formht_flyorder>" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<formht_judgepan>" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<formht_judgereg>" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<formht_lockseqs>" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<formht_pilotreg>" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<formht_printres>" & vbCrLf
        DraratiaCtx = DraratiaCtx & "<formht_sequence>" & vbCrLf
        ' The support texts are appended verbatim after the tag lines. These reads are outside any
        ' Try block and come before SaveCtxFile, so a read failure ends the handler with nothing
        ' saved.
        DraratiaCtx = DraratiaCtx & System.IO.File.ReadAllText(DirSupp & "/fairplay.ctx")
        DraratiaCtx = DraratiaCtx & System.IO.File.ReadAllText(DirSupp & "/levels.txt")
        DraratiaCtx = DraratiaCtx & System.IO.File.ReadAllText(DirSupp & "/teams.txt")
        ' The globals and main form receive the untrimmed text, while the file above holds trimmed
        ' values.
        NameEvent = TextEventName.Text
        NameAirfield = TextAirfield.Text
        NameMainTrophy = TextMainTrophy.Text
        NameDateRange = TextDateRange.Text
        NameClub = TextClubName.Text
        NameSponsors = TextSponsors.Text
        Frm_MainForm.TextEventName.Text = NameEvent
        Frm_MainForm.TextAirfield.Text = NameAirfield
        Frm_MainForm.TextMainTrophy.Text = NameMainTrophy
        Frm_MainForm.TextDateRange.Text = NameDateRange
        Frm_MainForm.TextClubName.Text = NameClub
        Frm_MainForm.TextSponsors.Text = NameSponsors
        ' PZ = True matches the "<admin_szorpz>PZ" line written above. Clearing IsUpdated before
        ' Me.Close stops FormClosing from offering the save a second time.
        PZ = True
        IsUpdated = False

        ContFileURN = GetDateTime("")
        ' The year is read from characters 5 and 6 of the URN through Val.
        ContFileYear = CInt(Val(Mid(ContFileURN, 5, 2)))

        ' The main form is updated and its menus set before SaveCtxFile writes DraratiaCtx; this
        ' form closes last.
        Frm_MainForm.ContestAdmin(Sender, e)

        Frm_MainForm.SetMainMenus_FileOpen(Sender, e, True)
        SaveCtxFile()

        'Close the form
        Me.Close()

    End Sub

    Private Sub Frm_ContestNewFile_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' With unsaved edits, a yes from SaveUpdatesYN reruns the save handler. If that run leaves
        ' IsUpdated still True (dialog cancelled, placeholder name, or "N" from the field check),
        ' closing is cancelled so the edits stay open.
        If IsUpdated Then
            If SaveUpdatesYN() Then
                SaveClose_Click(sender, e)
                If IsUpdated Then
                    e.Cancel = True
                End If
            End If
        End If

        ' Whenever a path has been set, the main form's menus are set to the file-open state.
        If ContestFilePath > "" Then
            Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        End If

    End Sub

    ''' <summary>
    ''' Only these fields mark the form as changed; editing just an officer's last name, an FD first
    ''' name or the SD last name does not enable the button.
    ''' </summary>
    Private Sub Textfield_TextChanged(sender As Object, e As EventArgs) Handles TextEventName.TextChanged, TextAirfield.TextChanged, TextMainTrophy.TextChanged, TextDateRange.TextChanged, TextClubName.TextChanged, TextSponsors.TextChanged, Txt_SDemail.TextChanged, Txt_CDnameFirst.TextChanged, Txt_SDnameFirst.TextChanged, ComboTeamCD.SelectedIndexChanged, ComboTeamFD.SelectedIndexChanged, ComboTeamSD.SelectedIndexChanged

        IsUpdated = True
        BTN_SaveClose.Enabled = True

    End Sub

#End Region ' Save the new Contest File

#Region " Provide Help"

    Private Sub Pbx_Help_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click

        ' Launch the Help page appropriate to this page
        ShowHelpPage(Me.Name.ToString)

    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' HandleKeyDownResponse returns "Help!" when the key press should open this form's help
        ' page.
        Select Case HandleKeyDownResponse(sender, e)

            Case = "Help!"
                ShowHelpPage(Me.Name.ToString)

        End Select

    End Sub

#End Region ' Provide Help

    Private Sub TestForFPchange(sender As Object, e As EventArgs)

        ' FPrevised is cleared first so each run reports only the current comparison.
        FPrevised = False

        RemoveHandler Shown, AddressOf TestForFPchange

        OK = True
        ' The application copy is read outside the Try block, while a missing support copy is
        ' reported and sets OK to False.
        Dim AppcFpSupport As String = System.IO.File.ReadAllText(DirAppc & "/fairplay.ctx")
        Dim SuppFpSupport As String
        Try
            SuppFpSupport = System.IO.File.ReadAllText(DirSupp & "/fairplay.ctx")

        Catch ex As Exception
            Msg_Text = "Folder missing ..." &
                "¦Can't find DRARATIA support file '" &
                DirSupp & "/fairplay.ctx' - please check and re-try!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "C"
            ShowMessage(Me)
            OK = False
            Exit Sub

        End Try

        ' Any difference in the full text of the two copies opens Frm_FPS_Criteria modally.
        If AppcFpSupport <> SuppFpSupport Then FPrevised = True
        If FPrevised Then Frm_FPS_Criteria.ShowDialog()

    End Sub

#End Region ' Form Activities

End Class
