Partial Public Class Frm_PilotRegister
    Inherits System.Windows.Forms.Form

    Public WithEvents Label12 As System.Windows.Forms.Label

    Private Sub Frm_RegisterPilot_Load(ByVal Sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' permanent definition of column numbers for print-columns etc

        Lpno = 0
        Lsex = 1
        Lnam = 2
        Ljnr = 3
        Lrok = 4
        Lmem = 5
        Lchp = 6
        Ltyp = 7
        Lreg = 8
        Lmul = 9
        Lvl1 = 10
        Lhc1 = 11
        Lvl2 = 12
        Lhc2 = 13
        Lnat = 14
        Lact = 15
        Labc = 16
        Lgdp = 17

        LocateForm(Me, Xloc, 70, Yloc, 35)

        'Set the report header name to the user's name (if available) for 'Output Preferences

        RepNameDef = "Pilot Registration Report"  ' This is the definition
        RepNameUsr = GetX("admin_txtpilotreg")    ' Is there one in the ctf file 
        ' An empty value from the ctf file falls back to the fixed report name; any other value is
        ' kept as the user's header.
        Select Case RepNameUsr
            Case ""                               ' No - use the definition
                RepNameUsr = RepNameDef
            Case Else                             ' else Use the user's name - leave RepNameUsr alone
        End Select

        SetPrintColWidths()

        Me.Text = ("Register Pilots and Aeroplanes at " & NameEvent)

        ClearTheListview()

        RefreshTheListView(Sender, e)   ' Read contestants.txt into memory, see notes there

        ' The level and team arrays used by the loops below are read here, so this call must come
        ' before the combo boxes are filled.
        GetAdminData()

        ComboLev1.Items.Clear()
        ' The three-space entry at index 0 gives the user a blank choice ahead of the real levels.
        ComboLev1.Items.Insert(0, "   ")

        ComboLev2.Items.Clear()
        ComboLev2.Items.Insert(0, "   ")


        Dim LevCount As Integer

        For LevCount = 1 To 12         ' get Levels from Admin data (12 is max)
            ' A string compared with > "" is true only when it is non-empty, so empty slots in the
            ' 12-entry array are skipped. A slot holding only spaces is still added to the combos.
            If LevelShort(LevCount) > "" Then
                ComboLev1.Items.Add(LevelShort(LevCount))
                ComboLev2.Items.Add(LevelShort(LevCount))
            End If
        Next

        '     The team combo box will be alphabetically sorted anyway 
        '     at this stage (because of the way the data is imported from contestants.txt

        ComboTeam.Items.Clear()
        ComboTeam.Items.Insert(0, "   ")   ' Only this 3 spaces version can be added automatically due to click-out ComboBox. clear required 


        Dim TeamCount As Integer

        For TeamCount = 1 To 40        ' 40 teams? seems a reasonable maximum
            If TeamShort(TeamCount) > "" Then
                ComboTeam.Items.Add(TeamShort(TeamCount))
            End If
        Next

        Combo_HC1.Items.Clear()
        Combo_HC2.Items.Clear()

        ' The empty first entry lets the status be cleared back to nothing.
        Combo_HC1.Items.Add("")
        Combo_HC2.Items.Add("")

        Combo_HC1.Items.Add("Full")
        Combo_HC2.Items.Add("Full")

        Combo_HC1.Items.Add("H/C")
        Combo_HC2.Items.Add("H/C")


        ' RefreshTheListView must run first so the list is filled; with 20 pilots loaded, the next
        ' new pilot gets number 21.
        PilotNumber = LstV_Reg.Items.Count + 1
        HdrStrip_1.Text = "  Add or Edit Pilot registrations"
        ACtypes_ComboFill()
        RegPrefix = GetX("admin_regprefix")
        SortAscend = True                    ' Set ascending sort order for first click (reverses)
        UpOrDn = " ↑"                        ' and the sort marker
        LastColSorted = 1

        ' When the prefix is empty, the registration box starts empty.
        TxtAircraftReg.Text = Trim(RegPrefix)
        Btn_EditPilot.Enabled = False        ' Make the edit button disabled
        Btn_Register.Text = AddNew           ' It's add a new pilot, not an edit
        Btn_Register.Enabled = False         ' Don't do a paste yet 
        Btn_Clear.Enabled = False
        Btn_Paste.Enabled = False  ' Not be clicked till an edit interrupts
        Btn_EditPilot.Enabled = False        ' No point till data exists
        Btn_EditPilot.Enabled = False

        Check_Active.CheckState = CheckState.Checked

        SetIsUpdated(False)

        Rad_Male.Checked = True             ' button list defaults to Male
        ' Two rows and one column: the edit-reversal store starts empty, and NxtRevPilot is reset
        ' to match below.
        ReDim RevPilots(1, 0)               ' prepare to reverse edits in case of loss of changes
        Timer_DropList.Interval = 250       ' timer for dropdown lists

        TxtNameFirst.BackColor = Color.Ivory      'Prepare the colour-coding cues for First name
        TxtNameLast.BackColor = Color.Ivory

        ' Prepare "Extra fields" section

        Panel_ExtraFields.Controls.Add(Panel_AddFields)      ' This panel contains the label and is hidden unless
        With Panel_AddFields                                 ' BOTH fields are hidden - first time only unhides it
            .Location = New Point(4, 26)
            .Width = 200
            .Height = 110
            .BackColor = Color.FromArgb(192, 255, 255)
        End With
        Panel_AddFields.BringToFront()

        Panel_AddFields.Controls.Add(Lab_AddFields1)
        With Lab_AddFields1

            .AutoSize = True
            .Location = New Point(1, 12)
            .ForeColor = Color.FromArgb(84, 96, 168)
            .BackColor = Color.FromArgb(192, 255, 255)
            .Font = FntSansSerif08i
            .Text =
            "Use the Display menu to reveal extra" & vbCrLf _
            & "data entry fields for -" & vbCrLf & vbCrLf _
            & " ●  Pilot's 2nd flying Level and Status" & vbCrLf _
            & " ●  Membership and Chapter/Licence"
            .BringToFront()
            .Refresh()
        End With

        ' Prepare Levels input
        Levels = ""
        For LevCount = 1 To 12
            ' Trim skips slots that hold only spaces. Each level is followed by four spaces, so
            ' levels "A" and "B" give "A    B    ".
            If Trim(LevelShort(LevCount)) > "" Then Levels &= LevelShort(LevCount) & "    "
        Next

        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)  ' Sets the report header title 

        With CtxMenuStrip_Levels.Items
            .Clear()
            .Add("xxx")           ' Create the contextmenu - (dummy entry for context menu here)
        End With

        ' The timer is stopped before its interval is changed, so it cannot tick early at the old
        ' interval.
        Timer_RestartCtxLevels.Stop()   ' Stop the timer to be sure
        Timer_RestartCtxLevels.Interval = 100

        CtxLev2 = False  ' set basic flag
        LevChange = False

        Menu_ActiveReverse.Enabled = False   ' Set main flags that may not be altered by the switch call

        Menu_ClearSelections.Enabled = False

        ToolStrip_FlipActive.Enabled = False

        ToolStrip_FlipWebScoreSheetStatus.Enabled = False

        Lab_ACcopy.Text = "A/c type + Reg'n mark"

        ' DoFlagSettings later sets this column to 38 or 0 according to flag 80; until then it
        ' stays hidden.
        LstV_Reg.Columns(Lgdp).Width = 0      ' Shrink to hide it before the first register 
        ToolStrip_OnlineScoreSheet.Text = "Pilots web score-sheet status - click to Show"

        NxtRevPilot = 0
        PnumSort = False   ' True if sorted
        ClearPilotDetails()
   
        ' This runs after ClearPilotDetails so the enabled state it gives to the membership, level
        ' 2, junior and rookie controls is the final one.
        DoFlagSettings(Sender, e)

        GetMaxPnameLen()  ' Adjust pilot name entry field to match the import data

        Me.Height = GetFormHeight(Name, 585)

        TxtNameFirst.Focus()   ' Initial focus set here


    End Sub

    Private Sub MeDotShown(ByVal Sender As Object, ByVal e As EventArgs)
        SetIsUpdated(False)
    End Sub

    Private Sub DoFlagSettings(ByVal sender As Object, ByVal e As EventArgs)

        ' read flags and amend window width as needed

        Dim mytext As String

        ' Both widths start from the full layout on every call because each hidden section below
        ' subtracts from them; without this reset a second call would shrink the form twice. With
        ' every optional section hidden the result is 1317 - 417 = 900 for the form and 1077 - 417
        ' = 660 for the table.
        FormWidth = 1317                  ' Reset these to avoid accumulating too much shrink/expand
        TableWidth = 1077

        GetxFlags()
        ' Position 28 must hold a digit from 1 to 8. Any other character, including a blank, is
        ' overwritten with "1" and written back at once with PutxFlags, so the rest of the program
        ' never sees an invalid value.
        Select Case Mid(Flags, 28, 1)          ' Is BMAA recording active? - if not enforce it
            Case "1", "2", "3", "4", "5", "6", "7", "8"
            Case Else
                Mid(Flags, 28, 1) = "1"
                PutxFlags()
        End Select

        ' Only "C" selects Chapter. Any other character, including a blank or a short Flags
        ' string, falls through to License.
        If Mid(Flags, 32, 1) = "C" Then   ' Membership details already set for chapter / EAA / club?
            ChapterOrLicense = "Chapter"     ' Flag setting is: C for Chapter / club or L for license
            Rad_Chapter.Checked = True
        Else
            ChapterOrLicense = "License"
            Rad_Licence.Checked = True
        End If
        Lab_ChapterOrLicence.Text = ChapterOrLicense & ":"
        LstV_Reg.Columns(Lchp).Text = ChapterOrLicense

        ' Only "Y" counts as on, here and in the checks below; a blank or any other character
        ' takes the off branch.
        If Mid(Flags, 44, 1) <> "Y" Then     ' Show / hide Pilot number in print
            mytext = "Pilot number excluded from Output - click to include"
            ToolStrip_PilotNum.Text = mytext
            Menu_PilotNo.Text = mytext
            Menu_PilotNo.CheckState = CheckState.Unchecked
        Else
            mytext = "Pilot number included in Output - click to exclude"
            ToolStrip_PilotNum.Text = mytext
            Menu_PilotNo.Text = mytext
            Menu_PilotNo.CheckState = CheckState.Checked
        End If

        If Mid(Flags, 60, 1) <> "Y" Then     ' Include / exclude non-active pilots from print
            mytext = "Non-active pilots excluded from Output - click to change"
            ToolStrip_ActInclude.Text = mytext
            Menu_ActiveOut.Text = mytext
            Menu_ActiveOut.CheckState = CheckState.Unchecked
        Else
            mytext = "Non-active pilots included in Output - click to change"
            ToolStrip_ActInclude.Text = mytext
            Menu_ActiveOut.Text = mytext
            Menu_ActiveOut.CheckState = CheckState.Checked
        End If

        If Mid(Flags, 68, 1) = "Y" Then         ' Show / hide Membership and Chapter details
            LstV_Reg.Columns(Lmem).Width = 64   ' Chapter and Membership column widths to usual value 
            LstV_Reg.Columns(Lchp).Width = 64   ' as the listview doesn't show them when hidden
            mytext = "Membership and Chapter details - click to Hide"
            ToolStrip_ShowMemChap.Text = mytext
            Menu_MemChap.Text = mytext
            Menu_MemChap.CheckState = CheckState.Checked
            Menu_SortMembNum.Enabled = True ' Enable sorting on /off (already showing)
            Menu_SortChapter.Enabled = True
            Lab_Memb.Enabled = True
            Lab_Use.Enabled = True
            Rad_Chapter.Enabled = True
            Rad_Licence.Enabled = True
            Lab_ChapterOrLicence.Enabled = True
            Txt_MemNo.Enabled = True
            Txt_Chapter.Enabled = True
        Else
            LstV_Reg.Columns(Lmem).Width = 0                ' Don't show this column
            LstV_Reg.Columns(Lchp).Width = 0                ' Don't show this one either
            mytext = "Membership and Chapter details - click to Show"
            ToolStrip_ShowMemChap.Text = mytext
            Menu_MemChap.Text = mytext
            Menu_MemChap.CheckState = CheckState.Unchecked
            Menu_SortMembNum.Enabled = False ' Don't enable sorting on this 
            Menu_SortChapter.Enabled = False
            Lab_Memb.Enabled = False
            Lab_Use.Enabled = False
            Rad_Chapter.Enabled = False
            Rad_Licence.Enabled = False
            Lab_ChapterOrLicence.Enabled = False
            Txt_MemNo.Enabled = False
            Txt_Chapter.Enabled = False
            ' This is the combined width of the two hidden columns, 64 + 64, so the table and form
            ' shrink by exactly what was removed.
            TableWidth -= 128 ' Adjust table and form width
            FormWidth -= 128
        End If

        If Mid(Flags, 69, 1) = "Y" Then         ' Show / hide Pilot's second flying level and status
            LstV_Reg.Columns(Lvl2).Width = 63
            LstV_Reg.Columns(Lhc2).Width = 54
            mytext = "Second flying Level and Status - click to Hide"
            ToolStrip_ShowLevel2.Text = mytext
            Menu_Level2.Text = mytext
            Menu_Level2.CheckState = CheckState.Checked
            Menu_SortLevel2.Enabled = True
            Menu_SortStatus2.Enabled = True
            Lab_Lev2.Enabled = True
            Lab_Status2.Enabled = True
            ComboLev2.Enabled = True
            Combo_HC2.Enabled = True
        Else
            LstV_Reg.Columns(Lvl2).Width = 0
            LstV_Reg.Columns(Lhc2).Width = 0
            mytext = "Second flying Level and Status - click to Show"
            ToolStrip_ShowLevel2.Text = mytext
            Menu_Level2.Text = mytext
            Menu_Level2.CheckState = CheckState.Unchecked
            Menu_SortLevel2.Enabled = False
            Menu_SortStatus2.Enabled = False
            Lab_Lev2.Enabled = False
            Lab_Status2.Enabled = False
            ComboLev2.Enabled = False
            Combo_HC2.Enabled = False
            TableWidth -= 116 ' Adjust table and form width
            FormWidth -= 116
        End If

        If Mid(Flags, 70, 1) = "Y" Then        ' Show / hide challenge bid competition ID
            LstV_Reg.Columns(Labc).Width = 47
            mytext = "Pilots ID code № for Judging Sheets - click to Hide"
            ToolStrip_ShowBcNum.Text = mytext
            Menu_ShowBcNum.Text = mytext
            Menu_ShowBcNum.CheckState = CheckState.Checked
            Menu_SortBC.Enabled = True
        Else
            LstV_Reg.Columns(Labc).Width = 0
            mytext = "Pilots ID code № for Judging Sheets - click to Show"
            ToolStrip_ShowBcNum.Text = mytext
            Menu_ShowBcNum.Text = mytext
            Menu_ShowBcNum.CheckState = CheckState.Unchecked
            Menu_SortBC.Enabled = False
            ' This is the same width the column gets when shown, so hiding it gives back exactly
            ' that space.
            TableWidth -= 47 ' Adjust table and form width
            FormWidth -= 47
        End If

        If Mid(Flags, 71, 1) = "Y" Then        ' Initially Highlight on / off ?

            mytext = "Print highlighter on - click to turn off"
            Toolstrip_Highlight.Text = mytext
            Menu_Highlight.Text = mytext
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            mytext = "Print highlighter off - click to turn on"
            Toolstrip_Highlight.Text = mytext
            Menu_Highlight.Text = mytext
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If

        If Mid(Flags, 72, 1) = "Y" Then        ' Initially Flags on / off ?

            mytext = "Pilots team flags on - click to turn off"
            ToolStrip_Flags.Text = mytext
            Menu_Flags.Text = mytext
            Menu_Flags.CheckState = CheckState.Checked
        Else
            mytext = "Pilots team flags off - click to turn on"
            ToolStrip_Flags.Text = mytext
            Menu_Flags.Text = mytext
            Menu_Flags.CheckState = CheckState.Unchecked
        End If

        If Mid(Flags, 80, 1) = "Y" Then        ' Initially web scoresheet ON
            mytext = "Pilots web score-sheet status - click to Hide"

            Menu_OnlineScoreSheet.Text = mytext      ' Web scoresheet intended : set up main menu item
            Menu_OnlineScoreSheet.Checked = True
            ToolStrip_OnlineScoreSheet.Text = mytext         ' Web score-sheet intended, show shorter prompt
            ' Shown width 38; when hidden, the same 38 is taken off the table and form.
            LstV_Reg.Columns(Lgdp).Width = 38
        Else
            LstV_Reg.Columns(Lgdp).Width = 0
            mytext = "Pilots web score-sheet status - click to Show"

            Menu_OnlineScoreSheet.Text = mytext      ' Web scoresheet Not  intended: set up main menu item
            Menu_OnlineScoreSheet.Checked = False
            ToolStrip_OnlineScoreSheet.Text = mytext         ' Web scoresheet Not  intended, show shorter prompt
            TableWidth -= 38
            FormWidth -= 38
        End If

        If Mid(Flags, 98, 1) = "Y" Then ' Show Junior pilot S/L status?
            LstV_Reg.Columns(Ljnr).Width = 44
            mytext = "Junior pilot status - click to hide"
            ToolStrip_ShowJunior.Text = mytext
            Menu_Junior.Text = mytext
            Menu_Junior.CheckState = CheckState.Checked
            Menu_SortJunior.Enabled = True
            ' The Junior check box can be used only while its column is shown.
            Check_Junior.Enabled = True
        Else
            LstV_Reg.Columns(Ljnr).Width = 0
            mytext = "Junior pilot status - click to show"
            ToolStrip_ShowJunior.Text = mytext
            Menu_Junior.Text = mytext
            Menu_Junior.CheckState = CheckState.Unchecked
            Menu_SortJunior.Enabled = False
            TableWidth -= 44 ' Adjust table and form width
            FormWidth -= 44
            Check_Junior.Enabled = False
        End If
        If Mid(Flags, 99, 1) = "Y" Then ' Show Rookie-pilot S/L status?
            LstV_Reg.Columns(Lrok).Width = 44
            mytext = "Rookie pilot status - click to hide"
            ToolStrip_ShowRookie.Text = mytext
            Menu_Rookie.Text = mytext
            Menu_Rookie.CheckState = CheckState.Checked
            Menu_SortRookie.Enabled = True
            ' The Rookie check box can be used only while its column is shown.
            Check_Rookie.Enabled = True
        Else
            LstV_Reg.Columns(Lrok).Width = 0
            mytext = "Rookie pilot status - click to show"
            ToolStrip_ShowRookie.Text = mytext
            Menu_Rookie.Text = mytext
            Menu_Rookie.CheckState = CheckState.Unchecked
            Menu_SortRookie.Enabled = False
            TableWidth -= 44 ' Adjust table and form width
            FormWidth -= 44
            Check_Rookie.Enabled = False
        End If

        ' Setting both the maximum and minimum width to FormWidth fixes the width, so the user can
        ' only drag the height; the height limits are kept as they were.
        MaximumSize = New Size(FormWidth, MaximumSize.Height)  ' We need this to allow the table to 
        MinimumSize = New Size(FormWidth, MinimumSize.Height)  ' expand along with the form
        Me.Width = FormWidth
        ' The table width is set after the form width, once all hidden columns have been
        ' subtracted.
        LstV_Reg.Width = TableWidth                            ' Adjust table width now we know what we have

        ' The hint panel is shown only when both the membership section (flag 68) and the
        ' second-level section (flag 69) are hidden; if either one is shown, the fields it
        ' describes are already visible.
        If Mid(Flags, 68, 1) = "Y" Or Mid(Flags, 69, 1) = "Y" Then
            Panel_AddFields.Visible = False
        Else
            Panel_AddFields.Visible = True
        End If

        SetTheHeaderStripColours(Me)
    End Sub

    Private Sub ClearTheListview()
        If LstV_Reg.Items.Count > 0 Then               ' Clean out any old entries
            ' The loop bound is evaluated once, so the loop runs for the original item count. It
            ' always removes item 0 because the remaining items move up after each removal.
            For ClrCnt = 0 To LstV_Reg.Items.Count - 1
                LstV_Reg.Items.Item(0).Remove()
            Next
        End If
    End Sub

End Class
