' Saves the edited sequence diagram as a PNG named by Lab_Ident.Text in DirSeqs, and prints the
' stored diagrams as a list or four to a page. Saving first checks the title and, when K123 is 2,
' a pilot or F/U ident, and asks before replacing an existing file. It then renders either the
' visible part of WkgSeqImg or a copied image into a bitmap 313 pixels wide and adjusts its tone
' with RefineImage. FileTheImage adds the title band and writes the file, which is then read back
' into SeqImg and WkgSeqImg. Printing runs through the PrintPage handler, which keeps its place
' across calls in the shared fields RestartHere, Pick and PageCount, and PrintFooter resets them
' when another copy is due.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class Frm_SequenceImageEditor
    Inherits Form

    Private Sub Btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                                   Handles Menu_Save.Click, Ctx_Save.Click, Btn_Save.Click
        ' An empty title stops the save before any file or image is touched, so exiting here
        ' leaves everything as it was.
        If ImgTitle1 = "" Then
            Msg_Text = "Add a title please ..."
            Msg_Text = Msg_Text & "¦Please select a sequence first!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        'If not saving after placing an image from the library ...
        If K123 = 2 Then
            ' ... F/U image needs the 'F/U letter identity', other images need a pilot name
            Select Case SeqDesc(12, SeqNum)
                ' Case "U" is the Free Unknown branch; a SelectedIndex below 0 means nothing is
                ' chosen in the combo.
                Case "U"
                    If ComboFUident.SelectedIndex < 0 Then
                        Msg_Text = "No F/U Ident selected ..."
                        Msg_Text = Msg_Text & "¦A Sequence Identity letter is required for this Free Unknown sequence."
                        Msg_Text = Msg_Text & "¦Select the correct letter, then Save the file."
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                        Exit Sub
                    End If
                Case Else
                    'If pilot name is blank, must add a pilot
                    If ComboPilotName.SelectedIndex < 0 Then
                        Msg_Text = "No pilot selected ..."
                        Msg_Text = Msg_Text & "¦A Pilot must be selected for this Free sequence."
                        Msg_Text = Msg_Text & "¦Select the correct Pilot, then Save the file."
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                        Exit Sub
                    End If
            End Select
        End If

        'Establish if sequence already saved ...
        If My.Computer.FileSystem.FileExists(DirSeqs & "/" & Lab_Ident.Text) Then
            'Image is already saved ... save it again?
            Msg_Text = "File exists ..."
            Msg_Text = Msg_Text & "¦A sequence diagram is already stored with this filename!"
            Msg_Text = Msg_Text & "¦Are you sure you want to replace it with this diagram?"
            Msg_BtnTxt = "OK¦Cancel"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            ' Any answer other than Y, including Cancel, leaves the existing file untouched.
            If ShowMessage(Me) <> "Y" Then Exit Sub

            'Delete the current display image in the picture box
            Dim tBm As New Bitmap(WkgSeqImg.Width, WkgSeqImg.Height)
            ' WkgSeqImg is cloned before ImageDelete and put back from the clone afterwards, so
            ' the diagram being saved survives the removal of the old one.
            tBm = CType(WkgSeqImg.Clone(), Bitmap)
            ImageDelete()
            WkgSeqImg = CType(tBm.Clone, Image)
            tBm.Dispose()
            ' ImageDelete reports through the shared OK flag; on False the save stops here, with
            ' WkgSeqImg already restored.
            If OK = False Then Exit Sub ' Show failed ...
        End If

        ' GraphicsUnit.Pixel makes the source rectangles in the DrawImage calls below count in
        ' pixels.
        Dim UseMm = GraphicsUnit.Pixel

        ' CopiedImage selects the path: False renders what the picture box currently shows, True
        ' takes a whole copied image; both paths end with a bitmap passed to FileTheImage.
        If CopiedImage = False Then

            ' ** Image was NOT from the Sequence Library
            ' Width in full image pixels of the area shown in WkgSeqImg
            Dim PbxWidth = CInt(Pbx_Image.Width / Zoom)
            ' Dividing the picture box size by Zoom gives the visible area in full-image pixels; a
            ' 626 by 400 box gives 626 by 400 at Zoom 1 and 313 by 200 at Zoom 2.
            Dim PbxHeight = CInt(Pbx_Image.Height / Zoom)

            'Part of the image displayed => colour circles lost
            Dim SrcOffsetX = CSng(OffsetX / Zoom)
            ' The scroll offsets are converted to image pixels the same way and used as the point
            ' where WkgSeqImg is drawn, so the scrolled-to region falls inside BmPrt, lifted 3
            ' pixels.
            Dim SrcOffsetY = CSng(OffsetY / Zoom)
            Dim DstWidth = 313     'width of new scaled pixel image
            ' The output is 313 pixels wide and keeps the visible area's aspect ratio: 626 by 400
            ' visible pixels become 313 by 200.
            Dim DstHeight = CInt(DstWidth * PbxHeight / PbxWidth)
            Dim DstRect = New Rectangle
            DstRect.Width = PbxWidth
            DstRect.Height = PbxHeight

            ' Image pixels => bitmap 
            Dim BmPrt = New Bitmap(PbxWidth, PbxHeight)
            Dim g4 = Graphics.FromImage(BmPrt)
            ' Clearing to white matters because PxLinesBlank treats bytes of 254 and above as
            ' blank, and a new bitmap otherwise starts as transparent black.
            g4.Clear(Color.White)
            'Get image of full picture box
            Dim DstPnt = New Point(CInt(SrcOffsetX), CInt(SrcOffsetY - 3))
            g4.DrawImage(WkgSeqImg, DstPnt)


            ' Bitmap pixels => smaller bitmap
            Dim BmRes = New Bitmap(DstWidth, DstHeight)
            Dim g5 = Graphics.FromImage(BmRes)
            g5.Clear(Color.White)
            ' The scale maps the whole PbxWidth by PbxHeight bitmap onto the 313-wide target; 626
            ' by 400 is drawn at half size into 313 by 200.
            g5.ScaleTransform(DstWidth / PbxWidth, DstHeight / PbxHeight)
            g5.SmoothingMode = SmoothingMode.HighQuality
            g5.DrawImage(BmPrt, New Point(0, 0))

            ' Adjust brightness and/or contrast if needed
            GetBrightnessAndContrast(BrtVal, ConVal)
            ' GetBrightnessAndContrast fills BrtVal and ConVal, the shared values RefineImage
            ' reads, so it has to run first.
            RefineImage(BmRes)

            ' PxLinesBlank sets ImgBlnkLines to the number of near-white rows at the bottom of
            ' BmRes.
            PxLinesBlank(BmRes)
            ' Ten of the blank rows are kept as a bottom margin: with 41 blank rows, a height of
            ' 200 becomes 200 - 31 = 169.
            DstHeight = DstHeight - (ImgBlnkLines - 10)

            ' Source rectangle
            Dim SrcRect = New Rectangle(0, 36, 313, DstHeight)

            ' Destination rectangle array
            Dim DstPts() As Point
            ' The three points are the upper-left, upper-right and lower-left corners of the
            ' destination. Source and destination both start at row 36, so the copy is unscaled,
            ' BmRes's own top 36 rows are left out, and rows 0 to 35 stay white for the title
            ' band.
            Dim DstPx1 = New Point(0, 36)
            Dim DstPx2 = New Point(313, 36)
            Dim DstPx3 = New Point(0, DstHeight + 36)
            DstPts = New Point() {DstPx1, DstPx2, DstPx3}

            ' Add title & wind to image and save it ...
            Dim BmFileCopy = New Bitmap(DstWidth, DstHeight)
            Dim g6 = Graphics.FromImage(BmFileCopy)
            g6.Clear(Color.White)
            g6.DrawImage(BmRes, DstPts, SrcRect, UseMm)

            ' FileTheImage works on its own clone, so the local bitmaps and graphics can be
            ' disposed once it returns.
            FileTheImage(BmFileCopy)
            g4.Dispose()
            g5.Dispose()
            g6.Dispose()
            BmFileCopy.Dispose()
            BmPrt.Dispose()
            BmRes.Dispose()

        Else
            ' ** Image *WAS* from the Sequence Library
            Dim LineHeight As Integer
            LineHeight = 0

            ' A library image uses WkgSeqImg as the source; otherwise CopyImage is used as it
            ' stands. LineHeight sets the bottom of the destination: for a 300-row source, the
            ' drawing spans rows 36 to 342 in the library case and 36 to 372 otherwise.
            If LibraryImage Then
                LineHeight = 42
                CopyImage = WkgSeqImg
            Else
                LineHeight = 72
            End If
            ' BmFileCopy takes the source's size, so anything drawn past its height is clipped.
            Dim BmFileCopy = New Bitmap(CopyImage.Width, CopyImage.Height)
            Dim g6 = Graphics.FromImage(BmFileCopy)

            Dim DstRect = New Rectangle(0, 36, 313, CopyImage.Height)

            'Destination rectangle array
            Dim DstPts() As Point
            Dim DstPx1 = New Point(0, 36)
            Dim DstPx2 = New Point(313, 36)
            Dim DstPx3 = New Point(0, CopyImage.Height + LineHeight)
            DstPts = New Point() {DstPx1, DstPx2, DstPx3}

            g6.Clear(Color.White)
            g6.DrawImage(CopyImage, DstPts, DstRect, UseMm)
            ' Fixed values replace the shared BrtVal and ConVal here. Brightness 0 leaves bytes
            ' unchanged, and ConVal 10 gives a contrast exponent of 1 + 10/12, about 1.83.
            BrtVal = 0 : ConVal = 10
            RefineImage(BmFileCopy)

            FileTheImage(BmFileCopy)
            ' Resetting CopiedImage sends the next save down the picture-box path.
            CopiedImage = False

        End If

        ShowFileMessage(3)
        HdrStrip_2.Text = ImgSrc1
        ToolStrip_DeleteImage.Enabled = True
        Size_Zoom.Enabled = False
        Hscrollbar.Enabled = False
        Vscrollbar.Enabled = False
        Menu_DeleteImage.Enabled = True
        ImageIsFromFile = False

        ' The pilot and F/U lists are rebuilt after the write so they take the newly stored file
        ' into account.
        UpdateCombosForStoredSeqs()

        ' Read in the bitmap from the file ...
        SeqImg = GetImage(DirSeqs & "/" & Lab_Ident.Text)
        ' The diagram is reloaded from the saved PNG, so the working image now carries the title
        ' band and wind arrow exactly as filed.
        WkgSeqImg = SeqImg
        ImageIsFromFile = True
        SetUpEnables(False)
        SetIsUpdated(False)
        WorkStarted = True
        LibraryImage = False

        Btn_Save.Enabled = False
        Menu_Save.Enabled = False
        Ctx_Save.Enabled = False
        Timer_ImgRefresh.Start()
    End Sub

    ''' <summary>
    ''' Draws the header onto a clone of Bm3 and writes it as PNG to DirSeqs/Lab_Ident.Text,
    ''' replacing any file of that name; Bm3 itself is left unchanged for the caller to dispose.
    ''' </summary>
    Private Sub FileTheImage(ByVal Bm3 As Bitmap)
        Dim BmFile As Bitmap
        BmFile = CType(Bm3.Clone(), Bitmap)

        Dim g7 = Graphics.FromImage(BmFile)
        Dim pen = New Pen(Brushes.LightGray)
        Dim rect = New Rectangle
        rect.X = 0
        rect.Y = 0
        ' A 312 by 35 outline covers columns 0 to 312 and rows 0 to 35, the 36-pixel band both
        ' save paths leave white.
        rect.Width = 312
        rect.Height = 35
        g7.DrawRectangle(pen, rect)
        g7.DrawString(ImgTitle1, FntArial_08B, Brushes.Navy, 7, 5)
        ' The two title lines sit at y 5 and y 18, and the "≡ " marker is stripped from the
        ' second.
        g7.DrawString(ImgTitle2.Replace("≡ ", ""), FntArial_08B, Brushes.Navy, 7, 18)
        ' WindArrow draws with g7, so it must run before g7 is disposed.
        WindArrow(g7, 80)
        g7.Dispose()
        pen.Dispose()
        ' Save full circles image for use by 'print full size' option
        BmFile.Save(DirSeqs & "/" & Lab_Ident.Text, Imaging.ImageFormat.Png)
        BmFile.Dispose()
    End Sub

    ' *** USE ALLOWS ADJUSTMENTS TO BRIGHTNESS AND/OR CONTRAST
    Private Sub RefineImage(ByRef Bm2 As Bitmap)
        ' Every byte of the locked pixel data, alpha included, goes through a brightness step and
        ' then a contrast step; exceptions are caught and ignored.
        If Bm2 Is Nothing Then Exit Sub ' no image
        Try
            ' Get the pixels
            Dim TotPix As Integer = Bm2.Height * Bm2.Width * 4
            Dim Bits As System.Drawing.Imaging.BitmapData = Bm2.LockBits(New Rectangle(0, 0, Bm2.Width, Bm2.Height),
              System.Drawing.Imaging.ImageLockMode.ReadWrite, Bm2.PixelFormat)
            Dim pi0 As IntPtr = Bits.Scan0
            Dim pix(TotPix - 1) As Byte
            ' Copy the pixel data
            System.Runtime.InteropServices.Marshal.Copy(pi0, pix, 0, TotPix)

            ' To incorporate brightness and contrast changes, 
            Dim ConLevel As Single
            Dim tbv1 As Integer

            ' A ConLevel above 1 steepens the contrast curve; ConVal 0 gives 1, which leaves bytes
            ' unchanged.
            ConLevel = 1 + ConVal / 12
            Dim pixBrtCon As Integer
            For i = 0 To TotPix - 1
                Dim TmpPix As Integer = pix(i)
                ' For brightness, bytes up to 127 are scaled by 1 + BrtVal/20, and higher bytes
                ' move that fraction of the way toward 255; at BrtVal 0 both leave the byte as it
                ' is.
                If TmpPix <= 127 Then
                    tbv1 = CInt(TmpPix * (1.0 + BrtVal / 20))
                Else
                    tbv1 = CInt(TmpPix + (255 - TmpPix) * (BrtVal / 20))
                End If

                ' For contrast, each half around 127 is bent by a power curve: at ConLevel 1.83,
                ' 64 becomes 36 and 200 becomes 228, while 0, 127 and 255 stay put.
                If tbv1 <= 127 Then
                    pixBrtCon = CInt(127.0 * ((tbv1 / 127) ^ ConLevel))
                Else
                    pixBrtCon = CInt(255.0 - 127.0 * ((255 - tbv1) / 127) ^ ConLevel)
                End If
                pix(i) = CByte(pixBrtCon)
            Next

            ' Copy the pixels back to bitmap
            System.Runtime.InteropServices.Marshal.Copy(pix, 0, pi0, TotPix)
            Bm2.UnlockBits(Bits)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Counts the trailing near-white rows by scanning bytes backward for the first value below
    ''' 254; 1252 is one row of a 313-pixel bitmap at 4 bytes. For height 200, TotPix is 250400, and
    ''' a hit at index 200000 gives ImgBlnkLines = CInt(50400 / 1252) = 40.
    ''' </summary>
    Private Sub PxLinesBlank(ByRef BmFin0 As Bitmap)
        ' *** TO CALCULATE THE NUMBER OF TRAILING BLANK PX LINES IN IMAGE SAVED ...
        '     Used to adjust canvas height when saving images >>> PrintRectangle.Height

        ImgBlnkLines = 0
        Dim TotPix As Integer = BmFin0.Height * BmFin0.Width * 4
        Dim Bits As System.Drawing.Imaging.BitmapData = BmFin0.LockBits(New Rectangle(0, 0, BmFin0.Width, BmFin0.Height),
          System.Drawing.Imaging.ImageLockMode.ReadWrite, BmFin0.PixelFormat)
        Dim pi0 As IntPtr = Bits.Scan0
        Dim pix(TotPix - 1) As Byte

        ' Copy the pixel data
        System.Runtime.InteropServices.Marshal.Copy(pi0, pix, 0, TotPix)
        ' Starting at Height × 1252 - 1 reaches the last byte only for a 313-wide bitmap, which is
        ' the width the save path passes.
        Dim pixOut As Integer = BmFin0.Height * 1252 - 1
        Dim PxCnt As Integer
        For PxCnt = pixOut To 1 Step -1
            If pix(PxCnt) < 254 Then Exit For
        Next
        ' If no byte below 254 is found, the loop ends with PxCnt at 0 and the whole height counts
        ' as blank.
        If PxCnt < BmFin0.Height * 1252 Then ImgBlnkLines = CInt((TotPix - PxCnt) / 1252)

        ' Release the bitmap
        BmFin0.UnlockBits(Bits)

    End Sub

    ''' <summary>
    ''' Each selection is restored by index after its list is rebuilt, so the chosen entry stays
    ''' selected only if its position is unchanged.
    ''' </summary>
    Private Sub UpdateCombosForStoredSeqs()
        Dim SelIdx As Integer
        If ComboPilotName.Enabled Then
            SelIdx = ComboPilotName.SelectedIndex
            MakeSeqImgList()
            FillPilotCombo()
            ComboPilotName.SelectedIndex = SelIdx
        End If
        If ComboFUident.Enabled Then
            SelIdx = ComboFUident.SelectedIndex
            MakeFUidentCombo()
            ComboFUident.SelectedIndex = SelIdx
        End If
    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Me.Close()
    End Sub

    Private Sub FormIsClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only for unsaved changes while Save is still enabled;
        ' Frm_SaveChangesQuery answers through OK, and a yes runs the same save as the button.
        If (IsUpdated = True And Btn_Save.Enabled = True) Then

            Frm_SaveChangesQuery.ShowDialog()

            If OK = True Then
                Btn_Save_Click(New Object, New System.EventArgs())
            End If

        End If

        ' The updated state is cleared whatever the answer, before the closing steps that follow.
        SetIsUpdated(False)

        ' If a new sequence was created, add it to existing total ...
        If nseq > 0 Then
            Combo_SaveCurrentSeqGrp(ComboSeq, Me)
        End If

        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        SaveCtxFile()

    End Sub

    ' *** THIS COULD ALSO BE PLACED IN FUNCTIONS ...
    Private Sub PrintDocument1_Print(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' RestartHere carries state between PrintPage calls: 0 loads the list and starts at item
        ' 1, 1 continues from Pick with a note, and 2 ends the job without drawing.
        If RestartHere = 2 Then Exit Sub

        ' Yadd is the running vertical offset below PmrgT; each header line adds its own height.
        Yadd = 0

        ' *** SET UP HEADER
        ' Competition name ...
        e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT)
        Yadd = Yadd + 24

        'Event & airfield
        e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 25

        'Organising club
        e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd = Yadd + 14

        'Contest Date
        e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd = Yadd + 35

        'Load array
        If RestartHere = 0 Then
            ' GetSeqImgListInfo reports through OK; on False the message shows the folder held in
            ' SeqImgList(0), and the page keeps only its header.
            GetSeqImgListInfo()
            If OK = False Then

                Msg_Text = "Not yet ..."
                Msg_Text = Msg_Text & "¦There are no images stored for " & Invts & NameEvent & Invts & " here:"
                Msg_Text = Msg_Text & "¦Image folder location:  " & SeqImgList(0) & "¦ "
                Msg_Text = Msg_Text & "¦Make some images first, or reset the folder location using"
                Msg_Text = Msg_Text & "¦the main menu:  File > Default DRARATIA folder / data locations"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                Exit Sub
            End If

            Pick = 1   '1st item
            RestartHere = 1

        ElseIf RestartHere = 1 Then
            ' Restart from page 2 ...
            e.Graphics.DrawString("Continued from page " & PageCount - 1, FntArial_06I, Brushes.Black, PmrgL + 550, PmrgT + 6)
            Yadd = Yadd + 15
        Else
            Exit Sub
        End If

        ' Print the sequence details from TxStore3(3, Pick) in some form ...

        'IMAGE NAME
        'TxStore3(2,Pick)
        'SEQUENCE NAME
        'TxStore3(1,Pick)
        'LEVEL DIGITS + NAME
        'TxStore3(0,Pick)
        Dim SeqLCn As String
        Dim LastItem As Integer = UBound(SeqImgList)

        Page_Logo(sender, e)
        PrintBGthisline = False
        ' PrintList chooses the layout: one text row per item here, or four images per page
        ' through PrintDocument4up_Print.
        If PrintList = True Then
            e.Graphics.DrawString("Level", FntArial_07I, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString("Sequence", FntArial_07I, Brushes.Black, PmrgL + 35, PmrgT + Yadd)
            e.Graphics.DrawString("Applies to", FntArial_07I, Brushes.Black, PmrgL + 300, PmrgT + Yadd)
            e.Graphics.DrawString("Image filename", FntArial_07I, Brushes.Black, PmrgL + 650, PmrgT + Yadd)
            Yadd = Yadd + 15
        End If

        Do
            ' Print next pitem

            If PrintList = True Then
                BackgroundStrips(e, PmrgL, PmrgT + Yadd, 950, 16)

                SeqLCn = TxStore3(0, Pick)
                ' TxStore3(0, Pick) holds the level digits and name: the first 3 characters print
                ' as the level and everything after the fifth as the name, so the entry must be at
                ' least 5 characters long.
                e.Graphics.DrawString(Strings.Left(SeqLCn, 3), FntArial_09R, Brushes.Black, PmrgL, PmrgT + Yadd)
                e.Graphics.DrawString(Strings.Right(SeqLCn, Len(SeqLCn) - 5), FntArial_09R, Brushes.Black, PmrgL + 35, PmrgT + Yadd)
                e.Graphics.DrawString(TxStore3(1, Pick), FntArial_09R, Brushes.Black, PmrgL + 300, PmrgT + Yadd)
                e.Graphics.DrawString(TxStore3(2, Pick), FntArial_09R, Brushes.Black, PmrgL + 650, PmrgT + Yadd)
                ' Rows are 17 units apart within a level and 22 where the next item's level
                ' differs, which groups the levels visually; the last item always takes 17.
                If Pick < UBound(SeqImgList) Then
                    If TxStore3(0, Pick) <> TxStore3(0, Pick + 1) Then
                        Yadd = Yadd + 22
                    Else
                        Yadd = Yadd + 17
                    End If
                Else
                    Yadd = Yadd + 17
                End If
                Pick += 1   ' Get next item from sorted list
                ' A new page starts once fewer than 90 units remain below PrintMaxHeight, and the
                ' continuation note is drawn only while items are left.
                If PrintMaxHeight - Yadd < 90 Then

                    ' Insufficient space for another item.  Quit or set up a new page ...
                    Yadd = Yadd + 23
                    If Pick < UBound(SeqImgList) + 1 Then
                        e.Graphics.DrawString("Continued on page " & PageCount + 1, FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
                    End If

                    PrintFooter(sender, e)
                    If Pick < UBound(SeqImgList) + 1 Then
                        ' Setting HasMorePages and leaving makes the print framework call this
                        ' handler again, which resumes at Pick with RestartHere still 1.
                        e.HasMorePages = True
                        PageCount += 1
                        Exit Do ' Print next page
                    Else
                        Exit Do ' EOJob
                    End If
                ElseIf Pick > UBound(SeqImgList) Then
                    ' Last item printed ...
                    PrintFooter(sender, e)
                End If
                ' eof PrintList = True ...
            Else
                ' Print 4 x pages across single page
                PrintDocument4up_Print(sender, e)
                ' PrintDocument4up_Print has already moved Pick on by up to four items, so the
                ' page count and HasMorePages are decided once per page here.
                PrintFooter(sender, e)

                If Pick < UBound(SeqImgList) + 1 Then
                    PageCount += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf Pick = UBound(SeqImgList) + 1 Then
                    e.HasMorePages = False
                    RestartHere = 2
                    Exit Sub
                End If
            End If
        Loop While Pick < UBound(SeqImgList) + 1
        ' Jobs done - all sequences printed.

    End Sub

    ''' <summary>
    ''' Draws up to four stored images side by side, 260 units apart, starting at Pick. Each image
    ''' gets its level, sequence and file name as captions below, and Pick moves past every item
    ''' handled.
    ''' </summary>
    Private Sub PrintDocument4up_Print(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Print 4 x images across single page
        Page_Logo(sender, e)

        Dim VrStep As Integer
        VrStep = 260
        Dim ImgNam As String = ""
        Dim Img As Image

        For RowCount = 1 To 4
            Try
                ImgNam = TxStore3(2, Pick)
                Dim pen = New Pen(Brushes.LightSteelBlue)
                Img = Image.FromFile(DirSeqs & "/" & ImgNam)
                ' Scale 0.71 fits a 313-pixel image drawn 7 pixels in to the 227-pixel width of
                ' BmPrt: (313 + 7) × 0.71 ≈ 227.
                Dim ImgScale As Single = 0.71
                Dim SrcHeight As Integer = CInt(Img.Height * ImgScale)
                Dim BmPrt = New Bitmap(227, SrcHeight)
                Dim gB As Graphics
                gB = Graphics.FromImage(BmPrt)
                gB.ScaleTransform(ImgScale, ImgScale)
                gB.DrawImage(Img, New Point(7, 0))
                Img.Dispose()

                Dim rect1B = New Rectangle
                ' Draw a border for the image ...

                If Mid(Flags, 95, 1) <> "N" Then
                    ' Character 95 of Flags set to N suppresses the border drawn around each
                    ' image.
                    rect1B = New Rectangle(PmrgL + (RowCount - 1) * VrStep, PmrgT + 95, 229, SrcHeight + 15)
                    e.Graphics.DrawRectangle(pen, rect1B)
                End If
                rect1B = New Rectangle(PmrgL + (RowCount - 1) * VrStep, PmrgT + 100, 225, SrcHeight)
                e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
                ' The 227-wide bitmap is drawn into a 225-wide rectangle, so it is narrowed
                ' slightly.
                e.Graphics.DrawImage(BmPrt, rect1B)

            Catch ex As Exception
                ' A failed load only shows a message; the captions and the Pick increment sit
                ' outside the Try, so printing moves on to the next item.
                Msg_Text = "File opening problem ..."
                Msg_Text = Msg_Text & "¦Ooops - DRARATIA can't open the image file '" & ImgNam & ".png'"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
            End Try

            'LEVEL DIGITS + NAME
            'TxStore3(0,Pick)
            e.Graphics.DrawString(TxStore3(0, Pick), FntArial_07I, Brushes.Black, PmrgL + 10 + (RowCount - 1) * VrStep, PmrgT + 610)

            'SEQUENCE NAME
            'TxStore3(1,Pick)
            e.Graphics.DrawString(TxStore3(1, Pick), FntArial_07I, Brushes.Black, PmrgL + 10 + (RowCount - 1) * VrStep, PmrgT + 622)

            'IMAGE NAME
            'TxStore3(2,Pick)
            e.Graphics.DrawString(TxStore3(2, Pick), FntArial_07I, Brushes.Black, PmrgL + 10 + (RowCount - 1) * VrStep, PmrgT + 634)

            Pick += 1
            ' Leaving after the last item leaves Pick at UBound + 1, the value the callers test
            ' for the end of the list.
            If Pick > UBound(SeqImgList) Then Exit For
        Next

        'Page incomplete and more to follow on next page?
        If Pick < UBound(SeqImgList) + 1 Then e.Graphics.DrawString("Continued on page " & (PageCount + 1), FntArial_06I, Brushes.Black, PmrgL + 885, PmrgT + 685)

        ' Jobs done - all sequences printed.
    End Sub

    Private Sub PrintFooter(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Two or more copies to the same printer will be fed in one 
        'by one disregarding the page numbers

        FooterType = 1
        FooterOfst = 0
        CalcType = ""
        ' Yadd is reset to 660 so the footer sits at the same height on every page, however far
        ' the body reached.
        Yadd = 660
        FooterBuild("")
        FooterPrint(sender, e)

        ' The footer of the last page counts a copy; while copies remain, RestartHere 0 and
        ' PageCount 1 restart the list from the top for the next copy.
        If Pick <= UBound(SeqImgList) Then Exit Sub
        PrintCopy += 1
        If PrintCopy <= PrintCopies Then
            RestartHere = 0
            PageCount = 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub
    ''' <summary>
    ''' Handles every print and print-dialog command. It checks the report title, rebuilds the image
    ''' list and picks the list or 4-up layout from the sender's Name. It then sets landscape and
    ''' either shows the print dialog or targets the default printer before calling PrintTheJob.
    ''' </summary>
    Private Sub Output_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                             Handles Menu_Dialog4Up.Click, Menu_DialogList.Click, ToolStrip_Dialog4Up.Click,
                                                     ToolStrip_DialogList.Click, Output_Dialog4Up.Click, Output_DialogList.Click,
                                                     Menu_Print4Up.Click, ToolStrip_Print4Up.Click, Output_Print4Up.Click, Output_PrintList.Click,
                                                     Menu_PrintList.Click, ToolStrip_PrintList.Click
        Dim Step1 As String = "admin_txtseqs"
        ReviewReportTitle(Step1)
        SetOutputTitleText(Menu_TitleEdit)
        ' A False OK from the title steps cancels printing before the image list is rebuilt.
        If OK = False Then Exit Sub

        MakeSeqImgList()

        Dim SenderName As Object
        Try
            ' sender is late-bound; if it has no Name member the access throws, and the catch
            ' compares sender itself with the string "dialog" to choose the list layout.
            SenderName = sender.name
            If SenderName = "Output_PrintList" OrElse SenderName = "ToolStrip_PrintList" OrElse
            SenderName = "ToolStrip_DialogList" OrElse SenderName = "Menu_PrintList" OrElse SenderName = "Menu_DialogList" OrElse SenderName = "dialog" OrElse
            SenderName = "Output_DialogList" Then
                PrintList = True
            Else
                PrintList = False
            End If
        Catch exMIE As Exception
            If sender = "dialog" Then PrintList = True
        End Try

        ' Set landscape printing here

        SetLandscape(PrintDocument1)

        OK = True

        ' Only senders whose ToString contains "Dialog" get the print dialog; all others print
        ' straight to the default printer.
        If sender.ToString.Contains("Dialog") Then

            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)

        Else
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If

        ' PrintDialogShow can clear OK, which skips the job; character 4 of Flags is passed on to
        ' PrintTheJob.
        If OK Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
        Timer_ImgRefresh.Start()
    End Sub

End Class
