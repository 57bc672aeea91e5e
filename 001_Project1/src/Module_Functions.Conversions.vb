' Copies support files into the web output folder, reads display settings from an XML text file,
' and converts names, team and level codes, colours, hex text and decimal strings. Most of the
' code works on text with the classic VB string functions, which use 1-based positions from InStr
' and Mid. Several helpers read or write keyed settings through GetX and PutX, and one saves a
' change with SaveCtxFile straight away. Many results come back through ByRef parameters or
' module-level variables such as JudgeReg, AsstsReg, VpShtYN, StrSize, OK and TxRepPos, as well as
' through the return value.
Imports System.IO

Partial Module Module_Functions

    ''' <summary>
    ''' Copies a fixed list of style and image files from DirAppc into WebStoreFolder and always
    ''' returns Nothing. Copy failures are reported inside CopyFileToTargetFolder, while anything
    ''' else that is thrown stops the remaining copies without a message.
    ''' </summary>
    Public Function SendSupportFiles() As String
        Try
            CopyFileToTargetFolder(DirAppc & "/style1.css", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/blue_lines.gif", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/green_lines.gif", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA-pageleft-v2.gif", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/1x1-transparent.gif", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/5x5-transparent.gif", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/10x10-transparent.gif", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA-bg02.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA-v501-35.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA-v501-150.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA-IndexSky-Clear.jpg", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/125x1Grey.gif", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/Button-World-Aerobatics-Blue-2025.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/Button-World-Aerobatics-White-2025.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/Button-CIVA-Instagram-Blue-2025.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/Button-CIVA-Instagram-White-2025.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/Button-CIVA-News-Blue-2025.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/Button-CIVA-News-White-2025.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA_indexbullet-power.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA_indexbullet-glider.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA_indexbullet-round1.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA_indexbullet-round2.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA_indexbullet-triangle1.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/DRARATIA_indexbullet-triangle2.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/webpic_bg.jpg", WebStoreFolder)
            ' Only the text after the last slash or backslash is kept, so this file lands directly in
            ' WebStoreFolder, not in a flags subfolder.
            CopyFileToTargetFolder(DirAppc & "/flags/FAI OfficialFAI16.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/cellback_left_50x30_bronze.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/cellback_left_50x30_gold.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/cellback_left_50x30_silver.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/cellback_mid_1x30_bronze.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/cellback_mid_1x30_gold.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/cellback_mid_1x30_silver.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/cellback_right_60x30_bronze.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/cellback_right_60x30_gold.png", WebStoreFolder)
            CopyFileToTargetFolder(DirAppc & "/cellback_right_60x30_silver.png", WebStoreFolder)
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Copies only when DestFolder has no file of that name yet, so existing files are never
    ''' overwritten. On a copy error it fills Msg_Text, using "¦" as a separator, sets the Msg_*
    ''' codes and calls ShowMessage instead of throwing.
    ''' </summary>
    Public Function CopyFileToTargetFolder(ByVal SourceFile As String, ByVal DestFolder As String) As Boolean
        ' SourceName is everything after the last slash or backslash, or the whole string if there is none.
        Dim SlashPos As Integer = LastSlash(SourceFile)
        Dim SourceName = Right(SourceFile, Len(SourceFile) - SlashPos)
        If Not My.Computer.FileSystem.FileExists(DestFolder & "/" & SourceName) Then
            Try
                My.Computer.FileSystem.CopyFile(SourceFile, DestFolder & "/" & SourceName)
            Catch ex As Exception
                Msg_Text = "File copy error ..."
                Msg_Text &= "¦Failed to copy source file:¦"
                Msg_Text = Msg_Text & "     " & SourceFile & "¦"
                Msg_Text &= "¦to destination folder:¦"
                Msg_Text = Msg_Text & "     " & DestFolder & "¦"
                Msg_Text &= "¦Please check the Source and Destination folders and try again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "C"
                ShowMessage(Nothing)
            End Try
        End If
    End Function

    ''' <summary>
    ''' Returns the name after the last slash minus its last four characters. For example,
    ''' "C:/data/Comp1.ctx" (17 characters, last slash at 8) gives Mid from 9 for 17 - 8 - 4 = 5
    ''' characters, "Comp1". A path ending in a slash gives "".
    ''' </summary>
    Public Function GetContestFilename(PathGiven As String) As String
        If PathGiven = "" Then
            Return ""
        End If
        Dim ConFile As String = PathGiven
        Dim NL As Integer = LastSlash(PathGiven)
        If NL < Len(PathGiven) Then
            ConFile = Mid(ConFile, NL + 1, Len(ConFile) - NL - 4)
        Else
            ConFile = ""
        End If
        Return ConFile
    End Function

    ''' <summary>
    ''' Fills every ByRef output from imgfactors.xml in DirSupp and returns Nothing.
    ''' </summary>
    Public Function GetImageFactors(ByRef screensize As String, ByRef bright As Integer, ByRef contrast As Integer,
                                    ByRef Resol As Boolean, ByRef Scale As Boolean, ByRef top As Double, ByRef left As Double, ByRef width As Double, ByRef height As Double) As Object
        Dim xfile, n As String, ok, ln As Integer
        ' A missing settings file is first seeded by copying the default from DirAppc.
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/imgfactors.xml") Then
            My.Computer.FileSystem.CopyFile(DirAppc & "/imgfactors.xml", DirSupp & "/imgfactors.xml")
        End If
        xfile = File.ReadAllText(DirSupp & "/imgfactors.xml")

        'GET DEFAULT 96dpi SCREEN SIZE ------------------------------------------------
        Dim dpi As Integer = 96
        ' dpi is fixed at 96, so scale100 is always 100.
        Dim scale100 As Integer = (dpi / 96) * 100
        ' The reported size is the primary screen's bounds in pixels.
        Dim Xres As Integer = My.Computer.Screen.Bounds.Width
        Dim Yres As Integer = My.Computer.Screen.Bounds.Height
        screensize = "Your screen size is: " & CStr(Xres) & " px by " & CStr(Yres) & " px"

        ' Adding the opening tag's length (12 for "<brightness>") skips the tag, and ln - ok - 12
        ' is the length of the inner text. For example, "<brightness>50</brightness>" at position
        ' 1 gives ok 1 and ln 15, so Mid(…, 13, 2) = "50". Both tags must be present, since a
        ' missing one makes the length negative.
        ok = InStr(xfile, "<brightness>")
        ln = InStr(xfile, "</brightness>")
        bright = CInt(Mid(xfile, ok + 12, ln - ok - 12))
        ok = InStr(xfile, "<contrast>")
        ln = InStr(xfile, "</contrast>")
        contrast = CInt(Mid(xfile, ok + 10, ln - ok - 10))

        ok = InStr(xfile, "<type>")
        ln = InStr(xfile, "</type>")
        ' Only the five characters after "<type>" are compared. If the tag is absent or holds
        ' neither word, Scale and Resol keep the values passed in.
        Select Case ok
            Case > 0
                If Mid(xfile, ok + 6, 5) = "Scale" Then
                    Scale = True
                    Resol = False
                ElseIf Mid(xfile, ok + 6, 5) = "Resol" Then
                    Resol = True
                    Scale = False
                End If
        End Select

        ok = InStr(xfile, "<left>")
        ln = InStr(xfile, "</left>")
        n = Mid(xfile, ok + 6, ln - ok - 6)
        top = FixTheDecimal(n)

        ok = InStr(xfile, "<top>")
        ln = InStr(xfile, "</top>")
        n = Mid(xfile, ok + 5, ln - ok - 5).Replace(".", Dc)
        left = FixTheDecimal(n)

        ok = InStr(xfile, "<width>")
        ln = InStr(xfile, "</width>")
        ' After the point rewrite and FixTheDecimal, the text uses Dc as its separator before it
        ' is converted to Double on assignment.
        n = Mid(xfile, ok + 7, ln - ok - 7).Replace(".", Dc)
        width = FixTheDecimal(n)

        ok = InStr(xfile, "<height>")
        ln = InStr(xfile, "</height>")
        n = Mid(xfile, ok + 8, ln - ok - 8).Replace(".", Dc)
        height = FixTheDecimal(n)

        Return Nothing
    End Function
    ''' <summary>
    ''' Rewrites ImgValue in place and returns it, converting only one kind of separator per call,
    ''' with the point checked first. For example, with Dc = "," the text "12.5" becomes "12,5".
    ''' </summary>
    Public Function FixTheDecimal(ByRef ImgValue As String) As Object
        If ImgValue.Contains(".") And "." <> Dc Then
            ImgValue = ImgValue.Replace(".", Dc)
        ElseIf ImgValue.Contains(",") And "," <> Dc Then
            ImgValue = ImgValue.Replace(",", Dc)
        End If
        Return ImgValue
    End Function
    ''' <summary>
    ''' Returns the number as text, or "0" whenever nm is left unset. Empty or Nothing input matches
    ''' Case Nothing, because VB compares Nothing as an empty string. In Case Else, "." becomes Dc
    ''' before CDbl, so point-separated text parses.
    ''' </summary>
    Public Function CdBx(ByRef tx As String) As String
        Dim nm As Double = 0.0
        Select Case tx
            Case Nothing
            Case Dc = "."
            Case Not tx.Contains(".")
            Case Else
                nm = CDbl(tx.Replace(".", Dc))
        End Select
        Return CStr(nm)
    End Function
    ''' <summary>
    ''' Rebuilds JudgeReg and AsstsReg as 4 rows by 49 columns. ReDim clears earlier contents, and
    ''' column 0 stays unused. Row 0 holds the name from GetxSomeName, and rows 1 to 3 hold the
    ''' "nat", "mem" and "chap" values.
    ''' </summary>
    Public Function GetxJdgAstData() As Object
        ReDim JudgeReg(3, 48)
        ReDim AsstsReg(3, 48)
        Dim i As Integer = 1
        ' Scans DraratiaCtx for "judge01_", "judge02_" and so on, reading at most 48. The first
        ' number not found ends the scan, so a gap in the numbering hides every later judge.
        Do
            Dim tg As String = "judge" & CStr(i).PadLeft(2, "0") & "_"
            Dim ok As Integer = InStr(DraratiaCtx, tg)
            If ok > 0 Then
                JudgeReg(0, i) = GetxSomeName("jg", i)
                JudgeReg(1, i) = GetX(tg & "nat")
                JudgeReg(2, i) = GetX(tg & "mem")
                JudgeReg(3, i) = GetX(tg & "chap")
                i += 1
                If i > 48 Then
                    Exit Do
                End If
            Else
                Exit Do
            End If
        Loop
        i = 1
        ' Runs the same scan from "asst01_" into AsstsReg, with the same stop rules.
        Do
            Dim tg As String = "asst" & CStr(i).PadLeft(2, "0") & "_"
            Dim ok As Integer = InStr(DraratiaCtx, tg)
            If ok > 0 Then
                AsstsReg(0, i) = GetxSomeName("at", i)
                AsstsReg(1, i) = GetX(tg & "nat")
                AsstsReg(2, i) = GetX(tg & "mem")
                AsstsReg(3, i) = GetX(tg & "chap")
                i += 1
                If i > 48 Then
                    Exit Do
                End If
            Else
                Exit Do
            End If
        Loop
        Return Nothing
    End Function
    ''' <summary>
    ''' Drops the first three and last six characters, so the input needs at least nine. The rest is
    ''' split over two lines and also written back to JudgesName. z holds the length as text and is
    ''' converted back for the comparisons.
    ''' </summary>
    Public Function SplitJname(ByRef JudgesName As String) As String
        Dim JN As String = Mid(JudgesName, 4, Len(JudgesName) - 9)
        Dim z As String
        Dim sp1, sp2 As Integer
        sp1 = InStr(JN, " ")
        sp2 = InStrRev(JN, " ")
        z = Len(JN)
        ' One word over 9 characters, or a first space past position 14, is cut in half with a
        ' hyphen. For example, 11 letters give 5 letters, "-", a line break, then the other 6
        ' title-cased; Mid clips the over-long length.
        If (sp1 = 0 And z > 9) Or (sp1 > 14) Then
            JudgesName = Mid(JN, 1, Int(z / 2)) & "-" & vbNewLine
            JudgesName += TitleCase(Mid(JN, Int(z / 2) + 1, Int(z / 2) + 1))
        ElseIf sp1 > z - sp2 Then
            JudgesName = Mid(JN, 1, sp1 - 1) & vbNewLine
            JudgesName += TitleCase(Mid(JN, sp1 + 1, z - sp1))
        Else
            If sp2 > 0 Then
                JudgesName = Mid(JN, 1, sp2 - 1) & vbNewLine
                JudgesName += TitleCase(Mid(JN, sp2 + 1, z - sp2))
            Else
                JudgesName = JN
            End If
        End If
        Return JudgesName
    End Function
    ''' <summary>
    ''' Searches TeamShort(1) to TeamShort(40), never index 0. A match returns TeamLong at the same
    ''' index and also stores it in Team. Otherwise the loop leaves ok at 41 and the code comes back
    ''' as "(code - not found)".
    ''' </summary>
    Public Function TeamSh2Long(ByRef Team As String) As String
        Dim ok As Integer = 1
        Do
            If TeamShort(ok) = Team Then
                Exit Do
            End If
            ok += 1
        Loop While ok <= 40
        If ok > 40 Then
            Team = "(" & Team & " - not found)"
        Else
            Team = TeamLong(ok)
        End If
        Return Team
    End Function
    ''' <summary>
    ''' Mirrors TeamSh2Long by matching TeamLong and returning TeamShort. An unmatched name comes
    ''' back as "(name)".
    ''' </summary>
    Public Function TeamLong2Sh(ByRef Team As String) As String
        Dim ok As Integer = 1
        Do
            If TeamLong(ok) = Team Then
                Exit Do
            End If
            ok += 1
        Loop While ok <= 40
        If ok > 40 Then
            Team = "(" & Team & ")"
        Else
            Team = TeamShort(ok)
        End If
        Return Team
    End Function
    ''' <summary>
    ''' Tries "level_01" to "level_12", each a three-character code followed by the long text. A
    ''' match returns the text after the code, e.g. entry "ABCLong" for "ABC" gives "Long". No match
    ''' leaves i at 13 and returns "???".
    ''' </summary>
    Public Function LevShToLong(ByRef Level As String) As String
        Dim ln As String
        Dim i As Integer = 1
        Do
            ln = GetX("level_" & CStr(i).PadLeft(2, "0"))
            Try
                If Left(ln, 3) = Level Then
                    Level = Right(ln, Len(ln) - 3)
                    Exit Do
                End If
                i += 1
            Catch ex As Exception
                Level = "???"
            End Try
        Loop While i <= 12
        If i = 13 Then
            Level = "???"
        End If
        Return Level
    End Function
    ''' <summary>
    ''' Returns the pixel width that TextRenderer measures for this font, and leaves the full size
    ''' in StrSize.
    ''' </summary>
    Public Function GetStringWide(ThisFont As Font, ByVal Str As String) As Integer
        StrSize = System.Windows.Forms.TextRenderer.MeasureText(Str, ThisFont)
        Return StrSize.Width
    End Function
    ''' <summary>
    ''' The key pads both numbers, e.g. seqno 3 and pno 7 give "scoreappr03_p007". An unset value
    ''' counts as "Y", and the result is also kept in VpShtYN.
    ''' </summary>
    Public Function GetScoreValidity(seqno As Integer, pno As Integer) As String
        VpShtYN = GetX("scoreappr" & CStr(seqno).PadLeft(2, "0") & "_p" & CStr(pno).PadLeft(3, "0"))
        Select Case VpShtYN
            Case ""
                VpShtYN = "Y"
            Case Else
        End Select
        Return VpShtYN
    End Function
    ''' <summary>
    ''' Writes "N" when the value is "Y" and "Y" for anything else, including "N", then saves the
    ''' context file at once.
    ''' </summary>
    Public Function FlipScoreValidity(seqno As Integer, pno As Integer) As String
        Dim Q As String = GetScoreValidity(seqno, pno)
        Select Case Q
            Case "Y", ""
                PutX("scoreappr" & CStr(seqno).PadLeft(2, "0") & "_p" & CStr(pno).PadLeft(3, "0"), "N")
            Case Else
                PutX("scoreappr" & CStr(seqno).PadLeft(2, "0") & "_p" & CStr(pno).PadLeft(3, "0"), "Y")
        End Select
        SaveCtxFile()
        Return Nothing
    End Function
    ''' <summary>
    ''' The setting holds three 3-digit decimal numbers, which are written out as hex in the same
    ''' order. For example, the default "215244255" gives "#D7F4FF". Any length other than 9 resets
    ''' the setting to that default.
    ''' </summary>
    Public Function GetHexBGstripesColour() As Object
        Dim green As Integer
        Dim blue As Integer
        Dim red As Integer
        Dim colorX As String
        Dim bg As String = GetX("admin_printbgcolour")
        Dim s As Integer = Len(bg)
        Select Case s
            Case 9
                green = CInt(Mid(bg, 1, 3))
                blue = CInt(Mid(bg, 4, 3))
                red = CInt(Mid(bg, 7, 3))
            Case Else
                green = 215 : blue = 244 : red = 255
                PutX("admin_printbgcolour", "215244255")
        End Select
        colorX = "#" & green.ToString("X2") & blue.ToString("X2") & red.ToString("X2")
        Return colorX
    End Function
    ''' <summary>
    ''' Reads from the right with weights 1, 16, 256 and 4096, so only the last four characters
    ''' count. Digits map via Asc - 48, and uppercase "A" to "F" subtract a further 7 (65 - 48 - 7 =
    ''' 10). For example, "1F" gives 15 + 16 = 31, and blank input returns 0.
    ''' </summary>
    Public Function HexToDec(ByRef tx As String) As Integer
        Dim v, j, n, d As Integer
        If Trim(tx) > "" Then
            j = Len(tx)
            n = 0 : d = 0
            For i As Integer = j To 1 Step -1
                v = Asc(Mid(tx, i, 1)) - 48
                If v > 9 Then v = v - 7
                Select Case n
                    Case 0 : d = d + v
                    Case 1 : d = d + (v * 16)
                    Case 2 : d = d + (v * 256)
                    Case 3 : d = d + (v * 4096)
                End Select
                n += 1
            Next
        End If
        Return CInt(CStr(d))
    End Function
    ''' <summary>
    ''' Appends each character's code in hex without padding, e.g. "AB" gives "4142".
    ''' </summary>
    Public Function NameToHex(ByRef tx As String) As String
        Dim hx As String = ""
        For i As Integer = 1 To Len(tx) Step 1
            hx = hx & (Hex(Asc(Mid(tx, i, 1))))
        Next
        Return hx
    End Function
    ''' <summary>
    ''' Reads two hex digits per character, so it expects each code to have exactly two. For
    ''' example, "4142" gives "AB".
    ''' </summary>
    Public Function HexToName(ByVal tx As String) As String
        Dim hx As String = ""
        For i As Integer = 1 To Len(tx) Step 2
            hx = hx & Chr(CInt(Convert.ToInt64(Mid(tx, i, 2), 16)))
        Next
        Return hx
    End Function
    ' ---------------------------------------------------------------------
    Public Function NameToInitialCaps(ByRef Name As String) As String
        If Len(Name) < 1 Then
            Return Name
        End If
        'take out extra spaces ...
        Dim Y As String = LCase(Trim(Name))
        Name = ""
        Y = UCase(Mid(Y, 1, 1)) & Right(Y, Len(Y) - 1)
        Do
            Dim sp As Integer = InStr(Y, " ")
            If sp > 0 Then
                Name &= Left(Y, sp) & UCase(Mid(Y, sp + 1, 1))
                Y = Right(Y, Len(Y) - sp - 1)
            Else
                Name &= Y
                Y = ""
            End If
        Loop While Len(Y) > 0
        Return Name
    End Function
    ' ---------------------------------------------------------------------
    Public Function NamePartReturn(ByVal FullName As String, ByVal Fld As Integer) As String
        Select Case Fld
            Case 11, 12 ' 11=Name, 12=WorldAerobatics.com user name
                Fld = Fld - 10
            Case Else
                FullName = LCase(FullName)
        End Select
        If Fld = 3 Or Not FullName.Contains(" ") Then ' 3=Full Name
            Return FullName
        End If
        Dim sp As Integer
        If Fld = 1 Then ' 1=First Name
            sp = InStr(FullName, " ")
            Return Left(FullName, sp - 1)
        Else ' 2=Last Name
            sp = InStrRev(FullName, " ")
            Return Right(FullName, Len(FullName) - sp)
        End If
    End Function
    ' ---------------------------------------------------------------------
    Public Function TxReplace(ByVal StrMain As String, ByVal StrFind As String, ByVal StrNew As String, ByVal StPos As Integer) As String
        OK = False
        If StPos < 1 Then
            StPos = 1
        End If
        Dim LF As Integer
        Dim Pos As Integer = InStr(StPos, StrMain, StrFind)
        If Pos > 0 Then
            TxRepPos = Pos
            Select Case StrFind
                Case vbNewLine
                    LF = 2
                Case Else
                    LF = Len(StrFind)
            End Select
            ' For example, TxReplace("a-b-c", "-", "+", 3) finds position 4, so S1 is "a-b" and S2
            ' takes 5 - 4 - 1 + 1 = 1 character, "c", giving "a-b+c".
            Dim S1 = Left(StrMain, Pos - 1)
            Dim S2 = Right(StrMain, Len(StrMain) - Pos - LF + 1)
            StrMain = S1 & StrNew & S2
            OK = True
        End If
        Return StrMain
    End Function

End Module
