' Writes a diagnostic text dump of the FinMtx results matrix, and of FctMtx when SF_ThisRpt is
' set, to FinMtx.txt in the DirLogN folder, then opens that file. Each matrix column becomes one
' output line made of that column's cells in row order. Each cell is padded to a fixed width so
' the fields line up. Both matrices share the MtxLine buffer: FinMtx fills the first slots and
' FctMtx the slots after them, and the final loop joins the slots with line breaks.
Partial Public Class Frm_ResultsCalculate
    Inherits Form

#Region "Analyze results"

    Private Sub DumpFinMtx()
        '--------------------------------------------------------------------------
        '   Purpose: Diagnostc - Dump all compound results into single file
        '--------------------------------------------------------------------------
        Dim DoPar As Boolean = True
        Dim ThisCol As Integer
        Dim ThisRow As Integer
        Dim RowMax As Integer
        Dim ColMax As Integer

        Dim MtxLine(1) As String
        Dim CellValue As String
        Dim FInMtxString As String

        ' Rows are the first dimension and columns the second, so the dump is transposed: FinMtx(0
        ' To 9, 0 To 3) gives 4 lines of 10 fields each.
        ColMax = UBound(FinMtx, 2)
        RowMax = UBound(FinMtx, 1)

        ReDim MtxLine(ColMax)

        For ThisCol = 0 To ColMax
            For ThisRow = 0 To RowMax
                '   Use first file as master
                CellValue = Trim(FinMtx(ThisRow, ThisCol))
                ' Select Case takes the first match, so if RowMax-1 or RowMax falls in 0 to 6,
                ' that index's fixed width wins over the pts and rank widths. Unlisted rows are
                ' formatted with Df10 when numeric and right-aligned in 18 characters.
                Select Case ThisRow
                    Case 0, 1, 4    'pos, fai
                        CellValue = CellValue.PadRight(6)
                    Case 2          'pilot name
                        CellValue = CellValue.PadRight(30)
                    Case 3          'nat
                        CellValue = CellValue.PadRight(6)
                    Case 5          'class
                        CellValue = CellValue.PadRight(16)
                    Case 6          'flight
                        CellValue = CellValue.PadLeft(8)
                    Case RowMax - 1  'pts
                        CellValue = CellValue.PadLeft(18)
                    Case RowMax   'rank
                        CellValue = CellValue.PadLeft(6)
                    Case Else
                        If IsNumeric(CellValue) Then
                            CellValue = Format(CDbl(CellValue), Df10).PadLeft(18)
                        Else
                            CellValue = CellValue.PadLeft(18)
                        End If
                End Select
                ' New MtxLine slots start as Nothing, which concatenation treats as an empty
                ' string.
                MtxLine(ThisCol) = MtxLine(ThisCol) & CellValue
            Next ThisRow
        Next ThisCol

        'FctMtx
        If SF_ThisRpt Then
            ColMax = UBound(FctMtx, 2)
            RowMax = UBound(FctMtx, 1)

            ' Preserve keeps the FinMtx lines. A FctMtx ColMax of 3 gives slots 0 to 7.
            ReDim Preserve MtxLine(2 * ColMax + 1)
            MtxLine(ThisCol) = vbCrLf

            For ThisCol = 0 To ColMax
                For ThisRow = 0 To RowMax
                    '   Use first file as master
                    CellValue = Trim(FctMtx(ThisRow, ThisCol))
                    Select Case ThisRow
                        Case 0, 1, 4    'pos, fai
                            CellValue = CellValue.PadRight(6)
                        Case 2          'pilot name
                            CellValue = CellValue.PadRight(30)
                        Case 3          'nat
                            CellValue = CellValue.PadRight(6)
                        Case 5          'class
                            CellValue = CellValue.PadRight(16)
                        Case 6          'flight
                            CellValue = CellValue.PadLeft(8)
                        Case RowMax - 1  'pts
                            CellValue = CellValue.PadLeft(18)
                        Case RowMax   'rank
                            CellValue = CellValue.PadLeft(6)
                        Case Else
                            If IsNumeric(CellValue) Then
                                CellValue = Format(CDbl(CellValue), Df10).PadLeft(18)
                            Else
                                CellValue = CellValue.PadLeft(18)
                            End If
                    End Select
                    MtxLine(ThisCol + ColMax + 1) = MtxLine(ThisCol + ColMax + 1) & CellValue
                Next ThisRow
            Next ThisCol
        End If

        FInMtxString = ""

        If SF_ThisRpt = DoPar Then
            ' RowMax is reused here as the last slot index. After the FctMtx part, ColMax holds
            ' its bound, so the last slot is 2*ColMax+1.
            RowMax = 2 * ColMax + 1
        Else
            RowMax = ColMax
        End If

        For ThisCol = 0 To RowMax
            FInMtxString = FInMtxString & MtxLine(ThisCol) & vbCrLf
        Next ThisCol

        ' Any previous dump is deleted before File_DumpMtx writes the new text.
        If My.Computer.FileSystem.FileExists(DirLogN & "/FinMtx.txt") Then
            My.Computer.FileSystem.DeleteFile(DirLogN & "/FinMtx.txt")
        End If
        File_DumpMtx(DirLogN & "/FinMtx.txt", FInMtxString)

        ' Opens the dump in the machine's own program for .txt files.
        OpenWithHost(DirLogN & "/FinMtx.txt")

    End Sub

#End Region

End Class
