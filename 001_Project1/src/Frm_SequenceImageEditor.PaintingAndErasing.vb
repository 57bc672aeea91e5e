' Shows, pans, zooms and erases a sequence image in Pbx_Image, and draws the title band with its
' wind-direction arrow above it. SeqImg is kept as the original and WkgSeqImg as the image being
' shown and edited. CntrX, CntrY, Zoom, OffsetX and OffsetY are shared by painting, dragging, the
' scroll bars and the eraser, so all of them map between screen and image pixels the same way.
' Most handlers request a repaint by starting Timer_ImgRefresh or Timer_TitleRefresh and setting
' RefreshBG or RefreshTitle rather than drawing at once. HdrStrip_2.Text compared with ImgSrc1 to
' ImgSrc6 decides which controls are enabled.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.IO
Imports System.Math

Partial Public Class Frm_SequenceImageEditor
  Inherits Form

  ''' <summary>
  ''' Picks one of three states from whether a file named by Lab_Ident.Text exists in DirSeqs: ask
  ''' the user about an existing image, show the stored image, or reset to the empty "no image"
  ''' layout.
  ''' </summary>
  Private Sub SetImageStatus()

    ' Sets the status of the Sequence image;  i.e. whether newly created, modified, erased, restored, etc and
    ' what to do with the image:  save to disk, clear, print, etc.

    If Lab_Ident.Text <= "" Then Return
    If My.Computer.FileSystem.FileExists(DirSeqs & "/" & Lab_Ident.Text) Then

      ' Sets up combos, etc ready for working with the Image, either stored, newly imported, grabbed or pasted.

      If WorkStarted And Not ImageIsFromFile And Not Lab_ImageStatus.Visible Then

        ' requests the user to state how to decide the matter 

        Dim tMsg As String = "You already have a stored image for this sequence"
        ' The wording only mentions the pilot when a pilot is selected.
        If ComboPilotName.SelectedIndex < 0 Then tMsg &= "!" Else tMsg &= "/Pilot combination!"
        Msg_Text = "Ooops - decision time ..." : Msg_Text &= "¦" & tMsg & "¦ "
        Msg_Text &= "¦Click  [Yes]  to continue making a new image to replace the old one,"
        Msg_Text &= "¦   or    [No]   to clear this new image and display the stored one."
        ' Returns without loading anything, so the working image is kept until the user answers
        ' the Yes/No message.
        Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I" : ShowMessage(Nothing)
        Return

      Else

        Lab_NoImage.Visible = False
        GetImageFromDisk(DirSeqs & "/" & Lab_Ident.Text)
        ' GetImageFromDisk reports failure through the shared OK flag, and the form is then left
        ' as it was.
        If Not OK Then Return
        ' Both fields now refer to the same image object, and editing stays disabled through
        ' SetUpEnables(False).
        WkgSeqImg = SeqImg
        ImageIsFromFile = True
        SetUpEnables(False)
        WorkStarted = True
        HdrStrip_2.Text = ImgSrc1
        Dim G As Graphics = Pbx_Image.CreateGraphics
        G.Clear(Color.White)
        ' The box height follows PaintPicture's fixed 0.8 scale for stored images, e.g. a 500
        ' pixel high image gives a 410 pixel box and a 532 pixel form.
        Pbx_Image.Height = CInt((WkgSeqImg.Height * 0.8) + 10)
        Height = Pbx_Image.Height + 122
        Timer_ImgRefresh.Start()

      End If

    ElseIf Lab_NoImage.Visible Then

      ' This flag indicates we arrived here again because the new or modified image opion was chosen in the
      ' warning message displayed below

      ShowFileMessage(1) ' No Image File found

    ElseIf WorkStarted Then

    ElseIf Not WorkStarted Or Not My.Computer.FileSystem.FileExists(DirSeqs & "/" & Lab_Ident.Text) Then

      ' Clears both images and the editing state so PaintPicture and the save buttons see "nothing
      ' loaded".
      SeqImg = Nothing : WkgSeqImg = Nothing : WorkStarted = False
      SetUpEnables(False) : SetIsUpdated(False)
      Dim G As Graphics = Pbx_Image.CreateGraphics
      G.Clear(Color.White) : Lab_NoImage.Visible = True
      Pbx_Image.Height = 371 : Height = 493
      ShowFileMessage(1) ' No Image File found
      ImageIsFromFile = False

    End If

  End Sub

  ''' <summary>
  ''' Draws either the zoomed and panned working image or a stored image at a fixed scale, then sets
  ''' the button enables from the image source and chains a title refresh.
  ''' </summary>
  Private Sub PaintPicture()

    ' Writes the image on the Image Progress box

    If Not WorkStarted Then Return

    Dim G As Graphics = Pbx_Image.CreateGraphics

    ' The background is cleared only once per request, so normal repaints draw over the previous
    ' frame without flicker.
    If RefreshBG Then
      G.Clear(Color.White)
      RefreshBG = False
    End If

    If WkgSeqImg IsNot Nothing Then

      ' A working (grabbed, pasted or edited) image is drawn centred on CntrX/CntrY at the current
      ' Zoom.
      If Not ImageIsFromFile And Not Lab_NoImage.Visible Then

        G.SmoothingMode = SmoothingMode.HighQuality

        ' The image's top-left corner is placed so that its centre lands on CntrX/CntrY, e.g.
        ' CntrX 375, width 600 and Zoom 0.5 give OffsetX 225. SequenceImageErasing reuses these
        ' offsets to map the mouse back onto image pixels.
        OffsetX = CntrX - (WkgSeqImg.Width * (Zoom) / 2)
        OffsetY = CntrY - (WkgSeqImg.Height * (Zoom) / 2)
        ' Translating before scaling keeps the offset in screen pixels while the image itself is
        ' scaled.
        G.TranslateTransform(CSng(OffsetX), CSng(OffsetY))
        G.ScaleTransform(CSng(Zoom), CSng(Zoom))
        G.DrawImage(WkgSeqImg, New Point(0, 0))

      Else

        ' Any exception while reading or drawing the stored image is swallowed and the box is left
        ' as it is.
        Try
          If WkgSeqImg.Height > 0 Then
            Lab_NoImage.Visible = False
            G.TranslateTransform(3, 6)
            G.ScaleTransform(CSng((0.8)), CSng((0.8)))
            G.DrawImage(WkgSeqImg, New Point(-4, -5))
            ShowFileMessage(3)
          End If
        Catch ex As Exception
        End Try

      End If

    Else
      ' With no image at all, the sequence combo handler is rerun and the "no image" message is
      ' shown.
      ComboSeq_SelectedIndexChanged(New Object, New System.EventArgs)
      ShowFileMessage(1) ' No Image File found
      Lab_NoImage.Visible = True : IsUpdated = False
    End If

    ' A stored image (ImgSrc1) can be neither cleared nor saved, ImgSrc3 can only be cleared, and
    ' ImgSrc2 enables clearing, saving and the re-position panel.
    If HdrStrip_2.Text = ImgSrc1 Then
      Btn_ClearGrab.Enabled = False : Btn_Save.Enabled = False
      Menu_Save.Enabled = False : Ctx_Save.Enabled = False
    ElseIf HdrStrip_2.Text = ImgSrc3 Then
      Btn_ClearGrab.Enabled = True
    ElseIf HdrStrip_2.Text = ImgSrc2 Then
      Btn_ClearGrab.Enabled = True : Btn_Save.Enabled = True
      Menu_Save.Enabled = True : Ctx_Save.Enabled = True
      Pan_RePos.Visible = True
    End If

    ' Starting the title timer after each image paint redraws the title band whenever RefreshTitle
    ' is set.
    G.Dispose()
    Timer_TitleRefresh.Start()

  End Sub

#Region "Title and footer band"

  ''' <summary>
  ''' Does nothing unless RefreshTitle is set. It clears the band, redraws its border, writes both
  ''' title lines, draws the wind arrow and refreshes the zoom label.
  ''' </summary>
  Private Sub WriteTitle()

    ' Writes the Image Title on the Title display box

    If Not RefreshTitle Then Return

    Dim G As Graphics = Pbx_Title.CreateGraphics, P As New Pen(Brushes.LightGray), Rct As Rectangle

    G.Clear(Color.White)

    ' Redraw the border that is removed by the Clear ... dodgey tho, it still leaves a gap at the right ...

    Rct.X = 0 : Rct.Y = 0 : Rct.Width = Pbx_Title.Width - 1 : Rct.Height = 31
    G.DrawRectangle(P, Rct)

    ' The "≡ " marker and the placeholder text are removed so that only a real second title line
    ' is printed.
    tx = ImgTitle2.Replace("≡ ", "")
    If tx = "Pilots are registered for this" Then tx = ""

    G.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
    G.DrawString(ImgTitle1, FntArial_06B, Brushes.Navy, 8, 5)
    G.DrawString(tx, FntArial_06B, Brushes.Navy, 8, 16)

    WindArrow(G, 10)

    ZoomUpDn_ValueChanged()

    ' The first title redraw after a grab records the view as the reference that Pan_RePos_Click
    ' returns to.
    If JustGrabbed Then
      CntrX1st = CntrX : CntrY1st = CntrY : Zoom1st = Zoom : Hscroll1st = Hscrollbar.Value
      Vscroll1st = Vscrollbar.Value : SizeZoom1st = Size_Zoom.Value
      JustGrabbed = False
    End If

    ' Clearing the flag makes later title timer ticks return at once until something requests
    ' another redraw.
    RefreshTitle = False

  End Sub

#End Region

  ''' <summary>
  ''' Builds the image file name from the selected sequence, plus the pilot or the ident when one of
  ''' those combos is enabled, and a suffix from GetX("admin_icfn") with ".ctx" removed. For
  ''' example, pilot item "ABC…", sequence item characters 4 and 5 "07" and suffix "Club.ctx" give
  ''' "SeqImg_pABCs07_Club.png".
  ''' </summary>
  Private Sub MakeFilename()

    ' No sequence selected means no name can be built.
    If ComboSeq.SelectedIndex < 0 Then Return
    Dim OldFilename As String = Lab_Ident.Text, NewName As String

    tx = ""
    If ComboPilotName.Enabled Then
      If ComboPilotName.SelectedIndex >= 0 Then
        tx = "SeqImg_p" & Strings.Left(ComboPilotName.SelectedItem.ToString, 3)
        tx &= "s" & Mid(ComboSeq.SelectedItem.ToString, 4, 2)
      End If
    ElseIf ComboFUident.Enabled Then
      If Not ComboFUident.SelectedIndex < 0 Then
        ' The letter is the last character of ImgTitle2.
        tx &= "SeqImg_u" & Strings.Right(ImgTitle2, 1)
        tx = tx.Replace(" ≡", "")
        tx &= "s" & Mid(ComboSeq.SelectedItem.ToString, 4, 2)
      End If
    Else
      tx = "SeqImg_s" & Mid(ComboSeq.SelectedItem.ToString, 4, 2)
    End If

    ' FixBadChrs receives NewName and may alter it before it becomes the file name suffix.
    NewName = CStr(GetX("admin_icfn"))
    FixBadChrs(NewName, True, True, False)

    ' The label changes, and a title redraw is requested, only when the name actually differs.
    If OldFilename <> tx & "_" & NewName.Replace(".ctx", "") & ".png" Then
      Lab_Ident.Text = tx & "_" & NewName.Replace(".ctx", "") & ".png"
      RefreshTitle = True
    End If

    Timer_TitleRefresh.Start()

  End Sub

  ''' <summary>
  ''' Draws the wind line with three filled triangular barbs above it at one end, mirrored according
  ''' to which wind radio button is checked. x shifts the whole figure horizontally.
  ''' </summary>
  Private Sub WindArrow(ByVal G As Graphics, ByVal x As Integer)

    ' "G" is the graphics object wanting to get an arrow drawn on it, "X" is how many pixels to offset the
    ' arrow from the left hand end of the Boxes' black outline.

    ' What we do here, is draw the line representing the wind direction, and the double barbed arrowhead in a darker
    ' shade to indicate which radio button is selected.

    Dim Black As Boolean = True, P As New Pen(Brushes.Navy), B As New SolidBrush(Color.Navy)
    ' Black is always True, so this simply tests whether the right-wind button is checked.
    If Rad_WindRight.Checked = Black Then

      ' When Right Button is checked, draw the arrow pointing right

      Dim p1 As New Point(222 + x, 23), p2 As New Point(170 + x, 23), p3 As New Point(181 + x, 16)
      Dim p4 As New Point(181 + x, 23), p5 As New Point(192 + x, 16), p6 As New Point(192 + x, 23)
      Dim p7 As New Point(203 + x, 16), p8 As New Point(203 + x, 23)

      ' The points trace a sawtooth along y 23: each pair rises to y 16 and drops back, which
      ' gives three triangles.
      Dim Pts() As Point = {p1, p2, p3, p4, p5, p6, p7, p8}        ' order of points
      G.FillPolygon(B, Pts)

    Else

      ' When Left Button is checked, draw the arrow pointing left

      Dim p1 As New Point(170 + x, 23), p2 As New Point(222 + x, 23), p3 As New Point(211 + x, 16)
      Dim p4 As New Point(211 + x, 23), p5 As New Point(200 + x, 16), p6 As New Point(200 + x, 23)
      Dim p7 As New Point(189 + x, 16), p8 As New Point(189 + x, 23)

      Dim Pts() As Point = {p1, p2, p3, p4, p5, p6, p7, p8}       ' order of points
      G.FillPolygon(B, Pts)

    End If

    ' The 52 pixel baseline, from 170 + x to 222 + x, is drawn after the fill so it lies over the
    ' barbs' bases.
    G.DrawLine(P, CInt(170 + x), 23, CInt(222 + x), 23)

  End Sub

#Region "Form Resizing"

  ''' <summary>
  ''' Derives the layout from the form height, e.g. Height 493 gives Pbx_Image 365, Vscrollbar 336,
  ''' the zoom slider 315, the filename panel at y 374 and the footer at y 411.
  ''' </summary>
  Private Sub ReSizeForm()

    ' Makes the Image/Title Refresh timers enabled/disabled to actually do the refresh of the Image and Title

    Pbx_Image.Height = Height - 128 : Vscrollbar.Height = Height - 157
    Size_Zoom.Height = Height - 178 : Pan_Filename.Location = New Point(6, Height - 119)
    Pan_Footer.Location = New Point(6, Height - 82)

    ' The image is repainted without clearing the background, while the title is always redrawn.
    RefreshBG = False : RefreshTitle = True

    Timer_ImgRefresh.Start()

  End Sub

  ''' <summary>
  ''' Layout is skipped while the Minimising flag is set.
  ''' </summary>
  Private Sub FormHeightChanged() Handles Me.SizeChanged
    If Minimising Then
    Else
      ReSizeForm()
    End If
  End Sub

