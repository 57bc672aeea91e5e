' Builds one pilot's mark table and reduces each column of judge marks to a plain average and a
' K-weighted average. DsubTabs fills RwMkTable from RawShtInf and PilotMarks, and records the HZ,
' AV and CA marks in the parallel HzAvTable. It then applies one of two rule sets, chosen by
' FPsetting, and writes both averages below the judge rows. ResolveAverages is called from both
' rule sets. It fills AV, CA and Blk cells with a half-point-rounded mean, so the flags in
' HzAvTable rows 0 to 2 must be set before it runs.
Option Strict Off
Option Explicit On
Partial Friend Class Frm_PilotMarkSheet
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' RwMkTable rows are: 1 the figure number or overall item code, 2 its K factor, 3 to Jdgs+2
	''' one mark per judge found, Jdgs+3 the plain average and Jdgs+4 the K-weighted average.
	''' Columns 1 to Figs hold figures and Figs+1 to Figs+OvKs hold overall items.
	''' </summary>
	Private Sub DsubTabs(ByVal Jdgs As Integer, ByVal Figs As Integer, ByVal OvKs As Integer)
		
		Dim endrw As Integer = Jdgs + 4
		Dim fig As Integer = Figs + OvKs
		ReDim RwMkTable(endrw,fig)
		Dim cn, hz, i, ky, n, q, v, p As Integer
		Dim txt, cell, cellVal As String
		Dim sum, m, avmk, mk As Double
		For p = 1 To Figs
            RwMkTable(1, p) = p
            RwMkTable(2, p) = RawShtInf(4, p)
            ' n counts judges found so far, so the first judge found goes to row 3 whatever its
            ' slot number.
            n = 0
            For i = 1 To 15
                ' Under FPsetting 4 the 15th slot uses the code in the first two characters of
                ' J15_FP4. Code 50 is matched on the sheet by that number, but its marks are read
                ' from PilotMarks row 15.
                If i = 15 And FPsetting = 4 Then
                    i = Val(Strings.Left(J15_FP4, 2))
                End If
                OK = False
                ' A slot counts only if a non-blank RawShtInf(1, 1..15) entry starts with its
                ' two-digit number, for example "03" for slot 3.
                For q = 1 To 15
                    If Trim(RawShtInf(1, q)) > "" Then
                        If Strings.Left(RawShtInf(1, q), 2) = Format(i, "00") Then
                            OK = True
                            Exit For
                        End If
                    End If
                Next q
                If OK Then
                    n = n + 1
                    If i = 50 Then
                        i = 15
                    End If
                    ' Marks are held in tenths, so "75" becomes 7.5 formatted with Df1. "Tn"
                    ' becomes 10 with the separator Dc, "Bk" becomes blank, and codes such as HZ,
                    ' AV, CA or PZ pass through unchanged.
                    cellVal = Trim(PilotMarks(i, p))
                    If cellVal = "Bk" Then
                        cellVal = ""
                    End If
                    If IsNumeric(cellVal) Then
                        cellVal = Format(cellVal / 10, Df1)
                    ElseIf cellVal = "Tn" Then
                        cellVal = "10" & Dc & "0"
                    End If
                    RwMkTable(2 + n, p) = cellVal
                End If
            Next i
        Next
		' Overall items come from RawShtInf(2,1..3) entries whose characters 5 to 8 are not blank,
		' and their marks are read from PilotMarks columns 21 to 23. This relies on p being Figs+1
		' after the figure loop: with Figs 10, the first item goes to column 11.
		For i = 1 To 3
			If Trim(Mid(RawShtInf(2,i),5,4)) > "" Then
                cn = cn + 1
                RwMkTable(1, p + cn - 1) = Mid(RawShtInf(2, i), 5, 4)
                RwMkTable(2, p + cn - 1) = Trim(RawShtInf(3, i))
                n = 0
                For hz = 1 To 15
                    If hz = 15 And FPsetting = 4 Then
                        hz = Val(Strings.Left(J15_FP4, 2))
                    End If
                    OK = False
                    For q = 1 To 15
                        If Trim(RawShtInf(1, q)) > "" Then
                            If Strings.Left(RawShtInf(1, q), 2) = Format(hz, "00") Then
                                OK = True
                                Exit For
                            End If
                        End If
                    Next q
                    If OK Then
                        n = n + 1
                        If hz = 50 Then
                            hz = 15
                        End If
                        cellVal = Trim(PilotMarks(hz, 20 + i))
                        If cellVal = "Bk" Then
                            cellVal = ""
                        End If
                        If IsNumeric(cellVal) Then
                            cellVal = Format(cellVal / 10, Df1)
                        ElseIf cellVal = "Tn" Then
                            cellVal = "10" & Dc & "0"
                        End If
                        RwMkTable(2 + n, Figs + cn) = cellVal
                    End If
                Next hz
            End If
		Next i
		' Column 0 of HzAvTable rows 0, 1 and 2 counts HZ, AV and CA marks as text, and later code
		' only tests these counts for being non-blank. The same rows of a data column hold TZ, AV
		' or CA when that column has such a mark.
		ReDim HzAvTable(Jdgs + 2,Figs + OvKs)
		Dim AvCol As Integer = Jdgs + 2
		TtPK = 0
		For i = 1 To Figs + OvKs
			TtPK += Val(RwMkTable(2,i))
			For p = 3 To AvCol
				cell = RwMkTable(p,i)
				If cell = "HZ" Then
                    ' Under FPsetting 3 with CalcType "I", an HZ mark becomes D0 in both tables.
                    ' Whichever branch runs, the column is flagged TZ.
                    If FPsetting <> 3 Then
                        HzAvTable(p, i) = "HZ"
                        HzAvTable(0, 0) = Val(HzAvTable(0, 0)) + 1
                        HzAvTable(0, i) = "TZ"
                    Else
                        HzAvTable(0, 0) = Val(HzAvTable(0, 0)) + 1
                        HzAvTable(0, i) = "TZ"
                        If CalcType = "I" Then
                            HzAvTable(p, i) = D0
                            RwMkTable(p, i) = D0
                        Else
                            HzAvTable(p, i) = "HZ"
                        End If
                    End If
                ElseIf cell = D0 Then
                    If FPsetting = 3 And CalcType = "I" Then
                        HzAvTable(p, i) = D0
                        HzAvTable(0, 0) = Val(HzAvTable(0, 0)) + 1
                        HzAvTable(0, i) = "TZ"
                    End If
                ElseIf cell = "AV" Then
                    HzAvTable(p, i) = "AV"
                    HzAvTable(1, 0) = Val(HzAvTable(1, 0)) + 1
                    HzAvTable(1, i) = "AV"
                ElseIf cell = "CA" Then
                    HzAvTable(p, i) = "CA"
                    HzAvTable(2, 0) = Val(HzAvTable(2, 0)) + 1
                    HzAvTable(2, i) = "CA"
                End If
            Next p
        Next i
		' TtPK totals the K of every column, while TtOK totals the K of the overall items only.
		TtOK = 0
		For i = Figs + 1 To Figs + OvKs
			TtOK += Val(RwMkTable(2,i))
		Next i
		' The classification above used the FPsetting held on entry. From here the value comes
		' from the sheet and selects the averaging rules.
		FPsetting = Val(RawShtInf(0, 8))
		p = Jdgs
		Select Case FPsetting
			Case 1, 2, 4
                If FPsetting = 2 Or FPsetting = 4 Then
                    p = p - 1
                End If
                ' In a TZ figure column the check judge at row CKcol+2 decides, and its own flag
                ' is cleared. If it gave HZ, the other judges' HZ count as zero, AV stays flagged,
                ' and any other mark is copied into HzAvTable, which keeps it out of the average.
                ' If it did not give HZ, HZ and AV stay flagged and the rest are cleared.
                If HzAvTable(0, 0) > "" Or HzAvTable(1, 0) > "" Then
                    For i = 1 To Figs
                        If HzAvTable(0, i) = "TZ" Then
                            cellVal = HzAvTable(CKcol + 2, i)
                            For cn = 3 To AvCol
                                If cn = CKcol + 2 Then
                                    HzAvTable(cn, i) = ""
                                ElseIf cellVal = "HZ" Then
                                    If HzAvTable(cn, i) = "HZ" Then
                                        HzAvTable(cn, i) = ""
                                    ElseIf HzAvTable(cn, i) = "AV" Then
                                        HzAvTable(cn, i) = "AV"
                                    Else
                                        HzAvTable(cn, i) = RwMkTable(cn, i)
                                    End If
                                ElseIf HzAvTable(cn, i) <> "HZ" And HzAvTable(cn, i) <> "AV" Then
                                    HzAvTable(cn, i) = ""
                                End If
                            Next cn
                        End If
                        ' With FPS2 set, AV cells are filled by ResolveAverages over the whole
                        ' table. Otherwise non-check-judge AV flags are cleared unless the check
                        ' judge gave HZ. A cleared AV cell is still non-numeric, so it adds
                        ' nothing below.
                        If HzAvTable(1, i) = "AV" Then
                            cellVal = RwMkTable(CKcol + 2, i)
                            If FPS2 Then
                                ResolveAverages(Figs, OvKs, Jdgs)
                            Else
                                For cn = 3 To AvCol
                                    If HzAvTable(cn, i) = "AV" Then
                                        If Not cn = CKcol + 2 Then
                                            If Not cellVal = "HZ" Then
                                                HzAvTable(cn, i) = ""
                                            End If
                                        End If
                                    End If
                                Next cn
                            End If
                        End If
                    Next i
                End If
                ' A mark counts only when its HzAvTable entry is blank: numbers and PZ (taken as
                ' 0) count by value, and HZ counts as zero. Under FPsetting 2 or 4 the check
                ' judge's row is skipped. Example: 7.5, 8.0 and a flagged HZ with K 3 give m 2,
                ' plain 7.75 and weighted 23.25.
                TtlEqM = 0
                For p = 1 To Figs + OvKs
                    m = 0
                    avmk = 0
                    sum = 0
                    For i = 3 To AvCol
                        If FPsetting = 2 And i = CKcol + 2 Then
                            Continue For
                        End If
                        If FPsetting = 4 And i = CKcol + 2 Then
                            Continue For
                        End If
                        cell = RwMkTable(i, p)
                        If cell = "PZ" Then
                            cell = "0"
                        End If
                        If IsNumeric(cell) And HzAvTable(i, p) = "" Then
                            mk = cell
                            m = m + 1
                        ElseIf cell = "HZ" And HzAvTable(i, p) = "" Then
                            mk = 0
                            m = m + 1
                        Else
                            mk = 0
                        End If
                        sum = sum + mk
                        mk = mk * RwMkTable(2, p)
                        avmk = avmk + mk
                    Next i
                    ' With no counted mark, Df2 itself is stored in both rows and TtlEqM is
                    ' unchanged.
                    If m <> 0 Then
                        RwMkTable(Jdgs + 3, p) = Format(sum / m, Df2)
                        RwMkTable(Jdgs + 4, p) = Format(avmk / m, Df2)
                        TtlEqM += avmk / m
                    Else
                        RwMkTable(Jdgs + 3, p) = Df2
                        RwMkTable(Jdgs + 4, p) = Df2
                    End If
                Next p
            Case Else
                ' Blank judge cells are flagged Blk so that ResolveAverages fills them. The Blk in
                ' row 1 column 0 also lets it run.
                For p = 1 To Figs + OvKs
                    For i = 3 To AvCol
                        If Trim(RwMkTable(i, p)) = "" Then
                            HzAvTable(i, p) = "Blk"
                            HzAvTable(1, 0) = "Blk"
                            HzAvTable(1, p) = "Blk"
                        End If
                    Next i
                Next p
                ' Each CA cell becomes the half-point-rounded mean of the column's other marks.
                ' Blanks, and from ContFileYear 14 also D0, count in cn but add nothing. If HZ
                ' outnumbers cn, CA becomes HZ. Example: 7.5, 8.0 and 6.5 average 7.333, which
                ' gives 7 + 0.5 = 7.5.
                For p = 1 To Figs + OvKs
                    If HzAvTable(2, p) > "" Then
                        avmk = 0
                        cn = 0
                        hz = 0
                        For i = 3 To AvCol
                            txt = RwMkTable(i, p)
                            If txt = "HZ" Then
                                hz = hz + 1
                            End If
                            If txt <> "CA" And txt <> "AV" And txt <> "HZ" And txt <> "PZ" Then
                                If ContFileYear >= 14 And txt > "" And txt <> D0 Then
                                    avmk = avmk + txt
                                ElseIf ContFileYear < 14 And txt > "" Then
                                    avmk = avmk + txt
                                End If
                                cn = cn + 1
                            End If
                        Next i
                        If hz > cn Then
                            sum = -1
                        ElseIf cn > 0 Then
                            mk = avmk / cn
                            ' A mean of 1 or less keeps n at 0, so exactly 1.0 rounds through the
                            ' fraction to 1.
                            If mk > 1 Then
                                n = Int(mk)
                                mk -= n
                            Else
                                n = 0
                            End If
                            Select Case mk
                                Case Is >= 0.75
                                    m = 1
                                Case Is >= 0.25
                                    m = 0.5
                                Case Else
                                    m = 0
                            End Select
                            sum = n + m
                        Else
                            sum = 0
                        End If
                        For i = 3 To AvCol
                            If RwMkTable(i, p) = "CA" Then
                                If sum >= 0 Then
                                    RwMkTable(i, p) = Format(sum, Df2)
                                Else
                                    RwMkTable(i, p) = "HZ"
                                End If
                            End If
                        Next i
                    End If
                Next p
                ' ky counts zero marks (HZ, plus D0 under "I") and hz counts the other numeric
                ' marks. If zeros are the majority, every numeric mark becomes zero, with its
                ' value kept in HzAvTable unless that row is CA. Otherwise the zeros become AV.
                ' Example: five judges with three HZ all become zero, while two HZ among five
                ' become AV.
                If HzAvTable(0, 0) > "" Then
                    For p = 1 To Figs + OvKs
                        If HzAvTable(0, p) = "TZ" Then
                            v = 0
                            ky = 0
                            hz = 0
                            cn = 0
                            For i = 3 To AvCol
                                Select Case CalcType
                                    Case "I"
                                        If RwMkTable(i, p) = D0 Or RwMkTable(i, p) = "HZ" Then
                                            ky = ky + 1
                                        End If
                                        If IsNumeric(RwMkTable(i, p)) And RwMkTable(i, p) <> D0 Then
                                            hz = hz + 1
                                        End If
                                    Case Else
                                        If RwMkTable(i, p) = "HZ" Then
                                            ky = ky + 1
                                        End If
                                        If IsNumeric(RwMkTable(i, p)) Then
                                            hz = hz + 1
                                        End If
                                End Select
                            Next i
                            If ky > hz Then
                                For cn = 3 To AvCol
                                    If IsNumeric(RwMkTable(cn, p)) Then
                                        If HzAvTable(cn, p) <> "CA" Then
                                            HzAvTable(cn, p) = RwMkTable(cn, p)
                                        End If
                                        Select Case CalcType
                                            Case "I"
                                                RwMkTable(cn, p) = D0
                                            Case Else
                                                RwMkTable(cn, p) = "HZ"
                                        End Select
                                    End If
                                Next cn
                            Else
                                For cn = 3 To AvCol
                                    Select Case CalcType
                                        Case "I"
                                            If RwMkTable(cn, p) = D0 Or RwMkTable(cn, p) = "HZ" Then
                                                RwMkTable(cn, p) = "AV"
                                                HzAvTable(1, p) = "AV"
                                                HzAvTable(1, 0) = "AV"
                                            End If
                                        Case Else
                                            If RwMkTable(cn, p) = "HZ" Then
                                                RwMkTable(cn, p) = "AV"
                                                HzAvTable(1, p) = "AV"
                                                HzAvTable(1, 0) = "AV"
                                            End If
                                    End Select
                                Next cn
                            End If
                        End If
                    Next p
                End If
                ResolveAverages(Figs, OvKs, Jdgs)
                TtlEqM = 0
                ' Every judge row counts here, so m ends at Jdgs and non-numeric cells act as
                ' zero. avmk/Jdgs therefore equals the weighted average written.
                For p = 1 To Figs + OvKs
                    m = 0
                    avmk = 0
                    sum = 0
                    For i = 3 To AvCol
                        If IsNumeric(RwMkTable(i, p)) Then
                            mk = RwMkTable(i, p)
                        Else
                            mk = 0
                        End If
                        m = m + 1
                        sum = sum + mk
                        mk = mk * RwMkTable(2, p)
                        avmk = avmk + mk
                    Next i
                    RwMkTable(Jdgs + 3, p) = Format(sum / m, Df2)
                    RwMkTable(Jdgs + 4, p) = Format(avmk / m, Df2)
                    TtlEqM = TtlEqM + (avmk / Jdgs)
                Next p
        End Select
        ' A K3 sheet totals the K of the last Val(RawShtInf(4,0)) figures, for example figures 10
        ' to 12 when Figs is 12 and the count is 3.
        K3figsTtl = 0
        If RawShtInf(0, 11) = "K3" Then
            For p = Figs - Val(RawShtInf(4, 0)) + 1 To Figs
                K3figsTtl = K3figsTtl + Val(RawShtInf(4, p))
            Next p
        End If

    End Sub

    ''' <summary>
    ''' Only columns whose row 1 flag is AV, CA or Blk are processed. Numbers and PZ add their
    ''' value, HZ counts as zero, and other cells are ignored. The mean is cut to its integer plus
    ''' 0, 0.5 or 1 at fraction thresholds 0.25 and 0.75. Example: 8.0, 7.5 and HZ give 15.5/3 =
    ''' 5.17, stored as 5.
    ''' </summary>
    Private Sub ResolveAverages(ByRef Figs As Integer, ByRef OvKs As Integer, ByRef Jdgs As Integer)
        If HzAvTable(1, 0) > "" Then
            Dim n, avmk, avg, hz As Double
            Dim m, cn, i As Integer
            Dim cell As String
            For p As Integer = 1 To Figs + OvKs
                If HzAvTable(1, p) = "AV" Or HzAvTable(1, p) = "CA" Or HzAvTable(1, p) = "Blk" Then
                    n = 0
                    m = 0
                    cn = 0
                    For i = 3 To Jdgs + 2
                        cell = RwMkTable(i, p)
                        If cell = "PZ" Then cell = "0"
                        If IsNumeric(cell) Then
                            m = m + 1
                            n = n + cell
                        ElseIf cell = "HZ" Then
                            m = m + 1
                            cn = cn + 1
                        End If
                    Next i
                    ' Under FPsetting 3, an HZ majority turns the filled cells into HZ. With no
                    ' counted mark they become 0.
                    If cn > m - cn And FPsetting = 3 Then
                        avmk = -1
                    ElseIf m >= 1 Then
                        avg = n / m
                        i = Int(avg)
                        avg = avg - i
                        Select Case avg
                            Case Is >= 0.75
                                hz = 1
                            Case Is >= 0.25
                                hz = 0.5
                            Case Else
                                hz = 0
                        End Select
                        avmk = i + hz
                    Else
                        avmk = 0
                    End If
                    For i = 3 To Jdgs + 2
                        ' Cells already numeric are skipped unless HzAvTable still flags them Blk,
                        ' so a repeated call refills only those.
                        If RwMkTable(i, p) = "AV" Or RwMkTable(i, p) = "CA" Or RwMkTable(i, p) = "Blk" Or HzAvTable(i, p) = "Blk" Then
                            If avmk >= 0 Then
                                RwMkTable(i, p) = Format(avmk, Df2)
                            Else
                                RwMkTable(i, p) = "HZ"
                            End If
                        End If
                    Next i
                End If
            Next p
        End If
    End Sub

End Class
