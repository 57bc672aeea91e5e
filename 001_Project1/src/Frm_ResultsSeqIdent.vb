Public Class Frm_ResultsSeqIdent
    Friend RepSeq As Integer
    Friend SeqNum As Integer
    Friend SeqIdent As String
    Friend tf As String

    Private Sub Frm_SeqIdentRequired_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim TempStr As String
        ' this form is only called if the seq_type code is missing in the event file. This may be due to an ACROWIN issue or because ACROWIN was not used in conducting the competition
        ' display the short and long form level. The user should know what should be there, either short or long form
        TempStr = CStr(GetX("seq" & CStr(SeqNum).PadLeft(2, "0"c) & "_level"))
        ' OK becomes True only in Btn_Continue_Click, so closing the dialog any other way leaves
        ' it False.
        OK = False
        Lab_SeqInfo1.Text = "Seq" & Format(SeqNum, "00") & ":  " & TempStr & "  " & LevShToLong(TempStr)
        ' Key prefix reused on save; SeqNum 3 gives "seq03_", so the keys become "seq03_title",
        ' "seq03_type", "seq03_freetype" and "seq03_porg".
        tf = "seq" & CStr(SeqNum).PadLeft(2, "0"c) & "_"
        TempStr = CStr(GetX(tf & "title"))
        Lab_SeqInfo2.Text = TempStr
        ' default the radio button to the most common setting, based on the seqence title
        If LCase(TempStr).Contains("freestyle") Or LCase(TempStr).Contains("4m") Then
            Rad_4mFreestyle.Checked = True
        ElseIf LCase(TempStr).Contains("free") Then
            Rad_FreeSeq.Checked = True
        ElseIf LCase(TempStr).Contains("unknown") Then
            Rad_Unknown.Checked = True
        Else
            Rad_Known.Checked = True
        End If
        DoSound("ting")
    End Sub

    Private Sub Btn_Continue_Click(sender As Object, e As EventArgs) Handles Btn_Continue.Click
        Dim TempInfo, FreeSeqInfo, FreeSeqType As String
        If Rad_Known.Checked Then
            TempInfo = "Knwn"
            FreeSeqInfo = " "
            FreeSeqType = " "
        ElseIf Rad_Unknown.Checked Then
            TempInfo = "Unkn"
            FreeSeqInfo = " "
            FreeSeqType = " "
        ElseIf Rad_4mFreestyle.Checked Then
            TempInfo = "4mFr"
            FreeSeqInfo = " "
            FreeSeqType = " "
        ElseIf Rad_FreeKnownPower.Checked Then
            TempInfo = "Funk"
            FreeSeqInfo = "K"
            FreeSeqType = "P"
        ElseIf Rad_FreeKnownGlider.Checked Then
            TempInfo = "Funk"
            FreeSeqInfo = "K"
            FreeSeqType = "G"
        ElseIf Rad_FreeUnkPower.Checked Then
            TempInfo = "Funk"
            FreeSeqInfo = "U"
            FreeSeqType = "P"
        ElseIf Rad_FreeUnkGlider.Checked Then
            TempInfo = "Funk"
            FreeSeqInfo = "U"
            FreeSeqType = "G"
        ElseIf Rad_FreeSeq.Checked Then
            TempInfo = "Free"
            FreeSeqInfo = "F"
            FreeSeqType = " "
        Else
            TempInfo = "Unkn"
            FreeSeqInfo = " "
            FreeSeqType = " "
        End If
        ' All three keys use the tf prefix set in Load, so this must run after Load.
        PutX(tf & "type", TempInfo)
        PutX(tf & "freetype", FreeSeqInfo)
        PutX(tf & "porg", FreeSeqType)

        ' The chosen type code is also handed back to the caller through CopyString.
        CopyString = TempInfo
        OK = True
        Close()
    End Sub
End Class
