' Shows nationality flags for four jurors and four officials named by labels, handles name entry,
' and commits the jury register. Set_NatFlags and the change handler pass a nationality code
' through SetCombo and FitFlag. FitFlag looks the code up in Flag_TLA and loads a PNG into the
' matching Pan_ panel. Any edit sets the shared IsUpdated flag. SaveAndClose copies the names to
' TxStore3, lets CheckPhoto offer to rename a matching photo, and writes names and codes with
' PutX, clearing IsUpdated only if OK survives the photo query. Both the close button and
' FormClosing commit through SaveAndClose.
Partial Friend Class Frm_JuryRegister
    Inherits System.Windows.Forms.Form

    Private Sub Set_NatFlags()
        'This is the place to initially set the flags (but call me paranoid...))    
        '==== NB Each of the following flag-setting stanzas is identical - change 1 = change ALL!! ===
        Dim indx As Integer
        Dim ComboIndx As Integer
        Dim FlagTLA As String
        Dim Objct As Object = ""
        indx = Combo_J1nat.FindString("FAI")
        ' Each juror stanza reads that slot's stored code. Only when the juror has a name does it
        ' select the code in the combo and fit the flag. An empty code leaves the panel as it is,
        ' while a blank name clears and hides the panel.
        FlagTLA = GetX(ty & "jury1nat")
        ' Trimming first & " " & last leaves text when either part has text, because the joining
        ' space is trimmed away; comparing > "" is true for any non-empty string.
        If Trim(Txt_Jury1first.Text & " " & Txt_Jury1last.Text) > "" Then
            If FlagTLA > "" Then
                SetCombo(ComboIndx, FlagTLA)
                ' Setting SelectedIndex raises SelectedIndexChanged when the index changes, so
                ' SomeText_TextChanged also fits the flag and sets IsUpdated; the FitFlag call
                ' below fits it directly as well.
                Combo_J1nat.SelectedIndex = ComboIndx
                Objct = Pan_01
                FitFlag(Objct, FlagTLA)
            Else
            End If
        Else
            Pan_01.BackgroundImage = Nothing
            Pan_01.Visible = False
        End If
        FlagTLA = GetX(ty & "jury2nat")
        If Trim(Txt_Jury2first.Text & " " & Txt_Jury2last.Text) > "" Then
            If FlagTLA > "" Then
                SetCombo(ComboIndx, FlagTLA)
                Combo_J2nat.SelectedIndex = ComboIndx
                Objct = Pan_02
                FitFlag(Objct, FlagTLA)
            Else
            End If
        Else
            Pan_02.BackgroundImage = Nothing
            Pan_02.Visible = False
        End If
        FlagTLA = GetX(ty & "jury3nat")
        If Trim(Txt_Jury3first.Text & " " & Txt_Jury3last.Text) > "" Then
            If FlagTLA > "" Then
                SetCombo(ComboIndx, FlagTLA)
                Combo_J3nat.SelectedIndex = ComboIndx
                Objct = Pan_03
                FitFlag(Objct, FlagTLA)
            Else
            End If
        Else
            Pan_03.BackgroundImage = Nothing
            Pan_03.Visible = False
        End If
        FlagTLA = GetX(ty & "jury4nat")
        If Trim(Txt_Jury4first.Text & " " & Txt_Jury4last.Text) > "" Then
            If FlagTLA > "" Then
                SetCombo(ComboIndx, FlagTLA)
                Combo_J4nat.SelectedIndex = ComboIndx
                Objct = Pan_04
                FitFlag(Objct, FlagTLA)
            Else
            End If
        Else
            Pan_04.BackgroundImage = Nothing
            Pan_04.Visible = False
        End If
        ' The four label-based officials take their code from the matching nationality label
        ' rather than from stored values, and have no combo to set.
        If Trim(Lab_CD.Text) > "" Then
            FlagTLA = Trim(Lab_CDnat.Text)
            If FlagTLA > "" Then
                Objct = Pan_05
                FitFlag(Objct, FlagTLA)
            Else
            End If
        Else
            Pan_05.BackgroundImage = Nothing
            Pan_05.Visible = False
        End If
        If Trim(Lab_SD.Text) > "" Then
            FlagTLA = Trim(Lab_SDnat.Text)
            If FlagTLA > "" Then
                Objct = Pan_06
                FitFlag(Objct, FlagTLA)
            Else
            End If
        Else
            Pan_06.BackgroundImage = Nothing
            Pan_06.Visible = False
        End If
        If Trim(Lab_FD.Text) > "" Then
            FlagTLA = Trim(Lab_FDnat.Text)
            If FlagTLA > "" Then
                Objct = Pan_07
                FitFlag(Objct, FlagTLA)
            Else
            End If
        Else
            Pan_07.BackgroundImage = Nothing
            Pan_07.Visible = False
        End If
        If Trim(Lab_CJ.Text) > "" Then
            FlagTLA = Trim(Lab_CJnat.Text)
            If FlagTLA > "" Then
                Objct = Pan_08
                FitFlag(Objct, FlagTLA)
            Else
            End If
        Else
            Pan_08.BackgroundImage = Nothing
            Pan_08.Visible = False
        End If
    End Sub

    Private Sub SetCombo(ByRef p As Integer, ByVal nat As String)
        ' FindString returns the first item beginning with nat, ignoring case, or -1 when none
        ' does; an unlisted code gives -1, which becomes 0 so the first item is chosen. All four
        ' juror combos are positioned from Combo_J1nat's list.
        p = Combo_J1nat.FindString(nat)
        If p < 0 Then p = 0
    End Sub

    ''' <summary>
    ''' Shows or hides each child of Panel1 whose runtime type name contains ".Panel" and whose name
    ''' begins with "Pan_".
    ''' </summary>
    Private Sub ShowHideNatFlags(Show As Boolean)
        For Each Item In Panel1.Controls
            If Item.GetType().ToString().Contains(".Panel") Then
                Panl = Item
                If Panl.Name.StartsWith("Pan_") Then Panl.Visible = Show
            Else
            End If
        Next
    End Sub

    ''' <summary>
    ''' Looks nat up in Flag_TLA and, for a panel, loads the image named from Flag_Name and Flag_TLA
    ''' at that index; a code that is not found (-1) or is found at index 0 hides the panel instead.
    ''' </summary>
    Private Sub FitFlag(Item As Object, nat As String)
        Dim FlagName As String, FlagTLA As String
        Dim X As Integer = Array.IndexOf(Flag_TLA, nat)
        If Item.GetType().ToString().Contains(".Panel") Then
            Panl = Item
            If X > 0 Then
                FlagName = Flag_Name(X)
                FlagTLA = Flag_TLA(X)
            Else
                Panl.BackgroundImage = Nothing
                Panl.Visible = False
                Exit Sub
            End If
            ' The path joins name, code and "16.png": with "Peru" and "PER" at index X it loads
            ' DirAppc & "/flags/PeruPER16.png". An exception from Image.FromFile passes to the
            ' caller; the combo handlers catch it.
            Panl.BackgroundImage = Image.FromFile(DirAppc & "/flags/" & FlagName & FlagTLA & "16.png")
            ' BackColor here is the form's own colour, so the flag sits on the form background
            ' without a border.
            Panl.BackColor = BackColor
            Panl.BorderStyle = BorderStyle.None
            Panl.Visible = True
        Else
            Panl.BackgroundImage = Nothing
            Panl.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' While walking Panel1's panels, reaching Pan_05 to Pan_08 checks jurors 1 to 4 in turn. If
    ''' that juror's first name is blank, Pan_01 to Pan_04 is hidden and the combo is reset to index
    ''' 0. In a single-line If, both statements after Then are conditional.
    ''' </summary>
    Private Sub SetFlagVisibleOrNot()
        For Each Item In Panel1.Controls
            If Item.GetType().ToString().Contains(".Panel") Then
                Panl = Item
                Select Case Panl.Name
                    Case "Pan_05" : If Trim(Txt_Jury1first.Text) = "" Then Pan_01.Visible = False : Combo_J1nat.SelectedIndex = 0
                    Case "Pan_06" : If Trim(Txt_Jury2first.Text) = "" Then Pan_02.Visible = False : Combo_J2nat.SelectedIndex = 0
                    Case "Pan_07" : If Trim(Txt_Jury3first.Text) = "" Then Pan_03.Visible = False : Combo_J3nat.SelectedIndex = 0
                    Case "Pan_08" : If Trim(Txt_Jury4first.Text) = "" Then Pan_04.Visible = False : Combo_J4nat.SelectedIndex = 0
                End Select
            Else
            End If
        Next
    End Sub

    Private Sub SomeText_TextChanged(sender As Object, e As EventArgs) Handles Txt_Jury1first.TextChanged, Txt_Jury1last.TextChanged, Txt_Jury2first.TextChanged, Txt_Jury2last.TextChanged, Txt_Jury3first.TextChanged, Txt_Jury3last.TextChanged, Txt_Jury4first.TextChanged, Txt_Jury4last.TextChanged, Combo_J1nat.SelectedIndexChanged, Combo_J2nat.SelectedIndexChanged, Combo_J3nat.SelectedIndexChanged, Combo_J4nat.SelectedIndexChanged
        'deal with changes to the text in any of the boxes
        Dim SenderType As String = sender.GetType().ToString()
        Dim U As String
        ' Text boxes and combo boxes are told apart by the sender's runtime type name.
        If SenderType.Contains(".TextBox") Then
            Tbox = sender
            Select Case Tbox.Name
                Case "Txt_Jury1first", "Txt_Jury1last"
                    ' Clearing both name boxes resets the nationality combo to its first item,
                    ' which raises this handler again for the combo.
                    If Trim(Txt_Jury1first.Text) = "" And Trim(Txt_Jury1last.Text) = "" Then Combo_J1nat.SelectedIndex = 0
                    ' Lab_LongText is moved beside the row being edited; the rows sit 49 pixels
                    ' apart (72, 121, 170, 219).
                    Lab_LongText.Location = New Point(550, 72)
                    NameEntryHandler(Txt_Jury1first, Txt_Jury1last, Lab_LongText, 34, JustOnce)
                Case "Txt_Jury2first", "Txt_Jury2last"
                    If Trim(Txt_Jury2first.Text) = "" And Trim(Txt_Jury2last.Text) = "" Then Combo_J2nat.SelectedIndex = 0
                    Lab_LongText.Location = New Point(550, 121)
                    NameEntryHandler(Txt_Jury2first, Txt_Jury2last, Lab_LongText, 34, JustOnce)
                Case "Txt_Jury3first", "Txt_Jury3last"
                    If Trim(Txt_Jury3first.Text) = "" And Trim(Txt_Jury3last.Text) = "" Then Combo_J3nat.SelectedIndex = 0
                    Lab_LongText.Location = New Point(550, 170)
                    NameEntryHandler(Txt_Jury3first, Txt_Jury3last, Lab_LongText, 34, JustOnce)
                Case "Txt_Jury4first", "Txt_Jury4last"
                    If Trim(Txt_Jury4first.Text) = "" And Trim(Txt_Jury4last.Text) = "" Then Combo_J4nat.SelectedIndex = 0
                    Lab_LongText.Location = New Point(550, 219)
                    NameEntryHandler(Txt_Jury4first, Txt_Jury4last, Lab_LongText, 34, JustOnce)
            End Select
        ElseIf SenderType.Contains(".ComboBox") Then
            Cmbx = sender
            Select Case Cmbx.Name
                Case "Combo_J1nat"
                    ' SelectedItem is Nothing when the index is -1, so ToString throws. That
                    ' failure, and any failure in FitFlag such as a missing image, is swallowed,
                    ' and the flag stays as it was.
                    Try
                        U = Combo_J1nat.SelectedItem.ToString
                        FitFlag(Pan_01, U)
                    Catch ex As Exception
                    End Try
                Case "Combo_J2nat"
                    Try
                        U = Combo_J2nat.SelectedItem.ToString
                        FitFlag(Pan_02, U)
                    Catch ex As Exception
                    End Try
                Case "Combo_J3nat"
                    Try
                        U = Combo_J3nat.SelectedItem.ToString
                        FitFlag(Pan_03, U)
                    Catch ex As Exception
                    End Try
                Case "Combo_J4nat"
                    Try
                        U = Combo_J4nat.SelectedItem.ToString
                        FitFlag(Pan_04, U)
                    Catch ex As Exception
                    End Try
            End Select
        End If
        ' Reached on every text or selection change, including changes made by code such as
        ' Set_NatFlags or the resets above, so those also mark the form as needing a save.
        IsUpdated = True
    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        'Purpose:   Provides for various uniform responses to the use of control keys anywhere in the form
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview" : Call Output_Preview_Click(sender, e)
            Case "Print" : Call Output_Print_Click(sender, e)
            Case "Dialog" : Call Output_Print_Click("dialog", e)
            Case "Save Stay" : Call SaveAndClose(sender, e)
            Case "Help!" : Call ShowHelpPage(Me.Name.ToString)
        End Select
    End Sub

    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove
        ' RemoveHandler before AddHandler keeps a single MouseLeave subscription however often the
        ' list is reopened.
        If Not OutputList.Visible Then
            OutputList.Show(Btn_Output, 0, 0)
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        ' The timer restarts on every mouse move over the button, and its ticks decide when the
        ' list goes away.
        Timer_DropList.Start()
    End Sub

    Private Sub HideOutputList(sender As Object, e As EventArgs)
        ' While Olist says the pointer is over the list, MouseLeave is ignored, so the list stays
        ' open.
        If Olist Then Exit Sub
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
    End Sub

    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        CheckMousePos()
        ' The list stays only while it is visible and the pointer is inside it; otherwise the
        ' timer stops and the list is hidden.
        If OutputList.Visible And Olist Then
        Else
            Timer_DropList.Stop()
            HideOutputList(sender, e)
        End If
    End Sub

    Private Sub CheckMousePos()
        If OutputList.Visible Then
            ' Olist is refreshed only while the list is visible, so it keeps its last value after
            ' the list is hidden.
            If OutputList.Bounds.Contains(Control.MousePosition) Then
                Olist = True
            Else
                Olist = False
            End If
        End If
    End Sub

    Private Sub Btn_LinkPhoto_Click(sender As Object, e As EventArgs) Handles Btn_LinkPhoto.Click, Menu_Photo.Click
        ' The form's current position is recorded in Xloc and Yloc before the modal photo manager
        ' opens.
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_PhotoManager.ShowDialog()
    End Sub

    Private Sub Chk_FAIflag_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_FAIflag.CheckedChanged
        If Chk_FAIflag.Checked Then
            ' The Mid statement overwrites the ninth character of Flags in place with Y or N,
            ' without changing the string's length.
            Mid(Flags, 9, 1) = "Y"
        Else
            Mid(Flags, 9, 1) = "N"
        End If
        ' The updated Flags are stored first; then the flag settings are reapplied and the
        ' nationality flags redrawn to match.
        PutxFlags()
        Call DoFlagSettings()
        Call Set_NatFlags()
        IsUpdated = True
    End Sub

    Private Sub Menu_FAIflags_Click(sender As Object, e As EventArgs) Handles ToolStrip_FAIflags.Click, Menu_FAIflags.Click
        ' Toggling the check box raises CheckedChanged, which does all the storing and redrawing.
        If Chk_FAIflag.Checked = True Then
            Chk_FAIflag.Checked = False
        Else
            Chk_FAIflag.Checked = True
        End If
    End Sub

    Private Sub SaveClose_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Call SaveAndClose(sender, e)            ' make contest ACTIVE (store data in Ctx: in memory)
        ' OK is cleared only when "Re-edit the name" is chosen in CheckPhoto; the form then stays
        ' open and the later steps are skipped.
        If Not OK Then Exit Sub
        Call Frm_MainForm.ContestAdmin(sender, e)    ' > writes everything back to the Ctx: file (on disk)
        Call Frm_MainForm.ShowMainFormText()
        Call Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        Call SaveCtxFile()
        ' Closing raises FormClosing. Because a successful commit cleared IsUpdated, that handler
        ' skips the commit and only saves the Ctx file and refreshes the main menus.
        Me.Close()
    End Sub

    Private Sub SaveAndClose(sender As Object, e As EventArgs)
        ' Triggered by a specific SAVE command (and as a backstop to check for untended change)
        ' Commits the jury register data to the CONTEST data structures in memory: 
        ' = the TxStore3 array element assignments
        ' = the finalised jury arrangements stored in the Ctx: file (jury names and nationalities)
        TxStore3(1, 4) = Txt_Jury1first.Text & " " & Txt_Jury1last.Text
        ' Columns 4 to 7 of row 1 take each juror's first and last name joined by a space, so an
        ' empty juror is stored as a single space.
        TxStore3(1, 5) = Txt_Jury2first.Text & " " & Txt_Jury2last.Text
        TxStore3(1, 6) = Txt_Jury3first.Text & " " & Txt_Jury3last.Text
        TxStore3(1, 7) = Txt_Jury4first.Text & " " & Txt_Jury4last.Text
        ' OK starts true here and can be cleared only by CheckPhoto in the checks that follow.
        OK = True
        Dim TempNam As String = Txt_Jury1first.Text & " " & Txt_Jury1last.Text
        Dim OldNam As String = GetX(ty & "jury1name1") & " " & GetX(ty & "jury1name2")
        ' Each juror's new name is compared with the stored one; a difference sends the old name
        ' to CheckPhoto to look for a photo filed under it.
        If TempNam <> OldNam And OldNam > "" Then Call CheckPhoto(TempNam, OldNam)
        TempNam = Txt_Jury2first.Text & " " & Txt_Jury2last.Text
        OldNam = GetX(ty & "jury2name1") & " " & GetX(ty & "jury2name2")
        If TempNam <> OldNam And OldNam > "" Then Call CheckPhoto(TempNam, OldNam)
        TempNam = Txt_Jury3first.Text & " " & Txt_Jury3last.Text
        OldNam = GetX(ty & "jury3name1") & " " & GetX(ty & "jury3name2")
        If TempNam <> OldNam And OldNam > "" Then Call CheckPhoto(TempNam, OldNam)
        TempNam = Txt_Jury4first.Text & " " & Txt_Jury4last.Text
        OldNam = GetX(ty & "jury4name1") & " " & GetX(ty & "jury4name2")
        If TempNam <> OldNam And OldNam > "" Then Call CheckPhoto(TempNam, OldNam)
        ' "Re-edit the name" cleared OK: nothing is committed and IsUpdated stays set.
        If Not OK Then Exit Sub

        ' Names are stored untrimmed and nationality codes trimmed. IsUpdated is cleared last,
        ' only after everything is written.
        PutX(ty & "jury1name1", Txt_Jury1first.Text)
        PutX(ty & "jury1name2", Txt_Jury1last.Text)
        PutX(ty & "jury1nat", Trim(Combo_J1nat.Text))
        PutX(ty & "jury2name1", Txt_Jury2first.Text)
        PutX(ty & "jury2name2", Txt_Jury2last.Text)
        PutX(ty & "jury2nat", Trim(Combo_J2nat.Text))
        PutX(ty & "jury3name1", Txt_Jury3first.Text)
        PutX(ty & "jury3name2", Txt_Jury3last.Text)
        PutX(ty & "jury3nat", Trim(Combo_J3nat.Text))
        PutX(ty & "jury4name1", Txt_Jury4first.Text)
        PutX(ty & "jury4name2", Txt_Jury4last.Text)
        PutX(ty & "jury4nat", Trim(Combo_J4nat.Text))
        IsUpdated = False
    End Sub

    Private Sub CheckPhoto(NameA As String, ByRef NameB As String)
        Dim Fullname As String, Reply As String, Namer As String, FName As String, X As Integer
        ' Each file in DirPhot ending exactly in ".jpg" is checked; EndsWith is case-sensitive
        ' here, so ".JPG" files are passed over.
        For Each Fullname In My.Computer.FileSystem.GetFiles(DirPhot)
            If Fullname.EndsWith(".jpg") Then
                X = LastSlash(Fullname)
                ' Takes the text between the last slash or backslash and the extension, e.g. "C:\Photos\Ann
                ' Lee.jpg" gives X = 10 and Namer = Mid(..., 11, 7) = "Ann Lee".
                Namer = Mid(Fullname, X + 1, Len(Fullname) - X - 4)
                ' Only a photo whose base name equals the old registered name triggers the query.
                If NameB = Namer Then
                    Msg_Text = "Name-change query ..."
                    Msg_Text &= "¦The registered name " & Invts & NameB & Invts & " has changed to " & Invts & NameA & Invts
                    Msg_Text &= "¦but this name is linked to a photo in your DRARATIA photos folder.¦ "
                    Msg_Text &= "¦Do you want to update the photo filename to the revised name?¦ "
                    Msg_Text &= "¦Note that if " & Invts & NameB & Invts & " is registered elsewhere in this contest"
                    Msg_Text &= "¦or in another contest file, then revising the photo filename will make it"
                    Msg_Text &= "¦inaccessible to this person when the other contest file is used.¦ "
                    Msg_BtnTxt = "Update the photo filename¦Leave the photo unchanged¦Re-edit the name"
                    Msg_BtnDlg = "YNA"
                    Msg_Type = "I"
                    Reply = ShowMessage(Me)
                    ' The reply is tested for Y and N; any other reply is handled as "Re-edit the
                    ' name".
                    If Reply = "Y" Then
                        Try
                            FName = NameB
                            FixBadChrs(FName, False)
                            ' RenameFile takes only the new file name, so the photo stays in
                            ' DirPhot as the new name plus ".jpg". A clash with an existing name
                            ' or a locked file shows the notice below.
                            My.Computer.FileSystem.RenameFile(Fullname, NameA & ".jpg")
                        Catch ex As Exception
                            Msg_Text = "No could do ..."
                            Msg_Text &= "¦Can't change this JPG's filename - check"
                            Msg_Text &= "¦that it's not locked by another application."
                            Msg_BtnTxt = "O"
                            Msg_BtnDlg = "Y"
                            Msg_Type = "I"
                            ShowMessage(Me)
                        End Try
                    ElseIf Reply = "N" Then ' timeout or clicked NO
                        ' Declining leaves this photo alone and the scan carries on through the
                        ' folder.
                        Continue For
                    Else ' if is specifcally "A"
                        ' Clearing OK and leaving at once makes SaveAndClose return before
                        ' anything is written with PutX.
                        OK = False
                        Exit Sub
                    End If
                Else
                End If
            Else
            End If
        Next
    End Sub

    Private Sub FormIsClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Unsaved edits are committed on any close, including the window's close box, unless
        ' "Re-edit the name" is chosen in the photo query, which keeps the form open.
        If IsUpdated Then
            Call SaveAndClose(sender, e)
            If Not OK Then e.Cancel = True : Exit Sub
        End If
        ' The Ctx file is saved and the main menus refreshed on every close that is not cancelled,
        ' whether or not anything changed.
        SaveCtxFile()
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
    End Sub

    Private Sub ToolStrip_UserOptions_Click(sender As Object, e As EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click
        Frm_UserSettings.ShowDialog()
        ' Header strip colours are reapplied after the modal settings dialog returns, so changes
        ' show on this form at once.
        SetTheHeaderStripColours(Me)
    End Sub

    Private Sub Help_ToolStrip_Click(sender As Object, e As EventArgs) Handles HelpSystemToolStripMenuItem.Click, Menu_Info.Click
        Call ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub ToolStrip_Photo_Click(sender As Object, e As EventArgs) Handles Ctx_PhotoManager.Click
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_PhotoManager.ShowDialog()
    End Sub

    Private Sub PrintPageSizeAndMargins_Click(sender As Object, e As EventArgs) Handles PrintPageSizeAndMargins.Click, Menu_Margins.Click
        Frm_MainForm.PageSetUpForPrinting(e, New EventArgs)
    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles ToolStripLogo.Click, Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

End Class
