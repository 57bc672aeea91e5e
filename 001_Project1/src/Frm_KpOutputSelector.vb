''' <summary>
''' Builds a landscape K-factor report for every active sequence, with up to three optional
''' sections: known K-factors, free K-factors per pilot, and overall K's with penalties. The three
''' check boxes are kept in step with three Y/N characters of
''' Frm_KfactorsAndPenalties.KP_RptCheckBoxes. Btn_MakeReport_Click turns them into "1"/"0" flags in
''' TxStore3, picks the report title and then sends the job to print, print dialog or preview.
''' PrintDocument1 raises BeginPrint once, which resets the page state, and then raises PrintPage
''' once per page. The PrintPage handler uses the fields RestartHere, SeqNum, K3Pnum and Pkey to
''' resume part-way through a sequence on the next page. Pages before PrintFirstPage are laid out
''' without drawing, so the page breaks fall where they would on paper.
''' </summary>
Friend Class Frm_KpOutputSelector
    ''' <summary>
    ''' Row index into Pdata for the pilot being printed in a frees list. It is a field so that a
    ''' page break inside the list resumes at the same row on the next PrintPage call.
    ''' </summary>
    Friend K3Pnum As Integer
    ''' <summary>
    ''' Row count checked after GetFreeData. The frees loops run K3Pnum from 1 to Pkey and are
    ''' skipped unless it is above zero.
    ''' </summary>
    Friend Pkey As Integer
    ''' <summary>
    ''' Taken from the last character of the sequence's "k123" value: 1 prints the known section, 2
    ''' the frees section, and 3 the known section plus per-pilot frees.
    ''' </summary>
    Friend K123 As Integer 'this used to select different kinds of seq
    ''' <summary>
    ''' Last sequence number, the upper bound of SeqDesc's second dimension. Page breaks are only
    ''' taken while SeqNum is still within it.
    ''' </summary>
    Friend nseq As Integer
    ''' <summary>
    ''' Lives across PrintPage calls and tells the next call which label to jump back into.
    ''' </summary>
    Friend RestartHere As Integer
    ''' <summary>
    ''' Current sequence number, turned into the settings key prefix by GetCtxSeqKey.
    ''' </summary>
    Friend SeqNum As Integer
    ''' <summary>
    ''' The sequence's "fps" value. In the frees list it decides whether the small code digits are
    ''' drawn.
    ''' </summary>
    Friend FPsetting As String
    ''' <summary>
    ''' Column 1 of each row is a fixed-width record: a 25-character name, then 20 four-character
    ''' slots from character 26, each a 3-character value and a 1-character code. For figure 3 the
    ''' value is at characters 34 to 36 and the code at 37.
    ''' </summary>
    Friend Pdata(1, 1) As String
    ''' <summary>
    ''' Settings key of the stored report title, chosen by MakeRepNameDef from the section flags.
    ''' </summary>
    Friend token As String
    ''' <summary>
    ''' Section caption chosen from SeqType and drawn above the known and frees column headings.
    ''' </summary>
    Friend tx0 As String
    ''' <summary>
    ''' Key prefix "seqNN_" for GetX lookups; SeqNum 7 gives "seq07_".
    ''' </summary>
    Friend ty As String
    ''' <summary>
    ''' Set when a section was printed, so that a 25-unit gap is added before the next sequence.
    ''' </summary>
    Friend Spacer As Boolean
    ''' <summary>
    ''' Places the form, moves the cursor onto it, and sets each check box from its character of
    ''' KP_RptCheckBoxes, position 1 to 3.
    ''' </summary>
    Private Sub Frm_KpReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim p1 As Point
        LocateForm(Me, Xloc, 90, Yloc, 475)
        p1 = Me.Location
        Cursor.Position = New Point(p1.X + 446, p1.Y + 112)
        If Mid(Frm_KfactorsAndPenalties.KP_RptCheckBoxes, 1, 1) = "Y" Then
            Chk_Knwn.Checked = True
        Else
            Chk_Knwn.Checked = False
        End If
        If Mid(Frm_KfactorsAndPenalties.KP_RptCheckBoxes, 2, 1) = "Y" Then
            Chk_Free.Checked = True
        Else
            Chk_Free.Checked = False
        End If
        If Mid(Frm_KfactorsAndPenalties.KP_RptCheckBoxes, 3, 1) = "Y" Then
            Chk_OKPs.Checked = True
        Else
            Chk_OKPs.Checked = False
        End If
        'this is already set or re-set,on selecting which seqs to show..
        'but can be reset if going here from full printing menu
        MakeSeqImgList()
    End Sub

    ''' <summary>
    ''' Shared handler for all three boxes. It writes Y or N into the same character position that
    ''' Load reads, using the Mid statement to replace one character in place. Setting Checked in
    ''' Load also fires this handler whenever the value changes, which writes back the value just
    ''' read.
    ''' </summary>
    Private Sub CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Knwn.CheckedChanged, Chk_Free.CheckedChanged, Chk_OKPs.CheckedChanged
        'special settings when customised reports are selected
        Select Case sender.name
            Case "Chk_Knwn"
                If Chk_Knwn.Checked = True Then
                    Mid(Frm_KfactorsAndPenalties.KP_RptCheckBoxes, 1, 1) = "Y"
                Else
                    Mid(Frm_KfactorsAndPenalties.KP_RptCheckBoxes, 1, 1) = "N"
                End If
            Case "Chk_Free"
                If Chk_Free.Checked = True Then
                    Mid(Frm_KfactorsAndPenalties.KP_RptCheckBoxes, 2, 1) = "Y"
                Else
                    Mid(Frm_KfactorsAndPenalties.KP_RptCheckBoxes, 2, 1) = "N"
                End If
            Case "Chk_OKPs"
                If Chk_OKPs.Checked = True Then
                    Mid(Frm_KfactorsAndPenalties.KP_RptCheckBoxes, 3, 1) = "Y"
                Else
                    Mid(Frm_KfactorsAndPenalties.KP_RptCheckBoxes, 3, 1) = "N"
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Runs once per page. A fresh page draws the report heading, while a continued page jumps to
    ''' the label named by RestartHere. Each exit with HasMorePages True ends a page, and the page
    ''' count, the copy count and RestartHere decide what the next call prints. When Ptf is False
    ''' the page is laid out but not drawn, and a break jumps straight back to NewPage in the same
    ''' call, so skipped pages are never sent to the printer.
    ''' </summary>
    Public Sub PrintDocument1_Print(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Tx1, Tx2, Tx3, Tx4 As String
        Dim Qx1, Qx2, Qx3 As Integer
        Dim Fcntr As Integer
        Dim Us As Integer
        Dim Seqk, Seqt, Fv, Ttl As String
        Dim Lvl, LvlLong, SeqTx As String
        Dim Knownkfacts As String
        MakeSeqImgList()
        'RestartHere flag options:
        'RestartHere=0   start a new page
        'RestartHere=1   continue with the next sequence
        'RestartHere=2   continue the K3 frees list
        'RestartHere=3   continue the frees list
        Tx1 = GetContestFilename(ContestFilePath) : FixBadChrs(Tx1, True, True)
NewPage:
        ' Drawing is switched off for pages before the first requested page and switched on from
        ' there through the last.
        If PageCount < PrintFirstPage Then
            Ptf = False
        ElseIf PageCount <= PrintLastPage Then
            Ptf = True
        End If
        If Ptf = True Then Page_Logo(sender, e)
        Xadd = 0 : Yadd = 0
        ' Cases 1 to 3 skip the report heading, draw the continued-from banner, reserve 35 units
        ' and resume at the saved label. Case 0 falls through to the heading.
        Select Case RestartHere
            Case 0
            Case 1
                If Ptf = True Then PageContinued_From(e)
                Yadd = Yadd + 35
                GoTo NextSeq
            Case 2
                If Ptf = True Then
                    PageContinued_From(e)
                End If
                Yadd = Yadd + 35
                GoTo FreesWanted
            Case 3
                If Ptf = True Then
                    PageContinued_From(e)
                End If
                Yadd = Yadd + 35
                GoTo FreeFowanted
            Case Else
        End Select
        ' The heading appears only on the first page of each copy, since later pages always carry
        ' RestartHere 1 to 3.
        If Ptf = True Then e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT)
        Yadd = Yadd + 24
        If Ptf = True Then e.Graphics.DrawString(NameEvent + ", " + NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 25
        If Ptf = True Then e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        If Ptf = True Then e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd = Yadd + 14
        If Ptf = True Then e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        If Ptf = True Then e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
        Yadd = Yadd + 25
        ' From here a page break resumes at the next sequence unless a frees list changes
        ' RestartHere.
        SeqNum = 1 : RestartHere = 1 : Spacer = False : nseq = UBound(SeqDesc, 2)

NextSeq:
        GetCtxSeqKey()
        ' If the value ends in "3", K123 becomes 3. A value with no trailing digit gives 0, which
        ' passes the filters below but prints neither the known nor the frees section.
        K123 = Val(Strings.Right(GetX(ty + "k123"), 1))
        ' A sequence is skipped only when none of the checked sections suits its kind. A checked
        ' O/all box keeps every kind.
        If K123 = 1 And Chk_Knwn.Checked = False And Chk_OKPs.Checked = False Then GoTo SnextSeq
        If K123 = 2 And Chk_Free.Checked = False And Chk_OKPs.Checked = False Then GoTo SnextSeq
        If K123 = 3 And Chk_Knwn.Checked = False And Chk_Free.Checked = False And Chk_OKPs.Checked = False Then GoTo SnextSeq
        ' Inactive sequences go to SnextSeq, which still advances SeqNum.
        If GetX(ty + "active") <> "A" Then GoTo SnextSeq
        Lvl = GetX(ty + "level")
        LvlLong = LevelLong(Array.IndexOf(LevelShort, Lvl))
        ' Bullet separators in the type text are shown as slashes.
        SeqTx = SeqTypeText(SeqNum).Replace("  ●  ", " / ")

        'Printing at this point will also print all known k-facts for K3
        'but these are not trapped in a string array , so will have to re-read them after
        'frees have been printed
        tx0 = ""
        ' "Raw" sequence types drop the codes or SuperFamilies suffix from the caption.
        Select Case SeqType
            Case SeqKn, SeqUn, Seq4m
                tx0 = "Fixed K-factors"
            Case SeqFk
                tx0 = "Known and Free K-factors"
                If SeqTx.Contains("Raw") = False Then tx0 += " with codes"
            Case SeqFu
                tx0 = "Figure & Link K-factors"
                If SeqTx.Contains("Raw") = False Then tx0 += " with codes"
            Case SeqFr
                tx0 = "Free K-factors"
                If SeqTx.Contains("Raw") = False Then tx0 += " with SuperFamilies"
            Case Else 'SeqKf
                tx0 = "Mixed Known and Free K-factors"
        End Select
        FPsetting = GetX(ty + "fps")
        ' The header line is placed by measured widths. If "Seq: 3" measures 40, the title goes at
        ' 45. If the title measures 200, Fcntr becomes 240 and the type text goes at PmrgL + 270.
        Tx1 = "Seq: " + CStr(SeqNum)
        Fcntr = GetStringWide(FntArial_08R, Tx1)
        If Ptf Then e.Graphics.DrawString(Tx1, FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Tx1 = GetX(ty + "title")
        Qx2 = Fcntr + 5
        Fcntr = GetStringWide(FntArial_10R, Tx1)
        If Ptf Then e.Graphics.DrawString(Tx1, FntArial_10B, Brushes.Black, PmrgL + Qx2, PmrgT + Yadd - 2)
        Fcntr = Fcntr + (Qx2 - 5)
        If Ptf Then e.Graphics.DrawString(SeqTx, FntArial_09R, Brushes.Black, PmrgL + 30 + Fcntr, PmrgT + Yadd)
        Yadd = Yadd + 18
        If Ptf Then e.Graphics.DrawString(LvlLong, FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 20
        If K123 = 1 Or K123 = 3 Then

            If Chk_Knwn.Checked = True Then 'usually, "All knowns not selected" is checked for K3
                Spacer = True
                If Ptf Then e.Graphics.DrawString(tx0, FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
                ' Figure numbers 1 to 20 are right-aligned on columns 33 units apart, ending at
                ' 220 + n * 33.
                For Qx2 = 1 To 20
                    Tx1 = CStr(Qx2)
                    Fcntr = GetStringWide(FntArial_08B, Tx1)
                    If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_08I, Brushes.Black, PmrgL + 220 + Qx2 * 33 - Fcntr, PmrgT + Yadd)
                Next
                If Ptf = True Then e.Graphics.DrawString("Total K", FntArial_08I, Brushes.Black, PmrgL + 940, PmrgT + Yadd)
                Yadd = Yadd + 22 'includes a blank line before this
                PrintBGthisline = True : BackgroundStrips(e, PmrgL, PmrgT + Yadd, 980, 16)
                If Ptf = True Then e.Graphics.DrawString("All Pilots", FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
                ' The known values are 3-character fields, with figure n at characters 1 + (n - 1)
                ' * 3, so figure 4 reads characters 10 to 12. They are right-aligned at 222 + n *
                ' 33, with the total at 980.
                Knownkfacts = GetX(ty + "knownkfacts")
                For Qx2 = 1 To 20
                    Tx1 = Trim(Mid(Knownkfacts, 1 + ((Qx2 - 1) * 3), 3))
                    Fcntr = GetStringWide(FntArial_10R, Tx1)
                    If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 222 + Qx2 * 33 - Fcntr, PmrgT + Yadd)
                Next
                Tx1 = GetX(ty + "kmaxsame")
                Fcntr = GetStringWide(FntArial_10R, Tx1)
                If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 980 - Fcntr, PmrgT + Yadd)
                Yadd = Yadd + 20
            End If
            ' Kind 3 follows its known row with one row per pilot, but only when frees are wanted.
            If K123 = 3 And Chk_Free.Checked = True Then
                GetFreeData()
                If Pkey > 0 Then
                    ' Setting RestartHere to 2 before the loop means a break lets the next page
                    ' re-enter at FreesWanted with K3Pnum unchanged.
                    K3Pnum = 1 : RestartHere = 2
FreesWanted:
                    Do
                        ' A break is taken when less than 60 units remain. The row that triggered
                        ' it is not drawn and K3Pnum is not advanced, so that row opens the next
                        ' page.
                        If (PrintMaxHeight - Yadd) < 60 And SeqNum <= nseq Then
                            Yadd = Yadd + 30 : PrintBGthisline = False
                            If Ptf Then PageContinued_On(e)
                            If Ptf = False Then
                                PageCount = PageCount + 1
                                GoTo NewPage
                            End If
                            ' Past the last requested page, another copy restarts at page 1 with
                            ' RestartHere 0; otherwise the job ends.
                            PageCount = PageCount + 1
                            If PageCount <= PrintLastPage Then
                                e.HasMorePages = True
                                Exit Sub
                            Else
                                If PrintCopy < PrintCopies Then
                                    PrintCopy = PrintCopy + 1 : PageCount = 1 : RestartHere = 0
                                    e.HasMorePages = True
                                    Exit Sub
                                Else
                                    e.HasMorePages = False
                                    Exit Sub
                                End If
                            End If
                        Else
                            Us = 0
                            BackgroundStrips(e, PmrgL, PmrgT + Yadd, 980, 16)
                            ' The row label is column 0 followed by the first 25 characters of the
                            ' record.
                            Tx1 = Pdata(0, K3Pnum) + "  " + Trim(Strings.Left(Pdata(1, K3Pnum), 25))
                            If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
                            For Qx2 = 1 To 20
                                ' The value for figure n is at 26 + (n - 1) * 4, so figure 2 reads
                                ' characters 30 to 32. Us sums them with Val, so blanks add 0, and
                                ' the total is right-aligned at 980.
                                Tx1 = Trim(Mid(Pdata(1, K3Pnum), 26 + ((Qx2 - 1) * 4), 3))
                                Us = Us + Val(Tx1)
                                Fcntr = GetStringWide(FntArial_10R, Tx1)
                                If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 222 + Qx2 * 33 - Fcntr, PmrgT + Yadd)
                            Next
                            Tx1 = CStr(Us)
                            Fcntr = GetStringWide(FntArial_10R, Tx1)
                            If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 980 - Fcntr, PmrgT + Yadd)
                            Yadd = Yadd + 17
                        End If

                        K3Pnum += 1
                    Loop Until K3Pnum > Pkey
                End If
            End If
        End If

        '****************************************************************
        'all frees, or those for K3 can be shown on same page,if space
        '************************************************************
        Tx2 = ""
        ' Kind 2 prints the frees section only when OK is True and at least one row exists.
        If K123 = 2 And Chk_Free.Checked = True Then
            GetFreeData()
            If OK = True And Pkey > 0 Then
                Spacer = True
                Seqt = SeqDesc(12, SeqNum) 'U means a link sequence,else F or K for free/known
                ' SeqTx is reused here as the heading of the final column.
                If Seqt = "U" Then SeqTx = "  FU" Else SeqTx = "Image"
                If Ptf = True Then e.Graphics.DrawString(tx0, FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
                For Qx2 = 1 To 20
                    Tx1 = CStr(Qx2)
                    Fcntr = GetStringWide(FntArial_10R, Tx1)
                    If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_08I, Brushes.Black, PmrgL + 220 + Qx2 * 33 - Fcntr, PmrgT + Yadd)
                Next
                If Ptf = True Then e.Graphics.DrawString(SeqTx, FntArial_08R, Brushes.Black, PmrgL + 900, PmrgT + Yadd)
                If Ptf = True Then e.Graphics.DrawString("Total K", FntArial_08I, Brushes.Black, PmrgL + 940, PmrgT + Yadd)
                Yadd = Yadd + 20
                ' A break inside this list resumes at FreeFowanted.
                K3Pnum = 1 : RestartHere = 3
FreeFowanted:
                Do 'because RestartHere had set until here
                    ' Same break rule as the K3 list, but with 15 units added before the
                    ' continued-on note.
                    If (PrintMaxHeight - Yadd) < 60 And SeqNum <= nseq Then
                        PrintBGthisline = False
                        Yadd = Yadd + 15
                        If Ptf Then PageContinued_On(e)
                        If Ptf = False Then
                            PageCount = PageCount + 1
                            GoTo NewPage
                        End If
                        PageCount = PageCount + 1
                        If PageCount <= PrintLastPage Then
                            e.HasMorePages = True
                            Exit Sub
                        Else
                            If PrintCopy < PrintCopies Then
                                PrintCopy = PrintCopy + 1 : PageCount = 1 : RestartHere = 0
                                e.HasMorePages = True
                                Exit Sub
                            Else
                                e.HasMorePages = False
                                Exit Sub
                            End If
                        End If
                    End If
                    Us = 0
                    BackgroundStrips(e, PmrgL, PmrgT + Yadd, 980, 16)
                    Tx1 = Pdata(0, K3Pnum) + "  " + Trim(Strings.Left(Pdata(1, K3Pnum), 25))
                    If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
                    ' OK is reset for each row. Codes are drawn unless FPsetting is 3, and then
                    ' only for SeqFu sequences.
                    OK = False
                    If FPsetting <> 3 Then
                        OK = True
                    Else
                        If FPsetting = 3 And SeqType = SeqFu Then OK = True
                    End If
                    For Qx2 = 1 To 20
                        Tx1 = Trim(Mid(Pdata(1, K3Pnum), 26 + ((Qx2 - 1) * 4), 3))
                        ' Empty slots are skipped entirely, adding nothing to the total and
                        ' drawing no code.
                        If Tx1 > "" Then
                            Us = Us + Val(Tx1)
                            Fcntr = GetStringWide(FntArial_10R, Tx1)
                            If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 222 + Qx2 * 33 - Fcntr, PmrgT + Yadd)
                            If OK = False Then GoTo Nop
                            ' The code is the fourth character of the slot. A numeric code is
                            ' shown one lower, so "3" becomes "3" - 1 = 2 and is drawn as "2".
                            Tx1 = Trim(Mid(Pdata(1, K3Pnum), 29 + ((Qx2 - 1) * 4), 1))
                            If Tx1 > "" Then
                                If IsNumeric(Tx1) = True Then Tx1 = Val(Tx1 - 1)
                            Else
                                ' A blank code draws nothing. Unless character 70 of Pdata(0, 0)
                                ' is "I", it also turns off codes for the rest of this row.
                                Tx1 = ""
                                Seqk = Mid(Pdata(0, 0), 70, 1)
                                If Seqk <> "I" Then OK = False
                            End If
                            If Ptf = True Then
                                e.Graphics.DrawString(Tx1, FntArial_07I, Brushes.Black, PmrgL + 217 + Qx2 * 33, PmrgT + Yadd + 1)
                            End If
                        End If
Nop:                Next
                    ' The last column comes from character 106 of the record for link sequences,
                    ' and from the record's final character otherwise.
                    If SeqDesc(12, SeqNum) = "U" Then
                        Tx1 = Trim(Mid(Pdata(1, K3Pnum), 106, 1))
                    Else
                        Tx1 = Strings.Right(Pdata(1, K3Pnum), 1)
                    End If
                    If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 908, PmrgT + Yadd + 1)
                    Tx1 = CStr(Us)
                    Fcntr = GetStringWide(FntArial_10R, Tx1)
                    If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 980 - Fcntr, PmrgT + Yadd)
                    Yadd = Yadd + 17
                    K3Pnum += 1
                Loop Until K3Pnum > Pkey
            End If
        End If
        '********************************************
        'all O/all and Penalty data comes from GetX's
        '**********************************************
        RestartHere = 1
        If Chk_OKPs.Checked = True Then
            Yadd = Yadd + 7
            If Ptf = True Then e.Graphics.DrawString("O/all K's", FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd = Yadd - 2 : Qx3 = 0
            Spacer = True
            ' SeqNum is unchanged, so ty keeps the same prefix.
            GetCtxSeqKey()
            ' Up to three overall K's are shown. Each active one is placed 175 units right of the
            ' previous active one, so inactive entries leave no gap.
            For Qx2 = 1 To 3
                If GetX(ty + "oak" + CStr(Qx2) + "active") = "A" Then
                    Ttl = GetX(ty + "oak" + CStr(Qx2) + "title")
                    Fv = GetX(ty + "oak" + CStr(Qx2) + "value")
                    Tx1 = Ttl + " = " + Fv
                    If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 80 + Qx3, PmrgT + Yadd)
                    Qx3 = Qx3 + 175
                End If
            Next
            ' Kind 2 shows "kmaxdiff" and the other kinds show "kmaxsame". A value of "TBA" is
            ' replaced by a warning with Invts around the word.
            If K123 <> 2 Then
                Tx1 = GetX(ty + "kmaxsame")
            Else
                Tx1 = GetX(ty + "kmaxdiff")
            End If
            If Tx1 = "TBA" Then
                Tx1 = "Note: " + Invts + "TBA" + Invts + " is still set!"
            Else
                Tx1 = "Max K = " + Tx1
            End If
            If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 891, PmrgT + Yadd)
            Yadd = Yadd + 21
            If Ptf = True Then e.Graphics.DrawString("Penalties:", FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd = Yadd - 2
            Tx1 = ""
            ' Penalties 1 to 8 use two-digit keys such as "seq07_pen03active" and share one line.
            ' If none are active the line reads "   none".
            For Qx2 = 1 To 8
                Tx3 = ty + "pen" + CStr(Qx2).PadLeft(2, "0")
                If GetX(Tx3 + "active") = "A" Then
                    Ttl = GetX(Tx3 + "title")
                    Fv = GetX(Tx3 + "value")
                    Tx1 += "   " + GetX(Tx3 + "title") + " = " + GetX(Tx3 + "value")
                End If
            Next
            If Tx1 = "" Then
                Tx1 = Tx1 & "   none"
            End If
            If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 67, PmrgT + Yadd)

            ' Penalties 9 and 10 get their own line with min, max and rate. Blanks become
            ' placeholders, and values get a unit suffix, so a minval of "5" shows "5s". Each
            ' entry starts after the measured width of the previous one plus three spaces.
            If GetX(ty + "pen09active") = "A" Or GetX(ty + "pen10active") = "A" Then
                Qx1 = 0 : Qx3 = 0 : Yadd = Yadd + 17
                For Qx2 = 9 To 10
                    Tx3 = ty + "pen" + CStr(Qx2).PadLeft(2, "0")
                    If GetX(Tx3 + "active") = "A" Then
                        Tx1 = GetX(Tx3 + "title")
                        Tx2 = GetX(Tx3 + "minval") : If Tx2 = "" Then Tx2 = "(no min)" Else Tx2 = Tx2 + "s"
                        Tx4 = GetX(Tx3 + "maxval") : If Tx4 = "" Then Tx4 = "(no max)" Else Tx4 = Tx4 + "s"
                        Dim ctx1 As String
                        ctx1 = GetX(Tx3 + "rate") : If ctx1 = "" Then ctx1 = "(no rate)" Else ctx1 = ctx1 + "/s"
                        Tx1 = Tx1 + ":  min = " + Tx2 + ",  max = " + Tx4 + ",  rate = " + ctx1
                        Fcntr = GetStringWide(FntArial_10R, Tx1)
                        If Ptf = True Then e.Graphics.DrawString(Tx1, FntArial_10R, Brushes.Black, PmrgL + 80 + Qx3, PmrgT + Yadd)
                        Qx3 = Qx3 + Fcntr + GetStringWide(FntArial_10R, "   ")
                    End If
                Next
            End If
            Yadd = Yadd + 17
        End If
' Reached after every sequence, whether it was printed or skipped.
SnextSeq:
        SeqNum += 1
        If Spacer = True Then Yadd = Yadd + 25 : Spacer = False
        ' A larger 150-unit threshold keeps a sequence header from being stranded at the foot of a
        ' page. The exit leaves RestartHere at 1, or at 0 when a new copy starts.
        If ((PrintMaxHeight - Yadd) < 150) And SeqNum <= nseq Then
            Yadd = Yadd + 15
            If Ptf Then PageContinued_On(e)
            If Not Ptf Then
                PageCount = PageCount + 1
                GoTo NewPage
            End If
            PageCount = PageCount + 1
            If PageCount <= PrintLastPage Then
                e.HasMorePages = True
            Else
                If PrintCopy < PrintCopies Then
                    PrintCopy = PrintCopy + 1 : PageCount = 1 : RestartHere = 0
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                End If
            End If
            Exit Sub
        End If
        If SeqNum <= nseq Then GoTo NextSeq
        Yadd = Yadd + 10
        ' After the last sequence the footer is printed and the copy is counted. If copies remain,
        ' page 1 of the next copy starts with the heading again.
        FooterType = 1 : FooterOfst = 0 : CalcType = ""
        FooterBuild("")
        FooterPrint(sender, e)
        PrintCopy = PrintCopy + 1
        If PrintCopy > PrintCopies Then
            e.HasMorePages = False
            Exit Sub
        End If
        RestartHere = 0
        PageCount = 1 : SeqNum = 1
        e.HasMorePages = True

    End Sub
    ''' <summary>
    ''' Sets the field ty and also returns it, though callers here read the field. SeqNum 12 gives
    ''' "seq12_", and PadLeft never shortens, so 100 gives "seq100_".
    ''' </summary>
    Private Function GetCtxSeqKey()
        ty = "seq" + CStr(SeqNum).PadLeft(2, "0") + "_"
        Return (ty)
    End Function
    Private Sub Btn_MakeReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_MakeReport.Click
        Dim Rname As String
        ReDim TxStore2(1, 1)    ' a job run earlier (jury or assistants import) may have left it one row
        TxStore2(1, 0) = "1" 'this was "2" for all seqs, with "1" for this Admin option
        ' These flags are concatenated by MakeRepNameDef into a three-character key.
        TxStore3(1, 1) = "0" : TxStore3(1, 2) = "0" : TxStore3(1, 3) = "0"
        If Chk_Knwn.Checked = True Then TxStore3(1, 1) = "1"
        If Chk_Free.Checked = True Then TxStore3(1, 2) = "1"
        If Chk_OKPs.Checked = True Then TxStore3(1, 3) = "1"
        ' With no section chosen, the form closes without printing.
        If TxStore3(1, 1) = "0" And TxStore3(1, 2) = "0" And TxStore3(1, 3) = "0" Then
            Me.Close() : Exit Sub 'all options cleared, so quit
        End If
        Dim p1 As Point
        p1 = Me.Location
        Cursor.Position = New Point(p1.X + 65, p1.Y + 350)
        MakeRepNameDef()
        ' A stored title under token wins, and an empty one falls back to the default name.
        RepNameUsr = CType(GetX(token), String) 'this will retrieve what is possibly stored in Gets
        If RepNameUsr = "" Then RepNameUsr = RepNameDef
        If OutputTitleEditOnOff() = True Then
            ReviewReportTitle(token)
            SetOutputTitleText(Frm_KfactorsAndPenalties.Menu_TitleEdit)
            ' Returning here leaves the form open.
            If OK = False Then Exit Sub
        End If
        'these are used to select the seq to start at, but with bulk reports,start from seq 1
        RestartHere = 0 : PageCount = 1
        ' TxStore3(1, 4) selects the output path.
        Rname = TxStore3(1, 4) '"Print" , "Preview" , "Dialog" only , no file saving
        Select Case Rname
            Case "Print"
                Pset.Landscape = True
                PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
                ' After a direct print TxStore3 is replaced by an empty 2 by 2 array.
                TxStore3 = New String(1, 1) {}
                Me.Close()
            Case "dialog"
                PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
                If OK = True Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
            Case "Preview"
                Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
                Pset.Landscape = True
                Pset.PrinterSettings.DefaultPageSettings.Landscape = True
                PrintDocument1.DefaultPageSettings.Landscape = True
                Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
                ' Preview always renders every page of one copy without a dialog.
                SkipDialog = True : PrintFirstPage = 1 : PrintLastPage = 999 : PrintCopy = 1 : PrintCopies = 1
                Try
                    Frm_PreviewSheet.ShowDialog()
                    ' The preview form sets PreviewToPrint to request a follow-up print.
                    Select Case PreviewToPrint
                        Case "Default"
                            PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                        Case "PrintDialog"
                            If OK = True Then
                                PrintDocument1.PrinterSettings = Pset.PrinterSettings
                                PrintDocument1.Print()
                            End If
                    End Select
                Catch Exc As Exception
                    PreviewFail(Exc) : Exit Try
                End Try
            Case Else
                'clicking the Close button is the same as clicking the xButton
        End Select
        Me.Close() : Exit Sub
    End Sub

    ''' <summary>
    ''' Maps the three flags to a title key and default name; known plus O/all gives "101" and
    ''' admin_txtkfactors6. "000" never reaches here, because the click handler closes first.
    ''' </summary>
    Private Sub MakeRepNameDef()
        Select Case (TxStore3(1, 1) & TxStore3(1, 2) & TxStore3(1, 3))
            Case "100"
                token = "admin_txtkfactors1"
                RepNameDef = "Known K-Factors Report"
            Case "010"
                token = "admin_txtkfactors2"
                RepNameDef = "Free K-Factors Report"
            Case "001"
                token = "admin_txtkfactors3"
                RepNameDef = "O/all K-Factors and Penalties Report"
            Case "110"
                token = "admin_txtkfactors4"
                RepNameDef = "Known and Free K-Factors Report"
            Case "011"
                token = "admin_txtkfactors5"
                RepNameDef = "Free and O/all K-Factors and Penalties Report"
            Case "101"
                token = "admin_txtkfactors6"
                RepNameDef = "Known and O/all K-Factors and Penalties Report"
            Case "111"
                token = "admin_txtkfactors7"
                RepNameDef = "Known, Free and O/all K-Factors and Penalties Report"
        End Select
    End Sub
    ''' <summary>
    ''' Sets landscape for every job. SkipDialog lets exactly one job skip the dialog, because it is
    ''' cleared as it is used. Cancelling the dialog cancels the print.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Dim MsgAns As Integer
        ReleaseCapture() : SetLandscape(PrintDocument1)
        RestartHere = 0 : PageCount = 1 ' every job starts at the first page, so a print after a preview is whole
        If SkipDialog = True Then SkipDialog = False : Exit Sub
        With PrintDialog1
            .AllowPrintToFile = False
            .Document = PrintDocument1
            MsgAns = .ShowDialog()
            If MsgAns <> Windows.Forms.DialogResult.OK Then e.Cancel = True
        End With
    End Sub
    ''' <summary>
    ''' Restarts the preview form's timer once the job has finished.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Frm_PreviewSheet.StartTimer()
    End Sub
End Class