#End Region

#Region "Set image enables"

  ''' <summary>
  ''' Enables or disables all image-editing controls together and passes the same state to
  ''' SetIsUpdated.
  ''' </summary>
  Private Sub SetUpEnables(ByVal TorF As Boolean)

    Size_Zoom.Enabled = TorF
    Hscrollbar.Enabled = TorF
    Vscrollbar.Enabled = TorF
    Lab_Erase.Enabled = TorF
    Btn_Undo.Enabled = TorF
    Menu_Undo.Enabled = TorF
    ToolStrip_Undo.Enabled = TorF
    Rad_WindLeft.Enabled = TorF
    Rad_WindRight.Enabled = TorF
    SetIsUpdated(TorF)

  End Sub

#End Region

#Region "Wind Left/Right Selection"

  ''' <summary>
  ''' The menu text is replaced with whatever FlipOutputTitleText returns for this menu item.
  ''' </summary>
  Private Sub Menu_TitleEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_TitleEdit.Click
    Menu_TitleEdit.Text = CStr(FlipOutputTitleText(Menu_TitleEdit))
  End Sub

  ''' <summary>
  ''' A stored image (ImgSrc1) is never marked as updated, whatever is asked.
  ''' </summary>
  Private Sub SetIsUpdated(ByVal TorF As Boolean)

    If HdrStrip_2.Text = ImgSrc1 Then
      IsUpdated = False
    Else
      IsUpdated = TorF
    End If

    SetSaveBtn()

  End Sub

  ''' <summary>
  ''' Recomputes the shared OK flag and applies it to all three save controls. Any caller reading OK
  ''' afterwards sees this result.
  ''' </summary>
  Private Sub SetSaveBtn()
    Btn_Save.Enabled = False : Menu_Save.Enabled = False : Ctx_Save.Enabled = False

    OK = True

    ' A library image is always saveable. Otherwise there must be an image, or an ImgSrc2/ImgSrc4
    ' source, and a selection in whichever identity combo is enabled.
    If LibraryImage Then
      OK = True
    ElseIf Lab_NoImage.Visible And Not HdrStrip_2.Text = ImgSrc2 And Not HdrStrip_2.Text = ImgSrc4 Then
      OK = False
    ElseIf ComboPilotName.Enabled And ComboPilotName.SelectedIndex < 0 Then
      OK = False
    ElseIf ComboFUident.Enabled And ComboFUident.SelectedIndex < 0 Then
      OK = False
    End If

    Btn_Save.Enabled = OK : Menu_Save.Enabled = OK : Ctx_Save.Enabled = OK

  End Sub

