Option Strict Off
Option Explicit On
Partial Friend Class Frm_ResultsReportPrint
    Inherits System.Windows.Forms.Form
#Region "Textfiles"
    ''' <summary>
    ''' Builds the whole report in TxRes and writes it once with FileTx. Header cells and row cells
    ''' have to be added under the same conditions, or the columns no longer line up.
    ''' </summary>
    Sub MakeTextResultsReport(ByVal filename As String, ByVal Typ As String) ' filename of where to save (was RepPath)
        ' NOTE called with Typ = "R" for Real text result reports
        ' Typ = "X" used when CSV file called by clicking on valid event.
        Xadd = 0 ' Re-set page offset marker, in case this month page has been printed before in this session
        Yadd = 0 ' Re-set page offset marker in case this months page has been printed before in this session
        CJAseq = 0 ' Check whether CJAsequence does need to be read
        Dim ctr As Integer
        Dim Jcount As Integer
        Dim jz As Integer
        Dim pts As Double
        Dim s As String
        Dim HcRnk As String
        Dim RTstr As String = ""
        Dim AnyRow As Boolean = False

        ReportSeqs = "" ' to be structured as (say seqs 10,11 & 12) '101112' 
        VpFail = False
        Vcount = 0
        Dim ml0 As Integer = 6 ' Name Max Length
        Dim ml1 As Integer = 7 ' Aircraft type Max Length
        Dim ml2 As Integer = 8 ' Aircraft registration Max Length
        Dim pln As String ' pilot number as string
        Dim IsJnr, IsRky As Boolean
        IsJnr = False : IsRky = False
        GetReportData()     'CTFtoCTX.ctx to RptData()
        SetupPrintVars()
        GetSeqDtls(ReportNmbr) ' loads global variables SeqMtx, RptSeqInf, ...
        If Calc_Abort Then Exit Sub
        If Calc_PzRaw Then ReportRawPZs()
        If Not OK And Not Calc_Prblm Then MsgMarksMissing() : Exit Sub

        ' PrtMtx columns are pilots 1..lastcol, and column 0 holds the headings. The last row
        ' holds each pilot's level, with "M" in column 0 for multi-level results.
        Dim lastcol As Integer = UBound(PrtMtx, 2)     ' Last column  '=8
        ' Column widths start at 6/7/8 and grow to the longest entry plus one. For example, a
        ' 12-character pilot name gives ml0 = 13.
        For ctr = 1 To lastcol ' Find longest string lengths (3 columns)
            ' The pilot number is the last three characters of row 0, so an id ending in "012"
            ' gives 12.
            RTstr = GetxSomeName("pilot", Val(Microsoft.VisualBasic.Right(Trim(PrtMtx(0, ctr)), 3)))
            If Len(RTstr) + 1 > ml0 Then ml0 = Len(RTstr) + 1
            RTstr = PrtMtx(5, ctr) ' Aircraft type
            If Len(RTstr) + 1 > ml1 Then ml1 = Len(RTstr) + 1
            RTstr = PrtMtx(6, ctr) ' Aircraft registration
            If Len(RTstr) + 1 > ml2 Then ml2 = Len(RTstr) + 1
        Next

        Sqs = GetX(trpt & "seqs")     ' Sequences to report on, or "auto" 
        Dim ReportFilename As String = Combo_Reports.SelectedItem.ToString
        RepNameDef = Trim(Mid(ReportFilename, 9, Len(ReportFilename) - 8))

        Dim TxRes As String = PrefixResRepts & RepNameDef

        OptAdd_ProvOrFinal(TxRes, Sqs) ' Whether Provisional (Unofficial) or Final (Official) in Print

        TxRes = TxRes & vbCrLf & NameEvent & ", " & NameAirfield & ", " & NameDateRange & vbCrLf

        If GetX(trpt + "chktrophy") = "Y" And Trim(NameMainTrophy) > "" Then TxRes = TxRes & NameMainTrophy & vbCrLf

        If GetX(trpt & "chksponsor") = "Y" And Trim(NameSponsors) > "" Then
            TxRes = TxRes & "Sponsored by: " & NameSponsors & vbCrLf
        End If

        RTstr = GetX("seq" & Sqs & "_title") ' added 18/01/2013 for single sequences only
        ' Sqs holds two digits per sequence, so a length of 2 means exactly one sequence.
        If Len(Sqs) = 2 Then ' we have a single sequence
            If PrefixSeqRepts > "" Then
                TxRes = TxRes & PrefixSeqRepts & RTstr
            Else
                TxRes = TxRes & "Single sequence Results: " & RTstr
            End If
        Else
            If PrtMtx(UBound(PrtMtx), 0) = "M" Then
                TxRes = TxRes & "Consolidated multi-level Results"
            Else
                TxRes = TxRes & "Consolidated Results"
            End If
        End If

        HcRnk = GetX(trpt + "hcranking") ' Handicap Ranking? ("H or "E"
        AcType = 0
        If GetX(trpt + "chkactype") = "Y" Then AcType = 1
        AcRegn = 0
        If GetX(trpt + "chkacreg") = "Y" Then AcRegn = 1
        NatShow = 0
        If GetX(trpt + "chknat") = "Y" Then NatShow = 1
        MF_show = 0
        If GetX(trpt + "chkmf") = "Y" Then MF_show = 1
        ctr = 0 ' NO levels, read off full results
        ' ctr is used here as a flag. When it is above 0, a Level column is added both in the
        ' header and in every row.
        If PrtMtx(UBound(PrtMtx), 0) = "M" Then ctr = 1   ' ctr = 0 to show ALL results ("Full Results")
        TxRes = TxRes & vbCrLf & vbCrLf
        TxRes = TxRes + RTS_Nxt(RankOrPlace(), Typ, 5)
        If ctr > 0 Then TxRes = TxRes + RTS_Nxt("Lev", Typ, 4) ' Level (can be "")
        If NatShow > 0 Then TxRes = TxRes + RTS_Nxt("Nat", Typ, 4) ' Nationality
        Select Case JRcolYN
            Case "Y"

                If JnrShow > 0 Or RkyShow > 0 _
                Or JnrRky = "A" Then
                    TxRes = TxRes + RTS_Nxt("J/R", Typ, 4) ' J/R
                End If
            Case Else
                ' And binds tighter than Or, so this reads JnrShow > 0 Or (RkyShow > 0 And JnrRky
                ' <> "A").
                If JnrShow > 0 Or RkyShow > 0 And JnrRky <> "A" Then
                    TxRes = TxRes + RTS_Nxt("J/R", Typ, 4) ' J/R
                    ' Setting JRcolYN to "Y" makes the row loop emit a J/R cell, so the rows match
                    ' the header just written.
                    JRcolYN = "Y" ' Trap for specific J or Rky in J+R comp, to give a column in report
                End If
        End Select

        If MF_show > 0 Then TxRes = TxRes + RTS_Nxt("M/F", Typ, 4) ' Male/Female

        TxRes = TxRes + RTS_Nxt("Pilot", Typ, ml0) ' Pilot
        ' "H/C " is 4 characters wide, which matches the " Y  " / Space(4) cells written per
        ' pilot.
        If HcRnk <> "E" Then TxRes = TxRes & "H/C " 'Handicap (but only if H selected)
        If AcType > 0 Then TxRes = TxRes + RTS_Nxt("A/c type", Typ, ml1) ' H'cap and Aircraft type
        If AcRegn > 0 Then TxRes = TxRes + RTS_Nxt("A/c reg", Typ, ml2) ' H'cap and Aircraft reg
        ' Now do sequences (max of 25) but how many actually
        For jz = 7 To UBound(PrtMtx) - 3
            TxRes = TxRes + RTS_Nxt(Trim(PrtMtx(jz, 0)), Typ, -10) ' Do NOT use Format option for text ...
        Next jz
        TxRes = TxRes + RTS_Nxt("Totals", Typ, -10) ' Totals (Nolonger use the format option from RTS_Next ...
        TxRes = TxRes + (RTS_Nxt("O/all %", Typ, -10) & vbCrLf) ' ... to keep everything tabularised right.

        ' Adding vbCrLf and then cutting 3 characters removes the line break plus the one
        ' character before it. The break is then re-added, so the net effect is one trailing
        ' character removed from the line.
        If Typ = "R" Then   ' remove comma that mauls the DRARATIA View of the CSV file.
            TxRes = Microsoft.VisualBasic.Left(TxRes, Len(TxRes) - 3) & vbCrLf
        End If

        RnkNo = 1
        JR_RowNum = 1 ' starting row of Rky people
        For Jcount = 1 To UBound(PrtMtx, 2) ' for each pilot
            pts = 0
            Sex = ""
            VpShtYN = ""
            PilotsOK = False
            ' Need Total points for all sequences in buffers (or level results)
            ' Copy the results (in report order) into PrtMtx() first
            For jz = 7 To UBound(PrtMtx) - 2
                If IsNumeric(Trim(PrtMtx(jz, Jcount))) Then pts = pts + PrtMtx(jz, Jcount)
            Next jz
            PilotNumber = Val(Microsoft.VisualBasic.Right(Trim(PrtMtx(0, Jcount)), 3))
            ' Pads back to three digits for the settings keys. For example, 12 becomes "012",
            ' giving "pilot012_junior".
            pln = PilotNumber.ToString.PadLeft(3, "0")
            IsJnr = (GetX("pilot" & pln & "_junior") = "Y")
            IsRky = (GetX("pilot" & pln & "_rookie") = "Y")
            Select Case JnrRky
                Case "B" ' "Both" - Jnr and Rky combined
                    If IsJnr Or IsRky Then PilotsOK = True
                Case "J" ' Jnrs only single valued
                    If IsJnr Then PilotsOK = True
                Case "R" ' Rookies
                    If IsRky Then PilotsOK = True
                ' "A" or an empty value lets every pilot through the junior/rookie filter.
                Case "A", "" ' NO and All (select no PilotsOK variable)
                    PilotsOK = True
            End Select
            Dim SexOK As Boolean = True
            Sex = GetX("pilot" & pln & "_sex")
            ' "B" accepts both sexes. Otherwise the pilot's sex must match MF_Both, ignoring case.
            If MF_Both <> "B" Then
                If UCase(MF_Both) <> UCase(Sex) Then SexOK = False
            End If
            ' Filtered pilots produce no row at all.
            If Not SexOK Or Not PilotsOK Then Continue For
            ' Excluded higher-class pilots likewise, before any of their row is written
            If HcRnk = "E" And GetX("pilot" & pln & "_hc1") = "H" Then Continue For
            AnyRow = True
            s = Trim(PrtMtx(1, Jcount))

            If IsNumeric(s) Then
                Dim RankUpd As Boolean = False
                ' A lowercase "m"/"f" renumbers ranks 1, 2, 3… over the pilots actually shown.
                ' RnkNo advances only when a renumbered rank is used.
                If MF_Both = "m" Or MF_Both = "f" Then
                    RTstr = CStr(RnkNo)
                    RankUpd = True
                Else
                    RTstr = s
                End If
                Select Case GetX(trpt & "jrrank")
                    Case "1" ' "Def+Reset" ' M1 Option 1 (29) + REPEATED (as singles) (28) ' rank only (reset) the next pilot (even if out of age band)
                        RTstr = CStr(RnkNo) : RankUpd = True ' Rank column has no entries if BOTH M+F, individual as 1,2,3
                    Case Else
                        If Not RankUpd Then RTstr = s
                End Select
                If RankUpd = True Then
                    RnkNo += 1
                End If
            Else
                ' A non-numeric rank entry is printed as it stands.
                RTstr = s
            End If
            TxRes = TxRes + (RTS_Nxt(RTstr, Typ, -3) + "  ") '-3 to format the report ranking column
            If ctr > 0 Then TxRes = TxRes + RTS_Nxt(Trim(PrtMtx(UBound(PrtMtx), Jcount)), Typ, 4) ' Level (can be "")

            If NatShow > 0 Then TxRes = TxRes & PrtMtx(3, Jcount) & " " ' Nationality
            If JRcolYN = "Y" And (JnrShow > 0 Or RkyShow > 0 _
                    Or JnrRky = "A") Then
                If IsJnr And Not IsRky Then
                    TxRes = TxRes + RTS_Nxt("Jnr", Typ, 5) ' J or
                ElseIf Not IsJnr And IsRky Then
                    TxRes = TxRes + RTS_Nxt("Rky", Typ, 5) ' Rookie
                ElseIf IsJnr And IsRky Then
                    TxRes = TxRes + RTS_Nxt("J+R", Typ, 5) ' both
                Else
                    TxRes = TxRes & Space(7)
                End If
            End If

            If MF_show > 0 Then
                Sex = GetX("pilot" & pln & "_sex")
                TxRes = TxRes & " " & Sex & " " ' Male/Female column.
            End If

            TxRes = TxRes + RTS_Nxt(Trim(PrtMtx(2, Jcount)), Typ, ml0) ' Pilot name
            s = GetX("pilot" & pln & "_hc1")   ' Handicapped?
            If HcRnk = "E" Then
                If s = "H" Then Continue For
            Else
                If s = "H" Then TxRes = TxRes & " Y  " Else TxRes = TxRes & Space(4)
            End If


            If AcType > 0 Then TxRes = TxRes + RTS_Nxt(Trim(PrtMtx(5, Jcount)), Typ, ml1) ' Aircraft Type
            If AcRegn > 0 Then TxRes = TxRes + RTS_Nxt(Trim(PrtMtx(6, Jcount)), Typ, ml2) ' Aircraft Reg.

            For jz = 7 To UBound(PrtMtx) - 3
                ' Each sequence number is a two-character slice of Sqs. With "101112", jz = 7
                ' gives 10 and jz = 9 gives 12.
                SequenceNumber = Val(Mid(Sqs, (jz - 7) * 2 + 1, 2))    ' Sequence number in report

                s = Trim(PrtMtx(jz, Jcount))
                If s > vbNullString Then
                    If IsNumeric(s) Then
                        s = Format(CDbl(s), Df2)
                    ElseIf s.StartsWith("#") Then
                        s = s.Replace("#", "")
                        If IsNumeric(s) Then
                            s = Format(CDbl(s), Df2)
                            s = "[" & s & "]"
                        End If
                    End If
                End If

                ' "Blank" prints as a single space so the cell is still written.
                If s = "Blank" Then s = " " ' in case of blank (out of range) component on PilotMark sheet

                SeqNum = Format(Val(RptSeqInf(jz - 6, 0)), "00") ' Sequence number associated with each report ...
                ' ... for checking for validity marks.

                If s = Df2 Then s = ""
                GetScoreValidity(SequenceNumber, PilotNumber)
                If VpShtYN <> "Y" Then
                    s = s.Insert(0, ChrW(9830))
                    Vcount += 1
                    VpFail = True
                End If

                TxRes = TxRes + RTS_Nxt(s, Typ, -10)

            Next jz

            jz = UBound(PrtMtx) - 2
            ' The total and percentage rows must hold numeric text, because CDbl throws on
            ' anything else.
            s = Format(CDbl(Trim(PrtMtx(jz, Jcount))), Df2)

            ' A zero total prints as an empty cell.
            If CDbl(s) = 0 Then s = ""
            TxRes = TxRes + RTS_Nxt(s, Typ, -10)       ' Totals (was Print #1 until 01/02/2014
            s = Format(CDbl(Trim(PrtMtx(jz + 1, Jcount))), Df3)

            If CDbl(s) = 0 Then s = ""
            ' A zero percentage becomes a single space rather than an empty string.
            If s = "" Then s = " "
            TxRes = TxRes + (RTS_Nxt(s, Typ, -10) & vbCrLf)      ' Overall percentage (3dp) + LF (Carriage return)

            If Typ = "R" Then   ' remove comma that mauls the DRARATIA View of the CSV file.
                TxRes = Microsoft.VisualBasic.Left(TxRes, Len(TxRes) - 3) & vbCrLf
            End If

        Next Jcount

        TxRes = TxRes & vbCrLf

        '2/1/2014 new code: Print Warning that specified Pilots do not have any data to report
        If AnyRow = False Then
            TxRes = TxRes & "No pilots marks are available For this report" & vbCrLf & vbCrLf
        Else ' 3/1/14 peril of char x0d717 added here if vb string is length < 30
            If SF_ThisRpt Then TxRes = TxRes & Sfacts & vbCrLf & vbCrLf
        End If

        If VpFail = True Then TxRes = TxRes & "   " & VpNote & vbCrLf & vbCrLf

        FooterPeeps(ReportNmbr, 0) ' Load any "footer" information

        ' FooterPeeps fills TxStore2(1, 1..7). Only non-blank entries are appended.
        For jz = 1 To 7
            If Trim(TxStore2(1, jz)) > "" Then TxRes = TxRes + TxStore2(1, jz)
        Next
        TxRes = TxRes & vbCrLf & vbCrLf
        CalcType = ""
        FooterType = 2
        ' The footer key is "R" plus the report number padded to 3 digits, so report 5 gives
        ' "R005".
        FooterBuild("R" + CStr(ReportNmbr).PadLeft(3, "0"))
        TxRes = TxRes & FootLine(2) & vbCrLf & FootLine(3)

        FileTx(filename, TxRes)

    End Sub
