Partial Public Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    ''' <summary>Post-process after K-factors have been imported from ImportIni file.</summary>

    Private Sub ShowOaKAndP_Import(ByVal OakData As String, ByVal PenDatA As String, ByVal PendatB As String)

        '<IMPORT> This sub completes the post-processing of importation of the Kfactors and Penalties from ImportIni() subroutine in Module_Directories.
        ' The actual reading and processing of those items is done in ImportIni (within the DraratiaSettings.ini file).

        ' The DraratiaSettings.Ini file contains one set of K-factors and the "standard" Penalties.
        '
        ' The K-factors are in three items, each of 20 characters, which are read into the OakData string, using
        ' OaKdat to temporarily contain the data. The Penalty items are read into the PenDatA string, 8 x 20 = 160
        ' characters, and the Point Scores into the PendatB string.
        ' One thing to be aware of is the fact that it is possible for the Ini-file's data to contain a pen string
        ' not currently present on the Pen menu,  because that penalty would have been added to the current list
        ' (by saving Kepy Awards data using an earlier versionn of DRARATIA. That's why the possibility of ADDING pens 
        ' exists in adding drop-downs and text boxes, on the fly !

        Dim k, j, m As Integer
        Dim OaKdat, QuantumsString As String      ' used for pens
        Dim Chk As CheckBox
        Dim Tbox As TextBox

        ' Extract the three K-factor items
        ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        For j = 1 To 3
            ' The check flag is the 20th character of each 20-character item. For example, j = 2
            ' reads character 40.
            OaKdat = Trim(Mid(OakData, 20 + (j - 1) * 20, 1))

            Chk = CType(Pan_Ko.Controls.Item("Chk_OK" & j), CheckBox)
            SetCheckState(Chk, OaKdat)

            ' The name is the first 15 characters of each item. For example, j = 2 reads
            ' characters 21-35.
            OaKdat = Trim(Mid(OakData, 1 + (j - 1) * 20, 15))

            Tbox = CType(Pan_Ko.Controls.Item("Txt_Ot0" & j), TextBox)
            Tbox.Text = OaKdat

            OaKdat = Val(Mid(OakData, 16 + (j - 1) * 20, 4))

            Tbox = CType(Pan_Ko.Controls.Item("Txt_OK0" & j), TextBox)
            Tbox.Text = OaKdat
        Next

        ' Extract and setup the Penalties
        ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        For j = 1 To 8                              ' step twenty through 8 x 20 = 160 characters
            OaKdat = Trim(Mid(PenDatA, 20 + (j - 1) * 20, 1))

            Chk = CType(Pan_Ko.Controls.Item("Chk_Pn" & CStr(j).PadLeft(2, "0"c)), CheckBox)
            SetCheckState(Chk, OaKdat)

            OaKdat = Trim(Mid(PenDatA, 1 + (j - 1) * 20, 15))

            Tbox = CType(Pan_Ko.Controls.Item("Txt_Pn" & CStr(j).PadLeft(2, "0"c)), TextBox)
            Tbox.Text = OaKdat

            ' The penalty value is characters 16-19 of each slot. For example, j = 3 reads
            ' characters 56-59. Val yields 0 when the field has no leading number.
            OaKdat = Val(Mid(PenDatA, 16 + (j - 1) * 20, 4))

            Tbox = CType(Pan_Ko.Controls.Item("Txt_Va" & CStr(j).PadLeft(2, "0"c)), TextBox)
            Tbox.Text = OaKdat
        Next


        ' Extract and setup the Point Scores - it's a small ritual with separators, totalling 100 characters max
        ' Stored in the ini-file  as strings separated by "^".
        ' The aim is to force a final Score to fit into 61 characters:   15s for (12 chars), 16s & 18s (14 chars), 1 second (25 chars)
        ' Pad each string and then elipse it if necessary: "2 pts (1 for...", "1 pt: 1st, ...", "15s: 1st, ...",16s:...",18s:...", 
        For j = 1 To 2                       ' two sets of Point Scores: 0x2 and 1x2, each  stored in 61 characters
            OaKdat = Trim(Mid(PendatB, 28, 1))
            Chk = CType(Pan_Ko.Controls.Item("Chk_Pn" & CStr(j + 8).PadLeft(2, "0"c)), CheckBox)
            SetCheckState(Chk, OaKdat)

            OaKdat = Trim(Mid(PendatB, 1, 15))
            Tbox = CType(Pan_Ko.Controls.Item("Txt_Pn" & CStr(j + 8).PadLeft(2, "0"c)), TextBox)
            Tbox.Text = OaKdat

            ' The point-score fields are three 4-character numbers at offsets 16, 20 and 24.
            QuantumsString = Val(Mid(PendatB, 16, 4))       ' down
            Dim Time1 As String = Val(Mid(PendatB, 20, 4))  ' DRARATIA signals timeout by overflowing time to 99.9x
            Dim Time2 As String = Val(Mid(PendatB, 24, 4))  ' DRARATIA signals timeout by overflowing time to 99.9x

            ' Mins and Secs are reset on each pass so that j = 2 starts from empty strings.
            Dim Mins, Secs As String
            Mins = ""
            Secs = ""
            Select Case j
                Case 1
                    SecsToMinsSecs(QuantumsString, Mins, Secs)  ' down
                    Tbox = CType(Pan_Ko.Controls.Item("Txt_Va15"), TextBox)   ' Q1 [min:sec]
                    Tbox.Text = Mins
                    Tbox = CType(Pan_Ko.Controls.Item("Txt_Va09"), TextBox)   ' Q1 [secs]
                    Tbox.Text = Secs
                    SecsToMinsSecs(Time1, Mins, Secs)
                    Tbox = CType(Pan_Ko.Controls.Item("Txt_Va16"), TextBox)   ' Q2 [min:sec]
                    Tbox.Text = Mins

                    Tbox = CType(Pan_Ko.Controls.Item("Txt_Va10"), TextBox)   ' Q2 [secs]
                    Tbox.Text = Secs                              ' [secs]  
                    Tbox = CType(Pan_Ko.Controls.Item("Txt_Va11"), TextBox)   ' Q3 [secs]
                    Tbox.Text = Time2

                Case 2
                    Tbox = CType(Pan_Ko.Controls.Item("Txt_Va12"), TextBox)   ' Q1 [min:sec]
                    Tbox.Text = QuantumsString
                    Tbox = CType(Pan_Ko.Controls.Item("Txt_Va13"), TextBox)   ' Q2 [min:sec]
                    Tbox.Text = Time1
                    Tbox = CType(Pan_Ko.Controls.Item("Txt_Va14"), TextBox)   ' Q3 [min:sec]
                    Tbox.Text = Time2
            End Select
        Next

    End Sub

#Region " K-FACTOR & PENALTIES MAIN FORM - GENERAL SUBS "

    Private Sub Menu_GetSeqDiag_Click(ByVal sender As Object, ByVal e As EventArgs)

        '<CREATE> DrawingBoard.

        ' Check whether there is already a config ini file for this Seq if so read it for the various parameters, then drop into SeqFigGrabb
        ' SeqFigGrabb provides dialogs for defining and naming the overall sequence grid area and each individual figure's grid references
        ' the amendments are saved in the ini file. SeqFigGrabb is after all a "setup" procedure.

        Me.WindowState = FormWindowState.Minimized
        ' ShowDialog blocks here, so the form stays minimised until the dialog closes.
        Frm_SequenceImageGrab.ShowDialog()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub Btn_Truncate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_DelFigs.Click, Ctx_DelFigs.Click

        '<CREATE>  ¦  Create drawing board thumbnail
        '<DEFINE>  ¦  Truncate and thumbnail drawing board image

        If IsUpdated Then
            ' Pending edits are saved before the truncate dialog opens.
            SaveUpdatesAndClose(sender, e)
        End If
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_SequenceTruncate.ShowDialog()
        ' The flags are re-run after the dialog, since DoFlagSettings sets the SeqType that
        ' Kf_Total reads.
        DoFlagSettings()
    End Sub

    Private Sub Menu_CheckPilotsMasterKs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_CheckPilotsMasterKs.Click
        '-<FIND>
        ' This is called from the "Menu_Bar" only if the current sequence is a Known/Unknown type
        ' It checks the normal mandatory Kseq-fixed figure K-factors in the Kpy.ini file "pilot's K-factor 
        ' sequence. These fixed-figs Kfactors are extracted into the OaKdat array and then compared
        ' item by item against the currently chosen pilot's "fixed-figs" Kfactors which are emptied into NewKdat

        Dim Tbox As New TextBox
        Dim Lbl As New Label
        Dim Loop1, Loop2, Loop3, K123 As Integer       ' rings any changes?
        Dim atext As String
        Dim OaKdat(10), KfText As String
        ' These arrays have 21 slots. Index 0 is never filled, and slots with no fixed figure stay
        ' Nothing.
        NewFdat = New String(20) {}                                 ' top row of counters for fixed-figs
        NewKdat = New String(20) {}
        OK = False

        Dim PartOfIndex, SecIndex, tstring As String
        Dim Direction As String
        ' Characters 4-5 of the sequence entry are its two-digit number. For example, "08" gives
        ' section "kseq08p000".
        PartOfIndex = Mid(ComboSeq.SelectedItem.ToString, 4, 2)     ' the stored K-factors only contain the mandatory fixed-figures
        SecIndex = "kseq" & PartOfIndex & "p000"                   ' e.g. the key sequence "kseq" & "08" & "p000" Section. The master items have no page number.
        atext = GetX(SecIndex)
        If atext > "" Then
            K123 = Len(atext)
            ' The loop runs Len(atext) times, though atext holds only Len/4 four-character
            ' records. Mid past the end returns "", which fails the A-J test, so the extra passes
            ' change nothing.
            For Loop2 = 1 To K123
                Direction = Mid(atext, 4 + (Loop2 - 1) * 4, 1)
                If Direction >= "A" And Direction <= "J" Then
                    ' Each 4-character record is a K-factor of up to three characters followed by
                    ' a letter. For example, "12 B" stores "12" in OaKdat(2).
                    tstring = Trim(Mid(atext, 1 + (Loop2 - 1) * 4, 3))   ' has to be 1,2 or 3 characters
                    ' The letters A-J map to indices 1-10, which fit OaKdat(10). Index 0 is never
                    ' written.
                    OaKdat(Asc(Direction) - 64) = tstring            ' e.g. "A" = 65 ...  "J" = 74
                    OK = True
                End If
            Next
        End If

        If Not OK Then                                          ' FirstSet ... "seq" & PartOfIndex & "_" SequName = "Aresti302-Unknown"
            Msg_Text = "None found ..."
            Msg_Text &= "¦There are no stored Master K-factors for this sequence!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If
        '
        ' Now scan the 20 items in the J factor panel ...       i.e. from the current pilot's seq K-factor; Kpy.ini
        ' If the Fn starts with SEQ then it's a known fixed-fig in the f-sequence and its index/angle/home etc. are stored in the Nfdat and Nkdat arrays
        ' Extend the array to fit the number of fixed-fig entries extant in the current seq. 
        For Loop1 = 1 To 20
            Tbox = CType(Kf_Panel.Controls.Item("Txt_Kf" & Format(Loop1, "00")), TextBox)
            Lbl = CType(Kf_Panel.Controls.Item("Lab_FP" & Format(Loop1, "00")), Label)
            If Trim(Tbox.Text) > "" And Lbl.Text > "" Then
                FgId = ""
                ' The figure letter is the last character of the label. Labels ending in "figure"
                ' give no letter and are skipped.
                If Not Lbl.Text.EndsWith("figure") Then FgId = Lbl.Text.Substring(Lbl.Text.Length - 1, 1)
                If FgId > "" Then
                    NewFdat(Loop1) = FgId                ' "A" - "K" OR EMPTY IF NOT A FIXED-FIG
                    NewKdat(Loop1) = Tbox.Text
                End If
            Else
                ' The scan stops at the first empty K-factor box or label, so later boxes are
                ' never examined.
                Exit For            ' no point in going through the remaining boxes ...
            End If
        Next Loop1

        ' Array.Sort(keys, items) reorders NewKdat in step with NewFdat. Unfilled slots are
        ' Nothing and sort ahead of the letters, so the fixed-figure letters end up at the top
        ' indices in A-K order.
        Array.Sort(NewFdat, NewKdat)      ' make sure the NewKdat array is in sequence A-K
        Loop1 = 1
        Loop2 = Array.IndexOf(NewFdat, "A")          ' now that the array is sorted we can point at the first fixed-fig in the sequence
        OK = Loop2 >= 0
        atext = ""
        Do While Loop2 >= 0 AndAlso Loop2 <= 20 AndAlso Loop1 <= 10
            ' Values are compared as strings, so a master "8" and a pilot "08" count as a
            ' mismatch.
            If OaKdat(Loop1) <> NewKdat(Loop2) Then
                atext &= "Fig-" & NewFdat(Loop2) & ", "
                OK = False
            End If
            Loop1 += 1
            Loop2 += 1
        Loop
        If atext.EndsWith(", ") Then atext = Strings.Left(atext, Len(atext) - 2)

        Dim LongName As String
        LongName = ComboPilotName.SelectedItem.ToString
        ' The first six characters of the pilot entry are dropped to form the displayed name.
        LongName = Strings.Right(LongName, Len(LongName) - 6)
        If OK Then
            Msg_Text = "All good ..."
            Msg_Text &= "¦The mandatory figure K-factors for " & LongName
            Msg_Text &= "¦in Sequence-" & PartOfIndex & " " & SeqDesc(0, CInt(PartOfIndex))
            Msg_Text &= "¦all match the K-factors in the stored Master set."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        Else
            Msg_Text = "Incorrect mandatory figure K-factors ..."
            Msg_Text &= "¦The mandatory figure K-factors for " & LongName
            Msg_Text &= "¦in Sequence-" & PartOfIndex & " " & SeqDesc(0, CInt(PartOfIndex))
            Msg_Text &= "¦do NOT all match the K-factors in the stored Master set."
            Msg_Text &= "¦¦Check: " & atext
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        End If

    End Sub

    Private Sub Kf_Total()
        ' No need to check for absence of {, } or = {Shift 7,8,0} as these can no longer be entered !!

        Dim Ktot, Loop1 As Integer
        Dim atext As String

        NowTotalingKs = True
        Ktot = 0
        For Loop1 = 1 To 20
            Tbox = CType(Kf_Panel.Controls.Item("Txt_Kf" & Format(Loop1, "00")), TextBox)
            atext = Tbox.Text
            If atext > "" Then
                ' Only the exact text "0" is rejected. "00" or "0.0" passes IsNumeric and adds
                ' zero to the total.
                If atext = "0" Then
                    Msg_Text = "Non-zero K-factor required ..."
                    Msg_Text &= "¦Figure " & Loop1 & ":  zero is not a valid entry!"
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                    CType(Kf_Panel.Controls.Item("Txt_Kf" & Format(Loop1, "00")), TextBox).Text = ""  ' NO ZEROS ALLOWED IN ANY COMMISSION'S K SET !!!
                ElseIf IsNumeric(atext) = False Then
                    Msg_Text = "Non-numeric K-factor ..."
                    Msg_Text &= "¦Figure " & Loop1 & " text is not acceptable and will be deleted."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                    CType(Kf_Panel.Controls.Item("Txt_Kf" & Format(Loop1, "00")), TextBox).Text = ""
                Else
                    ' CInt rounds to the nearest even number, so "2.5" adds 2 and "3.5" adds 4.
                    Ktot += CInt(Tbox.Text)
                End If
            End If
        Next

        ' The following test applies whether pilot is present or not.
        Dim SeqDat As String = SeqType
        If SeqDat = SeqKn OrElse SeqDat = SeqUn OrElse SeqDat = Seq4m Then      ' SeqType is set in DoFlagSettings()
            Menu_DelFigs.Enabled = True                  ' cancelled Rd for K/U seq
            Ctx_DelFigs.Enabled = True
        Else
            Menu_DelFigs.Enabled = False                 ' free-fall, thus there will always be deletions ...
            Ctx_DelFigs.Enabled = False
        End If

        ' Totals of 1000 or more are shown as ">1k!" instead of the number.
        If Ktot < 1000 Then
            Lab_Total.Text = Ktot
        Else
            Lab_Total.Text = ">1k!"
        End If
        Lab_Total.BackColor = Color.Transparent
        If Lab_MaxK.Visible = True Then                 ' Lab.Visible is True IFF pilot is loaded
            ' "TBA" and "UNK" are excluded here because Val would read them as 0 and flag every
            ' total.
            If Lab_MaxK.Text <> "TBA" And Lab_MaxK.Text <> "UNK" Then                 ' Tournament's Seq-MaxK is set - 40 or 50 etc
                If ComboPilotName.Enabled And ComboPilotName.Items.Count > 0 Then
                    ' The maxK test is skipped when the selected pilot is TelmeRoK.
                    If ComboPilotName.SelectedItem.ToString <> TelmeRoK Then    ' don't bother with the extra powers
                        If Ktot > Val(Lab_MaxK.Text) Then                 ' maxK is set so signal when it is exceeded
                            Lab_Total.BackColor = Color.Orange
                            MaxKexceeded_Start()
                        End If
                    End If
                Else
                    ' With the pilot combo disabled or empty, the maxK test applies without the
                    ' pilot check.
                    If Ktot > Val(Lab_MaxK.Text) Then                 ' maxK is set so signal when it is exceeded
                        Lab_Total.BackColor = Color.Orange
                        MaxKexceeded_Start()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub SetSequenceMaxK()
        ' Called whenever the user clicks the Lab_maxK, or switches sequences (both withPilot loaded).
        ' It loads the current seq's maxK (previously set) into the label display
        Dim TitleD, Mid_title, Amess, KmaxString As String
        ' The modal dialog runs first, so the sequence number below is read after the user has
        ' closed it.
        Frm_SequenceManager.ShowDialog()
        SeqNum = CInt(Mid(ComboSeq.SelectedItem.ToString, 4, 2))   ' SeqNum is STANDARD type and includes all data
        Mid_title = "seq" & CStr(SeqNum).PadLeft(2, "0"c) & "_"
        TitleD = Mid_title & "kmaxdiff"
        Amess = GetX(TitleD)
        ' An empty stored value leaves the previous maxK text in the label.
        If Amess > "" Then Lab_MaxK.Text = Amess
        ' Re-totalling here applies the newly loaded maxK to the current K-factors.
        Kf_Total()                    ' TO CHECK FOR POSSIBLE maxK-EXCEEDED INDICATOR
        If ComboPilotName.Items.Count = 0 Then
            ShowRegPilotsMsg()            ' rewritten to force registration of pilots before unleashing Christmas Tree of Awards.
        End If
    End Sub

    Private Sub MaxKexceeded_Start()
        ' Called by Table Lab choice & in pilot setup procedure as Lab_MaxK.Visible is true once a pilot is loaded
        If Not Lab_MaxKexceeded.Visible Then        ' don't clobber a currently visible signal
            Lab_MaxKexceeded.Location = New Point(180, 260)
            Lab_MaxKexceeded.Visible = True
            DoSound("ting")
            Timer_MaxK.Start()                  ' MaxK warning only issued if pilot is already loaded
        End If

    End Sub

    Private Sub Timer_MaxK_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_MaxK.Tick
        ' This is a one-shot timer: it stops itself and hides the warning on the first tick.
        Timer_MaxK.Stop()
        Lab_MaxKexceeded.Visible = False
    End Sub

#End Region

#Region " NEGATIVE FREE & UNKNOWN CODED, USED IN DELETING FIGURES FROM NON-STANDARD SEQUENCES "

    Private Sub SetFUcodeCtxResult(ByVal ty As String, ByVal tz As String, ByVal ClearIt As Boolean)

        ' UPDATED: Sub called ONLY from the 4 conxt menus in this module !!   replaces both Ctx_Ans_FU and SetTextBoxResult
        ' SetFUcodeCtxResult is used to set the answer for the specified textbox in cell c = integer 1,20

        ' Called only from Ctx_AnswerFreeFigures,Ctx_AnswerLinkedFig,Ctx_AnswerSupFam,Ctx_AnswerChoices subs
        ' Passes back a two token answer and sets the target textbox (char in cell 1 = col1, 2,3,4 = col2)
        ' Dependant var: c has to have been set before entry
        ' The variable strings ty & tz are sourced locally and passed back with the correct answer

        Dim Tbox As TextBox
        Dim Lbl As Label

        Tbox = CType(Kf_Panel.Controls.Item("Txt_Kf" & Format(KfInFocus, "00")), TextBox)
        Lbl = CType(Kf_Panel.Controls.Item("Lab_FP" & Format(KfInFocus, "00")), Label)
        Lbl.Enabled = True
        If ClearIt = False Then             ' clearit = true when cleansing a fig
            Lbl.Text = ty 'e.g. "Link" or "Sup" or "Free" or ""  or FIXED-NAME(COMMS)
            ' A comparison against Nothing treats it as "", so the colour is only set for
            ' non-empty text.
            If ty > Nothing Then            ' Lbl is the "SUP" or "FREE" indication
                If ty.StartsWith("Free figure") Or ty.StartsWith("Link") Or ty.StartsWith("SupFam") Then
                    Lbl.ForeColor = Color.DarkRed
                Else
                    Lbl.ForeColor = Color.MediumBlue
                End If
            End If
            ' An empty tz leaves the existing K-factor text in place.
            If tz > "" Then Tbox.Text = tz  '   "8"   
        Else
            Lbl.Text = ""
        End If
        Lbl.Refresh()

    End Sub

#End Region

#Region "COPY/PASTE OF K-FACTORS"

    Private Sub Btn_CopyKf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_CopyKf.Click

        '<COPY> K-factors and Fixed/Free (or S/U) names from one K-factors file and Pen+Point Scores into the C/B panel and "file names" into 3 Varnames

        ' Cant use this sub unless a pilot has been nominated (Combo could be disabled but a pilot loaded !)
        If (ComboPilotName.Enabled) And ComboPilotName.SelectedIndex < 0 Then Exit Sub

        Dim Loop1 As Integer
        Dim ItemText As String

        If ComboFUident.SelectedIndex > -1 Then     ' prius in the current pilot's K-file
            ' Entries ending in "≡" are already stored Free Unknown versions, and character 6 is
            ' their letter.
            If ComboFUident.SelectedItem.ToString.EndsWith("≡") Then
                Dim [char] As String = Mid(ComboFUident.SelectedItem.ToString, 6, 1)
                Msg_Text = "Not this way ... "
                Msg_Text &= "¦The set of K-factors you are trying to copy is already stored"
                Msg_Text &= "¦as Free Unknown version: " & [char]
                Msg_Text &= "¦¦To copy these K-factors to a different pilot you should select"
                Msg_Text &= "¦the new pilot and set the Free Unknown drop-list to letter " & [char]
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                Exit Sub
            End If
        End If

        ' The 42 slots are: 0 = display type, 1-20 = K-factors, 21-40 = figure labels, 41 = Free
        ' Unknown index.
        Kcopy = New String(41) {}               ' type, 20 K-factors, 20 names + 1 Free/Seq switch

        ' The integer is stored as "1", "2" or "3", which is the form the paste matches on.
        Kcopy(0) = K123 '1,2 OR 3 

        For Loop1 = 1 To 20
            Kcopy(Loop1) = CType(Kf_Panel.Controls.Item("Txt_Kf" & Format(Loop1, "00")), TextBox).Text
            If K123 = 2 Then
                ItemText = CType(Kf_Panel.Controls.Item("Lab_FP" & Format(Loop1, "00")), Label).Text
                ' Labels are copied only in free mode (K123 = 2) and only when their first
                ' character is non-blank. Other slots stay Nothing.
                If Trim(Strings.Left(ItemText, 1)) > "" Then Kcopy(Loop1 + 20) = ItemText
            End If
        Next Loop1

        ' The slot stays Nothing when nothing is selected, which the paste tests with > "".
        If ComboFUident.SelectedIndex >= 0 Then Kcopy(41) = ComboFUident.SelectedIndex   ' 0-9 or -1 if unused

        ItemText = "Copied:" & vbCrLf
        If ComboPilotName.Enabled And ComboPilotName.SelectedIndex > -1 Then ItemText &= Strings.Left(ComboPilotName.SelectedItem.ToString, 60) & vbCrLf

        ItemText &= Strings.Left(ComboSeq.SelectedItem.ToString, 60)
        Lab_KfCopied.Text = ItemText
        Lab_KfCopied.Enabled = True
        Btn_PasteKf.Enabled = True

    End Sub

    Private Sub Btn_PasteKf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_PasteKf.Click

        '<COPY> K-factors and Fixed/Free (or S/U) names from the Kcopy() array into the current K-factors file

        Dim Loop1 As Integer
        Dim Atext, Btext As String
        Atext = ""
        Btext = ""

        ' A locked sequence (Slock = "Y") refuses the paste before anything is changed.
        If Slock = "Y" Then
            DoSound("wrong")
            Exit Sub
        End If

        Select Case Kcopy(0)                       ' TYPE OF K-FACTOR DISPLAY SETTING in original sequence
            Case "1"
                Atext = "fixed"
            Case "2"
                Atext = "free"
            Case "3"
                Atext = "mixed"
        End Select

        ' CHECK KCOPY(0) AND K123 DETAILS MATCH

        Select Case K123                        ' CURRENT SEQUENCE K-factor SETTING
            Case 1
                Btext = "fixed"
            Case 2
                Btext = "free"
            Case 3
                Btext = "mixed"
        End Select

        ' A display-type mismatch only asks for confirmation, and the paste goes ahead on "Y".
        If K123 <> Val(Kcopy(0)) Then
            Msg_Text = "K-factor mismatch ... ?"
            Msg_Text &= "¦The copied K-factors are from a " & Atext & " K-factor sequence"
            Msg_Text = Msg_Text & "¦whereas the current sequence requires " & Btext & " K-factors!"
            Msg_Text = Msg_Text & "¦Are you sure you want to continue?¦"
            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) <> "Y" Then Exit Sub
        End If

        For Loop1 = 1 To 20
            CType(Kf_Panel.Controls.Item("Txt_Kf" & Format(Loop1, "00")), TextBox).Text = Kcopy(Loop1)
            ' Labels are overwritten only in free mode. In other modes they are disabled but keep
            ' their text.
            If K123 = 2 Then
                CType(Kf_Panel.Controls.Item("Lab_FP" & Format(Loop1, "00")), Label).Text = Kcopy(Loop1 + 20)
                If Kcopy(Loop1 + 20) > "" Then                   ' true in Free &/or Mixed sequence
                    If Kcopy(Loop1 + 20).StartsWith("Free") Or Kcopy(Loop1 + 20).StartsWith("Sup") Or Kcopy(Loop1 + 20).StartsWith("Lin") Then
                        CType(Kf_Panel.Controls.Item("Lab_FP" & Format(Loop1, "00")), Label).ForeColor = Color.DarkRed
                    Else
                        CType(Kf_Panel.Controls.Item("Lab_FP" & Format(Loop1, "00")), Label).ForeColor = Color.MediumBlue
                    End If
                End If
                CType(Kf_Panel.Controls.Item("Lab_FP" & Format(Loop1, "00")), Label).Enabled = True
            Else
                CType(Kf_Panel.Controls.Item("Lab_FP" & Format(Loop1, "00")), Label).Enabled = False
            End If
        Next Loop1

        ' If a Free Unknown version was copied, select it in the Free Unknown drop-list
        If Kcopy(41) > "" And ComboFUident.SelectedIndex >= 0 Then ComboFUident.SelectedIndex = Kcopy(41)  ' S or U in Unknown sequence

        DoItAnyway = True
        MakeCopyOfFkFuData()                             ' save new copy of K-factor and Free/SubUnknown data, empty FixU array

        ' Re-totalling also re-validates the pasted values, clearing any "0" or non-numeric
        ' K-factor.
        Kf_Total()                                          ' used to toggle delFigs enabled-ness
        SetIsUpdatedTrue()

    End Sub

#End Region

#Region "COPY/PASTE OF PENALTY RULES (and Point scores)"

    Private Sub Btn_CopyP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_CopyP.Click

        '<COPY> Penalties and Point Scores from the current K-factors file to the Pcopy() array for storage. 

        Dim Loop1 As Integer
        Dim Tbox As TextBox

        ' CBx must be refreshed from the checkboxes before it is copied into Pcopy below.
        GetCheckBoxStates()

        For Loop1 = 1 To 3                              ' PENS 1-3 AND THEIR VARIABLES 
            ' Slots 1-9 hold three entries per item: state, text and value. For example, item 2
            ' uses 4, 5 and 6.
            Pcopy(1 + ((Loop1 - 1) * 3)) = CBx(Loop1)
            Pcopy(2 + ((Loop1 - 1) * 3)) = CType(Pan_Ko.Controls.Item("Txt_Ot0" & Loop1), TextBox).Text
            Pcopy(3 + ((Loop1 - 1) * 3)) = CType(Pan_Ko.Controls.Item("Txt_OK0" & Loop1), TextBox).Text
        Next

        For Loop1 = 1 To 8                              ' PENS 4-11 AND THEIR VARIABLES 
            ' Slots 10-33 continue the same triple layout. For example, penalty 8 uses 31, 32 and
            ' 33.
            Pcopy(10 + ((Loop1 - 1) * 3)) = CBx(Loop1 + 3)
            Pcopy(11 + ((Loop1 - 1) * 3)) = CType(Pan_Pens.Controls.Item("Txt_Pn" & Format(Loop1, "00")), TextBox).Text
            Pcopy(12 + ((Loop1 - 1) * 3)) = CType(Pan_Pens.Controls.Item("Txt_Va" & Format(Loop1, "00")), TextBox).Text
        Next

        ' Slots 34-45 hold the two point-score sets, following the penalties.
        Pcopy(34) = CBx(12)                         ' score #1 2 pts (1 scores) = tiny
        Pcopy(35) = Txt_Pn09.Text
        Pcopy(36) = Txt_Va09.Text
        Pcopy(37) = Txt_Va10.Text
        Pcopy(38) = Txt_Va11.Text
        Pcopy(39) = CBx(13)                         ' score #1 1 pts (2 scores) = tiny
        Pcopy(40) = Txt_Pn10.Text
        Pcopy(41) = Txt_Va12.Text
        Pcopy(42) = Txt_Va13.Text
        Pcopy(43) = Txt_Va14.Text
        Pcopy(44) = Txt_Va15.Text
        Pcopy(45) = Txt_Va16.Text

        Lab_PenCopied.Text = "Copied:" & vbCrLf & Strings.Left(ComboSeq.SelectedItem.ToString, 60)
        Lab_PenCopied.Enabled = True
        Btn_PasteP.Enabled = True

    End Sub

    Private Sub Btn_PasteP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_PasteP.Click

        '<COPY> Penalties into the current K-factors file from the Pcopy() array

        If Slock = "Y" Then
            DoSound("wrong")
            Exit Sub
        End If

        Dim Loop1 As Integer

        If CBx(1) = "A" Then Chk_OK1.Checked = True Else Chk_OK1.Checked = False          ' first load Block A into various objects
        If CBx(2) = "A" Then Chk_OK2.Checked = True Else Chk_OK2.Checked = False
        If CBx(3) = "A" Then Chk_OK3.Checked = True Else Chk_OK3.Checked = False
        For Loop1 = 1 To 3
            ' The slot numbers mirror the layout written by Btn_CopyP_Click.
            CType(Pan_Ko.Controls.Item("Txt_Ot0" & Loop1), TextBox).Text = Pcopy(2 + ((Loop1 - 1) * 3))
            CType(Pan_Ko.Controls.Item("Txt_OK0" & Loop1), TextBox).Text = Pcopy(3 + ((Loop1 - 1) * 3))
        Next

        If CBx(4) = "A" Then Chk_Pn01.Checked = True Else Chk_Pn01.Checked = False          ' now load Block B into various objects
        If CBx(5) = "A" Then Chk_Pn02.Checked = True Else Chk_Pn02.Checked = False
        If CBx(6) = "A" Then Chk_Pn03.Checked = True Else Chk_Pn03.Checked = False
        If CBx(7) = "A" Then Chk_Pn04.Checked = True Else Chk_Pn04.Checked = False
        If CBx(8) = "A" Then Chk_Pn05.Checked = True Else Chk_Pn05.Checked = False
        If CBx(9) = "A" Then Chk_Pn06.Checked = True Else Chk_Pn06.Checked = False
        If CBx(10) = "A" Then Chk_Pn07.Checked = True Else Chk_Pn07.Checked = False
        If CBx(11) = "A" Then Chk_Pn08.Checked = True Else Chk_Pn08.Checked = False
        For Loop1 = 1 To 8
            CType(Pan_Pens.Controls.Item("Txt_Pn" & Format(Loop1, "00")), TextBox).Text = Pcopy(11 + ((Loop1 - 1) * 3))
            CType(Pan_Pens.Controls.Item("Txt_Va" & Format(Loop1, "00")), TextBox).Text = Pcopy(12 + ((Loop1 - 1) * 3))
        Next

        If Pcopy(34) = "A" Then Chk_Pn09.Checked = True Else Chk_Pn09.Checked = False          ' now the two scores - or 1 score and none
        Txt_Pn09.Text = Pcopy(35)    ' 2 pts (1 scores)
        Txt_Va09.Text = Pcopy(36)
        Txt_Va10.Text = Pcopy(37)
        Txt_Va11.Text = Pcopy(38)
        If Pcopy(39) = "A" Then Chk_Pn10.Checked = True Else Chk_Pn10.Checked = False
        Txt_Pn10.Text = Pcopy(40)                    ' 1 pts (2 scores)
        Txt_Va12.Text = Pcopy(41)
        Txt_Va13.Text = Pcopy(42)
        Txt_Va14.Text = Pcopy(43)
        Txt_Va15.Text = Pcopy(44)
        Txt_Va16.Text = Pcopy(45)
        SetIsUpdatedTrue()
    End Sub

#End Region

End Class
