Partial Class Frm_JudgeAnalysisIndividual

    ''' <summary>
    ''' Fills HistDat for the judge in Tab1Dat column Jc: row 0 the bin labels (1-21 the marks 0.0
    ''' to 10.0 in halves, 22 HZ, 23 PZ/SZ, 24 AV), row 1 this judge's raw marks, row 2 the panel's
    ''' marks after FPS (Tab4Dat) per judge; column 0 holds each row's highest count.
    ''' </summary>
    Private Sub MakeHistDat(ByVal Jc As Integer)
        Dim r, c, b As Integer
        Dim Cnt(2, 24) As Double
        Dim Nj As Integer = 0
        ReDim HistDat(2, 24)
        For b = 1 To 21 : HistDat(0, b) = Format((b - 1) / 2, "0.0") : Next
        HistDat(0, 22) = "HZ" : HistDat(0, 23) = spz : HistDat(0, 24) = "AV"
        For c = 1 To UBound(Tab4Dat, 1)
            If Tab4Dat(c, 0) > "" Then Nj += 1
        Next
        For r = 1 To UBound(Tab1Dat, 2)
            If Jc >= 1 And Jc <= UBound(Tab1Dat, 1) Then Cnt(1, HistBin(Tab1Dat(Jc, r))) += 1
            For c = 1 To Math.Min(UBound(Tab4Dat, 1), UBound(Tab1Dat, 1))
                If Tab1Dat(c, r) = "HZ" Or Tab1Dat(c, r) = "AVGE" Or Tab1Dat(c, r) = "PZ" Or Tab1Dat(c, r) = "SZ" Then
                    Cnt(2, HistBin(Tab1Dat(c, r))) += 1
                ElseIf IsNumeric(Tab4Dat(c, r)) Then
                    Cnt(2, HistBin(CStr(Math.Round(2 * CDbl(Tab4Dat(c, r))) / 2))) += 1
                End If
            Next
        Next
        For b = 1 To 24
            If Nj > 0 Then Cnt(2, b) /= Nj
            HistDat(1, b) = CStr(Cnt(1, b)) : HistDat(2, b) = CStr(Cnt(2, b))
            If Cnt(1, b) > Cnt(1, 0) Then Cnt(1, 0) = Cnt(1, b)
            If Cnt(2, b) > Cnt(2, 0) Then Cnt(2, 0) = Cnt(2, b)
        Next
        HistDat(1, 0) = CStr(Cnt(1, 0)) : HistDat(2, 0) = CStr(Cnt(2, 0))
        ' an empty histogram still scales to 1
        If Cnt(1, 0) = 0 And Cnt(2, 0) = 0 Then HistDat(1, 0) = "1"
    End Sub

    Private Function HistBin(ByVal Mk As String) As Integer
        Select Case Trim(Mk)
            Case "HZ" : Return 22
            Case "PZ", "SZ", "" : Return 23
            Case "AVGE", "CAVG" : Return 24
        End Select
        If Not IsNumeric(Mk) Then Return 23
        Return CInt(Math.Max(0, Math.Min(20, Math.Round(2 * CDbl(Mk))))) + 1
    End Function

End Class
