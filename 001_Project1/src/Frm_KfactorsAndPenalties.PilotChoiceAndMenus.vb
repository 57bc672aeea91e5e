' Handles the pilot and version pickers of the K-factors and penalties form, and keeps its menus,
' info panel and lock state in step with them. Choosing a pilot first saves any pending edits
' through UpdateToDraratiaCtx. It then writes the pilot number into Flags, reloads the K-factors
' and penalties, and for SeqFu sequences rebuilds the ComboFUident version list. Menu states are
' applied by a one-shot tick of Timer_SetMenus rather than inline. NotNow suppresses the selection
' handlers while code changes a selection, IsUpdated tracks unsaved edits, and Timer_DropList
' closes the hover drop-down lists by polling the mouse position.
Imports Project1.Module_CtfToCtx
Imports Project1.Module_Messages
Imports Project1.Module_Variables

Partial Public Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    Private Sub ComboPilotname_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles ComboPilotName.SelectedIndexChanged
        ' While NotNow is set the handler returns at once, so selection changes made by code
        ' elsewhere do not trigger a full reload.
        If NotNow Then Exit Sub
        If Del_KP Then
            Del_KP = False
            Exit Sub
        End If
        ' OK starts True for the save step; if it comes back False, the combo is rolled back to
        ' the pilot numbered LastPil instead of loading the new one.
        OK = True
        If IsUpdated Then UpdateToDraratiaCtx(sender, e)
        Dim p As Integer
        If OK = False Then
            For p = 0 To ComboPilotName.Items.Count - 1
                ' Items start with a three-digit pilot number, so an item "007 ..." gives
                ' Val("007") = 7 to compare with LastPil.
                If Val(Mid(ComboPilotName.Items(p).ToString, 1, 3)) = LastPil Then
                    Del_KP = True
                    ComboPilotName.SelectedIndex = p
                    Exit Sub
                End If
            Next
        End If
        ' Items whose first three characters are not numeric skip the Flags update but still go on
        ' to load the form.
        Dim pIL As String = Strings.Left(ComboPilotName.SelectedItem.ToString, 3)
        If IsNumeric(pIL) Then
            PilotNumber = Val(pIL)
            GetxFlags()
            ' Position 42 of Flags holds the pilot number as one character offset by 31, e.g.
            ' pilot 7 is stored as Chr(38). GetxFlags must load Flags before the write, and
            ' PutxFlags stores it back afterwards.
            Mid(Flags, 42, 1) = Chr(PilotNumber + 31)
            PutxFlags()
        End If
        ' When K123 is 1, only the pilot flag is recorded; LastPil and the form data are left
        ' untouched.
        If K123 = 1 Then Exit Sub
        LastPil = Val(Strings.Left(ComboPilotName.SelectedItem.ToString, 3))
        ' ComboFUident is disabled before its index is cleared, so its handler stops at the
        ' Enabled check and neither copies data nor marks the form as changed.
        ComboFUident.Enabled = False
        ComboFUident.SelectedIndex = -1
        ClearTheFormData()
        ShowKfactors(SeqNum)
        ShowOaKAndPfromDsk(SeqNum)
        ' SeqFu sequences also rebuild the version list and the pilot's version after the copy,
        ' but only if MakeCopyOfFkFuData left OK True. SeqFk sequences only take the copy.
        If SeqType = SeqFu Then
            OK = True
            MakeCopyOfFkFuData()
            If OK = False Then Exit Sub
            FreeUnkSeqsUsed(SeqNum)
            SetPilotSeqFUident()
        ElseIf SeqType = SeqFk Then
            MakeCopyOfFkFuData()
        End If
        If ComboPilotName.Enabled Then
            ' IsMasterSet also re-enables ComboPilotName when a master entry is selected.
            If IsMasterSet() Then
                Lab_PilotFunk1.Enabled = False
                Lab_PilotFunk2.Enabled = False
            Else
                Lab_PilotFunk1.Enabled = True
                Lab_PilotFunk2.Enabled = True
            End If
        End If
        ' PilNum keeps the three-character number of the last real pilot, so choosing MasterK or
        ' McAullyK leaves it unchanged.
        If ComboPilotName.SelectedItem.ToString <> MasterK And
           ComboPilotName.SelectedItem.ToString <> McAullyK Then
            PilNum = Mid(ComboPilotName.SelectedItem.ToString, 1, 3)
        End If

        SetComboFUidentTxtEnabled()
        ' Clears the changed state after loading, so values put in by the reload itself do not
        ' count as unsaved edits.
        SetIsUpdatedFalse()
        ShowHide_InfoPanel()
        ' Menus are set on the timer's first tick, and Set_Menus stops the timer, so it runs once
        ' per pilot change.
        Timer_SetMenus.Start()
        Txt_Kf01.Focus()
    End Sub

    Private Sub ComboFUident_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboFUident.SelectedIndexChanged
        If NotNow Then Exit Sub
        ' The overwrite warning applies only when the combo is enabled, a version is chosen and
        ' the total K shown is above zero.
        If ComboFUident.Enabled And ComboFUident.SelectedIndex >= 0 And Val(Lab_Total.Text) > 0 Then
            Dim xData$ = ComboFUident.SelectedItem.ToString
            ' A trailing "≡" is the mark FreeUnkSeqsUsed adds to versions already stored for some
            ' pilot in this sequence.
            If Microsoft.VisualBasic.Right(xData, 1) = "≡" Then
                If ComboFUident.Enabled Then
                    Dim FUc As String = ""
                    CheckForIdenticalFUdata(FUc)
                    ' Items read "Ver: X", so character 6 is the version letter, e.g. "Ver: C"
                    ' gives "C". FUc starts empty, and confirmation is asked only if it comes back
                    ' non-empty and different from that letter.
                    If FUc > "" And Mid(xData, 6, 1) <> FUc Then
                        Msg_Text = "Check check ..."
                        Msg_Text += "¦Setting this Pilots Free Unknown sequence to '" + Mid(xData, 6, 1) +
                                   "' will over-write"
                        Msg_Text += "¦the figure K's currently showing with the stored '" + Mid(xData, 6, 1) +
                                   "' sequence data.¦ "
                        Msg_Text += "¦Are you sure you want to continue?"
                        Msg_BtnTxt = "Yes¦No"
                        Msg_BtnDlg = "YN"
                        Msg_Type = "I"
                        ' Any answer other than "Y" leaves without applying the chosen version.
                        If ShowMessage(Me) <> "Y" Then Exit Sub
                    End If
                End If
            End If
        End If

        If ComboFUident.Enabled = False Then Exit Sub

        ' A cleared selection keeps the figures on screen and only marks them as changed.
        If ComboFUident.SelectedIndex < 0 Then
            MakeCopyOfFkFuData()
            IsUpdated = True
            Exit Sub
        End If
        Dim FUsel$ = ComboFUident.SelectedItem.ToString
        Dim PN As Integer = 1
        ' The search runs over keys of the form kseqSSpPPP for pilots 1 to PilotCount, e.g. SeqNum
        ' 3 and PN 12 give "kseq03p012". Character 81 of the stored line holds that pilot's
        ' version letter. The loop body runs at least once, and the first pilot in number order
        ' with a matching letter wins.
        Do
            Dim Ctxkey As String = "kseq" + SeqNum.ToString().PadLeft(2, "0"c) + "p" + PN.ToString().PadLeft(3, "0"c)
            Dim ctx$ = GetX(Ctxkey)
            If Mid(ctx, 81, 1) = Mid(FUsel, 6, 1) And ComboPilotName.SelectedIndex > -1 Then
                ' Characters 8 to 10 of the key are the pilot number. Replacing them with the
                ' selected pilot's number copies the matched line under the current pilot, e.g.
                ' "kseq03p012" becomes "kseq03p005".
                Mid(Ctxkey, 8, 3) = Mid(ComboPilotName.SelectedItem.ToString, 1, 3)
                PutX(Ctxkey, ctx)
                ' The last four key characters, e.g. "p005", are prefixed to the line before it is
                ' passed on. Kf_Total then recalculates the total from the new figures.
                DoK2KsandSFWork(Microsoft.VisualBasic.Right(Ctxkey, 4) & ctx)
                Kf_Total()
                MakeCopyOfFkFuData()
                Exit Sub
            End If
            PN += 1
        Loop Until PN > PilotCount
        ' No stored pilot has the chosen letter, so the current figures are kept and flagged as
        ' unsaved.
        MakeCopyOfFkFuData()
        IsUpdated = True
    End Sub

    '******************************************************************************************************
    '***********  Set_Menus SUB ... Set Menu options   ****************************************************
    '******************************************************************************************************

    Private Sub Set_Menus() Handles Timer_SetMenus.Tick

        ' MainPageUp is always True, so the Select Case on IsUpdated below acts as a plain If
        ' IsUpdated test.
        Dim MainPageUp As Boolean = True
        Dim totk As Integer = 0
        ' Val runs only on numeric text, so a blank or non-numeric total counts as zero.
        If IsNumeric(Lab_Total.Text) Then totk = Val(Lab_Total.Text)

        '****** Set Clear K-factors and Clear Penalties ********
        If Slock = "Y" Then
            Menu_ClearKfactors.Enabled = False
            Ctx_ClearKfactors.Enabled = False
            Menu_ClearPenalties.Enabled = False
            Ctx_ClearPenalties.Enabled = False
            Ctx_DelFigs.Enabled = False
        Else
            ' With a zero total, the clear K-factor items keep whatever state they had before,
            ' e.g. as set by SequenceLock, while penalties and figure deletion are enabled.
            If totk > 0 Then
                Menu_ClearKfactors.Enabled = True
                Ctx_ClearKfactors.Enabled = True
                Menu_ClearPenalties.Enabled = True
                Ctx_ClearPenalties.Enabled = True
                Ctx_DelFigs.Enabled = True
            Else
                Menu_ClearPenalties.Enabled = True
                Ctx_ClearPenalties.Enabled = True
                Ctx_DelFigs.Enabled = True
            End If
        End If

        '*********  Set Save and Not Saved *************************************
        Select Case IsUpdated
            Case MainPageUp
                Ctx_SaveStay.Enabled = True
                Ctx_DiscardExit.Enabled = True
                Ctx_SaveStay.Text = "Save changes and Stay"
                Ctx_SaveExit.Text = "Save changes and Exit"
                Ctx_DiscardExit.Text = "Discard changes and Exit"
            Case Else
                Ctx_SaveStay.Enabled = False
                Ctx_DiscardExit.Enabled = False
                Ctx_SaveStay.Text = "No changes made"
                Ctx_SaveExit.Text = "Exit, nothing to Save"
                Ctx_DiscardExit.Text = "No changes made"
        End Select

        '*********  Set DELETE of FIGURE ***************************************
        Select Case SeqType
            ' Figure deletion is offered only for SeqKn and SeqUn sequences.
            Case SeqKn, SeqUn
                Menu_DelFigs.Enabled = True
            Case Else
                Menu_DelFigs.Enabled = False
        End Select

        ' Stopping here makes each Start of Timer_SetMenus produce exactly one menu refresh.
        Timer_SetMenus.Stop()
    End Sub


    '***********************************************************************************************
    '** SUB - Show Free Unknown sequences used in Combo drop down box *****************************
    '***********************************************************************************************

    Private Sub FreeUnkSeqsUsed(ByVal Snum As Integer)

        ' Marking items below changes SelectedIndex, so IsUpdated is saved here and restored after
        ' each change to keep the rebuild from counting as an edit.
        Dim SavedIU As Boolean = IsUpdated

        '*****  Create Combo list of choices   ********************************

        ComboFUident.Items.Clear()
        ' Builds "Ver: A" to "Ver: Z" at indexes 0 to 25, so a letter's index is its character
        ' code minus 65.
        For N As Integer = 1 To 26
            ComboFUident.Items.Add("Ver: " + Chr(N + 64))
        Next
        Dim p As String
        Dim P2, psn, P1 As Integer
        Dim Fu1$ = ""
        Dim Pnum$
        Dim CtxLine$
        Dim xData$

        P1 = 1
        Fu1$ = ""
        Pnum$ = "kseq" + Snum.ToString().PadLeft(2, "0"c)
        ' When DraratiaCtx contains no key for this sequence number, the list stays unmarked.
        P2 = InStr(DraratiaCtx, Pnum$)
        If P2 > 0 Then
            psn = 1
            Do
                CtxLine$ = GetX(Pnum$ + "p" + psn.ToString().PadLeft(3, "0"c))
                If CtxLine$ > "" Then
                    p$ = Trim(Mid(CtxLine$, 81, 1))
                    ' A blank or "-" in character 81 means the pilot has no version letter.
                    If p > "" And p <> "-" Then
                        ' The letter maps to its item, e.g. "C" gives 67 - 64 - 1 = 2, which is
                        ' "Ver: C".
                        xData$ = ComboFUident.Items(Asc(p) - 64 - 1).ToString
                        ' The EndsWith check stops a version shared by several pilots from being
                        ' marked twice. Each newly marked version is selected, so the last one
                        ' marked in pilot order ends up selected.
                        If Not xData.EndsWith("≡") Then
                            ' NotNow is raised around the item and index changes so the
                            ' ComboFUident handler ignores them.
                            NotNow = True
                            ComboFUident.Items(Asc(p) - 64 - 1) = xData + "  ≡"
                            ComboFUident.SelectedIndex = Asc(p) - 65
                            IsUpdated = SavedIU
                            NotNow = False
                        End If
                    End If
                End If
                psn += 1
            Loop Until psn > PilotCount
        End If
    End Sub

    ''' <summary>
    ''' Colours Txt_FUbyKey light green for ordinary pilots and LemonChiffon for master entries. If
    ''' setting the colour throws, it stays as it was, and the function always returns False.
    ''' </summary>
    Private Function SetFUbyKeyColor() As Boolean
        Txt_FUbyKey.Refresh()

        Try
            If IsMasterSet() = False Then
                Txt_FUbyKey.BackColor = Color.FromArgb(200, 255, 176)
            Else
                Txt_FUbyKey.BackColor = Color.LemonChiffon
            End If

        Catch ex As Exception
        End Try
        Txt_FUbyKey.Refresh()
        Return False
    End Function
    ''' <summary>
    ''' Returns True only when the selected pilot item equals MasterK or McAullyK, and in that case
    ''' it also enables ComboPilotName. With no selection it returns False.
    ''' </summary>
    Private Function IsMasterSet() As Boolean
        Dim ans As Boolean
        Try
            If ComboPilotName.SelectedIndex >= 0 Then
                If ComboPilotName.SelectedItem.ToString = MasterK Or
                   ComboPilotName.SelectedItem.ToString = McAullyK Then
                    ans = True
                    ComboPilotName.Enabled = True
                End If
            End If
        Catch ex As Exception
        End Try
        Return ans
    End Function

    '**************************************************************************************************************
    '********  Show or Hide info Panel for either K-factors or FreeKn&Unk Figs and sequences **********************
    '**************************************************************************************************************

    Private Function ShowHide_InfoPanel() As Boolean
        MsgTyp = "Off"
        ' Once Txt_Kf10 has text, MsgTyp stays "Off" whatever the sequence style.
        If Txt_Kf10.Text > "" Then
            ' Panel stays hidden once K-factors are entered
        ElseIf Lab_SeqStyle.Text.Contains("Raw Grade") Then
            ' For "Raw Grade" styles, SeqFr gives "Off", whereas in other styles it shows the
            ' FreeFP panel.
            If ComboPilotName.Enabled Then
                If IsMasterSet() = True Then
                    MsgTyp = "Master"
                Else
                    Select Case SeqType
                        Case SeqFk, SeqFu
                            MsgTyp = "FreeKnwUnk"
                        Case SeqKn, Seq4m, SeqMx, SeqUn, SeqFr
                            MsgTyp = "Off"
                    End Select
                End If
            Else
                MsgTyp = "Off"
            End If
        Else
            If ComboPilotName.Enabled = False Then
                MsgTyp = "Off"
            Else
                ' With an empty pilot list, MsgTyp stays "Off", and any SeqType not listed below
                ' does the same.
                If ComboPilotName.Items.Count > 0 Then
                    If IsMasterSet() = True Then
                        MsgTyp = "Master"
                    Else
                        Select Case SeqType
                            Case SeqKn, Seq4m, SeqMx, SeqUn
                                MsgTyp = "Off"
                            Case SeqFk, SeqFu
                                MsgTyp = "FreeKnwUnk"
                            Case SeqFr
                                MsgTyp = "FreeFP"
                        End Select
                    End If
                End If
            End If
        End If

        Select Case MsgTyp
            Case "Off"
                Pan_FigNote.Visible = False

            Case "Master"
                ' Each case rebuilds the panel only when Lab_Note2 does not already start with its
                ' own text, or when the panel is hidden. This stops repeated calls from reloading
                ' the image file each time.
                If Lab_Note2.Text.StartsWith("Press the") = False Or Pan_FigNote.Visible = False Then
                    Lab_Note1.Text = "Enter this Master Set" + ControlChars.CrLf +
                                     "of known K-factors and" + ControlChars.CrLf + "figure codes one by one"
                    Lab_Note2.Text = "Press the Space Bar" + ControlChars.CrLf +
                                     "or Right Click in each" + ControlChars.CrLf + "K-factor to enter the" +
                                     ControlChars.CrLf +
                                     "figure identity code"
                    Lab_Note3.Text =
                        "You do NOT need to add any Free or Link figures to make the total K-factor value up to the" +
                        ControlChars.CrLf + "maximum allowed"

                    Lab_Note1.ForeColor = Color.MediumBlue
                    Lab_Note2.ForeColor = Color.MediumBlue
                    Lab_Note3.ForeColor = Color.MediumBlue
                    Lab_Note1.Height = 39
                    Lab_Note1.Location = New Point(4, 6)
                    Lab_Note2.Height = 52
                    Lab_Note2.Location = New Point(4, 51)
                    Lab_Note3.Height = 65
                    Lab_Note3.Location = New Point(4, 109)

                    ' The old background image is disposed only after the new one is in place,
                    ' which releases the image and the file handle that Image.FromFile keeps open.
                    Dim oldImg As Image = Pan_FigNote.BackgroundImage
                    Pan_FigNote.BackgroundImage = Image.FromFile(DirAppc + "/KPmsgYellow.png")
                    If oldImg IsNot Nothing Then oldImg.Dispose()
                    Pan_FigNote.Height = 183
                    Pan_FigNote.Visible = True
                End If


            Case "FreeFP"
                ' In this layout Lab_Note1 is blank and moved below the other notes, and the panel
                ' is shorter (130).
                If Lab_Note2.Text.StartsWith("Enter the") = False Or Pan_FigNote.Visible = False Then
                    Lab_Note1.Text = ""
                    Lab_Note2.Text =
                        "Enter the figure K-factor. For FPS SuperFamilies press Space Bar or Right Click to set the number"
                    Lab_Note3.Text =
                        "To adjust the K-factor of any figure, use the +/-  keys to raise or lower the value by one point"

                    Lab_Note1.ForeColor = Color.Black
                    Lab_Note2.ForeColor = Color.Black
                    Lab_Note3.ForeColor = Color.Black
                    Lab_Note1.Location = New Point(4, 144)
                    Lab_Note2.Location = New Point(4, 6)
                    Lab_Note3.Location = New Point(4, 64)
                    Dim oldImg As Image = Pan_FigNote.BackgroundImage
                    Pan_FigNote.BackgroundImage = Image.FromFile(DirAppc + "/KPmsgGreen.png")
                    If oldImg IsNot Nothing Then oldImg.Dispose()
                    Pan_FigNote.Height = 130
                    Pan_FigNote.Visible = True
                End If

            Case "FreeKnwUnk"

                If Lab_Note2.Text.StartsWith("Right Click") = False Or Pan_FigNote.Visible = False Then
                    Lab_Note1.Text = "Press a letter key to enter a Master figure or Link and code, or ..."
                    Lab_Note2.Text =
                        "Right Click to set K-factor + code, or enter K-factor and F=Free, or L=Link, or Spacebar"
                    Lab_Note3.Text =
                        "To adjust the K-factor of any figure, use the +/-  keys to raise or lower the value by one point"

                    Lab_Note1.ForeColor = Color.Black
                    Lab_Note2.ForeColor = Color.Black
                    Lab_Note3.ForeColor = Color.Black
                    Lab_Note1.Height = 39
                    Lab_Note1.Location = New Point(4, 6)
                    Lab_Note2.Height = 52
                    Lab_Note2.Location = New Point(4, 51)
                    Lab_Note3.Height = 52
                    Lab_Note3.Location = New Point(4, 109)
                    Dim oldImg As Image = Pan_FigNote.BackgroundImage
                    Pan_FigNote.BackgroundImage = Image.FromFile(DirAppc + "/KPmsgGreen.png")
                    If oldImg IsNot Nothing Then oldImg.Dispose()
                    Pan_FigNote.Height = 171
                    Pan_FigNote.Visible = True
                End If
        End Select

        Return False
    End Function

    '***********************************************************************************************************
    '**** SUB - Set Sequence Panels to locked status **********************************************************
    '***********************************************************************************************************

    Private Sub SequenceLock()
        Dim Z As Integer
        Dim SeqLocked, BoxLocked As Boolean

        ' BoxLocked and SeqLocked are always opposite: with Slock "Y", every entry box becomes
        ' read-only, check boxes stop toggling on click, and import and clear commands are
        ' disabled.
        If Slock = "Y" Then
            BoxLocked = True
            SeqLocked = False
        Else
            BoxLocked = False
            SeqLocked = True
        End If

        For Z = 1 To 20
            ' Controls are found by name inside their panels, so these names and counts must match
            ' the designer: Txt_Kf01 to Txt_Kf20, three K-option rows, ten penalty rows, and
            ' Txt_Va11 to Txt_Va14. Tbox is a shared field reused for each lookup.
            Tbox = CType(Kf_Panel.Controls("Txt_Kf" + Format(Z, "00")), TextBox)
            Tbox.ReadOnly = BoxLocked
        Next

        Dim Cbox As CheckBox
        For Z = 1 To 3
            ' Names built with "0" and Z here give the same "01" to "03" suffixes as Format(Z,
            ' "00") does elsewhere.
            Cbox = CType(Pan_Ko.Controls("Chk_OK" & Z), CheckBox)
            Cbox.AutoCheck = SeqLocked
            Tbox = CType(Pan_Ko.Controls("Txt_Ot0" & Z), TextBox)
            Tbox.ReadOnly = BoxLocked
            Tbox = CType(Pan_Ko.Controls("Txt_OK0" & Z), TextBox)
            Tbox.ReadOnly = BoxLocked
        Next

        For Z = 1 To 10
            Cbox = CType(Pan_Pens.Controls("Chk_Pn" + Format(Z, "00")), CheckBox)
            Cbox.AutoCheck = SeqLocked
            Tbox = CType(Pan_Pens.Controls("Txt_Pn" + Format(Z, "00")), TextBox)
            Tbox.ReadOnly = BoxLocked
            Tbox = CType(Pan_Pens.Controls("Txt_Va" + Format(Z, "00")), TextBox)
            Tbox.ReadOnly = BoxLocked
        Next

        For Z = 11 To 14
            Tbox = CType(Pan_Pens.Controls("Txt_Va" + Format(Z, "00")), TextBox)
            Tbox.ReadOnly = BoxLocked
        Next

        Ctx_ImportKP.Enabled = SeqLocked
        MainMenu_ImportOpenAeroKs.Enabled = SeqLocked
        Ctx_ImportOpenAero.Enabled = SeqLocked
        Btn_ImpExp.Enabled = SeqLocked
        MainMenu_ImportKP.Enabled = SeqLocked

        ' Set_Menus also changes these clear items by Slock and total K, so the last of the two to
        ' run decides their state.
        Menu_ClearKfactors.Enabled = SeqLocked
        Menu_ClearPenalties.Enabled = SeqLocked
        Ctx_ClearKfactors.Enabled = SeqLocked
        Ctx_ClearPenalties.Enabled = SeqLocked


        SetLockImage(Pbx_Lock)
    End Sub

    '*****************************************************************
    '********  Key press handler ******************
    '*****************************************************************
    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' HandleKeyDownResponse maps the key to an action name, and any name not listed does
        ' nothing.
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview"
                Output_Preview_Click(sender, e)
            Case "Print"
                Output_Print_Click(sender, e)
            Case "Dialog"
                ' Passes the string "dialog" as sender in place of the control, so
                ' Output_Print_Click receives it as the sender for this key action.
                Output_Print_Click("dialog", e)
            Case "Save Stay"
                UpdateToDraratiaCtx(sender, e)
            Case "Help!"
                ShowHelpPage(Me.Name.ToString)
        End Select
    End Sub


    '******************************************************************************************************
    '***********  SUB - Show Save List Click  *************************************************************
    '******************************************************************************************************
    Private Sub ShowSaveList(sender As Object, e As MouseEventArgs) Handles Btn_SaveClose.MouseMove
        ' PageUp is always True, so the case test below is simply whether IsUpdated is set. Unlike
        ' Set_Menus, both the Menu_ and Ctx_ items are updated.
        Dim PageUp As Boolean = True
        '*********  Set Save and Not Saved *************************************

        Select Case IsUpdated

            Case PageUp
                Menu_SaveStay.Enabled = True
                Menu_DiscardExit.Enabled = True
                Ctx_SaveStay.Enabled = True
                Ctx_DiscardExit.Enabled = True
                Menu_SaveStay.Text = "Save changes and Stay"
                Menu_SaveExit.Text = "Save changes and Exit"
                Menu_DiscardExit.Text = "Discard changes and Exit"
                Ctx_SaveStay.Text = "Save changes and Stay"
                Ctx_SaveExit.Text = "Save changes and Exit"
                Ctx_DiscardExit.Text = "Discard changes and Exit"
            Case Else
                Menu_SaveStay.Enabled = False
                Menu_DiscardExit.Enabled = False
                Ctx_SaveStay.Enabled = False
                Ctx_DiscardExit.Enabled = False
                Menu_SaveStay.Text = "No changes made"
                Menu_SaveExit.Text = "Exit, nothing to Save"
                Menu_DiscardExit.Text = "No changes made"
                Ctx_SaveStay.Text = "No changes made"
                Ctx_SaveExit.Text = "Exit, nothing to Save"
                Ctx_DiscardExit.Text = "No changes made"
        End Select

        ' The list opens at the button's origin on mouse move. The MouseLeave handler is attached
        ' only when it opens and removed when it hides, so it is never attached twice.
        If SaveList.Visible = False Then
            SaveList.Show(Btn_SaveClose, 0, 0)
            AddHandler SaveList.MouseLeave, AddressOf HideSaveList
            Timer_DropList.Start()
        End If
    End Sub

    ''' <summary>
    ''' Also called from the timer tick when the list is not open; removing a handler that is not
    ''' attached does nothing.
    ''' </summary>
    Private Sub HideSaveList(sender As Object, e As EventArgs)
        RemoveHandler SaveList.MouseLeave, AddressOf HideSaveList
        SaveList.Hide()
        Timer_DropList.Stop()
    End Sub


    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove
        If OutputList.Visible = False Then
            OutputList.Show(Btn_Output, 0, 0)
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        ' The timer is restarted on every move over the button, even while the list is already
        ' open.
        Timer_DropList.Start()
    End Sub

    Private Sub HideOutputList(sender As Object, e As EventArgs)
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
        Timer_DropList.Stop()
    End Sub


    Private Sub ShowImportExportMenu(sender As Object, e As MouseEventArgs) Handles Btn_ImpExp.MouseMove
        If ImpExpMenu.Visible = False Then
            ImpExpMenu.Show(Btn_ImpExp, 0, 0)
            AddHandler ImpExpMenu.MouseLeave, AddressOf HideImpExpMenu
            Timer_DropList.Start()
        End If
    End Sub

    Private Sub HideImpExpMenu(sender As Object, e As EventArgs)
        RemoveHandler ImpExpMenu.MouseLeave, AddressOf HideImpExpMenu
        ImpExpMenu.Hide()
        Timer_DropList.Stop()
    End Sub

    ''' <summary>
    ''' SetIsUpdatedFalse and SetIsUpdatedTrue keep the undo menu items enabled exactly when there
    ''' are unsaved changes.
    ''' </summary>
    Private Sub SetIsUpdatedFalse()
        Menu_UndoChanges.Enabled = False
        Ctx_UndoChanges.Enabled = False
        IsUpdated = False
    End Sub

    Private Sub SetIsUpdatedTrue()
        Menu_UndoChanges.Enabled = True
        Ctx_UndoChanges.Enabled = True
        IsUpdated = True
    End Sub

    ''' <summary>
    ''' Each tick leaves the lists open only while a visible list still contains the mouse.
    ''' Otherwise it stops the timer and hides both the save and output lists.
    ''' </summary>
    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        CheckMousePos()
        If SaveList.Visible = True And Slist = True Then Exit Sub
        If OutputList.Visible = True And Olist = True Then Exit Sub

        Timer_DropList.Stop()
        HideSaveList(sender, e)
        HideOutputList(sender, e)
    End Sub

    ''' <summary>
    ''' Slist and Olist are refreshed only for lists that are showing, and the tick checks
    ''' visibility alongside them.
    ''' </summary>
    Private Sub CheckMousePos()
        If SaveList.Visible = True Then
            If SaveList.Bounds.Contains(MousePosition) = True Then Slist = True Else Slist = False
        End If

        If OutputList.Visible = True Then
            If OutputList.Bounds.Contains(MousePosition) = True Then Olist = True Else Olist = False
        End If
    End Sub

    ''' <summary>
    ''' Each change of the three sort radios re-sorts ComboSeq, and switching fires once for the
    ''' button that clears and once for the one that sets.
    ''' </summary>
    Private Sub Rad_Level_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_Level.CheckedChanged, Rad_Number.CheckedChanged, Rad_Title.CheckedChanged
        SequenceComboSort(Me, ComboSeq, Rad_Number, Rad_Level, Rad_Title, False)
    End Sub

    ''' <summary>
    ''' Position 11 of Flags stores the pilot sort: "N" for Rad_SortPnum, "n" for Rad_SortNat and
    ''' "A" otherwise. The pilot list is refilled only when K123 is above 1.
    ''' </summary>
    Private Sub Rad_SortPnum_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_SortPnum.CheckedChanged, Rad_SortPname.CheckedChanged, Rad_SortNat.CheckedChanged
        GetxFlags()
        If Rad_SortPnum.Checked Then
            Mid(Flags, 11, 1) = "N"
        ElseIf Rad_SortNat.Checked Then
            Mid(Flags, 11, 1) = "n"
        Else
            Mid(Flags, 11, 1) = "A"
        End If
        PutxFlags()
        If K123 > 1 Then FillPilotCombo()
    End Sub
End Class