#End Region

  ''' <summary>
  ''' Fills ComboFUident with 26 entries, A to Z, and appends " ≡" to each letter whose file already
  ''' appears in SeqImgList for the current sequence.
  ''' </summary>
  Private Sub MakeFUidentCombo()

    Dim i As Integer, aZ As String
    MakeSeqImgList()
    ComboFUident.Items.Clear()

    For iAZ As Integer = 1 To 26
      OK = False
      ' For letter C and SeqNum 7 the key is "uCs07". It matches characters 8 to 12 of a name such
      ' as "SeqImg_uCs07_…", the same pattern that MakeFilename builds.
      aZ = "u" & Chr(iAZ + 64) : aZ &= "s" & Format(SeqNum, "00")
      ' The search starts at index 1, so entry 0 of SeqImgList is never checked.
      For i = 1 To UBound(SeqImgList)
        If Mid(SeqImgList(i), 8, 5) = aZ Then OK = True : Exit For
      Next
      aZ = " Seq: " & Chr(iAZ + 64)
      ' Btn_ClearGrab_Click later looks for this "≡" marker to decide whether a stored image
      ' exists.
      If OK Then aZ &= " ≡"
      ComboFUident.Items.Add(aZ)
    Next

  End Sub

#Region "Sort by Group or Level changes"

  ' ReSharper disable once UnusedParameter.Local
  Private Sub Rad_Level_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Rad_Level.Click,
                                                                                             Rad_Title.Click,
                                                                                             Rad_Number.Click
    SequenceComboSort(Me, ComboSeq, Rad_Number, Rad_Level, Rad_Title, False)
  End Sub

