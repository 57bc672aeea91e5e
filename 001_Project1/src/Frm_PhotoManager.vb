' Manages a form for browsing, deleting and printing stored photos. Each entry comes from the
' ImageNames table, which MakeStoredPhotoList fills. SetUpmain rebuilds the drop-down list and its
' counts, and it runs again after every dialog or option change that can alter the stored files.
' Picking an entry loads its JPEG into the picture box. Persistent options live as single
' characters in the shared Flags string, read with GetxFlags and written back with PutxFlags.
' Printing is a PrintDocument cycle: BeginPrint resets the paging state, and each PrintPage call
' continues from the row index Pick until the built TxStore3 rows run out.
Imports System.Drawing.Printing
Imports System.IO
Public Class Frm_PhotoManager

#Region " Form level variables etc "

    ''' <summary>
    ''' Disposed before the import/export dialog opens; any failure, such as it never having been
    ''' assigned, is ignored there.
    ''' </summary>
    Friend Bmap As Bitmap
    ''' <summary>
    ''' True while the timer last saw the mouse inside the archive drop-down menu.
    ''' </summary>
    Friend Alist As Boolean
    ''' <summary>
    ''' Cleared at the start of every printed page so the column header line prints once per page.
    ''' </summary>
    Friend DescLinePrinted As Boolean
    ''' <summary>
    ''' Set by each section heading during printing; only rows under a "names have stored" heading
    ''' get a tick image.
    ''' </summary>
    Friend HasPhoto As Boolean
    Friend Py As Integer
    Friend Pn As Integer
    ''' <summary>
    ''' Counts from SetUpmain: P1 has both ImageNames markers filled, P2 only the first, P3 neither.
    ''' </summary>
    Friend P1 As Integer
    Friend P2 As Integer
    Friend P3 As Integer

    ''' <summary>
    ''' Index of the next TxStore3 row to print; it carries across PrintPage calls so a new page
    ''' resumes where the last one stopped.
    ''' </summary>
    Friend Pick As Integer
    ''' <summary>
    ''' 0 means the next PrintPage call is the first page, which builds the list and prints the
    ''' title block; BeginPrint resets it.
    ''' </summary>
    Friend Restart As Integer


#End Region

#Region " Initial loading and prelims. "

    Private Sub Frm_PhotoManagement_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' LocateForm receives Xloc and Yloc together with the values 70 and 35.
        LocateForm(Me, Xloc, 70, Yloc, 35)
        Xloc = Xloc
        Yloc = Yloc
        ' The archive menu's mouse check runs every 250 ms.
        Timer_DropList.Interval = 250
        DoFlagSettings()
        SetUpmain()
    End Sub

    Private Sub DoFlagSettings()
        GetxFlags()

        ' Character 27 of Flags is "Y" when pilot photos are on; both the toolbar item and the
        ' menu item show the state.
        If Mid$(Flags, 27, 1) = "Y" Then
            ToolStrip_Photo.Text = "Pilot photos on - click to turn off"
            Menu_Photo.Text = "Pilot photos on - click to turn off"
            Menu_Photo.CheckState = CheckState.Checked
        Else
            ToolStrip_Photo.Text = "Pilot photos off - click to turn on"
            Menu_Photo.Text = "Pilot photos off - click to turn on"
            Menu_Photo.CheckState = CheckState.Unchecked
        End If

        ' Character 59 selects the list scope; anything other than "T" is normalised to "A", and
        ' setting a radio here raises its CheckedChanged handler when the value changes.
        If Mid$(Flags, 59, 1) = "T" Then ' use this contest only
            Rad_ThisContestPics.Checked = True
        Else
            Rad_AllStoredPics.Checked = True ' use all stored pics - now default
            Mid$(Flags, 59, 1) = "A"
        End If

        If Mid$(Flags, 71, 1) = "Y" Then
            ToolStrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            ' PrintBG mirrors flag character 71 for use by the shared printing routines.
            PrintBG = True
        Else
            ToolStrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If
        ' Writes back any normalisation done above, so character 59 is always "T" or "A" after
        ' this runs.
        PutxFlags()
        SetTheHeaderStripColours(Me)
    End Sub

    Private Sub SetUpmain()
        Dim ListBoxItemCount As Integer
        Dim CurrentSelection As Integer = Combo_ACROphotos.SelectedIndex

        Lab_PhotoDisplayArea.Visible = True
        ' Counters restart at zero because this routine runs again after every change to the
        ' stored photos.
        P1 = 0
        P2 = 0
        P3 = 0

        MakeStoredPhotoList()

        Combo_ACROphotos.Items.Clear()

        ' The second dimension starts at 1, so an upper bound of 0 means no entries.
        If UBound(ImageNames, 2) = 0 Then
            Combo_ACROphotos.Items.Add("No photos are stored ...")
        Else
            Dim J As Integer
            Dim IL As String
            Dim IR As String
            For J = 1 To UBound(ImageNames, 2)
                IL = ImageNames(1, J)
                IR = ImageNames(2, J)
                ' The prefix records the category: "●" has both markers, "□" only the first, "♯"
                ' neither. Entries with neither marker appear only when all stored pictures are
                ' chosen. For example, 2, 1 and 3 entries list 3 items under "this contest" and 6
                ' under "all".
                If IL > "" And IR > "" Then
                    P1 += 1
                    Combo_ACROphotos.Items.Add("●  " & ImageNames(0, J))
                ElseIf IL > "" And IR = "" Then
                    P2 += 1
                    Combo_ACROphotos.Items.Add("□  " & ImageNames(0, J))
                Else
                    P3 += 1
                    If Rad_AllStoredPics.Checked Then Combo_ACROphotos.Items.Add("♯  " & ImageNames(0, J))
                End If
            Next
        End If

        Lab_NumITEhaspic.Text = P1
        Lab_NumITEnopic.Text = P2
        Lab_NTEhaspic.Text = P3
        ' Equals the number of items added from ImageNames, so the index below selects the last
        ' entry. With the placeholder item only, it is 0 and the index becomes -1, leaving nothing
        ' selected.
        ListBoxItemCount = P1 + P2
        If Rad_AllStoredPics.Checked Then ListBoxItemCount += P3

        SetPhotoBtns()

        If CurrentSelection = -1 Then CurrentSelection = 0
        If Combo_ACROphotos.Items.Count > 0 Then
            Combo_ACROphotos.SelectedIndex = ListBoxItemCount - 1
        Else
            Combo_ACROphotos.SelectedIndex = -1
        End If

    End Sub

#End Region

#Region " The various ways to select photos to display "

    Private Sub Combo_ACROphotos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_ACROphotos.SelectedIndexChanged

        Dim TxtThis As String
        Dim thisPhoto As Image
        Dim thisPdir As String

        ' Clearing the selection (index -1) also raises this event.
        If Combo_ACROphotos.SelectedItem Is Nothing Then Exit Sub
        TxtThis = Combo_ACROphotos.SelectedItem.ToString
        ' Drops the one-character marker and trims the spaces to get the file name, for example "●
        ' Smith" becomes DirPhot/Smith.jpg.
        thisPdir = DirPhot & "/" & Trim$(Microsoft.VisualBasic.Right(TxtThis, Len(TxtThis) - 1)) & ".jpg"

        If Combo_ACROphotos.SelectedItem.ToString = "No photos are stored ..." Then
            thisPhoto = Nothing
            Lab_PhotoDisplayArea.Text = "DRARATIA photo display area"
            Lab_PhotoDisplayArea.ForeColor = Color.Gray
            Lab_PhotoDisplayArea.Visible = True
            Btn_DeletePhoto.Enabled = False
            Menu_DelPic.Enabled = False
            ToolStripMenuItem_Delete.Enabled = False
        ElseIf Combo_ACROphotos.SelectedItem.ToString.StartsWith("□") Then
            thisPhoto = Nothing
            Lab_PhotoDisplayArea.Text = "No DRARATIA photo stored ..."
            Lab_PhotoDisplayArea.ForeColor = Color.Black
            Lab_PhotoDisplayArea.Visible = True
            Btn_DeletePhoto.Enabled = False
            Menu_DelPic.Enabled = False
            ToolStripMenuItem_Delete.Enabled = False
        Else
            Try
                ' The image is copied into a new Bitmap so that the stream and file can be closed
                ' at once; an image read by FromStream needs its stream kept open, and closing it
                ' here keeps the file free for delete or import.
                Using fs As Stream = File.OpenRead(thisPdir)
                    Using tmp As Image = Image.FromStream(fs)
                        thisPhoto = New Bitmap(tmp)
                    End Using
                End Using
                Lab_PhotoDisplayArea.Visible = False
                Btn_DeletePhoto.Enabled = True
                Menu_DelPic.Enabled = True
                ToolStripMenuItem_Delete.Enabled = True
            Catch ex As Exception
                thisPhoto = Nothing
                Lab_PhotoDisplayArea.Text = "Can't display this photo ..."
                Lab_PhotoDisplayArea.ForeColor = Color.DarkRed
                Lab_PhotoDisplayArea.Visible = True
                Btn_DeletePhoto.Enabled = False
                Menu_DelPic.Enabled = False
                ToolStripMenuItem_Delete.Enabled = False
            End Try

        End If

        ' Runs after the per-item settings above and sets the delete and list buttons from the
        ' item count alone.
        SetPhotoBtns()

        Pbox.Image = thisPhoto

    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' HandleKeyDownResponse maps the key to an action name. "Dialog" passes the string
        ' "dialog" as sender, so the print handler's sender.ToString test selects the print-dialog
        ' path.
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview" : Btn_ListStoredPreview_Click(sender, e)
            Case "Print" : Btn_ListStoredPrint_Click(sender, e)
            Case "Dialog" : Btn_ListStoredPrint_Click("dialog", e)
        End Select
    End Sub

    Private Sub SetPhotoBtns()
        If Combo_ACROphotos.Items.Count > 0 Then
            Btn_DeletePhoto.Enabled = True
            Btn_ListStored.Enabled = True
        Else
            Btn_DeletePhoto.Enabled = False
            Btn_ListStored.Enabled = False
        End If
    End Sub

    Private Sub Rad_ThisContestPics_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_ThisContestPics.CheckedChanged
        GetxFlags()
        ' Records the scope in flag character 59 and rebuilds the list; "♯" entries appear only in
        ' "A" mode.
        If Rad_ThisContestPics.Checked Then Mid$(Flags, 59, 1) = "T" Else Mid$(Flags, 59, 1) = "A"
        PutxFlags()
        SetUpmain()
    End Sub

    Private Sub PhotosOnOff_Click(sender As Object, e As EventArgs) Handles Menu_Photo.Click, ToolStrip_Photo.Click
        ' Photo_OnOrOff changes the flag; DoFlagSettings then re-reads it to refresh the captions
        ' and check state.
        Photo_OnOrOff()
        DoFlagSettings()
    End Sub

    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles ToolStrip_Highlight.Click, Menu_Highlight.Click
        Highlighter_Setting()
        DoFlagSettings()
    End Sub

#End Region

#Region " The Delete stored photo button "

    Private Sub Btn_DeletePhoto_Click(sender As Object, e As EventArgs) Handles Btn_DeletePhoto.Click, ToolStripMenuItem_Delete.Click, Menu_DelPic.Click
        Dim DelFile As String = Combo_ACROphotos.SelectedItem.ToString
        ' Removes the three-character marker-and-spaces prefix to rebuild DirPhot/name.jpg; unlike
        ' the display path there is no Trim.
        DelFile = DirPhot & "/" & Microsoft.VisualBasic.Right(DelFile, Len(DelFile) - 3) & ".jpg"

        Msg_Text = "Confirmation please ..."
        Msg_Text &= "¦Do you really want to delete the stored photo:"
        ' Lines in Msg_Text are separated by "¦"; Msg_BtnTxt and Msg_BtnDlg use the same
        ' separator, and ShowMessage returns "Y" for the first button.
        Msg_Text &= "¦    " & Invts & DelFile & Invts & " ?¦ "
        Msg_Text &= "¦" & "This operation can NOT be undone!"

        Msg_BtnTxt = "Yes¦No"
        Msg_BtnDlg = "YN"
        Msg_Type = "I"
        If ShowMessage(Me) = "Y" Then
            Try
                ' Opening the file as a bitmap and disposing it before deleting means a file that
                ' cannot be opened raises into the Catch instead.
                Dim ImgPng As Bitmap = Bitmap.FromFile(DelFile)
                ImgPng.Dispose()
                My.Computer.FileSystem.DeleteFile(DelFile)
            Catch myerror As Exception
                Msg_Text = "No could do ..."
                Msg_Text &= "¦Couldn't delete this file - it may be locked by another application!"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ' On failure the list is not rebuilt; after a successful delete or a "No" answer,
                ' SetUpmain refreshes it.
                ShowMessage(Me) : Exit Sub
            End Try
        End If
        SetUpmain()
    End Sub

#End Region

#Region " The display new picture button and the Image edit form "

    Private Sub Btn_NewPhoto_Click(sender As Object, e As EventArgs) Handles Btn_NewPhoto.Click, ToolStripMenu_AddPhotos.Click, Menu_AddPics.Click
        ' Saves this form's position in Xloc and Yloc before the editor opens; the list is rebuilt
        ' afterwards because photos may have been added.
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_PhotoEditor.ShowDialog()
        SetUpmain()
    End Sub

#End Region

#Region " The context menus "

    ' The main context menu on the form

    Private Sub HelpSystem_Click(sender As Object, e As EventArgs) Handles Menu_Info.Click, HelpSystemToolStripMenuItem.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPageSizeAndMargins.Click, Menu_Margins.Click
        Frm_MainForm.PageSetUpForPrinting(e, New EventArgs())
    End Sub

    ' The popup menu for archive photos from button - replicates the Archive menu options

    Private Sub ShowArchiveMenu(sender As Object, e As MouseEventArgs) Handles Btn_Archive.MouseMove
        ' Hovering the button shows the drop-down once; the MouseLeave handler and the timer hide
        ' it again.
        If Not ArchiveList.Visible Then
            ArchiveList.Show(Me.Btn_Archive, 0, 0)
            AddHandler ArchiveList.MouseLeave, AddressOf HideArchiveMenu
            Timer_DropList.Start()
        End If
    End Sub

    Private Sub HideArchiveMenu(sender As Object, e As EventArgs)
        ' The handler is removed on every hide so repeated shows do not stack extra handlers.
        RemoveHandler ArchiveList.MouseLeave, AddressOf HideArchiveMenu
        ArchiveList.Hide()
    End Sub

    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        CheckMousePos()
        ' The menu stays open only while it is visible and the last check found the mouse inside;
        ' otherwise the timer stops and the menu hides.
        If ArchiveList.Visible And Alist Then Exit Sub
        Timer_DropList.Stop()
        HideArchiveMenu(sender, e)
    End Sub

    Private Sub CheckMousePos()
        If ArchiveList.Visible Then
            ' MousePosition is in screen coordinates, which matches a shown drop-down's Bounds.
            If ArchiveList.Bounds.Contains(MousePosition) Then
                Alist = True
            Else
                Alist = False
            End If
        End If
    End Sub

    Private Sub Menu_Archive_Click(sender As Object, e As EventArgs) Handles Menu_ArchiveExp.Click, Menu_ArchiveImp.Click, ArchiveMenuImp.Click, ArchiveMenuExp.Click, ToolStripMenuItemArchiveImport.Click, ToolStripMenuItemArchiveExport.Click

        ' The sender's text decides the direction: any item whose text contains "Import" sets 0,
        ' and every other item sets 1.
        If sender.ToString.Contains("Import") Then
            Frm_PhotoArchive.ImpExp_Show = 0
        Else
            Frm_PhotoArchive.ImpExp_Show = 1
        End If

        GetMyPosition(Me)

        Frm_PhotoArchive.ShowDialog()
        SetUpmain()

    End Sub
    Private Sub Menu_ExpImp_Click(sender As Object, e As EventArgs) Handles Menu_ImpExp.Click, ToolStripMenuItemImpExp.Click, Btn_USB.Click

        Try : Bmap.Dispose() : Catch : End Try

        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_PhotoExpImp.ShowDialog()
        ' Re-runs the selection handler so the current entry reloads from disk after files may
        ' have changed.
        Combo_ACROphotos_SelectedIndexChanged(sender, e)
    End Sub

#Region " Printing options "

    Private Sub Output_Dialog_Click(sender As Object, e As EventArgs)
        ' The "dialog" string makes the print handler take the print-dialog route.
        Btn_ListStoredPrint_Click("dialog", e)
    End Sub


    Private Sub FairPlayProcessLogsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Frm_MainForm.menu_results_processlogs_Click(e, New EventArgs())
    End Sub

#End Region

#End Region

#Region " Other Forms "

    Private Sub Btn_PrintSetup_Click(sender As Object, e As EventArgs) Handles Btn_PrintSetup.Click, Menu_Output.Click, ToolStripMenuItem_Output.Click
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_PhotoPrintFormats.ShowDialog()
    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles ToolStrip_Logo.Click, Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Me.Close()
    End Sub

#End Region

#Region " Print this contest photo list - simply lists the photos for this contest "

#Region " The printing button for the printing procedure "

    Private Sub PrintDocument1_Print(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Yadd = 0
        DescLinePrinted = False ' will force one to print for each page

        ' The first page builds TxStore3 and prints the title block. Later pages print a
        ' "continued from" line and the column header instead.
        If Restart = 0 Then
            GetListInfo()

            e.Graphics.DrawString("List of DRARATIA photos in this contest", FntArial_14B, Brushes.Black, PmrgL, PmrgT)
            Yadd += 24
            e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 25
            e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
            Yadd += 14
            e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
            Yadd += 30

            Pick = 1
            Restart = 1
        Else
            ' PageCount was already increased when the previous page broke, so PageCount - 1 is
            ' that page's number.
            e.Graphics.DrawString("continued from page " & (PageCount - 1), FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 30
            DoHeaderLine(e)
        End If

        ' The logo is drawn on every page.
        Page_Logo(sender, e)

        Do 'true column header
            ' Column 0 of each row is a style code: "10B" is a section heading followed by the
            ' column header, "10I" is an italic note, and anything else is a data row.
            If TxStore3(0, Pick) = "10B" Then
                Yadd += 10
                ' "names do not have stored" does not contain "names have stored", so ticks are
                ' drawn only in the first section.
                If TxStore3(1, Pick).Contains("names have stored") Then HasPhoto = True Else HasPhoto = False
                e.Graphics.DrawString(TxStore3(1, Pick), FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 22

                DoHeaderLine(e)

            ElseIf TxStore3(0, Pick) = "10I" Then
                e.Graphics.DrawString(TxStore3(1, Pick), FntArial_10I, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 22
            Else

                ' Each data row gets a background strip, a small box in the status column, and a
                ' grey line under the image-reference column, left for writing by hand.
                BackgroundStrips(e, PmrgL + 35, PmrgT + Yadd - 1, 550, 16)
                DrawRoundedRectangle(e, PmrgL + 5, PmrgT + Yadd - 1, 15, 16, 1, 1)

                e.Graphics.DrawString(TxStore3(1, Pick), FntArial_09R, Brushes.Black, PmrgL + 38, PmrgT + Yadd)
                e.Graphics.DrawString(TxStore3(2, Pick), FntArial_09R, Brushes.Black, PmrgL + 220, PmrgT + Yadd)
                e.Graphics.DrawString(Trim(TxStore3(3, Pick)), FntArial_09R, Brushes.Black, PmrgL + 285, PmrgT + Yadd)
                e.Graphics.DrawString(TxStore3(4, Pick), FntArial_09R, Brushes.Black, PmrgL + 410, PmrgT + Yadd)
                Dim X11 As New Point(PmrgL + 620, PmrgT + Yadd + 12)
                Dim X22 As New Point(PmrgL + 700, PmrgT + Yadd + 12)
                e.Graphics.DrawLine(Pens.LightGray, X11, X22)

                If HasPhoto Then
                    Dim Img As Image
                    Img = Image.FromFile(DirAppc & "/tick-grey04.gif")
                    Dim Rect As Rectangle = New Rectangle(PmrgL + 8, PmrgT + Yadd + 1, 11, 12)
                    e.Graphics.DrawImage(Img, Rect)
                End If
                Yadd += 20
            End If

            Pick += 1

            ' Breaks the page when less than 70 units remain and rows are left. For example, with
            ' PrintMaxHeight 1000 and Yadd 940, the gap of 60 ends the page. Pick already points
            ' at the next row, so the following call resumes there.
            If PrintMaxHeight - Yadd < 70 And Pick <= UBound(TxStore3, 2) Then
                Yadd += 25
                PageCount += 1
                e.Graphics.DrawString("continued on page " & PageCount, FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
                e.HasMorePages = True
                Exit Sub
            End If

        Loop Until Pick > UBound(TxStore3, 2)

        Yadd += 15

        ' The footer is built and printed only on the last page.
        FooterType = 1
        FooterOfst = 0 ' for a calc page only
        CalcType = ""
        FooterBuild("")
        FooterPrint(sender, e)

        e.HasMorePages = False

    End Sub

#End Region

    Private Sub DoHeaderLine(e As PrintPageEventArgs)
        ' Both section headings and continuation pages call this, but the flag limits it to one
        ' header line per page.
        If Not DescLinePrinted Then
            e.Graphics.DrawString("Status", FntArial_07I, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString("Name", FntArial_07I, Brushes.Black, PmrgL + 38, PmrgT + Yadd)
            e.Graphics.DrawString("Team", FntArial_07I, Brushes.Black, PmrgL + 220, PmrgT + Yadd)
            e.Graphics.DrawString("Title", FntArial_07I, Brushes.Black, PmrgL + 285, PmrgT + Yadd)
            e.Graphics.DrawString("A/c type and Registration", FntArial_07I, Brushes.Black, PmrgL + 410, PmrgT + Yadd)
            e.Graphics.DrawString("Photo IMG Ref", FntArial_07I, Brushes.Black, PmrgL + 620, PmrgT + Yadd)
            Yadd += 22
            DescLinePrinted = True
            ' Clearing PrintBGthisline restarts the highlighter strip alternation after each
            ' header.
            PrintBGthisline = False
        End If
    End Sub

#End Region

#Region " Build the list of entrants sortable names and read their name, team and craft info data "

    Private Sub GetListInfo()
        Dim Rec As Integer
        Dim Q As Integer
        Dim J As Integer
        ' Rows per store are sized for every entry plus the two heading or note rows.
        Rec = UBound(ImageNames, 2) + 2
        ReDim TxStore1(3, Rec)
        ReDim TxStore2(3, Rec)
        ReDim TxStore3(4, Rec)
        Py = 0
        Pn = 0

        For J = 1 To UBound(ImageNames, 2)
            ' Only entries whose markers are exactly "Y" and "Y", or "Y" and empty, are printed;
            ' any other combination is left out of the printed list.
            If ImageNames(1, J) = "Y" And ImageNames(2, J) = "Y" Then
                TxStore1(0, Py) = ImageNames(0, J)
                TxStore1(1, Py) = ImageNames(3, J)
                TxStore1(2, Py) = ImageNames(4, J)
                TxStore1(3, Py) = ImageNames(5, J)
                Py += 1
            ElseIf ImageNames(1, J) = "Y" And ImageNames(2, J) = "" Then
                TxStore2(0, Pn) = ImageNames(0, J)
                TxStore2(1, Pn) = ImageNames(3, J)
                TxStore2(2, Pn) = ImageNames(4, J)
                TxStore2(3, Pn) = ImageNames(5, J)
                Pn += 1
            End If
        Next

        ' TxStore3 row 0 is unused. Row 1 is the first heading or note, followed by the Py rows.
        ' Then comes the second heading or note and the Pn rows. For example, Py=3 and Pn=2 give
        ' headings at 1 and 5, data at 2–4 and 6–7, and an upper bound of 7.
        Q = 1
        If Py > 0 Then
            TxStore3(0, Q) = "10B" : TxStore3(1, Q) = Py & " names have stored DRARATIA photos:" : Q += 1
            For J = 0 To Py - 1
                TxStore3(0, Q) = "09R"
                TxStore3(1, Q) = TxStore1(0, J)
                TxStore3(2, Q) = TxStore1(1, J)
                TxStore3(3, Q) = TxStore1(2, J)
                TxStore3(4, Q) = TxStore1(3, J)
                Q += 1
            Next
        Else
            TxStore3(0, Q) = "10I" : TxStore3(1, Q) = "There are no names with stored photos" : Q += 1
        End If

        If Pn > 0 Then
            TxStore3(0, Q) = "10B" : TxStore3(1, Q) = Pn & " names do not have stored DRARATIA photos:" : Q += 1
            For J = 0 To Pn - 1
                TxStore3(0, Q) = "09R"
                TxStore3(1, Q) = TxStore2(0, J)
                TxStore3(2, Q) = TxStore2(1, J)
                TxStore3(3, Q) = TxStore2(2, J)
                TxStore3(4, Q) = TxStore2(3, J)
                Q += 1
            Next
        Else
            TxStore3(0, Q) = "10I" : TxStore3(1, Q) = "There are no names without stored photos" : Q += 1
        End If
        ' Trims TxStore3 to exactly the rows filled; with either count at 0, its note row takes
        ' the heading's place, so the layout still holds.
        ReDim Preserve TxStore3(4, Py + Pn + 2)

        ' Sorting on field 2 (team) and then on field 3 (title) with this exchange sort leaves
        ' rows ordered by title, and rows with equal titles keep team order. SortPhotosList
        ' compares each row with the next, so Last is one below the final row: with Py=3, rows 2–4
        ' are sorted.
        If Py > 1 Then 'try sorting but leave the column 0 date in place, there is no sort header needed
            SortPhotosList(2, Py, 2)
            SortPhotosList(2, Py, 3)
        End If
        If Pn > 1 Then
            ' The second block starts after the Py rows and the two heading rows; with Py=3 and
            ' Pn=2 it compares rows 6 and 7.
            SortPhotosList(Py + 3, Py + Pn + 1, 2)
            SortPhotosList(Py + 3, Py + Pn + 1, 3)
        End If

    End Sub

    Private Sub SortPhotosList(First As Integer, Last As Integer, FieldNo As Integer)
        Dim TS As String
        Dim I, J As Integer
        Do
            OK = True
            For I = First To Last
                ' String comparison follows the project's Option Compare setting.
                If TxStore3(FieldNo, I) > TxStore3(FieldNo, I + 1) Then
                    ' Only columns 1–4 are swapped; the style code in column 0 stays put, and
                    ' every row in a sorted block is "09R" anyway.
                    For J = 1 To 4
                        TS = TxStore3(J, I)
                        TxStore3(J, I) = TxStore3(J, I + 1)
                        TxStore3(J, I + 1) = TS
                    Next
                    ' OK is the shared flag; the loop repeats until a full pass makes no swap.
                    OK = False
                End If
            Next
        Loop Until OK
    End Sub

#End Region

    Private Sub FormIsClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves context data and tells the main form to restore its file-open menus when this form
        ' closes.
        SaveCtxFile()
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
    End Sub

#Region " Print preview and print buttons "

#Region " The Print preview button to display the print document on screen "

    Private Sub Btn_ListStoredPreview_Click(sender As Object, e As EventArgs) Handles Menu_PrevList.Click, ToolStripMenu_ListPhotos.Click
        RepNameDef = "List of DRARATIA photos stored for this contest"
        SetPortrait(PrintDocument1)

        ' OK starts true here; the shared routines can clear it to stop the print that follows.
        OK = True

        ' The preview control renders through the same PrintDocument, so the BeginPrint and
        ' PrintPage handlers also run for the preview.
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1 'needs new bitmap set up so can't set this as form startup
        Try
            Frm_PreviewSheet.ShowDialog()
            ' PreviewToPrint, set by the preview form, decides whether to print to the default
            ' printer or with the settings chosen in its dialog.
            Select Case PreviewToPrint
                Case "Default" : PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
            End Select
        Catch ex As Exception
            PreviewFail(ex)
        End Try
    End Sub

#End Region

#Region " The Print button to open the print dialog and then print it if they hit the 'Print' button "

    Private Sub Btn_ListStoredPrint_Click(sender As Object, e As EventArgs) Handles Btn_ListStored.Click, Menu_PrintList.Click

        RepNameDef = "List of DRARATIA photos stored for this contest"
        SetPortrait(PrintDocument1)

        OK = True

        ' Only a sender whose text contains "dialog" opens the printer choice; any other sender
        ' sends the job to the default printer.
        If sender.ToString.Contains("dialog") Then 'By event handlers add an object (often sender) and eventarg objrct called 'e' 
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
            PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
        End If

        If OK Then
            ' This print runs only while OK is still true. It passes flag character 4 and False,
            ' where the earlier call passed "Y" and True.
            PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid$(Flags, 4, 1), False)
        End If

    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Reset on every print or preview run so the first PrintPage call builds the list and
        ' starts at page 1.
        ReleaseCapture()
        PageCount = 1
        Restart = 0
        ' SkipDialog is cleared after one use, so a later job shows PrintDialog1 unless it is set
        ' again.
        If SkipDialog Then
            SkipDialog = False 'use the alternate print dialog
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1

                ' Cancelling the dialog cancels the whole job before any page is produced.
                If Not .ShowDialog = DialogResult.OK Then
                    e.Cancel = True 'if no print we do not want to print when Not printing -
                End If
            End With
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.EndPrint
        ' Runs after each print or preview run, including cancelled ones.
        Frm_PreviewSheet.StartTimer()
    End Sub

#End Region

#End Region

End Class
