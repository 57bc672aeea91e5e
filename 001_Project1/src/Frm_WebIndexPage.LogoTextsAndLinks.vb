' Partial form code for the index-page editor: it picks the page logo and bullet style, previews
' the header and event text sizes, sets the Web Store Folder, inserts separator rows into the
' index list and browses for menu item links. Logo and bullet choices are written as single
' characters at positions 78 and 79 of the shared Flags string, each edit placed between GetxFlags
' and PutxFlags. Most handlers set IsUpdated so the change is seen as pending. The index list
' holds each item as a numbered title row followed by its link row, and the separator and edit
' handlers depend on that pairing. Messages go out by filling the Msg_* fields and then calling
' ShowMessage.
Partial Public Class Frm_WebIndexPage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all six bullet menu items: the sender's Name picks both the preview image
    ''' and a one-letter code. A name that matches no Case leaves Flags untouched, though PutxFlags
    ''' still runs.
    ''' </summary>
    Private Sub ToolStripMenu_Power_Click(sender As System.Object, e As System.EventArgs) Handles Bullet_Power.Click, Bullet_Glider.Click, Bullet_SolidBlueRound.Click, Bullet_OutlineBlueRound.Click, Bullet_SolidTriangle.Click, Bullet_OutlineTriangle.Click
        GetxFlags()
        Select Case sender.name
            Case "Bullet_Power"
                Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-power.png")
                ' The Mid statement overwrites one character in place and never changes the length
                ' of Flags, so the other flag positions keep their places.
                Mid(Flags, 79, 1) = "P"
            Case "Bullet_Glider"
                Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-glider.png")
                Mid(Flags, 79, 1) = "G"
            Case "Bullet_SolidBlueRound"
                Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-round1.png")
                Mid(Flags, 79, 1) = "R"
            Case "Bullet_OutlineBlueRound"
                Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-round2.png")
                Mid(Flags, 79, 1) = "S"
            Case "Bullet_SolidTriangle"
                Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-triangle1.png")
                Mid(Flags, 79, 1) = "T"
            Case "Bullet_OutlineTriangle"
                Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-triangle2.png")
                Mid(Flags, 79, 1) = "U"
        End Select
        PutxFlags()
        ' The context menu is closed before the refresh so the button repaints with the new bullet
        ' image.
        ContextMenuBullets.Close()
        Btn_BulletShow.Refresh()
    End Sub

    Private Sub Btn_BrowseLogo_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BrowseLogo.Click, ToolStrip_BrowseForLogoPath.Click
        ' A logo can only be chosen once a Web Store Folder is shown, because the picked file is
        ' later checked against that folder.
        If Trim(Lab_WebStoreFolder.Text) = "" Then
            Msg_Text = "First ..."
            Msg_Text &= "¦You must establish the 'Web Store Folder'"
            Msg_Text &= "¦before you can set the logo"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        Dim LogoFD As New OpenFileDialog
        OpenFrom = My.Computer.FileSystem.SpecialDirectories.MyPictures
        ' Comparing with > "" is true for any non-empty text; the trimmed test then ignores text
        ' that is only spaces, leaving the Pictures folder as the start point.
        If Txt_LogoTarget.Text > "" Then
            Dim TestStr As String = Txt_LogoTarget.Text
            If Trim(TestStr) > "" Then OpenFrom = Trim(Txt_LogoTarget.Text)
        End If
        LogoFD.InitialDirectory = OpenFrom
        LogoFD.Filter = "Image Files (*.bmp;*.jpg;*.gif;*.png)|*.bmp;*.jpg;*.gif;*.png"
        LogoFD.FileName = ""
        LogoFD.RestoreDirectory = False
        If LogoFD.ShowDialog() = DialogResult.OK Then
            ' A path starting with "\\" is a UNC network path, and such files are turned away
            ' before anything is loaded.
            If LogoFD.FileName.StartsWith("\\") Then
                Msg_Text = "File access ..."
                Msg_Text &= "¦It looks like this is a network file location, which would require ="
                Msg_Text &= "¦further information (password etc.) that DRARATIA cannot provide.¦"
                Msg_Text &= "¦Please transfer a copy of this file into a suitable folder in this"
                Msg_Text &= "¦computer and try again"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                Exit Sub
            End If
            ' This is a plain case-sensitive substring test, so the file is refused if the folder
            ' path appears anywhere in its full name.
            If LogoFD.FileName.Contains(WebStoreFolder) Then
                Msg_Text = "Logo image file location problem ..."
                Msg_Text &= "¦Your source logo image file must be stored at a different"
                Msg_Text &= "¦location, i.e. not in your designated Web Store Folder..¦"
                Msg_Text &= "¦Please transfer this file into a suitable folder somewhere"
                Msg_Text &= "¦else in this computer and try again"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                Exit Sub
            End If

            Txt_LogoTarget.BackColor = Color.Ivory
            Txt_LogoTarget.Text = LogoFD.FileName

            ' Image.FromFile keeps the source file open for as long as Bmap holds the image.
            Bmap = Image.FromFile(LogoFD.FileName)
            PicBox_Logo.Image = Bmap

            Lab_ImageSize.Text = "Logo is " & Bmap.Width & " x " & Bmap.Height & " px"
            Lab_LogoOriginalSize.Text = "Original size: " & Bmap.Width & " by " & Bmap.Height & " px"

            ' A new logo starts at 25 percent zoom, so an 800 x 400 image is later shown as 200 x
            ' 100 by ShowLogoBrowserSize; "E" at position 78 records that a logo is set.
            IndexLogoZoom = 25
            GetxFlags()
            Mid(Flags, 78, 1) = "E"
            PutxFlags()
            IsUpdated = True
            Lab_ImageResize.Enabled = True
            Btn_ClearTheLogo.Enabled = True
        End If
    End Sub

    Private Sub Btn_ClearTheLogo_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ClearTheLogo.Click, ToolStrip_ClearLogoPath.Click
        ' The old path is captured before the box is cleared, so zoom, flag and IsUpdated change
        ' only when a logo was actually set; clearing an empty box just resets the display.
        Dim TestStr As String = Trim(Txt_LogoTarget.Text)
        Txt_LogoTarget.Text = ""
        Txt_LogoTarget.BackColor = Color.Ivory

        Bmap = Nothing
        PicBox_Logo.Image = Bmap
        Lab_ImageSize.Text = "No logo set ..."

        If TestStr > "" Then
            IsUpdated = True
            Lab_ImageResize.Enabled = False
            IndexLogoZoom = 100
            GetxFlags()
            ' "T" at position 78 records that no logo is set, the counterpart of the "E" written
            ' by the browse handler, and the zoom returns to 100.
            Mid(Flags, 78, 1) = "T"
            PutxFlags()
        End If
    End Sub

    Private Sub Btn_LogoResize_Click(sender As System.Object, e As System.EventArgs) Handles Lab_ImageResize.Click, PicBox_Logo.Click
        ' Name is read late-bound from the sender; clicking the picture goes on only when the path
        ' names an existing file, while the resize label skips that check.
        Dim WhichLogo As Object = sender.name
        If WhichLogo = "PicBox_Logo" Then
            If Not My.Computer.FileSystem.FileExists(Txt_LogoTarget.Text) Then Exit Sub
        End If
        ' The path and the current zoom are handed to the size dialog through the shared
        ' CopyString and Tnum fields.
        CopyString = Txt_LogoTarget.Text
        Tnum = IndexLogoZoom

        Frm_WebIndexLogoSize.ShowDialog()

        ' After the modal dialog returns, a Tnum that differs from the stored zoom becomes the new
        ' zoom and UpdateLogoInfo runs; otherwise the stored zoom stays as it was.
        If Tnum <> IndexLogoZoom Then
            IndexLogoZoom = Tnum
            UpdateLogoInfo()
        End If

        ShowLogoBrowserSize()
    End Sub

    Private Sub ShowLogoBrowserSize()

        ' The displayed size is the original size times the zoom percent, e.g. 640 x 480 at 25
        ' gives 160 x 120.
        LogoW = Bmap.Width * IndexLogoZoom / 100
        LogoH = Bmap.Height * IndexLogoZoom / 100

        ' Each dimension is kept to at least 1 when scaling comes out as zero, e.g. a 1 px side at
        ' zoom 0.
        If LogoW = 0 Then LogoW = 1
        If LogoH = 0 Then LogoH = 1

        Lab_ImageSize.Text = "Logo is " & LogoW & " x " & LogoH & " px"
    End Sub

    '    HDR AND EVENT TEXT SECTION 

    Private Sub HdrTxtShowTxtSize(sender As Object, e As System.EventArgs) Handles TrackBar_tx1.ValueChanged, TrackBar_tx2.ValueChanged

        ' Changes are ignored until FrmShown is set, so trackbar values assigned before the form
        ' is shown draw no preview.
        If FrmShown = False Then Exit Sub
        Dim HdrLbl As New Label
        Dim EvtLbl As New Label
        ' TwoBoxes is always True, so each test below just checks whether the box is ticked,
        ' giving four bold/italic combinations.
        Dim TwoBoxes As Boolean = True

        Hsize = TrackBar_tx1.Value   ' this is the indicator that changes size
        Dim PanHdr As Panel = PanTx1
        PanHdr.Controls.Clear()
        PanHdr.Width = 290
        ' The height grows with the font size, e.g. Hsize 20 gives 26. The top is set to 195 minus
        ' the height, so the bottom edge stays fixed and the panel grows upward.
        PanHdr.Height = 4 + (Hsize * 1.1)  ' allow a little extra
        PanHdr.BackgroundImage = Image.FromFile(DirAppc & "/DRARATIA-IndexSky-Buttons.jpg")
        PanHdr.Location = New Point(143, 195 - PanHdr.Height)
        PanHdr.Controls.Add(HdrLbl)
        PanHdr.Visible = True
        PanHdr.BringToFront()

        ' Only the local reference is dropped; PanTx1 stays on the form with its new label.
        PanHdr = Nothing

        Dim HdrFont As Font
        If Ckb_HeaderBold.Checked = TwoBoxes Then
            If Ckb_HeaderItalic.Checked = TwoBoxes Then
                HdrFont = New Font("Times New Roman", Hsize, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Pixel)
            Else
                HdrFont = New Font("Times New Roman", Hsize, FontStyle.Bold, GraphicsUnit.Pixel)
            End If
        Else
            If Ckb_HeaderItalic.Checked = TwoBoxes Then
                HdrFont = New Font("Times New Roman", Hsize, FontStyle.Italic, GraphicsUnit.Pixel)
            Else
                HdrFont = New Font("Times New Roman", Hsize, FontStyle.Regular, GraphicsUnit.Pixel)
            End If
        End If

        With HdrLbl
            .Location = New Point(0, 0)
            .AutoSize = True
            .ForeColor = Color.DarkBlue
            .Font = HdrFont
            ' The preview shows at most the first 16 characters of the header, with " ..." always
            ' added.
            .Text = Microsoft.VisualBasic.Left(Txt_PageHeader1.Text, 16) & " ..."
            .BringToFront()
            .Refresh()
        End With

        Lab_MainTitleSize.Text = Hsize & " pt"

        Fsize = TrackBar_tx2.Value  ' this is the indicator that changes size

        Dim PanEvt As Panel = PanTx2
        PanEvt.Controls.Clear()
        PanEvt.Width = 290
        ' At the largest event size, 18, this is 22; at the smallest, 10, it is 22 - 9.6, which
        ' becomes 12 on assignment. The top stays at 295, so this panel grows downward.
        PanEvt.Height = 22 + ((Fsize - 18) * 1.2) ' allow a little extra
        PanEvt.Location = New Point(143, 295)
        PanEvt.Controls.Add(EvtLbl)
        PanEvt.Visible = True
        PanEvt.BringToFront()

        PanEvt = Nothing

        Dim EvtFont As Font
        If Ckb_EventBold.Checked = TwoBoxes Then
            If Ckb_EventItalic.Checked = TwoBoxes Then
                EvtFont = New Font("Times New Roman", Fsize, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Pixel)
            Else
                EvtFont = New Font("Times New Roman", Fsize, FontStyle.Bold, GraphicsUnit.Pixel)
            End If
        Else
            If Ckb_EventItalic.Checked = TwoBoxes Then
                EvtFont = New Font("Times New Roman", Fsize, FontStyle.Italic, GraphicsUnit.Pixel)
            Else
                EvtFont = New Font("Times New Roman", Fsize, FontStyle.Regular, GraphicsUnit.Pixel)
            End If
        End If

        With EvtLbl
            .Location = New Point(0, 0)
            .AutoSize = True
            .ForeColor = Color.White
            .Font = EvtFont
            .Text = Txt_PageHeader2.Text
            .BringToFront()
            .Refresh()
        End With

        Lab_EventTitleSize.Text = Fsize & " pt"

        ' The timer's Tick handler hides both preview panels, so the preview shows only briefly
        ' after each change.
        Timer_TxtShow.Start()

    End Sub

    ''' <summary>
    ''' The size is saved and the page rebuilt only on mouse release, so dragging a trackbar redraws
    ''' the preview many times but rebuilds the page once.
    ''' </summary>
    Private Sub TrackBar_tx1_MouseUp(sender As System.Object, e As System.EventArgs) Handles TrackBar_tx1.MouseUp, TrackBar_tx2.MouseUp
        PutX(wtok & "indexfontsize", Hsize)
        SaveCtxFile()
        MakeWebIndexPage(sender, e)
    End Sub

    Private Sub HdrTextScroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lab_MainTitleSize.MouseWheel
        ' The wheel acts only while the label shows the SizeNS cursor, found by matching the
        ' cursor's ToString text. The header size is kept within 12 to 48, and each step fires
        ' ValueChanged, which redraws the preview.
        If Lab_MainTitleSize.Cursor.ToString = "[Cursor: SizeNS]" Then
            Select Case e.Delta
                Case Is > 0
                    If TrackBar_tx1.Value < 48 Then TrackBar_tx1.Value += 1
                Case Is < 0
                    If TrackBar_tx1.Value > 12 Then TrackBar_tx1.Value -= 1
            End Select
        End If
    End Sub

    Private Sub EvtTextScroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lab_EventTitleSize.MouseWheel
        ' Same wheel handling for the event text, kept within 10 to 18.
        If Lab_EventTitleSize.Cursor.ToString = "[Cursor: SizeNS]" Then
            Select Case e.Delta
                Case Is > 0
                    If TrackBar_tx2.Value < 18 Then TrackBar_tx2.Value += 1
                Case Is < 0
                    If TrackBar_tx2.Value > 10 Then TrackBar_tx2.Value -= 1
            End Select
        End If
    End Sub

    Private Sub HdrAndEvtTextsHide(sender As System.Object, e As System.EventArgs) Handles Timer_TxtShow.Tick

        ' Stopping the timer on its first tick makes it a one-shot hide.
        Timer_TxtShow.Stop()
        PanTx1.Visible = False : PanTx2.Visible = False

    End Sub


    Private Sub Btn_BrowseIndexFolder_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BrowseIndexFolder.Click

        ' When a folder is already set, WSFqueryRevise must return True before another one can be
        ' picked.
        If Trim(Lab_WebStoreFolder.Text) > "" Then
            If Not WSFqueryRevise() Then Exit Sub
        End If

        Dim GetFolder As New FolderBrowserDialog
        If Trim(Lab_WebStoreFolder.Text) > "" Then
            OpenFrom = Trim(Lab_WebStoreFolder.Text)
        Else
            OpenFrom = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End If
        GetFolder.SelectedPath = OpenFrom
        If GetFolder.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The label and the shared WebStoreFolder field are set together; the logo browse
            ' handler tests the label, and its location check uses the field.
            Lab_WebStoreFolder.Text = GetFolder.SelectedPath
            Btn_AddKeyReports.Enabled = True
            WebStoreFolder = Lab_WebStoreFolder.Text
            IsUpdated = True
        End If
    End Sub

    Private Sub Btn_ClearWSFpath_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ClearWSFpath.Click
        ' The field and the label are cleared together so the logo checks and later code see the
        ' same empty folder.
        WebStoreFolder = ""
        Lab_WebStoreFolder.Text = ""
        IsUpdated = True
    End Sub

    Private Sub Btn_AddKeyReports_Click(sender As System.Object, e As System.EventArgs) Handles Btn_AddKeyReports.Click
        Frm_WebIndexAutoAdd.ShowDialog()
        ' OK is a shared flag set by the auto-add dialog; on success the list scrolls to its last
        ' row, and the DoEvents call lets it repaint before separators are enabled.
        If OK Then
            LstV_IndexItems.Items(LstV_IndexItems.Items.Count - 1).EnsureVisible()
            My.Application.DoEvents()
            Btn_Separator.Enabled = True
            IsUpdated = True

        End If

    End Sub

    Private Sub Btn_Separator_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Separator.Click
        ' Opens the separator panel and preselects a position; Btn_InsertSep_Click does the insert
        ' and Btn_Cancel_Click closes the panel.
        Dim WhichLine As Integer
        Dim i As Integer
        Dim j As Integer
        Dim num As String

        If LstV_IndexItems.Items.Count = 0 Then Exit Sub

        ' A negative result means nothing is selected, and the top row is used instead.
        WhichLine = GetSelectedLine()

        If WhichLine < 0 Then WhichLine = 0
        LstV_IndexItems.Items(WhichLine).Selected = False   ' if anything was selected, deselect it

        'set layout of task panel to add a separator line
        With Separator_Panel
            .Width = 465
            .Height = 50
            .Visible = True
            .Location = New Point(0, 129)
        End With
        Lab_Tx.AutoSize = True
        Lab_Tx.Text = "Put separator" & vbCrLf & "below line №:"

        Lab_Tx.Location = New Point(10, 6)
        CmboNum.Location = New Point(85, 10)

        Btn_InsertSep.Width = 56
        Btn_InsertSep.Height = 35
        Btn_InsertSep.Text = "Insert" & vbCrLf & "separator"
        Btn_InsertSep.Location = New Point(132, 4)
        Lab_Explain.Text = "Add new line into" & vbCrLf & "Index Page menu"
        Lab_Explain.Location = New Point(191, 7)

        Btn_CancelSeparator.Location = New Point(290, 9)

        'Put into Combobox numbers from 1 to the sequence number of the last line in the Index Page
        CmboNum.Items.Clear()

        ' Scanning up from the bottom finds the highest item number N, and the combo is filled
        ' with "1" to "N". Combo index k then stands for item k + 1, e.g. a last item numbered 7
        ' gives entries 1 to 7.
        For i = LstV_IndexItems.Items.Count - 1 To 0 Step -1

            num = LstV_IndexItems.Items(i).SubItems(1).Text  'find the last number in the list
            If IsNumeric(num) Then
                For j = 1 To Val(num)
                    CmboNum.Items.Add(CStr(j))
                Next
                Exit For
            End If
        Next

        'Set Combobox to the sequence number of the line before which a separator should be added
        'because the list is zero-referenced, the number is actually number +1  so the "line above" is number-1
        CmboNum.SelectedIndex = 0
        ' From the selected row downward, the first numbered row sets the preselected item, so a
        ' selected link row points at the next item. The list scrolls two rows past it so the
        ' insert point is visible, or one row near the end.
        If WhichLine < LstV_IndexItems.Items.Count - 1 Then
            For i = WhichLine To LstV_IndexItems.Items.Count - 1
                If IsNumeric(LstV_IndexItems.Items(i).SubItems(1).Text) Then
                    CmboNum.SelectedIndex = Val(LstV_IndexItems.Items(i).SubItems(1).Text) - 1
                    If i < LstV_IndexItems.Items.Count - 3 Then
                        LstV_IndexItems.Items(i + 2).EnsureVisible()
                    Else
                        LstV_IndexItems.Items(i + 1).EnsureVisible()
                    End If
                    Exit For
                End If
            Next
        End If
        ' When item 1 is chosen, or no numbered row was found, the list scrolls back to the top.
        If CmboNum.SelectedIndex = 0 Then LstV_IndexItems.Items(0).EnsureVisible()

        ' Editing, moving and deleting stay off while the panel is open; Insert and Cancel turn
        ' only the separator button back on.
        Btn_Separator.Enabled = False
        Btn_SelectForEdit.Enabled = False
        Btn_Up.Enabled = False : Btn_Down.Enabled = False : Btn_UpUp.Enabled = False : Btn_DownDown.Enabled = False

        Btn_Delete.Enabled = False

    End Sub

    Private Sub Btn_InsertSep_Click(sender As System.Object, e As System.EventArgs) Handles Btn_InsertSep.Click

        Dim ForeColr As System.Drawing.Color

        Dim rowX As Integer
        Dim rowY As Integer
        Dim i As Integer
        Dim actionBeforeLine As String

        ' The last row whose number matches the combo entry becomes rowY, and rowY stays 0 if none
        ' matches. After the loop rowX equals the old row count, which the steps below rely on.
        For rowX = 0 To LstV_IndexItems.Items.Count - 1
            If Val(LstV_IndexItems.Items(rowX).SubItems(1).Text) = CmboNum.SelectedIndex + 1 Then
                rowY = rowX
            End If
        Next

        LstV_IndexItems.BeginUpdate()
        'make space for new item
        'check if separator is being added below last (key reports) item, and handle as special case
        If rowY = LstV_IndexItems.Items.Count - 2 Then
            LV_item = LstV_IndexItems.Items.Add(Bar)
            LV_item.SubItems.Add(" ")
            LV_item.ForeColor = Color.Gray
        Else
            ' Otherwise a copy of the last row is appended, and rows rowY+2 onward are shifted
            ' down one place. E.g. with six rows and rowY = 2, row 6 copies row 5, row 5 takes row
            ' 4, and row 4 becomes the separator just below the item's link row.
            ForeColr = LstV_IndexItems.Items(rowX - 1).ForeColor
            actionBeforeLine = LstV_IndexItems.Items(rowX - 1).Text
            LV_item = LstV_IndexItems.Items.Add(actionBeforeLine)
            LV_item.ForeColor = ForeColr
            actionBeforeLine = LstV_IndexItems.Items(rowX - 1).SubItems(1).Text
            LV_item.SubItems.Add(actionBeforeLine)

            ' Only the text, the number column and the colour move with the shift; any other item
            ' data stays with the row position.
            For i = rowX - 1 To rowY + 3 Step -1
                ForeColr = LstV_IndexItems.Items(i - 1).ForeColor
                actionBeforeLine = LstV_IndexItems.Items(i - 1).Text
                LstV_IndexItems.Items(i).Text = actionBeforeLine
                actionBeforeLine = LstV_IndexItems.Items(i - 1).SubItems(1).Text
                LstV_IndexItems.Items(i).SubItems(1).Text = actionBeforeLine
                LstV_IndexItems.Items(i).ForeColor = ForeColr
            Next i

            LstV_IndexItems.Items(rowY + 2).Text = Bar
            LstV_IndexItems.Items(rowY + 2).SubItems(1).Text = " "

            LstV_IndexItems.Items(rowY + 2).ForeColor = Color.Gray
        End If

        LstV_IndexItems.EndUpdate()
        My.Application.DoEvents()
        IsUpdated = True

        ' Reuses the cancel handler to hide the panel and re-enable the separator button.
        Btn_Cancel_Click(sender, e)

        Separator_Panel.Visible = False
        Btn_Separator.Enabled = True
    End Sub

    Private Sub Btn_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Btn_CancelSeparator.Click
        Separator_Panel.Visible = False
        Btn_Separator.Enabled = True
    End Sub



    Private Sub Btn_BrowseMenuItemLink_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BrowseLinkInternal.Click
        Dim MenuFD As OpenFileDialog = New OpenFileDialog()
        Dim LPos As Integer

        ' The start folder comes from PrevMenuPath, the folder of the last pick; otherwise from
        ' WebMenuPath. Only on first use does it come from the link box, or from Documents when
        ' the box is blank.
        If PrevMenuPath > "" Then  'used to come in from this sub as a caller
            WebMenuPath = PrevMenuPath
        Else
            If WebMenuPath = "" Then  'this is 1st time in
                If Trim(Txt_SetItemLink.Text) > "" Then WebMenuPath = Trim(Txt_SetItemLink.Text) Else WebMenuPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            End If
        End If

        OpenFrom = WebMenuPath
        'setup the file type filter
        MenuFD.InitialDirectory = OpenFrom
        MenuFD.Filter = "HTML, graphics files (*.htm;*.html;*.pdf;*.gif;*.jpg;*.png)|*.htm;*.html;*.pdf;*.gif;*.jpg;*.png"
        MenuFD.FileName = ""
        MenuFD.RestoreDirectory = False

        If MenuFD.ShowDialog() = DialogResult.OK Then
            'display file
            Txt_SetItemLink.Text = MenuFD.FileName
            ' Dark green marks a link picked as a local file and dark red an external one;
            ' Btn_SelectForEdit_Click reads the colour back from the list row.
            Txt_SetItemLink.ForeColor = Color.DarkGreen
            LPos = LastSlash(MenuFD.FileName)

            ' PrevMenuPath keeps the leading LPos characters of the chosen path, as returned by
            ' LastSlash, for the next browse.
            PrevMenuPath = Microsoft.VisualBasic.Left(MenuFD.FileName, LPos)

        End If

    End Sub

    Private Sub Btn_BrowseExternalItemLink_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BrowseLinkExternal.Click

        Dim StartPath As String = Txt_SetItemLink.Text

        ' The shared Xloc and Yloc are saved here and restored after the dialog, so whatever the
        ' dialog leaves in them does not persist.
        Dim locX As String = Xloc
        Dim locY As String = Yloc

        Separator_Panel.Visible = False

        Frm_WebIndexExtPath.Txt_ExtPath.Text = StartPath

        ' Posting is enabled only when the dialog sets OK and the item title is not blank.
        OK = False ' only set true if the user actually fills in what is asked

        Frm_WebIndexExtPath.ShowDialog()

        If OK And Trim(Txt_SetItemTitle.Text) > "" Then
            Txt_SetItemLink.ForeColor = Color.DarkRed

            Txt_SetItemLink.Refresh()
            Btn_PostItem.Enabled = True

            Btn_PostItem.Refresh()
        End If

        Xloc = locX
        Yloc = locY

    End Sub

    ' Start editing
    Private Sub Btn_SelectForEdit_Click(sender As System.Object, e As System.EventArgs) Handles Btn_SelectForEdit.Click
        Dim rowX As Integer
        ' Editing needs a selected title row: the title comes from that row and the link from the
        ' next row, and a negative result turns the edit button off.
        rowX = GetSelectedLine()
        If rowX < 0 Then
            Btn_SelectForEdit.Enabled = False
        Else
            Lab_ToDo.Text = "Edit item number:  " & LstV_IndexItems.Items(rowX).SubItems(1).Text
            ' Setting the post button to PostBack puts it into edit mode, while moving and
            ' deleting stay disabled until the edit is posted.
            Btn_PostItem.Text = PostBack
            Txt_SetItemTitle.Text = Trim(LstV_IndexItems.Items(rowX).Text)
            Txt_SetItemLink.Text = Trim(LstV_IndexItems.Items(rowX + 1).Text)
            Txt_SetItemLink.ForeColor = LstV_IndexItems.Items(rowX + 1).ForeColor
            Btn_SelectForEdit.Enabled = False
            Btn_Up.Enabled = False : Btn_Down.Enabled = False : Btn_UpUp.Enabled = False : Btn_DownDown.Enabled = False : Btn_Delete.Enabled = False
        End If
    End Sub

End Class