#End Region

#Region "Change Wind Left/Right Radio Button"

  ' ReSharper disable once UnusedParameter.Local
  Private Sub Rad_WindLR_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Rad_WindLeft.Click,
                                                                                             Rad_WindRight.Click
    ' The title is redrawn through the image timer, because PaintPicture starts the title timer
    ' after painting.
    RefreshTitle = True : Timer_ImgRefresh.Start()
  End Sub

#End Region

#Region "Set up Zoom slider control"

  ''' <summary>
  ''' Converts the slider value to Zoom (e.g. 800 gives 0.8) and writes the zoom label vertically
  ''' beside the slider. It then requests an image repaint and updates the scroll bars to match.
  ''' </summary>
  Private Sub ZoomUpDn_ValueChanged() Handles Size_Zoom.ValueChanged

    Zoom = Size_Zoom.Value / 1000

    Dim sf As New StringFormat, G As Graphics = CreateGraphics
    sf.Alignment = StringAlignment.Near : sf.LineAlignment = StringAlignment.Near
    sf.FormatFlags = StringFormatFlags.DirectionVertical
    G.TextRenderingHint = TextRenderingHint.ClearTypeGridFit

    ' The old label is wiped first, because the label is drawn straight onto the form.
    ClearZoomText()

    ' The 180° rotation together with DirectionVertical makes the text read bottom to top.
    ' ZoomRect is given in these rotated coordinates, as it is in ClearZoomText.
    G.RotateTransform(180.0F)
    If HdrStrip_2.Text = ImgSrc2 Then
      ' e.g. Zoom 0.8 prints "Zoom = 80.0%". Only an ImgSrc2 image shows the value.
      G.DrawString("Zoom = " & Format(Zoom * 100, "0.0") & "%", FntArial_08I, Brushes.Black, ZoomRect, sf)
    Else
      G.DrawString("Zoom", FntArial_08R, Brushes.Gray, ZoomRect, sf)
    End If

    Timer_ImgRefresh.Start()

    If ImgTitle2 > "" Then
      Dim T As Boolean = RefreshTitle
      RefreshTitle = True : Timer_TitleRefresh.Start()
      RefreshTitle = T
    End If

    ' SetScrollBars also marks the image as updated.
    SetScrollBars()

  End Sub

