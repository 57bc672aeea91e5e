Imports System.Text

Partial Public Class Frm_WebContestTeamReport

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Works on the class-level PilotNo, CJcol, Figs, OaKs, Oak and the Tab*Dat tables. RepSeq
    ''' picks the sequence's settings, its diagram image and the page name. The method returns early
    ''' with no file written when there are fewer than two judges, when the pilot has no figures,
    ''' when the sheet type is "3", or when the M/F filter excludes the pilot.
    ''' </summary>
    Private Sub CreateWebFP_ProcShts(RepSeq As Integer)
        'Pilot fairplay score sheets ** N.B. 2 Events Per Sheet ** for selected sequence and selected pilot
        Dim Jdgn As Integer, TtlSqFSC As Double, BuildTab As Boolean = True
        Dim EndMsg As String, LevelCode As String, ProcCatgry As String, Proccd As String
        Dim PstrtEndPhp As String, PformT As String, Lpp As String, Rpp As String
        Dim PformR1 As String, PformR5 As String, PageStart As String, PageEnd As String
        Dim SdsI As String, TpCm As String, SeqTitle As String, LevChk As String
        Dim PrimUpperImg As String, PnmSex As String, Phr As String, PdF As String, Jdr As String
        Dim HdrLine As String, HexisedName As String, k1k2K3 As String, reph1 As String
        Dim TtlPp As String, CreateWWWphotoName As String, PilRef As String, CellTxt As String
        Dim CJdetailsA As String, CJdetailsB As String, JdgLabel As String, Frpp As String
        Dim ProcMark As String, HiLo As String, FpPenlties As String, Aresult As String
        Dim BuildStr As String, PageName As String
        Dim Jpc As Integer, FigNo As Integer, FldNo As Integer, PilCol As Integer, Jdg As Integer
        Dim SheetType As Integer, RowNo As Integer, phtop As Integer, StartPos As Integer, EndPos As Integer
        Dim Rs As Integer, RHS1 As Integer, RHS5 As Integer, PrevLineByte As Integer
        Dim TopPx As Integer, elevTop As Integer, BoxHt As Integer, PenRows As Integer
        Dim FigCount As Integer, FlagIdx As Integer
        Dim FiguresAVarge As Double, SheetScore As Double, Kf As Double, FigImgSz As Double
        Dim FpCor As Boolean, Photo_OK As Boolean, SendFiles As Boolean, PlCtMk As Boolean
        Dim SsHoA(1, 1) As Double
        Dim JdgHOA(1, 1) As Double
        Dim FihixLo(1, 2) As String
        Dim KVstring() As Integer, Kvlu() As Integer, RawInScores() As Double
        Dim SeqImage As Bitmap, PhotoX As Image, PhotoBoxPic As PictureBox, GetFigImage As Image
        Dim Dc0 As String = "0" & Dc & "0"
        Dim BlueFont As String = "<font color=" & Chr(34) & "#0000CC"
        Dim RedFont As String = "<font color=" & Chr(34) & "#FF0000"
        Dim FscTopHdr As String = "<b><font style=" & Chr(34) & "font-size: 9pt" & Chr(34) & " face=" & Chr(34) & "Arial" & Chr(34) & ">Fsc</font></b>"
        Dim ReFSCTopHdr As String = "<font color=" & Chr(34) & "#FF0000" + Chr(34) & " style=" & Chr(34) & "font-size: 9pt" & Chr(34) & " face=" & Chr(34) & "Arial" & Chr(34) & ">Fsc</font>"
        Dim BsMrk As String = "<font size=" & Chr(34) & "1" & Chr(34) & "><i>"
        Dim EsMrk As String = "</i></font>" & vbCrLf & TAB & TAB & "<font style=" & Chr(34) & "font-size: 9pt" & Chr(34) & ">&nbsp;PrFx</font>"
        Dim Ehr As String = "<font color=" & Chr(34) & "#FF0000" + Chr(34) + ">"
        Dim Ejd As String = "<font color=" & Chr(34) & "#0000CC" + Chr(34) + ">"
        Dim FscTopHdrDd As String = "<font size=" & Chr(34) & "1" & Chr(34) & "><b>Fsc</b>"
        Dim FscTopHdrRd As String = "<font size=" & Chr(34) & "1" & Chr(34) & " color=" & Chr(34) & "#CC0000" & Chr(34) & ">Fsc"
        Dim FscTopHdrPz As String = "<font size=" & Chr(34) & "1" & Chr(34) & ">FP_status</font>"
        Dim SetSheets As New StringBuilder

        ' EndMsg is set here but is overwritten in the one-judge branch before it is used.
        EndMsg = "FPS Score Sheets begin" + vbCrLf +
            Space(13) & "- " & NameEvent & vbCrLf +
            Space(13) & "- " & Combo_Reports.SelectedItem.ToString + vbCrLf
        Frm_ResultsCalculate.Height = ResCalcHt
        Frm_ResultsCalculate.Refresh()
        'No of judges and pilots
        NumPilots = UBound(PwithMarks)  'All pilots for sequence
        NumJdgs = UBound(Tab1Dat)
        ' A sheet needs at least two judges. The sequence info is turned into one line with ¦ as
        ' the separator, shown in an information message, and nothing is written.
        If NumJdgs < 2 Then
            EndMsg = ""
            GetSequenceInfo(EndMsg)
            EndMsg = EndMsg.Replace(vbCrLf, "¦ ")
            Msg_Text = "Can't proceed ..."
            Msg_Text = Msg_Text + EndMsg + "¦Processed Marks sheets will not be produced with only one Judge."
            Msg_Text = Msg_Text + "¦Please discard your tabled Report as the popUp links are not valid."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Return
        End If
        ' Resets the shared figure counters. Oak is sized 0..3 so that oak figures 21, 22 and 23
        ' map to indexes 1 to 3.
        Figs = 0
        OaKs = 0
        ReDim Oak(3)
        LevelCode = Tab3Dat(0, 1)
        ' The field codes in row 0 come in two lengths. A 10-character code has the figure number
        ' at position 5, a longer one at position 8. The K value is three characters starting four
        ' places earlier.
        Select Case Len(LevelCode)
            Case 10
                Jpc = 5
            Case Else
                Jpc = 8
        End Select
        For FldNo = 1 To UBound(Tab3Dat, 2)
            ' The last three characters of the field code are the pilot number, so only this
            ' pilot's columns are counted. Figs ends up as the highest normal figure number (20 or
            ' less).
            If Val(Strings.Right(Tab3Dat(0, FldNo), 3)) = PilotNo Then
                FigNo = Val(Mid$(Tab3Dat(0, FldNo), Jpc, 2))
                If FigNo > Figs And FigNo <= 20 Then Figs = FigNo               'Normal Figure
                If FigNo > 20 Then Oak(FigNo - 20) = 1                          'Oak
            End If
        Next FldNo
        ' With no normal figures there are no rows to print, so the method stops before any file
        ' is touched.
        If Figs = 0 Then Exit Sub
        For FldNo = 1 To 3
            OaKs += Oak(FldNo)   'Total oaks
        Next FldNo
        'Find judge position of chief judge
        For FldNo = 1 To NumJdgs
            ' This is a first choice of the chief judge column, used only while PilDat1 is built.
            ' CJcol is looked up again below, after SetRawShtInf, before any page cell is filled.
            If Val(Strings.Left(RawShtInf(6, FldNo), 2)) = Val(RawShtInf(1, 16)) Then
                CJcol = FldNo
                Exit For
            End If
        Next FldNo
        ' Rows: 0 is the figure number, 1 is the K value, and from 2 on there is one row per
        ' judge. Each figure takes two adjacent columns: the odd one holds the processed mark and
        ' the even one the FairPlay score.
        ReDim PilDat1(NumJdgs + 4, 2 * (Figs + OaKs))       'Pilot_Figure_Mark results data 0=FigNo, 1=KValue, 2=Jge1...
        PilCol = 1
        For FldNo = 1 To UBound(Tab2Dat, 2)
            If Val(Strings.Right(Tab2Dat(0, FldNo), 3)) = PilotNo Then
                PilDat1(0, PilCol) = Val(Mid$(Tab2Dat(0, FldNo), Jpc, 2))
                PilDat1(0, PilCol + 1) = PilDat1(0, PilCol)
                PilDat1(1, PilCol) = Val(Mid$(Tab2Dat(0, FldNo), Jpc - 4, 3))
                ' The chief judge column's category decides the FairPlay column. When it is HZ,
                ' every judge's FairPlay value for that figure is "0" instead of the Tab4Dat
                ' value.
                ProcCatgry = Tab2Dat(CJcol, FldNo)  'value = HZ/ point value /
                For Jdg = 1 To NumJdgs
                    Proccd = Tab2Dat(Jdg, FldNo)    'value = procd mark
                    ' Unless PZ is set, a Dc0 mark is stored as the symbol "SZ" rather than as a
                    ' number.
                    If Proccd = Dc0 And PZ = False Then Proccd = "SZ"
                    PilDat1(Jdg + 1, PilCol) = Proccd
                    If ProcCatgry = "HZ" Then
                        PilDat1(Jdg + 1, PilCol + 1) = "0"
                    Else
                        PilDat1(Jdg + 1, PilCol + 1) = Tab4Dat(Jdg, FldNo)
                    End If
                    ' Tab3Dat flags each mark as high (MH), low (ML, which also covers MS:PZ) or
                    ' over 60% (M6). The prefix travels with the mark so the figure loop can show
                    ' it as an anomaly.
                    If Tab3Dat(Jdg, FldNo) = "MS:HI" Then
                        PilDat1(Jdg + 1, PilCol) = "MH" & PilDat1(Jdg + 1, PilCol)
                    ElseIf Tab3Dat(Jdg, FldNo) = "MS:LO" Or Tab3Dat(Jdg, FldNo) = "MS:PZ" Then
                        PilDat1(Jdg + 1, PilCol) = "ML" & PilDat1(Jdg + 1, PilCol)
                    ElseIf Tab3Dat(Jdg, FldNo) = "MS:60" Then
                        PilDat1(Jdg + 1, PilCol) = "M6" & PilDat1(Jdg + 1, PilCol)
                    End If
                Next Jdg
                PilCol += 2
            End If
        Next FldNo
        'Tabulate figures by figure number
        ReDim KVstring(UBound(PilDat1, 2))
        ReDim Kvlu(UBound(PilDat1, 2))
        For FldNo = 1 To UBound(PilDat1, 2) Step 2
            KVstring(FldNo) = FldNo
            KVstring(FldNo + 1) = FldNo + 1
            ' Sort keys keep each figure's pair together and in order. For example, figure 3 in
            ' columns 1 and 2 gets keys 30 and 31, and figure 1 in columns 3 and 4 gets keys 10
            ' and 11. After sorting, PilDat2 takes columns 3, 4, 1, 2. Oak figures (21 to 23) get
            ' keys from 210 up and so sort after every normal figure. Index 0 keeps key 0 and
            ' stays first.
            Kvlu(FldNo) = Val(PilDat1(0, FldNo)) * 10
            Kvlu(FldNo + 1) = (Val(PilDat1(0, FldNo)) * 10) + 1
        Next FldNo
        Array.Sort(Kvlu, KVstring)
        ReDim PilDat2(UBound(PilDat1, 1), UBound(PilDat1, 2))
        For FldNo = 0 To UBound(PilDat1, 2)
            For Jdgn = 0 To UBound(PilDat1, 1)
                PilDat2(Jdgn, FldNo) = PilDat1(Jdgn, KVstring(FldNo))
            Next Jdgn
        Next FldNo
        '****************************** STORE DATA IN WEB FILES ******************
        If RawShtInf(0, 8) = "3" Then Exit Sub
        SendFiles = True
        SendSupportFiles()
        ' The report's score-sheet size setting picks the narrow ("Min") or the full template. The
        ' narrow one adds 40px of panel width per judge beyond the first, the full one 50px. For
        ' example, with 5 judges and a template offset of 300, elevTop is 300 + 4 × 50 = 500.
        Select Case CStr(GetX(Rtok & "scoreshtsize"))
            Case "Min"
                Min_wd = True
                Rmaster = My.Computer.FileSystem.ReadAllText(DirAppc & "/ConSys_PilotFpPageMin.htm")
                phtop = InStr(Rmaster, "id=" & Chr(34) & "PilotFPS" & Chr(34), vbTextCompare)
                ' The panel's pixel offset is read as the three characters found 28 positions
                ' after the id="PilotFPS" attribute, so the template must keep that layout.
                TopPx = CInt(Mid(Rmaster, phtop + 28, 3))
                phtop = InStr(Rmaster, "<!--Htop-->", vbTextCompare)
                ' The page header is everything before the <!--Htop--> marker, less the line break
                ' just ahead of it.
                PstrtEndPhp = Mid(Rmaster, 1, phtop - 2)
                elevTop = TopPx + ((NumJdgs - 1) * 40)
                PstrtEndPhp = TxReplace(PstrtEndPhp, "contest_date", NameEvent, 1)
            Case Else
                Min_wd = False
                Rmaster = My.Computer.FileSystem.ReadAllText(DirAppc & "/ConSys_PilotFpPage.htm")
                phtop = InStr(Rmaster, "id=" & Chr(34) & "PilotFPS" & Chr(34), vbTextCompare)
                TopPx = CInt(Mid(Rmaster, phtop + 28, 3))
                phtop = InStr(Rmaster, "<!--Htop-->", vbTextCompare)
                PstrtEndPhp = Mid(Rmaster, 1, phtop - 2)
                elevTop = TopPx + ((NumJdgs - 1) * 50)
                PstrtEndPhp = TxReplace(PstrtEndPhp, "contest_date", NameEvent + " at " + NameAirfield + ", " + NameDateRange, 1)
        End Select
        'Prepare generic html
        'Retain Headers
        phtop = InStr(Rmaster, "<!--Htop-->", vbTextCompare)
        ' Each section runs from just after one marker and its line break to just before the line
        ' break ahead of the next marker. The +11 skips a nine-character marker plus CRLF, and the
        ' -12 in the length drops the CRLF before the next marker.
        StartPos = InStr(Rmaster, "<!--L1-->", vbTextCompare)
        PformT = Mid(Rmaster, phtop + 13, StartPos - phtop - 14)

        EndPos = InStr(Rmaster, "<!--L2-->", vbTextCompare)
        Lpp = Mid(Rmaster, StartPos + 11, EndPos - StartPos - 12)

        Rs = InStr(Rmaster, "<!--R0-->", vbTextCompare)
        Rpp = Mid(Rmaster, EndPos + 11, Rs - EndPos - 12)

        RHS1 = InStr(Rmaster, "<!--R1-->", vbTextCompare)
        PformR1 = Mid(Rmaster, Rs + 11, RHS1 - Rs - 12)

        RHS5 = InStr(Rmaster, "<!--R5-->", vbTextCompare)
        PformR5 = Mid(Rmaster, RHS1 + 11, RHS5 - RHS1 - 12)

        ' TxRawScores, unlike the other sections, keeps its <!--R0--> marker. TxPensToEnd runs
        ' from after <!--R5--> to the end of the template.
        TxRawScores = Mid(Rmaster, Rs, RHS1 - Rs - 1)
        TxPensToEnd = Mid(Rmaster, RHS5 + 11, Len(Rmaster) - RHS5)

        ' SetRawShtInf must run before the sheet type and the judge and chief judge fields of
        ' RawShtInf are read below.
        SetRawShtInf(RepSeq, PilotNo)
        ' Token examples: pilot 7 gives "pilot007_" and report 12 gives "report012_". These
        ' prefixes form the GetX setting keys.
        SdsI = "pilot" & PilotNo.ToString.PadLeft(3, CChar("0")) & "_"                       'set pilot settings token
        Rtok = "report" & ReportNmbr.ToString.PadLeft(3, CChar("0")) & "_"                  'set report header file name token
        TpCm = ""
        SheetType = CInt(Val(RawShtInf(0, 8)))                                              'Sheet type
        Select Case SheetType
            ' Sheet types 2 and 4 leave one judge column out of the judge count, so RowNo becomes
            ' the amount taken from NumJdgs when the sequence average is taken.
            Case 2, 4
                RowNo = 1
            Case Else
                RowNo = 0
        End Select

        ' PageStart is the template for one figure row. Each figure's row starts from a fresh copy
        ' of it.
        PageStart = Lpp + Rpp
        SeqTitle = CStr(GetX("seq" & RepSeq.ToString.PadLeft(2, CChar("0")) & "_title"))
        LevChk = "FP"
        PrimUpperImg = CStr(GetX("seq" & RepSeq.ToString.PadLeft(2, CChar("0")) & "_k123"))
        PnmSex = CStr(GetX(SdsI & "sex"))
        MF_Both = CStr(GetX(Rtok & "chkmforboth"))    'filter both file report
        ' The page is made only when the report takes both sexes ("B") or when its filter letter,
        ' upper-cased, equals the pilot's sex setting. Otherwise the method returns with nothing
        ' written.
        If MF_Both = "B" Or UCase$(MF_Both) = PnmSex Then                  'check whether filter out M/F
        Else : Return                                                     'abort
        End If
        Phr = CStr(GetX(SdsI & "name1")) & " " & CStr(GetX(SdsI & "name2"))
        PdF = Phr
        Jdr = CStr(GetX(SdsI & "nat"))
        ' The nationality, when present, is appended in brackets to the display name, which also
        ' goes onto the progress form.
        If Jdr > "" Then PdF = PdF + " (" + Trim(Jdr) + ")"
        Frm_ResultsCalculate.Lab_PilotIdent.Text = PdF
        Frm_ResultsCalculate.Lab_PilotIdent.Refresh()
        Cname = CStr(GetX("admin_icfn"))
        FixBadChrs(Cname, True, True, False)
        ' The icon file name, with ".ctx" removed, becomes the suffix of the diagram file name.
        ' For example, "open2.ctx" gives "_open2.png".
        Cname = "_" + Cname.Replace(".ctx", "") + ".png"
        SeqDiagIdent = "SeqImg_"
        HdrLine = ""
        ' K1 and K3 sequences share one diagram per sequence (SeqImg_sNN…). A free unknown uses
        ' its own ident from GetFreeUnkIdent. Any other sequence has one diagram per pilot
        ' (SeqImg_pNNNsNN…).
        Select Case PrimUpperImg
            Case "K1", "K3"
                SeqDiagIdent += "s" + Format(Val(RepSeq), "00") + Cname
            Case Else
                If SeqDesc(12, RepSeq) = "U" Then    'free unknown
                    GetFreeUnkIdent(PilotNo, RepSeq, HdrLine)
                    SeqDiagIdent += "u" + HdrLine + "s" + Format(Val(RepSeq), "00") + Cname
                Else
                    SeqDiagIdent += "p" + Format(PilotNo, "000") + "s" + Format(Val(RepSeq), "00") + Cname
                End If
        End Select

        PenRows = 0
        ' Penalty detail rows add height only when the penalty details menu is checked and the
        ' full-width template is used.
        If Menu_PenaltyDetails.Checked And Min_wd = False Then PenRows = CInt(Val(RawShtInf(0, 3)) + Val(RawShtInf(0, 4)))
        FigCount = Figs + OaKs

        ' Box height grows 38px per figure and 19px per penalty row. For example, 9 figures plus 1
        ' oak with 2 penalty rows gives 190 + 380 + 38 = 608.
        BoxHt = 190 + (FigCount * 38) + (PenRows * 19)   'Increase box size
        FigImgSz = 1

        'Check for seq_diagram and insert image
        If My.Computer.FileSystem.FileExists(DirSeqs + "/" + SeqDiagIdent) Then
            FileCopy(DirSeqs + "/" + SeqDiagIdent, WebStoreFolder + "/" + SeqDiagIdent)
            SeqImage = CType(Image.FromFile(DirSeqs + "/" + SeqDiagIdent), Bitmap)
            ' A diagram wider than the panel is scaled down to fit, and a narrower one keeps its
            ' size. For example, with elevTop 500 and an 800px-wide image, FigImgSz is 0.625. The
            ' scaled size replaces the 5x5 transparent placeholder in the totals section, and the
            ' scaled height is added to the box.
            If elevTop < SeqImage.Width Then FigImgSz = elevTop / SeqImage.Width
            k1k2K3 = "width=" & Chr(34) & "5" & Chr(34) & " height=" & Chr(34) & "5" & Chr(34) & " src=" & Chr(34) & "5x5-transparent.gif" & Chr(34)
            reph1 = "width=" & Invts & CInt(SeqImage.Width * FigImgSz) & Invts & " height=" & Invts & CInt(SeqImage.Height * FigImgSz) &
                    Invts & " src=" & Invts & SeqDiagIdent & Invts & ""
            TxPensToEnd = TxReplace(TxPensToEnd, k1k2K3, reph1, 1)
            BoxHt = BoxHt + CInt(SeqImage.Height * FigImgSz)
            SeqImage.Dispose()
        End If

        TtlPp = 63
        HdrLine = Phr
        HexisedName = NameToHex(HdrLine)      'Name in Hex format 

        Photo_OK = True
        FixBadChrs(HdrLine, False, False, False)
        GetxFlags()
        ' A photo is used only when score sheets are checked, character 66 of Flags is "Y", and a
        ' jpg named after the pilot's cleaned name exists. It is saved as a 60×84 thumbnail named
        ' by the hex form of the name. Any failure removes the photo div instead.
        If Menu_ScoreSheets.Checked And Mid$(Flags, 66, 1) = "Y" And My.Computer.FileSystem.FileExists(DirPhot & "/" & HdrLine & ".jpg") Then
            Try
                PhotoX = Image.FromFile(DirPhot & "/" & HdrLine & ".jpg")
                PhotoBoxPic = New System.Windows.Forms.PictureBox()
                'The following code resizes the image to a thumbnail.  It does this to reduce the file storage size.
                PhotoBoxPic.Image = PhotoX.GetThumbnailImage(60, 84, Nothing, New System.IntPtr)
                CreateWWWphotoName = Lab_WebStoreFolder.Text & "/photo_" & HexisedName & ".jpg"
                PhotoBoxPic.Image.Save(CreateWWWphotoName, System.Drawing.Imaging.ImageFormat.Jpeg)
                PhotoBoxPic.Image.Dispose()
                PhotoBoxPic.Dispose()
                PhotoX.Dispose()
                PstrtEndPhp = TxReplace(PstrtEndPhp, "5x5-transparent.gif", "photo_" & HexisedName & ".jpg", 1)
                PstrtEndPhp = TxReplace(PstrtEndPhp, "width=" & Chr(34) & "5" & Chr(34), "width=" & Chr(34) & "60" & Chr(34), 1)
                PstrtEndPhp = TxReplace(PstrtEndPhp, "height=" & Chr(34) & "5" & Chr(34), "height=" & Chr(34) & "84" & Chr(34), 1)
                ' With a photo present, the photo div's 255px offset is moved to sit 60px inside
                ' the widened panel.
                PstrtEndPhp = TxReplace(PstrtEndPhp, "255px", CStr(elevTop - 60) & "px", 1)
                TtlPp = 0
            Catch If_Err As Exception
                Photo_OK = False
                DeleteThisDiv("thephoto", PstrtEndPhp)
            End Try
        Else
            Photo_OK = False
            DeleteThisDiv("thephoto", PstrtEndPhp)
        End If

        k1k2K3 = CStr(GetX("report" & ReportNmbr.ToString.PadLeft(3, CChar("0")) & "_" & "chknat"))
        ' Jpc is reused here as the flag's distance from the panel edge: 115px when a photo sits
        ' beside it, 40px without one.
        Jpc = 115
        If k1k2K3 = "Y" Then                                     'Only display flags if requested
            If Photo_OK = False Then Jpc = 40
            'Flag choices
            Try
                GetFigImage = GetFlagImage(Jdr, 48)
                If GetFigImage IsNot Nothing Then
                    FlagIdx = Array.IndexOf(Flag_TLA, Jdr)
                    ' Array.IndexOf gives -1 for a missing code, and index 0 is also excluded by
                    ' this test. In both cases the flag placeholder stays unchanged. The flag file
                    ' name is Flag_Name + TLA + "48.png", and the file is copied into the web
                    ' store folder.
                    If FlagIdx > 0 Then 'Means that countrycode was found in the Flag table
                        HdrLine = Flag_Name(FlagIdx) & Flag_TLA(FlagIdx) & "48.png"     '48 can change for different sizes SRC=<FLAG_NAME><TLA><size>.png
                        PstrtEndPhp = TxReplace(PstrtEndPhp, "10x10-transparent.gif", HdrLine, 1)
                        PstrtEndPhp = TxReplace(PstrtEndPhp, "left: 206px", "left: " & CStr(elevTop - Jpc) & "px", 1)

                        HexisedName = DirAppc + "/flags/" + HdrLine     'Source
                        CopyFileToTargetFolder(DirAppc & "/flags/" + HdrLine, WebStoreFolder)
                    End If
                End If
            Catch
                DeleteThisDiv("theflag", PstrtEndPhp)
            End Try
        End If

        ' Replacement starts 60 characters before the status text. When the status is final, the
        ' start moves to the <!--R0--> marker and the cell's style class is swapped as well.
        phtop = InStr(PformR1, "SheetStatus", vbTextCompare) - 60
        PilRef = GetScoreValidity(RepSeq, PilotNo)

        If PilRef = "Y" Then                    'Sequence/Pilot status indicated in FP table
            phtop = InStr(PformR1, "<!--R0-->", vbTextCompare)
            PformR1 = TxReplace(PformR1, "auto-style13", "auto-style2", phtop)
            PformR1 = TxReplace(PformR1, "SheetStatus", "Sequence completed, FairPlay scores are FINAL", phtop)
        Else
            PformR1 = TxReplace(PformR1, "SheetStatus", "♦ Score sheet pending Aproval, data may change", phtop)
        End If

        ' Maps the short level name to its long name through the first 12 entries. When none
        ' matches, TpCm stays empty and the title starts with " : ".
        CellTxt = Level
        For FldNo = 1 To 12
            If LevelShort(FldNo) = CellTxt Then
                TpCm = LevelLong(FldNo)
                Exit For
            End If
        Next FldNo
        'Find CJ column
        If SheetType = 4 Then                            'Chief judge column given by sheet info
            CJcol = CInt(RawShtInf(0, 18))
        Else
            For FldNo = 1 To NumJdgs
                Jdg = CInt(Strings.Left(RawShtInf(1, FldNo), 2))
                JdgClpToJdgIndNo(CInt(Jdg), Jdgn, False)   'Find legacy col ref from CJ flag
                If Jdgn = CDbl(RawShtInf(1, 16)) Then
                    CJcol = FldNo
                    Exit For
                End If
            Next FldNo
        End If
        PstrtEndPhp = TxReplace(PstrtEndPhp, "pname", PdF, 1)
        If Min_wd = True Then
            PstrtEndPhp = TxReplace(PstrtEndPhp, "contest_date", NameEvent, 1)
        Else
            PstrtEndPhp = TxReplace(PstrtEndPhp, "contest_date", NameEvent + " at " + NameAirfield + ", " + NameDateRange, 1)
        End If
        PstrtEndPhp = TxReplace(PstrtEndPhp, "level_seq", TpCm & " : " & SeqTitle, 1)
        'Output to Judge Details() Data headers
        reph1 = CStr(GetX("officer_cjnat"))            'Chief judge nationality
        If reph1 > "" Then
            reph1 = " (" & reph1 & ")"
        End If
        ' The sequence's chief judge is looked up in JudgeReg. When it is the contest chief judge,
        ' the contest officer's nationality is shown; otherwise the registered one is.
        FldNo = CInt(Val(RawShtInf(1, 16)))
        HdrLine = JudgeReg(0, FldNo)     'Set to contest chief judge
        If NameCJ = HdrLine Then
            HdrLine = "Contest Chief Judge: " & NameCJ & reph1
        Else
            HdrLine = "Sequence Chief Judge: " & HdrLine
            If JudgeReg(1, FldNo) > "" Then HdrLine = HdrLine + " (" + JudgeReg(1, FldNo) + ")"
        End If

        ' Sheet type 4 leaves the last judge off the list, and type 2 skips the chief judge
        ' column. Each entry reads "number - name": for example, "07 Smith" becomes "7 - Smith".
        ' The last ", " is trimmed afterwards.
        Select Case SheetType
            Case 1, 2, 3
                Jdgn = 0
            Case 4
                Jdgn = 1
        End Select
        k1k2K3 = "Judges: "         'Set to initalise string prefix
        For FldNo = 1 To NumJdgs - Jdgn
            If SheetType = 2 And FldNo = CJcol Then
                'skip CJ column
            Else
                k1k2K3 = k1k2K3 & Val(Mid$(RawShtInf(1, FldNo), 1, 2)) & " - " & Trim(Mid$(RawShtInf(1, FldNo), 4, Len(RawShtInf(1, FldNo)) - 3)) + ", "
            End If
        Next FldNo
        If Strings.Right(k1k2K3, 2) = ", " Then k1k2K3 = Strings.Left(k1k2K3, Len(k1k2K3) - 2)
        PrevLineByte = InStr(PstrtEndPhp, "<!--H5-->", vbBinaryCompare)
        PstrtEndPhp = TxReplace(PstrtEndPhp, "judges", k1k2K3, PrevLineByte)                       ' List of all judges

        'Copy judge columns for each extra judge
        If NumJdgs > 2 Then
            StartPos = InStr(PformT, "<!--H7a-->", vbTextCompare)
            EndPos = InStr(PformT, "<!--H7b-->", vbTextCompare)
            CJdetailsA = Mid(PformT, StartPos, EndPos - StartPos)
            k1k2K3 = CJdetailsA

            For FldNo = 3 To NumJdgs
                CJdetailsA = CJdetailsA & k1k2K3
            Next FldNo
            PformT = TxReplace(PformT, k1k2K3, CJdetailsA, 1)

            StartPos = InStr(PageStart, "<!--L1a-->", vbTextCompare) + 12
            EndPos = InStr(PageStart, "<!--L1b-->", vbTextCompare) - 2
            CJdetailsB = Mid(PageStart, StartPos, EndPos - StartPos)
            k1k2K3 = CJdetailsB

            For FldNo = 3 To NumJdgs
                CJdetailsB = CJdetailsB & k1k2K3
            Next FldNo
            PageStart = TxReplace(PageStart, k1k2K3, CJdetailsB, 1)

            StartPos = InStr(PageStart, "<!--L2a-->", vbTextCompare) + 12
            EndPos = InStr(PageStart, "<!--L2b-->", vbTextCompare) - 2
            CJdetailsB = Mid(PageStart, StartPos, EndPos - StartPos)
            k1k2K3 = CJdetailsB

            For FldNo = 3 To NumJdgs
                CJdetailsB = CJdetailsB & k1k2K3
            Next FldNo
            PageStart = TxReplace(PageStart, k1k2K3, CJdetailsB, 1)

            StartPos = InStr(PformR5, "<!--R1a-->", vbTextCompare) + 12
            EndPos = InStr(PformR5, "<!--R1b-->", vbTextCompare) - 2
            CJdetailsB = Mid(PformR5, StartPos, EndPos - StartPos)
            k1k2K3 = CJdetailsB

            For FldNo = 3 To NumJdgs
                CJdetailsB = CJdetailsB & k1k2K3
            Next FldNo
            PformR5 = TxReplace(PformR5, k1k2K3, CJdetailsB, 1)

            StartPos = InStr(PformR5, "<!--R2a-->", vbTextCompare) + 12
            EndPos = InStr(PformR5, "<!--R2b-->", vbTextCompare) - 2
            CJdetailsB = Mid(PformR5, StartPos, EndPos - StartPos)
            k1k2K3 = CJdetailsB

            For FldNo = 3 To NumJdgs
                CJdetailsB = CJdetailsB & k1k2K3
            Next FldNo
            PformR5 = TxReplace(PformR5, k1k2K3, CJdetailsB, 1)

            StartPos = InStr(PformR5, "<!--R3a-->", vbTextCompare) + 12
            EndPos = InStr(PformR5, "<!--R3b-->", vbTextCompare) - 2
            CJdetailsB = Mid(PformR5, StartPos, EndPos - StartPos + 1)
            k1k2K3 = CJdetailsB

            For FldNo = 3 To NumJdgs
                CJdetailsB = CJdetailsB & k1k2K3
            Next FldNo
            PformR5 = TxReplace(PformR5, k1k2K3, CJdetailsB, 1)

            StartPos = InStr(PformR5, "<!--R4a-->", vbTextCompare) + 12
            EndPos = InStr(PformR5, "<!--R4b-->", vbTextCompare) - 2
            CJdetailsB = Mid(PformR5, StartPos, EndPos - StartPos + 1)
            k1k2K3 = CJdetailsB

            For FldNo = 3 To NumJdgs
                CJdetailsB = CJdetailsB & k1k2K3
            Next FldNo
            PformR5 = TxReplace(PformR5, k1k2K3, CJdetailsB, 1)
        End If

        phtop = InStr(PstrtEndPhp, "PilotFPS", vbTextCompare)
        ' Moves the panel's position from the template's TopPx to the widened elevTop, starting
        ' the search at the PilotFPS element.
        PstrtEndPhp = TxReplace(PstrtEndPhp, CStr(TopPx) & "px", CStr(elevTop) & "px", phtop)

        'Adjust column span in Tables
        If NumJdgs > 2 Then
            Select Case Min_wd
                Case BuildTab : k1k2K3 = "4" : reph1 = "5"
                Case Else : k1k2K3 = "6" : reph1 = "6"
            End Select
            Do
                PstrtEndPhp = TxReplace(PstrtEndPhp, "colspan=" & Invts & k1k2K3 & Invts, "colspan=" & Invts & CStr(4 + NumJdgs) & Invts, phtop)
            Loop While OK
            Do
                PformR1 = TxReplace(PformR1, "colspan=" & Invts & k1k2K3 & Invts, "colspan=" & Invts & CStr(4 + NumJdgs) & Invts, 1)
            Loop While OK
            Do
                TxPensToEnd = TxReplace(TxPensToEnd, "colspan=" & Invts & reph1 & Invts, "colspan=" & Invts & CStr(4 + NumJdgs) & Invts, phtop)
            Loop While OK
        End If

        ' Fills the JdGe placeholders left to right. The chief judge column shows "CJ" plus its
        ' number on sheet types 1 and 3 and plain "CJ" on the others. Another column whose number
        ' equals RawShtInf(0, 7) is also labelled "CJ" plus its number. Int drops leading zeros,
        ' so "07" becomes "7".
        For FldNo = 1 To NumJdgs
            k1k2K3 = Int(Mid$(RawShtInf(1, FldNo), 1, 2))
            If FldNo = CJcol Then
                Select Case SheetType
                    Case 1, 3       'Only prog 1 and 3 have separated CJ
                        JdgLabel = "CJ" + k1k2K3
                    Case Else
                        JdgLabel = "CJ"
                End Select
            Else
                If k1k2K3 = RawShtInf(0, 7) Then
                    JdgLabel = "CJ" + k1k2K3
                Else
                    JdgLabel = "J " + k1k2K3
                End If
            End If
            PformT = TxReplace(PformT, "JdGe", JdgLabel, 1)
        Next FldNo

        ReDim SsHoA(NumJdgs, 2)                  'Per judge: mark total, figure count, FP total
        ReDim JdgHOA((Figs + OaKs) * 2, 1)       'Per figure: mark total, figure count
        ReDim FihixLo(NumJdgs, 2)                'Per judge: Hi/Lo label, normal score, substitute score
        ' Steps through the odd (mark) columns of PilDat2, so FldNo + 1 is the same figure's
        ' FairPlay column. JdgHOA is indexed by that odd column.
        For FldNo = 1 To (Figs + OaKs) * 2 Step 2
            Frpp = PageStart
            PrevLineByte = InStr(Frpp, "FnO", vbTextCompare)
            CellTxt = PilDat2(0, FldNo)                                   'Value = figureNo
            ' Oak figures (above 20) show characters 5 to 8 of their RawShtInf(2, n) entry instead
            ' of a number.
            If Val(CellTxt) > 20 Then
                CellTxt = RawShtInf(2, CInt(Val(CellTxt) - 20))
                CellTxt = Mid(CellTxt, 5, 4)
            End If
            Frpp = TxReplace(Frpp, "FnO", CellTxt, PrevLineByte)              'Display figure No first

            CellTxt = PilDat2(1, FldNo)                                 'Value = KValue
            Frpp = TxReplace(Frpp, "Kf", CellTxt, PrevLineByte)

            For Jdgn = 1 To NumJdgs             'Each row is for one judge
                ProcMark = PilDat2(Jdgn + 1, FldNo)               'Value = Jdge score/ sz/ pz/ hz...
                HiLo = ""
                PlCtMk = False
                ' Plain numbers, symbols and blanks take this branch. Prefixed values (MH, ML, M6
                ' and chief judge overrides) go to the anomaly branch below, which sets PlCtMk for
                ' red labelled display.
                If IsNumeric(ProcMark) Or ProcMark = "HZ" Or ProcMark = "SZ" Or ProcMark = "PZ" Or ProcMark = Dc0 Or ProcMark = "" Then
                    ' An empty chief judge cell reads "OK"; on sheet type 4 the chief judge is the
                    ' last judge. An HZ there reads "CHZ" on sheet types below 3 and on type 4.
                    If ProcMark = "" And Jdgn = CJcol And SheetType <> 4 Then
                        ProcMark = "OK"
                    ElseIf ProcMark = "" And Jdgn = NumJdgs And SheetType = 4 Then
                        ProcMark = "OK"
                    ElseIf ProcMark = "HZ" And Jdgn = CJcol And SheetType < 3 Then
                        ProcMark = "CHZ"
                    ElseIf ProcMark = "HZ" And Jdgn = NumJdgs And SheetType = 4 Then
                        ProcMark = "CHZ"
                    ElseIf ProcMark <> "HZ" And ProcMark <> "SZ" And ProcMark <> "PZ" And ProcMark <> "" Then
                        'A valid mark
                        ProcMark = CDbl(ProcMark).ToString("F1")
                        SsHoA(Jdgn, 0) += CDbl(ProcMark)               'Add figure score to total score for judge
                        SsHoA(Jdgn, 1) += 1                            'Figcount for judge for this pilot
                        JdgHOA(FldNo, 0) += CDbl(ProcMark)             'Add score to sum of judges scores for this figure 
                        JdgHOA(FldNo, 1) += 1                          'Add to figcount
                        If CDbl(ProcMark) = 0 And PZ <> True Then ProcMark = "SZ"
                    ElseIf ProcMark = "HZ" Or ProcMark = "PZ" Or ProcMark = "SZ" Then         'Box entry = symbol
                        SsHoA(Jdgn, 1) += 1
                        JdgHOA(FldNo, 1) += 1
                        If ProcMark = Dc0 And PZ <> True Then ProcMark = "SZ"
                    ElseIf ProcMark > "" Then                                                  'Box entry is distinct from symbol
                        SsHoA(Jdgn, 1) += 1                                                    'Add to figcount only
                        JdgHOA(FldNo, 1) += 1
                    End If
                Else                                                            'Anomaly values and text
                    HiLo = ""
                    PlCtMk = True
                    If Mid$(ProcMark, 1, 3) = "SZ>" Then
                        ProcMark = "SZ"
                        SsHoA(Jdgn, 1) += 1
                        JdgHOA(FldNo, 1) += 1
                    ElseIf Mid$(ProcMark, 1, 3) = "PZ>" Then
                        ProcMark = "PZ"
                        SsHoA(Jdgn, 1) += 1
                        JdgHOA(FldNo, 1) += 1
                    ElseIf Mid$(ProcMark, 1, 3) = "AVG" Or Mid$(ProcMark, 1, 3) = "AV>" Then
                        ProcMark = "AVG"                                          'Value = "AVG" / "AV> by Chief judge"
                    ElseIf Strings.Right(ProcMark, 3) = ">HZ" Then                'Value = score reduced to zero by chief judge override
                        ProcMark = CDbl(Mid$(ProcMark, 1, Len(ProcMark) - 3)).ToString("F1")
                    ElseIf ProcMark = "HZ>FV" Then                                'Value = HZ converted to FV by chief judge
                        ProcMark = "HZ"
                    ElseIf Strings.Left(ProcMark, 2) = "ML" Then                  'Value = Low Mark
                        ProcMark = Strings.Right(ProcMark, Len(ProcMark) - 2)
                        If InStr(ProcMark, Dc, vbBinaryCompare) = 0 And ProcMark <> "SZ" And ProcMark <> "PZ" Then
                            ProcMark = ProcMark & Dc & "0"
                        End If
                        If ProcMark <> "SZ" And ProcMark <> "PZ" Then
                            SsHoA(Jdgn, 0) += CDbl(ProcMark)
                            JdgHOA(FldNo, 0) += CDbl(ProcMark)
                        End If
                        SsHoA(Jdgn, 1) += 1
                        JdgHOA(FldNo, 1) += 1
                        HiLo = "Lo"
                    ElseIf Strings.Left(ProcMark, 2) = "MH" Then                  'Value = High Marks
                        ProcMark = Strings.Right(ProcMark, Len(ProcMark) - 2)
                        If InStr(ProcMark, Dc, vbBinaryCompare) = 0 Then
                            ProcMark = ProcMark & Dc & "0"
                        End If
                        SsHoA(Jdgn, 0) += CDbl(ProcMark)
                        SsHoA(Jdgn, 1) += 1
                        JdgHOA(FldNo, 0) += CDbl(ProcMark)
                        JdgHOA(FldNo, 1) += 1
                        HiLo = "Hi"
                    ElseIf Strings.Left(ProcMark, 2) = "M6" Then                  'Value = "Pc > 60% Avarage marks"
                        ProcMark = Strings.Right(ProcMark, Len(ProcMark) - 2)
                        If IsNumeric(ProcMark) Then
                            If InStr(ProcMark, Dc, vbBinaryCompare) = 0 Then
                                ProcMark = ProcMark & Dc & "0"
                            End If
                            SsHoA(Jdgn, 0) += CDbl(ProcMark)
                            JdgHOA(FldNo, 0) += CDbl(ProcMark)
                        Else
                            ProcMark = Strings.Left(ProcMark, 2)
                        End If
                        SsHoA(Jdgn, 1) += 1
                        JdgHOA(FldNo, 1) += 1
                        HiLo = "60%"
                    End If
                    'Prefix Anomally with HiLoPz value for FP scoresheet
                    PrevLineByte = InStr(Frpp, "Mrk", vbTextCompare) - 100
                    Frpp = TxReplace(Frpp, BlueFont, RedFont, PrevLineByte)             'Blue to red
                    Frpp = TxReplace(Frpp, "Mrk", BsMrk & "Mrk" & EsMrk, PrevLineByte)    'insert hilo label
                End If
                If ProcMark = "OK" Then
                    k1k2K3 = "<span style=" & Chr(34) & "font-size: 8pt" & Chr(34) & ">" 'Set normal text
                    reph1 = "</span>"
                    ProcMark = k1k2K3 & ProcMark & reph1
                End If
                ' Non-anomaly cells replace Mrk from PrevLineByte as it was last set.
                If PlCtMk = True Then
                    If HiLo > "" Then
                        Frpp = TxReplace(Frpp, "Mrk", Ehr & HiLo & Ejd, PrevLineByte)
                    Else
                        Frpp = TxReplace(Frpp, "Mrk", HiLo, PrevLineByte)
                    End If
                    Frpp = TxReplace(Frpp, "PrFx", Ehr & ProcMark & Ejd, PrevLineByte)  'Prefix prior to mark 
                Else
                    If ProcMark = "CHZ" Then
                        'no prefix
                        Frpp = TxReplace(Frpp, "Mrk", ProcMark, PrevLineByte)     'replace mark
                    Else
                        Frpp = TxReplace(Frpp, "Mrk", ProcMark, PrevLineByte)     'replace mark
                    End If
                End If
            Next Jdgn
            ' Unless the chief judge column holds HZ, the mark average is the figure's total over
            ' its count, rounded to 2 places. For example, 7.0 + 8.0 + 7.5 over a count of 3 gives
            ' 7.50, and with K 24 the score is 180.00. A zero total or count shows Df2.
            If PilDat2(CJcol + 1, FldNo) <> "HZ" Then
                If JdgHOA(FldNo, 0) = 0 Or JdgHOA(FldNo, 1) = 0 Then
                    HdrLine = Df2       'Flag to show sheet is un judgeable
                    CellTxt = Df2
                Else
                    CellTxt = JdgHOA(FldNo, 0) / JdgHOA(FldNo, 1)     'Average marks 
                    HdrLine = RoundNmbr(CellTxt, 2)
                End If
            Else : HdrLine = Df2
            End If
            If CellTxt = "NaN" Then CellTxt = ""
            Frpp = TxReplace(Frpp, "Avge", HdrLine, PrevLineByte)
            If PilDat2(CJcol + 1, FldNo) <> "HZ" Then
                If CellTxt > "" Then
                    ' A Df2 average is replaced by D0 before it is multiplied by the K value.
                    If CellTxt = Df2 Then CellTxt = D0
                    k1k2K3 = CDbl(CellTxt) * CDbl(PilDat2(1, FldNo))     'figure avg points * K value
                    HdrLine = RoundNmbr(k1k2K3, 2)
                End If
            Else : HdrLine = Df2
            End If
            Frpp = TxReplace(Frpp, "Esc", HdrLine & "&nbsp;", PrevLineByte)
            Kf = 0
            ' The second Avge/Esc pair in the row holds FairPlay values. The chief judge column is
            ' blank except on sheet type 1, and only numeric cells go into the judge's running
            ' FairPlay total.
            For Jdgn = 1 To NumJdgs
                If Jdgn = CJcol And SheetType <> 1 Then
                    CellTxt = ""                              'CJ column is dropped from entry
                Else
                    Kf += CDbl(PilDat2(Jdgn + 1, FldNo + 1))             'Total fsc for each judge
                    CellTxt = CDbl(PilDat2(Jdgn + 1, FldNo + 1)).ToString("F2")
                End If
                If IsNumeric(CellTxt) Then
                    SsHoA(Jdgn, 2) += CDbl(CellTxt)       'Points for each judge for this pilot (all sheets)
                End If
                Frpp = TxReplace(Frpp, "FPval", CellTxt, PrevLineByte)
            Next Jdgn
            ' The FairPlay average divides by one judge fewer on sheet types 2 and 4. For example,
            ' 5 judges on type 2 with a sum of 32 give 8.00, and with K 24 the score is 192.00.
            If SheetType = 2 Or SheetType = 4 Then
                Jdgn = 1
            Else : Jdgn = 0
            End If
            FiguresAVarge = Kf / (NumJdgs - Jdgn)
            SheetScore = FiguresAVarge * CDbl(PilDat2(1, FldNo))        'Average score * K value = score for this figure
            TtlSqFSC += CDbl(PilDat2(1, FldNo))                'Total of all figure K values
            CellTxt = FiguresAVarge.ToString("F2")
            Frpp = TxReplace(Frpp, "Avge", CellTxt, PrevLineByte)
            CellTxt = SheetScore.ToString("F2")
            Frpp = TxReplace(Frpp, "Esc", CellTxt & "&nbsp;", PrevLineByte)
            SetSheets.Append(Frpp)
        Next FldNo

        'Obtain FP table for target pilot
        For FldNo = 1 To UBound(Tab7Dat, 2)
            If Tab7Dat(0, FldNo) = "P" + Format(PilotNo, "000") Then Exit For
        Next FldNo
        ' A judge with a Hi or Lo entry in Tab6Dat gets a label, their normal score from SeqNsc
        ' and their resubmitted score from Tab7Dat.
        For Jdgn = 1 To NumJdgs
            reph1 = Tab6Dat(Jdgn, FldNo)        'hilomarks for specified judge 
            If reph1 > "" Then                  'Highmark or lowmark
                Select Case Strings.Left(reph1, 2)
                    Case "Hi" : FihixLo(Jdgn, 0) = "(High)"
                    Case "Lo" : FihixLo(Jdgn, 0) = "(Low)"
                End Select
                FihixLo(Jdgn, 1) = Format(CDbl(SeqNsc(Jdgn, FldNo)), Df2)  'Normal Scoresheet score for hilo marks
                FihixLo(Jdgn, 2) = CDbl(Tab7Dat(Jdgn, FldNo)).ToString("F2")  'Resubmited score
            End If
        Next Jdgn
        FpCor = False
        For FldNo = 1 To NumJdgs                              'Search for correction to score
            If FihixLo(FldNo, 0) > "" Then
                FpCor = True
                Exit For
            End If
        Next FldNo
        ' When any judge has a substitute, a 30px corrections row is kept and labelled. Otherwise
        ' the anomaly and substitute labels and placeholders are emptied, and the rows themselves
        ' are cut out further down.
        If FpCor = True Then 'For resubmited scores
            BoxHt += 30       'Increase box size for extra FPcorrections row
            For Jdgn = 1 To NumJdgs
                CellTxt = ""
                If Jdgn = CJcol And SheetType <> 1 Then
                    CellTxt = ""
                Else
                    CellTxt = FihixLo(Jdgn, 0)
                End If
                PformR5 = TxReplace(PformR5, "hilo", CellTxt, 1) 'Add hi/lo message to string 
            Next Jdgn
        Else
            PformR5 = TxReplace(PformR5, "FP anomalies", "", 1)
            Do : PformR5 = TxReplace(PformR5, "hilo", "", 1) : Loop While OK
            PformR5 = TxReplace(PformR5, "FP substitutes", "", 1)
            Do : PformR5 = TxReplace(PformR5, "FPsub", "", 1) : Loop While OK
        End If

        ReDim RawInScores(NumJdgs)             'sums of fscs for each judge
        For FldNo = 1 To NumPilots
            If SeqFsc(0, FldNo) = "P" + Format(PilotNo, "000") Then Exit For 'Find correct pilot in tabulated sequence score table
        Next FldNo

        TtlPltScore = 0
        ' Each judge's sequence score fills one Fsc cell. A judge with a substitute shows their
        ' normal score under a red header and is left out of TtlPltScore here; their substitute is
        ' added in the next loop. The chief judge column is blank except on sheet type 1.
        For Jdgn = 1 To NumJdgs
            ' The search starts 50 characters before the next Fsc so that the header swap and the
            ' value both land in the current judge's cell.
            PrevLineByte = InStr(PformR5, "Fsc", vbBinaryCompare) - 50
            If Jdgn = CJcol And SheetType <> 1 Then
                CellTxt = ""
            Else
                CellTxt = SeqFsc(Jdgn, FldNo)
                If FihixLo(Jdgn, 0) > "" Then
                    PformR5 = TxReplace(PformR5, FscTopHdrDd, FscTopHdrRd, PrevLineByte)
                    CellTxt = SeqNsc(Jdgn, FldNo)
                Else
                    TtlPltScore += CDbl(CellTxt)                                             'Add up all judge scores
                End If
            End If
            If CellTxt > "" Then CellTxt = CDbl(CellTxt).ToString("F2")

            PformR5 = TxReplace(PformR5, "Fsc", CellTxt, PrevLineByte)
            ' RawInScores starts as each judge's sequence score, and is replaced by the substitute
            ' where one exists. It drives the percentage row.
            RawInScores(Jdgn) = CDbl(SeqFsc(Jdgn, FldNo))    'copy of all fscs
        Next Jdgn

        FpPenlties = PformR5
        If FpCor = True Then                                            'For substitute scores
            For Jdgn = 1 To NumJdgs
                CellTxt = ""
                If Jdgn = CJcol And SheetType <> 1 Then
                    CellTxt = ""
                Else
                    If FihixLo(Jdgn, 0) > "" Then                                       'If sub score substituted
                        CellTxt = FihixLo(Jdgn, 2)                                      'Add substitute score
                        RawInScores(Jdgn) = CDbl(FihixLo(Jdgn, 2))
                        TtlPltScore += CDbl(FihixLo(Jdgn, 2))                           'Add up all judge scores
                    End If
                End If
                PformR5 = TxReplace(PformR5, "FPsub", CellTxt, PrevLineByte)
            Next Jdgn
        Else
            StartPos = InStr(PformR5, "<!--R2-->", vbTextCompare)
            PformR5 = Strings.Right(PformR5, Len(PformR5) - StartPos - 10)
            StartPos = InStr(PformR5, "<!--R3-->", vbTextCompare)
            EndPos = InStr(PformR5, "<!--R4-->", vbTextCompare) - 1
            HdrLine = Strings.Left(PformR5, StartPos - 2)
            HexisedName = Strings.Right(PformR5, Len(PformR5) - EndPos)
            PformR5 = Strings.Left(PformR5, StartPos - 2) & Strings.Right(PformR5, Len(PformR5) - EndPos)
        End If

        ' The pilot total is averaged over the judges who count. For example, 5 judges on sheet
        ' type 4 with scores summing to 3200 give 800.00.
        TtlPltScore = TtlPltScore / (NumJdgs - RowNo)
        PrevLineByte = InStr(PformR5, "% of Avge", vbBinaryCompare)

        ' Each judge's percentage of that average has 2 decimals, so a judge with 820 against 800
        ' shows 102.50. Judges whose score is zero or below get an empty cell.
        For Jdgn = 1 To NumJdgs
            If RawInScores(Jdgn) > 0 Then                 'Sequence SCORE
                CellTxt = Format(100 * RawInScores(Jdgn) / TtlPltScore, Df2)            'percentage of average score
                PformR5 = TxReplace(PformR5, "Jpcnt", CellTxt, PrevLineByte)
            Else
                PformR5 = TxReplace(PformR5, "Jpcnt", "", PrevLineByte)
            End If
        Next Jdgn       'EO judges loop

        ' GetPilotMarks and ScoreSheetPenalties read these shared fields, so they must be set
        ' first. TtlPen is used just after these calls.
        SequenceNumber = RepSeq
        PilotNumber = PilotNo
        GetPilotMarks()
        ScoreSheetPenalties()       'Sets up pens part of the FpTotals sheet
        ' This replaces the K-value sum built in the figure loop with the sequence's total K from
        ' the sheet info plus the kmax settings.
        TtlSqFSC = Val(RawShtInf(0, 10))
        TtlSqFSC += Val(GetX("seq" + Format(SequenceNumber, "00_kmaxdiff"))) + Val(GetX("seq" + Format(SequenceNumber, "00_kmaxsame")))
        CellTxt = TtlPltScore.ToString("F2")
        TxPensToEnd = TxReplace(TxPensToEnd, "Ptotal", CellTxt, 1)
        ' The after-penalty total is shown only when the penalties are above zero; otherwise the
        ' Pens cell is empty.
        Aresult = (TtlPltScore - TtlPen).ToString("F2")
        Select Case TtlPen > 0                              'total pens not '0.00' 
            Case True : CellTxt = Aresult
            Case Else : CellTxt = ""                            'total pens '0.00' 
        End Select
        TxPensToEnd = TxReplace(TxPensToEnd, "Pens", CellTxt, 1)
        ' For example, a total of 800 with 10 in penalties and a TtlSqFSC of 250 gives 100 × 790 /
        ' 2500 = 31.600.
        k1k2K3 = (100 * (TtlPltScore - TtlPen) / (10 * TtlSqFSC)).ToString("F3")
        TxPensToEnd = TxReplace(TxPensToEnd, "psv", k1k2K3, 1)
        ' The outer box is sized from the widened panel: 45px wider than elevTop and 155px taller
        ' than BoxHt.
        PstrtEndPhp = TxReplace(PstrtEndPhp, "WwW", CStr(elevTop + 45), 1)         'Max Width required 
        PstrtEndPhp = TxReplace(PstrtEndPhp, "HhH", CStr(BoxHt + 155), 1)          'Max height required
        TxPensToEnd = TxReplace(TxPensToEnd, "DRARATIA_ver", SoftVer, 1)

        'Output to Web dir
        'Build the webpage and write the .htm file
        BuildStr = PstrtEndPhp & PformT & SetSheets.ToString & PformR1 & PformR5 & TxPensToEnd
        ' For example, pilot 7 on sequence 2 gives pilot_p007s02.htm.
        PageName = "pilot_p" & Format(PilotNo, "000") & "s" & Format(Val(RepSeq), "00")
        DeleteLineLabels(BuildStr)
        ResetUploadDriver(Lab_WebStoreFolder.Text & "/" & PageName & ".htm", BuildStr)
        FileTx(Lab_WebStoreFolder.Text & "/" & PageName & ".htm", BuildStr)

        ' The large strings and the StringBuilder are cleared once the page has been written.
        PageEnd = ""
        PstrtEndPhp = ""
        PformT = ""
        PageStart = ""
        Frpp = ""
        PformR1 = ""
        PformR5 = ""
        TxPensToEnd = ""
        BuildStr = ""
        SetSheets.Length = 0
    End Sub

End Class
