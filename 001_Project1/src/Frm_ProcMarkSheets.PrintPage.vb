' Draws the processed-marks check sheet for one pilot on each printed page, as the PrintPage
' handler of PrintDocument1. Each call reads shared tables such as RawShtInf, PdataFP, Tab6Dat,
' Tab7Dat, SeqNsc, SeqFsc and PilotMarks. From them it draws a header with an optional photo and
' country flag, the judges list, a grid of figures by judges, anomaly and score rows, penalties,
' any score factor, a percentage valuation and a footer. The shared counters PrintCopy, MarkedP
' and PageCount carry progress between calls, and MakePilotProcSheet loads the next pilot once the
' last copy of a page is done. Pages before the requested range are drawn with an empty clip, so
' the counters still advance but nothing shows.
Imports System.Drawing.Printing
Imports System.text
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing

Partial Public Class Frm_ProcMarkSheets
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------- print the document
    Private Sub PrintDocument1_Print(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim SeqCno, JdgCol, ScorMANco, ScoreIfNsc, ScorCol, Row As Integer
        Dim J, ChzRow, ScoreTemp, Fno, zz, Jno, TTLMARK, TTLMaxW, FPcol, PenaltyType, FO As Integer
        Dim PenaltyTotal, PenaltyChz As Double
        Dim LTRWRIT As Boolean = True
        Dim FP$, FPData$, Str1$, Str2$, Str3$, X$, Y$, FP1$, FP2$
        Dim Who$
        ' ScoreArr is resized to (Noj, 2) for each pilot. Column 0 holds a "(High)" or "(Low)"
        ' anomaly flag, column 1 the rounded normalised score from SeqNsc, and column 2 the
        ' rounded processed score from Tab7Dat.
        Dim ScoreArr$(,) = New String(1, 2) {}
        Dim MarkDone As Boolean
        Dim RtgNsc$(,)
        Dim FPmark$
        ' MNA is the horizontal offset that keeps header text clear of the photo. CHZ is the extra
        ' offset that moves only the title line past the country flag.
        Dim W1, W2, W3, J1, Jud, JudQty, MaxCol, K1, NMcol, XT, YT, ZT, MNA, KNC, CHZ, Noj, Nfo, Fo4f1 As Integer
        Dim S12, S13, S14, S15, S16, S17, S18, S19, S20, S21, S22, S23 As Double
        Dim SOC() As Double
        Dim RtgArr(,) As Double = New Double(1, 1) {}
        Dim MnmArr(,) As Double = New Double(1, 1) {}
        Dim TextString As String = ""
        Dim Ptext As New TextBox
        Dim PrintSCzeroS, PrintCQ, SQ0, FO_Printed As Boolean
        Dim FO_sqn$

        ' In landscape the document is switched by SetLandscape and the shared top margin PmrgT is
        ' moved up by 40 units.
        If Pset.Landscape Then                                                  '                        set to landscape
            If Pset.Landscape Then SetLandscape(PrintDocument1)
            PmrgT -= 40
        End If

        Str2 = ""
        Str3 = ""
        FPdata = ""

        ' Each pass through this loop renders one pilot sheet. The loop repeats only while the
        ' page is outside the printable range, so pages that should not print are laid out
        ' invisibly until one that should print is reached.
        Do

            Ptf = False
            ' Ptf is true only when PageCount lies between PrintFirstPage and PrintLastPage.
            ' Several of the draw calls below are guarded by it.
            If PageCount < PrintFirstPage Then
                Ptf = False
            ElseIf PageCount <= PrintLastPage Then
                Ptf = True
            End If

            ' An empty clip swallows every draw call, so a skipped page still walks through all
            ' the data and counter updates without putting marks on the page.
            If Ptf Then e.Graphics.ResetClip() Else e.Graphics.SetClip(Rectangle.Empty)
            If Ptf Then Page_Logo(sender, e)
            Xadd = 0
            Yadd = 0

            Y = Trim(Strings.Left(ComboSeq.SelectedItem.ToString, 50))
            ' The sequence number is taken from characters 4 and 5 of the selected sequence item.
            SeqCno = Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2))                 '           get the seq #

            ' This matches the pilot number against the first three characters of each list row.
            ' After the loop, J - 1 is the index of the matching row.
            For J = 1 To LstV_Pmark.Items.Count                                     '                  get pilot no
                If Val(Strings.Left(LstV_Pmark.Items(J - 1).Text, 3)) = PilotNo Then Exit For
            Next
            SetRawShtInf(SeqCno, PilotNo)                                           '               get pilot data

            FP = LstV_Pmark.Items(J - 1).SubItems(1).Text                           '               get pilot name
            ' Drops a leading "nnnn : " prefix when characters 5 to 7 are " : ". For example,
            ' "0012 : Smith" becomes "Smith".
            If Mid(FP, 5, 3) = " : " Then FP = Strings.Right(FP, Len(FP) - 7)

            '                                                                                           'get FlownOffEquivalent number if F/O is being flown
            Str2 = ""
            Str3 = ""
            ' Flag character 45 turns on the F/O number. FO_number is the pilot's position among
            ' the FoSqn entries whose value is below 299, counted up to and including the pilot's
            ' own entry. For example, with FoSqn(1..3) = "005", "301", "012", pilot 12 gets 2,
            ' because "301" is not counted.
            If Mid(Flags, 45, 1) = "Y" Then
                FO = 0
                GetxSeqFO(FO, SeqCno)
                Str3 = PilotNo.ToString.PadLeft(3, "0")                                         'pilot number
                FO_number = 0                                                   ' fill FO number integer with zero 

                W1 = 0
                For Fno = 1 To UBound(FoSqn)
                    If Val(FoSqn(Fno)) < 299 Then W1 = W1 + 1
                    If FoSqn(Fno) = Str3 Then
                        FO_number = W1
                        Exit For
                    End If
                Next Fno
            End If

            If Mid(Flags, 45, 1) = "Y" And FO_number > 0 Then Str2 = "F/O: " & FO_number & "  "
            ' Flag character 43 adds the three-digit pilot number to the name prefix.
            If Mid(Flags, 43, 1) = "Y" Then Str2 = Str2 & "Pilot " & PilotNo.ToString.PadLeft(3, "0") & "  "

            '                                                                                                       get name, nat, type and a/c ident for the precision event
            FP = (Str2 & FP & "  ") + GetX("pilot" & PilotNo.ToString.PadLeft(3, "0") & "_actype") + "  " + GetX("pilot" & PilotNo.ToString.PadLeft(3, "0") & "_acreg")
            X = GetX("pilot" & (PilotNo.ToString.PadLeft(3, "0")) & "_nat")
            If X > "" Then FP = FP & " (" & Trim(X) & ")"
            X = Mid(ComboSeq.SelectedItem.ToString, 8, 3)               '           Get the level short text
            ' Maps the three-character level code from the sequence item to its long name through
            ' the 12-entry LevelShort/LevelLong tables. If nothing matches, Who is left unset and
            ' the level prints blank.
            For J = 1 To 12
                If LevelShort(J) = X Then
                    Who = LevelLong(J)
                    Exit For
                End If
            Next

            Noj = Val(RawShtInf(0, 0))                                              '   num of judges
            Nfo = Val(RawShtInf(0, 8))                                              '   FO format

            ' Formats 2 and 4 set Fo4f1 to 1. That leaves one judge column out of the divisor when
            ' per-figure and total averages are taken.
            If (Nfo = 2 Or Nfo = 4) Then                                            'is this a free-Y-foursome 
                Fo4f1 = 1
            Else
                Fo4f1 = 0
            End If

            ' CJcol is shared state that FPsheetMarkHandler receives. In format 4 it comes
            ' straight from RawShtInf(0, 18). Otherwise it is the first judge column whose
            ' two-digit code, converted by JdgClpToJdgIndNo, equals RawShtInf(1, 16).
            If Nfo = 4 Then                                                         '   which judge is the chief judge?
                CJcol = Val(RawShtInf(0, 18))
            Else
                For J = 1 To Noj
                    Jno = Val(Strings.Left(RawShtInf(1, J), 2))                             'scan for highest judged last
                    Call JdgClpToJdgIndNo(Jno, Jud, True)
                    If Jud = RawShtInf(1, 16) Then                                  ' is this judge the highest scoring for this sequence 
                        CJcol = J
                        Exit For
                    End If
                Next
            End If

            ' ReDim clears these accumulators for each pilot. FPsheetMarkHandler is passed RtgArr
            ' and MnmArr with every mark, and the average for a figure row is later read as
            ' MnmArr(Ln, 0) / MnmArr(Ln, 1).
            ReDim RtgArr(Noj, 2)
            ReDim MnmArr((Figs + OaKs) * 2, 1)
            ReDim ScoreArr(Noj, 2)
            ' W1 is left as the Tab7Dat column whose header is "P" plus the three-digit pilot
            ' number. The same column index is then used in Tab6Dat and SeqNsc.
            For W1 = 1 To UBound(Tab7Dat, 2)                                        '               get processed score data for this pilot
                If Tab7Dat(0, W1) = "P" & Format(PilotNo, "000") Then Exit For
            Next

            For J = 1 To Noj

                FPmark = Tab6Dat(J, W1)                                         '                   scan judges figure marks for the pilot

                ' Only judges with a non-empty mark entry get ScoreArr values. A "Hi" or "Lo"
                ' prefix on the entry is what marks that judge as an anomaly on the sheet.
                If FPmark > "" Then


                    X = Strings.Left(FPmark, 2)                                         '                   check for "Hi" or "Lo" penalty
                    If X = "Hi" Or X = "Lo" Then                                '                       and if so, add the flag to the table
                        If X = "Hi" Then ScoreArr(J, 0) = "(High)"
                        If X = "Lo" Then ScoreArr(J, 0) = "(Low)"
                    End If

                    FP1 = SeqNsc(J, W1)                                      '                       normalised figure score
                    FP1 = RoundNmbr(FP1, 2)
                    ScoreArr(J, 1) = FP1

                    FP1 = Tab7Dat(J, W1)                                         '                       processed figure score   
                    FP1 = RoundNmbr(FP1, 2)
                    ScoreArr(J, 2) = FP1
                End If

            Next

            ' Flag character 27 turns the photo on and flag character 72 turns the country flag
            ' on. MNA becomes 112 with a photo, and CHZ becomes 52 with a flag, which is room for
            ' the 48-wide flag image plus a gap.
            If Mid(Flags, 27, 1) = "Y" Then
                PrintSCzeroS = (True)
            Else
                PrintSCzeroS = (False)
            End If

            If Mid(Flags, 72, 1) = "Y" Then
                PrintCQ = (True)
            Else
                PrintCQ = (False)
            End If

            If PrintSCzeroS = (False) Then
                MNA = 0
                If PrintCQ = (False) Then
                    CHZ = (0)
                ElseIf PrintCQ = (True) Then
                    CHZ = (52)
                End If
            ElseIf PrintSCzeroS = (True) Then
                MNA = 112
                If PrintCQ = (False) Then
                    CHZ = (0)
                ElseIf PrintCQ = (True) Then
                    CHZ = (52)
                End If
            End If

            '                                                           '                     print a snapshot of the pilot
            If PrintSCzeroS = (True) Then

                ' The photo file name is RawShtInf(0, 6) without its first five characters,
                ' cleaned by FixBadChrs, and looked up as a .jpg in DirPhot. A 100x141 image goes
                ' inside a 104x145 border.
                FP1 = Strings.Right(RawShtInf(0, 6), Len(RawShtInf(0, 6)) - 5)           '               name of image file
                FixBadChrs(FP1, False, False, False)
                MNA = 115
                Try
                    If My.Computer.FileSystem.FileExists(DirPhot & "/" & FP1 & ".jpg") = True Then '    does it exist?
                        Dim img As Image                                            '               yes - prep
                        Dim x2 As New Rectangle
                        img = Image.FromFile(DirPhot & "/" & FP1 & ".jpg")
                        x2 = New Rectangle((PmrgL + 2), PmrgT + 4, 100, 141)
                        With e.Graphics
                            .SmoothingMode = SmoothingMode.AntiAlias
                            .DrawImage(img, x2)
                            img.Dispose()
                            .DrawRectangle(Pens.Black, PmrgL, PmrgT + 2, 104, 145)      '           draw the border
                        End With
                    Else
                        With e.Graphics
                            .DrawRectangle(Pens.LightGray, PmrgL, PmrgT + 2, 104, 145)  '           draw the border
                            .DrawString("No photo ...", FntArial_08I, Brushes.Gray, (PmrgL + 22), (PmrgT + 70))
                        End With
                    End If
                Catch ex As Exception
                    Msg_Text = "Ooops - photo problem ..."
                    Msg_Text = Msg_Text & "¦Can't open the photo file:"
                    Msg_Text = Msg_Text & "¦    " & DirPhot & "/" & FP1 & ".jpg¦"
                    Msg_Text = Msg_Text & "¦Please check the source file, and use DRARATIA Photo manager to restore it if necessary"
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                End Try
            End If

            If PrintCQ = (True) Then
                Try
                    ' Array.IndexOf gives -1 when the country code is not in Flag_TLA, and index 0
                    ' is also rejected. In those cases, and when the image load fails, CHZ is
                    ' reset to 0 so the title is not shifted right.
                    K1 = Array.IndexOf(Flag_TLA, RawShtInf(0, 14))                  '           get index to country TLA
                    If K1 > 0 Then
                        Dim img As Image
                        Dim x3 As Rectangle
                        img = Image.FromFile(DirAppc & "/flags/" & Flag_Name(K1) & Flag_TLA(K1) & "48.png")
                        XT = GetStringWide(FntArial_12B, FP)
                        x3 = New Rectangle((PmrgL + MNA), (PmrgT - 4), 48, 48)
                        e.Graphics.DrawImage(img, x3)
                        img.Dispose()
                    Else
                        CHZ = (0)

                    End If

                Catch ex As Exception
                    CHZ = (0)
                End Try
            End If

            ' Only the title line adds CHZ. The lines below use MNA alone, so they sit under the
            ' 48-high flag instead of beside it.
            e.Graphics.DrawString("FPS Processed Marks Check-Sheet", FntArial_10B, Brushes.Black, (PmrgL + MNA + CHZ), (PmrgT))

            Yadd = Yadd + 18
            e.Graphics.DrawString(FP, FntArial_12B, Brushes.Black, (PmrgL + MNA + CHZ), (PmrgT + Yadd))
            Yadd = Yadd + 22
            ' The sequence name is RawShtInf(0, 5) without its first seven characters.
            e.Graphics.DrawString("Level:  " & Who & ",  Sequence:  " & Strings.Right(RawShtInf(0, 5), (Len(RawShtInf(0, 5)) - 7)), FntArial_10B, Brushes.Black, (PmrgL + MNA), (PmrgT + Yadd))
            Yadd = Yadd + 22
            e.Graphics.DrawString(NameEvent & ", " & NameAirfield & ", " & NameDateRange, FntArial_08R, Brushes.Black, (PmrgL + MNA), (PmrgT + Yadd))
            Yadd = Yadd + 18

            FPdata = ""
            ' RawShtInf(0, 21) = "S" marks a scoring sequence. Any other value is labelled
            ' non-scoring after the chief judge's name.
            If RawShtInf(0, 21) = "S" Then                                           'evaluation sequence
                FPdata = " - scoring"
            Else
                FPdata = " - non-scoring"                                             'non-evaluation sequence
            End If

            ' Turns the nominal chief judge code in RawShtInf(0, 7) into the judge column whose
            ' two-digit prefix matches. The name is whatever follows the first three characters of
            ' that column's entry.
            NMcol = Val(RawShtInf(0, 7))                                              '           nominal chiefjudge code  
            For J = 1 To 15
                If Val(Strings.Left(RawShtInf(1, J), 2)) = NMcol Then
                    NMcol = J
                    Exit For
                End If
            Next

            NameCj = Trim(Strings.Right(RawShtInf(1, NMcol), Len(RawShtInf(1, NMcol)) - 3))     '           nominal chiefjudge name
            If Ptf Then e.Graphics.DrawString("Chief Judge:", FntArial_08R, Brushes.Black, (PmrgL + MNA), (PmrgT + Yadd))
            If Ptf Then e.Graphics.DrawString((NameCJ & FPdata), FntArial_08R, Brushes.Black, (PmrgL + MNA + 75), (PmrgT + Yadd))
            Yadd = Yadd + 14
            e.Graphics.DrawString("Judges:", FntArial_08R, Brushes.Black, (PmrgL + MNA), (PmrgT + Yadd))

            ' In format 4 the last judge column is left out of the printed list. In format 2 the
            ' judge whose name equals the chief judge's name is skipped.
            If Nfo = 4 Then ScorMANco = 1 Else ScorMANco = 0                            '           scan judges for non-CJ
            FP = "" : FPData = ""

            For J = 1 To Noj - ScorMANco
                Str1 = Trim(Mid(RawShtInf(1, J), 4, Len(RawShtInf(1, J)) - 3))
                If Str1 = NameCj And (Nfo = 2) Then Continue For
                FP = FP & Val(Mid(RawShtInf(1, J), 1, 2)) & " - " & Trim(Mid(RawShtInf(1, J), 4, Len(RawShtInf(1, J)) - 3)) & ",  "
                ' Word-wrap for the judges list. FP keeps growing with entries such as "3 - Name,
                ' ". While it fits within PrintMaxWidth - 80 - MNA it is copied to FPData. When an
                ' entry overflows, the last fitting text is printed without its trailing separator
                ' and the overflowing entry starts the next line.
                ScoreIfNsc = GetStringWide(FntArial_08R, FP)
                If ScoreIfNsc < (PrintMaxWidth - 80 - MNA) Then
                    FPData = FP
                Else
                    If FPData.EndsWith(",  ") Then FPData = Strings.Left(FPData, Len(FPData) - 3)
                    e.Graphics.DrawString(FPData, FntArial_08R, Brushes.Black, (PmrgL + MNA + 75), (PmrgT + Yadd))
                    FP = Val(Mid(RawShtInf(1, J), 1, 2)) & " - " & Trim(Mid(RawShtInf(1, J), 4, Len(RawShtInf(1, J)) - 3)) & ",  "
                    FPData = FP
                    Yadd = Yadd + 14
                End If
            Next
            ' Prints the last partial line of the judges list, which the loop above never draws.
            If FP > "" Then
                If FPData.EndsWith(",  ") = True Then FPData = Strings.Left(FPData, Len(FPData) - 3)
                e.Graphics.DrawString(FPData, FntArial_08R, Brushes.Black, (PmrgL + MNA + 75), (PmrgT + Yadd))
            End If

            Yadd = Yadd + 18
            ' With a photo, the grid starts at a fixed 150. This clears the photo border, which
            ' ends at PmrgT + 147, whatever the header height was.
            If MNA > 0 Then Yadd = (150)
            e.Graphics.DrawString("Fig    K", FntArial_08I, Brushes.Black, (PmrgL), (PmrgT + Yadd))
            ' Judge column J starts at PmrgL + 80 + (J - 1) * 57, so the average and equivalent
            ' columns follow the last judge. For example, with Noj = 5 the judges sit at 80, 137,
            ' 194, 251 and 308, and the average sits at 365.
            e.Graphics.DrawString("Av'ge          Equiv.", FntArial_08I, Brushes.Gray, (PmrgL + 80 + (Noj * 57)), (PmrgT + Yadd))
            ' For "K2" sequences a narrow extra column between the figure number and the factor is
            ' headed "SF", or "Code" when SeqDesc(12, SequenceNumber) is "K" or "U".
            If RawShtInf(0, 11) = "K2" Then
                X = SeqDesc(12, SequenceNumber)
                If X <> "K" AndAlso X <> "U" Then
                    e.Graphics.DrawString("SF", FntArial_07I, Brushes.Black, (PmrgL + 49), (PmrgT + Yadd - 2))
                Else
                    e.Graphics.DrawString("Code", FntArial_07I, Brushes.Black, (PmrgL + 45), (PmrgT + Yadd - 2))
                End If
            End If
            Yadd = Yadd + 15
            e.Graphics.DrawString("No.  Factor", FntArial_08I, Brushes.Black, (PmrgL), (PmrgT + Yadd))
            e.Graphics.DrawString("mark          score", FntArial_08I, Brushes.Gray, (PmrgL + 80 + (Noj * 57)), (PmrgT + Yadd))

            For J = 1 To Noj

                Jno = Val(Mid(RawShtInf(1, J), 1, 2))                    '           set max widths
                ' Column headings read "CHZ's" for the format-4 chief judge column, "CJn" for the
                ' nominal chief judge and "Jn" otherwise. The shift values set how far left each
                ' label starts.
                If Nfo = 4 And J = Val(RawShtInf(0, 18)) Then
                    Y = "CHZ's"
                    FPcol = 15
                ElseIf Jno = Val(RawShtInf(0, 7)) Then
                    Y = "CJ" & Jno
                    FPcol = 6
                Else
                    Y = "J" & Jno
                    FPcol = 6
                End If
                If Val(Mid(RawShtInf(1, J), 1, 2)) < 10 Then FPcol = FPcol + 4
                e.Graphics.DrawString(Y, FntArial_08I, Brushes.Black, (PmrgL + 86 + ((J - 1) * 57) - FPcol), (PmrgT + Yadd))
            Next

            Yadd = Yadd + 16
            e.Graphics.DrawLine(Pens.Black, PmrgL, (PmrgT + Yadd), (PmrgL + 52 + (Noj * 57)), (PmrgT + Yadd))
            e.Graphics.DrawLine(Pens.Gray, PmrgL + 73 + (Noj * 57), (PmrgT + Yadd), (PmrgL + 173 + (Noj * 57)), (PmrgT + Yadd))
            Yadd = Yadd + 8

            ' TTLMARK adds up the K-factors of the rows printed below. Ten times this total is
            ' shown as the maximum possible score.
            TTLMARK = 0
            Ln = (1)
            ' Each figure takes two PdataFP rows: Ln holds the raw marks and factor, and Ln + 1
            ' holds the processed values. Ln therefore runs 1, 3, 5 and so on. With Figs + OaKs =
            ' 10 it ends after Ln = 19, which is 10 figures.
            Do

                X = PdataFP(0, Ln)
                ' A row code above 20 is an extra item rather than a figure. Its code minus 20
                ' indexes RawShtInf(2, ...), and characters 5 to 8 of that entry are printed. Each
                ' label is right-aligned against PmrgL + 19.
                If Val(X) > 20 Then
                    X = RawShtInf(2, (Val(X) - 20))
                    X = Mid(X, 5, 4)                                    'full MAN text
                    ScoreIfNsc = GetStringWide(FntArial_08R, X) - 12       'string width for right-alignment of full MAN text 
                Else
                    ScoreIfNsc = GetStringWide(FntArial_08R, X)
                End If
                e.Graphics.DrawString(X, FntArial_08R, Brushes.Black, (PmrgL + 19 - ScoreIfNsc), (PmrgT + Yadd))
                X = PdataFP(1, Ln)                                          'factor
                ScoreIfNsc = GetStringWide(FntArial_10R, X)
                e.Graphics.DrawString(X, FntArial_09R, Brushes.Black, (PmrgL + 56 - ScoreIfNsc), (PmrgT + Yadd))
                ' In K2 sequences an extra item shows 1 when its RawShtInf(2, ...) entry starts
                ' with "K01" and 0 otherwise. A figure shows RawShtInf(5, (Ln + 1) / 2), its
                ' figure index; for example, Ln = 5 gives figure 3.
                If RawShtInf(0, 11) = "K2" Then
                    If Val(PdataFP(0, Ln)) > 20 Then
                        X = RawShtInf(2, (Val(PdataFP(0, Ln)) - 20))
                        If Strings.Left(X, 3) = "K01" Then
                            X = ("1")
                        Else
                            X = ("0")
                        End If
                    Else
                        X = RawShtInf(5, ((Ln + 1) / 2))                               ' figure equivalant to OAK
                    End If
                    e.Graphics.DrawString(X, FntArial_07I, Brushes.Black, (PmrgL + 53), (PmrgT + Yadd))
                End If

                For J = 1 To Noj
                    X = PdataFP(J + 1, Ln)
                    ' FPsheetMarkHandler is called once for each judge's mark. Its values in X,
                    ' MaxCol and PenaltyType then pick the style: 1 is left-aligned small text, 2
                    ' and 3 are right-aligned, 4 is right-aligned with a rounded box widened by
                    ' PenaltyType, and any other value is drawn in IndianRed.
                    Call FPsheetMarkHandler(X, J, CJcol, PenaltyType, MaxCol, RtgArr, MnmArr)
                    ScoreIfNsc = GetStringWide(FntArial_09I, X)
                    Select Case MaxCol
                        Case 1
                            e.Graphics.DrawString(X, FntArial_08I, Brushes.Black, (PmrgL + 80 + ((J - 1) * 57)), (PmrgT + Yadd))
                        Case 2
                            e.Graphics.DrawString(X, FntArial_09I, Brushes.Black, (PmrgL + 105 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))
                        Case 3
                            e.Graphics.DrawString(X, FntArial_09I, Brushes.Black, (PmrgL + 105 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))
                        Case 4
                            e.Graphics.DrawString(X, FntArial_09I, Brushes.Black, (PmrgL + 105 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))
                            DrawRoundedRectangle(e, (PmrgL + 72 + ((J - 1) * 57) - PenaltyType), (PmrgT + Yadd), 32 + PenaltyType, 15, 1, 2)
                        Case Else
                            e.Graphics.DrawString(X, FntArial_09I, Brushes.IndianRed, (PmrgL + 105 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))
                    End Select
                Next

                ' After the judge loop, J is Noj + 1, so (J - 1) * 57 places these cells in the
                ' average column. Unless the chief judge column holds "HZ", the average is
                ' MnmArr(Ln, 0) / MnmArr(Ln, 1). A 0/0 result turns into the text "NaN" and the
                ' cell is left blank.
                If PdataFP(CJcol + 1, Ln) <> "HZ" Then                          '           FP10 sequence Score is nominal
                    X = (MnmArr(Ln, 0) / MnmArr(Ln, 1))
                    FPData = RoundNmbr(X, 2)
                Else
                    FPData = Df2
                End If
                If X = "NaN" Then FPData = ""
                ScoreIfNsc = GetStringWide(FntArial_09I, FPData)
                If Ptf Then e.Graphics.DrawString(FPData, FntArial_09I, Brushes.Gray, (PmrgL + 112 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))

                If PdataFP(CJcol + 1, Ln) <> "HZ" Then
                    If FPData > "" Then
                        ' The equivalent score is the average times the row's factor. For example,
                        ' an average of 7.5 with K 3 gives 22.5.
                        FPData = X * PdataFP(1, Ln)
                        FPData = RoundNmbr(FPData, 2)
                    End If
                Else
                    FPData = Df2
                End If
                ScoreIfNsc = GetStringWide(FntArial_09I, FPData)
                If Ptf Then e.Graphics.DrawString(FPData, FntArial_09I, Brushes.Gray, (PmrgL + 176 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))

                Yadd = Yadd + 16

                ' The second row prints the processed value from row Ln + 1 for each judge. The
                ' chief judge column is blank unless the format is 1. The values shown are also
                ' added into RtgArr(J, 2), and S13 builds the sum used for the row average.
                S13 = 0
                PrintBGthisline = True
                BackgroundStrips(e, (PmrgL), (PmrgT + Yadd), (PmrgL + 115 + (Noj * 57)), 15)
                For J = 1 To Noj
                    If J = CJcol And Nfo <> 1 Then
                        X = ""
                    Else
                        S13 = S13 + PdataFP(J + 1, Ln + 1)                                                       ' running rwy average to 3-dec places 
                        X = PdataFP(J + 1, Ln + 1)
                        X = RoundNmbr(X, 2)
                    End If
                    If IsNumeric(X) Then RtgArr(J, 2) = RtgArr(J, 2) + X
                    ScoreIfNsc = GetStringWide(FntArial_09B, X)
                    If Ptf Then e.Graphics.DrawString(X, FntArial_09B, Brushes.Black, (PmrgL + 108 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))
                Next

                ' The row average divides by Noj - Fo4f1. For example, with format 2, five judges
                ' and processed values 7, 8, 7.5 and 8.5, the average is 31 / 4 = 7.75, and with K
                ' 4 that gives 31.
                S14 = S13 / (Noj - Fo4f1)
                S22 = S14 * PdataFP(1, Ln)                                                             ' running rwy average to 3-dec places : multiply by factor                       
                TTLMARK = TTLMARK + PdataFP(1, Ln)
                X = S14
                FPData = RoundNmbr(X, 2)                                        '                       now to display these running rwy averages
                ScoreIfNsc = GetStringWide(FntArial_09B, FPData)
                If Ptf Then e.Graphics.DrawString(FPData, FntArial_09B, Brushes.Gray, (PmrgL + ((J - 1) * 57) + 112 - ScoreIfNsc), (PmrgT + Yadd))
                X = S22
                FPData = RoundNmbr(X, 2)                                        '                       now to display these running rwy averages
                ScoreIfNsc = GetStringWide(FntArial_09B, FPData)
                If Ptf Then e.Graphics.DrawString(FPData, FntArial_09B, Brushes.Gray, (PmrgL + ((J - 1) * 57) + 176 - ScoreIfNsc), (PmrgT + Yadd))

                Yadd = Yadd + 16

                ' Adds a 10-unit gap after the row Ln = 2 * (RawShtInf(0, 1) - RawShtInf(4, 0)) -
                ' 1. For example, the values 12 and 2 put the gap after Ln = 19, which is figure
                ' 10. This separates the trailing group of items.
                If RawShtInf(4, 0) > "" And Ln = ((2 * (((Val(RawShtInf(0, 1))) - Val(RawShtInf(4, 0))))) - 1) Then Yadd = Yadd + 10

                Ln = Ln + 2
            Loop Until Ln > ((Figs + OaKs) * 2)

            Yadd = Yadd + 5

            If Ptf Then e.Graphics.DrawLine(Pens.Black, PmrgL, (PmrgT + Yadd), (PmrgL + 52 + (Noj * 57)), (PmrgT + Yadd))
            If Ptf Then e.Graphics.DrawLine(Pens.Gray, PmrgL + 73 + (Noj * 57), (PmrgT + Yadd), (PmrgL + 173 + (Noj * 57)), (PmrgT + Yadd))
            Yadd = Yadd + 7

            ' GetScoreValidity returning "Y" means the sequence is locked. Any other value prints
            ' the pending-approval notice in dark red.
            Dim P01$ = GetScoreValidity(SeqCno, PilotNo)
            If P01 = "Y" Then
                X = "This sequence has been completed and locked: FPS sequence scores here are FINAL"
                If Ptf Then e.Graphics.DrawString(X, FntArial_08R, Brushes.Black, (PmrgL), (PmrgT + Yadd))
            Else
                X = "♦ Score sheet pending Aproval by the Chief Judge, marks and scores may later change"
                If Ptf Then e.Graphics.DrawString(X, FntArial_08R, Brushes.DarkRed, (PmrgL), (PmrgT + Yadd))
            End If

            Yadd = Yadd + 20
            S12 = 0
            OK = True
            ' OK is shared and ends up false if any judge carries a High/Low flag. The Anomalies
            ' and FP-sub rows appear only in that case.
            For J = 1 To Noj
                If ScoreArr(J, 0) > "" Then OK = False
            Next

            If OK = False Then
                If Ptf Then e.Graphics.DrawString("Anomalies:", FntArial_08I, Brushes.Black, (PmrgL), (PmrgT + Yadd))
                For J = 1 To Noj
                    If J = CJcol And Nfo <> 1 Then
                        X = ""
                    Else
                        X = ScoreArr(J, 0)
                        ScoreIfNsc = GetStringWide(FntArial_09B, X)
                        If Ptf Then e.Graphics.DrawString(X, FntArial_08I, Brushes.Black, (PmrgL + 108 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))
                    End If
                Next
                Yadd = Yadd + 14

            End If

            ' W1 is now reused as the pilot's column in SeqFsc, found the same way as in Tab7Dat.
            For W1 = 1 To UBound(SeqFsc, 2)
                If SeqFsc(0, W1) = "P" & Format(PilotNo, "000") Then Exit For
            Next

            If Ptf Then e.Graphics.DrawString("Scores:", FntArial_08I, Brushes.Black, (PmrgL), (PmrgT + Yadd))

            ' Judges without a flag show their SeqFsc processed score, and that score is added to
            ' S12. Flagged judges show their normalised score here and are not counted. Their
            ' processed Tab7Dat score is shown and added in the FP-sub row instead, so each
            ' counted judge adds exactly one value to S12.
            For J = 1 To Noj
                If J = CJcol And Nfo <> 1 Then
                    X = ""
                Else
                    If ScoreArr(J, 0) > "" Then
                        X = ScoreArr(J, 1)
                        FPData = RoundNmbr(X, 2)
                        ScoreIfNsc = GetStringWide(FntArial_09R, FPData)
                        If Ptf Then e.Graphics.DrawString(FPData, FntArial_09R, Brushes.Black, (PmrgL + 108 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))
                    Else

                        X = SeqFsc(J, W1)                                       '       SeqFsc(J, W1) = processed score : Now converting processed scores to displayed fig scores
                        FPData = RoundNmbr(X, 2)
                        ScoreIfNsc = GetStringWide(FntArial_09B, FPData)
                        If Ptf Then e.Graphics.DrawString(FPData, FntArial_09B, Brushes.Black, (PmrgL + 108 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))
                        S12 = S12 + SeqFsc(J, W1)                                       'running score total to 3-dec place

                    End If
                End If
            Next


            If OK = False Then
                Yadd = Yadd + 14
                If Ptf Then e.Graphics.DrawString("FP-sub:", FntArial_08I, Brushes.Black, (PmrgL), (PmrgT + Yadd))

                For J = 1 To Noj
                    If J = CJcol And Nfo <> 1 Then
                        X = ""
                    Else
                        If ScoreArr(J, 0) > "" Then
                            X = ScoreArr(J, 2)
                            ScoreIfNsc = GetStringWide(FntArial_09B, X)
                            If Ptf Then e.Graphics.DrawString(X, FntArial_09B, Brushes.Black, (PmrgL + 108 + ((J - 1) * 57) - ScoreIfNsc), (PmrgT + Yadd))
                            S12 = S12 + ScoreArr(J, 2)
                        End If
                    End If
                Next
            End If

            Yadd = Yadd + 23

            ' The total is averaged over the same judge count used for the row averages.
            S12 = S12 / (Noj - Fo4f1)
            ' The shared sequence and pilot numbers are set to this sheet before GetPilotMarks
            ' runs. PilotMarks is then indexed by ChzRow, the two-digit code of the first judge
            ' column.
            SequenceNumber = SeqCno : PilotNumber = PilotNo
            GetPilotMarks()                                                         '               get pilot mark data
            PenaltyChz = 0 : ChzRow = Val(Strings.Left(RawShtInf(1, 1), 2))
            ' When RawShtInf(0, 3) is positive, eight counted penalties apply. Each count in
            ' PilotMarks(ChzRow, 24..31) is multiplied by its rate in RawShtInf(3, 4..11). For
            ' example, a count of 2 at rate 5 adds 10.
            If (Val(RawShtInf(0, 3)) > 0) Then
                For J = 1 To 8                                                      'check if cNO penalties apply
                    zz = Val(PilotMarks(ChzRow, 23 + J))
                    If zz > 0 Then
                        S17 = zz
                        S18 = Val(RawShtInf(3, 3 + J))
                        PenaltyChz = PenaltyChz + (S17 * S18)
                    End If
                Next
            End If

            Dim ZeroFlightTime As Boolean
            ' When RawShtInf(0, 4) is positive, two timed values are checked: PilotMarks(ChzRow,
            ' 32) against RawShtInf(3, 12..14) and PilotMarks(ChzRow, 33) against RawShtInf(3,
            ' 15..17). These hold the lower limit, upper limit and rate.
            If Val(RawShtInf(0, 4)) > 0 Then                                        'check if ABR penalties apply
                ZeroFlightTime = False
                For J = 1 To 2
                    zz = Val(PilotMarks(ChzRow, 31 + J))
                    S19 = RawShtInf(3, 12 + (3 * (J - 1)))
                    ' A first value of zero with a positive lower limit sets ZeroFlightTime. The
                    ' shortfall is then the whole lower limit, and a red warning is printed next
                    ' to the penalty line.
                    If J = 1 And zz = 0 And S19 > 0 Then ZeroFlightTime = True
                    If zz > 0 Or ZeroFlightTime = True Then
                        S20 = RawShtInf(3, 13 + (3 * (J - 1)))
                        S21 = RawShtInf(3, 14 + (3 * (J - 1)))
                        S23 = (zz)
                        If J = 1 Then
                            ' The penalty is the distance outside the lower and upper limits times
                            ' the rate. For example, with limits 300 and 420, a rate of 0.5 and a
                            ' value of 450, it is 30 * 0.5 = 15. A value inside the limits adds
                            ' nothing.
                            If S23 < S19 Then
                                S17 = S19 - S23
                            Else
                                If S23 > S20 Then
                                    S17 = S23 - S20
                                Else
                                    S17 = 0
                                End If
                            End If
                            PenaltyChz = PenaltyChz + (S17 * S21)
                        ElseIf J = 2 And S19 > 0 And S20 > 0 Then
                            If S23 < S19 Then
                                S17 = S19 - S23
                            Else
                                If S23 > S20 Then
                                    S17 = S23 - S20
                                Else
                                    S17 = 0
                                End If
                            End If
                            PenaltyChz = PenaltyChz + (S17 * S21)
                        ElseIf J = 2 And S19 = 0 And S20 = 0 Then
                            S17 = S23 * S21
                            PenaltyChz = PenaltyChz + S17
                        End If
                    End If
                Next
            End If

            If Slock = "Y" Then
                X = "Final"
            Else
                X = "Interim"
            End If
            ' For K2 sequences the maximum is rebuilt from RawShtInf(0, 10) plus RawShtInf(3,
            ' 1..3) instead of the summed row factors.
            If SeqDesc(3, SeqCno) = "K2" Then TTLMARK = Val(RawShtInf(0, 10)) + Val(RawShtInf(3, 1)) + Val(RawShtInf(3, 2)) + Val(RawShtInf(3, 3))
            ' SequenceNumber is switched to RawShtInf(0, 16) before the score-factor lookup, so
            ' the factor is found under that sequence number.
            SequenceNumber = Val(RawShtInf(0, 16))
            Y = GetPilotScoreFactor(PilotNumber, SequenceNumber)                                                '           check if a score factor applies to this pilot
            e.Graphics.DrawString(X & " processed score total (of max. possible " & (TTLMARK * 10) & ") :", FntArial_08I, Brushes.Black, (PmrgL), (PmrgT + Yadd))
            FP = Format(S12, Df2)
            ScoreIfNsc = GetStringWide(FntArial_10I, FP)
            e.Graphics.DrawString(FP, FntArial_10I, Brushes.Black, (PmrgL + 340 - ScoreIfNsc), (PmrgT + Yadd - 2))
            Yadd = Yadd + 17
            ' A factor other than "1" scales the total and is printed as a percentage. For
            ' example, 0.95 prints "Minus 5%" and 270 becomes 256.5.
            If Y <> "1" Then
                S12 = CDbl(Y) * S12
                FP = RoundNmbr(S12, 2)
                ScoreIfNsc = GetStringWide(FntArial_10I, FP)
                Select Case CDbl(Y)
                    Case Is < 1.0
                        FPData = "Minus " & (1 - (CDbl(Y))) * 100 & "%"
                    Case Else
                        FPData = "Plus " & ((CDbl(Y)) - 1) * 100 & "%"
                End Select
                If Ptf Then e.Graphics.DrawString(FPData & " Score Factor", FntArial_08I, Brushes.DarkRed, (PmrgL + 25), (PmrgT + Yadd - 2))
                If Ptf Then e.Graphics.DrawString(FP, FntArial_10I, Brushes.DarkRed, (PmrgL + 340 - ScoreIfNsc), (PmrgT + Yadd - 2))
                Yadd = Yadd + 17
            Else
                Yadd = Yadd + 17
            End If

            If PenaltyChz > 0 Then
                e.Graphics.DrawString("Minus " & PenaltyChz & " penalty points:", FntArial_08I, Brushes.Black, (PmrgL), (PmrgT + Yadd))
                ' The figure shown is the scaled total minus the penalties. A negative result is
                ' replaced with Df2 before rounding.
                X = S12 - PenaltyChz
                If X < 0 Then X = Df2

                X = RoundNmbr(X, 2)
                ScoreIfNsc = GetStringWide(FntArial_10I, X)
                e.Graphics.DrawString(X, FntArial_10I, Brushes.Black, (PmrgL + 340 - ScoreIfNsc), (PmrgT + Yadd - 2))
                If ZeroFlightTime = True Then
                    X = "Check this pilots zero flight time!"
                    e.Graphics.DrawString(X, FntArial_08I, Brushes.Red, (PmrgL + 340), (PmrgT + Yadd - 2))
                End If
                Yadd = Yadd + 15
            Else
                e.Graphics.DrawString("No penalties to subtract", FntArial_08I, Brushes.Black, (PmrgL), (PmrgT + Yadd))
                Yadd = Yadd + 15
            End If

            e.Graphics.DrawString("Processed score valuation:", FntArial_08I, Brushes.Black, (PmrgL), (PmrgT + Yadd))
            ' The valuation subtracts the penalties, clamps the result at zero and gives it as a
            ' percentage of 10 * TTLMARK. For example, 270 - 15 = 255 against a maximum of 300 is
            ' 85.00.
            If S15 = 0 Then                                                         ' no pro-rate applies
                S12 = S12 - PenaltyChz
                If S12 < 0 Then S12 = 0
                X = Format(100 * (S12 / (10 * TTLMARK)), Df2)                      '               % of the maximum possible score
                ScoreIfNsc = GetStringWide(FntArial_10I, X)
            Else
                S12 = S15 * S12                                                     ' normalise the total score by the factor             
                S12 = S12 - PenaltyChz
                If S12 < 0 Then S12 = 0
                X = Format(100 * (S12 / (10 * TTLMARK)), Df2)                      '               % of the maximum possible score
                ScoreIfNsc = GetStringWide(FntArial_10I, X)
            End If
            e.Graphics.DrawString(X, FntArial_10I, Brushes.Black, (PmrgL + 340 - ScoreIfNsc), (PmrgT + Yadd - 2))
            e.Graphics.DrawString("%", FntArial_08I, Brushes.Black, (PmrgL + 333), (PmrgT + Yadd))
            Yadd = Yadd + 17

            '                                                                               here end the page 2 print definition

            e.Graphics.DrawLine(Pens.Black, PmrgL, (PmrgT + Yadd), (PmrgL + 331), (PmrgT + Yadd))                                             '           print footer / signature
            Yadd = Yadd + 7
            ' The footer globals are set before FooterBuild, using the "Snn" sequence tag and the
            ' calculation type from RawShtInf(0, 8).
            FooterType = 2
            FooterOfst = (0)
            CalcType = RawShtInf(0, 8)
            FooterBuild("S" & (SeqCno.ToString.PadLeft(2, "0")))
            FooterPrint(sender, e)

            e.HasMorePages = False
            ' PrintCopy counts the copies of the current pilot's sheet. While copies remain, the
            ' same page is requested again and PageCount does not advance.
            PrintCopy = PrintCopy + 1
            If PrintCopy <= PrintCopies Then                                                                                        'does another copy have to be printed
                e.HasMorePages = (True)
                Exit Sub
            Else
                ' After the last copy, PrintCopy is reset to 1 and MarkedP moves on.
                ' MakePilotProcSheet prepares the next pilot, and the job ends when MarksOK comes
                ' back false or all Pcnt pilots are done.
                PrintCopy = 1                                                                                                           ' NO, not so - done 
                MarkedP = MarkedP + 1
                If MarkedP <= Pcnt Then
                    MakePilotProcSheet(MarkedP)                                                                                         ' mark in all pilots marks 
                    If MarksOK = (False) Then
                        e.HasMorePages = (False)
                        Exit Sub
                    End If
                Else
                    e.HasMorePages = (False)
                    Exit Sub
                End If
            End If

            ' PageCount counts finished pilot sheets. A sheet that was actually drawn ends this
            ' event. A skipped sheet goes round the loop again with the next pilot, still on the
            ' same page.
            PageCount = PageCount + 1
            If Ptf Then Exit Do

        Loop

        ' More pages are requested until PageCount passes PrintLastPage. At the end PrintCopies is
        ' set back to 1.
        If PageCount <= PrintLastPage Then                                                                                          ' are we done printing the range of pages requested
            e.HasMorePages = True                                                                                                   ' no, not yet done so more pages yet to print
        Else
            PrintCopies = 1
            e.HasMorePages = False
        End If

    End Sub

End Class