#End Region

  ''' <summary>
  ''' Paints ZoomRect in the form's back colour under the same 180° rotation used to draw the label,
  ''' so the two areas coincide.
  ''' </summary>
  Private Sub ClearZoomText()

    Dim G As Graphics = Me.CreateGraphics, Wht As New SolidBrush(BackColor)
    G.RotateTransform(180.0F)
    G.FillRectangle(Wht, ZoomRect)

  End Sub

  ''' <summary>
  ''' Loads the eraser and open/closed hand images from DirAppc and turns each into a cursor through
  ''' an icon handle. The eraser bitmap is also shown in Pbx_Erase.
  ''' </summary>
  Private Sub MakeCursors()

    Dim B As New Bitmap(27, 27), tB As New Bitmap(20, 20)
    tB = CType(Bitmap.FromFile(DirAppc & "/eraser01.png"), Bitmap)
    Dim G As Graphics = Graphics.FromImage(tB)
    Dim Hnd As IntPtr = tB.GetHicon : EraseCursor = New Cursor(Hnd) : Pbx_Erase.Image = tB

    tB = CType(Bitmap.FromFile(DirAppc & "/hand_open02.png"), Bitmap)
    Hnd = tB.GetHicon : CurHandOpen = New Cursor(Hnd)

    tB = CType(Bitmap.FromFile(DirAppc & "/hand_shut02.png"), Bitmap)
    Hnd = tB.GetHicon : CurHandShut = New Cursor(Hnd)

  End Sub

