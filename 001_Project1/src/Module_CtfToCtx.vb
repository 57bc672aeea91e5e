''' <summary>
''' Settings live in DraratiaCtx as lines of the form &lt;name&gt;value ending in CRLF. Lookups take the
''' first match of the tag.
''' </summary>
Module Module_CtfToCtx
    '-----------------------------------------------------------------------------
    '- CtxFile related utilities
    '-----------------------------------------------------------------------------

    Friend Cats() As String

    ''' <summary>
    ''' Loads the "data" setting into the shared Flags string, or uses DefaultFlags when it is
    ''' empty. It then pads Flags to 100 characters, so the Mid calls on fixed positions such as 56
    ''' and 57 always find a character.
    ''' </summary>
    Public Function GetxFlags()

        Flags = CStr(GetX("data"))
        If Flags = "" Then Flags = DefaultFlags()
        Flags = Flags.PadRight(100)

        ' Positions 56 and 57 are read as a base-26 pair, where 'A' counts as 1 and the second
        ' letter is weighted by 26. For example "BC" gives 2 + 3*26 = 80, which passes the check.
        ' Two spaces give -32 + -32*26 = -864, so they are overwritten.
        Dim fl = Mid(Flags, 56, 1)                              ' to correct older type flags
        Dim fr = Mid(Flags, 57, 1)
        Dim fx = Asc(fl) - 64
        Dim fy = (Asc(fr) - 64) * 26

        ' Any pair outside 50..400 is replaced by "BC" and written back at once. This updates only
        ' the in-memory text until SaveCtxFile runs.
        If fx + fy < 50 Or fx + fy > 400 Then
            fl = "BC"
            Mid$(Flags, 56, 2) = fl
            PutX("data", Flags)
        End If

        Return Nothing
    End Function

    Public Function DefaultFlags()
        Dim result = "71BYYYY2NYN  NN4YYCYNN N22N1TY1 YNNYYYNY  NNNNNNY11N1NNVCNAY82NNCYNNNNYYNYNNN1O Y  011LAAB1FPFY1Y   "
        Return result
    End Function

    ''' <summary>
    ''' Updates DraratiaCtx only; SaveCtxFile must be called afterwards for Flags to reach the file.
    ''' </summary>
    Public Function PutxFlags()
        PutX("data", Flags)
        Return Nothing
    End Function

    ''' <summary>
    ''' Wraps the name in angle brackets and returns the text between the first matching tag and the
    ''' next CRLF. For example, from "&lt;team_01&gt;Blue" + CRLF, GetX("team_01") returns "Blue". A
    ''' missing tag, or a tag with no CRLF after it, yields an empty string.
    ''' </summary>
    Public Function GetX(token As String) As Object
        Dim tokLen, TokPos, eolpos As Integer
        Dim tokVal As String = ""

        token = "<" + token + ">"
        Try
            TokPos = InStr(DraratiaCtx, token)
            If TokPos > 0 Then
                eolpos = InStr(TokPos, DraratiaCtx, vbCrLf)
                tokLen = Len(token)
                If TokPos > 0 And eolpos > 0 Then
                    ' InStr positions are 1-based: the value starts right after the tag, and its
                    ' length is the CRLF position minus that start.
                    tokVal = Mid(DraratiaCtx, TokPos + tokLen, eolpos - TokPos - tokLen)
                End If
            End If
            Return tokVal

        Catch ex As Exception
            Msg_Text = "ctx file issue ...¦"
            Msg_Text &= "¦Token can not found in this file:"
            Msg_Text &= "¦" + token
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Nothing)
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Replaces the value of an existing tag, or appends a new tag line when the tag is absent.
    ''' </summary>
    Public Function PutX(token As String, txnew As String) As Object
        Dim tokLen, TokPos, eolpos As Integer
        Dim tokVal, newText As String
        tokVal = ""
        newText = ""
        token = "<" + token + ">"

        ' The bracketed token must be at least 6 characters, so a name under 4 characters is
        ' rejected with a message and False.
        If Len(token) < 6 Then
            Msg_Text = "Ooops - .ctx file issue ...¦"
            Msg_Text &= "¦This token may be a bit short ..."
            Msg_Text &= "¦" + txnew
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Nothing)
            Return False
        End If
        tokLen = Len(token)
        TokPos = InStr(DraratiaCtx, token)

        If TokPos > 0 Then
            eolpos = InStr(TokPos, DraratiaCtx, vbCrLf)
            tokVal = Mid(DraratiaCtx, TokPos + tokLen, eolpos - TokPos - tokLen)
            If tokVal <> txnew Then
                ' String.Replace changes every occurrence of the tag followed by the old value,
                ' not only the first one that GetX would read.
                DraratiaCtx = DraratiaCtx.Replace(token + tokVal, token + txnew)
            End If
        Else
            ' The appended line ends in CRLF so that GetX and later PutX calls can find where its
            ' value ends.
            DraratiaCtx &= token + txnew + vbCrLf
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Works like GetX, but searches the text passed in instead of DraratiaCtx.
    ''' </summary>
    Public Function GetFx(token As String, FileInfo As String) As String
        ' Same lookup as GetX, applied to FileInfo.
        Dim tokLen, TokPos, eolpos As Integer
        Dim tokVal As String = ""

        token = "<" + token + ">"
        Try
            TokPos = InStr(FileInfo, token)
            If TokPos > 0 Then
                eolpos = InStr(TokPos, FileInfo, vbCrLf)
                tokLen = Len(token)
                If TokPos > 0 And eolpos > 0 Then tokVal = Mid(FileInfo, TokPos + tokLen, eolpos - TokPos - tokLen)
            End If
            Return tokVal

        Catch ex As Exception
            Msg_Text = "ctx file issue ...¦"
            Msg_Text &= "¦Token can'not found in this file:"
            Msg_Text &= "¦" + token
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Nothing)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Removes the whole line of the first matching tag, including its CRLF.
    ''' </summary>
    Public Function Delx(token As String) As Object
        token = "<" + token + ">"
        Try
            Dim tokpos = InStr(DraratiaCtx, token)
            If tokpos > 0 Then
                ' This is the position just past the CRLF. For "<a>1" + CRLF + "<b>2" + CRLF (12
                ' characters), deleting "a" gives a CRLF at 5, so lineLen is 7. Left keeps nothing
                ' and Right keeps 1+12-7 = 6 characters, which is the "<b>" line.
                Dim lineLen = InStr(tokpos, DraratiaCtx, vbCrLf) + 2
                Dim tstLeft = Left(DraratiaCtx, tokpos - 1)
                Dim tstRight = Right(DraratiaCtx, 1 + Len(DraratiaCtx) - lineLen)
                DraratiaCtx = tstLeft + tstRight
            End If

        Catch ex As Exception
            Msg_Text = "ctx file issue ...¦"
            Msg_Text &= "¦Token can'not found in this file:"
            Msg_Text &= "¦" + token
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Nothing)
            Return False

        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Must run before any GetX, PutX or Delx call, since they all work on DraratiaCtx.
    ''' </summary>
    Public Function LoadCtxFile()

        DraratiaCtx = System.IO.File.ReadAllText(ContestFilePath)
        ' A last line with no CRLF gets one, as the tag lookups end each value at a CRLF.
        If Not DraratiaCtx.EndsWith(vbCrLf) Then DraratiaCtx &= vbCrLf

        Return Nothing
    End Function

    ''' <summary>
    ''' Splits DraratiaCtx into CRLF-terminated lines, sorts them with the default string
    ''' comparison, and rejoins them. It then writes the result to ContestFilePath and returns True,
    ''' or shows a message and returns False. Sorting can change which duplicate tag GetX finds
    ''' first.
    ''' </summary>
    Public Function SaveCtxFile() As Object
        Dim ArLines As New ArrayList
        Dim LineNum, TokPos, eolPos As Integer
        TokPos = 1
        eolPos = 0
        While TokPos < Len(DraratiaCtx)
            Try
                eolPos = InStr(TokPos, DraratiaCtx, vbCrLf)
                ' A final line without CRLF gets one, so that its slice is terminated like the
                ' others.
                If eolPos = 0 Then
                    DraratiaCtx &= vbCrLf
                    eolPos = Len(DraratiaCtx) - 1
                End If
                ' Each slice keeps its own CRLF (+2), so joining the lines gives back the original
                ' layout.
                ArLines.Add(Mid(DraratiaCtx, TokPos, (eolPos - TokPos) + 2))
                TokPos = eolPos + 2
            Catch ex As Exception

            End Try
        End While
        ArLines.Sort()
        Dim tstDraratia = ""
        For LineNum = 0 To ArLines.Count - 1
            tstDraratia += ArLines(LineNum)
        Next
        DraratiaCtx = tstDraratia
        ' Drops anything that sorted ahead of the first "<", such as empty CRLF-only lines.
        LineNum = InStr(DraratiaCtx, "<",)
        If LineNum > 1 Then DraratiaCtx = Right(DraratiaCtx, Len(DraratiaCtx) + 1 - LineNum)
        Try
            System.IO.File.WriteAllText(ContestFilePath, DraratiaCtx)

        Catch ex As Exception
            Msg_Text = "File issue ...¦"
            Msg_Text &= "¦Not able to file new copy of " + ContestFilePath
            Msg_Text &= "¦¦The MS error message is:"
            Msg_Text &= "¦" + ex.Message
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Nothing)
            Return False

        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reads teams.ctd as fixed 23-character records and writes 40 "&lt;team_NN&gt;" lines. Record
    ''' n starts at 1+(n-1)*23, so team 03 starts at character 47. Errors are ignored and True is
    ''' always returned.
    ''' </summary>
    Public Function MakeNewTeamsDotTxt()
        Try
            Dim txtContent = System.IO.File.ReadAllText(DirSupp + "/teams.ctd")
            Dim result = ""
            For num = 1 To 40
                result &= "<team_" + CStr(num).PadLeft(2, "0"c) + ">"
                result &= Trim(Mid(txtContent, 1 + ((num - 1) * 23), 23)) + vbCrLf
            Next
            System.IO.File.WriteAllText(DirSupp + "/teams.txt", result)

        Catch ex As Exception
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Same scheme with 24-character records for 12 levels, written to levels.txt; errors are
    ''' ignored.
    ''' </summary>
    Public Function MakeNewLevelsDotCtx()
        Try
            Dim txtContent = System.IO.File.ReadAllText(DirSupp + "/levels.ctd")
            Dim result = ""
            For num = 1 To 12
                result &= "<level_" + CStr(num).PadLeft(2, "0"c) + ">"
                result &= Trim(Mid(txtContent, 1 + ((num - 1) * 24), 24)) + vbCrLf
            Next
            System.IO.File.WriteAllText(DirSupp + "/levels.txt", result)

        Catch ex As Exception
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Writes a fixed set of default tag lines to fairplay.ctx in the same tag-per-line format that
    ''' GetFx can read.
    ''' </summary>
    Public Function MakeNewFairplayDotCtx()
        Dim result = "<sfam00>Harmony - Gliders Classes only" + vbCrLf
        result &= "<sfam01>Positioning / Framing - all Classes" + vbCrLf
        result &= "<sfam02>Aresti Family 2 - all Classes" + vbCrLf
        result &= "<sfam03>Figs with spins [UNL use Family No]" + vbCrLf
        result &= "<sfam04>Figs with flicks, no spins [UNL use Family No]" + vbCrLf
        result &= "<sfam05>Aresti Fam 5 [Excl flicks in Adv and Int]" + vbCrLf
        result &= "<sfam06>Aresti Fam 6 [Excl flicks in Adv and Int]" + vbCrLf
        result &= "<sfam07>Aresti Fam 1+3+7+8 [Excl flicks in Adv and Int]" + vbCrLf
        result &= "<sfam08>" + vbCrLf
        result &= "<sfam09>" + vbCrLf
        result &= "<fps1_figsd>2.24" + vbCrLf
        result &= "<fps1_seqsd>1.65" + vbCrLf
        result &= "<fps1_mingroup>11" + vbCrLf
        result &= "<fps1_trigger>30" + vbCrLf
        result &= "<fps1_knownpc>60" + vbCrLf
        result &= "<fps1_unkwnpc>50" + vbCrLf
        result &= "<fps2_figsdlo>1.96" + vbCrLf
        result &= "<fps2_figsdhi>2.43" + vbCrLf
        result &= "<fps2_seqsdlo>1.24" + vbCrLf
        result &= "<fps2_seqsdhi>1.65" + vbCrLf
        result &= "<fps2_on>Y" + vbCrLf
        System.IO.File.WriteAllText(DirSupp + "/fairplay.ctx", result)
        Return True
    End Function

    ''' <summary>
    ''' When recentfiles.ctd exists, it is cut into 200-character slices and each trimmed, non-empty
    ''' slice becomes one line. Otherwise a copy is taken from DirAppc.
    ''' </summary>
    Public Function MakeNewRecentFilesDotTxt()
        Const skipLen As Integer = 200
        If My.Computer.FileSystem.FileExists(DirSupp + "/recentfiles.ctd") Then
            Try
                Dim txtContent = System.IO.File.ReadAllText(DirSupp + "/recentfiles.ctd")
                Dim result = ""
                Dim indivFile = ""
                Dim cLen = Len(txtContent)
                For num = 1 To cLen Step skipLen
                    indivFile = Trim(Mid(txtContent, num, skipLen))
                    ' The comparison with "" is true for any non-empty string, so slices that are
                    ' blank after trimming are skipped.
                    If indivFile > "" Then result &= indivFile & vbCrLf
                Next
                System.IO.File.WriteAllText(DirSupp + "/recentfiles.txt", result)
            Catch ex As Exception
                Msg_Text = "File issue ...¦"
                Msg_Text &= "¦Not able to create and file " + DirSupp + "/recentfiles.txt"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "E"
                Call ShowMessage(Nothing)
                Return False
            End Try
        Else
            My.Computer.FileSystem.CopyFile(DirAppc + "/recentfiles.txt", DirSupp + "/recentfiles.txt")
        End If
        Return True
    End Function

End Module
