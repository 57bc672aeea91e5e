Imports System.Drawing.Printing

''' <summary>
''' Shared subs that the forms import as Project1.Module_Subs: text clean-up, the sequence and
''' group tables read from the contest file, the printed page logo and footers, and the hand-over
''' of files and web addresses to the machine's own opener.
''' </summary>
Partial Module Module_Subs

    Public SeqPil As String                 ' "<marks_SSpPPP" prefix tested by GetSeqPilInMk2

    '-----------------------------------------------------------------------------
    '- Text
    '-----------------------------------------------------------------------------

    ''' <summary>
    ''' Cleans a name for use as a file name. Every character of BadChrs is removed, or replaced by
    ''' "+" when BadToPlus is set; "&amp;" becomes "and" when AmpToAnd is set, and "." becomes "+"
    ''' (or goes) when DotsToo is set. OK is cleared when a BadChrs character was found.
    ''' </summary>
    Public Function FixBadChrs(ByRef Fstring As String, Optional AmpToAnd As Boolean = False,
                               Optional BadToPlus As Boolean = False, Optional DotsToo As Boolean = False) As Boolean
        If Fstring Is Nothing Then Return False
        Dim Rpl As String = If(BadToPlus, "+", "")
        Dim Orig As String = Fstring
        For Each Bc As String In BadChrs.Split(" "c)
            If Bc > "" Then Fstring = Fstring.Replace(Bc, Rpl)
        Next
        If Fstring <> Orig Then OK = False
        If AmpToAnd Then Fstring = Fstring.Replace("&", "and")
        If DotsToo Then Fstring = Fstring.Replace(".", Rpl)
        Return Fstring <> Orig
    End Function

    ''' <summary>
    ''' Splits Txt at Separator into SplitTxt(1..n), each piece no wider than MaxWidth when drawn in
    ''' Fnt (printer units of 0.01"). The separator stays at the end of each piece but the last.
    ''' </summary>
    Public Function SplitString(ByVal Txt As String, ByVal MaxWidth As Long, ByVal Separator As String, ByVal Fnt As Font) As Integer
        Dim Parts() As String = Split(Txt, Separator)
        Dim Line As String = "", Nxt As String
        Dim n As Integer = 0
        ReDim SplitTxt(0)
        For i = 0 To UBound(Parts)
            Nxt = Parts(i) & If(i < UBound(Parts), Separator, "")
            If Line > "" AndAlso GetStringWide(Fnt, Line & Nxt) > MaxWidth Then
                n += 1 : ReDim Preserve SplitTxt(n) : SplitTxt(n) = Line
                Line = ""
            End If
            Line &= Nxt
        Next
        If Line > "" Then n += 1 : ReDim Preserve SplitTxt(n) : SplitTxt(n) = Line
        Return n
    End Function

    ''' <summary>
    ''' Finds the text between the next Opening tag at or after Pos and the following Closing text.
    ''' Pos moves past the Closing text; when the tag is not there Found is "Not found" and Pos
    ''' stays.
    ''' </summary>
    Public Function GetXmlFileInfo(ByRef Pos As Integer, ByVal Source As String, ByVal Opening As String,
                                   ByVal Closing As String, ByRef Found As String) As Boolean
        Dim St, Ed As Integer
        Found = "Not found"
        If Pos < 1 Then Pos = 1
        St = InStr(Pos, Source, Opening)
        If St < 1 Then Return False
        St += Len(Opening)
        Ed = InStr(St, Source, Closing)
        If Ed < 1 Then Return False
        Found = Mid(Source, St, Ed - St)
        Pos = Ed + Len(Closing)
        Return True
    End Function

    ''' <summary>
    ''' Builds FootLine(3): contest file, program version and the time and date of printing.
    ''' </summary>
    Public Function MakeConVerTimeDate() As String
        Dim Cname As String = GetContestFilename(ContestFilePath)
        FootLine(3) = "Contest file: " & Cname & "  ●  " & Trim(SoftVer) &
                      "  ●  " & Format(Now, "HH:mm  d MMM yyyy")
        Return FootLine(3)
    End Function

    '-----------------------------------------------------------------------------
    '- Sequences, groups and pilots in the contest file
    '-----------------------------------------------------------------------------

    ''' <summary>
    ''' Loads SeqDesc(0..16, 1..n) from the seqNN_ tags, one column per sequence:
    ''' 0 title, 1 "Active"/"Not active", 2 level code + level name, 3 K style (K1/K2/K3),
    ''' 4 report header, 5 max K same, 6 max K diff, 7 scoring (fps), 8 lock, 9 judges,
    ''' 10 K1 type (Knwn/Unkn/4mFr), 11 HZ style, 12 free type (K/U/F), 13 power/glider,
    ''' 14 score adjustment, 15 medals, 16 warm-up pilots included. GrpSeqInfo is refreshed too.
    ''' </summary>
    Public Function SeqData() As Integer
        Dim n As Integer = 0
        Dim Sk, Lv As String
        Do While n < 48 AndAlso InStr(DraratiaCtx, "<seq" & CStr(n + 1).PadLeft(2, "0"c) & "_title>") > 0
            n += 1
        Loop
        ReDim SeqDesc(16, n)
        For s = 1 To n
            Sk = "seq" & CStr(s).PadLeft(2, "0"c) & "_"
            SeqDesc(0, s) = CStr(GetX(Sk & "title"))
            If GetX(Sk & "active") = "A" Then SeqDesc(1, s) = "Active" Else SeqDesc(1, s) = "Not active"
            Lv = CStr(GetX(Sk & "level")).PadRight(3)
            Dim LvName As String = Strings.Left(Lv, 3)
            LevShToLong(LvName)
            SeqDesc(2, s) = Strings.Left(Lv, 3) & If(LvName = "???", "", LvName)
            SeqDesc(3, s) = CStr(GetX(Sk & "k123"))
            SeqDesc(4, s) = CStr(GetX(Sk & "rpthdr"))
            SeqDesc(5, s) = CStr(GetX(Sk & "kmaxsame"))
            SeqDesc(6, s) = CStr(GetX(Sk & "kmaxdiff"))
            SeqDesc(7, s) = CStr(GetX(Sk & "fps"))
            SeqDesc(8, s) = CStr(GetX(Sk & "lock"))
            SeqDesc(9, s) = CStr(GetX(Sk & "judges"))
            SeqDesc(10, s) = CStr(GetX(Sk & "type")).PadRight(4)
            SeqDesc(11, s) = CStr(GetX(Sk & "hzstyle"))
            SeqDesc(12, s) = CStr(GetX(Sk & "freetype")).PadRight(1)
            SeqDesc(13, s) = CStr(GetX(Sk & "porg")).PadRight(1)
            SeqDesc(14, s) = CStr(GetX(Sk & "scoreadj"))
            SeqDesc(15, s) = CStr(GetX(Sk & "medals"))
            SeqDesc(16, s) = CStr(GetX(Sk & "inclwu"))
        Next
        GetxSeqGrps()
        Return n
    End Function

    ''' <summary>
    ''' Loads GrpSeqInfo(1..n, 1..5) from the groupNN_ tags: 1 title, 2 sequences (one Y/N per
    ''' sequence), 3 fly levels, 4 fly order (3-digit pilot numbers), 5 fly-order version.
    ''' </summary>
    Public Function GetxSeqGrps() As Integer
        Dim n As Integer = 0
        Dim Gk As String
        Do While InStr(DraratiaCtx, "<group" & CStr(n + 1).PadLeft(2, "0"c) & "_seqs>") > 0
            n += 1
        Loop
        ReDim GrpSeqInfo(n, 5)
        For g = 1 To n
            Gk = "group" & CStr(g).PadLeft(2, "0"c) & "_"
            GrpSeqInfo(g, 1) = CStr(GetX(Gk & "title"))
            GrpSeqInfo(g, 2) = CStr(GetX(Gk & "seqs"))
            GrpSeqInfo(g, 3) = CStr(GetX(Gk & "flylevel"))
            GrpSeqInfo(g, 4) = CStr(GetX(Gk & "flyorder"))
            GrpSeqInfo(g, 5) = CStr(GetX(Gk & "foversion"))
        Next
        Return n
    End Function

    ''' <summary>
    ''' Sets PilotCount to the number of pilots registered (pilot001_ onwards, no gaps).
    ''' </summary>
    Public Function GetxPilotCount() As Integer
        PilotCount = 0
        Do While InStr(DraratiaCtx, "<pilot" & CStr(PilotCount + 1).PadLeft(3, "0"c) & "_") > 0
            PilotCount += 1
        Loop
        Return PilotCount
    End Function

    '-----------------------------------------------------------------------------
    '- Printed pages: logo and footers
    '-----------------------------------------------------------------------------

    ''' <summary>
    ''' Draws the report logo at the top right inside the margins when DirSupp\pagelogo.txt says
    ''' "LogoPrint". Its longer side is LogoSize screen pixels (37 px = 15 mm, as Frm_LogoControl
    ''' shows it). Nothing is drawn when the profile or the image cannot be read.
    ''' </summary>
    Public Function Page_Logo(ByVal sender As Object, ByVal e As PrintPageEventArgs) As Boolean
        Dim Lfile As String = DirSupp & "/pagelogo.txt"
        If Not IO.File.Exists(Lfile) Then Return False
        Dim Ltext As String = IO.File.ReadAllText(Lfile)
        If Len(Ltext) < 18 OrElse Not Ltext.StartsWith("LogoPrint") Then Return False
        Dim Lsize As Integer = CInt(Val(Mid(Ltext, 11, 3)))
        Dim Lpath As String = Trim(Strings.Right(Ltext, Len(Ltext) - 15)).Replace(vbCr, "").Replace(vbLf, "")
        If Lsize < 1 OrElse Not IO.File.Exists(Lpath) Then Return False
        Try
            Using Img As Image = Image.FromFile(Lpath)
                ' Screen pixels to printer units of 0.01": 37 px = 15 mm = 59 units.
                Dim Zoom As Double = Lsize * 15 / 37 / 25.4 * 100 / Math.Max(Img.Width, Img.Height)
                Dim W As Integer = CInt(Img.Width * Zoom), H As Integer = CInt(Img.Height * Zoom)
                e.Graphics.DrawImage(Img, CInt(Pwidth - PmrgR - W), CInt(PmrgT), W, H)
            End Using
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Builds the footer lines. FootLine(1): the event, place and dates; FootLine(2): the scoring
    ''' method of the sequences named by Key ("Snn" one sequence, "Rnnn" a report whose sequences'
    ''' fps codes are in CalcType, "" none); FootLine(3): MakeConVerTimeDate. FooterType 12 gives
    ''' the lines for a web page.
    ''' </summary>
    Public Function FooterBuild(ByVal Key As String) As Boolean
        Dim Codes As String = ""
        Dim Hz As String = ""
        For i = 0 To UBound(FootLine) : FootLine(i) = "" : Next
        FootLine(1) = Trim(NameEvent)
        If Trim(NameAirfield) > "" Then FootLine(1) &= ", " & Trim(NameAirfield)
        If Trim(NameDateRange) > "" Then FootLine(1) &= ", " & Trim(NameDateRange)
        If Key.StartsWith("S") Then
            Dim Sk As String = "seq" & Mid(Key, 2, 2) & "_"
            Codes = CStr(GetX(Sk & "fps")) : Hz = CStr(GetX(Sk & "hzstyle"))
            If CalcType > "" AndAlso Codes = "" Then Codes = CalcType
        ElseIf Key.StartsWith("R") Then
            Codes = CalcType
        End If
        Dim Methods As New List(Of String)
        For Each C As Char In Codes
            Dim M As String = ""
            Select Case C
                Case "1"c, "4"c : M = ScFpScCJSs
                Case "2"c : M = ScFpNsCJSs
                Case "3"c : M = If(Hz = "I", ScRawMkIAC, If(ContFileYear < 17, ScRawMkCIV, ScRawMkAll))
            End Select
            If M > "" AndAlso Not Methods.Contains(M) Then Methods.Add(M)
        Next
        FootLine(2) = "Scoring:  " & If(Methods.Count = 0, "n/a", String.Join(";  ", Methods))
        If FooterType = 1 AndAlso Methods.Count = 0 Then FootLine(2) = ""
        MakeConVerTimeDate()
        If FooterType = 12 Then FootLine(1) = FootLine(1) & "<br>" & FootLine(3)
        Return True
    End Function

    ''' <summary>
    ''' Draws the footer built by FooterBuild below the current print line (PmrgT + Yadd +
    ''' FooterOfst): a rule, then each non-blank line.
    ''' </summary>
    Public Function FooterPrint(ByVal sender As Object, ByVal e As PrintPageEventArgs) As Boolean
        Dim Y As Integer = CInt(PmrgT + Yadd + FooterOfst)
        e.Graphics.DrawLine(Pens.DarkGray, CInt(PmrgL), Y, CInt(Pwidth - PmrgR), Y)
        Y += 2
        For i = 1 To 3
            If Trim(FootLine(i)) > "" Then
                Dim Fnt As Font = If(i = 3, FntArial_06I, FntArial_07R)
                e.Graphics.DrawString(FootLine(i), Fnt, Brushes.Black, PmrgL, Y)
                Y += 11
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Fills TxStore2(1, 1..7) with the people named at the foot of results report RepNo: contest
    ''' director, chief judge, judges, scorer, flight director, sponsors, trophy. Each line ends
    ''' with CRLF. Judges are those on the panels of the report's sequences (Row unused).
    ''' </summary>
    Public Function FooterPeeps(ByVal RepNo As Integer, ByVal Row As Integer) As Boolean
        ReDim TxStore2(1, 7)
        Dim Jlist As New List(Of String)
        Dim Seqs As String = CStr(GetX("report" & CStr(RepNo).PadLeft(3, "0"c) & "_seqs"))
        For i = 1 To Len(Seqs) - 1 Step 2
            Dim Jd As String = CStr(GetX("seq" & Mid(Seqs, i, 2) & "_judges"))
            For j = 1 To Len(Jd) Step 4
                Dim Jn As Integer = CInt(Val(Mid(Jd, j, 2)))
                If Jn > 0 Then
                    Dim Nm As String = Trim(GetX("judge" & CStr(Jn).PadLeft(2, "0"c) & "_name1") & " " & GetX("judge" & CStr(Jn).PadLeft(2, "0"c) & "_name2"))
                    If Nm > "" AndAlso Not Jlist.Contains(Nm) Then Jlist.Add(Nm)
                End If
            Next
        Next
        TxStore2(1, 1) = Officer("Contest Director", "cd")
        TxStore2(1, 2) = Officer("Chief Judge", "cj")
        If Jlist.Count > 0 Then TxStore2(1, 3) = "Judges: " & String.Join(", ", Jlist) & vbCrLf
        TxStore2(1, 4) = Officer("Scoring Director", "sd")
        TxStore2(1, 5) = Officer("Flight Director", "fd")
        If Trim(NameSponsors) > "" Then TxStore2(1, 6) = "Sponsors: " & Trim(NameSponsors) & vbCrLf
        If Trim(NameMainTrophy) > "" Then TxStore2(1, 7) = "Trophy: " & Trim(NameMainTrophy) & vbCrLf
        Return True
    End Function

    Private Function Officer(ByVal Title As String, ByVal Tag As String) As String
        Dim Nm As String = Trim(GetX("officer_" & Tag & "name1") & " " & GetX("officer_" & Tag & "name2"))
        If Nm = "" Then Return ""
        Dim Nat As String = Trim(CStr(GetX("officer_" & Tag & "nat")))
        Return Title & ": " & Nm & If(Nat > "", " (" & Strings.Left(Nat, 3) & ")", "") & vbCrLf
    End Function

    '-----------------------------------------------------------------------------
    '- Host programs
    '-----------------------------------------------------------------------------

    ''' <summary>
    ''' Hands a file, folder or web address to the machine's own opener (shell-execute on Windows,
    ''' xdg-open elsewhere). An opener that is missing or fails leaves the job to go on.
    ''' </summary>
    Public Function OpenWithHost(ByVal Target As String) As Boolean
        Try
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                Process.Start(New ProcessStartInfo(Target) With {.UseShellExecute = True})
            Else
                Process.Start(New ProcessStartInfo("xdg-open", """" & Target & """") With {.UseShellExecute = False})
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