#Region "Mouse controlled Image Erasure"

  ''' <summary>
  ''' PbxMouseDown is set first so that erasing works even when the drag setup below is skipped. A
  ''' drag records the starting mouse position and centre and is only set up for an editable ImgSrc2
  ''' image.
  ''' </summary>
  Private Sub Pbx_Image_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Pbx_Image.MouseDown

    PbxMouseDown = True
    If Cursor = EraseCursor Or HdrStrip_2.Text <> ImgSrc2 Or Lab_NoImage.Visible Then Exit Sub

    Cursor = CurHandShut
    MouseDownPoint = MousePosition : MsdnX = MousePosition.X : MsdnY = MousePosition.Y
    CntrXdn = CntrX : CntrYdn = CntrY

  End Sub

  Private Sub Pbx_Image_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Pbx_Image.MouseEnter

    ' Btn_Undo is enabled only while editing is enabled (see SetUpEnables), so the hand cursor
    ' shows only when dragging is possible.
    If Btn_Undo.Enabled Then Cursor = CurHandOpen : CurHand = True Else Cursor = Cursors.Default

  End Sub

  Private Sub Pbx_Image_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Pbx_Image.MouseLeave

    Cursor = Cursors.Default : CurHand = False

  End Sub

  Private Sub Pbx_Image_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Pbx_Image.MouseUp

    If CurHand Then Cursor = CurHandOpen Else Cursor = Cursors.Default
    PbxMouseDown = False

  End Sub

  Private Sub Frm_SeqImgEditor_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pbx_Image.MouseMove

    ' The cursor picks the action: default or open hand does nothing, the eraser erases while the
    ' button is held, and any other cursor (the closed hand) drags.
    Select Case Cursor
      Case Cursors.Default, CurHandOpen
        Exit Sub
      Case EraseCursor

        If PbxMouseDown Then SequenceImageErasing()

      Case Else

        Dim DeltaX As Integer, DeltaY As Integer

        MouseNewPoint = MousePosition
        ' Pressing at X 500 and moving to X 520 gives DeltaX -20, so CntrX becomes CntrXdn + 20
        ' and the image follows the mouse.
        DeltaX = MsdnX - MouseNewPoint.X
        DeltaY = MsdnY - MouseNewPoint.Y
        If DeltaX = 0 And DeltaY = 0 Then Exit Sub
        If DeltaX <> 0 Then CntrX = CntrXdn - DeltaX
        If DeltaY <> 0 Then CntrY = CntrYdn - DeltaY

        Timer_ImgRefresh.Start()
        SetScrollBars()                  ' Sets Scroll Bars according to CntrX & CntrY

    End Select

  End Sub

#End Region

  ''' <summary>
  ''' Shortcut keys are mapped to actions by HandleKeyDownResponse. Holding Ctrl alone on an
  ''' editable working image then switches to the eraser cursor.
  ''' </summary>
  Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

    Select Case HandleKeyDownResponse(sender, e)

      Case "Preview"

        Output_PreviewList_Click(sender, e)

      Case "Print"

        Output_Print_Click(sender, e)

      Case "Dialog"

        Output_Print_Click("dialog", e)

      Case "Save Stay"

        Btn_Save_Click(Btn_Save, New EventArgs)

      Case "Help!"

        ShowHelpPage(Name.ToString)

    End Select

    If e.Modifiers = Keys.Control And Not e.Handled Then
      If Not ImageIsFromFile Then
        If HdrStrip_2.Text = ImgSrc2 Then
          If Not Lab_NoImage.Visible Then
            e.Handled = True
            Cursor = EraseCursor
          End If
        End If
      End If
    End If

  End Sub

  ''' <summary>
  ''' Releasing any key restores the hand or default cursor, which ends eraser mode.
  ''' </summary>
  Private Sub AnyTime_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
    If CurHand Then
      Cursor = CurHandOpen
    Else
      Cursor = Cursors.Default
    End If
  End Sub

