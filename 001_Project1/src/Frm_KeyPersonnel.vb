' Loads the contest's stored key-staff names into the text boxes on Panel2 and writes them back
' when the form closes. Each box is keyed by "keystaff" plus the last two characters of its name,
' and blank boxes have their key removed. Before saving, printing or previewing after edits,
' FixPhotoNames checks whether a changed name matches a photo and offers to rename the .jpg. It
' reports its outcome through the shared OK flag, which the closing, print and preview paths test
' before going on. Printing goes through PrintDocument1, whose page handler draws a heading block
' and then the non-empty names in box order 01 to 20. A dropdown output list opens when the mouse
' moves over the output button, and a timer hides it once the pointer has left.
Option Explicit On
Friend Class Frm_KeyPersonnel
    Inherits System.Windows.Forms.Form

    Friend AsNo As Integer
    Friend CJinfo(2) As String
    Friend KeyTx As String
    ''' <summary>
    ''' Item and TxBx are scratch variables shared by every loop over Panel2.Controls, so they hold
    ''' whatever control the most recent loop stopped on.
    ''' </summary>
    Friend Item As Object, Cmbx As ComboBox, TxBx As TextBox, Panl As Panel
    ''' <summary>
    ''' IsUpdated is set by any text change and tells print and preview whether to run the photo
    ''' check and save first. Olist is true while the pointer was last seen inside the output list.
    ''' </summary>
    Friend IsUpdated, GoToPrint, JustOnce, Olist As Boolean
    '-------------------------------------------------------------------------------------------------------------------
    ' Program         Module section for 'DRARATIA'
    '   Form:         Frm_KeyPersonnel
    '   Purpose:      Show details of key personnel (main form controls)
    '                 Using this form you set the names of key staff working at the contest.
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub Frm_KeyPersonnel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        LoadCtxFile()
        Text = "   Key Personnel at " & NameEvent
        GoToPrint = False
        JustOnce = False
        RepNameDef = "Key Personnel Report"
        ' A user-edited report title is stored under this key, and an empty result falls back to
        ' the default title.
        RepNameUsr = GetX("admin_txtkeypersons")
        If RepNameUsr = "" Then RepNameUsr = RepNameDef
        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)
        ' The timer polls the pointer every 250 ms while the output list may be open.
        Timer_DropList.Interval = 250
        ' This is the storage key prefix, so box Txt_Key07 is read and written under "keystaff07".
        KeyTx = "keystaff"
        InstallFormInfo()
        DoFlagSettings()
        ' Filling the boxes in InstallFormInfo fires TextChanged and sets IsUpdated, so it is
        ' cleared again here to mean user edits only.
        IsUpdated = False
    End Sub
    Private Sub DoFlagSettings()
        GetxFlags()
        ' Character 71 of Flags holds the highlighter setting. Anything other than "N", including
        ' a blank from a short Flags string, counts as on.
        If Mid$(Flags, 71, 1) <> "N" Then
            Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            Toolstrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If
        PutxFlags()
        SetTheHeaderStripColours(Me)
    End Sub
    Private Sub InstallFormInfo()
        ' Retrieve from the contest file the data entries made in this form...
        Dim wix As String, wkfl As String
        For Each Item In Panel2.Controls
            If Item.GetType.ToString.Contains(".TextBox") Then
                TxBx = CType(Item, TextBox)
                ' The suffix is taken from the box's own name, for example "05" from "Txt_Key05".
                ' The name is then rebuilt from it, which leaves correctly named boxes unchanged.
                wix = Microsoft.VisualBasic.Strings.Right(TxBx.Name, 2)
                TxBx.Name = "Txt_Key" & wix
                wkfl = GetX(KeyTx & wix)
                ' A string comparison against "" is how this code tests for non-empty. A missing
                ' key leaves the box blank.
                If wkfl > "" Then
                    TxBx.Text = wkfl
                Else
                    TxBx.Text = ""
                End If
            End If
        Next
    End Sub
    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' HandleKeyDownResponse turns the key press into an action word, and only the words listed
        ' here do anything.
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview"
                Output_Preview_Click(sender, e)
            Case "Print"
                Output_Print_Click(sender, e)
            Case "Dialog"
                ' The literal "dialog" is passed as the sender so that Output_Print_Click's
                ' ToString test routes the job to the print dialog.
                Output_Print_Click("dialog", e)
            Case "Save Stay"
                ' "Save Stay" runs only the photo-name check. The names are stored when the form
                ' closes or before output.
                FixPhotoNames(sender, e)
            Case "Help!"  '   Function key F1 is pressed
                ShowHelpPage(Name.ToString)
        End Select
    End Sub
    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove
        If Not OutputList.Visible Then
            ' The list opens at the button's origin.
            OutputList.Show(Btn_Output, 0, 0)
            ' The handler is removed before it is added so that repeated mouse moves never attach
            ' it more than once.
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        ' Every mouse move restarts the timer, which then keeps checking whether the pointer is
        ' still over the list.
        Timer_DropList.Start()
    End Sub
    Private Sub HideOutputList(sender As Object, e As EventArgs)
        ' The list stays open while the last poll found the pointer inside it.
        If Olist Then Return
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
    End Sub
    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        CheckMousePos()
        ' The timer keeps running only while the list is visible with the pointer in it. Otherwise
        ' it stops and hides the list.
        If OutputList.Visible And Olist Then Return
        Timer_DropList.Stop()
        HideOutputList(sender, e)
    End Sub
    Private Sub CheckMousePos()
        ' Olist is refreshed only while the list is visible, so after hiding it keeps its last
        ' value until the next show.
        If OutputList.Visible Then
            If OutputList.Bounds.Contains(MousePosition) Then
                Olist = True
            Else
                Olist = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' For each box whose current text and saved name are both non-empty and differ, scans the
    ''' photos folder for a .jpg named after the saved name and asks whether to rename it. OK is set
    ''' false on a failed rename or a "re-edit" answer, and callers must set OK true beforehand.
    ''' </summary>
    Private Sub FixPhotoNames(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fntp As String, complt As String, wkstr As String, ans As String, xkstr As String
        Dim wkint As Integer, wkpix As String
        For Each Item In Panel2.Controls
            If Item.GetType.ToString.Contains(".TextBox") Then
                ' Form textbox fields to work thru from here down....
                TxBx = CType(Item, TextBox)
                ' Firstly, set the form textbox name...
                wkpix = Microsoft.VisualBasic.Strings.Right(TxBx.Name, 2)
                TxBx.Name = "Txt_Key" & wkpix
                ' wkstr is the form textbox's text entry (i.e. person's name)...
                wkstr = GetX(KeyTx & wkpix)            ' This is the seved data
                ' New entries and cleared boxes do not trigger the check, because both values must
                ' be present and different.
                If TxBx.Text > "" And wkstr > "" And TxBx.Text <> wkstr Then
                    For Each fntp In My.Computer.FileSystem.GetFiles(DirPhot)
                        ' EndsWith is case-sensitive here, so only files ending in lower-case
                        ' ".jpg" are considered.
                        If fntp.EndsWith(".jpg") Then
                            wkint = LastSlash(fntp)
                            ' This strips the folder and the 4-character extension. If LastSlash
                            ' gives the 1-based position of the last separator, then "C:\p\Ann
                            ' Lee.jpg" (length 16, slash at 5) gives Mid(fntp, 6, 7) = "Ann Lee".
                            complt = Mid$(fntp, wkint + 1, Len(fntp) - wkint - 4)
                            If wkstr = complt Then
                                Msg_Text = "Name-change query ..."
                                Msg_Text = Msg_Text & "¦The registered name " & Invts & wkstr & Invts & " has changed to " & Invts & TxBx.Text & Invts
                                Msg_Text = Msg_Text & "¦but this name is linked to a photo in your DRARATIA photos folder.¦"
                                Msg_Text = Msg_Text & "¦Do you want to update the photo to the revised name?¦ "
                                Msg_Text = Msg_Text & "¦Note that if " & Invts & wkstr & Invts & " is registered elsewhere in this contest or in another"
                                Msg_Text = Msg_Text & "¦contest file then revising the photo filename will make it inaccessible to this"
                                Msg_Text = Msg_Text & "¦person when the other contest file is used.¦"
                                Msg_BtnTxt = "Update the photo filename¦Leave the photo unchanged¦Re-edit the name"
                                Msg_BtnDlg = "YNA"
                                Msg_Type = "I"
                                ' The three buttons map to "Y", "N" and "A" in the order given by
                                ' Msg_BtnDlg.
                                ans = ShowMessage(Me)
                                If ans = "Y" Then
                                    Try
                                        xkstr = TxBx.Text
                                        FixBadChrs(xkstr, False, False, False)
                                        ' RenameFile takes only the new file name, so the photo
                                        ' stays in the same folder under the cleaned-up text.
                                        My.Computer.FileSystem.RenameFile(fntp, xkstr & ".jpg")
                                        OK = True
                                    Catch ex As Exception
                                        Msg_Text = "No could do ..."
                                        Msg_Text = Msg_Text & "¦Can't change this JPG's filename - check"
                                        Msg_Text = Msg_Text & "¦that it's not locked by another application."
                                        Msg_BtnTxt = "O"
                                        Msg_BtnDlg = "Y"
                                        Msg_Type = "I"
                                        ShowMessage(Me)
                                        OK = False
                                        ' A failed rename stops all further checking, and OK =
                                        ' False makes the caller abort closing or output.
                                        Return
                                    End Try
                                ElseIf ans = "N" Then
                                    ' No change to the photo name, no updating of the registered name.
                                    Continue For
                                Else
                                    ' The "re-edit" answer ends the check with OK false, which
                                    ' keeps the form open for editing.
                                    OK = False
                                    Return
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' All twenty boxes share this handler, so any keystroke in any box marks the data as changed.
    ''' </summary>
    Private Sub SomeTextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
        Handles Txt_Key01.TextChanged, Txt_Key02.TextChanged, Txt_Key03.TextChanged, Txt_Key04.TextChanged, Txt_Key05.TextChanged, Txt_Key06.TextChanged, Txt_Key07.TextChanged, Txt_Key08.TextChanged, Txt_Key09.TextChanged, Txt_Key10.TextChanged, Txt_Key11.TextChanged, Txt_Key12.TextChanged, Txt_Key13.TextChanged, Txt_Key14.TextChanged, Txt_Key15.TextChanged, Txt_Key16.TextChanged, Txt_Key17.TextChanged, Txt_Key18.TextChanged, Txt_Key19.TextChanged, Txt_Key20.TextChanged
        ' Something has been entered - set the updated flag...
        IsUpdated = True
    End Sub
    Private Sub CloseTheForm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_CloseForm.Click
        ' Goes with hitting the Exit Button or Ctrl+x
        Close()
    End Sub
    Private Sub Frm_KeyPersonnel_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' OK is primed true so that only a failure or a re-edit answer inside FixPhotoNames can
        ' cancel the close.
        OK = True
        FixPhotoNames(sender, e)
        If OK = False Then
            e.Cancel = True     '   This stops the form from closing...
        Else
            ' Savedata - so name can be used elsewhere...
            SaveKeyPersonnelData(sender, e)
            ' Once the names are stored, the main form's admin data, title text and menus are
            ' refreshed, and then the contest file is saved.
            Frm_MainForm.ContestAdmin(sender, e)
            Frm_MainForm.ShowMainFormText()
            Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
            SaveCtxFile()
        End If
    End Sub
    Private Sub SaveKeyPersonnelData(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim wix As String
        For Each Item In Panel2.Controls
            If Item.GetType.ToString.Contains(".TextBox") Then
                TxBx = CType(Item, TextBox)
                wix = Microsoft.VisualBasic.Strings.Right(TxBx.Name, 2)
                TxBx.Name = "Txt_Key" & wix
                ' Whitespace-only text deletes the key so that a cleared name does not survive.
                ' Non-blank text is stored as typed, untrimmed.
                If Trim(TxBx.Text) > "" Then PutX(KeyTx & wix, TxBx.Text) Else Delx(KeyTx & wix)
            End If
        Next
    End Sub
    Private Sub ToolStrip_UserOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click
        Frm_UserSettings.ShowDialog()
        SetTheHeaderStripColours(Me)
    End Sub
    Private Sub Help_ToolStrip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles HelpSystemToolStripMenuItem.Click, Menu_Info.Click
        ShowHelpPage(Name.ToString)
    End Sub
    Private Sub ToolStrip_Photo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles Ctx_PhotoManager.Click, Btn_LinkPhoto.Click, Menu_Photo.Click
        ' The form's position is placed in the shared Xloc/Yloc, the same values Load passes to
        ' LocateForm.
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_PhotoManager.ShowDialog()
    End Sub
    Private Sub Menu_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Import.Click
        ' OK is cleared so that only an import dialog that sets it lets the import continue.
        OK = False
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_KeyPersonnelImport.ShowDialog()
        If Not OK Then Return

        ' ix is the 1-based read position in CopyString, which is consumed one CRLF-terminated
        ' line per empty box.
        Dim ix As Integer = 1
        Dim jx As Integer = ix

        For Each Item In Me.Panel2.Controls
            If Item.GetType.ToString.Contains(".TextBox") Then
                TxBx = CType(Item, TextBox)
                ' Boxes that already hold text are skipped and consume no line. Boxes are filled
                ' in Controls collection order.
                If Trim(TxBx.Text) = "" Then
                    ' For "Ann" & vbCrLf & "Bob" & vbCrLf, the first empty box gets Mid(1, 3) =
                    ' "Ann" and ix becomes 6. The next gets Mid(6, 3) = "Bob". A last line with no
                    ' CRLF is not used.
                    jx = InStr(ix, CopyString, vbCrLf)
                    If jx > 0 Then
                        TxBx.Text = Trim(Mid$(CopyString, ix, jx - ix))
                        ix = jx + 2
                    Else
                        Exit For
                    End If
                End If
            End If
        Next
    End Sub
    Private Sub PrintPageSizeAndMargins_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintPageSizeAndMargins.Click, Menu_Margins.Click
        Frm_MainForm.PageSetUpForPrinting(eventArgs, New System.EventArgs)
    End Sub
    Private Sub ToolStripLogo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ToolStripLogo.Click, Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub
    Private Sub Toolstrip_Highlight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toolstrip_Highlight.Click, Menu_Highlight.Click
        Highlighter_Setting()
        DoFlagSettings()
    End Sub
    Private Sub PrintDocument1_Print(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If Ptf Then Page_Logo(sender, e)      '   Logo selection
        ' Yadd is the running vertical offset below the top margin PmrgT for each printed line.
        Xadd = 0 : Yadd = 0
        e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT)
        Yadd += 26
        e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 25
        e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd += 14
        e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd += 42
        ' OK is reused here to record whether any box has text, so the shared flag holds that
        ' result after each page is drawn.
        OK = False
        Dim wkfl As String, fn2 As String
        Dim wkint As Integer
        For Each Item In Panel2.Controls
            If Item.GetType.ToString.Contains(".TextBox") Then
                TxBx = CType(Item, TextBox)
                If Trim(TxBx.Text) > "" Then
                    OK = True       '   padsup
                    Exit For
                End If
            End If
        Next
        If OK Then
            e.Graphics.DrawString("List of Key People:", FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 20
            Dim linepix As Integer = 0, lineoffset As Integer = 0
            PrintBGthisline = False
            ' Names print in box-number order, with Format(7, "00") giving "Txt_Key07", whatever
            ' order the boxes have in Controls.
            For wkint = 1 To 20
                fn2 = "Txt_Key" & Format(wkint, "00")
                For Each Item In Panel2.Controls
                    If Item.GetType.ToString.Contains(".TextBox") Then
                        TxBx = CType(Item, TextBox)
                        If TxBx.Name = fn2 Then
                            wkfl = Trim(TxBx.Text)
                            If wkfl > "" Then
                                ' A background strip is drawn just behind each printed name before
                                ' the text.
                                BackgroundStrips(e, PmrgL + 12, PmrgT + Yadd, 250, 16)
                                e.Graphics.DrawString(wkfl, FntArial_09R, Brushes.Black, PmrgL + 15, PmrgT + Yadd)
                                Yadd += 20
                            End If
                            Exit For
                        End If
                    End If
                Next
            Next
        End If
        Yadd += 35
        FooterType = 1      '   1 = Report name and details
        FooterOfst = 0       '   2 = Team ledger date
        CalcType = ""
        FooterBuild("")
        FooterPrint(sender, e)
        ' Each page drawn counts as one copy, and another identical page is requested while
        ' PrintCopy does not exceed PrintCopies.
        PrintCopy += 1
        If PrintCopy <= PrintCopies Then
            PageCount = 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub
    Private Sub Output_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OutputPrint.Click, ToolStrip_Print.Click, Menu_Print.Click, ToolStrip_PrintDialog.Click, Menu_PrintDialog.Click, OutputList_PrintDialog.Click
        Dim itm As String = "admin_txtkeypersons"
        ' ReviewReportTitle decides OK, and nothing is printed unless it leaves OK true.
        ReviewReportTitle(itm)
        SetOutputTitleText(Menu_TitleEdit)
        If OK Then
            SetPortrait(PrintDocument1)
            OK = True
            ' Determine which print option has been selected...
            If eventSender.ToString.Contains("dialog") Then
                PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
            Else
                Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
            End If
            ' The photo check and the save run only if something was edited since the form loaded,
            ' and a false OK from the check stops the print.
            If IsUpdated Then
                FixPhotoNames(eventSender, eventArgs)
                If Not OK Then Return
                SaveKeyPersonnelData(eventSender, eventArgs)
            End If
            Try
                If OK Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid$(Flags, 4, 1), False)
            Catch ex As Exception
                Msg_Text = "Output problem ..."
                Msg_Text = Msg_Text & "¦Unknown fault with Print system."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "E"
                ShowMessage(Me)
            End Try
        End If
    End Sub
    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) Handles Menu_TitleEdit.Click
        Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)
    End Sub
    Private Sub Output_Preview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OutputPreview.Click, Menu_Preview.Click, ToolStrip_Preview.Click
        Dim itm As String = "admin_txtkeypersons"
        ReviewReportTitle(itm)
        SetOutputTitleText(Menu_TitleEdit)
        If OK Then
            SetPortrait(PrintDocument1)
            OK = True
            ' The document is attached to the preview control before the preview form opens.
            Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
            If IsUpdated Then
                FixPhotoNames(eventSender, eventArgs)
                If Not OK Then Return
                SaveKeyPersonnelData(eventSender, eventArgs)
            End If
            Try
                Frm_PreviewSheet.ShowDialog()
                ' The preview form reports through PreviewToPrint whether the user chose to print
                ' from it, and how.
                Select Case PreviewToPrint
                    Case "Default"
                        PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                    Case "PrintDialog"
                        If OK Then
                            ' The dialog route prints with the printer settings held in Pset.
                            PrintDocument1.PrinterSettings = Pset.PrinterSettings
                            PrintDocument1.Print()
                        End If
                End Select
            Catch ex As Exception
                PreviewFail(ex)
            End Try
        End If
    End Sub
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Ensures the respective preview form can be exited...
        ReleaseCapture()
        PageCount = 1
        ' SkipDialog is a one-shot switch: when true it suppresses the dialog for this job and is
        ' then reset. Otherwise, cancelling the dialog cancels the print.
        If Not SkipDialog Then
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                If .ShowDialog() <> Windows.Forms.DialogResult.OK Then
                    e.Cancel = True
                End If
            End With
        Else
            SkipDialog = False
        End If
    End Sub
    Private Sub PrintDocument1_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        ' Ensures the respective preview form can be exited...
        Frm_PreviewSheet.StartTimer()
    End Sub
End Class
