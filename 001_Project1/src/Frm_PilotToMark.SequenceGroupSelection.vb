' When the sequence/group list changes, the selection is recorded in one character of Flags, and
' then the PilotDat table of pilot rows is filled, reading context keys through GetX. For a single
' sequence, the code collects active pilots whose level matches the code in the selected item. It
' tags each pilot with a flying-order position and status letter from FoSqn, checks the judging
' panel and Chief Judge type against the FairPlay setting, and enables or disables sheet making.
' For a group, ComboPilotName_MixedSeqPilots builds the rows from the stored group flying order,
' or from pilot levels when no order is stored. Both paths finish with PilotCombo_SortData;
' BuildPilotDat writes the row at index Ptotal, so its caller raises Ptotal first.
Partial Class Frm_PilotToMark
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the sequence or group type text, set from SeqTypeText on the sequence path and from
    ''' GrpTypeText on the group path.
    ''' </summary>
    Public WithEvents Lab_SeqStyle As System.Windows.Forms.Label
    ''' <summary>
    ''' Made visible on the sequence path and hidden, together with the lock picture, when a group
    ''' is chosen.
    ''' </summary>
    Public WithEvents Lab_Status As System.Windows.Forms.Label

    ''' <summary>
    ''' The selected item text is read by position: characters 1-3 tell "Seq" from a group,
    ''' characters 4-5 hold the sequence or group number, and characters 8-10 hold the pilot level
    ''' code used to filter pilots. The group branch returns early, so only a sequence runs the rest
    ''' of this handler.
    ''' </summary>
    Private Sub ComboSeqGrp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboSeqGrp.SelectedIndexChanged

        Dim SelGrp As Integer
        GetxFlags()
        SelGrp = Val(Mid(ComboSeqGrp.SelectedItem.ToString, 4, 2))

        Select Case Mid(ComboSeqGrp.SelectedItem.ToString, 1, 3)

            Case "Seq"
                ' Character 12 of Flags remembers the choice: sequence 5 is stored as Chr(36),
                ' while groups use an offset of 95 (group 1 is Chr(96)), so the two ranges stay
                ' apart while numbers stay below 64.
                Mid(Flags, 12, 1) = Chr(SelGrp + 31)
                PutxFlags()
                SaveCtxFile()

            Case Else 'a Group
                Mid(Flags, 12, 1) = Chr(SelGrp + 95)
                ' Group pilots are loaded by the helper, and the Exit Sub below skips all the
                ' single-sequence setup.
                ComboPilotName_MixedSeqPilots(sender, e)
                PutxFlags()
                SaveCtxFile()
                Exit Sub

        End Select

        '..................................................

        Dim JTa, JType As Boolean
        JTa = False 'an error message deemed unnecessary

        Dim FOb, tp, chkSeq, V5tp As String
        Dim snn, i, V5pn, pnn, CJR As Integer
        Dim FO_Sequence_initialised As Integer
        Dim accgrp, csi, V5l1, V5l2 As String
        Dim CJmsg, CJmsg2, JdgChk, Tmsg, Tjt, Tpx As String

        JTa = True
        Tjt = ""
        Tpx = ""
        Tmsg = ""
        ' PilotNumber is reset to 0 before it is handed to SetRawShtInf.
        PilotNumber = 0
        NextPilot = False

        'Extract Sequence Number from top of 'ComboSeqGrp' ...
        SequenceNumber = Val(Mid(ComboSeqGrp.SelectedItem.ToString, 4, 2))

        'has this Sequence been flown Out of Order?...
        InclWu = GetSeqWuPStatus(SequenceNumber.ToString.PadLeft(2, "0"))

        ' Save Sequence reference
        Combo_SaveCurrentSeqGrp(ComboSeqGrp, Me)

        'load flags and settings
        GetxFlags()

        ' All sequence keys share this prefix; for example, sequence 7 gives "seq07_" and the
        ' fly-order key "seq07_flyorder".
        chkSeq = "seq" & SequenceNumber.ToString.PadLeft(2, "0") & "_"

        ' SeqFO is read inside BuildPilotDat, so it must be loaded before the pilot loop below.
        SeqFO = GetX(chkSeq & "flyorder")
        Slock = GetX(chkSeq & "lock")

        ' display Sequence style for information
        Lab_SeqStyle.Text = SeqTypeText(SequenceNumber)
        Pbx_Lock.Visible = True
        Lab_Status.Visible = True

        'Extract [only] the Pilot Order Code from top of 'ComboSeqGrp' ...
        csi = Mid$(ComboSeqGrp.SelectedItem, 8, 3)

        Rad_PsortBC.Enabled = True

        'Within the DRARATIA.ctx (ctxdata) load the filtered Pilots into the ComboPilotName combobox for the Sequence ...
        ReDim PilotDat(7, PilotCount)
        Ptotal = 0

        For V5pn = 1 To PilotCount
            tp = "pilot" & V5pn.ToString.PadLeft(3, "0") & "_"

            ' load the Pilot's details if active and has the same Sequence number ...

            If GetX(tp & "active") = "A" Then

                '... test againsts first two pilot levels

                accgrp = GetX(tp & "lev1") + GetX(tp & "lev2")
                ' accgrp holds lev1 followed by lev2, three characters each, so snn = 1 tests
                ' characters 1-3 and snn = 2 tests characters 4-6.
                For snn = 1 To 2

                    If Mid(accgrp, 1 + (snn - 1) * 3, 3) = csi Then

                        ' Ptotal is raised before the call because BuildPilotDat writes into row
                        ' Ptotal.
                        Ptotal += 1
                        BuildPilotDat(tp, V5pn)

                    End If
                Next snn
            End If
        Next V5pn

        ' Preserve keeps the filled rows and drops the unused ones; ReDim Preserve may only change
        ' the last dimension, which is why rows sit in the second index.
        ReDim Preserve PilotDat(7, Ptotal)

        If Ptotal = 0 Then
            ComboPilotName.Items.Clear()

        Else
            ' prepare for Sort and List pilots ...

            SetRawShtInf(SequenceNumber, PilotNumber)

            '+++++++++++++++++++++++++++++++++++++++
            '   [re]set the Radio-buttons first
            GetxSeqFO(FO_Sequence_initialised, SequenceNumber)
            Rad_PsortFO.Enabled = True
            ' When FoSqn has no entry beyond index 0, sorting by flying order is disabled.
            If UBound(FoSqn) < 1 Then Rad_PsortFO.Enabled = False

            ' Tallies filled below: FO_Mk for F and W pilots, FO_Ct for C and w pilots, FO_Wu for
            ' every +700 entry, and FO_Nf for pilots missing from FoSqn.
            FO_Mk = 0
            FO_Wu = 0
            FO_Ct = 0
            FO_Nf = 0

            If Ptotal > 0 Then
                pnn = 1
                ' This walks pilot records from 1 until DraratiaCtx has no "<pilotNNN_" tag for the
                ' next number, so it can go past PilotCount. Pilot 1 is always read.
                Do
                    V5l1 = GetX("pilot" & pnn.ToString.PadLeft(3, "0") & "_lev1")
                    V5l2 = GetX("pilot" & pnn.ToString.PadLeft(3, "0") & "_lev2")
                    V5tp = GetX("pilot" & pnn.ToString.PadLeft(3, "0") & "_active")

                    If V5tp = "A" And (V5l1 = csi Or V5l2 = csi) Then

                        FOb = ""
                        ' FoSqn holds 3-digit codes: the plain record number marks an F entry,
                        ' number+500 a C entry and number+700 a withdrawn-unlock entry; for pilot
                        ' 7 these are "007", "507" and "707". IndexOf > 0 ignores slot 0, and snn
                        ' becomes the pilot's place in the order.
                        If Array.IndexOf(FoSqn, pnn.ToString.PadLeft(3, "0")) > 0 Then

                            snn = Array.IndexOf(FoSqn, pnn.ToString.PadLeft(3, "0"))
                            FOb = "F"
                            FO_Mk += 1

                        ElseIf Array.IndexOf(FoSqn, (pnn + 500).ToString.PadLeft(3, "0")) > 0 Then

                            snn = Array.IndexOf(FoSqn, (pnn + 500).ToString.PadLeft(3, "0"))
                            FOb = "C"
                            FO_Ct += 1

                        ElseIf Array.IndexOf(FoSqn, (pnn + 700).ToString.PadLeft(3, "0")) > 0 Then

                            snn = Array.IndexOf(FoSqn, (pnn + 700).ToString.PadLeft(3, "0"))
                            FO_Wu += 1
                            If InclWu = "Y" Then
                                FOb = "W"
                                FO_Mk += 1
                            Else
                                FOb = "w"
                                FO_Ct += 1
                            End If

                        Else
                            snn = 0
                            FOb = "N"
                            FO_Nf += 1
                        End If

                        ' Every branch above sets FOb to a non-empty letter, so this block runs
                        ' for every matching pilot.
                        If FOb > "" Then
                            For i = 1 To Ptotal
                                ' Matching uses the 3-digit record number that BuildPilotDat
                                ' stored in column 0.
                                If PilotDat(0, i) = pnn.ToString.PadLeft(3, "0") Then

                                    Select Case FOb
                                        ' A W entry gets a 2-digit position and other letters a
                                        ' 3-digit one, while w keeps whatever BuildPilotDat stored
                                        ' in column 3.
                                        Case "W"
                                            PilotDat(3, i) = snn.ToString.PadLeft(2, "0")
                                        Case "w"
                                        Case Else
                                            PilotDat(3, i) = snn.ToString.PadLeft(3, "0")
                                    End Select

                                    PilotDat(4, i) = FOb
                                    Exit For
                                End If
                            Next i

                        End If

                    End If
                    pnn += 1

                Loop Until InStr(DraratiaCtx, "<pilot" & pnn.ToString.PadLeft(3, "0") & "_") = 0

            Else
                If Ptotal > 0 And FO_Nf = 0 Then FO_Nf = Ptotal
            End If

            For i = 1 To Ptotal
                ' F positions are shifted down by the number of withdrawn-unlock entries; for
                ' example, "012" with FO_Wu = 3 becomes "009", with the string converted
                ' implicitly for the subtraction.
                If PilotDat(4, i) = "F" Then PilotDat(3, i) = Format(Val(PilotDat(3, i) - FO_Wu), "000")
            Next i

            PilotCombo_SortData()

            '++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++++++

            'load the Sequence title
            Tmsg = GetX(chkSeq & "title")

            'get FPsetting for this Sequence
            FPsetting = Val(GetX(chkSeq & "fps"))
            ' FPsetting 1, 2 and 4 switch the box-errors option to FairPlay conflicts; any other
            ' value uses Raw Marks conflicts.
            Select Case FPsetting
                Case 1, 2, 4
                    Chk_BoxErrors.Text = "Box items that have any FairPlay conflict"
                Case Else
                    Chk_BoxErrors.Text = "Box items that have any Raw Marks conflict"
            End Select

            'get jdgs for this Sequence and check
            Jdgs = GetX(chkSeq & "judges")

            JType = True
            Select Case FPsetting
                Case 2, 4
                    ' For settings 2 and 4, only the first 56 characters are checked, and a panel
                    ' of just "50AZ" counts as having no judges; other settings check 60
                    ' characters.
                    JdgChk = Trim(Mid(Jdgs, 1, 56))
                    If JdgChk = "" Or JdgChk = "50AZ" Then JType = False
                Case Else
                    If Trim(Mid(Jdgs, 1, 60)) = "" Then JType = False
            End Select
            If Not JType Then
                ' Leaving here keeps the sheet button disabled and skips the Chief Judge checks,
                ' the second sort and SetLock.
                RawShtInf_Messages("NoJudges")
                Btn_MakeSheet.Enabled = False
                JType = False
                Exit Sub
            End If

            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            CJmsg = "  "
            SeqCJnum = 0
            ' Jdgs is read as 4-character entries, and the fourth character of each is tested for
            ' "C". For "03AC07AN", i = 4 finds "C", so CJmsg becomes "AC" and SeqCJnum becomes 1.
            ' A "50AZ" entry sets CJmsg to "AZ", but the scan goes on.
            For i = 4 To Len(Jdgs) Step 4

                ' is seq's Chief Judge non-scoring?
                If Mid(Jdgs, i, 1) = "C" Then
                    CJmsg = Mid(Jdgs, i - 1, 2)
                    SeqCJnum = i / 4
                    Exit For
                End If

                ' or 50 % Tech Director?
                If Mid(Jdgs, i - 3, 4) = "50AZ" Then
                    CJmsg = "AZ"
                End If
            Next i

            ' Finds the Chief Judge name's index among up to 48 stored "cj" names; with no match,
            ' the loop ends with CJR = 49.
            For CJR = 1 To 48
                If Trim(NameCJ) = GetxSomeName("cj", CJR) Then
                    Exit For
                End If
            Next CJR

            ' is the context's Chief Judge non-scoring?
            CJmsg2 = "  "
            ConCJnum = 0
            ' Entries are matched by their leading 2-digit judge number; a match at i = 5 gives
            ' ConCJnum (5+3)/4 = 2, and CJmsg2 takes that entry's last two characters.
            For i = 1 To Len(Jdgs) Step 4
                If Val(Mid(Jdgs, i, 2)) = CJR Then
                    CJmsg2 = Mid(Jdgs, i + 2, 2)
                    ConCJnum = (i + 3) / 4
                    Exit For
                End If
            Next i

            'välj CJnum
            If SeqCJnum > 0 Then
                ' A Chief Judge marked in the sequence's own panel takes precedence over the one
                ' found by the context's name.
                CJnum = SeqCJnum
            Else
                CJnum = ConCJnum
            End If

            JTa = False
            ' Settings 1 and 4 pass when either code starts with "A", setting 2 when either starts
            ' with "N", and setting 3 always passes. Any other value leaves JTa False, so the
            ' message shows with empty type words.
            Select Case FPsetting

                Case 1, 4   ' a scoring Chief Judge is needed
                    If Mid(CJmsg, 1, 1) = "A" Then JTa = True Else If Mid(CJmsg2, 1, 1) = "A" Then JTa = True
                    Tjt = "scoring"
                    Tpx = "non-scoring"

                Case 2      ' a non-scoring Chief Judge is needed
                    If Mid(CJmsg, 1, 1) = "N" Then JTa = True Else If Mid(CJmsg2, 1, 1) = "N" Then JTa = True
                    Tjt = "non-scoring"
                    Tpx = "scoring"

                Case 3      ' Chief Judge type is immaterial
                    JTa = True
            End Select

            If Not JTa Then

                ' The message is built from the sequence title and the type words chosen above.
                Msg_Text = "You can't use " & Invts & Tmsg & Invts & " ..."
                Msg_Text &= "¦Chief Judge " & NameCJ & " is a " & Tjt & " Judge and the"
                Msg_Text &= "¦FairPlay settings call for " & Tpx & ".¦ "
                Msg_Text &= "¦Use the Create Judging Panels for Sequences form on the"
                Msg_Text &= "¦Registration menu to resolve this mis-match first."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                Btn_MakeSheet.Enabled = False
            Else
                Btn_MakeSheet.Enabled = True
            End If

            '++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++++++++

            ' set the combo-seq pilots sort flag to the same as the last session
            ' and sort data on display
            PilotCombo_SortData()
            ' The lock state is set only when pilots were found and a judging panel exists, since
            ' both earlier exits skip it.
            SetLock()
            My.Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Builds PilotDat for a group of sequences, either in stored group flying order or, when none
    ''' is stored, from every active pilot whose level belongs to the group, then sorts and shows
    ''' the list.
    ''' </summary>
    Private Sub ComboPilotName_MixedSeqPilots(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim snn, Afirst, Sn1, L2Sn1, FO_Group_initialised, Pcnt As Integer
        Dim FOBgtit, Tpt5n, acg, chkSeq As String
        Dim L2Px, tSeqFO, tSeqFL, V5tp As String
        Dim SelGrp, snstrt, V5j, GrpFO As Integer
        Dim agg, Vss, FL1, Lvl1 As String

        ComboPilotName.Items.Clear()

        SelGrp = Val(Mid(ComboSeqGrp.SelectedItem.ToString, 4, 2))
        ' An item number below 1, including non-numeric text read by Val as 0, leaves the cleared
        ' list empty.
        If SelGrp < 1 Then Exit Sub

        Pbx_Lock.Visible = False
        Lab_Status.Visible = False

        If PilotCount > 0 Then

            ' A Group of Sequences has been selected on 'ComboSeqGrp' ...
            V5tp = ""
            Tpt5n = ""
            ' acg is a 48-position map in which a "Y" at position n puts sequence n in the group.
            acg = GetX("group" & SelGrp.ToString.PadLeft(2, "0") & "_seqs")

            'Make PilotDat array ready to receive data
            GetxGrpFO(FO_Group_initialised, SelGrp)
            ' Ptotal takes the upper bound of FoGrp, while the table itself is sized by the count
            ' FO_Group_initialised returned from GetxGrpFO.
            Ptotal = UBound(FoGrp)
            ReDim PilotDat(7, FO_Group_initialised)

            Rad_PsortFO.Enabled = True
            If UBound(FoGrp) < 1 Then Rad_PsortFO.Enabled = False

            '++++++++++++++++++++++++++++++++++++++++++++++++++
            'Are the Seqs that make up the Group all still valid?
            '++++++++++++++++++++++++++++++++++++++++++++++++++
            For snn = 1 To 48
                If Mid(acg, snn, 1) = "Y" Then
                    ' V5tp and Tpt5n grow in step, three characters per member sequence, so a
                    ' level's position in Tpt5n is its sequence number's position in V5tp; for
                    ' example, sequences 3 and 9 give V5tp "003009".
                    V5tp = V5tp & snn.ToString.PadLeft(3, "0")
                    Tpt5n = Tpt5n + GetX("seq" & snn.ToString.PadLeft(2, "0") & "_level")

                    chkSeq = Trim(Strings.Left(GetX("seq" & snn.ToString.PadLeft(2, "0") & "_judges"), 48))
                    ' Each member sequence without judges reports its own message, but loading
                    ' continues.
                    If chkSeq = "" OrElse chkSeq = "50AZ" Then
                        FailCode = "NoJudges"
                        RawShtInf_Messages("seq" & snn.ToString.PadLeft(2, "0") & "_")
                    End If
                End If
            Next snn

            '++++++++++++++++++++++++++++++++++++++++++++++++++
            'Put the FlyOrder into context of the combo list
            'ready for extracting
            '++++++++++++++++++++++++++++++++++++++++++++++++++
            Afirst = 1

            FO_Mk = 0
            FO_Ct = 0
            FO_Wu = 0
            FO_Nf = 0

            GrpFO = 0
            Pcnt = 0

            tSeqFO = GetX("group" & SelGrp.ToString.PadLeft(2, "0") & "_flyorder")
            tSeqFL = GetX("group" & SelGrp.ToString.PadLeft(2, "0") & "_flylevel")

            If FormIsLoaded Then
                If tSeqFO = "" Or tSeqFL = "" Then

                    Vss = ""
                    If tSeqFO = "" Then Vss &= "¦   ●  There is no stored Flying Order for the Group"
                    ' At most one bullet is added: the missing-levels line appears only when the
                    ' flying order itself is present.
                    If tSeqFL = "" And Vss = "" Then Vss &= "¦   ●  No Pilot Levels info has been stored for the F/O"
                    Msg_Text = "Some information is missing ...¦"
                    Msg_Text &= "¦Data for this Group of Sequences is incomplete:¦"
                    Msg_Text &= Vss & "¦"
                    Msg_Text &= "¦This may be because the contest file was translated from an"
                    Msg_Text &= "¦an earlier version of DRARATIA where this data was not stored.¦"
                    Msg_Text &= "¦Please use the Flying Orders form and check that a Flying"
                    Msg_Text &= "¦Order is fully established for this Group, then return here."
                    Msg_BtnTxt = "OK"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                End If
            End If

            ' With no stored group order, every active pilot whose lev1 or lev2 equals one of the
            ' group's 3-character levels is listed.
            If FO_Group_initialised = 0 Then
                ' make a [local] list-order for un-ordered pilots

                ReDim PilotDat(7, PilotCount)

                For snn = 1 To PilotCount
                    Vss = "pilot" & snn.ToString.PadLeft(3, "0") & "_"

                    If GetX(Vss & "active") = "A" Then

                        agg = ""

                        ' Afirst is reused here as the level index; if both levels match, lev2
                        ' wins because agg is overwritten.
                        For Afirst = 1 To 2
                            Lvl1 = GetX(Vss & "lev" & Afirst)

                            If Lvl1 > "" Then

                                ' search within the Group's levels for pilot's level only
                                For V5j = 1 To Len(Tpt5n) Step 3
                                    L2Px = Mid(Tpt5n, V5j, 3)

                                    If Lvl1 = L2Px Then
                                        agg = Lvl1
                                    End If
                                Next V5j

                            End If
                        Next Afirst

                        ' if pilot's level is there, save essentials into the array
                        If agg > "" Then

                            Pcnt += 1

                            PilotDat(0, Pcnt) = snn.ToString.PadLeft(3, "0") 'save pilot's record no
                            PilotDat(1, Pcnt) = GetX(Vss & "name1")
                            PilotDat(2, Pcnt) = GetX(Vss & "name2")
                            PilotDat(4, Pcnt) = "C" 'Pilot class [a placeholder for now]
                            PilotDat(5, Pcnt) = GetX(Vss & "bc") 'save 2-char BC
                            PilotDat(6, Pcnt) = agg 'save group sequence in which they fly
                            ' InStr returns the level's first place in Tpt5n, and the same place
                            ' in V5tp gives the sequence number.
                            snstrt = InStr(Tpt5n, agg)
                            PilotDat(7, Pcnt) = Mid(V5tp, snstrt, 3)  'sequence number
                        End If
                    End If

                Next snn

                ' Column 3 stays empty on this path, and every listed pilot counts toward FO_Ct.
                ReDim Preserve PilotDat(7, Pcnt)
                FO_Ct = Pcnt

            Else

                ' use the stored list order for this Sequence in Group

                For L2Sn1 = 1 To FO_Group_initialised
                    ' Stored codes are read as follows: below 129 a plain pilot number (F), below
                    ' 629 number+500 (C), otherwise number+700 (W). So "507" gives pilot 7 as C
                    ' and "712" gives pilot 12 as W.
                    GrpFO = Val(FoGrp(L2Sn1))

                    Select Case True
                        Case GrpFO < 129
                            FOBgtit = "F"
                            FO_Mk += 1
                        Case GrpFO < 629
                            FOBgtit = "C"
                            GrpFO -= 500
                        Case Else
                            FOBgtit = "W" ' it's a withdrawn Unlock pilot
                            GrpFO -= 700
                            FO_Wu += 1
                    End Select

                    ' is the Pilot active in this Context?
                    Vss = GetX("pilot" & GrpFO.ToString.PadLeft(3, "0") & "_active")
                    ' C entries and inactive pilots leave their row empty, so row L2Sn1 always
                    ' matches order slot L2Sn1.
                    If Vss = "A" And FOBgtit <> "C" Then

                        If FOBgtit = "W" Then
                            ' W slot 4 becomes "W04", while any other slot 4 becomes "004".
                            PilotDat(3, L2Sn1) = "W" & L2Sn1.ToString.PadLeft(2, "0")
                        Else
                            PilotDat(3, L2Sn1) = L2Sn1.ToString.PadLeft(3, "0")
                        End If

                        FL1 = "pilot" & GrpFO.ToString.PadLeft(3, "0") & "_"
                        PilotDat(0, L2Sn1) = GrpFO.ToString.PadLeft(3, "0") 'save pilot's record no
                        PilotDat(1, L2Sn1) = GetX(FL1 & "name1")
                        PilotDat(2, L2Sn1) = GetX(FL1 & "name2")
                        PilotDat(4, L2Sn1) = FOBgtit
                        PilotDat(5, L2Sn1) = GetX(FL1 & "bc") 'save 2-char BC
                        ' tSeqFL holds one 3-character level per order slot, so slot 2 reads
                        ' characters 4-6.
                        PilotDat(6, L2Sn1) = Mid(tSeqFL, 1 + (L2Sn1 - 1) * 3, 3)

                        Sn1 = InStr(Tpt5n, PilotDat(6, L2Sn1))
                        PilotDat(7, L2Sn1) = Mid(V5tp, Sn1, 3)  'sequence number

                    End If
                Next L2Sn1
            End If

            ' This applies the same F shift as the sequence path; no rows are touched when no
            ' group order was stored, because the bound is then 0.
            For snn = 1 To FO_Group_initialised
                If PilotDat(4, snn) = "F" Then PilotDat(3, snn) = Format(Val(PilotDat(3, snn) - FO_Wu), "000")
            Next snn

            '++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++++++++++++++++++

            ' set the combo-seq pilots sort flag to the same as the last session
            ' and sort data on display
            PilotCombo_SortData()

            ' The first listed pilot is preselected, and -1 clears the selection when the list is
            ' empty.
            If ComboPilotName.Items.Count > 0 Then
                ComboPilotName.SelectedIndex = 0
            Else
                ComboPilotName.SelectedIndex = -1
            End If
            ComboPilotName.BackColor = Color.LightCyan

            Lab_SeqStyle.Text = GrpTypeText(SelGrp)
        End If

    End Sub

    ''' <summary>
    ''' Fills row Ptotal of PilotDat for pilot number pn, whose keys start with prefix tp; it relies
    ''' on SeqFO and SequenceNumber already being set.
    ''' </summary>
    Private Sub BuildPilotDat(ByVal tp As String, ByVal pn As Integer)

        Dim px, sn2 As Integer
        Dim str_Bgtit As String = "F"

        'save pilot's record no into the array
        PilotDat(0, Ptotal) = pn.ToString.PadLeft(3, "0")

        'save their name into the array
        PilotDat(1, Ptotal) = GetX(tp & "name1")
        PilotDat(2, Ptotal) = GetX(tp & "name2")

        If SeqFO > "" Then
            px = Val(PilotDat(0, Ptotal))

            ' A number above 700 is read as a W code and one above 500 as a C code, and the offset
            ' is removed before searching SeqFO.
            If px > 700 Then
                px = px - 700
                str_Bgtit = "W"
            ElseIf px > 500 Then
                px -= 500
                str_Bgtit = "C"
            End If

            'and save the Flying Order into the array
            For sn2 = 1 To Len(SeqFO) Step 3
                If Mid(SeqFO, sn2, 3) = px.ToString.PadLeft(3, "0") Then
                    PilotDat(3, Ptotal) = sn2.ToString.PadLeft(3, "0")
                    Exit For
                End If
            Next sn2
        Else
            ' With no stored fly order, both the position and the status letter stay blank.
            PilotDat(3, Ptotal) = ""
            str_Bgtit = ""
        End If

        PilotDat(4, Ptotal) = str_Bgtit

        'save the pilot's class too
        PilotDat(5, Ptotal) = GetX(tp & "bc")

        'save the pilot's Sequence level too
        PilotDat(6, Ptotal) = GetX("seq" & SequenceNumber.ToString.PadLeft(2, "0") & "_level")

        'and the Sequence number
        PilotDat(7, Ptotal) = SequenceNumber.ToString.PadLeft(2, "0")

    End Sub
End Class