#Region "Erase part of a sequence image"

  ''' <summary>
  ''' Turns the mouse position into image pixels through OffsetX/OffsetY and Zoom and paints a white
  ''' disc there, then redraws straight away. Each mouse move while the button is held erases one
  ''' disc.
  ''' </summary>
  Private Sub SequenceImageErasing()

    If Not PbxMouseDown Then Exit Sub

    Dim MouseNewX As Integer, MouseNewY As Integer,
        CurrentX As Integer, CurrentY As Integer,
        x As Integer, y As Integer, R As Integer

    ' The cast keeps the same object, so pixels are changed in the working image itself. Undo
    ' relies on SeqImg being a separate copy.
    Dim TempImg As Bitmap = CType(WkgSeqImg, Bitmap)

    MouseNewX = MousePosition.X
    MouseNewY = MousePosition.Y
    ' Screen coordinates are made relative to the picture box by subtracting the form's and the
    ' box's locations.
    CurrentX = MouseNewX - Location.X - Pbx_Image.Location.X - 2
    CurrentY = MouseNewY - Location.Y - Pbx_Image.Location.Y - 33
    ' The 2 & 33 are correction factors, but sometimes the cursor drops off the eraser tip !!!

    If CurrentX < OffsetX Or CurrentX > OffsetX + WkgSeqImg.Width * Zoom + 35 Or
                CurrentY < OffsetY - 35 Or CurrentY > OffsetY + WkgSeqImg.Height * Zoom Then Exit Sub

    ' e.g. Zoom 0.5, OffsetX 100 and CurrentX 300 give X1 = (300 − 100 − 8) / 0.5 = 384, and R1 =
    ' CInt(22.4) = 22. The disc therefore keeps about the same size on screen at any zoom.
    Dim X1 As Integer = CInt((CurrentX - OffsetX - 8) / Zoom),
      Y1 As Integer = CInt((CurrentY - OffsetY + 8) / Zoom),
      R1 As Integer = CInt(11.2 / Zoom)

    For x = -R1 To R1
      For y = -R1 To R1
        ' Only points inside the circle of radius R1 are whitened, which makes a round eraser.
        If Sqrt(Abs(x) ^ 2 + Abs(y) ^ 2) <= R1 Then
          Dim OKx As Boolean = False, OKy As Boolean = False
          ' Both bounds checks keep SetPixel inside the bitmap near its edges.
          If X1 + x >= 0 And X1 + x < WkgSeqImg.Width Then OKx = True
          If Y1 + y >= 0 And Y1 + y < WkgSeqImg.Height Then OKy = True
          If OKx And OKy Then TempImg.SetPixel(X1 + x, Y1 + y, Color.White)
        End If
      Next
    Next

    ' Drawn at once with the same transform as PaintPicture, without waiting for the timer, so
    ' erasing keeps pace with the mouse.
    WkgSeqImg = TempImg
    Dim G As Graphics = Pbx_Image.CreateGraphics
    G.SmoothingMode = SmoothingMode.HighQuality
    G.TranslateTransform(CSng(OffsetX), CSng(OffsetY))
    G.ScaleTransform(CSng(Zoom), CSng(Zoom))
    G.DrawImage(WkgSeqImg, New Point(0, 0))
    G.Dispose()
    SetIsUpdated(True)

  End Sub

#End Region

  ''' <summary>
  ''' Returns to the view recorded in WriteTitle after the last grab. Setting the scroll bar and
  ''' slider values fires their change handlers as well.
  ''' </summary>
  Private Sub Pan_RePos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Pan_RePos.Click
    If WorkStarted Then
      CntrX = CntrX1st : CntrY = CntrY1st : Zoom = Zoom1st : Hscrollbar.Value = Hscroll1st
      Vscrollbar.Value = Vscroll1st : Size_Zoom.Value = SizeZoom1st
      RefreshBG = True : RefreshTitle = True
      Timer_ImgRefresh.Start() : Timer_TitleRefresh.Start()
    End If
  End Sub

  ''' <summary>
  ''' A clone of SeqImg is used, so later erasing leaves the original available for another undo.
  ''' </summary>
  Private Sub Btn_Restore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Undo.Click, Menu_Undo.Click, ToolStrip_Undo.Click
    If WorkStarted Then
      WkgSeqImg = CType(SeqImg.Clone, Image)
      Timer_ImgRefresh.Start()
    End If
  End Sub

#Region "Clear / Grab the Image"

  ''' <summary>
  ''' Drops both images and resets the grab, paste and library flags. It then shows the stored image
  ''' for the current selection if one exists, or else the empty layout.
  ''' </summary>
  Private Sub Btn_ClearGrab_Click(ByVal sender As Object, ByVal e As EventArgs) _
      Handles Btn_ClearGrab.Click, Menu_ClearGrabImage.Click, ToolStrip_ClearGrabImage.Click

    WkgSeqImg = Nothing : SeqImg = Nothing : RefreshTitle = True : JustGrabbed = False
    JustPasted = False : LibraryImage = False : Dim Idx As Integer
    Dim G As Graphics = Pbx_Image.CreateGraphics
    G.Clear(Color.White)

    If ComboPilotName.Enabled Then
      ' Setting the index to -1 and back makes the combo's selection-change handling run again for
      ' the same item.
      Idx = ComboPilotName.SelectedIndex : ComboPilotName.SelectedIndex = -1
      ComboPilotName.SelectedIndex = Idx
      If Not Idx < 0 Then
        ' Items without the "≡" marker have no stored image, so the empty layout and the message
        ' are shown.
        If Not ComboPilotName.SelectedItem.ToString.Contains("≡") Then
          Lab_NoImage.Visible = True : Pbx_Image.Height = 375
          Height = 503 : ShowFileMessage(1)
        End If
      Else
        Lab_NoImage.Visible = True : Pbx_Image.Height = 375
        Height = 503 : ShowFileMessage(1)
      End If
    ElseIf ComboFUident.Enabled Then
      Idx = ComboFUident.SelectedIndex : ComboFUident.SelectedIndex = -1
      ComboFUident.SelectedIndex = Idx
      If Idx >= 0 Then
        If Not ComboFUident.SelectedItem.ToString.Contains("≡") Then
          Lab_NoImage.Visible = True : Pbx_Image.Height = 375
          Height = 503 : ShowFileMessage(1)
        End If
      Else
        Lab_NoImage.Visible = True : Pbx_Image.Height = 375
        Height = 503 : ShowFileMessage(1)
      End If
    Else
      ' With no identity combo enabled, the image is reloaded from its file when one exists.
      If My.Computer.FileSystem.FileExists(DirSeqs & "/" & Lab_Ident.Text) Then
        SeqImg = GetImage(DirSeqs & "/" & Lab_Ident.Text)
        WkgSeqImg = SeqImg
        ImageIsFromFile = True : SetUpEnables(False) : Btn_ClearGrab.Enabled = False
        HdrStrip_2.Text = ImgSrc1
        WorkStarted = True : Timer_ImgRefresh.Start()
      Else
        SeqImg = Nothing : WkgSeqImg = Nothing
        SetUpEnables(False) : SetIsUpdated(False) : Lab_NoImage.Visible = True
        HdrStrip_2.Text = ImgSrc6
        Pbx_Image.Height = 375 : Height = 503
        ShowFileMessage(1) : Timer_ImgRefresh.Start()
      End If
    End If

    ' Whatever branch ran, the image is left marked as not updated.
    SetIsUpdated(False)

  End Sub

