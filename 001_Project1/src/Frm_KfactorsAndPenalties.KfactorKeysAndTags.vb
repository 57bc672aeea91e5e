' Handles keyboard entry on a panel of twenty K-factor boxes (Txt_Kf01 to Txt_Kf20), each paired
' with a label (Lab_FP01 to Lab_FP20), and the print and preview menu actions. KF_MarkTrans turns
' a key into a TransMark action. It then changes the box value, tags the label as a free or link
' figure, moves focus, or fills the box from a stored code letter, with FPtagsApply opening the
' code-selection dialog. The label text is the record of what each slot holds. LinkFiguresCount,
' SetLinkFigureKfactors and MakeCopyOfFkFuData all read it back. MakeCopyOfFkFuData rebuilds the
' shared FkFu_DataLtr/FkFu_DataKf arrays after each change, so unused code letters stay current.
' KfInFocus (1 to 20) names the current slot throughout.
Imports System.IO, System.Drawing.Printing, System.Threading

Partial Public Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    ' Kfactors Panel ... Keypress trapping and sundry other subroutines '
    '==================================================================='
    Private Sub KF_MarkTrans(o As Object, e As System.Windows.Forms.KeyEventArgs)
        Dim KeAsc As Integer
        Dim AddOne As Boolean
        Dim Setlink As Boolean
        Dim FstLtr As String = ""
        Dim Lab_FP_xx As Label

        ' Slots are found by name, so KfInFocus must lie between 1 and 20; any other value finds
        ' no control and the later Tbox and label accesses fail.
        Tbox = CType(Kf_Panel.Controls("Txt_Kf" & Format(KfInFocus, "00")), TextBox)
        Lab_FP_xx = CType(Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")), Label)
        KeAsc = e.KeyCode
        ' KeyCode is the key alone, so letters arrive upper case whether or not Shift is held. The
        ' tests below compare against "F", "L" and " ".
        FstLtr = Chr(KeAsc)
        AddOne = False
        Setlink = False

        If GotFoc Then

            TransMark = ""
            ' Up and Down arrows move focus, and Enter acts as Down. Numpad and main-keyboard plus
            ' and minus (107/187, 109/189) both map to Plus and Minus.
            Select Case KeAsc
                Case Is = 38            ' up
                    TransMark = "up"
                Case Is = 40            ' down
                    TransMark = "down"
                Case Is = 13            ' down+
                    TransMark = "down"
                Case Is = 107, 187      ' Plus
                    TransMark = "Plus"
                Case Is = 109, 189      ' Minus
                    TransMark = "Minus"
                ' Letter actions apply only when K123 is 2 and Slock is not "Y". The order decides
                ' the case: F on a filled F/K box sets it free, L on an F/U box sets it as a link,
                ' and any other letter on a filled box opens the dialog. On an empty box the
                ' letter is looked up among the stored codes.
                Case 32, 65, 66, 67, 68, 69, 70, 71, 72, 73, 74, 76, 83     ' space, letters ("f" = Free, "l" = Link)
                    If K123 = 2 And Slock <> "Y" Then
                        If Tbox.Text > "" And FstLtr = "F" And SeqType = SeqFk Then
                            TransMark = "SetFree"
                        ElseIf FstLtr = "L" And SeqType = SeqFu Then
                            TransMark = "SetLink"
                        ElseIf Tbox.Text > "" Then
                            TransMark = "FKFUSF_Add"
                        ElseIf SeqType = SeqFk Then
                            TransMark = "FK_Data"
                        ElseIf SeqType = SeqFu Then
                            TransMark = "FU_Data"
                        End If
                    End If
            End Select

            ' Value edits need Slock to be "N". Minus never goes below 1, so "3" becomes "2" but
            ' "1" stays "1", and each change re-totals.
            If Slock = "N" Then
                If TransMark = "Minus" And Tbox.Text > "" Then
                    If Val(Tbox.Text) > 1 Then
                        Tbox.Text = Val(Tbox.Text) - 1
                        SetIsUpdatedTrue()
                        Kf_Total()
                    End If
                ElseIf TransMark = "Plus" And Tbox.Text > "" Then
                    Tbox.Text = Val(Tbox.Text) + 1
                    SetIsUpdatedTrue()
                    Kf_Total()
                ElseIf TransMark = "SetFree" And Tbox.Text > "" Then
                    Lab_FP_xx.Text = "Free figure"
                    Lab_FP_xx.ForeColor = Color.DarkRed
                    Kf_Total()
                    TransMark = ""
                    NextSlot()
                    Exit Sub
                ElseIf TransMark = "SetLink" Then
                    ' The label is set before counting, so NumLinks includes this slot. "P" allows
                    ' up to four links and other types allow two, so a third link on a non-P
                    ' sequence gives NumLinks 3 and is refused.
                    Dim PrevLab As String = Lab_FP_xx.Text : Dim PrevColour As Color = Lab_FP_xx.ForeColor
                    Lab_FP_xx.Text = "Link figure"
                    Lab_FP_xx.ForeColor = Color.DarkRed
                    LinkFiguresCount()
                    Select Case PorG
                        Case "P"
                            If NumLinks > 4 Then Setlink = True
                        Case Else
                            If NumLinks > 2 Then Setlink = True
                    End Select
                    If Setlink = False Then
                        Lab_FP_xx.Text = "Link figure"
                        Lab_FP_xx.ForeColor = Color.DarkRed
                        AddOne = True
                        SetLinkFigureKfactors()
                    Else
                        Msg_Text = "Ooops ..."
                        Msg_Text += "¦Too many link figures!"
                        ' On refusal the label gets back its earlier text and colour, so the link
                        ' count and K-factors stay unchanged.
                        Lab_FP_xx.Text = PrevLab : Lab_FP_xx.ForeColor = PrevColour
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        Call ShowMessage(Me)
                        Exit Sub
                    End If
                    Kf_Total()
                    TransMark = ""
                    NextSlot()
                    Exit Sub
                End If
            End If
            '=========================================================================
            'Reached or exceed maximum ... block whizzing down
            '=========================================================================
            If TransMark > "" Then
                ' Up and Down clear TransMark only when the move stays within 1 to 20. At either
                ' end the mark stays set, so focus is not re-applied further down.
                If KfInFocus > 1 And TransMark = "up" Then KfInFocus -= 1 : TransMark = ""
                If KfInFocus < 20 And TransMark = "down" Then KfInFocus += 1 : TransMark = ""

                If KfInFocus >= 1 And KfInFocus <= 20 And K123 = 2 Then
                    '=========================================================================
                    If TransMark = "FKFUSF_Add" Then
                        TransMark = ""
                        FPtagsApply(o, e)
                    ElseIf (TransMark = "FU_Data" Or TransMark = "FK_Data") And FkFu_DataExtg = True Then
                        Dim i As Integer
                        Dim s As Integer

                        ' Used letters are blanked to "" in FkFu_DataLtr, so IndexOf cannot find
                        ' them again. Each stored code therefore fills one box at most, and an
                        ' index of 0 or -1 means no match.
                        i = Array.IndexOf(FkFu_DataLtr, FstLtr)
                        ' F/K sequences offer only letters A to E (key codes 65 to 69), matching
                        ' the five F/K slots built in MakeCopyOfFkFuData. Later letters are
                        ' ignored.
                        If TransMark = "FK_Data" And KeAsc > 69 Then i = 0
                        If i >= 1 Then
                            s = Strings.Right(Tbox.Name.ToString(), 2)
                            ' The K-factor comes from the same index as the letter, because the
                            ' two arrays were sorted together. A letter added only to fill a gap
                            ' has no K-factor and leaves the box empty.
                            Tbox.Text = FkFu_DataKf(i)
                            If SeqType = SeqFk Then
                                Lab_FP_xx.Text = "F/K fig:  " & FkFu_DataLtr(i)
                            Else
                                Lab_FP_xx.Text = "F/U fig:  " & FkFu_DataLtr(i)
                            End If
                            Lab_FP_xx.ForeColor = Color.MediumBlue
                            FkFu_DataLtr(i) = ""
                            AddOne = True

                        ElseIf (FstLtr = "F" And SeqType = SeqFk) Or (FstLtr = "L" And SeqType = SeqFu) Then

                        ElseIf FstLtr = " " Then
                            Lab_FP_xx.Text = ""
                            Kf_Total()
                            MakeCopyOfFkFuData()
                            FPtagsApply(o, e)
                        End If

                        ' After a successful fill, focus moves on one slot (never past 20) and the
                        ' code lists are rebuilt from the labels.
                        If AddOne = True Then
                            If KfInFocus < 20 Then KfInFocus += 1
                            Tbox = CType(Kf_Panel.Controls("Txt_Kf" & Format(KfInFocus, "00")), TextBox)
                            Tbox.Focus()
                            SetIsUpdatedTrue()
                            MakeCopyOfFkFuData()
                        End If
                    End If
                End If
                ' Focus is re-applied only when the action was fully handled. An action that stays
                ' pending leaves focus where it is.
                If TransMark = "" Then
                    Tbox = CType(Kf_Panel.Controls("Txt_Kf" & Format(KfInFocus, "00")), TextBox)
                    Tbox.Focus()
                End If
                KfPnBoxColour()
            End If
        End If
    End Sub

    Private Sub FPtagsApply(sender As Object, e As EventArgs)
        '===================================================================
        ' Entered in any Fkfacts/FKfactsPclub line and called by
        ' Keypress to apply a function pad tag to a K-factor entry box ...
        ' 5=up, 2=down, a=Add, s=Store, F=Figure Code selection
        ' crarse hack to adjust for K-fact locations for new style ...
        '===================================================================
        Dim PadNum As Integer

        ' Raw-mark free sequences take no super-family codes, so the dialog is not shown.
        If SeqType = "Free sequence" And Lab_SeqStyle.Text.Contains("Raw Mark Scoring") Then
            RawFreeSeq_NoSuperFamilyMsg()
        Else
            ' Slots 11 to 20 form a second column, so PadNum gives the row 1 to 10. For slot 13,
            ' PadNum is 3, Xadd is Location.X + 169 + 135 and Yadd is Location.Y + 63 + 291 (275
            ' for free sequences).
            PadNum = KfInFocus               ' K-factor number == Function Key
            If PadNum > 10 Then PadNum = PadNum - 10
            Xadd = (Me.Location.X) + (Int((KfInFocus - 1) / 10) * 169) + 135      ' crarse hack to adjust for K-fact locations for new style ...
            If SeqType = SeqFr Then
                Yadd = (Me.Location.Y) + (PadNum * 21) + 275
            Else
                Yadd = (Me.Location.Y) + (PadNum * 21) + 291
            End If

            Call SetupStoFdatStoKdat(False)
            FPcodesEnter = True                     ' flag to disable IsUpdated (no updating done)
            LinkFiguresCount()
            ' The dialog is closed before ShowDialog, so it always opens fresh. Its choice comes
            ' back in CopyString.
            Frm_KfactsSFinsert.Close()
            Frm_KfactsSFinsert.ShowDialog()                   ' Show figure code available panel

            If CopyString > "" Then
                If CopyString = "Esc" Then

                ElseIf CopyString = "Delete" Then
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Text = ""
                ElseIf CopyString = "FUL" Then
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Text = "Link figure"
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).ForeColor = Color.DarkRed
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Enabled = True
                    NextSlot()
                ElseIf CopyString.StartsWith("FU") Then
                    ' The last character picks the stored K-factor by letter position. For "FUC",
                    ' Asc("C") - 64 = 3, so StoKdat(3) is used. The box keeps its value when that
                    ' entry is empty.
                    If StoKdat(Asc(Strings.Right(CopyString, 1)) - 64) > Nothing Then
                        Kf_Panel.Controls("Txt_Kf" & Format(KfInFocus, "00")).Text = StoKdat(Asc(Strings.Right(CopyString, 1)) - 64)
                    End If
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Text = "F/U  fig: " & Strings.Right(CopyString, 1)
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).ForeColor = Color.MediumBlue
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Enabled = True
                    NextSlot()
                ElseIf CopyString.StartsWith("FK") Then
                    If StoKdat(Asc(Strings.Right(CopyString, 1)) - 64) > "" Then
                        Kf_Panel.Controls("Txt_Kf" & Format(KfInFocus, "00")).Text = StoKdat(Asc(Strings.Right(CopyString, 1)) - 64)
                    End If
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Text = "F/K  fig: " & Strings.Right(CopyString, 1)
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).ForeColor = Color.MediumBlue
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Enabled = True
                    NextSlot()
                ElseIf CopyString.StartsWith("SF") Then
                    ' Super-family tags change only the label; the box value is left as it was.
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Text = "SupFam: " & Strings.Right(CopyString, 1)
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).ForeColor = Color.DarkRed
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Enabled = True
                    NextSlot()
                ElseIf CopyString = "AFF" Then
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Text = "Free figure"
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).ForeColor = Color.DarkRed
                    Kf_Panel.Controls("Lab_FP" & Format(KfInFocus, "00")).Enabled = True
                    NextSlot()
                End If
            End If
            DoItAnyway = True           ' leaves Isupdated as True ... but safer ???
            MakeCopyOfFkFuData()

        End If
    End Sub

    Private Sub RawFreeSeq_NoSuperFamilyMsg()
        Msg_Text = "Raw Marks Sequence ... "
        Msg_Text += "¦This Free sequence is set to Raw Marks Scoring and"
        Msg_Text += "¦SuperFamily figure codes are not required."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"
        Call ShowMessage(Me)
    End Sub

    Private Sub NextSlot()
        ' Advancing stops at slot 20. From there, a TAB moves focus out of the panel. The code
        ' lists are rebuilt before the move, so the next slot sees the current unused letters.
        If KfInFocus > Nothing Then
            If KfInFocus > 0 And KfInFocus < 20 Then
                Call MakeCopyOfFkFuData()
                KfInFocus += 1
                Kf_Over = KfInFocus
                Tbox = CType(Kf_Panel.Controls("Txt_Kf" & Format(KfInFocus, "00")), TextBox)
                Tbox.Focus()
            Else
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    Private Sub LinkFiguresCount()
        Dim Lab_FP_xx As Label

        NumLinks = 0
        For i = 1 To 20
            Lab_FP_xx = CType(Kf_Panel.Controls("Lab_FP" & Format(i, "00")), Label)
            ' Only "Link figure" among the label texts set here begins with "L", so this counts
            ' the link slots.
            If Lab_FP_xx.Text.StartsWith("L") Then NumLinks += 1
        Next
    End Sub

    Private Sub SetLinkFigureKfactors()
        Dim TotLinks As Integer
        ' Entries 1 to 5 hold the slot numbers of up to five link labels. Entry 0 is reused for
        ' the share each one gets.
        Dim LnkBox(5) As Integer
        Dim L_Ptr As Integer
        Dim LinkFig As Boolean
        Dim Lab_FP_xx As Label

        LinkFig = False
        TotLinks = 0
        LnkBox(1) = 0 : LnkBox(2) = 0 : LnkBox(3) = 0 : LnkBox(4) = 0
        L_Ptr = 0

        For i = 1 To 20
            Lab_FP_xx = CType(Kf_Panel.Controls("Lab_FP" & Format(i, "00")), Label)
            If Lab_FP_xx.Text.StartsWith("Link") Then
                TotLinks += 1
                L_Ptr += 1
                LnkBox(L_Ptr) = i
            End If
        Next

        If L_Ptr > 0 Then
            Select Case PorG
                Case "P"
                    ' Link figures split a fixed total equally. Four links under "P" get 24/4 = 6
                    ' each, and two links otherwise get 10/2 = 5. Storing into an Integer rounds
                    ' the quotient.
                    LnkBox(0) = 24 / L_Ptr
                Case Else
                    LnkBox(0) = 10 / L_Ptr
            End Select
            For i = 1 To TotLinks
                Tbox = CType(Kf_Panel.Controls("Txt_Kf" & Format(LnkBox(i), "00")), TextBox)
                Tbox.Text = LnkBox(0)
            Next
        End If
        Kf_Total()
    End Sub

    Private Sub MakeCopyOfFkFuData()
        Dim ThisFE As Integer
        Dim TotSlots As Integer
        Dim x As String
        Dim Lab_FP_xx As Label

        DoItAnyway = False                  ' reset ...
        ' Only sequences whose SeqDesc column 12 is "U" or "K" keep code letters. For other
        ' sequences the arrays are left unchanged.
        If SeqDesc(12, SeqNum) = "U" Or SeqDesc(12, SeqNum) = "K" Then
            Dim DataFound As Boolean = False
            ReDim FkFu_DataKf(20), FkFu_DataLtr(20)
            FkFu_DataExtg = False

            ' A disabled pilot list ends the rebuild with OK set False. The arrays are left
            ' freshly emptied, with FkFu_DataExtg False.
            If ComboPilotName.Enabled = False Then OK = False : Exit Sub
            If ComboPilotName.Items.Count = 0 Then Call FillPilotCombo()    ' So we can get PilotCount

            If IsMasterSet() Then
                x = "Master Codes:"
            Else
                x = "Figure Codes:"
            End If

            Dim sx As String, sy As String
            Dim Ltr As String
            Dim LoopC, NumLtrs As Integer
            Dim i As Integer

            ThisFE = 0
            sy = ""
            sx = ""
            ' The record key is built from the sequence number, so SeqNum 7 gives "kseq07". Pilot
            ' records are then tried as "kseq07p000", "kseq07p001" and so on up to PilotCount.
            sx = "kseq" & SeqNum.ToString.PadLeft(2, "0")
            Do
                If InStr(DraratiaCtx, "<" & sx, CompareMethod.Binary) < 1 Then Exit Do
                sy = GetX(sx & "p" & ThisFE.ToString.PadLeft(3, "0"))
                If sy > "" Then
                    LoopC = 1
                    Do
                        ' Each record holds 20 four-character fields: a three-character K-factor,
                        ' then a letter. Field 2, for example, has its K-factor at positions 5 to
                        ' 7 and its letter at 8.
                        Ltr = Trim(Mid(sy, ((LoopC - 1) * 4) + 4, 1))
                        ' And binds tighter than Or. Each sequence type therefore drops only its
                        ' own tag letter: F for F/K and L for F/U.
                        If SeqType = SeqFk And Ltr > "" And Ltr <> "F" Or SeqType = SeqFu And Ltr > "" And Ltr <> "L" Then
                            FkFu_DataLtr(LoopC) = Ltr
                            FkFu_DataKf(LoopC) = Trim(Mid(sy, ((LoopC - 1) * 4) + 1, 3))
                            DataFound = True
                        End If
                        LoopC += 1
                    Loop Until LoopC > 20
                    FkFu_DataExtg = True
                    Exit Do
                End If
                ThisFE += 1
            Loop Until ThisFE > PilotCount

            ' The letters are sorted with their K-factors moved in step. Unfilled (Nothing)
            ' entries sort first, so the letters collect, in order, at the top end of the array.
            Array.Sort(FkFu_DataLtr, FkFu_DataKf)
            If SeqType = SeqFk Then
                TotSlots = 5
            Else
                Select Case PorG
                    Case "P"
                        TotSlots = 10
                    Case Else
                        TotSlots = 7
                End Select
            End If

            ' Every expected letter (A to E for F/K, A to J or A to G for F/U) is made present. A
            ' missing one goes into the last empty entry, just below the sorted letters, with no
            ' K-factor.
            For LoopC = 1 To TotSlots
                sy = Chr(LoopC + 64)
                NumLtrs = Array.IndexOf(FkFu_DataLtr, sy)
                If NumLtrs < 1 Then NumLtrs = Array.LastIndexOf(FkFu_DataLtr, Nothing) : FkFu_DataLtr(NumLtrs) = sy
            Next

            If FkFu_DataExtg = True Then
                For LoopC = 1 To 20
                    Lab_FP_xx = CType(Kf_Panel.Controls("Lab_FP" & Format(LoopC, "00")), Label)
                    sy = "X"
                    ' A label like "F/K fig:  C" gives "C", and that letter is blanked as already
                    ' used. "Free figure" gives a lowercase "e", which matches no stored letter.
                    If Lab_FP_xx.Text.StartsWith("F") Then sy = Strings.Right(Lab_FP_xx.Text, 1)
                    i = Array.IndexOf(FkFu_DataLtr, sy)
                    If i > 0 Then FkFu_DataLtr(i) = ""
                Next
            End If

            If DataFound Then
                Txt_FUbyKey.ForeColor = Color.MediumBlue
                Txt_FUbyKey.Text = x
                ' Only the top TotSlots entries are listed. For F/K these are entries 16 to 20,
                ' each padded to width 3 after the heading.
                For LoopC = 21 - TotSlots To 20
                    If FkFu_DataLtr(LoopC) > "" Then
                        Txt_FUbyKey.Text += FkFu_DataLtr(LoopC).PadLeft(3)
                    End If
                Next LoopC
                If Txt_FUbyKey.Text = x Then
                    If x = "Figure Codes:" Then
                        Txt_FUbyKey.Text = CodesUsed
                    Else
                        Txt_FUbyKey.Text = "These are the stored Master Figures and  Codes"
                    End If
                End If
            Else
                ' With no stored data, the master pilot gets its own wording. The SetFUbyKeyColor
                ' call that follows sets the background in every case.
                If ComboPilotName.SelectedItem.ToString = MasterK Then
                    Txt_FUbyKey.Text = "Stored Master Figures and Codes are shown here"
                Else
                    Txt_FUbyKey.Text = "No unused Figure Codes are available"
                    Call SetFUbyKeyColor()
                End If
            End If
            Call SetFUbyKeyColor()      ' sets background colour (red, grey, green)
            ' Link K-factors are re-split after every rebuild, so they match the current count of
            ' link labels.
            Call SetLinkFigureKfactors()
        End If
    End Sub

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Menu_Print.Click, Menu_PrintDialog.Click, Ctx_Print.Click, Ctx_PrintDialog.Click, OutputPrint.Click, Output_PrintDialog.Click
        If ComboSeq.SelectedIndex >= 0 Then
            ' Pending edits are saved before printing, so the output reflects them.
            If IsUpdated = True Then
                Call SaveUpdatesAndClose(sender, e)
            End If
            Xloc = (Me.Location.X)                ' for printing output
            Yloc = (Me.Location.Y)
            ReDim TxStore3(1, 5)
            ' The match is case-sensitive on lowercase "dialog" in the sender's ToString text. The
            ' resulting mode goes to the output selector in TxStore3(1, 4).
            If sender.ToString.Contains("dialog") Then
                TxStore3(1, 4) = "dialog"
            Else
                TxStore3(1, 4) = "Print"
            End If
            Frm_KpOutputSelector.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Preview stores the form position and the "Preview" mode like printing does, but saves no
    ''' pending edits first.
    ''' </summary>
    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Menu_Preview.Click, Ctx_Preview.Click, OutputPreview.Click
        If ComboSeq.SelectedIndex >= 0 Then
            Xloc = (Me.Location.X)                ' for printing output
            Yloc = (Me.Location.Y)
            ReDim TxStore3(1, 5)
            TxStore3(1, 4) = "Preview"
            Frm_KpOutputSelector.ShowDialog()
        End If
    End Sub

End Class
