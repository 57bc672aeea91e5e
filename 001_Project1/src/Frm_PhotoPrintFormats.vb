Imports System
Imports System.Drawing
Imports System.Windows.Forms.KeyEventArgs
Imports System.Drawing.Drawing2D
Imports System.Drawing.Image
Imports System.Drawing.Rectangle
Imports System.IO
Imports System.Drawing.Graphics
Imports System.Drawing.Printing
Imports System.Drawing.Point
Imports System.Drawing.Pen
Imports System.Drawing.Font
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Type
Imports System.Windows.Forms.ProgressBar
Imports System.String
Imports System.Runtime.CompilerServices

Public Class Frm_PhotoPrintFormats

    Friend Itm As Int32
    ''' <summary>
    ''' Index of the last TxStore3 row placed on a page. 0 means none yet, since row 0 is the
    ''' header.
    ''' </summary>
    Friend PrintItem As Int32
    ''' <summary>
    ''' True while the pointer is inside OutputList, as measured by CheckMousePos.
    ''' </summary>
    Friend Olist As Boolean

    Private Sub Frm_PhotoPrintFormats_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LocateForm(Me, Xloc, 70, Yloc, 35)
        LoadCtxFile()

        ' Figure out the report title
        RepNameDef = "Pilots and Officials Photographs"
        RepNameUsr = GetX("admin_txtphotos")
        ' An empty stored title falls back to the default text.
        If RepNameUsr = "" Then RepNameUsr = RepNameDef

        ReDim TxStore1(1, 1), TxStore2(1, 1)

        UpOrDn = ""
        SortAscend = True

        'Look at the memory flags and set the form settings
        DoFlagSettings()

        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)

        ' Output stays disabled until a row is selected.
        SaveOn_OutputOff(Nothing, Btn_Output)
        Menu_Preview.Enabled = False
        Menu_Print.Enabled = False
        Menu_PrintDialog.Enabled = False
        Menu_WebPage.Enabled = False
        Lab_NoPhotos.Visible = False

        Timer_DropList.Interval = 250


    End Sub

    Private Sub DoFlagSettings()

        GetxFlags()

        ' set the form variables
        If Mid(Flags, 21, 1) = "Y" Then Chk_ShowWithdrawn.Checked = True Else Chk_ShowWithdrawn.Checked = False
        If Mid(Flags, 24, 1) = "Y" Then Chk_AllReqd.Checked = True Else Chk_AllReqd.Checked = False
        ' Anything other than "1" at position 25 selects 20 per page, and the radio handler writes
        ' "2" for that.
        If Mid(Flags, 25, 1) = "1" Then Rad_1pp.Checked = True Else Rad_20pp.Checked = True
        If Mid(Flags, 33, 1) = "Y" Then Chk_PilotsFirst.Checked = True Else Chk_PilotsFirst.Checked = False
        If Mid(Flags, 52, 1) = "Y" Then Chk_PilotNumber.Checked = True Else Chk_PilotNumber.Checked = False

        ' Position 26 holds the sort order 1 to 4. A blank or non-digit reads as 0 and falls back
        ' to 2, first name. Digits 5 to 9 leave the radio buttons as they were.
        Dim SortOrder As Int32 = CInt(Val(Mid(Flags, 26, 1)))
        If SortOrder = 0 Then SortOrder = 2
        Select Case SortOrder
            Case 1 : Opt_PsortPnum.Checked = True
            Case 2 : Opt_PsortFname.Checked = True
            Case 3 : Opt_PsortSname.Checked = True
            Case 4 : Opt_PsortTeam.Checked = True
        End Select

        If Mid(Flags, 72, 1) = "Y" Then
            ToolStrip_Flags.Text = "Team flags on - click to turn off"
            Menu_Flags.Text = "Team flags on - click to turn off"
            Menu_Flags.CheckState = CheckState.Checked
        Else
            ToolStrip_Flags.Text = "Team flags off - click to turn on"
            Menu_Flags.Text = "Team flags off - click to turn on"
            Menu_Flags.CheckState = CheckState.Unchecked
        End If

        '  Set the header strip colours from the .ctx file 
        SetTheHeaderStripColours(Me)

    End Sub

    ' ----- Manually sort the list when the form is first shown -----
    Private Sub SortWhenLoaded(sender As Object, e As EventArgs) Handles Me.Shown
        RebuildTheListView()
    End Sub

    Private Sub LstV_Names_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_WithPhoto.SelectedIndexChanged

        If LstV_WithPhoto.SelectedItems.Count > 0 Then
            OutputOn_SaveOff(Nothing, Btn_Output)
            Menu_Preview.Enabled = True
            Menu_Print.Enabled = True
            Menu_PrintDialog.Enabled = True
            Menu_WebPage.Enabled = True
        Else
            SaveOn_OutputOff(Nothing, Btn_Output)
            Menu_Preview.Enabled = False
            Menu_Print.Enabled = False
            Menu_PrintDialog.Enabled = False
            Menu_WebPage.Enabled = False
        End If

    End Sub

    Private Sub KillDuplicates1(tm1 As String, StPs As Int32)
        ' Clear the first entry in TxStore2 that matches tm1
        Dim I As Int32

        ' Only the first match in rows 1 to StPs is cleared, and row 0 is never checked.
        For I = 1 To StPs
            If TxStore2(0, I) = tm1 Then
                TxStore2(0, I) = ""
                Exit For
            End If
        Next I

    End Sub

    Private Sub KillDuplicates2(n As Int32)
        ' Compare the data in the n'th item of the TxStore1 array with all the items down
        ' the array. If there are any later items that have identical data, clear that second item,
        ' leaving "empty" holes in the array.

        Dim y As String
        Dim x As Int32

        ' y is read once, so after the Chief Judge case clears row n the scan goes on, and later
        ' non-Chief Judge copies are still cleared. An empty first column is skipped, so holes are
        ' never matched.
        y = TxStore1(0, n)
        If y > "" Then
            ' The scan runs to a fixed index of 250, so TxStore1 needs an upper bound of at least
            ' 250 in its second dimension.
            For x = n + 1 To 250
                If y = TxStore1(0, x) Then
                    If TxStore1(3, x) = "Chief Judge" Then
                        '  Ah - the display shows the Chief Judge as 'the duplicate'
                        '  so lose that data alias - not this later copy!
                        TxStore1(0, n) = ""
                        TxStore1(1, n) = ""
                        TxStore1(2, n) = ""
                        TxStore1(3, n) = ""
                    Else
                        TxStore1(0, x) = ""
                        TxStore1(1, x) = ""
                        TxStore1(2, x) = ""
                        TxStore1(3, x) = ""
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' These handlers use Click rather than CheckedChanged, so setting Checked in DoFlagSettings
    ''' does not write the flags back. Each one changes a single position between GetxFlags and
    ''' PutxFlags.
    ''' </summary>
    Private Sub Chk_PilotNumber_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_PilotNumber.Click
        GetxFlags()
        If Chk_PilotNumber.CheckState = CheckState.Checked Then
            Mid(Flags, 52, 1) = "Y"
        Else
            Mid(Flags, 52, 1) = "N"
        End If
        PutxFlags()
    End Sub

    Private Sub Chk_ShowWithdrawn_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_ShowWithdrawn.Click
        GetxFlags()
        If Chk_ShowWithdrawn.CheckState = CheckState.Checked Then
            Mid(Flags, 21, 1) = "Y"
        Else
            Mid(Flags, 21, 1) = "N"
        End If
        PutxFlags()
        RebuildTheListView()
    End Sub

    Private Sub Chk_AllReqd_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_AllReqd.Click
        GetxFlags()
        If Chk_AllReqd.Checked Then
            Mid(Flags, 24, 1) = "Y"
        Else
            Mid(Flags, 24, 1) = "N"
        End If
        PutxFlags()
        RebuildTheListView()
    End Sub

    Private Sub Chk_PilotsFirst_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_PilotsFirst.Click
        GetxFlags()
        If Chk_PilotsFirst.CheckState = CheckState.Checked Then
            Mid(Flags, 33, 1) = "Y"
        Else
            Mid(Flags, 33, 1) = "N"
        End If
        PutxFlags()
        RebuildTheListView()
    End Sub

    Private Sub RadioButtonChanges(sender As Object, e As EventArgs) Handles Opt_PsortFname.Click,
            Opt_PsortSname.Click, Opt_PsortTeam.Click, Opt_PsortPnum.Click

        GetxFlags()

        Select Case DirectCast(sender, RadioButton).Name
            Case "Opt_PsortPnum"
                If Opt_PsortPnum.Checked Then Mid(Flags, 26, 1) = "1"
            Case "Opt_PsortFname"
                If Opt_PsortFname.Checked Then Mid(Flags, 26, 1) = "2"
            Case "Opt_PsortSname"
                If Opt_PsortSname.Checked Then Mid(Flags, 26, 1) = "3"
            Case "Opt_PsortTeam"
                If Opt_PsortTeam.Checked Then Mid(Flags, 26, 1) = "4"
        End Select

        PutxFlags()
        ' Assigning a new sorter makes the ListView sort again straight away, after the flags have
        ' been stored.
        LstV_WithPhoto.ListViewItemSorter = New SortTheListView

    End Sub

    Private Sub RebuildTheListView()

        Dim LstVLineParams As ListViewItem
        Dim Itms As Int32

        ' TxStore3 is read below in the list layout, with columns 0 to 3 matching the Names, №,
        ' Team and Position columns. GetPersonData must therefore run first, because
        ' BuildReportData leaves the print layout in it.
        GetPersonData(LstV_WithPhoto.Name)

        'set the flag to prevent the 'SelectedIndexChanged' event doing anything
        LstV_DoNothing = True

        If LstV_WithPhoto.Items.Count > 0 Then
            For Itms = 0 To LstV_WithPhoto.Items.Count - 1
                ' Index 0 is removed on each pass because the remaining items shift down after
                ' every Remove.
                LstV_WithPhoto.Items.Item(0).Remove()
            Next
        End If

        If UBound(TxStore3, 2) >= 0 Then

            ' A first row still Nothing counts as no data. The list stays empty and Lab_NoPhotos
            ' is shown.
            If TxStore3(0, 0) IsNot Nothing Then

                Lab_Working.Visible = True
                ' Refresh paints the label now, before the loop holds up the UI thread.
                Lab_Working.Refresh()

                LstV_WithPhoto.Refresh()

                ' The withdrawn test looks for "withdrawn" in the position column and is
                ' case-sensitive.
                For Itms = 0 To UBound(TxStore3, 2)

                    ' If not showing the names of those that have withdrawn, then skip processing those
                    If Mid(Flags, 21, 1) <> "Y" And TxStore3(3, Itms).Contains("withdrawn") Then Continue For

                    LstVLineParams = LstV_WithPhoto.Items.Add(TxStore3(0, Itms))
                    LstVLineParams.SubItems.Add(TxStore3(1, Itms))
                    LstVLineParams.SubItems.Add(TxStore3(2, Itms))
                    LstVLineParams.SubItems.Add(TxStore3(3, Itms))

                Next

                LstV_DoNothing = False
                Lab_Working.Visible = False
                Lab_Working.Refresh()

                LstV_WithPhoto.ListViewItemSorter = New SortTheListView

            End If

        Else

            Lab_Working.Visible = False

        End If

        If LstV_WithPhoto.Items.Count > 0 Then Lab_NoPhotos.Visible = False Else Lab_NoPhotos.Visible = True

    End Sub

    Private Sub Btn_SelectAll_Click(sender As Object, e As EventArgs) Handles Btn_SelectAll.Click
        Dim X As Int32

        ' Select all the listed items
        For X = 0 To LstV_WithPhoto.Items.Count - 1
            LstV_WithPhoto.Items(X).Selected = True
        Next

        LstV_WithPhoto.Refresh()

    End Sub

    Private Sub Btn_ClearAll_Click(sender As Object, e As EventArgs) Handles Btn_ClearAll.Click
        Dim X As Int32

        ' De-select all the listed items
        For X = 0 To LstV_WithPhoto.Items.Count - 1
            LstV_WithPhoto.Items(X).Selected = False
        Next

        LstV_WithPhoto.Refresh()

    End Sub

    Private Sub Rad_1pp_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_1pp.Click, Rad_20pp.Click
        GetxFlags()
        If Rad_1pp.Checked Then
            Mid(Flags, 25, 1) = "1"
        Else
            Mid(Flags, 25, 1) = "2"
        End If
        PutxFlags()
    End Sub

    ''' <summary>
    ''' Setting Checked from code does not raise the Click handled above. A picture click therefore
    ''' changes the layout used by the next output without storing position 25.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Rad_1pp.Checked = True
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Rad_20pp.Checked = True
    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim SB As String = HandleKeyDownResponse(sender, e)
        Select Case SB
            Case "Preview"
                Output_Preview_Click(sender, e)
            Case "Print"
                Output_Print_Click(sender, e)
            Case "Dialog"
                ' Passing the string "dialog" as sender steers Output_Print_Click onto its
                ' print-dialog path.
                Output_Print_Click("dialog", e)
            Case "Help!"
                ShowHelpPage(Me.Name.ToString)
        End Select

    End Sub

    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove

        If Not OutputList.Visible Then
            OutputList.Show(Btn_Output, 0, 0)
            ' The handler is added only when the list is not yet visible and is removed in
            ' HideOutputList, so it is never attached twice.
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        ' The timer re-checks the pointer every 250 ms and keeps the list open only while the
        ' pointer is over it.
        Timer_DropList.Start()
    End Sub

    Private Sub HideOutputList(sender As Object, e As EventArgs)
        ' While the pointer is still inside the list, MouseLeave does not hide it.
        If Olist Then Exit Sub
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
    End Sub

    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        Call CheckMousePos()
        If OutputList.Visible And Olist Then Exit Sub
        Timer_DropList.Stop()
        Call HideOutputList(sender, e)
    End Sub

    Private Sub CheckMousePos()
        If OutputList.Visible Then
            ' MousePosition and the bounds of the shown strip are both in screen coordinates.
            If OutputList.Bounds.Contains(MousePosition) Then Olist = True Else Olist = False
        End If
    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Me.Close()
    End Sub

    Private Sub Menu_Flags_Click(sender As Object, e As EventArgs) Handles Menu_Flags.Click, ToolStrip_Flags.Click
        NatFlag_OnOrOff()
        DoFlagSettings()
    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles Menu_Logo.Click, ToolStrip_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub HelpSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpSystemToolStripMenuItem.Click, Menu_Info.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPageSizeAndMarginsToolStripMenuItem.Click, Menu_Margins.Click
        Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs)
    End Sub

    Private Sub Output_HTMLfile_Click(sender As Object, e As EventArgs) Handles Output_HTMLfile.Click, Menu_WebPage.Click, ToolStrip_WebPage.Click
        ' The web page should be six images wide - just a wee bit wide but easy to select on a smartphone screen
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_WebPhotosReport.ShowDialog()
    End Sub

    Private Sub GetAeroplaneDetails()
        ' Now extract the aircraft type and registration the Pilot is flying
        ReDim TxStore2(1, 10)
        Dim I As Integer = 1
        Dim TmpStr1, TmpStr2 As String

        Do
            TmpStr2 = "pilot" & CStr(I).PadLeft(3, "0") & "_"
            TmpStr1 = GetX(TmpStr2 & "active")
            If TmpStr1 > "" Then
                ' The array grows ten rows at a time: reaching I = 11 with bound 10 resizes it to
                ' 20.
                If I > UBound(TxStore2, 2) Then ReDim Preserve TxStore2(1, I + 9)
                TxStore2(0, I) = GetX(TmpStr2 & "actype")
                TxStore2(1, I) = GetX(TmpStr2 & "acreg")
            Else
                Exit Do
            End If
            I += 1
        Loop

    End Sub

    Sub BuildReportData()

        Dim LstVItem, PilotNum, StPs As Int32
        Dim TStr1, TStr2 As String

        StPs = 0

        ' TxStore3 is reused here with a print layout. Row 0 holds the event name, the date range
        ' and the page mode ("1" or "20") in column 2. Rows 1 upward hold one selected person
        ' each: number, name (after the list's 3-character photo mark, "●  " or "□  "), aircraft or
        ' position, short team, long team.
        ReDim TxStore3(4, 10)

        TxStore3(0, 0) = NameEvent
        TxStore3(1, 0) = NameDateRange
        GetAeroplaneDetails()

        If Rad_1pp.Checked Then TxStore3(2, 0) = "1" Else TxStore3(2, 0) = "20"

        ' For each line in the output, find out the pilot's aircraft, if any
        For LstVItem = 1 To LstV_WithPhoto.Items.Count
            If LstV_WithPhoto.Items(LstVItem - 1).Selected Then
                'OK, this one is wanted - save the relevant data
                StPs += 1
                If StPs > UBound(TxStore3, 2) Then ReDim Preserve TxStore3(4, StPs + 9)
                ' Item 0 is the Pilot number
                TxStore3(0, StPs) = LstV_WithPhoto.Items(LstVItem - 1).SubItems(1).Text
                ' Item 1 is the Pilot's name
                TxStore3(1, StPs) = LstV_WithPhoto.Items(LstVItem - 1).Text

                ' Item 2 is the pilot's aircraft type and registration
                If LstV_WithPhoto.Items(LstVItem - 1).SubItems(1).Text <> "C" Then
                    ' Val turns the № text into the TxStore2 row filled by GetAeroplaneDetails, so
                    ' the number must not exceed the last active pilot read there. Rows numbered
                    ' "C" take the Position column instead.
                    PilotNum = Val(LstV_WithPhoto.Items(LstVItem - 1).SubItems(1).Text)
                    TxStore3(2, StPs) = TxStore2(0, PilotNum) & " " & TxStore2(1, PilotNum)
                Else
                    TxStore3(2, StPs) = LstV_WithPhoto.Items(LstVItem - 1).SubItems(3).Text
                End If

                TStr1 = LstV_WithPhoto.Items(LstVItem - 1).SubItems(2).Text
                ' Item 3 is the pilot's team name
                TxStore3(3, StPs) = TStr1
                ' Item 4 is the pilot's long team name
                TStr2 = TeamSh2Long(TStr1)
                If TStr2 = "(not found...)" Then TStr2 = ""
                TxStore3(4, StPs) = TStr2
            End If
        Next

        ' Trimming to StPs makes UBound(TxStore3, 2) equal the number of selected people, which
        ' PrintDocument1_Print uses as its end test. With nothing selected the bound is 0, and the
        ' first page ends at once.
        ReDim Preserve TxStore3(4, StPs) 'Remove the array elements not needed - to save time

    End Sub

    Private Sub PrintDocument1_Print(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim FirstLoop As Boolean = True
        Dim Nme, Pos As String
        Dim TmpVal As Int32

        If LstV_WithPhoto.Items.Count = 0 Then Exit Sub

        Dim LastItem As Boolean = False

' Pages outside PrintFirstPage to PrintLastPage are laid out with Ptf False, so nothing is drawn.
' Control then jumps back here for the next page instead of returning to the print system. Only a
' drawn page with a wanted page after it returns with HasMorePages True. PrintItem still advances
' on a skipped page, so page N always holds the rows of page N.
brk:
        ' ----------------------------------------------------------------------------
        '  Page set up
        ' ----------------------------------------------------------------------------
        Ptf = False
        If PageCount >= PrintFirstPage Then
            If PageCount <= PrintLastPage Then
                Ptf = True
            Else
                Ptf = False
            End If
        Else
            Ptf = False
        End If
        If Ptf Then Call Page_Logo(sender, e)

        ' ----------------------------------------------------------------------------
        'set up the general print data
        ' ----------------------------------------------------------------------------
        Dim Spacing As Int32 = 220          'vertical spacing for all output
        Dim WidthPhotoBox As Int32 = 175    'distance across to the photo
        Dim Xadd As Int32                   'allow space if a photo on this page is too small
        Yadd = 0
        Xadd = 0
        Dim PsAdd As Int32                  'any extra print position if a flag image shown
        Dim Strg As String

        ' ----------------------------------------------------------------------------
        'get data for a page with just one photo - it may belong to someone or be a general photo
        ' ----------------------------------------------------------------------------
        If TxStore3(2, 0) = "1" Then
            ' Rows whose name starts with "□" get no page of their own.
            Do
                PrintItem += 1
                ' PrintItem starts at 0, the header row, and is advanced before use, so the first
                ' person printed is row 1. Past the last row the handler returns before any footer
                ' is drawn.
                If PrintItem >= UBound(TxStore3, 2) + 1 Then
                    e.HasMorePages = False
                    Exit Sub
                End If
            Loop While TxStore3(1, PrintItem).StartsWith("□")

            'Set up the space required for the photo detail and box
            Dim Space As Int32 = 150

            ' On the final row with a photo LastItem is set, so the copy logic below runs after this
            ' page's footer.
            LastItem = True
            For i As Int32 = PrintItem + 1 To UBound(TxStore3, 2)
                If Not TxStore3(1, i).StartsWith("□") Then LastItem = False
            Next
            Yadd += 100
            PsAdd = 0

            Nme = Mid(TxStore3(1, PrintItem), 4)
            Pos = Strings.Trim(TxStore3(3, PrintItem))
            Dim TmpStr As String
            TmpStr = TxStore3(2, PrintItem)
            ' See if we should have a flag by the name, and if so, get the flag.
            If Pos > "" And Mid(Flags, 72, 1) = "Y" Then
                TmpVal = Array.IndexOf(Flag_TLA, Pos)
                ' IndexOf gives -1 for an unknown team, and the > 0 test also passes over entry 0
                ' of Flag_TLA, so neither gets a flag. A missing flag file is caught below and
                ' leaves PsAdd at 0, so the text is not indented.
                If TmpVal > 0 Then
                    Try
                        Dim oImage As Image = Image.FromFile(DirAppc & "/flags/" _
                            & Flag_Name(TmpVal) & Flag_TLA(TmpVal) & "48.png")
                        ' With flag position 9 set, officials in these roles get the FAI official
                        ' image instead of the team flag. The 20-per-page layout does not include
                        ' Jury Member.
                        If Mid(Flags, 9, 1) = "Y" Then 'This event has been flagged as a FAI
                            If TmpStr = "Contest Judge" Or TmpStr = "Chief Judge" Or TmpStr = "Jury Member" Then
                                oImage = Image.FromFile(DirAppc & "/flags/" & "FAI OfficialFAI48.png")
                            End If
                        End If
                        Dim oRectangle As New Rectangle(PmrgL + Space + 2,
                            PmrgT + Yadd - 1, 48, 48)
                        If Ptf Then e.Graphics.DrawImage(oImage, oRectangle)
                        ' 52 is the 48-wide flag plus a 4-unit gap. The name and role lines shift
                        ' right by it, while the event and date lines do not.
                        PsAdd = 52
                    Catch ex As Exception
                        'Not got that image available - no problem!
                    End Try
                End If
            End If

            ' A "(not found...)" result from TeamSh2Long is kept off the page.
            If Pos > "" Then Pos = TeamSh2Long(Pos)

            If Pos > "" And Pos <> "(not found...)" Then
                Nme &= " - " & Pos
            End If

            If Ptf Then
                e.Graphics.DrawString(Nme, FntArial_14B, Brushes.Black, PmrgL + Space +
                  PsAdd, PmrgT + Yadd)
                Yadd += 24
            End If

            '   Add the pilot number for non-Officials
            If Strings.Trim(TxStore3(0, PrintItem)) <> "C" And Strings.Trim(TxStore3(0, PrintItem)) <> "-" Then
                Nme = "Pilot "
                If Chk_PilotNumber.Checked Then Nme &= TxStore3(0, PrintItem)
                Nme &= " - "
            Else
                Nme = ""
            End If

            Nme &= TmpStr

            If Ptf And Nme > "" Then
                e.Graphics.DrawString(Nme, FntArial_12B, Brushes.Black, PmrgL + Space +
                  PsAdd, PmrgT + Yadd)
                Yadd += 25
            End If
            If Ptf Then e.Graphics.DrawString(NameEvent, FntArial_12B, Brushes.Black, PmrgL + Space, PmrgT +
              Yadd)
            Yadd += 23

            If Ptf Then e.Graphics.DrawString(NameDateRange, FntArial_12R, Brushes.Black, PmrgL + Space, PmrgT +
                           Yadd)
            Yadd += 30

            'draw the bounding box
            If Ptf Then e.Graphics.DrawRectangle(Pens.Black, PmrgL + Space, PmrgT + Yadd, 402, 566)

            Strg = Mid(TxStore3(1, PrintItem), 4)
            FixBadChrs(Strg, False, False, False)
            Dim oImage1 As Image = Image.FromFile(DirPhot & "/" & Strg & ".jpg")
            ' The photo sits 3 units inside the 402 x 566 box on every side: 3 + 396 + 3 = 402 and
            ' 3 + 560 + 3 = 566. Printer graphics default to hundredths of an inch, so the photo
            ' is about 3.96 by 5.6 inches.
            Dim oRectangle1 As New Rectangle(PmrgL + Space + 3,
                        PmrgT + Yadd + 3, 396, 560)
            If Ptf Then e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
            If Ptf Then e.Graphics.DrawImage(oImage1, oRectangle1)
            ' Yadd starts this page at 100 and reaches 202 at the box top when every text line is
            ' drawn (100 + 24 + 25 + 23 + 30). The 575 step clears the 566-high box.
            Yadd += 575

        Else
            ' ----------------------------------------------------------------------------
            'Data for a page with many small photos
            ' ----------------------------------------------------------------------------

            'Set up the space required for the photo detail and box
            Dim Space As Int32 = 145

            If Ptf Then e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL - 1, PmrgT)
            Yadd += 24
            If Ptf Then e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black,
               PmrgL - 1, PmrgT + Yadd)
            Yadd += 25
            If Ptf Then e.Graphics.DrawString(NameClub & " - " & NameDateRange, FntArial_08R, Brushes.Black, PmrgL,
                        PmrgT + Yadd)
            Yadd += 30

            If Ptf Then
                For row As Int32 = 1 To 4       'four rows of five photos per page
                    For col As Int32 = 1 To 5   'five 'columns' of photos
                        PrintItem += 1
                        If PrintItem >= UBound(TxStore3, 2) + 1 Then
                            e.HasMorePages = False
                            Exit Sub
                        End If

                        Pos = ""
                        Nme = Mid(TxStore3(1, PrintItem), 4)
                        FixBadChrs(Nme, False, False, False)
                        PsAdd = 0

                        'Display the photo
                        Try
                            ' A photo that fails to load shows a message for that person, and the
                            ' captions are still drawn.
                            Dim oImage As Image = Image.FromFile(DirPhot & "/" & Nme & ".jpg")
                            Dim oRectangle As New Rectangle(PmrgL + 2 + (col - 1) * Space,
                                          PmrgT + Yadd + (row - 1) * Spacing, 120, 170)
                            e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
                            e.Graphics.DrawImage(oImage, oRectangle)
                            e.Graphics.DrawRectangle(Pens.Black, PmrgL + 2 + (col - 1) * Space,
                                         PmrgT + Yadd + (row - 1) * Spacing, 120, 170)
                        Catch ex As Exception
                            If Nme.Contains("~") Then
                                Msg_Text = "Filename problem ..."
                                Msg_Text &= "¦Ooops - DRARATIA can't open the photo-file '" & Nme & ".jpg'"
                                Msg_Text &= "¦The '~' indicates that this person's name may contain an " & _
                                    "unacceptable character."
                                Msg_BtnTxt = "O"
                                Msg_BtnDlg = "Y"
                                Msg_Type = "I"
                                ShowMessage(Me)
                            Else
                                Msg_Text = "Filename problem ..."
                                Msg_Text &= "¦Ooops - DRARATIA can't open the photo-file '" & Nme & ".jpg'."
                                Msg_Text &= "¦Check that a file of this name is present in the " & _
                                    "DRARATIA photo folder, and try again."
                                Msg_BtnTxt = "O"
                                Msg_BtnDlg = "Y"
                                Msg_Type = "I"
                                ShowMessage(Me)
                            End If
                        End Try

                        ' Add the Pilot number for non-Officials
                        If Strings.Trim(TxStore3(0, PrintItem)) <> "C" And Strings.Trim(TxStore3(0, PrintItem)) <> "-" Then
                            If Chk_PilotNumber.Checked Then Nme = TxStore3(0, PrintItem) & " " & Nme
                        End If

                        Pos = TxStore3(2, PrintItem)
                        Dim TmP As String
                        TmP = Strings.Trim(TxStore3(3, PrintItem))

                        ' See if we should have a flag by the name, and if so, get the flag.
                        If TmP > "" And Mid(Flags, 72, 1) = "Y" Then
                            TmpVal = Array.IndexOf(Flag_TLA, TmP)
                            If TmpVal > 0 Then
                                Try
                                    Dim oImage As Image = Image.FromFile(DirAppc & "/flags/" _
                                        & Flag_Name(TmpVal) & Flag_TLA(TmpVal) & "48.png")
                                    If Mid(Flags, 9, 1) = "Y" Then 'This event has been flagged as a FAI
                                        If Pos = "Contest Judge" Or Pos = "Chief Judge" Then
                                            oImage = Image.FromFile(DirAppc & "/flags/" & "FAI OfficialFAI48.png")
                                        End If
                                    End If
                                    ' The 28-unit flag sits 2 above the first caption line. The
                                    ' name and role lines shift right by 32 (28 + 4), and the long
                                    ' team line does not.
                                    Dim oRectangle As New Rectangle(PmrgL + (col - 1) * Space + 2,
                                 PmrgT + Yadd + (row - 1) * Spacing + WidthPhotoBox - 2, 28, 28)
                                    e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
                                    e.Graphics.DrawImage(oImage, oRectangle)
                                    PsAdd = 32
                                Catch ex As Exception
                                    'Not got that image available - no problem!
                                End Try
                            End If
                        End If

                        If TmP > "" Then TmP = TeamSh2Long(TmP)

                        e.Graphics.DrawString(Nme, FntArial_07B, Brushes.Black, PmrgL + (col - 1) * Space +
                           PsAdd, PmrgT + Yadd + (row - 1) * Spacing + WidthPhotoBox)
                        e.Graphics.DrawString(Pos, FntArial_07R, Brushes.Black, PmrgL + (col - 1) * Space +
                          PsAdd, PmrgT + Yadd + (row - 1) * Spacing + WidthPhotoBox + 12)
                        e.Graphics.DrawString(TmP, FntArial_07R, Brushes.Black, PmrgL + (col - 1) * Space,
                           PmrgT + Yadd + (row - 1) * Spacing + WidthPhotoBox + 24)

                        ' Stopping on the final row leaves LastItem set, so the copy logic runs
                        ' after this page's footer.
                        If PrintItem >= UBound(TxStore3, 2) Then
                            LastItem = True
                            Exit For
                        End If
                    Next
                    If LastItem = True Then Exit For
                Next
            Else
                PrintItem += 20                 'A page outside the range takes its twenty people undrawn
                If PrintItem >= UBound(TxStore3, 2) Then LastItem = True
            End If

            ' The footer starts at 970, below the last caption line at 739 + 175 + 24 = 938.
            Yadd = 970
            Xadd = 0
        End If

        'print the page footer
        FooterType = 1 'input controls format of address line
        CalcType = ""
        If TxStore3(2, 0) = "1" Then
            FooterOfst = 152
            Yadd += 3
        Else
            FooterOfst = 0
        End If
        FooterBuild("")
        If Ptf Then FooterPrint(sender, e)

        PageCount += 1

        ' FirstLoop never changes, so the ElseIf branch below is simply the LastItem case.
        If Not LastItem Then
            If Ptf And PageCount <= PrintLastPage Then
                e.HasMorePages = True
                Exit Sub
            End If
            GoTo brk    'continue with the next page
        ElseIf LastItem = FirstLoop Then
            '  If the data needs two or more copies, reset the PrintItem
            ' pointer back to the start.
            PrintItem = 0
            ' PrintItem goes back to 0 and PageCount to 1, so each extra copy repeats the pages
            ' from the first row while PrintCopy stays within PrintCopies.
            PrintCopy += 1
            If PrintCopy <= PrintCopies Then
                PageCount = 1
                e.HasMorePages = True
            Else
                ' Reset the page counter back so the next time something is printed this
                ' one works as page one
                PageCount -= 1
                e.HasMorePages = False
            End If
        End If

    End Sub

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Menu_Print.Click,
            Output_Print.Click, Menu_PrintDialog.Click, ToolStrip_Print.Click,
            Output_PrintDialog.Click, ToolStrip_PrintPreview.Click

        'get the next valid incremented report name {root:lead0:#,incr:####}
        Dim SB As String = "admin_txtphotos"
        ReviewReportTitle(SB)
        SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then Exit Sub

        If LstV_WithPhoto.SelectedItems.Count = 0 Then
            Msg_Text = "Not so quick ..."
            Msg_Text &= "¦No items are selected - do you want to print them all?"
            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            ' Yes selects every row through the Select all handler, and No abandons the output.
            If ShowMessage(Me) = "Y" Then Btn_SelectAll_Click(sender, e) Else Exit Sub
        End If

        BuildReportData()
        SetPortrait(PrintDocument1) 'set portrait mode and load in the page margins
        OK = True

        ' PrintItem must be 0 here so the page handler starts at row 1 of the data just built.
        PrintItem = 0

        Try
            ' Menu items convert to their Text, so every entry whose text contains "Print dialog"
            ' takes this path, as does the "dialog" string passed from the key handler. Renaming
            ' those items changes which path runs.
            If sender.ToString.Contains("dialog") Then
                PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
            Else
                Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
            End If
            If OK Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text &= "¦Unknown fault with Print system."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)
            Exit Sub
        End Try

    End Sub

    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Menu_Preview.Click,
            Output_Preview.Click, ToolStrip_Preview.Click

        'get the next valid incremented report name {root:lead0:#,incr:####}
        Dim SB As String = "admin_txtphotos"
        ReviewReportTitle(SB)
        SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then Exit Sub

        If LstV_WithPhoto.SelectedItems.Count = 0 Then
            Msg_Text = "Not so quick ..."
            Msg_Text &= "¦No items are selected - do you want to print them all?"
            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) = "Y" Then Btn_SelectAll_Click(sender, e) Else Exit Sub
        End If

        BuildReportData()
        SetPortrait(PrintDocument1) 'set portrait mode and load in the page margins
        OK = True

        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1

        Try

            Frm_PreviewSheet.ShowDialog()

            Select Case PreviewToPrint
                Case "Default"
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
            End Select

        Catch ex As Exception
            PreviewFail(ex)
            Exit Sub
        End Try

    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' this sub is needed to get the screen focus to the 'print selection' dialog
        ReleaseCapture()
        ' PageCount restarts at 1 for every job.
        PageCount = 1
        ' SkipDialog is cleared after one use, so the next job shows the dialog unless it is set
        ' again.
        If SkipDialog Then
            SkipDialog = False
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                ' Any result but OK cancels the job before a page is printed.
                If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then e.Cancel = True
            End With
        End If

    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.EndPrint

        Frm_PreviewSheet.StartTimer()

    End Sub

    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) Handles Menu_TitleEdit.Click
        Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)
    End Sub

    Private Sub FormIsClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        SaveCtxFile()
        ' switch off the KeyDown and 'shown' event capture in this form
        RemoveHandler Me.Shown, AddressOf SortWhenLoaded
        RemoveHandler Me.KeyDown, AddressOf AnyTime_KeyDown
    End Sub

End Class