#End Region

  ''' <summary>
  ''' Maps the scroll value to a centre: CntrX = 375 − (value + 50) × 2.5, so value 0 gives 250, 50
  ''' gives 125 and 100 gives 0.
  ''' </summary>
  Private Sub HorizScrollBarValueChanged() Handles Hscrollbar.ValueChanged

    ' Ignored while the SizeAll cursor is showing.
    If System.Windows.Forms.Cursor.Current = Cursors.SizeAll Then Exit Sub
    CntrX = CInt((625.0 * 0.6) - ((Hscrollbar.Value + 50) * (250.0 / 100)))
    Timer_ImgRefresh.Start()

  End Sub

  Private Sub VertScrollBarValueChanged() Handles Vscrollbar.ValueChanged

    If System.Windows.Forms.Cursor.Current = Cursors.SizeAll Then Exit Sub
    ' CntrY = 580 − (value + 50) × 3.75, e.g. value 50 gives 205 and value 100 gives 18.
    CntrY = CInt(580.0 - ((Vscrollbar.Value + 50) * (375.0 / 100)))
    Timer_ImgRefresh.Start()

  End Sub

  ''' <summary>
  ''' This is the inverse of the two scroll handlers: CntrX 125 gives 50, and CntrY 205 gives 55 −
  ''' 4.5 ≈ 50. Results are clamped to the 0 to 100 range.
  ''' </summary>
  Private Sub SetScrollBars()

    ' To change the sliders so they represent where the image is being shown within the
    ' Sequence image viewer window.  It has to match a mouse setting the image position from zero to 100%.

    Dim Hscroll As Integer = CInt(50.0 - (100 * (CntrX - 125) / 250.0))
    Dim Vscroll As Integer = CInt(55.0 - (100 * (CntrY - 188) / 375.0))
    If Hscroll < 0 Then
      Hscroll = 0
    ElseIf Hscroll > 100 Then
      Hscroll = 100
    End If
    If Vscroll < 0 Then
      Vscroll = 0
    ElseIf Vscroll > 100 Then
      Vscroll = 100
    End If

    ' Setting the values fires the ValueChanged handlers, which recompute CntrX and CntrY from the
    ' rounded scroll positions.
    Hscrollbar.Value = Hscroll : Vscrollbar.Value = Vscroll : SetIsUpdated(True)

  End Sub

  Private Sub Chk_WindArrow_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
    SetIsUpdated(True)
    Timer_ImgRefresh.Start()
  End Sub

#Region "Show / Hide Output List"

  ' ReSharper disable once UnusedParameter.Local
  Private Sub ShowOutputList(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Btn_Output.MouseMove

    ' The handler is removed before it is added, so repeated mouse moves over the button never
    ' attach it twice.
    If Not OutputList.Visible Then
      OutputList.Show(Btn_Output, 0, 0)
      RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
      AddHandler OutputList.MouseLeave, AddressOf HideOutputList
    End If

    ' The timer polls the mouse position so the list can hide once the mouse has left both the
    ' button and the list.
    Timer_DropList.Start()

  End Sub

  ' ReSharper disable once UnusedParameter.Local
  Private Sub HideOutputList(ByVal sender As Object, ByVal e As EventArgs)

    ' Olist is True while the mouse is inside the list, and then a leave event does not hide it.
    If Olist Then Exit Sub
    RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
    OutputList.Hide()

  End Sub

  ''' <summary>
  ''' Keeps polling while the list is visible with the mouse inside it. Otherwise the timer stops
  ''' and the list is hidden.
  ''' </summary>
  Private Sub Timer_DropList_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_DropList.Tick

    CheckMousePos()
    If OutputList.Visible And Olist Then Return
    Timer_DropList.Stop()
    HideOutputList(sender, e)

  End Sub

  ''' <summary>
  ''' Olist is only refreshed while the list is visible, so it keeps its last value when the list is
  ''' hidden.
  ''' </summary>
  Private Sub CheckMousePos()

    If OutputList.Visible Then
      If OutputList.Bounds.Contains(MousePosition) Then
        Olist = True
      Else
        Olist = False
      End If
    End If

  End Sub

#End Region

End Class