#End Region
    ''' <summary>
    ''' Writes the OutBlk table to a user-chosen file. Despite the .csv filter, cells are
    ''' tab-separated.
    ''' </summary>
    Private Sub MakeCSVResultsReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputCSV.Click, Menu_CSV.Click, ToolStripMenu_ExcelFile.Click

        CJAseq = 0
        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2)) ' Set appropriate report number for each type
        TableRepData()
        If Calc_Abort Or Calc_Prblm Then Exit Sub ' e.g. provisional event not yet calced
        If Calc_PzRaw Then ReportRawPZs()  ' but still display raw PZs if any on other reports

        Dim AllData As String = ""

        Dim ctr0, ctr As Integer
        Dim RTstr As String
        ' The outer loop runs over the second dimension, so each row of the output is one
        ' OutBlk(·, ctr) column. Every cell, including the last, is followed by TAB.
        For ctr = 0 To UBound(OutBlk, 2)
            For ctr0 = 0 To UBound(OutBlk, 1)
                AllData = AllData & OutBlk(ctr0, ctr) + TAB ' add separators on write-out
            Next
            AllData &= vbCrLf ' Add CRLF to end of each line
        Next

        Dim CsvFiles As New SaveFileDialog
        Dim CsvFileDestn As String
        Dim ipos As Integer
        RTstr = Combo_Reports.SelectedItem.ToString ' next lines copied from [this_file] Print_Report Subroutine
        RepNameDef = Trim(Mid(RTstr, 9, Len(RTstr) - 8))
        If WorkFolder > "" Then
            CsvFiles.InitialDirectory = WorkFolder
        Else
            CsvFiles.InitialDirectory = DirWork
        End If
        CsvFiles.Filter = "Tab Separated Variable (CSV) files (*.csv)|*.csv"
        CsvFiles.FileName = RepNameDef
        CsvFiles.RestoreDirectory = True
        If CsvFiles.ShowDialog() = DialogResult.OK Then
            If CsvFiles.FileName > "" Then
                ' This only shows a message; the save still goes ahead.
                If UCase(CsvFiles.FileName) = UCase(DirWork) & "/ALLOCATED_JUDGES" Then
                    MessageBox.Show(Me, "You haven't set filename!", "Warning!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                CsvFileDestn = CsvFiles.FileName
                ' trap folder for later use
                ipos = LastSlash(CsvFileDestn)
                WorkFolder = Microsoft.VisualBasic.Left(CsvFileDestn, ipos - 1)
                'if the file name exists, then delete it.
                Try
                    ' The old file is deleted first. If the delete fails, for example because the
                    ' file is open elsewhere, a message is shown and nothing is written.
                    If My.Computer.FileSystem.FileExists(CsvFileDestn) Then
                        My.Computer.FileSystem.DeleteFile(CsvFileDestn)
                    End If
                Catch ex As Exception
                    Msg_Text = "Filename already in use ..."
                    Msg_Text &= "¦This file is open in another application and can't be over-written ..."
                    Msg_Text &= "¦Close the application and try again, or repeat this with a different filename."
                    Msg_BtnTxt = "O" ' only OK button on Dialog
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)

                    Exit Sub
                End Try
                'and re-create the file with the new contents.
                FileTx(CsvFileDestn, AllData)
            End If
        Else
            ' Cancelling the dialog leaves the menu items' Enabled state unchanged.
            Return
        End If

        OutputText.Enabled = True
        OutputCSV.Enabled = True
    End Sub
End Class
