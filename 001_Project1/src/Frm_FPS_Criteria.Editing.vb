' Edits the FairPlay (FPS) criteria for the open contest. Load reads each setting through GetX
' into its text box and sets the FPS1/FPS2 radio buttons. Any edit, or a choice of mode or
' imported values, sets IsUpdated, disables Btn_Output and enables Btn_SaveClose. SDandGrpRowsTest
' checks the ranges and reports the result in the shared OK flag; both SaveAndExit and
' FormIsClosing read that flag before anything is written back with PutX or the form closes. The
' form can also write its values as a tagged defaults file, or import values from a file of the
' same format.
Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Friend Class Frm_FPS_Criteria
    Inherits System.Windows.Forms.Form

#Region " Form Load and Related Code "
    Private Sub Frm_FPtags_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The GetX reads below come after LoadCtxFile, whose comment says it fetches the current
        ' CTX settings, so they see the freshly loaded values.
        LocateForm(Me, Xloc, 70, Yloc, 35)
        Me.Text = "FairPlay system operating criteria at " & NameEvent
        RepNameDef = "FairPlay SuperFamilies report"
        LoadCtxFile() 'get the current CTX settings
        RepNameDef = "FairPlay Operating Criteria and Free Programme SuperFamilies Report"
        RepNameUsr = CType(GetX("admin_txtfps"), String)
        ' A blank stored report name falls back to the long default name set just above.
        If RepNameUsr = "" Then RepNameUsr = RepNameDef
        'SuperFamily settings at start
        Txt_SF00.Text = CType(GetX("sfam00"), String)
        Txt_SF01.Text = CType(GetX("sfam01"), String)
        Txt_SF02.Text = CType(GetX("sfam02"), String)
        Txt_SF03.Text = CType(GetX("sfam03"), String)
        Txt_SF04.Text = CType(GetX("sfam04"), String)
        Txt_SF05.Text = CType(GetX("sfam05"), String)
        Txt_SF06.Text = CType(GetX("sfam06"), String)
        Txt_SF07.Text = CType(GetX("sfam07"), String)
        Txt_SF08.Text = CType(GetX("sfam08"), String)
        Txt_SF09.Text = CType(GetX("sfam09"), String)
        'recalculation settings at start
        Txt_FPS1figSD.Text = CType(GetX("fps1_figsd"), String)
        Txt_FPS1seqSD.Text = CType(GetX("fps1_seqsd"), String)
        Txt_FPSgroupMin.Text = CType(GetX("fps1_mingroup"), String)
        Txt_FPS1PcutNo.Text = CType(GetX("fps1_trigger"), String)
        Txt_FPS1Pknown.Text = CType(GetX("fps1_knownpc"), String)
        Txt_FPS1Punknown.Text = CType(GetX("fps1_unkwnpc"), String)
        Txt_FPS2figSDlower.Text = CType(GetX("fps2_figsdlo"), String)
        Txt_FPS2figSDupper.Text = CType(GetX("fps2_figsdhi"), String)
        Txt_FPS2seqSDlower.Text = CType(GetX("fps2_seqsdlo"), String)
        Txt_FPS2seqSDupper.Text = CType(GetX("fps2_seqsdhi"), String)
        ' Only an exact "Y" turns FPS2 on; "N", a blank or a lower-case "y" all leave the form in
        ' FPS1 mode.
        Dim SetMe As String = CType(GetX("fps2_on"), String)
        If SetMe = "Y" Then
            FPS2 = True
        Else
            FPS2 = False
        End If
        ' Same enabling rule as Rad_FPS_set: the FPS1 SD boxes and Pan_Recalc work only in FPS1
        ' mode, and the four FPS2 SD bounds only in FPS2 mode.
        Rad_FPS1.Checked = Not FPS2
        Rad_FPS2.Checked = FPS2
        Txt_FPS1figSD.Enabled = Not FPS2
        Txt_FPS1seqSD.Enabled = Not FPS2
        Txt_FPS2figSDlower.Enabled = FPS2
        Txt_FPS2figSDupper.Enabled = FPS2
        Txt_FPS2seqSDlower.Enabled = FPS2
        Txt_FPS2seqSDupper.Enabled = FPS2
        Pan_Recalc.Enabled = Not FPS2
        If Txt_FPS1PcutNo.Text = "" Or Val(Txt_FPS1PcutNo.Text) <> 30 Then
            IsUpdated = True
            Btn_Output.Enabled = False
            Btn_SaveClose.Enabled = True
        End If
        If Txt_FPS1Pknown.Text = "" Or Val(Txt_FPS1Pknown.Text) <> 60 Then
            IsUpdated = True
            Btn_Output.Enabled = False
            Btn_SaveClose.Enabled = True
        End If
        If Txt_FPS1Punknown.Text = "" Or Val(Txt_FPS1Punknown.Text) <> 50 Then
            IsUpdated = True
            Btn_Output.Enabled = False
            Btn_SaveClose.Enabled = True
        End If
        ' Stays disabled until Btn_ShowCIVA_Click has shown the defaults window.
        Btn_CIVA.Enabled = False
        Txt_SF00.Select(48, 1)
        DoFlagSettings()
        ' Each Text assignment above raises TextChanged, which runs Changes and marks the form as
        ' edited. Resetting the flag and buttons here means a freshly opened form counts as
        ' unchanged: Output is on and Save is off.
        IsUpdated = False
        Btn_Output.Enabled = True
        Btn_SaveClose.Enabled = False 'wait for any changes
    End Sub
