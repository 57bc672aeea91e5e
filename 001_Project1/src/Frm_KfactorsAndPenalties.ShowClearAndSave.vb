Partial Public Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    ' Storage of this form's data in the contest file:
    '   seqNN_knownkfacts   the figure K's of a Known (K1) sequence, 3 characters a figure
    '   kseqNNpPPP          a pilot's (PPP) or the master set's (000) figures: 4 characters a figure,
    '                       the K in 3 and a code (SF digit+1, F/K or F/U letter, F free, L link),
    '                       then at 81-82 the sequence type (-F, -K, or the F/U version letter + U)
    '   seqNN_oakN*, seqNN_penNN*   the overall K's and penalties (UpdateDraratiaCtxPenalties)

    Friend TelmeRoK As String

#Region "Clearing the form"

    ''' <summary>
    ''' Each figure slot is a pair named by a two-digit number, Txt_KfNN for its K and Lab_FPNN for
    ''' its code label, so figure 7 uses Txt_Kf07 and Lab_FP07.
    ''' </summary>
    Private Sub ClearKdata()
        For I As Integer = 1 To 20
            Kf_Panel.Controls("Txt_Kf" & Format(I, "00")).Text = ""
            Kf_Panel.Controls("Lab_FP" & Format(I, "00")).Text = ""
        Next
        Lab_Total.Text = ""
    End Sub

    Private Sub ClearFPSFdata()
        ' ReDim without Preserve empties every array and gives each the indexes 0 to 20, so figure
        ' numbers and letter numbers 1 to 20 index them directly.
        ReDim FkFu_DataKf(20), FkFu_DataLtr(20), NewFdat(20), NewKdat(20), StoFdat(20), StoKdat(20)
        Txt_FUbyKey.Text = ""
    End Sub

    Private Sub ClearOKsAndPenalties()
        ' The three overall K check boxes use an unpadded number ("Chk_OK1"), while their text
        ' boxes are zero-padded ("Txt_Ot01", "Txt_OK01").
        For I As Integer = 1 To 3
            CType(Pan_Ko.Controls("Chk_OK" & I), CheckBox).Checked = False
            Pan_Ko.Controls("Txt_Ot0" & I).Text = ""
            Pan_Ko.Controls("Txt_OK0" & I).Text = ""
        Next
        ' Only penalties 1 to 10 have a check box and a title box. The value boxes run to 16, so
        ' Txt_Va11 to Txt_Va16 are cleared without a matching check box.
        For I As Integer = 1 To 16
            If I <= 10 Then
                CType(Pan_Pens.Controls("Chk_Pn" & Format(I, "00")), CheckBox).Checked = False
                Pan_Pens.Controls("Txt_Pn" & Format(I, "00")).Text = ""
            End If
            Pan_Pens.Controls("Txt_Va" & Format(I, "00")).Text = ""
        Next
    End Sub

    Private Sub ClearTheFormData()
        ClearKdata()
        ClearFPSFdata()
        ClearOKsAndPenalties()
    End Sub

    Private Sub SetCheckState(ByVal Chk As CheckBox, ByVal Active As String)
        ' Only "A" checks the box; any other text, empty included, unchecks it.
        Chk.Checked = (Active = "A")
    End Sub

#End Region

