Partial Public Class Frm_ProcMarkSheets
    Inherits System.Windows.Forms.Form

    Sub FPsheetMarkHandler(ByRef str As String, ByVal m As Integer, ByVal CJcol As Integer, ByRef BoxMiss As Integer, ByRef Pline As Integer, ByRef JdgAvs(,) As Double, ByRef FigAvs(,) As Double)

        ' Formats a series of mark-sheet entries for one Judge x one Pilot
        '
        ' Pass param       Size               Type   Description
        ' in/out:  str     xx                 String Judge's sheet entry (in) Formatted (out)
        ' in:      m        -                  Int    Judge in marking-Seq in which selected Pilot appears in
        ' in:      CJcol    -                  Int    Column containing the HZ entry on Judge's Response Sheet
        ' out:     BoxMiss  -                  Int    10 if Lo/Hi/6R mark code, 0 otherwise
        ' Out:     Pline     -                 Int    Action flag on PilotLine event
        ' in/out:  JdgAvs  (0 To JdgClpInd,0) Dbl    Sum of (non zero) judges' marks
        '                (0 To JdgClpInd,1) Dbl    Count of judges marks (non zero)
        ' in/out:  FigAvs     (0 To Ln,0 To 1) Dbl Sum of judges' marks / No. of marks in each flight

        ' Calculates JdgAvs     - Avgs needed for Jdg scaling and Jdg_Av reporting
        '            FigAvs     - Avgs needed for fig_Av reporting
        ' ---------------------------------------------------------------------------
        ' Marks non-numeric value codes:
        ' "HZ"  - for a  Hold Zero
        ' "SZ"  - for a Sneaky Zero
        ' "PZ"  - for a Procedure Zero
        ' "OK"  - for zero mark about what should be done
        ' "CHZ" - for an incorrect Hold Zero
        ' "AV"  - for a Judging average mark for the flight
        ' ML    - for a mark-based selected OAKs flight Low limit
        ' MH    - for a mark-based selected OAKs flight High limit

        If IsNumeric(str) Or str = "HZ" Or str = "SZ" Or str = "PZ" Or str = "0" & Dc & "0" Or str = "" Then
            ' A blank or HZ in column CJcol returns without touching either average.
            If str = "" And m = CJcol Then      ' Zero mark 'should be':HZ
                str = "OK"                      ' Don't diff-calc for it
                Pline = 1
            ElseIf str = "HZ" And m = CJcol Then
                str = "CHZ"
                Pline = 2
            Else
                If str <> "HZ" And str <> "SZ" And str <> "PZ" And str <> "" Then
                    ' Sums take the value after Format with Df1, so any rounding in the display
                    ' format is carried into the averages.
                    str = Format(CDbl(str), Df1)        ' Mark display format
                    JdgAvs(m, 0) += CDbl(str)
                    JdgAvs(m, 1) += 1
                    FigAvs(Ln, 0) += CDbl(str)
                    FigAvs(Ln, 1) += 1
                    ' The zero is already in the sum and count before it is relabelled SZ.
                    If Not PZ Then If CDbl(str) = 0 Then str = "SZ"
                Else
                    ' HZ, SZ and PZ add to the counts but not the sums, so they lower the averages
                    ' as zeros. A blank outside CJcol is not counted at all.
                    If str <> "" Then
                        JdgAvs(m, 1) += 1
                        FigAvs(Ln, 1) += 1
                    End If
                End If
                Pline = 3
            End If
        Else                                            ' Perform string tests ...
            ' Reset first so only the ML, MH and M6 branches return 10.
            BoxMiss = 0
            If str.StartsWith("SZ>") Then
                str = "SZ"
                JdgAvs(m, 1) += 1
                FigAvs(Ln, 1) += 1
            ElseIf str.StartsWith("PZ>") Then
                str = "PZ"
                JdgAvs(m, 1) += 1
                FigAvs(Ln, 1) += 1
            ElseIf Strings.Left(str, 3) = "AVG" Or Strings.Left(str, 3) = "AV>" Then
                ' AV entries are neither summed nor counted.
                str = "AV"
            ElseIf Not str.StartsWith("M6") And Strings.Right(str, 3) = ">HZ" Then      '>HZ substitution marks
                str = Strings.Left(str, Len(str) - 3)
                str = Format(CDbl(str), Df1)
                JdgAvs(m, 0) += CDbl(str)
                JdgAvs(m, 1) += 1
                FigAvs(Ln, 0) += CDbl(str)
                FigAvs(Ln, 1) += 1
            ElseIf str = "HZ>FV" Then ' substitution marks
                str = "HZ"
                JdgAvs(m, 1) += 1
                FigAvs(Ln, 1) += 1
            ElseIf Strings.Left(str, 2) = "ML" Then
                ' Strip of 'ML' code part, & insert decimal mark if necessary, then
                ' Build the returned string value with a Low code for the analysis code set.
                str = Strings.Right(str, Len(str) - 2)
                BoxMiss = 10
                ' For example, "ML7" becomes "7" & Dc & "0" and returns as "Lo 7" & Dc & "0". SZ
                ' and PZ keep their text and are counted but not summed.
                If InStr(str, Dc) = 0 And str <> "SZ" And str <> "PZ" Then str += Dc & "0"
                If str <> "SZ" And str <> "PZ" Then
                    JdgAvs(m, 0) += CDbl(str)
                    FigAvs(Ln, 0) += CDbl(str)
                End If
                JdgAvs(m, 1) += 1
                FigAvs(Ln, 1) += 1
                str = "Lo " & str
            ElseIf Strings.Left(str, 2) = "MH" Then

                ' Strip of 'MH' code part, & insert decimal mark if necessary, then
                ' Build the returned string value with a Hi code for the analysis code set.

                str = Strings.Right(str, Len(str) - 2)
                BoxMiss = 10
                ' There is no SZ or PZ case here, so the remainder must be numeric for CDbl.
                If InStr(str, Dc) = 0 Then str += Dc & "0"

                JdgAvs(m, 0) += CDbl(str)
                JdgAvs(m, 1) += 1
                FigAvs(Ln, 0) += CDbl(str)
                FigAvs(Ln, 1) += 1
                str = "Hi " & str
            ElseIf Strings.Left(str, 2) = "M6" Then
                ' Strip off the 'M6' code, derive mark into the figure value codes
                str = Strings.Right(str, Len(str) - 2)
                BoxMiss = 10
                If str = "HZ>FV" Then
                    str = "HZ"
                ElseIf str = "AVGE" Then
                    str = "AV"
                ElseIf InStr(str, Dc) = 0 _
                    And str <> "SZ" And str <> "PZ" _
                    And str <> "HZ" Then
                    ' For example, "8>HZ" becomes "8" & Dc & "0". A remainder that already holds
                    ' Dc only loses the ">HZ" suffix at the next test.
                    If str.EndsWith(">HZ") Then str = Strings.Left(str, Len(str) - 3)
                    If IsNumeric(str) Then str &= Dc & "0"
                ElseIf str.EndsWith(">HZ") Then
                    str = Strings.Left(str, Len(str) - 3)
                End If

                If str <> "SZ" And str <> "PZ" And str <> "HZ" And str <> "AV" Then
                    JdgAvs(m, 0) += CDbl(str)
                    FigAvs(Ln, 0) += CDbl(str)
                End If
                ' AV is the only M6 code left out of the counts.
                If str <> "AV" Then
                    JdgAvs(m, 1) += 1
                    FigAvs(Ln, 1) += 1
                End If
                str = "6R " & str
            End If
            ' The third character of Flags picks the Pline action for coded marks.
            If Mid(Flags, 3, 1) = "B" Then
                Pline = 4
            Else
                Pline = 5
            End If
        End If

    End Sub
    Sub MakePilotProcSheet(ByVal MarkedP As Integer)

        ' Rebuild a Pilot's Marks into P_DataFP (for sending to the printer)
        ' -----------------------------------------------------------------------------
        ' Pass parameter  Type   Description
        ' in       MarkedP  Int    Copy value of Marked-Pilot index
        '                          Moves on to the next selected Pilot if no figures found
        ' neither  PilotNo  Int    Pilot No. to be selected for display
        ' out      MarksOK  Bool   Indicates suitable marks were found
        ' -----------------------------------------------------------------------------
        ' Called by Output_Print_Click     Calls: none

        ' In sorted version P_DataFP the OAKs always appear at the end of P-data
        ' -----------------------------------------------------------------------------

        ' Uses: this sub re-sets these variables in this module: Figs & OaKs

        Dim e, m, n, o, p, s, x As Integer
        Dim AV, BB, dd As String
        Dim DataNos(,) As String
