' Reads contest settings and people's names from the ctx data through GetX, writes them back
' through PutX, and fills shared module fields that the rest of the program reads. GetAdminData is
' the main loader. It fills event and officer names (through GetxSomeName), the strip colour, the
' mode, and the team and level tables, then sets OK, which callers check before going on.
' ValidatexFPSstatus loads the FPS limits into shared fields and reports through ShowMessage any
' that differ from fixed expected values. Smaller helpers save text files, take apart paths with
' LastSlash, and pull per-pilot marks lines and junior/rookie flags.
Option Strict Off
Option Explicit On

Imports System.Text

Partial Module Module_Functions
#Region "Check FairPlay criteria are in normal Civa range"
    ''' <summary>
    ''' Loads the FPS limits into shared fields and collects every mismatch against the expected
    ''' values into errinf, so that one message lists all problems at once. FPS2_Recalc is reset to
    ''' False on every call, and the function always returns Nothing.
    ''' </summary>
    Public Function ValidatexFPSstatus()
        Dim SyncError As Boolean = True
        Dim OneOK, errinf As String

        errinf = ""
        ' Only an exact "Y" turns FPS2 on; an empty or any other value selects the FPS1 branch.
        OneOK = GetX("fps2_on")
        If OneOK = "Y" Then
            FPS2 = True
        Else
            FPS2 = False
        End If
        Dim TwoOK As Boolean = FPS2

        ' SyncError is always True, so this branch runs exactly when FPS2 is on.
        If TwoOK = SyncError Then
            OneOK = GetX("fps2_figsdlo")
            ' Each stored value has "." replaced by dc before the assignment converts it, and the
            ' comparison runs on the converted field.
            SdFigLo = OneOK.Replace(".", dc)
            If SdFigLo <> 1.96 Then errinf &= "¦   FPS2 Fig SD Lo: " & SdFigLo & " should be 1.96"

            OneOK = GetX("fps2_figsdhi")
            SdFigHi = OneOK.Replace(".", dc)
            If SdFigHi <> 2.43 Then errinf &= "¦   FPS2 Fig SD Hi: " & SdFigHi & " should be 2.43"

            OneOK = GetX("fps2_seqsdlo")
            SdSeqLo = OneOK.Replace(".", dc)
            If SdSeqLo <> 1.24 Then errinf &= "¦   FPS2 Seq SD Lo: " & SdSeqLo & " should be 1.24"

            OneOK = GetX("fps2_seqsdhi")
            SdSeqHi = OneOK.Replace(".", dc)
            If SdSeqHi <> 1.65 Then errinf &= "¦   FPS2 Seq SD Hi: " & SdSeqHi & " should be 1.65"
        Else
            OneOK = GetX("fps1_figsd")
            SdFigLo = OneOK.Replace(".", dc)
            If SdFigLo <> 2.24 Then errinf &= "¦   FPS1 Fig SD Lo: " & SdFigLo & " should be 2.24"
            ' FPS1 stores one limit per kind, so the Hi field mirrors the Lo field and later code
            ' can read both fields whichever mode is active.
            SdFigHi = SdFigLo

            OneOK = GetX("fps1_seqsd")
            SdSeqLo = OneOK.Replace(".", dc)
            If SdSeqLo <> 1.65 Then errinf &= "¦   FPS1 Seq SD Lo: " & SdSeqLo & " should be 1.65"
            SdSeqHi = SdSeqLo

            FPtrigger = GetX("fps1_trigger")
            If FPtrigger <> 30 Then errinf &= "¦   FPS1 trigger: " & FPtrigger & " should be 30"

            FPSknown = GetX("fps1_knownpc")
            If FPSknown <> 60 Then errinf &= "¦   FPS1 Known%: " & FPSknown & " should be 60"

            FPSunkwn = GetX("fps1_unkwnpc")
            If FPSunkwn <> 50 Then errinf &= "¦   FPS1 Unknown%: " & FPSunkwn & " should be 50"
        End If

        ' The minimum group key is read and checked in both modes.
        FPSMinGrp = GetX("fps1_mingroup")
        If FPSMinGrp <> 11 Then errinf &= "¦   FPS Min Group: " & FPSMinGrp & " should be 11"

        FPS2_Recalc = False
        ' Any accumulated text means at least one limit was off; each entry already starts with
        ' "¦", so it is appended straight after the header lines.
        If errinf > "" Then
            Msg_Text = "FPS criteria error ..."
            Msg_Text &= "¦Your FPS criteria are not to the normal CIVA FairPlay standard.¦"
            Msg_Text &= errinf & "¦"
            Msg_Text &= "¦Open File > Contest Admin > FairPlay and click Show then Use"
            Msg_Text &= "¦CIVA Settings to correct these anomalies."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
        End If
        Return Nothing
    End Function
#End Region

#Region "Get Admin Data"
    ''' <summary>
    ''' Callers must check OK after this returns; it is False only when the title is empty, and in
    ''' that case no other field has been loaded.
    ''' </summary>
    Public Function GetAdminData()
        'On return, if OK = False do not proceed

        'load general contest admin data
        NameEvent = GetX("admin_title")
        If NameEvent = "" Then
            MsgBox("This DRARATIA file may be badly constructed and/or unable" & vbCrLf _
                    & "to function correctly." & vbCrLf & vbCrLf _
                    & "Please check it is a proper DRARATIA contest data file!", vbOKOnly + vbExclamation, "Possible bad DRARATIA file ...")
            OK = False
            Return Nothing
        End If

        NameAirfield = GetX("admin_place")
        NameMainTrophy = GetX("admin_trophy")
        NameDateRange = GetX("admin_dates")
        NameClub = GetX("admin_club")
        NameSponsors = GetX("admin_sponsor")
        NameCD = GetxSomeName("cd", 0)
        NameCJ = GetxSomeName("cj", 0)
        NameSD = GetxSomeName("sd", 0)
        NameFD = GetxSomeName("fd", 0)

        PrefixResRepts = GetX("admin_resprefix")
        PrefixSeqRepts = GetX("admin_seqprefix")

        'Get BG colour for strip
        Dim x As String = GetX("admin_printbgcolour")
        ' The colour is held as three 3-digit fields; for example, "215244255" gives R=215, G=244,
        ' B=255.
        Dim R As Integer = CInt(Val(Mid$(x, 1, 3)))
        Dim G As Integer = CInt(Val(Mid$(x, 4, 3)))
        Dim B As Integer = CInt(Val(Mid$(x, 7, 3)))

        ' An out-of-range component makes the whole colour revert to the default, which is written
        ' back to the data.
        If R < 0 Or R > 255 Or G < 0 Or G > 255 Or B < 0 Or B > 255 Then
            PrintBG = True
            R = 215 : G = 244 : B = 255
            PutX("admin_printbgcolour", R & G & B)
        End If
        BGstrip.Color = Color.FromArgb(R, G, B)

        'Get SZ/PZ mode
        If GetX("admin_szorpz") = "PZ" Then PZ = True Else PZ = False

        'set count of pilots entered
        PilotNumber = 0
        ' GetxPilotCount is expected to set PilotCount, which the main form then shows, or shows a
        ' placeholder when it is zero.
        GetxPilotCount()
        If PilotCount > 0 Then
            My.Forms.Frm_MainForm.TextPilotsEntered.Text = PilotCount
        Else
            My.Forms.Frm_MainForm.TextPilotsEntered.Text = "None yet...."
        End If

        'Get web export folder and obtain SCCS rego prefix
        WebStoreFolder = GetX("web_wsfpath")
        ContFileURN = GetX("admin_fileurn")
        ' Characters 5 and 6 of the URN are read as a number; for example, "ABCD42X" gives 42, and
        ' a non-numeric pair gives 0.
        ContFileYear = CInt(Val(Mid$(ContFileURN, 5, 2)))
        GetxFlags()
        ' This overwrites any PrintBG value set by the colour check above, so flag position 71 has
        ' the final say.
        If Mid$(Flags, 71, 1) <> "N" Then PrintBG = True Else PrintBG = False

        ' A blank at flag position 91 is filled with "1" and saved at once, so the default only
        ' needs to be written the first time.
        If Mid$(Flags, 91, 1) = " " Then
            Mid$(Flags, 91, 1) = "1"
            PutxFlags()
        End If

        RegPrefix = GetX("admin_regprefix")
        If Trim(RegPrefix) = "" Then RegPrefix = "G-"

        'Get any team names (J only)
        ReDim TeamShort(40), TeamLong(40)
        ' Each team value keeps a 3-character short name followed by the long name; for example,
        ' "ABCAlpha" splits into "ABC" and "Alpha". Index 0 stays unused.
        For i As Integer = 1 To 40
            x = GetX("team_" & i.ToString.PadLeft(2, "0"))
            If x > "" Then
                TeamShort(i) = Microsoft.VisualBasic.Left$(x, 3)
                TeamLong(i) = Microsoft.VisualBasic.Right$(x, Len(x) - 3)
            End If
        Next

        'get default level classes names
        ReDim LevelShort(12), LevelLong(12)
        For i As Integer = 1 To 12
            x = GetX("level_" & i.ToString.PadLeft(2, "0"))
            If x > "" Then
                ' Levels need at least one character after the 3-character short name; shorter
                ' values leave both entries empty.
                If Len(x) >= 4 Then
                    LevelShort(i) = Microsoft.VisualBasic.Left$(x, 3)
                    LevelLong(i) = Microsoft.VisualBasic.Right$(x, Len(x) - 3)
                End If
            End If
        Next
        OK = True
        Return Nothing
    End Function
#End Region

#Region "Get and putout directorate of names in ctx file"
    ''' <summary>
    ''' Unknown types and numbered types with Nmbr below 1 return an empty string. Keys are
    ''' lower-cased first, so "Pilot" and "pilot" match alike.
    ''' </summary>
    Public Function GetxSomeName(ByVal Type As String,
                            Optional ByVal Nmbr As Integer = 0)
        Dim nm1, nm2, Pname As String
        Dim i As Integer

        Pname = ""
        nm1 = "" : nm2 = ""
        Type = LCase$(Type)
        Select Case Type

            Case "cd"
                nm1 = GetX("officer_cdname1")
                nm2 = GetX("officer_cdname2")

            Case "cj"
                nm1 = GetX("officer_cjname1")
                nm2 = GetX("officer_cjname2")

            Case "fd"
                nm1 = GetX("officer_fdname1")
                nm2 = GetX("officer_fdname2")

            Case "sd"
                nm1 = GetX("officer_sdname1")
                nm2 = GetX("officer_sdname2")

            Case "jg"
                If Nmbr < 1 Then Return Pname
                ' Judge and assistant numbers are padded to 2 digits and pilot numbers to 3; for
                ' example, pilot 7 reads "pilot007_name1". Jury numbers are not padded, so jury 3
                ' reads "officer_jury3name1".
                nm1 = GetX("judge" & Nmbr.ToString.PadLeft(2, "0") & "_name1")
                nm2 = GetX("judge" & Nmbr.ToString.PadLeft(2, "0") & "_name2")

            Case "at"
                If Nmbr < 1 Then Return Pname
                nm1 = GetX("asst" & Nmbr.ToString.PadLeft(2, "0") & "_name1")
                nm2 = GetX("asst" & Nmbr.ToString.PadLeft(2, "0") & "_name2")

            Case "jy"
                If Nmbr < 1 Then Return Pname
                nm1 = GetX("officer_jury" & Nmbr & "name1")
                nm2 = GetX("officer_jury" & Nmbr & "name2")

            Case "pilot"
                If Nmbr < 1 Then Return Pname
                nm1 = GetX("pilot" & Nmbr.ToString.PadLeft(3, "0") & "_name1")
                nm2 = GetX("pilot" & Nmbr.ToString.PadLeft(3, "0") & "_name2")

        End Select

        ' With both parts present they are joined by one space: "Ann" and "Lee" give "Ann Lee".
        If nm1 > "" And nm2 > "" Then
            Pname = nm1 & " " & nm2

        ElseIf nm1 = "" And nm2 > "" Then
            ' When only one part is present, it is split at its first space and rejoined with a
            ' single space, which gives back the same text.
            i = InStr(nm2, " ")
            If i > 0 Then
                Pname = Microsoft.VisualBasic.Left$(nm2, i - 1) & " " & Microsoft.VisualBasic.Right$(nm2, Len(nm2) - i)
            Else
                Pname = nm2
            End If

        ElseIf nm2 = "" And nm1 > "" Then
            i = InStr(nm1, " ")
            If i > 0 Then
                Pname = Microsoft.VisualBasic.Left$(nm1, i - 1) & " " & Microsoft.VisualBasic.Right$(nm1, Len(nm1) - i)
            Else
                Pname = nm1
            End If

        Else
            ' Only reached when both parts are empty, so the result is "".
            Pname = Trim(nm1 & nm2)
        End If

        Return Pname
    End Function

    ''' <summary>
    ''' Mirrors GetxSomeName's key scheme, but the type is matched exactly as given, with no
    ''' lower-casing. Omitted name2 writes an empty second part.
    ''' </summary>
    Public Function PutxSomeName(ByVal Type As String, ByVal name1 As String,
                                    Optional ByVal name2 As String = "",
                                    Optional ByVal Nmbr As Integer = 0)
        'Output name pair to ctx file

        Select Case Type
            Case "cd"
                PutX("officer_cdname1", name1)
                PutX("officer_cdname2", name2)

            Case "cj"
                PutX("officer_cjname1", name1)
                PutX("officer_cjname2", name2)

            Case "fd"
                PutX("officer_fdname1", name1)
                PutX("officer_fdname2", name2)

            Case "sd"
                PutX("officer_sdname1", name1)
                PutX("officer_sdname2", name2)

            Case "jg"
                If Nmbr < 1 Then Return Nothing
                PutX("judge" & Nmbr.ToString.PadLeft(2, "0") & "_name1", name1)
                PutX("judge" & Nmbr.ToString.PadLeft(2, "0") & "_name2", name2)
            Case "at"
                If Nmbr < 1 Then Return Nothing
                PutX("asst" & Nmbr.ToString.PadLeft(2, "0") & "_name1", name1)
                PutX("asst" & Nmbr.ToString.PadLeft(2, "0") & "_name2", name2)
            Case "jy"
                If Nmbr < 1 Then Return Nothing
                PutX("officer_jury" & Nmbr & "name1", name1)
                PutX("officer_jury" & Nmbr & "name2", name2)

            Case "Pilot"
                If Nmbr < 1 Then Return Nothing
                PutX("pilot" & Nmbr.ToString.PadLeft(3, "0") & "_name1", name1)
                PutX("pilot" & Nmbr.ToString.PadLeft(3, "0") & "_name2", name2)
        End Select
        Return Nothing
    End Function
#End Region

#Region "Common files NOT held in ctx file go back to Unicode for newxt save"
    ''' <summary>
    ''' Saves text outside the ctx data and returns OK. On failure it shows an error naming the
    ''' folder and file, and returns False.
    ''' </summary>
    Public Function FileTx(ByVal Locn As String, ByVal Ftext As String) As Boolean
        OK = True
        Try

            GetxFlags()
            ' Unless flag position 61 is "U", the file is written as UTF-8 and the flag is set to
            ' "8" and saved, so the encoding used is recorded.
            If Mid$(Flags, 61, 1) <> "U" Then
                My.Computer.FileSystem.WriteAllText(Locn, Ftext, False, Encoding.UTF8)
                Mid$(Flags, 61, 1) = "8"
                PutxFlags()
            Else
                My.Computer.FileSystem.WriteAllText(Locn, Ftext, False, Encoding.Unicode)
            End If
        Catch ex As System.Exception

            ' The path is split at the last separator only to show the folder and filename apart
            ' in the message.
            Dim i As Integer = LastSlash(Locn)
            Dim folder As String = Microsoft.VisualBasic.Left$(Locn, i - 1)
            Dim FiLnm As String = Microsoft.VisualBasic.Right$(Locn, Len(Locn) - i)
            Msg_Text = "File Save error ..."
            Msg_Text &= "¦The following File Save operation has failed -¦¦"
            Msg_Text &= "      Destination: " & folder & "¦"
            Msg_Text &= "      Filename:     " & FiLnm & "¦"
            Msg_Text &= "¦possibly because the target folder or the filename require"
            Msg_Text &= "¦attention. Please check these items and revise as necessary."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Nothing)
            OK = False
        End Try

        Return OK
    End Function
#End Region

#Region "Helper fucnctions - Get seq names and group names from file or construct name"
    ''' <summary>
    ''' Assumes a 4-character suffix such as ".ctx". For "C:\data\contest.ctx", LastSlash gives 8,
    ''' so Mid starts at 9 with length 19-8-4=7, giving "contest".
    ''' </summary>
    Public Function GetCtxFilename(ByVal PathGiven As String) As String
        'Given a full path for ctx file, return just the filename

        If PathGiven = "" Then Return ""
        Dim stksfx As Integer
        Dim nam As String

        'strip file suffix and file path leaving just filename
        stksfx = LastSlash(PathGiven)
        nam = Mid$(PathGiven, stksfx + 1, Len(PathGiven) - stksfx - 4) 'strip file suffix
        Return nam
    End Function

    ''' <summary>
    ''' Returns the drawn width of the pilot's full name in FntArial_09R, as measured by
    ''' GetStringWide, for use in layout.
    ''' </summary>
    Public Function GetPilotNameLen(ByVal Pnum As Integer) As Object
        Dim NL As Integer
        Dim Pilot As String = GetxSomeName("pilot", Pnum)

        NL = GetStringWide(FntArial_09R, Pilot)
        Return NL
    End Function

    ''' <summary>
    ''' Collects every full line of DraratiaCtx that contains the marks key for this sequence and
    ''' pilot. For sequence 3 and pilot 12 the key is "&lt;marks_03p012".
    ''' </summary>
    Public Function GetxSeqPilMrks(ByVal SeqNo As Integer, ByVal PilNo As Integer)
        'load array of figures flown
        ReDim SeqPilMrks(15)
        Dim SrchStr As String = "<marks_" & SeqNo.ToString.PadLeft(2, "0") & "p" & PilNo.ToString.PadLeft(3, "0")

        Dim StPos2, StPos3, FCnt As Integer
        StPos2 = 1 : FCnt = 0
        Do
            ' Each match is copied up to, but not including, the next CRLF, and the search resumes
            ' after it, so lines are taken in file order.
            StPos3 = InStr(StPos2, DraratiaCtx, SrchStr)
            If StPos3 > 0 Then
                StPos2 = InStr(StPos3, DraratiaCtx, vbCrLf) + 2
                FCnt += 1
                SeqPilMrks(FCnt) = Mid$(DraratiaCtx, StPos3, StPos2 - StPos3 - 2)
            Else
                Exit Do
            End If
        Loop

        ' The array is cut to the number found, with entries starting at 1, so element 0 is always
        ' unused and no match leaves only that element.
        ReDim Preserve SeqPilMrks(FCnt)
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills Jpil and Rpil through ByRef from the pilot's junior and rookie keys, defaulting each
    ''' missing value to "N".
    ''' </summary>
    Public Function GetPilotJnrRkyStatus(ByVal Pnum As Integer, ByRef Jpil As String, ByRef Rpil As String)
        Dim SrchStr As String = "pilot" & Pnum.ToString.PadLeft(3, "0") & "_"

        'Flag junior and rookie pilots if relevant
        Jpil = GetX(SrchStr & "junior")
        If Jpil = "" Then Jpil = "N"
        Rpil = GetX(SrchStr & "rookie")
        If Rpil = "" Then Rpil = "N"
        Return ""
    End Function


#End Region

    ''' <summary>
    ''' Releases the mouse capture before a print dialog or preview opens, the managed way, so that
    ''' it works wherever the program runs.
    ''' </summary>
    Public Sub ReleaseCapture()
        ' Does nothing when no form of this application is active.
        If Form.ActiveForm IsNot Nothing Then Form.ActiveForm.Capture = False
    End Sub

    ''' <summary>
    ''' Position of the last folder separator in a path, "\" or "/", so that paths split the same
    ''' wherever the program runs.
    ''' </summary>
    Public Function LastSlash(PathGiven As String) As Integer
        ' InStrRev gives 1-based positions and 0 when absent, so "a/b\c" gives 4, and a path with
        ' no separator gives 0.
        Return Math.Max(InStrRev(PathGiven, "/"), InStrRev(PathGiven, "\"))
    End Function

End Module