#Region "Showing the stored data"

    '--- True when the figures on screen are the sequence's Known K's (K1, or the K3 known part)
    Private Function ShowsKnownKs() As Boolean
        ' K123 = 1 always shows the Known K's. K123 = 3 shows them only when the selected combo
        ' item is the TelmeRoK entry, not a pilot.
        If K123 = 1 Then Return True
        If K123 = 3 And ComboPilotName.SelectedIndex >= 0 Then Return ComboPilotName.SelectedItem.ToString = TelmeRoK
        Return False
    End Function

    Private Function PilotKey(ByVal Snum As Integer) As String
        ' Snum 3 with LastPil 12 gives "kseq03p012", while the master set always uses p000.
        If IsMasterSet() Then Return "kseq" & Format(Snum, "00") & "p000"
        Return "kseq" & Format(Snum, "00") & "p" & Format(LastPil, "000")
    End Function

    Private Sub ShowKfactors(ByVal Snum As Integer)
        Dim Sk As String = "seq" & Format(Snum, "00") & "_"
        ClearKdata()
        If ShowsKnownKs() Then
            DisplayKnownKs(GetX(Sk & "knownkfacts"))
        ElseIf ComboPilotName.Enabled And ComboPilotName.SelectedIndex >= 0 Then
            Dim Key As String = PilotKey(Snum)
            Dim Rec As String = GetX(Key)
            ' The 4-character key tail, for example "p012", is put in front because
            ' DoK2KsandSFWork drops the first 4 characters before reading figures.
            If Rec > "" Then DoK2KsandSFWork(Strings.Right(Key, 4) & Rec)
        End If
        Lab_MaxK.Text = GetX(Sk & "kmaxdiff")
        ' The maximum difference shows only when K123 is above 1 and a value is stored for the
        ' sequence.
        Lab_MaxK.Visible = (K123 > 1 And Lab_MaxK.Text > "")
        Lab_Maximum.Visible = Lab_MaxK.Visible
        Kf_Total()
    End Sub

    '--- Known K's: 3 characters a figure
    Private Sub DisplayKnownKs(ByVal AKeys As String)
        For I As Integer = 1 To 20
            Kf_Panel.Controls("Txt_Kf" & Format(I, "00")).Text = Trim(Mid(AKeys, (I - 1) * 3 + 1, 3))
        Next
    End Sub

    '--- A figure record: 4 characters of key (e.g. "p012") then 4 characters a figure, the K and its code
    Private Sub DoK2KsandSFWork(ByVal KeyAndRec As String)
        Dim Rec As String = Mid(KeyAndRec, 5)
        Dim Ltr, Txt As String
        Dim Lab As Label
        For I As Integer = 1 To 20
            Kf_Panel.Controls("Txt_Kf" & Format(I, "00")).Text = Trim(Mid(Rec, (I - 1) * 4 + 1, 3))
            Ltr = Trim(Mid(Rec, (I - 1) * 4 + 4, 1))
            Lab = CType(Kf_Panel.Controls("Lab_FP" & Format(I, "00")), Label)
            Txt = ""
            ' The tests run in order. "L" is a link only in F/U and "F" is free only outside F/U,
            ' so an "F" in F/U falls through to "F/U  fig: F". A digit shows one less, so "1"
            ' gives "SupFam: 0".
            If Ltr = "" Then
            ElseIf Ltr = "L" And SeqType = SeqFu Then
                Txt = "Link figure"
            ElseIf Ltr = "F" And SeqType <> SeqFu Then
                Txt = "Free figure"
            ElseIf IsNumeric(Ltr) Then
                Txt = "SupFam: " & (Val(Ltr) - 1)
            ElseIf SeqType = SeqFu Then
                Txt = "F/U  fig: " & Ltr
            Else
                Txt = "F/K  fig: " & Ltr
            End If
            Lab.Text = Txt
            ' Labels with no text keep their earlier Enabled state and colour. SetupStoFdatStoKdat
            ' later reads these texts by their "F/" and "Link" prefixes.
            If Txt > "" Then
                Lab.Enabled = True
                If Txt.StartsWith("F/") Then Lab.ForeColor = Color.MediumBlue Else Lab.ForeColor = Color.DarkRed
            End If
        Next
    End Sub

    '--- The overall K's and penalties of the sequence, read through the import routine
    Private Sub ShowOaKAndPfromDsk(ByVal Snum As Integer)
        Dim Kept As String = KPimport
        ' Removing "seqNN_" from the tags turns "<seq03_oak1active>" into "<oak1active>", so the
        ' import routine reads this sequence's entries as a plain block. KPimport is restored
        ' afterwards so its previous content survives.
        KPimport = DraratiaCtx.Replace("<seq" & Format(Snum, "00") & "_", "<")
        ImportOallKsAndPs()
        KPimport = Kept
    End Sub

    Private Sub FillPilotCombo()
        ' A pilot is listed only when marked active "A" and when either of its two levels matches
        ' the first 3 characters of the sequence description.
        Dim Lev As String = Strings.Left(SeqDesc(2, SeqNum), 3)
        Dim Pk As String
        Dim Pnum As New List(Of String), Pname As New List(Of String), Pnat As New List(Of String)
        ' NotNow stays True while the items and selection change, and is reset before LastPil is
        ' taken from the final selection.
        NotNow = True
        ComboPilotName.Items.Clear()
        ' The fixed entries, MasterK and then TelmeRoK, go above the pilots, and the pilots
        ' follow.
        If SeqType = SeqFk Or SeqType = SeqFu Then ComboPilotName.Items.Add(MasterK)
        If K123 = 3 Then ComboPilotName.Items.Add(TelmeRoK)
        GetxPilotCount()
        For P As Integer = 1 To PilotCount
            Pk = "pilot" & Format(P, "000") & "_"
            If GetX(Pk & "active") = "A" And (GetX(Pk & "lev1") = Lev Or GetX(Pk & "lev2") = Lev) Then
                Pnum.Add(Format(P, "000"))
                Pname.Add(Trim(GetX(Pk & "name1") & " " & GetX(Pk & "name2")))
                Pnat.Add(GetX(Pk & "nat"))
            End If
        Next
        ' Array.Sort sorts a copy of the names or nations and moves Order with it, so names "Ng",
        ' "Ali" give Order 1, 0. With neither radio button checked, pilots stay in pilot-number
        ' order.
        Dim Order As Integer() = Enumerable.Range(0, Pnum.Count).ToArray()
        If Rad_SortPname.Checked Then
            Array.Sort(Pname.ToArray(), Order)
        ElseIf Rad_SortNat.Checked Then
            Array.Sort(Pnat.ToArray(), Order)
        End If
        For Each I As Integer In Order
            ComboPilotName.Items.Add(Pnum(I) & "  " & Pname(I))
        Next
        ComboPilotName.Enabled = ComboPilotName.Items.Count > 0
        Lab_Pilot.Enabled = ComboPilotName.Enabled
        For I As Integer = 0 To ComboPilotName.Items.Count - 1
            ' Items start with the 3-digit pilot number, so "012  Name" matches LastPil 12. The
            ' LastPil > 0 test keeps an unset LastPil from selecting anything. With no match, the
            ' first item is selected.
            If Val(Strings.Left(ComboPilotName.Items(I).ToString, 3)) = LastPil And LastPil > 0 Then ComboPilotName.SelectedIndex = I
        Next
        If ComboPilotName.SelectedIndex < 0 And ComboPilotName.Items.Count > 0 Then ComboPilotName.SelectedIndex = 0
        NotNow = False
        If ComboPilotName.SelectedIndex >= 0 Then LastPil = Val(Strings.Left(ComboPilotName.SelectedItem.ToString, 3))
    End Sub

    Private Sub SetKfactorsEnabled()
        ' Known K's (K123 = 1) need no pilot; otherwise a selected combo entry is required.
        ' Timer_NoPilot starts when K123 is above 1 and no entry exists at all.
        Kf_Panel.Enabled = (K123 = 1 Or ComboPilotName.SelectedIndex >= 0)
        If K123 > 1 And ComboPilotName.Items.Count = 0 Then Timer_NoPilot.Start()
    End Sub

    Private Sub SetComboFUidentTxtEnabled()
        ' The version combo is enabled only for an unlocked F/U sequence with a selection that is
        ' not the master set.
        Dim FU As Boolean = (SeqType = SeqFu And ComboPilotName.SelectedIndex >= 0 And Slock <> "Y")
        If FU Then FU = Not IsMasterSet()
        ComboFUident.Enabled = FU
        Lab_Funk1.Enabled = FU
        Txt_FUbyKey.Visible = (K123 = 2 And (SeqType = SeqFk Or SeqType = SeqFu))
    End Sub

    '--- Shows a Free Unknown pilot's stored version letter (character 81 of the record)
    Private Sub SetPilotSeqFUident()
        Dim Ver As String = Mid(GetX(PilotKey(SeqNum)), 81, 1)
        NotNow = True
        ' The letter maps to its combo index, so "C" gives 2. A missing or non-letter character
        ' clears the selection. NotNow covers the programmatic change.
        If Ver >= "A" And Ver <= "Z" Then ComboFUident.SelectedIndex = Asc(Ver) - 65 Else ComboFUident.SelectedIndex = -1
        NotNow = False
    End Sub

    '--- FUc: the version letter of a stored Free Unknown whose K's are those on screen
    Private Sub CheckForIdenticalFUdata(ByRef FUc As String)
        Dim OnScreen As String = "", Rec, Stored As String
        FUc = ""
        For I As Integer = 1 To 20
            ' Both sides are built as 20 right-padded 3-character fields, so a typed "25" and a
            ' stored "25 " compare equal.
            OnScreen &= Trim(Kf_Panel.Controls("Txt_Kf" & Format(I, "00")).Text).PadRight(3)
        Next
        If Trim(OnScreen) = "" Then Exit Sub
        ' P 0 is the master set's key. Only records carrying a version letter at character 81 are
        ' compared, and the first match returns its letter.
        For P As Integer = 0 To PilotCount
            Rec = GetX("kseq" & Format(SeqNum, "00") & "p" & Format(P, "000"))
            If Mid(Rec, 81, 1) >= "A" And Mid(Rec, 81, 1) <= "Z" Then
                Stored = ""
                For I As Integer = 1 To 20
                    Stored &= Trim(Mid(Rec, (I - 1) * 4 + 1, 3)).PadRight(3)
                Next
                If Stored = OnScreen Then FUc = Mid(Rec, 81, 1) : Exit Sub
            End If
        Next
    End Sub

