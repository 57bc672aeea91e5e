Imports System.IO

Partial Public Class Frm_SequenceImageEditor
   Inherits System.Windows.Forms.Form

   Public WithEvents ComboPilotName As System.Windows.Forms.ComboBox
   Public WithEvents ComboSeq As System.Windows.Forms.ComboBox
   Public WithEvents Lab_Ident As System.Windows.Forms.Label
   Public WithEvents Lab_FunkImg As System.Windows.Forms.Label
   Public WithEvents Lab_FreeImg As System.Windows.Forms.Label

   Private Sub Rad_SortPnum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_SortPnum.CheckedChanged, Rad_SortPname.CheckedChanged, Rad_SortNat.CheckedChanged
      ' -----------------------------------------------------------------------------------------
      ' Sub to set the new sort option into the .ctx file
      ' -----------------------------------------------------------------------------------------
      GetxFlags()
      If Rad_SortPnum.Checked Then
         ' Character 11 of Flags holds the sort mode: "N" for pilot number, "n" for nationality,
         ' and "A" otherwise (the name sort). The CheckedChanged of all three sort buttons is wired
         ' to this handler, so a switch between any two of them is saved.
         Mid(Flags, 11, 1) = "N"
      ElseIf Rad_SortNat.Checked Then
         Mid(Flags, 11, 1) = "n"
      Else
         Mid(Flags, 11, 1) = "A"
      End If
      ' PutxFlags writes back the Flags string reloaded by GetxFlags, so only character 11 changes
      ' here.
      PutxFlags()

      ' ----------------------------------------------------
      ' Retrieve the currently selected pilot name if any
      ' ----------------------------------------------------
      If ComboPilotName.Items.Count > 0 And ComboPilotName.SelectedIndex >= 0 Then
         ComPname = ComboPilotName.Items(ComboPilotName.SelectedIndex).ToString
      Else
         ComPname = ""
      End If

      ' ----------------------------------
      ' Refresh the add pilot names combo
      ' ----------------------------------
      FillPilotCombo()

   End Sub

   Private Sub Btn_GrabNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GrabNew.Click
      Dim tempimage As Bitmap = Nothing
      ' -------------------------------------------
      ' Grab an image from the file system
      ' Set working image variable so that it can
      ' be clonned and copied to seventh position
      ' once OK is selected
      ' -------------------------------------------

      ' Preliminary image disposal code required for some images
      ' such as gif 
      Try
         ' Image.FromFile keeps its file open until the image is disposed. Any failure in this
         ' block is ignored and the grab still goes ahead.
         If WkgSeqImg Is Nothing Then WkgSeqImg = Image.FromFile(DirAppc & "/1x1-transparent.gif")
         ' New Bitmap copies the pixels, so tempimage survives the Dispose calls below and can
         ' restore the screen if the grab is cancelled. If this line is not reached, tempimage
         ' stays Nothing and a cancel leaves no image.
         tempimage = New Bitmap(WkgSeqImg)
         If SeqImg Is Nothing Then SeqImg = Image.FromFile(DirAppc & "/1x1-transparent.gif")
         SeqImg.Dispose()
         WkgSeqImg.Dispose()
         Pbx_Image.Image = Image.FromFile(DirAppc & "/5x5-transparent.gif")
         Pbx_Image.Image = Nothing
      Catch ex As Exception
      End Try
      ' Minimising is True only while the grab dialog is shown.
      Minimising = True
      Me.WindowState = FormWindowState.Minimized                       ' Get the drop down forms out of the way
      Frm_SequenceImageGrab.ShowDialog()                               ' Show the grab dialog box
      Minimising = False
      JustPasted = False

      If OK Then
         WorkStarted = True
         ImageIsFromFile = False                              ' Confirm image is from p123 server
         SetUpNewPicVars()                                    ' Set up new variables for a new image
         Pbx_Image.Height = NewPbxH
         ' ---------------------------------------------------------------------------
         ' Work out the title for the image save dialog box
         ' ---------------------------------------------------------------------------
         If ComboSeq.SelectedIndex >= 0 Then
            tx = Trim(ComboSeq.SelectedItem.ToString)
            ' This drops the first 11 characters, e.g. a 15-character item keeps characters 12 to
            ' 15. An item shorter than 11 characters gives Mid a negative length and it throws.
            ImgTitle1 = Trim(Mid(tx, 12, Len(tx) - 11))
         End If
         ShowFileMessage(2)
         SetIsUpdated(True)
      Else
         ' If OK is not pressed then tidy the screen back how it was before grab was attempted
         WkgSeqImg = tempimage
         SeqImg = tempimage
         SetImageStatus()
      End If

      HdrStrip_2.Text = ImgSrc2
      Lab_NoImage.Visible = False
      Me.WindowState = FormWindowState.Normal                              'Re-display the sequence editor!
      ' The form is 133 pixels taller than the picture box height worked out in SetUpNewPicVars.
      Me.Height = NewPbxH + 133                                          'Re-set the editor screen height
      RefineImage(WkgSeqImg)                                            ' Re-calculate the limits
      RefreshTitle = True
      JustGrabbed = True                                                 ' Set the JustGrabbed flag
      Timer_ImgRefresh.Start()

   End Sub

   Private Sub ToolStrip_GetCpbImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GrabClipboard.Click
      Dim x, y As Int32
      Dim tempimage As Bitmap = Nothing
      Dim graphImage1 As Graphics
      Dim newBMP As Bitmap
      Dim graphImage2 As Graphics
      Dim BrushWite As System.Drawing.Brush
      Dim brushimageRect As Rectangle
      Dim imagePos As Point
      ' -------------------------------------------
      ' Grab an image from the clipboard
      ' Set working image variable
      ' -------------------------------------------

      Try
         If WkgSeqImg Is Nothing Then WkgSeqImg = Image.FromFile(DirAppc & "/1x1-transparent.gif")
         tempimage = New Bitmap(WkgSeqImg)
         If SeqImg Is Nothing Then SeqImg = Image.FromFile(DirAppc & "/1x1-transparent.gif")
         SeqImg.Dispose()
         WkgSeqImg.Dispose()
         Pbx_Image.Image = Image.FromFile(DirAppc & "/5x5-transparent.gif")
         Pbx_Image.Image = Nothing
      Catch ex As Exception
      End Try

      SeqImg = GetImageFromClipboard()          ' Go get the image from the clipboard
      If OK Then

         x = SeqImg.Width
         y = SeqImg.Height

         ' -------------------------------------------------------------------------------------
         ' Expand the image size in both directions to add a white frame aound the image
         ' for future expansion (? - may not be required(?))
         ' -------------------------------------------------------------------------------------

         ' ------------------------------------------------------------------
         ' Set up Graphic and Bitmap variables to paint and save the image
         ' ------------------------------------------------------------------
         graphImage1 = Graphics.FromImage(SeqImg)
         ' The canvas is twice the size each way, e.g. a 400 x 300 clip gives 800 x 600 with the
         ' clip drawn at (200, 150), leaving a white margin of half the clip size on every side.
         newBMP = New Bitmap(x * 2, y * 2)
         graphImage2 = Graphics.FromImage(newBMP)

         BrushWite = Brushes.White
         brushimageRect.X = 0
         brushimageRect.Y = 0
         brushimageRect.Width = newBMP.Width
         brushimageRect.Height = newBMP.Height
         graphImage2.FillRectangle(BrushWite, brushimageRect)

         ' x / 2 is a Double and is rounded to the nearest even integer when put into the Point,
         ' e.g. 401 / 2 = 200.5 becomes 200.
         imagePos = New System.Drawing.Point(x / 2, y / 2)
         graphImage2.DrawImageUnscaled(SeqImg, imagePos)

         ' ------------------------------------------------------------------
         ' Copy the image to the SeqImg bitmap and dispose the variables
         ' ------------------------------------------------------------------
         SeqImg = newBMP.Clone
         graphImage1.Dispose()
         graphImage2.Dispose()
         newBMP.Dispose()

         WorkStarted = True
         ImageIsFromFile = False                              ' Confirm image is from p123 server
         SetUpNewPicVars()                                    ' Set up new variables for a new image
         Pbx_Image.Height = NewPbxH

         ' ---------------------------------------------------------------------------
         ' Work out the title for the image save dialog box
         ' ---------------------------------------------------------------------------
         If ComboSeq.SelectedIndex >= 0 Then
            tx = Trim(ComboSeq.SelectedItem.ToString)
            ImgTitle1 = Trim(Mid(tx, 12, Len(tx) - 11))
         End If
         ShowFileMessage(2)
         SetIsUpdated(True)
      Else
         WkgSeqImg = tempimage
         SeqImg = tempimage
         SetUpNewPicVars()
         SetImageStatus()
         Msg_Text = "No image available ..."
         Msg_Text &= "¦The Windows Clipboard does not contain a image!¦"
         Msg_Text &= "¦To use this option you must first store a suitable image"
         Msg_Text &= "¦in the Windows Clipboard using Shift + WindowsKey + S"
         Msg_BtnTxt = "O"
         Msg_BtnDlg = "Y"
         Msg_Type = "I"
         ShowMessage(Me)
      End If

      HdrStrip_2.Text = ImgSrc5
      Lab_NoImage.Visible = False
      Me.WindowState = FormWindowState.Normal                            ' Re-display the sequence editor
      If WkgSeqImg IsNot Nothing Then
         ' The form height follows the image height plus 20, not the NewPbxH rule used by the
         ' screen grab.
         Me.Height = WkgSeqImg.Height + 20
         RefineImage(WkgSeqImg)
      Else
         Me.Height = 510
      End If

      RefreshTitle = True
      JustGrabbed = True                                                 ' Set the JustGrabbed flag
      Timer_ImgRefresh.Start()

   End Sub

   Private Sub SetUpNewPicVars()
      If WorkStarted Then
         Lab_NoImage.Visible = False
         ShowFileMessage(0)
         SetUpEnables(True)
         WkgSeqImg = SeqImg.Clone
         ' Zoom = 500 / width, e.g. a width of 1000 gives 0.5. A width of 0 makes Zoom infinite,
         ' and the Int32 conversions below then throw.
         Zoom = 250 / (WkgSeqImg.Width / 2)                          ' Adj factor to make pic 500 wide
         ' E.g. height 1600 at Zoom 0.5 gives 32 + 800 * 0.5 = 432.
         NewPbxH = 32 + (WkgSeqImg.Height / 2) * Zoom                ' How to calc image height
         If NewPbxH > 516 Then
            ' E.g. height 2400 at Zoom 0.5 gives 632, so Zoom becomes 0.5 * 516 / 632, about
            ' 0.408, and the box is capped at 516.
            Zoom *= (516 / NewPbxH)                                  ' Have adj to ensure fit on screen
            NewPbxH = 516
         End If
         CntrX = 125                                                 ' set the image centerX 
         CntrY = 16 + NewPbxH / 2                                    ' set the image centerY
         Zoom *= 0.975                                              ' Make allowance for image border
         ' Maximum is set before Minimum and Value, and 500 < 1000 < 2000, so Value always lies in
         ' range. E.g. Zoom 0.4875 gives 975, 244 and 488 after rounding.
         Size_Zoom.Maximum = Zoom * 2000
         Size_Zoom.Minimum = Zoom * 500
         Size_Zoom.Value = Zoom * 1000
      Else
         SetUpEnables(False)
         Lab_NoImage.Visible = True
         Pbx_Image.Height = 371
         Me.Height = 493
         ShowFileMessage(1)
         WkgSeqImg = Nothing
         Zwide = 250
         Zhigh = 375
         Zoom = 0.8
         OffsetX = 125
         OffsetY = 200
         Size_Zoom.Maximum = 2000
         Size_Zoom.Minimum = 500
         Size_Zoom.Value = 1250
      End If
      ' Callers that load a new image call SetIsUpdated(True) after this sub, so that call must
      ' stay after it.
      SetIsUpdated(False)                                           ' Insist on explict save for new images
      Timer_ImgRefresh.Start()                                      ' Start timer when pilot name changed
   End Sub

   Private Sub ShowFileMessage(Status As Int32)
      ' ---------------------------------------------------------------------
      ' Sub to control which labels are marked visible or otherwise
      ' Status: 0 = No messages currently
      '         1 = No image and editor can be closed
      '         2 = Image is from p123 and can be saved or copied.
      '             Image can't be positioned/moved/zoomed.
      '         3 = Image has been grabbed from p123, copied or pasted
      '             and can thereby be positioned, zoomed and saved
      '---------------------------------------------------------------------
      HdrStrip_2.Text = ImgSrc6
      ' Everything is disabled first, so each case only enables what it needs and case 0 leaves
      ' all of these off. Btn_CopyImage and Menu_CopyImage are not reset here, so case 0 keeps
      ' their previous state.
      Pan_RePos.Visible = False
      ToolStrip_DeleteImage.Enabled = False
      Size_Zoom.Enabled = False
      Hscrollbar.Enabled = False
      Vscrollbar.Enabled = False
      Menu_DeleteImage.Enabled = False
      Btn_ClearGrab.Enabled = False
      Menu_ClearGrabImage.Enabled = False
      ToolStrip_ClearGrabImage.Enabled = False
      ToolStrip_CopyImage.Enabled = False

      Select Case Status
         Case 0                                                           ' Blank
            Lab_ImageStatus.Text = ""
         Case 1                                                           ' No image available
            Lab_ImageStatus.Text = ImgStat1
            Lab_ImageStatus.ForeColor = Color.Black
            Btn_CopyImage.Enabled = False
            Menu_CopyImage.Enabled = False
            ToolStrip_CopyImage.Enabled = False
         Case 2                                                           ' Image from p123 and can be copied
            Lab_ImageStatus.Text = ImgStat2
            Lab_ImageStatus.ForeColor = Color.DarkRed
            HdrStrip_2.Text = ImgSrc2
            Btn_ClearGrab.Enabled = True
            Menu_ClearGrabImage.Enabled = True
            ToolStrip_ClearGrabImage.Enabled = True
            Size_Zoom.Enabled = True
            Hscrollbar.Enabled = True
            Vscrollbar.Enabled = True
            Btn_CopyImage.Enabled = False
            Menu_CopyImage.Enabled = False
            ToolStrip_CopyImage.Enabled = False
         Case 3                                                           ' Image has been pasted and can be rescaled etc
            Lab_ImageStatus.Text = ImgStat3
            Lab_ImageStatus.ForeColor = Color.Black
            ' A library image takes priority over a pasted one, and a pasted one over the default
            ' source text.
            If LibraryImage Then
               HdrStrip_2.Text = ImgSrc3
            ElseIf JustPasted Then
               HdrStrip_2.Text = ImgSrc4
            Else
               HdrStrip_2.Text = ImgSrc1
            End If
            ToolStrip_DeleteImage.Enabled = True
            Size_Zoom.Enabled = False
            Hscrollbar.Enabled = False
            Vscrollbar.Enabled = False
            Menu_DeleteImage.Enabled = True
            Btn_CopyImage.Enabled = True
            Menu_CopyImage.Enabled = True
            ToolStrip_CopyImage.Enabled = True
      End Select
   End Sub

   Private Sub Btn_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Info.Click, ToolStrip_Help.Click
      ShowHelpPage(Me.Name.ToString)
   End Sub

   Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Margins.Click, ToolStrip_PageSizeAndMargins.Click
      Frm_MainForm.PageSetUpForPrinting(e, New EventArgs())
   End Sub

   Private Sub Menu_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Logo.Click, ToolStrip_Logo.Click
      Frm_LogoControl.ShowDialog()
   End Sub

   Private Sub Menu_Highlight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Highlight.Click, ToolStrip_Highlight.Click
      Highlighter_Setting()
      DoFlagSettings()
   End Sub

   Private Sub FillPilotCombo()
      ' ----------------------------------------------------------------------
      ' Sub to fill the combo with each tag from the .ctx string variable
      ' ----------------------------------------------------------------------
      Dim i, j, max As Int32
      Dim istr, jstr As String
      Dim snam As String
      Dim tname(), pnum(), tnat() As String

      ' -----------------------------------------------------------------------------
      ' The current sequence number is SeqNum which is index into SeqDesc() array
      ' The sequence name is extracted from the SeqDesc() array using the SeqNum
      ' -----------------------------------------------------------------------------
      snam = Strings.Left(SeqDesc(2, SeqNum), 3)

      ' ---------------------------------------------------
      ' Retrieve the currently selected pilot name if any
      ' ---------------------------------------------------
      If ComboPilotName.Items.Count > 0 And ComboPilotName.SelectedIndex >= 0 Then
         ComPname = ComboPilotName.Items(ComboPilotName.SelectedIndex).ToString
      Else
         ComPname = ""
      End If

      ' ---------------------------------------
      ' Clear Combos and starting locn for fill
      ' ---------------------------------------
      ComboPilotName.Items.Clear()
      Lab_FreeImg.Visible = False
      ' When K123 is 3, the combo is left empty.
      If K123 = 3 Then Exit Sub

      i = PilotCount
      ' The arrays are sized for every pilot and trimmed to the matches after the loop.
      ReDim tname(i), pnum(i), tnat(i)
      i = 1
      max = 0

      ' -----------------------------------------------------------
      ' If there are no pilot in .ctx return to calling routine
      ' -----------------------------------------------------------
      If InStr(DraratiaCtx, "<pilot") < 1 Then Exit Sub

      ' -----------------------------------------------------------------------
      ' Extract pilot values from ctx string and add to appropriate combos
      ' -----------------------------------------------------------------------
      For i = 1 To PilotCount
         ' E.g. pilot 7 gives "pilot007_". PadLeft never truncates, so pilot 1000 gives four
         ' digits.
         istr = "pilot" & i.ToString.PadLeft(3, "0") & "_"

         ' ---------------------------------------------
         ' Check if pilot is active before adding
         ' ---------------------------------------------
         If GetX(istr & "active") = "A" Then
            ' -----------------------------------------------------------------------------
            ' Check if pilot flown in group of this sequence before adding to the combo
            ' -----------------------------------------------------------------------------
            If GetX(istr & "lev1") = snam Or GetX(istr & "lev2") = snam Then
               pnum(max) = i.ToString.PadLeft(3, "0")
               tname(max) = GetX(istr & "name1") + " " + GetX(istr & "name2")   ' Name
               jstr = GetX(istr & "nat")
               ' A blank nationality of three spaces becomes "ZZZ", so it sorts last under the
               ' nationality sort.
               If jstr = "   " Then jstr = "ZZZ"
               tnat(max) = jstr
               max += 1
            End If
         End If
      Next i

      ' When no pilot matches, max is 0 and the arrays become empty, so the add loop is skipped.
      ReDim Preserve tname(max - 1), pnum(max - 1), tnat(max - 1)     ' Resize tname(), pnum() and tnat() arrays to drop unused trailing "" tags
      Dim tss() As String
      ReDim tss(max - 1)

      If Rad_SortPnum.Checked Then
         ' Leave so that it is sorted into pilot order
      ElseIf Rad_SortPname.Checked Then
         ' The first sort reorders tname itself, so a copy of the original keys is needed to put
         ' the third array into the same order.
         tss = tname.Clone
         Array.Sort(tname, pnum)
         Array.Sort(tss, tnat)
      Else
         tss = tnat.Clone
         Array.Sort(tnat, pnum)
         Array.Sort(tss, tname)
      End If

      ' Add to the combos
      For i = 0 To UBound(pnum)
         OK = False
         ' E.g. pilot "007" in sequence 3 gives "p007s03". Its 7 characters are compared with
         ' characters 8 to 14 of each list entry. Element 0 of SeqImgList is never checked.
         jstr = "p" & pnum(i) & "s" & Format(SeqNum, "00")
         For j = 1 To UBound(SeqImgList)
            If Mid(SeqImgList(j), 8, 7) = jstr Then
               OK = True
               Exit For
            End If
         Next j

         ' The pilot number is padded to 9 characters, then up to 30 characters of the name
         ' follow.
         jstr = pnum(i).PadRight(9) & Trim(Strings.Left(tname(i), 30))

         ' -------------------------------
         ' Add the pilot name to the combo
         ' -------------------------------
         If OK Then
            ' This keeps "007 ", adds the marker, then the name with its leading padding trimmed,
            ' giving "007  ≡  name". The marker changes the item text, so the reselect below only
            ' matches if the stored-image state is unchanged.
            jstr = Strings.Left(jstr, 4) & " ≡  " & Trim(Strings.Right(jstr, Len(jstr) - 5))
            Lab_FreeImg.Visible = True
         End If

         ComboPilotName.Items.Add(jstr)

      Next i

      ' --------------------------------------------------------------------
      ' Re-set pilot name if one preselected before refresh or comboclick
      ' --------------------------------------------------------------------
      If ComPname > "" And ComboPilotName.Items.Count > 0 Then
         For j = 0 To ComboPilotName.Items.Count - 1
            ' There is no Exit For, so the last matching item wins.
            If ComboPilotName.Items(j).ToString = ComPname Then ComboPilotName.SelectedIndex = j
         Next
      End If

      ' The label ends up visible whatever the loop set.
      Lab_FreeImg.Visible = True
      Lab_FunkImg.Visible = False

   End Sub

   Private Sub Menu_BrtAndConValues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_BrtAndConValues.Click, Btn_Scale.Click, MenuImageSize.Click
      Frm_SequenceImageQuality.ShowDialog()
   End Sub

   Private Sub UserOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click
      Frm_UserSettings.ShowDialog()
      DoFlagSettings()
      RefreshTitle = True                                              ' Set refresh of title - especially for anon status
      Timer_ImgRefresh.Start()                                         ' And kick the timer to refresh if image returned
   End Sub

   Private Sub Menu_BoxOutline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_BoxOutline.Click, Menu_BoxOutline.Click
      ' ----------------------------------------------------
      ' Set flag to display bounding boxes on pbx contents
      ' ----------------------------------------------------
      GetxFlags()
      If Mid$(Flags, 95, 1) <> "Y" Then
         Mid(Flags, 95, 1) = "Y"
      Else
         Mid(Flags, 95, 1) = "N"
      End If
      PutxFlags()
      DoFlagSettings()
   End Sub

   Private Sub GetImageFromDisk(Source As String)
      Dim stream As FileStream
      Try
         ' OK is the shared success flag that callers test after this sub.
         OK = True
         stream = New FileStream(Source, FileMode.Open, FileAccess.Read)
         Dim StreamImg = Image.FromStream(stream)
         SeqImg = New Bitmap(StreamImg) : StreamImg.Dispose()
         stream.Close()

      Catch ex As Exception
         Msg_Text = "File stream error ..."
         Msg_Text &= "¦Couldn't open " & Lab_CopiedFilename.Text
         Msg_BtnTxt = "O"
         Msg_BtnDlg = "Y"
         Msg_Type = "I"
         Module_Messages.ShowMessage(Me)
         OK = False
      End Try
   End Sub

   Private Sub CopyAnImage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_CopyImage.Click, ToolStrip_CopyImage.Click, Btn_CopyImage.Click
      ' --------------------------------------------------------------------------
      ' This sub copies the image into an array located in "my documents"
      ' This image will subsequently be re-pasted or replace the current image
      ' in the users seq dir if the upload is completed
      ' This image will not be saved to the actual seq dir in the meantime
      ' --------------------------------------------------------------------------
      Lab_CopiedFilename.Text = Lab_Ident.Text
      Lab_CopiedFilename.Refresh()
      ' SeqImg is used as scratch space for the stored file and is restored from WkgSeqImg at the
      ' end.
      GetImageFromDisk(DirSeqs & "/" & Lab_CopiedFilename.Text)
      If Not OK Then Exit Sub
      Dim units As GraphicsUnit = GraphicsUnit.Pixel
      ' Destination rows 0 to 35 stay white from Clear. The source from row 36 down is drawn from
      ' row 36, squeezed from a height of H into H - 36, e.g. 600 rows into 564.
      Dim srcRect As Rectangle = New Rectangle(0, 36, SeqImg.Width, SeqImg.Height)
      Dim destImage As Bitmap = New Bitmap(SeqImg.Width, SeqImg.Height)

      ' Points which define a parallelogram to which rectangle is mapped.
      Dim pt1 As Point = New Point(0, 36)
      Dim pt2 As Point = New Point(SeqImg.Width, 36)
      Dim pt3 As Point = New Point(0, SeqImg.Height)
      Dim destPara() As Point = {pt1, pt2, pt3}

      Dim gr2 As Graphics = Graphics.FromImage(destImage)
      gr2.Clear(Color.White)
      gr2.DrawImage(SeqImg, destPara, srcRect, units)

      ' The clone is kept, so CopyImage does not depend on destImage.
      CopyImage = destImage.Clone

      ' -----------------------------------------------
      ' Now enable the paste menu item and buttons
      ' -----------------------------------------------
      SeqImg = WkgSeqImg.Clone
      Btn_PasteImage.Enabled = True
      Menu_PasteImage.Enabled = True

   End Sub

   Private Sub PasteImage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_PasteImage.Click, ToolStrip_PasteImage.Click, Btn_PasteImage.Click
      ' -------------------------------------------------------------------------
      ' Sub to paste the contents of the WkgImage to seq dir
      ' -------------------------------------------------------------------------
      Try
         ' If CopyImage is Nothing, reading Width throws and the Catch shows the message, so this
         ' block acts as the null check.
         If CopyImage.Width > 0 Then
            ' We have an image that can be pasted
         End If
      Catch ex As Exception
         Msg_Text = "No can do ..."
         Msg_Text &= "¦There is no a copied Image to paste!"
         Msg_BtnTxt = "O"
         Msg_BtnDlg = "Y"
         Msg_Type = "I"
         ShowMessage(Me)
         Exit Sub
      End Try

      ' Lab_NoImage being hidden is taken to mean an image is on screen.
      If Not Lab_NoImage.Visible Then     ' Is there a picture present
         Msg_Text = "Replace this image ..."
         Msg_Text &= "¦This will over-write the existing image."
         Msg_Text &= "¦Are you sure you want to continue?"
         Msg_BtnTxt = "Yes¦No"
         Msg_BtnDlg = "YN"
         Msg_Type = "I"
         If Not ShowMessage(Me) = "Y" Then Exit Sub
      End If

      ' WkgSeqImg gets its own clone, so a later grab that disposes it leaves CopyImage to paste again.
      WkgSeqImg = CopyImage.Clone
      Me.Height = CopyImage.Height + 21
      Lab_NoImage.Visible = False
      Vscrollbar.Enabled = False
      Hscrollbar.Enabled = False
      HdrStrip_2.Text = ImgSrc4
      Size_Zoom.Enabled = False
      Btn_CopyImage.Enabled = False
      CopiedImage = True                                ' Set flag to copied image
      JustPasted = True                                 ' Set flag to show it was a pasted image
      SetIsUpdated(True)

      ' Pending paints are processed first. Drawing through CreateGraphics is not kept and is lost
      ' on the next repaint of the picture box.
      My.Application.DoEvents()
      Dim dg = Pbx_Image.CreateGraphics
      dg.Clear(Color.White)                             ' Set background to white
      dg.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
      dg.TranslateTransform(0, 0)
      dg.ScaleTransform(0.8, 0.854)
      dg.DrawImage(CopyImage, New Point(0, 0))
   End Sub

   Private Sub ShowLibrary(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_ShowLibrary.Click, ToolStrip_ShowLibrary.Click
      '----------------------------------------------------------------------------
      ' Sub to display the library contents and enable a stored image to be
      ' selected for use.  The image is then displayed in Pic.Image
      ' -------------------------------------------------------
      ' Ask if ok to replace the image with something else
      ' -------------------------------------------------------
      If Not Lab_NoImage.Visible Then     ' Is there a picture present
         Msg_Text = "Replace this image ..."
         Msg_Text &= "¦This will over-write the existing image."
         Msg_Text &= "¦Are you sure you want to continue?"
         Msg_BtnTxt = "Yes¦No"
         Msg_BtnDlg = "YN"
         Msg_Type = "I"
         If Not ShowMessage(Me) = "Y" Then Exit Sub
      End If
      Frm_SequenceImagesLibrary.ShowDialog()
      ' A non-empty CopyString means an image was chosen in the library dialog.
      If CopyString > "" Then                       ' Go load something if selected
         Lab_NoImage.Visible = False
         GetImageFromDisk(CopyString)
         If Not OK Then
            Msg_Text = "Image problem ..."
            Msg_Text &= "¦DRARATIA can't find or read this image!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
         End If
         ' SeqImg, WkgSeqImg and CopyImage all refer to one image here.
         WkgSeqImg = SeqImg
         CopyImage = SeqImg
         ImageIsFromFile = True                   ' Set up no zoom or reposition
         WorkStarted = True                       ' Prevent print previews etc
         Dim dg = Pbx_Image.CreateGraphics
         dg.Clear(Color.White)                    ' Set background to white

         ' E.g. an image 500 pixels high gives a box of 410 and a form of 527.
         Pbx_Image.Height = (WkgSeqImg.Height) * 0.8 + 10
         Me.Height = Pbx_Image.Height + 117
         Lab_NoImage.Visible = False

         Vscrollbar.Enabled = False
         Hscrollbar.Enabled = False
         Size_Zoom.Enabled = False
         JustPasted = False
         Btn_CopyImage.Enabled = False
         CopiedImage = True                       ' Set straight to copy 
         LibraryImage = True                      ' Set flag to indicate its from the library
         HdrStrip_2.Text = ImgSrc3
         Lab_ImageStatus.Text = ImgStat4
         SetIsUpdated(True)
         Timer_ImgRefresh.Start()
      End If
   End Sub

   Private Sub Menu_DeleteImage_Click(sender As Object, e As EventArgs) Handles Menu_DeleteImage.Click, ToolStrip_DeleteImage.Click
      ' -------------------------------------------------------------------
      ' Sub to handle deleting an image from the user image directory
      ' -------------------------------------------------------------------
      Msg_Text = "File delete ..."
      Msg_Text &= "¦Are you certain you want to delete this Image"
      Msg_Text &= "¦from your computer?¦"
      Msg_Text &= "¦Take care - this action cannot be reversed!"
      Msg_BtnTxt = "Yes¦Abort"
      Msg_BtnDlg = "YN"
      Msg_Type = "I"
      ' Only a "Y" answer goes on to delete.
      If Not Module_Messages.ShowMessage(Me) = "Y" Then Exit Sub
      ImageDelete()
      ' OK is set by ImageDelete. A file that is already absent still counts as success.
      If OK Then
         ImageIsFromFile = False
         Lab_NoImage.Visible = False
         WorkStarted = False
         UpdateCombosForStoredSeqs()
         SetImageStatus()
         SetSaveBtn()
         Timer_TitleRefresh.Start()
      End If
   End Sub

   Private Sub ImageDelete()
      '--------------------------------------------------------------------------
      ' Sub to delete the image from the users image directory
      '--------------------------------------------------------------------------

      OK = True
      Try
         ' The existence check means a missing file is not treated as an error.
         If My.Computer.FileSystem.FileExists(DirSeqs & "/" & Lab_Ident.Text) Then My.Computer.FileSystem.DeleteFile(DirSeqs & "/" & Lab_Ident.Text)
      Catch ex As Exception
         OK = False
         Msg_Text = "Umm ..."
         Msg_Text &= "¦This Image file is still locked or open and can't currently be deleted."
         Msg_Text &= "¦Please close / re-open DRARATIA and try again."
         Msg_BtnTxt = "O"
         Msg_BtnDlg = "Y"
         Msg_Type = "I"
         Module_Messages.ShowMessage(Me)
      End Try

   End Sub

End Class
