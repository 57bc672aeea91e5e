' Exports the current flying order in two ways: as a tab-separated file whose path the user picks
' in a save dialog, or as a fixed-width text file written to the work folder and opened by the
' machine's own viewer. Both exports first require CheckFoConsecutive to leave OK true, save any
' pending edits, and refresh the report title. They then call BuildFOdata, which fills FO_RptHdr
' and FO_Table; the handlers only read those arrays. The shared OK flag is set by these helpers
' and is checked after each step. A nested comparer orders list view rows by a numeric rank.
Option Explicit On

Partial Public Class Frm_FO_CreateAll
    Inherits Form

#Region "OUTPUTS"



    ''' <summary>
    ''' Builds the whole file as one string in FO_FcstHdr, in this order: a header block, column
    ''' headings, one line per FO_Table column, then footers. Every cell is followed by TAB, so each
    ''' line ends with a tab.
    ''' </summary>
    Private Sub Output_CSV_Click(sender As Object, e As EventArgs) Handles Menu_CSV.Click, OutputCSV.Click, ToolStrip_CSV.Click

        ' CheckFoConsecutive reports through OK, and export stops here when it is false.
        CheckFoConsecutive()
        If OK = False Then
            CantUseIncFoMsg()
            Exit Sub
        End If

        'Save the FO:
        Dim rec, OutputFileName As String
        Dim r2 As Integer
        Dim FO_FcstHdr As String = ""
        Dim Col, Row As Integer
        Dim ContSeq As Boolean = False
        ' Saves unsaved edits first, so the file reflects the stored order.
        If IsUpdated = True Then
            SaveFlyOrder(sender, e)
        End If

        'Check/change report definitions:
        ReviewReportTitle("admin_txtflyorder")
        SetOutputTitleText(Menu_TitleEdit)
        If OK = False Then
            Exit Sub
        End If
        ' ContSeq adds a manoeuvre column. SeqFu always turns it on; SeqMx turns it on only when
        ' some row has non-blank sub-item 9, and one such row enables it for every line.
        If SeqType = SeqFu Then
            ContSeq = True
        ElseIf SeqType = SeqMx Then
            For Row = 0 To LstV_FlyOrd.Items.Count - 1
                If Trim(LstV_FlyOrd.Items(Row).SubItems(9).Text) > "" Then
                    ContSeq = True
                    Exit For
                End If
            Next
        End If


        'Get the table data ... (Temporary measure)
        BuildFOdata()
        ' BuildFOdata also reports failure through OK. In FO_Table the first index is the field
        ' and the second is the entry.
        If OK = False Then
            Exit Sub
        End If

        'Build report header lines:
        FO_FcstHdr = FO_RptHdr(1) & TAB & FO_RptHdr(2) & vbCrLf & vbCrLf
        FO_FcstHdr = FO_FcstHdr & FO_RptHdr(3) & TAB & FO_RptHdr(4) & vbCrLf
        FO_FcstHdr = FO_FcstHdr & FO_RptHdr(5) & TAB & FO_RptHdr(6) & vbCrLf
        FO_FcstHdr = FO_FcstHdr & FO_RptHdr(7) & TAB & FO_RptHdr(8) & vbCrLf
        FO_FcstHdr = FO_FcstHdr & FO_RptHdr(9) & FO_RptHdr(10) & vbCrLf
        FO_FcstHdr = FO_FcstHdr & vbCrLf
        Dim R19 As String = ""
        ' The version label's text is appended only while that label is enabled.
        If Lab_Version.Enabled Then R19 = ", " & Lab_Version.Text
        FO_FcstHdr = FO_FcstHdr & FO_RptHdr(19) & TAB & FO_Table(1, 1) & R19 & vbCrLf
        FO_FcstHdr = FO_FcstHdr & FO_RptHdr(20)
        ' "Seq:" reports show just FO_Table(2, 1). Other reports list row 2 from column 2 onward
        ' and stop at the first empty entry, so any entries after a gap are not shown.
        If RepNameDef.StartsWith("Flying Order - Seq:") Then
            FO_FcstHdr = FO_FcstHdr & TAB & FO_Table(2, 1) & vbCrLf
        Else
            Dim NRefs As Integer = UBound(FO_Table, 2)
            For Col = 2 To NRefs
                rec = FO_Table(2, Col)
                If rec > "" Then
                    FO_FcstHdr = FO_FcstHdr & TAB & rec
                Else
                    Exit For
                End If
            Next
            FO_FcstHdr = FO_FcstHdr & vbCrLf
        End If
        FO_FcstHdr = FO_FcstHdr & vbCrLf
        'Build col hdrs:
        For r2 = 11 To 13
            ' Heading 12 is left out for "Seq:" reports, matching data field 6 in the data loop
            ' below.
            If r2 = 12 And RepNameDef.StartsWith("Flying Order - Seq:") Then
                Continue For
            Else
                FO_FcstHdr = FO_FcstHdr & FO_RptHdr(r2) & TAB
            End If
        Next
        ' Heading 21 sits between headings 13 and 14 only when ContSeq is true. This matches the
        ' data loop, which writes field 13 just before field 8.
        If ContSeq = True Then
            FO_FcstHdr = FO_FcstHdr & FO_RptHdr(21) & TAB
        End If
        For r2 = 14 To 18
            FO_FcstHdr = FO_FcstHdr & FO_RptHdr(r2) & TAB
        Next
        FO_FcstHdr = FO_FcstHdr & vbCrLf

        'Data rows: 
        Dim Ncol As Integer = UBound(FO_Table, 2)
        ' Each FO_Table column becomes one line. When field 3 equals a group heading constant,
        ' that text is first written on its own line.
        For Col = 1 To Ncol
            rec = FO_Table(3, Col)
            If rec = GrpHdr1 Or rec = GrpHdr2 Or rec = GrpHdr3 Then
                FO_FcstHdr = FO_FcstHdr & rec & vbCrLf  'Group hdr row, one entry only ...
            End If
            ' Fields 4 to 12 are written in order. Field 5 is always skipped, and field 6 is also
            ' skipped for "Seq:" reports, so cells line up with the headings. Example: a non-Seq
            ' row with ContSeq writes fields 4,6,7,13,8,9,10,11,12, which is nine cells under
            ' headings 11,12,13,21,14–18.
            For r2 = 4 To 12
                If RepNameDef.StartsWith("Flying Order - Seq:") Then
                    If r2 = 5 Or r2 = 6 Then
                        Continue For
                    Else
                        If r2 = 8 And ContSeq = True Then
                            FO_FcstHdr = FO_FcstHdr & FO_Table(13, Col) & TAB    'manoeuvre fm col 13 (blank if NO seq column)
                            FO_FcstHdr = FO_FcstHdr & FO_Table(r2, Col) & TAB 'blank if NO seq column
                        Else
                            FO_FcstHdr = FO_FcstHdr & FO_Table(r2, Col) & TAB
                        End If
                    End If
                Else
                    If r2 = 5 Then
                        Continue For ' don't show the RefNo (for redistribution)
                    Else
                        If r2 = 8 And ContSeq = True Then
                            FO_FcstHdr = FO_FcstHdr & FO_Table(13, Col) & TAB 'manoeuvre fm col 13 (blank if NO seq column)
                            FO_FcstHdr = FO_FcstHdr & FO_Table(r2, Col) & TAB 'blank if NO seq column
                        Else
                            FO_FcstHdr = FO_FcstHdr & FO_Table(r2, Col) & TAB
                        End If
                    End If
                End If
            Next r2
            FO_FcstHdr = FO_FcstHdr & vbCrLf
        Next Col
        FO_FcstHdr = FO_FcstHdr & vbCrLf


        'Do footers:
        CalcType = ""
        FooterType = 2  'Option for 'one sheet, landscape'
        FooterBuild("")
        FO_FcstHdr = FO_FcstHdr & FootLine(2)
        FO_FcstHdr = FO_FcstHdr & vbCrLf
        FO_FcstHdr = FO_FcstHdr & FootLine(3) & vbCrLf

        'Write to file:
        Dim RepNameSave As String = RepNameUsr
        ' The report name is cleaned on a separate copy, which is used only as the suggested file
        ' name.
        FixBadChrs(RepNameSave, False, True, False)
        Dim Save_File As New SaveFileDialog
        ' The dialog opens in the folder used last, or in DirWork if none has been used yet.
        If WorkFolder > "" Then
            Save_File.InitialDirectory = WorkFolder
        Else
            Save_File.InitialDirectory = DirWork
        End If

        Save_File.Filter = "Tab Separated Variable (CSV) files (*.csv)|*.csv"
        Save_File.FileName = RepNameSave
        Save_File.RestoreDirectory = False

        Dim Result As DialogResult = Save_File.ShowDialog()
        If Result = Windows.Forms.DialogResult.OK Then
            If Save_File.FileName > "" Then
                OutputFileName = Save_File.FileName
                ' Remembers the chosen folder for the next export. The slash position minus one
                ' drops the slash, e.g. "C:\a\b.csv" gives slash 5 and folder "C:\a".
                Dim slash As Integer = LastSlash(OutputFileName)
                WorkFolder = Strings.Left(OutputFileName, slash - 1)
                ' Any existing file is deleted first. If deletion throws, for example because
                ' another program has the file open, the user is told and nothing is written.
                Try
                    If My.Computer.FileSystem.FileExists(OutputFileName) Then
                        My.Computer.FileSystem.DeleteFile(OutputFileName)
                    End If
                Catch ex As Exception
                    Msg_Text = "Filename already in use ..."
                    Msg_Text = Msg_Text & "¦This file is open in another application and can't be over-written ..."
                    Msg_Text = Msg_Text & "¦Close the application and try again, or repeat this with a different filename."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "I"
                    Msg_Type = "I"
                    ShowMessage(Me)
                    Exit Sub
                End Try
                FileTx(OutputFileName, FO_FcstHdr)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes fixed-width text to "Flying Order &lt;name&gt;.txt" in DirWork with no dialog. The
    ''' name comes from FO_Table(1, 1).
    ''' </summary>
    Private Sub Menu_TextFile_Click(sender As Object, e As EventArgs) _
                                Handles Menu_TextFile.Click, OutputTextFile.Click

        CheckFoConsecutive()
        If OK = False Then
            CantUseIncFoMsg()
            Exit Sub
        End If

        'Also update DB ... to allow consistency between screen & output:
        If IsUpdated = True Then
            SaveFlyOrder(sender, e)
        End If

        'Check/change report definitions:
        ReviewReportTitle("admin_txtflyorder")
        SetOutputTitleText(Menu_TitleEdit)
        If OK = False Then
            Exit Sub
        End If

        Dim contName, i, Rec As String, pos As Integer
        BuildFOdata()
        ' Also stops when FordProb is set, because the table may be empty.
        If OK = False Or FordProb = True Then
            Exit Sub 'System.NullReferenceException occurs if prev screen load yields an empty screen!
        End If


        ' Get_FOversionNumber sets FOverNo; the version line appears only when that number is
        ' positive.
        Get_FOversionNumber()

        Rec = ""
        Rec = Rec & "Event: " & FO_RptHdr(2) & vbCrLf
        Rec = Rec & "Club: " & FO_RptHdr(4) & vbCrLf
        Rec = Rec & "Dates: " & FO_RptHdr(6) & vbCrLf
        Rec = Rec & "CD: " & FO_RptHdr(8) & ", " & "CJ: " & FO_RptHdr(10) & vbCrLf
        Rec = Rec & FO_Table(1, 1) & ", " & FO_Table(2, 1) & vbCrLf
        Rec = Rec & vbCrLf
        If FOverNo > 0 Then Rec = Rec & "F/O version #" & FOverNo & vbCrLf

        ' Headings are written in the order 11,13,14,15,16,12,18, not in numeric order. PadRight
        ' and PadLeft never truncate, so a longer value pushes the later columns to the right.
        Rec = Rec & FO_RptHdr(11).PadRight(5) & FO_RptHdr(13).PadRight(30) & FO_RptHdr(14).PadRight(9) & FO_RptHdr(15).PadRight(15) & FO_RptHdr(16).PadRight(10) & FO_RptHdr(12).PadRight(11) & FO_RptHdr(18) & vbCrLf
        For pos = 1 To UBound(FO_Table, 2)
            ' Field 4 is padded on the left to width 2 and followed by three spaces, giving the
            ' five characters of heading 11.
            Rec = Rec & FO_Table(4, pos).PadLeft(2) & "   " & FO_Table(7, pos).PadRight(32) & FO_Table(8, pos).PadRight(7) & FO_Table(9, pos).PadRight(15) & FO_Table(10, pos).PadRight(13) & FO_Table(11, pos).PadRight(9) & FO_Table(12, pos).PadRight(5) & FO_Table(13, pos).PadRight(3) & vbCrLf
        Next
        Rec = Rec & vbCrLf & "Display this text in a monotype font, e.g. Courier or Consolas, to ensure correct column alignments." & vbCrLf

        ' The original name is kept in i so the code can later tell whether FixBadChrs changed it.
        contName = FO_Table(1, 1)
        i = contName
        FixBadChrs(contName, False, True, True)
        ' A file that cannot be deleted ends the export before anything is written.
        Try
            If My.Computer.FileSystem.FileExists(DirWork & "/" & "Flying Order " & contName & ".txt") Then
                My.Computer.FileSystem.DeleteFile(DirWork & "/" & "Flying Order " & contName & ".txt")
            End If
        Catch ex As Exception
            Msg_Text = "File problem ..."
            Msg_Text = Msg_Text & "¦Can't delete the existing '" & contName & "' - it may  be open"
            Msg_Text = Msg_Text & "¦in another application. Please resolve the problem and try again."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Me)
            Exit Sub
        End Try

        System.IO.File.WriteAllText(DirWork & "/" & "Flying Order " & contName & ".txt", Rec)

        ' The file is already written; the machine's own opener shows it, and a failure to open
        ' the viewer is ignored.
        OpenWithHost(DirWork & "/" & "Flying Order " & contName & ".txt")

        ' The user is told only when cleaning actually altered the name.
        If contName <> i Then
            Msg_Text = "Ooops ...¦"
            Msg_Text = Msg_Text & "¦Note that the filename has been adjusted to avoid the presence"
            Msg_Text = Msg_Text & "¦of some unacceptable Windows file-system characters."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
        End If

    End Sub

#End Region


#Region "UTILITIES"

    ''' <summary>
    ''' Ranks each list view item from sub-item LV_SortField: white rows get 0, other text gets its
    ''' Val value, "-" or "Cut" gets 998, and gray rows get 999. Example: rows "3", a white break,
    ''' "Cut" and a gray row sort as 0, 3, 998, 999. Non-numeric text gets Val 0 and ties with
    ''' breaks.
    ''' </summary>
    Public Class FlyOrderSort
        Implements IComparer
        Public Function Compare(ByVal x As Object, _
                       ByVal y As Object) As Integer Implements IComparer.Compare
            Dim ListItem1, ListItem2 As ListViewItem
            ListItem1 = CType(x, ListViewItem)
            ListItem2 = CType(y, ListViewItem)
            Dim Num1, Num2 As Integer
            Dim Text1, Text2 As String

            Text1 = Trim(ListItem1.SubItems(LV_SortField).Text)
            ' Colour is tested before text, so a gray row sorts last whatever its text says.
            If ListItem1.ForeColor = Color.Gray Then     'An SD
                Num1 = 999
            ElseIf ListItem1.ForeColor = Color.White Then  'An added BREAK ...
                Num1 = 0
            ElseIf Text1 <> "-" And Text1 <> "Cut" Then  'A manoeuvre ...
                Num1 = Val(Text1)
            Else
                Num1 = 998
            End If
            Text2 = Trim(ListItem2.SubItems(LV_SortField).Text)
            If ListItem2.ForeColor = Color.Gray Then     'An SD
                Num2 = 999
            ElseIf ListItem2.ForeColor = Color.White Then  'An added BREAK ...
                Num2 = 0
            ElseIf Text2 <> "-" And Text2 <> "Cut" Then  'A manoeuvre ...
                Num2 = Val(Text2)
            Else
                Num2 = 998
            End If

            ' Returns only the sign of the comparison, and equal ranks give 0.
            If Num1 > Num2 Then
                Return 1
            ElseIf Num1 < Num2 Then
                Return -1
            Else
                Return 0
            End If
        End Function
    End Class

#End Region

End Class