#End Region

#Region "Figure codes for the Free, Free Known and Free Unknown sequences"

    '--- FPtags: the figure letters (Free Known A-E, Free Unknown A-G or A-J) first, then the
    '--- SuperFamilies of the contest's FairPlay criteria (sfam00-09); FPtags(21) is the Free or Link figure
    Friend Sub RefreshFPtagsArray(ByRef Num As Integer)
        Dim Last As Integer = 0
        ReDim FPtags(25)
        Num = 0
        If SeqType = SeqFk Then
            ' F/K has 5 letters, F/U has 10 when PorG is "P" and 7 otherwise, and the Free
            ' sequence has none.
            Last = 5
        ElseIf SeqType = SeqFu Then
            If PorG = "P" Then Last = 10 Else Last = 7
        End If
        For I As Integer = 1 To Last
            If SeqType = SeqFk Then FPtags(I) = "Free Known figure:  " & Chr(64 + I) Else FPtags(I) = "Free Unknown figure:  " & Chr(64 + I)
        Next
        ' Whenever letters exist, SuperFamilies start at index 11, so F/K leaves 6 to 10 empty. A
        ' Free sequence starts them at 1.
        If Last > 0 Then Num = 10
        For S As Integer = 0 To 9
            Dim Sname As String = GetX("sfam" & Format(S, "00"))
            ' SuperFamilies 0 to 7 are always listed, and 8 and 9 only when named. Num returns the
            ' last filled index, for example 18 for F/K without names for 8 and 9.
            If Sname > "" Or S < 8 Then Num += 1 : FPtags(Num) = "SuperFamily " & S & ": " & Sname
        Next
        If SeqType = SeqFu Then
            FPtags(21) = "Link figure"
        ElseIf SeqType = SeqFk Then
            FPtags(21) = "Free figure"
        Else
            FPtags(21) = ""
        End If
    End Sub

    '--- StoKdat(letter) and StoFdat(figure): the stored K's and codes of the sequence's first stored
    '--- set; FUinfo(letter) = "Used" for a letter already on screen, FUinfo(12) the Link figures count
    Public Sub SetupStoFdatStoKdat(ByVal ForInsert As Boolean)
        Dim Rec As String = "", Ltr As String
        Dim Links As Integer = 0
        ReDim StoKdat(20), StoFdat(20), FUinfo(12)
        ' The first non-empty record is used, starting with the master set. With none, Rec stays
        ' "" and nothing is filled.
        For P As Integer = 0 To PilotCount
            Rec = GetX("kseq" & Format(SeqNum, "00") & "p" & Format(P, "000"))
            If Rec > "" Then Exit For
        Next
        For I As Integer = 1 To 20
            Ltr = Trim(Mid(Rec, (I - 1) * 4 + 4, 1))
            ' In F/K an "F" means a free figure, not a letter. For example, figure 3 stored as "25
            ' B" gives StoFdat(3) = "B" and StoKdat(2) = "25".
            If Ltr >= "A" And Ltr <= "J" And Not (Ltr = "F" And SeqType = SeqFk) Then
                StoFdat(I) = Ltr
                StoKdat(Asc(Ltr) - 64) = Trim(Mid(Rec, (I - 1) * 4 + 1, 3))
            End If
        Next
        For I As Integer = 1 To 20
            Dim LabTxt As String = Kf_Panel.Controls("Lab_FP" & Format(I, "00")).Text
            If LabTxt.StartsWith("F/") Then
                ' The letter is the last character of labels like "F/U  fig: C".
                Ltr = Strings.Right(LabTxt, 1)
                If Ltr >= "A" And Ltr <= "J" Then FUinfo(Asc(Ltr) - 64) = "Used"
            ElseIf LabTxt.StartsWith("Link") Then
                Links += 1
            End If
        Next
        If SeqType = SeqFu Then
            ' FUinfo(12) is set only for F/U, for example ": 1 of 2 used". With MaxLinks 4 or 2
            ' fully reached, the wording changes.
            If Links >= MaxLinks And MaxLinks = 4 Then
                FUinfo(12) = ": all four are used"
            ElseIf Links >= MaxLinks And MaxLinks = 2 Then
                FUinfo(12) = ": both are used"
            Else
                FUinfo(12) = ": " & Links & " of " & MaxLinks & " used"
            End If
        End If
    End Sub