#End Region

#Region " Main Menu Options and Toolbar Combined Handlers"

    ''' <summary>
    ''' Syncs the highlighter menu text, toolbar text, check state and PrintBG with character 71 of
    ''' Flags after GetxFlags has refreshed it.
    ''' </summary>
    Private Sub DoFlagSettings()
        GetxFlags() 'Flag 71 = Print Highlighter on @ t/p  [Y/N*]
        ' Any character other than "N" counts as on. If Flags is shorter than 71 characters, Mid
        ' returns "", which is not "N", so the highlighter shows as on.
        If Mid(Flags, 71, 1) <> "N" Then
            ToolStrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            ToolStrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If
        SetTheHeaderStripColours(Me) 'Print Highlighter
    End Sub

    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown 'HANDLES MANY COMBOS
        'This  procedure handles the numerous key-down actions that are availeble at permanent times on this form
        'namely Ctrl-P(Preview), Ctrl-W(Print) and Ctrl-Shft-W(showPrint Dialog), Ctrl-S (Save data and exit) and F1 (Help/Tutorials)
        Dim kbdAction As String = HandleKeyDownResponse(sender, e)
        ' HandleKeyDownResponse maps the key combination to an action word, and only the words
        ' listed here do anything.
        Select Case kbdAction
            Case "Preview" : Output_Preview_Click(sender, e)
            Case "Print" : Output_Print_Click(sender, e)
            ' The literal string "dialog" is passed as the sender in place of the control, so that
            ' Output_Print_Click receives it in place of a form control.
            Case "Dialog" : Output_Print_Click("dialog", e)
            ' SaveAndExit validates, saves and then closes the form, so on success the form does
            ' not stay open despite the action's name.
            Case "Save Stay" : SaveAndExit(sender, e)
            Case "Help!" : ShowHelpPage(Me.Name.ToString)
        End Select
        ' The flag is set after the action has run, so it records this key press for later
        ' handlers, not for the action dispatched above.
        If e.Modifiers = (Keys.Control Or Keys.Shift) Then ShftCtrl = True Else ShftCtrl = False
    End Sub

    Private Sub Txt_Grp_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt_FPSgroupMin.KeyPress, Txt_FPS1seqSD.KeyPress, Txt_FPS1figSD.KeyPress, Txt_FPS1Punknown.KeyPress, Txt_FPS1Pknown.KeyPress, Txt_FPS1PcutNo.KeyPress, Txt_FPS2figSDlower.KeyPress, Txt_FPS2figSDupper.KeyPress, Txt_FPS2seqSDlower.KeyPress, Txt_FPS2seqSDupper.KeyPress
        '... limits text box entries to numerals and the decimal character
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Dc is the decimal character, either "." or ",". Backspace (8) and Dc pass through
        ' unchanged.
        If KeyAscii = 8 Or KeyAscii = Asc(Dc) Then
            'allow backspaces and DeCimal CHaracter entry = "." or ","
        Else
            ' Anything else outside ASCII 48–57 becomes 0. For example, typing "a" (97) is turned
            ' to Chr(0) and then marked Handled, so it never reaches the box. Other control keys
            ' below 48, such as Ctrl+C (3), are dropped the same way.
            If KeyAscii < 48 Or KeyAscii > 57 Then KeyAscii = 0 '...allow numerals 0 to 9 only
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Any text change in the numeric or superfamily boxes counts as an unsaved edit. Output stays
    ''' disabled until a save, an import or a reopen resets IsUpdated.
    ''' </summary>
    Private Sub Changes(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_FPSgroupMin.TextChanged, Txt_FPS1seqSD.TextChanged, Txt_FPS1figSD.TextChanged, Txt_FPS1Punknown.TextChanged, Txt_FPS1Pknown.TextChanged, Txt_FPS1PcutNo.TextChanged, Txt_FPS2figSDlower.TextChanged, Txt_FPS2figSDupper.TextChanged, Txt_FPS2seqSDlower.TextChanged, Txt_FPS2seqSDupper.TextChanged, Txt_SF00.TextChanged, Txt_SF01.TextChanged, Txt_SF02.TextChanged, Txt_SF03.TextChanged, Txt_SF04.TextChanged, Txt_SF05.TextChanged, Txt_SF06.TextChanged, Txt_SF07.TextChanged, Txt_SF08.TextChanged, Txt_SF09.TextChanged
        IsUpdated = True
        Btn_Output.Enabled = False
        Btn_SaveClose.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on a click of either radio button and reads the new Checked state to decide the mode.
    ''' Leaving FPS2 also clears FPS2_Recalc.
    ''' </summary>
    Private Sub Rad_FPS_set(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_FPS1.Click, Rad_FPS2.Click
        If Rad_FPS1.Checked Then
            FPS2 = False : FPS2_Recalc = False
        Else
            FPS2 = True
        End If
        Txt_FPS1figSD.Enabled = Not FPS2
        Txt_FPS1seqSD.Enabled = Not FPS2
        Txt_FPS2figSDlower.Enabled = FPS2
        Txt_FPS2figSDupper.Enabled = FPS2
        Txt_FPS2seqSDlower.Enabled = FPS2
        Txt_FPS2seqSDupper.Enabled = FPS2
        Pan_Recalc.Enabled = Not FPS2
        IsUpdated = True
        Btn_Output.Enabled = False
        Btn_SaveClose.Enabled = True
        ' ContFileYear is compared as a two-digit year, so 17 means a file from before 2018 and 18
        ' or more means 2018 onward. A warning shows only when the chosen mode does not match the
        ' file's year.
        If ContFileYear < 18 And Rad_FPS2.Checked Then
            'a pre-2018 contest file using the 2018 onward CIVA approved settings for scoring
            Msg_Text = "Check your FPS settings ..."
            Msg_Text += "¦This is a pre-2018 contest file and should use the older"
            Msg_Text += "¦version of FPS, not the proportional FPS2 approved by CIVA"
            Msg_Text += "¦for use from 2018 onwards."
            Msg_BtnTxt = "Proceed"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            FPS2 = True
        ElseIf ContFileYear >= 18 And Rad_FPS1.Checked Then
            'a post-2017 contest file declaring it is using the older FPS settings for scoring
            Msg_Text = "Check your FPS settings ..."
            Msg_Text += "¦This is a 2018 or later DRARATIA contest file and should"
            Msg_Text += "¦use the proportional FPS2 and not the previous version"
            Msg_Text += "¦of FPS that was used up until 2017."
            Msg_Text += "¦"
            Msg_BtnTxt = "Proceed"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            FPS2 = False
        End If
    End Sub

    ''' <summary>
    ''' Validation runs in full before the first PutX, so a rejected entry leaves every stored
    ''' setting unchanged.
    ''' </summary>
    Private Sub SaveAndExit(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_SaveClose.Click
        Dim TrueValue As Boolean = True
        OK = True
        SDandGrpRowsTest()
        ' OK is shared state that SDandGrpRowsTest fills. On failure that routine has already
        ' shown its own message.
        If OK = False Then Exit Sub
        OK = True
        If Rad_FPS2.Checked Then '---------------------- the four proportional SD values added to CTX file
            ' Any "." is swapped for Dc before IsNumeric, so "1.5" is tested as "1,5" when the
            ' decimal character is a comma.
            If IsNumeric(Txt_FPS2figSDlower.Text.Replace(".", Dc)) = False Then
                OK = False
            ElseIf IsNumeric(Txt_FPS2figSDupper.Text.Replace(".", Dc)) = False Then
                OK = False
            ElseIf IsNumeric(Txt_FPS2seqSDlower.Text.Replace(".", Dc)) = False Then
                OK = False
            ElseIf IsNumeric(Txt_FPS2seqSDupper.Text.Replace(".", Dc)) = False Then
                OK = False
            End If
            If OK = False Then
                Msg_Text = "Check your FPS2 settings ..."
                Msg_Text += "¦One or more of the four proportional SD values is not"
                Msg_Text += "¦acceptable - please check this data and try again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                Call ShowMessage(Me)
                Exit Sub
            End If
        End If
        PutX("sfam00", Txt_SF00.Text) '---------------------- the superfamilies list added to CTX file
        PutX("sfam01", Txt_SF01.Text)
        PutX("sfam02", Txt_SF02.Text)
        PutX("sfam03", Txt_SF03.Text)
        PutX("sfam04", Txt_SF04.Text)
        PutX("sfam05", Txt_SF05.Text)
        PutX("sfam06", Txt_SF06.Text)
        PutX("sfam07", Txt_SF07.Text)
        PutX("sfam08", Txt_SF08.Text)
        PutX("sfam09", Txt_SF09.Text)
        PutX("fps1_mingroup", Txt_FPSgroupMin.Text) '------ minimum no of rows per sub-group
        PutX("fps1_trigger", Txt_FPS1PcutNo.Text)  '------ Fps1 = the trigger no of sub-groups before score cut-off
        PutX("fps1_knownpc", Txt_FPS1Pknown.Text)  '------ Fps1 = the known score %
        PutX("fps1_unkwnpc", Txt_FPS1Punknown.Text)  '---- Fps1 = the unknown score %
        PutX("fps1_figsd", Txt_FPS1figSD.Text) '--------- sd for the figure scores
        PutX("fps1_seqsd", Txt_FPS1seqSD.Text)  '-------- sd for the sequence scores
        PutX("fps2_figsdlo", Txt_FPS2figSDlower.Text) '-- sd lower value for the figure scores
        PutX("fps2_figsdhi", Txt_FPS2figSDupper.Text) '-- sd upper value for the figure scores
        PutX("fps2_seqsdlo", Txt_FPS2seqSDlower.Text)  '- sd lower value for the sequence scores
        PutX("fps2_seqsdhi", Txt_FPS2seqSDupper.Text) '-- sd upper value for the sequence scores
        ' TrueValue lets Rad_FPS2.Checked be matched in a Select Case: checked stores "Y",
        ' otherwise "N", the same values Load tests for.
        Select Case Rad_FPS2.Checked
            Case TrueValue
                PutX("fps2_on", CStr("Y"))
            Case Else
                PutX("fps2_on", CStr("N"))
        End Select
        Call ValidatexFPSstatus() '... call sub to validate FPS setting message on re-opening
        Call Frm_FPS_ContestDefaults.Close() '..... close the supersize info form only
        Call Frm_ResultsReportPrint.Refresh() '... trigger a refresh of the report underlay
        ' IsUpdated is cleared before Close, so the FormClosing handler does not ask to save again
        ' or call back into this routine.
        IsUpdated = False
        Call Close() '---------------------------------- close the fps input an return to Main Form
    End Sub

    ''' <summary>
    ''' Stops at the first failing field and passes its code (1 to 7) to TxtBoxError, so the user
    ''' sees only one error at a time. The four FPS2 SD boxes are checked whichever mode is
    ''' selected.
    ''' </summary>
    Private Sub SDandGrpRowsTest()
        'Test for input errors:  SD values 0.5 to 9.99, min rows 11 to 50, trigger 1 to 128, known/unknown % 1 to 100, FPS2 lower SD <= upper SD.
        Dim s As String '................ standard deviation
        Dim n As Double '...................... Minimum group size
        Dim p As Double
        OK = True
        s = Txt_FPS1figSD.Text
        ' Text that is not numeric parses as 0 and so fails the 0.5 floor. For example, "abc"
        ' becomes 0, and so does "0.4" in effect, since 0.4 < 0.5 gives code 1.
        n = If(IsNumeric(s.Replace(".", Dc)), CType(s.Replace(".", Dc), Double), 0)
        If s = "" Or n < 0.5 Or n > 9.99 Then
            TxtBoxError(1)
            OK = False
            Exit Sub
        End If '.................. standard deviation for figure grades
        s = Txt_FPS1seqSD.Text
        n = If(IsNumeric(s.Replace(".", Dc)), CType(s.Replace(".", Dc), Double), 0)
        If s = "" Or n < 0.5 Or n > 9.99 Then
            TxtBoxError(2)
            OK = False
            Exit Sub
        End If '.................. standard deviation for sequence scores
        ' Val reads leading digits and ignores the rest, and a blank gives 0. So "12x" passes as
        ' 12, while "" fails the minimum of 11.
        n = Val(Txt_FPSgroupMin.Text)
        If n < 11 Or n > 50 Then
            TxtBoxError(3)
            OK = False
            Exit Sub
        End If '................... minimum size for sub-group in FPS
        n = Val(Txt_FPS1PcutNo.Text)
        If n < 1 Or n > 128 Then
            TxtBoxError(4)
            OK = False
            Exit Sub
        End If  '..................... trigger number of sub-groups
        n = Val(Txt_FPS1Pknown.Text)
        If n < 1 Or n > 100 Then
            TxtBoxError(5)
            OK = False
            Exit Sub
        End If  '..................... Default known score trigger
        n = Val(Txt_FPS1Punknown.Text)
        If n < 1 Or n > 100 Then
            TxtBoxError(6)
            OK = False
            Exit Sub
        End If '....................... Default unknown score trigger
        If Rad_FPS2.Checked Then
            FPS2 = True
        Else
            FPS2 = False
        End If  '...................... opt to test for errors in FPS2 data
        s = Txt_FPS2figSDlower.Text
        n = If(IsNumeric(s.Replace(".", Dc)), CType(s.Replace(".", Dc), Double), 0)
        If s = "" Or n < 0.5 Or n > 9.99 Then
            TxtBoxError(7)
            OK = False
            Exit Sub
        End If
        s = Txt_FPS2figSDupper.Text
        p = If(IsNumeric(s.Replace(".", Dc)), CType(s.Replace(".", Dc), Double), 0)
        ' n still holds the lower figure bound here. A lower value of 2.5 with an upper value of
        ' 2.0 fails because n > p.
        If s = "" Or p < 0.5 Or p > 9.99 Or n > p Then
            TxtBoxError(7)
            OK = False
            Exit Sub
        End If
        s = Txt_FPS2seqSDlower.Text
        n = If(IsNumeric(s.Replace(".", Dc)), CType(s.Replace(".", Dc), Double), 0)
        If s = "" Or n < 0.5 Or n > 9.99 Then
            TxtBoxError(7)
            OK = False
            Exit Sub
        End If
        s = Txt_FPS2seqSDupper.Text
        p = If(IsNumeric(s.Replace(".", Dc)), CType(s.Replace(".", Dc), Double), 0)
        ' n now holds the sequence lower bound just parsed, so the lower <= upper rule is checked
        ' for sequences the same way as for figures.
        If s = "" Or p < 0.5 Or p > 9.99 Or n > p Then
            TxtBoxError(7)
            OK = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Builds the error text for a code from SDandGrpRowsTest. Codes 1–6 each name one field, and
    ''' code 7 or any other value falls to the shared FPS2 wording.
    ''' </summary>
    Private Sub TxtBoxError(ByVal TxBx As Integer)
        Dim ErrTxt As String
        Select Case TxBx
            Case 1
                ErrTxt = "SD for figure grades is"
            Case 2
                ErrTxt = "SD for sequence scores is"
            Case 3
                ErrTxt = "minimum rows per group is"
            Case 4
                ErrTxt = "number of Pilots flown is"
            Case 5
                ErrTxt = "Known/Free/4m score % is"
            Case 6
                ErrTxt = "Unk/Free Unk score % is"
            Case Else
                ErrTxt = "FPS2 SD's shown are"
        End Select
        Msg_Text = "FP setting entry error ..."
        ' Each ¦ starts a new line in the ShowMessage text, and ¦¦ leaves a blank line.
        Msg_Text = Msg_Text & "¦The " & ErrTxt & " not acceptable."
        Msg_Text += "¦¦Please revise the data and try again, or click the red"
        Msg_Text += "¦CIVA button to insert the current official settings."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "I"
        Msg_Type = "I"
        Call ShowMessage(Me)
    End Sub

    ''' <summary>
    ''' Runs on Shown, after Load has filled the boxes, so the defaults window and the warning
    ''' appear over a form that is already populated.
    ''' </summary>
    Private Sub FPS_Criteria_Error(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If FPS2prob Then
            Call Btn_ShowCIVA_Click(sender, e)
            Msg_Text = "Check your FPS settings ..."
            Msg_Text += "¦One or more of the FPS criteria may be incorrect."
            Msg_Text += "¦¦Please click 'Use CIVA settings in the contest'"
            Msg_Text += "¦to import the standard FairPlay criteria."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            Call ShowMessage(Me)
        End If
        ' The flag is cleared whether or not it was set, so the warning appears only on the first
        ' showing after some other code sets FPS2prob.
        FPS2prob = False
    End Sub

    Private Sub BtnDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_SetAsDefault.Click, ToolStrip_SetAsDefault.Click
        '----------------- apply the current FPS switch settings to all new contests and make these the defaults
        Msg_Text = "Important note!"
        Msg_Text += "¦This will make the FPS set-up here the default one for ALL new"
        Msg_Text += "¦contest files.  Are you absolutely sure you want to continue?"
        Msg_BtnTxt = "Yes¦No"
        Msg_BtnDlg = "YN"
        Msg_Type = "I"
        ' Nothing is written unless the user answers Yes.
        If ShowMessage(Me) <> "Y" Then Exit Sub
        Dim dataline As String
        ' The file holds the same tagged lines as the contest file, which a new contest file
        ' takes in as they stand.
        dataline = "<sfam00>" & Trim(Txt_SF00.Text) & vbCrLf
        dataline += "<sfam01>" & Trim(Txt_SF01.Text) & vbCrLf
        dataline += "<sfam02>" & Trim(Txt_SF02.Text) & vbCrLf
        dataline += "<sfam03>" & Trim(Txt_SF03.Text) & vbCrLf
        dataline += "<sfam04>" & Trim(Txt_SF04.Text) & vbCrLf
        dataline += "<sfam05>" & Trim(Txt_SF05.Text) & vbCrLf
        dataline += "<sfam06>" & Trim(Txt_SF06.Text) & vbCrLf
        dataline += "<sfam07>" & Trim(Txt_SF07.Text) & vbCrLf
        dataline += "<sfam08>" & Trim(Txt_SF08.Text) & vbCrLf
        dataline += "<sfam09>" & Trim(Txt_SF09.Text) & vbCrLf
        dataline += "<fps1_figsd>" & Trim(Txt_FPS1figSD.Text) & vbCrLf
        dataline += "<fps1_seqsd>" & Trim(Txt_FPS1seqSD.Text) & vbCrLf
        dataline += "<fps1_mingroup>" & Trim(Txt_FPSgroupMin.Text) & vbCrLf
        dataline += "<fps1_trigger>" & Trim(Txt_FPS1PcutNo.Text) & vbCrLf
        dataline += "<fps1_knownpc>" & Trim(Txt_FPS1Pknown.Text) & vbCrLf
        dataline += "<fps1_unkwnpc>" & Trim(Txt_FPS1Punknown.Text) & vbCrLf
        dataline += "<fps2_figsdlo>" & Trim(Txt_FPS2figSDlower.Text) & vbCrLf
        dataline += "<fps2_figsdhi>" & Trim(Txt_FPS2figSDupper.Text) & vbCrLf
        dataline += "<fps2_seqsdlo>" & Trim(Txt_FPS2seqSDlower.Text) & vbCrLf
        dataline += "<fps2_seqsdhi>" & Trim(Txt_FPS2seqSDupper.Text) & vbCrLf
        ' The mode is written from the radio state as "Y" or "N", matching what Load expects for
        ' fps2_on.
        dataline += "<fps2_on>" & If(Rad_FPS2.Checked, "Y", "N") & vbCrLf
        Try
            ' WriteAllText replaces the whole file in the support folder. A failure only shows a
            ' message, and the form's values stay unsaved to the contest.
            File.WriteAllText(DirSupp & "/fairplay.ctx", dataline)
        Catch myError As Exception '....... instantiate an exception
            Msg_Text = "Ooops ..."
            Msg_Text = Msg_Text & "¦Can't open/delete/save file '" & DirSupp & "/fairplay.ctx' !"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "C"
            Call ShowMessage(Me)
            Exit Try
        End Try
        OK = False
    End Sub

    Private Sub Btn_Help_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles Menu_Info.Click, HelpSystemToolStripMenuItem.Click
        Call ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub Btn_ShowCIVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_ShowCIVA.Click, Menu_ShowCIVA.Click, ToolStrip_ShowCIVA.Click
        ' Left + Width is the x coordinate of this form's right edge, and Yinf takes its top.
        ' These go in Xinf and Yinf before the defaults window is shown.
        Xinf = Left + Width : Yinf = Top
        Call Frm_FPS_ContestDefaults.Show()
        ' Importing with Btn_CIVA becomes possible only after the defaults window has been shown.
        Btn_CIVA.Enabled = True
    End Sub

    Private Sub Btn_CIVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_CIVA.Click, Menu_UseCIVA.Click, ToolStrip_UseCIVA.Click
        Call Btn_ShowCIVA_Click(sender, e)
        Msg_Text = "Re-set to current official CIVA FPS settings ..."
        Msg_Text += "¦This will over-write all your current FPS settings."
        Msg_Text += "¦Are you absolutely sure that you want to proceed?"
        Msg_Text += "¦¦Alternatively you can revise only the settings you"
        Msg_Text += "¦wish to change by hand-copy from the displayed info."
        Msg_BtnTxt = "Yes¦No"
        Msg_BtnDlg = "YN"
        Msg_Type = "I"
        Dim Canx As String = CType(ShowMessage(Me), String)
        If Canx <> "Y" Then
            Exit Sub
        End If
        Dim s As String
        Try '... try to read in the file
            ' The file is read from the DirAppc folder, not from the DirSupp folder that
            ' BtnDefault_Click writes. The fps2_on tag is not read, so the mode radio buttons keep
            ' their current state.
            s = File.ReadAllText(DirAppc & "/fairplay.ctx")
            ' GetFx takes each tag's value from the text already read, so the file is read only
            ' once.
            Txt_SF00.Text = GetFx("sfam00", s)
            Txt_SF01.Text = GetFx("sfam01", s)
            Txt_SF02.Text = GetFx("sfam02", s)
            Txt_SF03.Text = GetFx("sfam03", s)
            Txt_SF04.Text = GetFx("sfam04", s)
            Txt_SF05.Text = GetFx("sfam05", s)
            Txt_SF06.Text = GetFx("sfam06", s)
            Txt_SF07.Text = GetFx("sfam07", s)
            Txt_SF08.Text = GetFx("sfam08", s)
            Txt_SF09.Text = GetFx("sfam09", s)
            Txt_FPS1figSD.Text = GetFx("fps1_figsd", s)
            Txt_FPS1seqSD.Text = GetFx("fps1_seqsd", s)
            Txt_FPSgroupMin.Text = GetFx("fps1_mingroup", s)
            Txt_FPS1PcutNo.Text = GetFx("fps1_trigger", s)
            Txt_FPS1Pknown.Text = GetFx("fps1_knownpc", s)
            Txt_FPS1Punknown.Text = GetFx("fps1_unkwnpc", s)
            Txt_FPS2figSDlower.Text = GetFx("fps2_figsdlo", s)
            Txt_FPS2figSDupper.Text = GetFx("fps2_figsdhi", s)
            Txt_FPS2seqSDlower.Text = GetFx("fps2_seqsdlo", s)
            Txt_FPS2seqSDupper.Text = GetFx("fps2_seqsdhi", s)
        Catch ex As Exception '.... if fails
            Msg_Text = "Ooops ..."
            Msg_Text = Msg_Text & "¦Can't open file '" & DirSupp & "/fairplay.ctx' !"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "C"
            Call ShowMessage(Me)
            Exit Sub
        End Try
        ' Setting Text above already ran Changes. These lines repeat its effect, so the import
        ' waits for an explicit Save.
        IsUpdated = True
        Btn_Output.Enabled = False
        Btn_SaveClose.Enabled = True 'wait for a Save Changes click
    End Sub

    Private Sub FormIsClosing(ByVal Sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Invalid values cancel the close, so the form cannot be closed until every range check
        ' passes.
        SDandGrpRowsTest()
        If OK = False Then
            e.Cancel = True
            Exit Sub
        Else
            If IsUpdated Then
                ' SaveUpdatesYN asks the user whether to save, and a Yes goes through the full
                ' SaveAndExit path.
                If SaveUpdatesYN() Then SaveAndExit(Sender, e)
            End If
            IsUpdated = False
            Call Frm_FPS_ContestDefaults.Close() '..... close the supersize info form only
            Call Frm_MainForm.SetMainMenus_FileOpen(Sender, e, True)
            ' Runs on every accepted close, with or without changes, after the main menus have
            ' been reset.
            Call SaveCtxFile() '............. this SAVE ensures the CTX file can carry the SF on new files ...
        End If
    End Sub

#Region " Output List Display "

    ''' <summary>
    ''' OutputList opens on mouse movement over Btn_Output. The Visible test means the MouseLeave
    ''' handler is added only once for each time the list is shown.
    ''' </summary>
    Private Sub ShowOutputList(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_Output.MouseMove
        If OutputList.Visible = False Then
            Call OutputList.Show(Btn_Output, 0, 0)
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
    End Sub

    Private Sub HideOutputList(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Removing the handler here pairs with the AddHandler in ShowOutputList, so handlers do
        ' not pile up over repeated showings.
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
    End Sub

#End Region

    Private Sub UserOptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click
        ' The settings dialog is modal, so the header colours are refreshed only after it closes.
        Frm_UserSettings.ShowDialog()
        SetTheHeaderStripColours(Me)
    End Sub

    Private Sub Toolstrip_Highlight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Highlight.Click, ToolStrip_Highlight.Click
        ' DoFlagSettings then re-reads flag 71, so the menu and toolbar text match whatever
        ' Highlighter_Setting has stored.
        Highlighter_Setting()
        DoFlagSettings()
    End Sub

#End Region

End Class