SER:
        PilotNo = PSelected(MarkedP)
        p = UBound(Tab1Dat, 1)
        Figs = 0
        OaKs = 0

        ' 'Find out how many figures / OaKs were judged for the pilot -----
        BB = Tab3Dat(0, 1)
        If BB = "" Then         ' Raw marks entry is not complete
            Msg_Text = "Marks entry errors ..."
            Msg_Text &= "¦Can't continue - there are blanks in"
            Msg_Text &= "¦one or more Pilots raw marks!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Me)
            MarksOK = False
            Exit Sub
        End If
        ' e is taken from the first key only, so every key must have its last "_" at the same
        ' position. The figure number is the two characters just before that "_", the scoreline
        ' code is the three characters from e - 6, and the pilot number is the last three
        ' characters.
        e = InStrRev(BB, "_", Len(BB))      ' Find "_" in BB
        For o = 1 To UBound(Tab3Dat, 2)
            If Val(Strings.Right(Tab3Dat(0, o), 3)) = PilotNo Then
                x = Val(Mid(Tab3Dat(0, o), e - 2, 2))
                ' Numbers up to 20 are ordinary figures and numbers above 20 are OAKs. Figs and
                ' OaKs hold the highest number seen, not a count.
                If x > Figs And x <= 20 Then
                    Figs = x
                ElseIf x > 20 And x > OaKs Then
                    OaKs = x
                End If
            End If
        Next o
        ' -------------------------------------------------------------------------------
        If Figs = 0 Then
            ' MarkedP is ByVal here, so this skip and the final increment change only the local
            ' copy, not the form's field.
            MarkedP += 1            ' Move on to the next selected Pilot
            If MarkedP > Pcnt Then
                MarksOK = False
                Exit Sub
            End If
            ' Retries with the next selected pilot until one with figures is found or the list
            ' runs out.
            GoTo SER
        End If
        ' For example, a highest OAK number of 23 gives OaKs = 3.
        If OaKs > 0 Then OaKs -= 20

        ' Two columns per figure plus column 0. For example, Figs 10 and OaKs 2 give columns 0 to
        ' 25, with pairs starting at 1, 3, ... 23. Rows run to p + 4, but marks fill only rows 2
        ' to p + 1.
        ReDim P_Data(p + 4, (2 * (Figs + OaKs)) + 1)
        ' -------------------------------------------------------------------------------
        ' Fill P_Data Array : pos 0 = "flight No. & type", pos1 = "scoreline code",
        ' pos 2 = pilot SelCode2 used for tests
        ' pos 3 = avg mark, pos 4 = '>hz' modified to 6R , pos, rpt
        ' -------------------------------------------------------------------------------
        s = 1
        ' Build P_Data from the Pilot's figure marks found in Tab2Data
        For o = 1 To UBound(Tab2Dat, 2)

            If Val(Strings.Right(Tab2Dat(0, o), 3)) = PilotNo Then
                P_Data(0, s) = Val(Mid(Tab2Dat(0, o), e - 2, 2))
                P_Data(0, s + 1) = P_Data(0, s)
                P_Data(1, s) = Val(Mid(Tab2Dat(0, o), e - 6, 3))
                AV = Tab2Dat(CJcol, o)  ' identify judge's AV figure
                For m = 1 To p          ' each sub field in Data Sheet Pilot/figure
                    BB = Tab2Dat(m, o)  ' Copy of Sub-field at o & m
                    ' A zero mark is shown as SZ unless PZ is set, matching the relabelling in
                    ' FPsheetMarkHandler.
                    If Not PZ And BB = "0" & Dc & "0" Then BB = "SZ"
                    P_Data(m + 1, s) = Format_ComDec(BB, 1)
                    ' When the judge's AV entry is HZ, every partner entry for the figure is "0"
                    ' instead of its Tab4Dat value.
                    If AV = "HZ" Then
                        P_Data(m + 1, s + 1) = "0"
                    Else
                        P_Data(m + 1, s + 1) = Tab4Dat(m, o)        ' All other cases
                    End If
                    ' The MH, ML and M6 prefixes are decoded by FPsheetMarkHandler into the Hi, Lo
                    ' and 6R codes. MS:PZ also gets ML, which is why the ML branch there accepts
                    ' SZ and PZ.
                    If Tab3Dat(m, o) = "MS:HI" Then          ' Convert to format for P_Data
                        P_Data(m + 1, s) = "MH" & P_Data(m + 1, s)
                    ElseIf Tab3Dat(m, o) = "MS:LO" Then
                        P_Data(m + 1, s) = "ML" & P_Data(m + 1, s)
                    ElseIf Tab3Dat(m, o) = "MS:PZ" Then
                        P_Data(m + 1, s) = "ML" & P_Data(m + 1, s)
                    ElseIf Tab3Dat(m, o) = "MS:60" Then
                        dd = P_Data(m + 1, s)
                        P_Data(m + 1, s) = "M6" & P_Data(m + 1, s)
                    End If
                Next m
                s += 2
            End If
        Next o

        'Sort the datasets into flt No. order  (sort only 1st column that stays constant)
        ReDim DataNos(1, UBound(P_Data, 2))
        ' ----------------------------------------------------------------------------
        ' Copy original P_Data(0,m) flight nos, into temporary array
        For o = 1 To UBound(DataNos, 2)
            DataNos(0, o) = o                   ' 1st pass temp holds Index pairs with fig no.
            DataNos(1, o) = P_Data(0, o)        ' in this col
        Next o

        ' for each fig nos. in the array which is not last  in the array ...
        Do
            ' OK is the same flag Output_Print_Click tests before printing. This loop always ends
            ' with it True.
            OK = True
            o = 1
            Do
                ' test if each flt no. > next row & if so swap indexes with ...
                If Val(DataNos(1, o)) > Val(DataNos(1, o + 2)) Then
                    x = DataNos(0, o)           ' Use the reversed sort tests for swap
                    DataNos(0, o) = DataNos(0, o + 2)             ' to pass through correct
                    DataNos(0, o + 2) = x       ' no. of times for an unsorted list
                    x = DataNos(1, o)
                    DataNos(1, o) = DataNos(1, o + 2)
                    DataNos(1, o + 2) = x
                    ' .. the flight No. & Ind No. next to it
                    x = DataNos(0, o + 1)
                    DataNos(0, o + 1) = DataNos(0, o + 3)
                    DataNos(0, o + 3) = x
                    x = DataNos(1, o + 1)
                    DataNos(1, o + 1) = DataNos(1, o + 3)
                    DataNos(1, o + 3) = x
                    OK = False                 'Flags that a sort swap has been made
                End If
                o += 2
            Loop While o < UBound(DataNos, 2) - 3
        Loop Until OK = True
        ' ----------------------------------------------------------------------------
        'Based on the sorted order given in the DataNos array, put the datasets
        '   into the position stated in array index numbers in the sorted datasets
        ReDim PdataFP(UBound(P_Data, 1), UBound(P_Data, 2))
        m = UBound(P_Data, 2)
        ' The For limit is read only once, so reusing m for the row bound on the next line does
        ' not change how many columns are copied.
        For o = 0 To m
            m = UBound(P_Data, 1)
            For n = 0 To m
                PdataFP(n, o) = P_Data(n, DataNos(0, o))
            Next n
        Next o
        MarksOK = True
        '  increment the number of Marked Pilots
        MarkedP += 1

    End Sub

    Private Sub BuildReportData()
        ' starts the sub that builds the mark result/scores
        ' -----------------------------------------------------------------------------
        ' Copies calc-control parameters, field names & titles, and
        ' directs FPS processing through the results calculation form
        ' -----------------------------------------------------------------------------
        ' Called by: Output_Print_Click     Calls: none

        If UsePrev Then Exit Sub
        ReportType = "FPP"
        WebSheets = False
        ReportNmbr = Nothing

        Dim SK As String

        'And ID name for the result (in TxStore1)
        ReportSeqs = Mid(ComboSeq.SelectedItem.ToString, 4, 2)
        Dim SeqNo As Integer = Val(ReportSeqs)
        SK = "seq" & CStr(SeqNo).PadLeft(2, "0"c) & "_"      ' Seq Key

        ReDim TxStore1(4, 1)
        TxStore1(0, 1) = CStr(SeqNo).PadLeft(2, "0"c)
        TxStore1(1, 1) = GetX(SK & "level")         ' Compe Level
        TxStore1(2, 1) = GetX(SK & "k123")          ' Nat
        TxStore1(3, 1) = GetX(SK & "title")         ' Seq title (Hdg2)

        Calc_FpKer = False

        ' Start the figure's mark result
        Xcalc = Me.Left + 150
        Ycalc = Me.Top + 390
        Frm_ResultsCalculate.ShowDialog()
    End Sub
    Private Sub GetSelectedPilots()

        ' Obtains a list of the Pilots selctedin the marks list box
        '
        ' Pass parameter   Size           Type     Description
        ' none - from form control.
        ' out:      Pcnt               -   Int    No. of selected Pilots
        '           PSelected     0 to Cnt   Int    Selected Pilot Nos. (1 to Pcnt)

        ' Called by: Output_Print_Click, Callz: none ( 'LstV_PMark.checkedItems' is used)
        ' Results in values used here: "Pcnt" & "PSelected"

        Dim ChkBxTicked, Counter, i As Integer
        Dim ListBoxAllItems As ListView.ListViewItemCollection = LstV_Pmark.Items
        Dim ListBoxCheckedItems As ListView.CheckedListViewItemCollection = LstV_Pmark.CheckedItems

        Counter = LstV_Pmark.Items.Count
        ReDim PSelected(Counter)
        Pcnt = 0
        ChkBxTicked = LstV_Pmark.CheckedItems.Count

        ' With nothing ticked, Pcnt stays 0 and PSelected holds only empty entries.
        If ChkBxTicked = 0 Then Exit Sub          ' No pilots selected for printing

        ' Fill the PSelections array with selected pilot numbers
        For i = 0 To LstV_Pmark.Items.Count - 1
            ' Checked items drawn in DarkRed are skipped, so Pcnt can be less than the checked
            ' count. The pilot number is the first three characters of the item text, and
            ' PSelected is filled from index 1.
            If LstV_Pmark.Items.Item(i).Checked And (LstV_Pmark.Items.Item(i).ForeColor <> Color.DarkRed) Then
                PSelected(Pcnt + 1) = Val(Microsoft.VisualBasic.Left(LstV_Pmark.Items.Item(i).Text, 3))
                Pcnt += 1
            End If
        Next i

    End Sub
    Private Sub LockQuery(ByRef MsgRslt As String)

        ' Format the lock - unlock message response for printing the isndividual judges sheets
        ' -----------------------------------------------------------------------------
        ' Pass parameter  Type    Description
        ' out:     MsgRslt    Type    YES deemed FINAL, NO given iNTERIM msg text
        '                             CANCEL do nothing
        '          .. plus results in ShowMssage calcs
        ' --------------------------------------------------------------------------
        '  Called by: Output_Print_Click   calls: ShowMessage

        Msg_Text = "Are all of the flights in this Sequence completed?"
        Msg_Text &= "¦This process will produce interim Pilots FPS Check-Sheets because it is Unlocked,"
        Msg_Text &= "¦the message printed on each score-sheet will be:¦"
        Msg_Text &= "¦" & Space(7) & Invts & "This sequence is not yet completed: FPS analysis and scores may change!" & Invts & "¦"
        Msg_Text &= "¦If all of the flights in the sequence have been completed then it should be Locked,"
        Msg_Text &= "¦and the message printed on the score-sheet will change to:¦"
        Msg_Text &= "¦" & Space(7) & Invts & "This sequence has been completed and locked: FPS sequence scores"
        Msg_Text &= "¦" & Space(9) & "here are FINAL." & "¦"
        Msg_Text &= "¦Do you want the sequence to be Locked before these FPS score-sheets are"
        Msg_Text &= "¦calculated and printed?"
        Msg_BtnTxt = "Yes - Lock the sequence¦No - leave the sequence Unlocked¦Cancel"
        Msg_BtnDlg = "YNC"
        Msg_Type = "I"

        MsgRslt = ShowMessage(Me)

    End Sub

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) _
              Handles Output_Print.Click, Menu_Print.Click, ToolStrip_Print.Click,
                      Output_PrintDialog.Click,
                      Menu_PrintDialog.Click,
                      ToolStrip_PrintDialog.Click

        ' Performs the validity checks and initiates the marking FPP processing
        ' and printing of Pilots marks sheets
        ' --------------------------------------------------------------------------
        ' Returns:  Pilot sheets printed
        ' --------------------------------------------------------------------------
        Dim MsgRslt As String = ""

        CountMarkedPilots()
        If MarkedPilots = 0 Then NoMarksEntered() : Exit Sub
        GetSelectedPilots()
        PageCount = Pcnt

        ' Query lock & call to lock if "Yes" selected
        If Slock <> "Y" Then
            LockQuery(MsgRslt)
            If MsgRslt = "Y" Then                       ' E&P & change text label color
                FlipSequenceLock()
                SetLockImage(Pbx_Lock)
                Lab_SeqCompleted.Text = TxtFinshd
            ElseIf MsgRslt = "C" Then
                Lab_SeqCompleted.Text = TxtNotFin
                Exit Sub
            End If
        End If

        PilotNumber = PSelected(1)
        PageCount = Pcnt

        MarksOK = True
        BuildReportData()
        ' Check if user aborted return OR an inconsistency detected in flight scores/results
        If Calc_Abort Or Calc_Prblm Then Exit Sub

        ' Must run before MakePilotProcSheet, which reads the judge's AV entry from Tab2Dat(CJcol,
        ' o).
        Get_CJcol()                                             ' Get the AV col for the title
        MarkedP = 1                                             ' 1st marks index starts = 1
        MakePilotProcSheet(MarkedP)
        If Not MarksOK Then Exit Sub

        ' RawShtInf(0, 0) is also the judge count Get_CJcol loops over. Fewer than 10 prints in
        ' portrait.
        If RawShtInf(0, 0) < 10 Then
            SetPortrait(PrintDocument1)
            OK = True
        Else
            SetLandscape(PrintDocument1)
        End If

        ' The test is case-sensitive: only senders whose text contains lowercase "dialog" show the
        ' print dialog, and the others use the default printer.
        If sender.ToString.Contains("dialog") Then
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If
        ' OK arrives here True from the sort loop in MakePilotProcSheet, since MarksOK is True
        ' only after that loop ends.
        If OK Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)

        KeyText = ""

    End Sub
    Private Sub Get_CJcol()
        '  Get subfield col No. for the currently selected Judge
        ' -----------------------------------------------------------------------------
        ' Pass parameter   Type   Description
        ' Out:  CJcol      Int    Column No. of the selected Judge's sub field
        ' Called by:  Output_Print_Click    Calls: JdgClpToJdgIndNo
        ' -----------------------------------------------------------------------------

        Dim n, Ind, jc, JgCl As Integer
        Dim FPsetting As Integer = Val(RawShtInf(0, 8))     ' the sequence's processing code, as on the marks sheet
        n = Val(RawShtInf(0, 0))

        ' Under FPsetting 4 the column comes straight from RawShtInf(0, 18), with no judge lookup.
        If FPsetting = 4 Then       'R.O'ver LLR Rated 'Caps' FP Sequence
            CJcol = Val(RawShtInf(0, 18))
        Else
            For jc = 1 To n
                JgCl = Val(Strings.Left(RawShtInf(1, jc), 2))
                JdgClpToJdgIndNo(JgCl, Ind, True)
                ' If no judge matches, CJcol keeps its earlier value.
                If Ind = RawShtInf(1, 16) Then
                    CJcol = jc
                    Exit For
                End If
            Next jc
        End If

    End Sub
End Class
