Partial Module Module_Functions

    ''' <summary>
    ''' Fills a combo with the results reports of the contest file, one line per reportNNN_title,
    ''' as "RepNN  title" in report-number order, with the report used last (Flags position 39)
    ''' selected, else the first. OK says whether there is any.
    ''' </summary>
    Public Function ReportsComboBuild(ByVal ThisCombo As ComboBox) As Integer
        Dim n As Integer = 0
        ThisCombo.Items.Clear()
        Do While InStr(DraratiaCtx, "<report" & CStr(n + 1).PadLeft(3, "0"c) & "_") > 0
            n += 1
            ThisCombo.Items.Add("Rep" & CStr(n).PadLeft(2, "0"c) & "   " & CStr(GetX("report" & CStr(n).PadLeft(3, "0"c) & "_title")))
        Loop
        GetxFlags()
        Dim Last As Integer = Asc(Mid(Flags & Space(39), 39, 1)) - 32
        If n > 0 Then ThisCombo.SelectedIndex = If(Last >= 1 And Last <= n, Last - 1, 0)
        OK = n > 0
        Return n
    End Function

    ''' <summary>
    ''' Whether report Rtok ("reportNNN_") leaves out the pilot in column n of a final table
    ''' (columns 7 to the fourth last the sequences): a blank sequence when it excludes unmarked
    ''' pilots, a disqualified one ("#Disq.") when it excludes the disqualified.
    ''' </summary>
    Public Function ReportLeavesOut(ByVal Mtx(,) As String, ByVal n As Integer, ByVal Rtok As String) As Boolean
        Return Enumerable.Range(7, UBound(Mtx, 1) - 9).Any(Function(k) (Trim(Mtx(k, n)) = "" And GetX(Rtok & "unmarked") = "E") Or (Trim(Mtx(k, n)) = "#Disq." And GetX(Rtok & "disq") = "E"))
    End Function

    ''' <summary>
    ''' Orders the report lines by number when RadNumber is checked, else by title, keeping the
    ''' selected report.
    ''' </summary>
    Public Function ReportsComboSort(ByVal ThisCombo As ComboBox, ByVal RadNumber As RadioButton) As Boolean
        Dim Sel As Object = ThisCombo.SelectedItem
        Dim Lines As New List(Of String)
        For Each Itm In ThisCombo.Items : Lines.Add(Itm.ToString) : Next
        If RadNumber.Checked Then
            Lines.Sort(Function(a, b) String.CompareOrdinal(Strings.Left(a, 5), Strings.Left(b, 5)))
        Else
            Lines.Sort(Function(a, b) String.Compare(Mid(a, 8), Mid(b, 8), StringComparison.CurrentCultureIgnoreCase))
        End If
        ThisCombo.Items.Clear()
        ThisCombo.Items.AddRange(Lines.ToArray)
        If Sel IsNot Nothing Then ThisCombo.SelectedItem = Sel.ToString
        Return True
    End Function

End Module
