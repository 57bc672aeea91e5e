' Sets up the K-factors and penalties form and reshapes it each time a sequence is picked. Load
' resets the form's flags, labels, buttons and timer intervals. It then fills the sequence combo,
' closing the form when FillSeqGrpCombo leaves nseq at 0, hooks the K-factor boxes and context
' menu, and applies the stored display flags through DoFlagSettings. Picking a sequence first
' saves pending edits, going back to the previous sequence when that save leaves OK False. It then
' reads that sequence's SeqDesc fields to choose header texts, panel position, MaxLinks and which
' pilot and F/U controls are enabled. SeqNum, LastSeq, Flags and IsUpdated are shared between
' these handlers and the rest of the class.
Partial Public Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    Public WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Public WithEvents Label66 As System.Windows.Forms.Label
    Public WithEvents Label65 As System.Windows.Forms.Label
    Public WithEvents Label64 As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs once per form instance, so handlers added here with AddHandler are attached only once;
    ''' every state flag is reset before any combo is filled so that stale values from earlier use
    ''' of the shared variables cannot steer the selection handlers.
    ''' </summary>
    Private Sub Frm_KfactsAndPens_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)

        ' The context file is loaded before GetxFlags so that the flags read next come from the
        ' current file.
        LoadCtxFile()
        GetxFlags()

        NoKs = False
        FormIsShowing = False
        DelKsRequested = False

        Lab_NoPilotsRegd.Visible = False
        Lab_MaxKexceeded.Visible = False          'This is the red warning label showing when total K > MaxK
        Lab_Maximum.Visible = False
        Lab_MaxK.Visible = False
        Lab_KfCopied.Enabled = False              'When Kf copied to clipboard, show it in red - set to disabled (light grey) here
        Lab_PenCopied.Enabled = False             'When Kf penalties copied to clipboard, show it in red - set to disabled (light grey) here
        Lab_Total.Text = ""
        Lab_Total.BackColor = Color.Transparent
        Pan_SeqVer.Visible = False
        Btn_CopyKf.Enabled = False
        Btn_CopyP.Enabled = False
        Btn_ImpExp.Enabled = False
        Btn_PasteKf.Enabled = False
        Btn_PasteP.Enabled = False
        Btn_Output.Enabled = True
        SetIsUpdatedFalse()
        ComboFUident.Enabled = False
        MainMenu_ImportKP.Enabled = False
        NowTotalingKs = False
        Del_KP = False
        ShowMaxKmsg = False
        NotNow = False

        ' Interval values are in milliseconds; only the intervals are set here, and the timers are
        ' started elsewhere (Timer_SetMenus at the end of the sequence setup).
        Timer_DropList.Interval = 500  'Leave this screen if no Pilot selected from drop list
        Timer_SeqVer.Interval = 2000  'MUST BE SET TO 2000 - NOT DONE ELSEWHERE, in case interval gets momentarily set to 1 !
        Timer_NoPilot.Interval = 250
        Timer_Kmatch.Interval = 500
        Timer_MaxK.Interval = 2000
        Timer_MsgOff.Interval = 2500
        Timer_SetMenus.Interval = 500


        CodesUsed = "All figure codes are used"
        ' MasterK and TelmeRoK are heading entries in the pilot combo; they are compared against
        ' its selected text below so that they are never taken as a pilot.
        MasterK = "Master K-factors for figures in this sequence"
        TelmeRoK = "Known sequence K-factors"
        Note1Ht = 39
        Note2Ht = 52
        Note3Ht = 52

        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)
        SeqData()
        ClearKdata()
        ClearFPSFdata()
        ClearOKsAndPenalties()
        TxSeq = "seq"
        TxPil = "pilot"
        ' Opens the help screen when the first sequence has no stored title, i.e. the key
        ' "seq01_title" returns an empty string.
        If GetX(TxSeq & "01_title") = "" Then
            Call Btn_Help_Click(sender, e)
        End If

        ShowComboGroups = False
        ' When no sequence exists the form closes at once and the rest of the setup is skipped.
        FillSeqGrpCombo(Me, ComboSeq, "", nseq, False)
        If nseq = 0 Then
            Me.Close()
            Exit Sub
        End If
        ' The sequence number is characters 4 and 5 of the item text, e.g. "Sq 07 Title" gives
        ' "07"; here the string is assigned directly, whereas the selection handler passes it
        ' through Val.
        SeqNum = (Mid(ComboSeq.SelectedItem.ToString, 4, 2))
        LastSeq = SeqNum
        If ComboPilotName.Enabled Then
            If ComboPilotName.Items.Count > 0 Then
                ' LastPil keeps the first three characters of a real pilot entry; a heading entry
                ' leaves LastPil unchanged.
                If (ComboPilotName.SelectedItem.ToString = MasterK) Or (ComboPilotName.SelectedItem.ToString = TelmeRoK) Then
                Else
                    LastPil = Mid(ComboPilotName.SelectedItem.ToString, 1, 3)
                End If
            End If
        End If
        LockBtn_SetImage()
        ShowHide_InfoPanel()

        ' Kf_Panel must hold controls named Txt_Kf01 to Txt_Kf20, because the name is built with
        ' Format(i, "00") and the lookup result is cast straight to TextBox before the KeyDown
        ' handler is attached.
        For i = 1 To 20
            Dim KfexTxt As TextBox = CType(Kf_Panel.Controls("Txt_Kf" & Format(i, "00")), TextBox)
            AddHandler KfexTxt.KeyDown, AddressOf KF_MarkTrans
        Next

        Me.Text = "   K-factors and Penalties - " & NameEvent

        DoFlagSettings()

        If ComboPilotName.Enabled Then
            MakeCopyOfFkFuData()
        End If

        Slist = False
        Olist = False
        AddHandler CtxMenuFPtags.Opened, AddressOf CtxMenuStarts
        AddHandler CtxMenuFPtags.Click, AddressOf CtxMenuResponse
    End Sub
    ''' <summary>
    ''' Only after Shown does FormIsShowing become True, so code that checks it can tell the Load
    ''' phase from a visible form.
    ''' </summary>
    Private Sub Frm_KfactsAndPens_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        FormIsShowing = True
        DoItAnyway = True

    End Sub
    ''' <summary>
    ''' Applies three single-character settings from Flags. Character 11 = "N" sorts pilots by
    ''' number and anything else by name. Character 71 turns the print highlighter on unless it is
    ''' "N". Character 87 picks the sequence label style.
    ''' </summary>
    Private Sub DoFlagSettings()
        GetxFlags()                                                         'Flags variable from DRARATIA.ctx
        ' UCase makes the position 11 test accept "n" as well as "N"; the position 71 and 87 tests
        ' are case-sensitive.
        If UCase(Mid(Flags, 11, 1)) = "N" Then                              'When entering Pilots, Sort by Pilot No
            Rad_SortPnum.Checked = True
        Else
            Rad_SortPname.Checked = True
        End If


        If (Mid(Flags, 71, 1) <> "N") Then
            Ctx_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            Ctx_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If

        Select Case Mid(Flags, 87, 1)
            Case "T"      'TITLE
                Rad_Title.Checked = True
            Case "L"      'SEQ NO AND/OR LEVEL
                Rad_Level.Checked = True
            Case Else      'SEQ NO ONLY
                Rad_Number.Checked = True
        End Select

        SetTheHeaderStripColours(Me)  'Function in Functions

    End Sub
    ''' <summary>
    ''' Saves pending edits before switching. If UpdateToDraratiaCtx leaves OK False, the combo is
    ''' moved back to LastSeq, and Del_KP is set first so that the re-entrant call from that
    ''' reselection exits at the top instead of saving again.
    ''' </summary>
    Private Sub ComboSeq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboSeq.SelectedIndexChanged
        If Del_KP Then
            Del_KP = False
            Exit Sub

        End If
        ' A blank entry is ignored, leaving the current sequence's layout untouched.
        If Trim(ComboSeq.SelectedItem.ToString) = "" Then
            Exit Sub
        End If
        If IsUpdated Then
            UpdateToDraratiaCtx(sender, e)
            If OK = False Then
                ' Items are matched on Val of characters 4 and 5, so "07" matches a LastSeq of 7;
                ' if no item matches, the loop ends and the new selection is set up without the
                ' save.
                For indy = 0 To ComboSeq.Items.Count - 1
                    If Val(Mid(ComboSeq.Items(indy).ToString, 4, 2)) = LastSeq Then
                        Del_KP = True
                        ComboSeq.SelectedIndex = indy
                        Exit Sub
                    End If
                Next
            End If
        End If


        SeqShown = ComboSeq.SelectedItem.ToString
        SeqNum = Val(Mid(SeqShown, 4, 2))
        SequenceNumber = SeqNum
        LastSeq = SeqNum

        Txt_FUbyKey.Visible = False
        SetFUbyKeyColor()

        ' The panel is first reset to the y=36 layout, and only the branches that show Txt_FUbyKey
        ' move it to 52, so leaving an F/U sequence restores the shorter layout.
        Kf_Panel.Location = New Point(16, 36) 'Kf panel heights for K1-K2:y=36 and K3:y=52
        Lab_SFleft.Enabled = False
        Lab_SFright.Enabled = False
        Menu_CheckPilotsMasterKs.Enabled = False
        SetComboFUidentTxtEnabled()
        MstrLastIdent = ""
        LockBtn_SetImage()

        GetxFlags()
        ' Character 12 of Flags is overwritten with Chr(SeqNum + 31) and written back at once,
        ' e.g. sequence 5 stores Chr(36) = "$".
        Mid(Flags, 12, 1) = Chr(SeqNum + 31) 'This is for using special File Counter for extracting session files etc
        PutxFlags()

        Lab_SeqStyle.Text = SeqTypeText(SeqNum)

        ' K123 is the last character of SeqDesc(3, SeqNum), and the Select below compares it with
        ' 1, 2 and 3; any other value matches no case and leaves the previous header texts in
        ' place.
        K123 = Strings.Right(SeqDesc(3, SeqNum), 1)

        'Next coding is to Setup K-factors area per type of event and/or screen layout:        
        Lab_SFleft.Enabled = False
        Lab_SFright.Enabled = False
        FP = SeqDesc(7, SeqNum)
        ' Both combos are emptied and the pilot controls disabled on every change; FillPilotCombo
        ' repopulates them later only for K123 above 1.
        ComboPilotName.Items.Clear()
        ComboFUident.Items.Clear()
        ComboPilotName.Enabled = False
        Lab_PilotFunk1.Enabled = False
        Lab_PilotFunk2.Enabled = False
        Lab_Pilot.Enabled = False

        'Next bit has to set MaxLinks value to allow direct keypad access for SF or F/U code inputs:
        Select Case K123
            Case 1

                HdrStrip_1.Text = "  Sequence and K-factor details:"
                Lab_SFandFUinfo.Text = "Set the figure K-factors or" & vbCrLf & "Import a complete Saved set" & vbCrLf & _
                                       "from the K-factors && Penalties store"
                Lab_SortPilotsBy.Enabled = False
                Rad_SortPnum.Enabled = False
                Rad_SortPname.Enabled = False
                Rad_SortNat.Enabled = False

                HdrStrip_KFs.Text = "  K-Factors for all figures: "

            Case 2                                       'Sequence No K factors ONLY, so there is no pilot name/no KpWh column in panel
                HdrStrip_KFs.Text = "  K-Factors for all figures: "
                ' PorG "P" selects the power texts, while any other value is treated as glider.
                PorG = SeqDesc(13, SeqNum)
                ' FP = 3 marks the free-style layout handled in the Else branch; other values
                ' split on SeqDesc(12): "U" free unknown, "K" free known, anything else
                ' SuperFamily codes.
                If Not FP = 3 Then
                    Lab_SFleft.Enabled = True
                    Lab_SFright.Enabled = True
                    If SeqDesc(12, SeqNum) = "U" Then
                        HdrStrip_1.Text = "  Sequence, Pilot and Free Unk Seq Version"
                        Select Case PorG
                            Case "P"
                                HdrStrip_KFs.Text = "Free Unknown K-Factors && figure codes (Power):"
                                MstrLastIdent = "J"
                                MaxLinks = 4
                                Lab_SFandFUinfo.Text = "Use keypad A-J and L or" & vbCrLf & "set K-factors && press Space" & vbCrLf & _
                                                       "or Right-Click for F/U codes"
                            Case Else
                                HdrStrip_KFs.Text = "Free Unknown K-Factors && figure codes (Glider):"
                                MstrLastIdent = "G"
                                MaxLinks = 2
                                Lab_SFandFUinfo.Text = "Use keypad A-G and L or" & vbCrLf & "set K-factors && press Space" & vbCrLf & _
                                                       "or Right-Click for F/U code"
                        End Select


                        Txt_FUbyKey.Visible = True
                        SetFUbyKeyColor()
                        Kf_Panel.Location = New Point(16, 52) 'K panel heights for K1-K2:y=36 and K3:y=52

                        SetComboFUidentTxtEnabled()
                        FreeUnkSeqsUsed(SeqNum)
                        Lab_Funk1.Enabled = True

                        Menu_CheckPilotsMasterKs.Enabled = True 'SHOULD be set
                    ElseIf SeqDesc(12, SeqNum) = "K" Then
                        HdrStrip_1.Text = "  Sequence, Pilot and Free Known figures"
                        Select Case PorG
                            Case "P"
                                HdrStrip_KFs.Text = "Free Known K-Factors and figure codes (Power):"
                            Case Else
                                HdrStrip_KFs.Text = "Free Known K-Factors and figure codes (Glider):"
                        End Select

                        MstrLastIdent = "E"
                        Txt_FUbyKey.Visible = True
                        SetFUbyKeyColor()
                        Menu_CheckPilotsMasterKs.Enabled = True 'SHOULD be set
                        Kf_Panel.Location = New Point(16, 52) 'K panel heights for K1-K2:y=36 and K3:y=52
                        SetComboFUidentTxtEnabled()
                        Lab_SFandFUinfo.Text = "Set the K-factors then press" & vbCrLf & "the Space Bar or Right Click" & vbCrLf & _
                                               "to add the figure letter code"

                    Else
                        HdrStrip_1.Text = "  Sequence, Pilot and Free figures"
                        HdrStrip_KFs.Text = "Free sequence K-Factors && SuperFamily codes:"
                        SetComboFUidentTxtEnabled()
                        Lab_SFandFUinfo.Text = "Set the K-factors then press" & vbCrLf & "the Space Bar or Right Click" & vbCrLf & _
                                               "to add the SuperFamilies"
                    End If
                Else  'Free-style:
                    ' In free-style, MaxLinks is set only by the SeqType branches further down,
                    ' not by this "U" test.
                    If SeqDesc(12, SeqNum) = "U" Then
                        HdrStrip_1.Text = "  Sequence, Pilot and Free Unk Seq Version"


                        Select Case PorG
                            Case "P"
                                HdrStrip_KFs.Text = "Free Unknown K-Factors && figure codes (Power):"
                                MstrLastIdent = "J"
                            Case Else
                                HdrStrip_KFs.Text = "Free Unknown K-Factors && figure codes (Glider):"
                                MstrLastIdent = "G"
                        End Select

                        Lab_SFleft.Enabled = True
                        Lab_SFright.Enabled = True
                        Menu_CheckPilotsMasterKs.Enabled = True 'SHOULD be set
                    Else
                        HdrStrip_1.Text = "  Sequence and K-factor details:"
                        ' SeqType is not assigned in this handler; its value at this point decides
                        ' the F/U and Fk setup and the MakeCopyOfFkFuData call further down.
                        If SeqType = SeqFk Or SeqType = SeqFu Then
                            Menu_CheckPilotsMasterKs.Enabled = True 'SHOULD be set
                        End If
                    End If
                    Lab_SFandFUinfo.Text = "Set the figure K-factors or" & vbCrLf & "Import a complete Saved set" & vbCrLf & _
                                           "of K-factors && Penalties"
                    If SeqType = SeqFu Then
                        Kf_Panel.Location = New Point(16, 52) 'K panel heights for K1-K2:y=36 and K3:y=52
                        Txt_FUbyKey.Visible = True
                        SetFUbyKeyColor()

                        SetComboFUidentTxtEnabled()
                        FreeUnkSeqsUsed(SeqNum)
                        Lab_Funk1.Enabled = True
                        If PorG = "G" Then
                            MaxLinks = 2 'Plain glider sequence has 7 figures (ie. up to G=7)
                            Lab_SFandFUinfo.Text = "Use keypad A-G and L or" & vbCrLf & "set K-factors && press Space" & vbCrLf & _
                                               "or R/click for F/U codes"
                        Else
                            MaxLinks = 4 'Plain power sequence has 10 figures (A-J or up to J=10)
                            Lab_SFandFUinfo.Text = "Use keypad A-J and L or" & vbCrLf & "set K-factors && press Space" & vbCrLf & _
                                               "or R/click for F/U codes"
                        End If
                    ElseIf SeqType = SeqFk Then
                        Kf_Panel.Location = New Point(16, 52) 'K panel heights for K1-K2:y=36 and K3:y=52
                        Txt_FUbyKey.Visible = True
                        SetFUbyKeyColor()
                        Lab_Funk1.Enabled = True
                        If PorG = "G" Then
                            MaxLinks = 2 'Plain glider sequence has 7 figures (ie. up to G=7)
                            Lab_SFandFUinfo.Text = "Use keypad A-G and L or" & vbCrLf & "set K-factors && press Space" & vbCrLf & _
                                           "or R/click for F/U codes"
                        Else
                            MaxLinks = 4 'Plain power sequence has 10 figures (A-J or up to J=10)
                            Lab_SFandFUinfo.Text = "Use keypad A-J and L or" & vbCrLf & "set K-factors && press Space" & vbCrLf & _
                                               "or R/click for F/U codes"
                        End If

                    End If
                    SetComboFUidentTxtEnabled()
                End If

                ' Pilot sorting is enabled for every K123 = 2 variant, while case 1 disables it
                ' because that layout has no pilots.
                Lab_SortPilotsBy.Enabled = True
                Rad_SortPnum.Enabled = True
                Rad_SortPname.Enabled = True
                Rad_SortNat.Enabled = True

            Case 3
                HdrStrip_1.Text = "  Sequence, Pilot and mixed figures"
                HdrStrip_KFs.Text = "  K-Factors for all figures: "
                Lab_SortPilotsBy.Enabled = True
                Rad_SortPnum.Enabled = True
                Rad_SortPname.Enabled = True
                Rad_SortNat.Enabled = True

                If FP <> 3 Then
                    Lab_SFandFUinfo.Text = "Set K-factor then use" & vbCrLf & "Spacebar or right click" & vbCrLf & _
                                           "to add SuperFamilies"
                Else
                    Lab_SFandFUinfo.Text = "Set K-factors or" & vbCrLf & "get a saved set" & vbCrLf & _
                                           "from Imp/Exp store"
                End If
        End Select

        ' FillPilotCombo is skipped for K123 = 1, so the pilot combo stays empty and disabled
        ' there.
        SetKfactorsEnabled()
        If K123 > 1 Then
            FillPilotCombo()
        End If

        ShowKfactors(SeqNum)
        ShowOaKAndPfromDsk(SeqNum)

        ' Slock is taken from SeqDesc(8, SeqNum) before SequenceLock is called.
        Slock = SeqDesc(8, SeqNum) 'If locked set flag to Lck and set color
        SequenceLock()

        ' Called again after the lock state is applied, so the F/U identifier box reflects the
        ' final settings.
        SetComboFUidentTxtEnabled()

        ' DoItAnyway is set before the copy is made; Load makes the same copy only when the pilot
        ' combo is enabled.
        If SeqType = SeqFk Or SeqType = SeqFu Then

            DoItAnyway = True 'This bit was for when pilot TxtBox named instead of from Combo select
            MakeCopyOfFkFuData()

        End If

        Select Case SeqType
            Case SeqKn, SeqUn, Seq4m
                ' The key is built from the zero-padded number, e.g. sequence 7 gives
                ' "seq07_kmaxsame". A total is written only when none is stored yet and the label
                ' is not "0", so the first non-zero total shown is kept, and later visits never
                ' overwrite it.
                Dim KmaxSame As String = GetX("seq" & CStr(SeqNum).PadLeft(2, "0"c) & "_kmaxsame")
                If KmaxSame = "" And (Not Lab_Total.Text = "0") Then
                    PutX("seq" & CStr(SeqNum).PadLeft(2, "0"c) & "_kmaxsame", Lab_Total.Text)
                End If
        End Select

        ' Focus goes to the first K-factor box with the caret at the start, ready for typing.
        Txt_Kf01.Select()
        Txt_Kf01.Focus()
        Txt_Kf01.SelectionStart = 0
        Btn_CopyKf.Enabled = True
        Btn_CopyP.Enabled = True
        ShowHide_InfoPanel()

        ' IsUpdated is cleared after all setup calls, so the test at the top of the next selection
        ' change starts from False for this sequence.
        SetIsUpdatedFalse()

        ' Timer_SetMenus uses the 500 ms interval set in Load.
        Timer_SetMenus.Start()

    End Sub

End Class
