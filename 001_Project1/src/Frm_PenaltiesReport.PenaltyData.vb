Partial Public Class Frm_PenaltiesReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enters one sequence block into PenTab from row RowP: the header row (block number, level,
    ''' "Seq" + number padded to 3 + 3 spaces + title, and the active penalty columns 3 to 12 as a
    ''' 4-char value + title), then one row per pilot with penalties (pilot number, name, counts),
    ''' or the NoPens row. RowP is left on the block's last row.
    ''' </summary>
    Private Sub GetPenaltyData(ByVal Seq As Integer, ByRef RowP As Integer)

        Dim SK As String = "seq" & CStr(Seq).PadLeft(2, "0"c) & "_"
        Dim J, Pfo, HdrRow, Blocks As Integer
        Dim Act, Cnt As String
        Dim Cols(10) As Boolean
        Dim AnyPen As Boolean

        HdrRow = RowP
        For J = 1 To HdrRow
            If PenTab(0, J) > "" Then Blocks += 1
        Next
        PenTab(0, HdrRow) = CStr(Blocks + 1)
        PenTab(1, HdrRow) = GetX(SK & "level")
        PenTab(2, HdrRow) = "Seq" & CStr(Seq).PadLeft(3) & "   " & GetX(SK & "title")
        For J = 1 To 10
            Act = GetX(SK & "pen" & CStr(J).PadLeft(2, "0"c) & "active")
            If Act > "" And Act <> "N" And Act <> "False" And GetX(SK & "pen" & CStr(J).PadLeft(2, "0"c) & "title") > "" Then
                Cols(J) = True
                If J <= 8 Then
                    Cnt = GetX(SK & "pen" & CStr(J).PadLeft(2, "0"c) & "value")
                Else
                    Cnt = GetX(SK & "pen" & CStr(J).PadLeft(2, "0"c) & "rate")
                End If
                PenTab(J + 2, HdrRow) = Trim(Cnt).PadLeft(4) & GetX(SK & "pen" & CStr(J).PadLeft(2, "0"c) & "title")
            End If
        Next

        ' One row per pilot in the fly order with marks: the counts are in the chief judge's row of PilotMarks
        GetxSeqFO(Pfo, Seq)
        For p As Integer = 1 To Pfo
            PilotNumber = CInt(Val(FoSqn(p)))
            If PilotNumber = 0 Or InStr(DraratiaCtx, "<marks_" & CStr(Seq).PadLeft(2, "0"c) & "p" & CStr(PilotNumber).PadLeft(3, "0"c)) = 0 Then Continue For
            SetRawShtInf(Seq, PilotNumber)
            SequenceNumber = Seq
            GetPilotMarks()
            ' the counts are on the chief judge's row (the first panel place when there is none)
            Dim ChzRow As Integer = CInt(Val(RawShtInf(0, 7)))
            If ChzRow < 1 Or ChzRow > UBound(PilotMarks, 1) Then ChzRow = 1
            AnyPen = False
            For J = 1 To 10
                If Cols(J) Then
                    If J <= 8 Then Cnt = Trim(PilotMarks(ChzRow, 23 + J)) Else Cnt = Trim(PilotMarks(ChzRow, 31 + J - 8))
                    If Val(Cnt) <> 0 Then AnyPen = True
                End If
            Next
            If Not AnyPen Then Continue For
            RowP += 1
            If RowP + 2 > UBound(PenTab, 2) Then ReDim Preserve PenTab(25, RowP + 100)
            PenTab(1, RowP) = CStr(PilotNumber).PadLeft(3, "0"c)
            PenTab(2, RowP) = GetxSomeName("pilot", PilotNumber)
            For J = 1 To 10
                If Cols(J) Then
                    If J <= 8 Then Cnt = Trim(PilotMarks(ChzRow, 23 + J)) Else Cnt = Trim(PilotMarks(ChzRow, 31 + J - 8))
                    PenTab(J + 2, RowP) = CStr(Val(Cnt))
                End If
            Next
        Next

        If RowP = HdrRow Then
            RowP += 1
            PenTab(1, RowP) = NoPens
        Else
            SortPenalties(HdrRow + 1, RowP, 4, Seq)
        End If
    End Sub

End Class
