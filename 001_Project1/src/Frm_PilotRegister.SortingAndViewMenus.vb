Imports System.Drawing.Printing

Partial Public Class Frm_PilotRegister
    Inherits System.Windows.Forms.Form

    Private Sub SortTheTable()

        ' PnumSort forces pilot number ascending and skips the same-column flip, so repeated calls
        ' never reverse it.
        Dim ModifyHeader As Boolean = PnumSort

        If ModifyHeader = True Then
            SortBy = 0
            LastColSorted = -1
            SortAscend = True
            UpOrDn = " ↑"
            GoTo lines
        End If

        ' Picking the column already sorted reverses direction; any other column keeps the current
        ' direction.
        If SortBy = LastColSorted Then
            FlipSortUpDown()
        End If

        LastColSorted = SortBy

lines:
        ResetColHeaderTexts()           ' must reset everything before assigning new up/down to current sort index column
        ' Appended after the reset so the header carries exactly one arrow.
        LstV_Reg.Columns(SortBy).Text += UpOrDn
        GetxFlags()

        Select Case SortBy

            Case 0   ' pilots number
                ' Position 1 of Flags holds the sort column as one character: 0 to 9, then A to H
                ' for columns 10 to 17.
                Mid(Flags, 1, 1) = "0"                                      ' set sort column number
                Menu_SortPnum.Text += UpOrDn
            Case 1   ' M/F
                Mid(Flags, 1, 1) = "1"                                      ' set sort column number
                Menu_SortMF.Text += UpOrDn
            Case 2   ' pilots Name - does First and then Last swap
                Mid(Flags, 1, 1) = "2"                                      ' set sort column number

                ' Each click on the name column steps Tnum 1, 2, 3, 4, then back to 1: first name
                ' up, first down, last up, last down. This overrides the direction set by the flip
                ' above and replaces the whole header text.
                Select Case Tnum                                            ' tnum toggles between Last and First Name sort

                    Case 0
                        Tnum = 1                                            ' sort on first name
                        UpOrDn = " ↑"                                       ' set direction of sort
                        SortAscend = True
                        LstV_Reg.Columns(SortBy).Text = "Pilots Name - first ↑"

                    Case 1
                        Tnum = 2                                            ' sort on first name
                        UpOrDn = " ↓"
                        SortAscend = False
                        LstV_Reg.Columns(SortBy).Text = "Pilots Name - first ↓"

                    Case 2
                        Tnum = 3                                            ' sort on last name
                        UpOrDn = " ↑"
                        SortAscend = True
                        LstV_Reg.Columns(SortBy).Text = "Pilots Name - last ↑"

                    Case 3
                        Tnum = 4                                            ' sort on last name
                        UpOrDn = " ↓"
                        SortAscend = False
                        LstV_Reg.Columns(SortBy).Text = "Pilots Name - last ↓"

                    Case 4
                        Tnum = 1                                            ' sort on first name  everytime...
                        UpOrDn = " ↑"
                        SortAscend = True
                        LstV_Reg.Columns(SortBy).Text = "Pilots Name - first ↑"

                End Select

            Case 3   ' juniors
                Mid(Flags, 1, 1) = "3"                                      ' set sort column number
                Menu_SortJunior.Text += UpOrDn
            Case 4   ' Rookies
                Mid(Flags, 1, 1) = "4"                                      ' set sort column number
                Menu_SortRookie.Text += UpOrDn
            Case 5   ' Members number
                Mid(Flags, 1, 1) = "5"                                      ' set sort column number
                Menu_SortMembNum.Text += UpOrDn
            Case 6   ' Chapter
                Mid(Flags, 1, 1) = "6"                                      ' set sort column number
                Menu_SortChapter.Text += UpOrDn
            Case 7   ' Aircraft type
                Mid(Flags, 1, 1) = "7"                                      ' set sort column number
                Menu_SortPlaneType.Text += UpOrDn
            Case 8   ' Aircraft Reg
                Mid(Flags, 1, 1) = "8"                                      ' set sort column number
                Menu_SortPlaneReg.Text += UpOrDn
            Case 9   ' L1 category
                Mid(Flags, 1, 1) = "9"                                      ' set sort column number
                Menu_SortLevel1.Text += UpOrDn
            Case 10  ' L1 status
                Mid(Flags, 1, 1) = "A"                                      ' set sort column number
                Menu_SortStatus1.Text += UpOrDn
            Case 11  ' L2 Category
                Mid(Flags, 1, 1) = "B"                                      ' set sort column number
                Menu_SortLevel2.Text += UpOrDn
            Case 12  ' L2 Status
                Mid(Flags, 1, 1) = "C"                                      ' set sort column number
                Menu_SortStatus2.Text += UpOrDn
            Case 13  ' Nationality
                Mid(Flags, 1, 1) = "D"                                      ' set sort column number
                Menu_SortNation.Text += UpOrDn
            Case 14  ' pilot is or isn't included in CI scoring
                Mid(Flags, 1, 1) = "E"                                      ' set sort column number
                Menu_SortActive.Text += UpOrDn
            Case 15  ' BC number and/or Team member numbers
                Mid(Flags, 1, 1) = "F"                                      ' set sort column number
                Menu_SortBC.Text += UpOrDn
            ' Columns 15 and 16 both mark the same menu item.
            Case 16  ' BC number and/or Team member numbers
                Mid(Flags, 1, 1) = "G"                                      ' set sort column number
                Menu_SortBC.Text += UpOrDn
            Case 17  ' multi
                Mid(Flags, 1, 1) = "H"                                      ' set sort column number
                Menu_SortMulti.Text += UpOrDn

        End Select

        ' Written back so the chosen sort column is kept in the saved flags.
        PutxFlags()

        LstV_Reg.BeginUpdate()

        Select Case SortBy

            Case 2

                Select Case Tnum

                    ' Tnum 1 and 2 are the first name states and 3 and 4 the last name states set
                    ' above.
                    Case 0, 1, 2
                        SortBy = 2     ' column to sort
                        LstV_Reg.ListViewItemSorter = New LvSortCol_FirstName()     ' re-sort on pilots name, First Name first version
                    Case Else
                        SortBy = 2      ' column to sort
                        LstV_Reg.ListViewItemSorter = New LvSortCol_LastName()      ' Sort on pilots name Last name first
                End Select

            Case Else
                ' Resetting Tnum makes the next name column click start again at first name
                ' ascending.
                Tnum = 0                ' turns off sort function if other sort options operations are Function call

                LstV_Reg.ListViewItemSorter = New LvSortCol_AllText()

        End Select

        LstV_Reg.EndUpdate()
        LstV_Reg.Refresh()

    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles ToolStripLogo.Click, Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click

        Frm_UserSettings.ShowDialog()
        ' Reloaded after the settings dialog because the registration prefix may have changed
        ' there.
        TxtAircraftReg.Text = CStr(GetX("admin_regprefix"))    ' Set the first aircraft reg box if not already done by the type if ac
        ACtypes_ComboFill()     ' capture name to file update choices since last load or update

        ' Reapplies the display flags after the dialog.
        DoFlagSettings(sender, e)

    End Sub

    Private Sub Menu_ShowMemChap_Click(sender As Object, e As EventArgs) Handles Menu_MemChap.Click, ToolStrip_ShowMemChap.Click
        MembershipChapter()
        DoFlagSettings(sender, e)
    End Sub

    Private Sub Rad_Chapter_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_Chapter.CheckedChanged

        GetxFlags()

        If Rad_Chapter.Checked Then
            ChapterOrLicense = "Chapter"

            ' Position 32 holds C or L; the label and the Lchp column header are both renamed to
            ' match.
            Mid(Flags, 32, 1) = "C"     ' save flag in ctx file

        Else
            ChapterOrLicense = "License"

            Mid(Flags, 32, 1) = "L"     ' save flag in ctx file

        End If

        Lab_ChapterOrLicence.Text = ChapterOrLicense & ":"
        LstV_Reg.Columns(Lchp).Text = ChapterOrLicense  ' sort column header to Chapter or License as selected
        PutxFlags()

    End Sub

    ''' <summary>
    ''' Each display toggle reads the flags, flips one position between Y and N, saves them, then
    ''' calls DoFlagSettings so the columns match the saved state.
    ''' </summary>
    Private Sub Menu_Junior_Click(sender As Object, e As EventArgs) Handles Menu_Junior.Click, ToolStrip_ShowJunior.Click

        GetxFlags()

        ' Only "Y" counts as shown, so any other character at position 98 becomes "Y" on the next
        ' click.
        Select Case Mid(Flags, 98, 1)

            Case "Y"

                Mid(Flags, 98, 1) = "N"

            Case Else

                Mid(Flags, 98, 1) = "Y"

        End Select

        PutxFlags()

        DoFlagSettings(sender, e)

    End Sub

    Private Sub Menu_Rookie_Click(sender As Object, e As EventArgs) Handles Menu_Rookie.Click, ToolStrip_ShowRookie.Click

        GetxFlags()

        ' Same rule as the junior toggle, using position 99.
        Select Case Mid(Flags, 99, 1)

            Case "Y"

                Mid(Flags, 99, 1) = "N"

            Case Else

                Mid(Flags, 99, 1) = "Y"

        End Select

        PutxFlags()
        DoFlagSettings(sender, e)

    End Sub

    Private Sub Menu_Level2_Click(sender As Object, e As EventArgs) Handles Menu_Level2.Click, ToolStrip_ShowLevel2.Click

        GetxFlags()

        ' Any value other than "Y" is treated as off and becomes "Y".
        If Mid(Flags, 69, 1) = "Y" Then
            Mid(Flags, 69, 1) = "N"
        Else
            Mid(Flags, 69, 1) = "Y"
        End If

        PutxFlags()

        DoFlagSettings(sender, e)

    End Sub

    Private Sub Menu_ShowBcNum_Click(sender As Object, e As EventArgs) Handles Menu_ShowBcNum.Click, ToolStrip_ShowBcNum.Click

        GetxFlags()

        If Mid(Flags, 70, 1) = "Y" Then
            Mid(Flags, 70, 1) = "N"
        Else
            Mid(Flags, 70, 1) = "Y"
        End If

        PutxFlags()

        DoFlagSettings(sender, e)

    End Sub

    Private Sub Menu_OnlineScoreSheet_Click(sender As Object, e As EventArgs) Handles Menu_OnlineScoreSheet.Click, ToolStrip_OnlineScoreSheet.Click

        GetxFlags()

        If Mid(Flags, 80, 1) = "Y" Then
            Mid(Flags, 80, 1) = "N"
        Else
            Mid(Flags, 80, 1) = "Y"
        End If

        PutxFlags()

        DoFlagSettings(sender, e)

    End Sub

    Private Sub ToolStripMenuItemFlipActive_Click(sender As Object, e As EventArgs) Handles ToolStrip_FlipActive.Click, Menu_ActiveReverse.Click '  sub to toolstrip stuff

        Dim n As Integer

        ' Nothing to flip without a selection, and the updated state is not set either.
        If LstV_Reg.SelectedItems.Count = 0 Then Exit Sub

        For n = 0 To LstV_Reg.Items.Count - 1                  'start at first item
            If LstV_Reg.Items(n).Selected = True Then
                ' Only the exact text "Yes" counts as active; anything else, including blank,
                ' becomes "Yes".
                If LstV_Reg.Items(n).SubItems(Lact).Text = "Yes" Then
                    LstV_Reg.Items(n).SubItems(Lact).Text = "No"
                Else
                    LstV_Reg.Items(n).SubItems(Lact).Text = "Yes"
                End If
                ' The colour marks rows changed since the last save.
                LstV_Reg.Items(n).BackColor = Color.MistyRose
            End If
        Next

        ' Marks the register as changed so the edits are kept.
        SetIsUpdated(True)

    End Sub

    Private Sub Menu_RevOnlineScoreSheetStatus_Click(sender As Object, e As EventArgs) Handles ToolStrip_FlipWebScoreSheetStatus.Click

        Dim n As Integer

        If LstV_Reg.SelectedItems.Count = 0 Then Exit Sub

        For n = 0 To LstV_Reg.Items.Count - 1                  'start at first item
            If LstV_Reg.Items(n).Selected = True Then
                If LstV_Reg.Items(n).Selected = True Then
                    ' Only lowercase "y" counts as set; the cleared value is uppercase "N", and
                    ' any other text becomes "y".
                    If LstV_Reg.Items(n).SubItems(Lgdp).Text = "y" Then
                        LstV_Reg.Items(n).SubItems(Lgdp).Text = "N"
                    Else
                        LstV_Reg.Items(n).SubItems(Lgdp).Text = "y"
                    End If

                End If

                LstV_Reg.Items(n).BackColor = Color.MistyRose
            End If
        Next

        SetIsUpdated(True)

    End Sub

    Private Sub HelpSystem_Click(sender As Object, e As EventArgs) Handles HelpSystemToolStripMenuItem.Click, Menu_Info.Click
        ShowHelpPage(Name.ToString)
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPageSizeAndMargins.Click, Menu_Margins.Click
        ' Uses the same page setup as the main form, so changes made from either place affect
        ' both.
        Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs)      ' Settings can be varied from the main form or from here too.
    End Sub

    Private Sub ToolStripMenuItemPilotNum_Click(sender As Object, e As EventArgs) Handles ToolStrip_PilotNum.Click, Menu_PilotNo.Click

        GetxFlags()

        If Mid(Flags, 44, 1) = "Y" Then
            Mid(Flags, 44, 1) = "N"
        Else
            Mid(Flags, 44, 1) = "Y"
        End If

        PutxFlags()

        DoFlagSettings(sender, e)

    End Sub

    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles Toolstrip_Highlight.Click, Menu_Highlight.Click
        ' Column display is refreshed straight after the highlighter changes.
        Highlighter_Setting()                            'This turns the highlighter on or off
        DoFlagSettings(sender, e)
    End Sub

    Private Sub ToolStripMenuItemActInclude_Click(sender As Object, e As EventArgs) Handles ToolStrip_ActInclude.Click, Menu_ActiveOut.Click
        GetxFlags()

        If Mid(Flags, 60, 1) = "Y" Then
            Mid(Flags, 60, 1) = "N"
        Else
            Mid(Flags, 60, 1) = "Y"
        End If

        PutxFlags()

        DoFlagSettings(sender, e)

    End Sub

    Private Sub ToolStrip_ScoreAdjustment_Click(sender As Object, e As EventArgs) Handles ToolStrip_ScoreAdjustment.Click
        ScoreFactors_Show(Me)
    End Sub

    Private Sub CalcTotalPrintWidth()

        Dim n As Integer

        ' Every optional width is zeroed first so a column switched off since the last call drops
        ' out of the total instead of keeping its old width.
        PfstCol = 0
        BCnumCol = 0
        TeamWCol = 0
        MemNumCol = 0
        MemRegCol = 0
        JnrCol = 0
        RkyCol = 0
        IdCol = 0
        Level2Col = 0
        Status2Col = 0

        GetxFlags()

        If Mid(Flags, 44, 1) = "Y" Then
            PfstCol = 35
        End If

        If Mid(Flags, 68, 1) = "Y" Then
            MemNumCol = 70
            MemRegCol = 85
        End If

        If Mid(Flags, 69, 1) = "Y" Then
            Level2Col = 60
            Status2Col = 60
        End If

        If Mid(Flags, 70, 1) = "Y" Then
            BCnumCol = 40
        End If

        If Mid(Flags, 80, 1) = "Y" Then
            IdCol = 25
        End If

        If Mid(Flags, 98, 1) = "Y" Then
            JnrCol = 33
        End If

        If Mid(Flags, 99, 1) = "Y" Then
            RkyCol = 33
        End If

        ' Reads subitem 11 of every row, so each item must carry at least twelve subitems. One
        ' non-blank row is enough to reserve the team column, hence the early exit.
        For n = 0 To LstV_Reg.Items.Count - 1
            If Trim(LstV_Reg.Items(n).SubItems(11).Text) > "" Then      ' If there is content in this colum it is because a team member exists for a BC.
                TeamWCol = 50
                Exit For
            End If
        Next

        ' Example: with MxPlen 150 the fixed columns give 335 + 150 = 485; adding MultiCol 38 and
        ' the pilot number column 35 gives 558 before any other optional column.
        PxtrWidth = AlwaysColsWidth + PfstCol + MemNumCol + MemRegCol + JnrCol + RkyCol + MultiCol + IdCol + Level2Col + Status2Col + BCnumCol + TeamWCol

        If Mid(Flags, 72, 1) = "Y" Then
            PxtrWidth += 10
        End If

        ' A width equal to PrintMaxWidth already switches to landscape, and OK is only set in the
        ' portrait branch.
        If PxtrWidth >= PrintMaxWidth Then
            SetLandscape(PrintDocument1)
        Else
            SetPortrait(PrintDocument1)
            OK = True
        End If

    End Sub

    ''' <summary>
    ''' Must run before CalcTotalPrintWidth, which adds AlwaysColsWidth and MultiCol but never sets
    ''' them. IdCol set here is overwritten there by the flag 80 check.
    ''' </summary>
    Private Sub SetPrintColWidths()     ' sets the sizes of some of the column widths

        MfCol = 25
        ACtypCol = 110
        ACregCol = 85
        MultiCol = 38
        IdCol = 25

        ActvCol = 55
        Status1Col = 60

        ' 25 + 110 + 85 + 55 + 60 = 335 fixed, plus MxPlen for the name column.
        AlwaysColsWidth = MfCol + MxPlen + ACtypCol + ACregCol + ActvCol + Status1Col
    End Sub

End Class