#End Region

#Region "Saving"

    '--- Stores the sequence's figures, overall K's and penalties in the contest file. OK comes back
    '--- False when a figure code stops the save.
    Public Sub UpdateToDraratiaCtx(ByVal sender As Object, ByVal e As EventArgs)
        ' OK is set True first, so leaving because no sequence is chosen does not stop a following
        ' close.
        OK = True
        If ComboSeq.SelectedIndex < 0 Then Exit Sub
        Dim Sk As String = "seq" & Format(SeqNum, "00") & "_"
        If ShowsKnownKs() Then
            Dim Ks As String = ""
            For I As Integer = 1 To 20
                ' Each K is right-aligned in 3 characters and a blank box gives three spaces.
                ' TrimEnd drops only trailing blanks, so "25", "", "30" gives " 25    30" and
                ' DisplayKnownKs reads each figure back in its own slot.
                Ks &= Trim(Kf_Panel.Controls("Txt_Kf" & Format(I, "00")).Text).PadLeft(3)
            Next
            PutX(Sk & "knownkfacts", Ks.TrimEnd())
            If K123 = 1 Then PutX(Sk & "kmaxsame", Lab_Total.Text)
        Else
            UpdateDraratiaCtxFreeKs()
            ' A False OK from the Free K's update stops before the penalties are stored and the
            ' file is written.
            If Not OK Then Exit Sub
        End If
        ' The order is penalties first, then the file is written, and only then is the changed
        ' flag cleared.
        UpdateDraratiaCtxPenalties()
        SaveCtxFile()
        SetIsUpdatedFalse()
    End Sub

    Private Sub SaveUpdatesAndClose(ByVal sender As Object, ByVal e As EventArgs)
        UpdateToDraratiaCtx(sender, e)
        HideSaveList(sender, e)
    End Sub

    Private Sub Menu_SaveStay_Click(sender As Object, e As EventArgs) Handles Menu_SaveStay.Click, Ctx_SaveStay.Click
        If IsUpdated Then SaveUpdatesAndClose(sender, e)
    End Sub

    Private Sub Menu_SaveExit_Click(sender As Object, e As EventArgs) Handles Menu_SaveExit.Click, Ctx_SaveExit.Click
        If IsUpdated Then SaveUpdatesAndClose(sender, e)
        ' Close depends on OK, which the save sets False when a figure code stops it.
        If OK Then Close()
    End Sub

    Private Sub Menu_DiscardExit_Click(sender As Object, e As EventArgs) Handles Menu_DiscardExit.Click, Ctx_DiscardExit.Click
        ' The flag is cleared first so FormClosing does not offer to save.
        SetIsUpdatedFalse()
        Close()
    End Sub

    Private Sub Menu_UndoChanges_Click(sender As Object, e As EventArgs) Handles Menu_UndoChanges.Click, Ctx_UndoChanges.Click
        ' The file is reloaded before the form is cleared and redrawn, and the Free K data is
        ' copied only after the stored figures are shown again.
        LoadCtxFile()
        ClearTheFormData()
        ShowKfactors(SeqNum)
        ShowOaKAndPfromDsk(SeqNum)
        MakeCopyOfFkFuData()
        SetIsUpdatedFalse()
    End Sub

    Private Sub Frm_KfactsAndPens_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If IsUpdated Then
            ' The save runs only if the user agrees. The flag is cleared either way.
            If SaveUpdatesYN() Then UpdateToDraratiaCtx(sender, e)
        End If
        SetIsUpdatedFalse()
    End Sub

    Private Sub Menu_ClearKfactors_Click(sender As Object, e As EventArgs) Handles Menu_ClearKfactors.Click, Ctx_ClearKfactors.Click
        ' A locked sequence ("Y") ignores both clear commands.
        If Slock = "Y" Then Exit Sub
        ClearKdata()
        Kf_Total()
        SetIsUpdatedTrue()
    End Sub

    Private Sub Menu_ClearPenalties_Click(sender As Object, e As EventArgs) Handles Menu_ClearPenalties.Click, Ctx_ClearPenalties.Click
        If Slock = "Y" Then Exit Sub
        ClearOKsAndPenalties()
        SetIsUpdatedTrue()
    End Sub

    Private Sub Menu_EditStoredKP_Click(sender As Object, e As EventArgs) Handles Menu_EditStoredKP.Click
        Frm_KpFileEditCreate.ShowDialog()
    End Sub

#End Region

End Class
