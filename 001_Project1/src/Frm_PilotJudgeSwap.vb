''' <summary>
''' A dialog where the user picks two different judges from lists filled from RawShtInf. Pressing
''' Swap stores the first two characters of each choice in JudgeSwap(1) and JudgeSwap(2) and closes
''' the form. Pressing Abort empties both entries before closing.
''' </summary>
Friend Class Frm_PilotJudgeSwap

    Private Sub Frm_JudgeMarksSwap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim TmpTxt As String
        Dim JudgesCount As Integer, i As Integer

        SetDesktopLocation(Xloc + 170, Yloc + 210)

        ComboJudge1.Items.Clear()
        ComboJudge2.Items.Clear()
        ' These placeholders sit at index 0, so Swap can treat index 0 as no choice made.
        ComboJudge1.Items.Add("Select first judge")
        ComboJudge2.Items.Add("Select second judge")

        JudgesCount = CInt(RawShtInf(0, 0))

        ' When RawShtInf(0, 8) is "4", the last judge column is left out of both lists.
        If RawShtInf(0, 8) = "4" Then
            JudgesCount -= 1
        End If

        For i = 1 To JudgesCount

            ' Don't add the pilot to their own judge's swap list
            If (RawShtInf(0, 8) = "2" And Val(RawShtInf(0, 7)) = Val(Mid$(RawShtInf(1, i), 1, 2))) Then Continue For
            TmpTxt = Trim$(RawShtInf(1, i))
            ComboJudge1.Items.Add(TmpTxt)
            ComboJudge2.Items.Add(TmpTxt)
        Next
        ComboJudge1.SelectedIndex = 0
        ComboJudge2.SelectedIndex = 0
        ComboJudge1.Focus()
    End Sub

    Private Sub Btn_Abort_Click(sender As Object, e As EventArgs) Handles Btn_Abort.Click
        ' Both entries are emptied so no judge pair is left behind after an abort.
        JudgeSwap(1) = ""
        JudgeSwap(2) = ""
        Me.Close()
    End Sub

    Private Sub Btn_Swap_Click(sender As Object, e As EventArgs) Handles Btn_Swap.Click
        Dim tmp1% = ComboJudge1.SelectedIndex
        Dim tmp2% = ComboJudge2.SelectedIndex

        ' Index 0 is the placeholder, and equal indices mean the same judge was picked twice.
        If tmp1 <= 0 Or tmp2 <= 0 Or tmp1 = tmp2 Then
            Msg_Text = "To do this...¦"
            Msg_Text += "Please select two different Judges!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        Else
            ' Only the two-character prefix is kept, the same prefix the Load filter compares.
            JudgeSwap(1) = Strings.Left(ComboJudge1.SelectedItem.ToString, 2)
            JudgeSwap(2) = Strings.Left(ComboJudge2.SelectedItem.ToString, 2)
            Me.Close()
        End If

    End Sub
End Class
