Imports System.IO

''' <summary>
''' Judges' numbers, the keyboard file, fly orders, file choosers and the photo lists shared by
''' the registration, marks and photo forms.
''' </summary>
Partial Module Module_Subs

    ''' <summary>
    ''' Gives the judge register number of panel place (clipboard number) Clp in the sequence
    ''' loaded by SetRawShtInf; 0 when the place is empty. The summary column 50 is place 15.
    ''' </summary>
    Public Function JdgClpToJdgIndNo(ByVal Clp As Integer, ByRef IndNo As Integer, ByVal Quiet As Boolean) As Boolean
        If Clp = 50 Then Clp = 15
        IndNo = 0
        If Clp < 1 Or Clp > 15 Then Return False
        IndNo = CInt(Val(RawShtInf(6, Clp)))
        Return IndNo > 0
    End Function

    ''' <summary>Gives the panel place (clipboard number) of register number RegNo; 0 if absent.</summary>
    Public Function JdgRegToJdgClpNo(ByVal RegNo As Integer, ByRef ClpNo As Integer) As Boolean
        ClpNo = 0
        For j = 1 To 15
            If RegNo > 0 AndAlso Val(RawShtInf(6, j)) = RegNo Then ClpNo = j : Exit For
        Next
        If RegNo = 50 And ClpNo = 0 Then ClpNo = 15
        Return ClpNo > 0
    End Function

    ''' <summary>
    ''' Reads DirSupp\keybd.txt (the key-to-mark map, 5-character fields) into Kdata; OK is False
    ''' when the file cannot be read.
    ''' </summary>
    Public Function GetKeyboardDataFile() As Boolean
        OK = True
        Try
            Kdata = File.ReadAllText(DirSupp & "/keybd.txt").PadRight(125)
        Catch ex As Exception
            Kdata = Space(125)
            OK = False
        End Try
        Return OK
    End Function

    ''' <summary>
    ''' Loads the fly order of SequenceNumber into FO_All(1..n) (3-digit pilot numbers, +500
    ''' warm-up, +700 cut) and gives its multi-pilot setting and separation, the warm-up count, the
    ''' count of flying pilots (SeqPts) and of all entries (NumPts).
    ''' </summary>
    Public Function Refresh_FoSeq(ByRef Multi As Boolean, ByRef SepPilots As Integer, ByRef NumWups As Integer,
                                  ByRef SeqPts As Integer, ByRef NumPts As Integer) As Boolean
        Dim Sk As String = "seq" & CStr(SequenceNumber).PadLeft(2, "0"c) & "_"
        Dim Fo As String = CStr(GetX(Sk & "flyorder"))
        Dim n As Integer = 0
        ReDim FO_All(128)
        NumWups = 0 : SeqPts = 0
        For i = 1 To Len(Fo) Step 3
            Dim Ent As String = Trim(Mid(Fo, i, 3))
            If IsNumeric(Ent) AndAlso n < 128 Then
                n += 1 : FO_All(n) = Ent
                If Val(Ent) < 500 Then SeqPts += 1 Else If Val(Ent) < 700 Then NumWups += 1
            End If
        Next
        ReDim Preserve FO_All(n)
        NumPts = n
        Multi = (GetX(Sk & "multiyn") = "Y")
        SepPilots = CInt(Val(GetX(Sk & "multisepn")))
        Return n > 0
    End Function

    ''' <summary>Lets the user choose a contest file (Frm_ContestFileExplore); OK and FilePath give the result.</summary>
    Public Function SelectContestFile(ByRef FilePath As String) As Boolean
        Frm_ContestFileExplore.ShowDialog()
        If OK Then FilePath = CopyString Else FilePath = ""
        Return OK
    End Function

    ''' <summary>Lets the user choose any file with an OpenFileDialog; FilePath is "" when cancelled.</summary>
    Public Function SelectExternalFile(ByRef FilePath As String, ByVal Filter As String, ByVal Title As String, ByVal DefaultExt As String) As Boolean
        Using Dlg As New OpenFileDialog
            Dlg.Filter = Filter
            Dlg.Title = Title
            Dlg.DefaultExt = DefaultExt
            If WorkFolder > "" Then Dlg.InitialDirectory = WorkFolder Else Dlg.InitialDirectory = DirWork
            If Dlg.ShowDialog() = DialogResult.OK Then FilePath = Dlg.FileName.Replace("\", "/") Else FilePath = ""
        End Using
        OK = FilePath > ""
        Return OK
    End Function

    ''' <summary>Refuses (OK False, with a message) when no pilot is registered yet.</summary>
    Public Function CheckPilotNumberMsg() As Boolean
        GetxPilotCount()
        OK = PilotCount > 0
        If Not OK Then
            Msg_Text = "No pilots ...¦¦There are no pilots registered yet, so this can't be used!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
        End If
        Return OK
    End Function

    ''' <summary>
    ''' Before a sequence is made inactive: lists the results reports that use it and asks whether
    ''' to go on. OK is False when the user goes back.
    ''' </summary>
    Public Function CheckIfNonActiveSeqInReports(ByVal SeqNo As Integer) As Boolean
        Dim Reps As String = ""
        Dim r As Integer = 1
        OK = True
        Do While InStr(DraratiaCtx, "<report" & CStr(r).PadLeft(3, "0"c) & "_") > 0
            Dim Sq As String = CStr(GetX("report" & CStr(r).PadLeft(3, "0"c) & "_seqs"))
            For i = 1 To Len(Sq) - 1 Step 2
                If Val(Mid(Sq, i, 2)) = SeqNo Then Reps &= "¦   ●  Report " & r & ": " & CStr(GetX("report" & CStr(r).PadLeft(3, "0"c) & "_title")) : Exit For
            Next
            r += 1
        Loop
        If Reps > "" Then
            Msg_Text = "Sequence used in reports ...¦¦Sequence " & SeqNo & " is used in these results reports:" & Reps
            Msg_Text &= "¦¦An inactive sequence gives no results in them."
            Msg_BtnTxt = "Make it inactive¦Go back"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            OK = (ShowMessage(Nothing) = "Y")
        End If
        Return OK
    End Function

    ''' <summary>
    ''' Makes the sequence image list (MakeSeqImgList); OK is False when no image of this contest
    ''' is stored.
    ''' </summary>
    Public Function GetSeqImgListInfo() As Boolean
        MakeSeqImgList()
        OK = UBound(SeqImgList) > 0
        Return OK
    End Function

    '-----------------------------------------------------------------------------
    '- Photos
    '-----------------------------------------------------------------------------

    ''' <summary>
    ''' The people of this contest: pilots, judges, assistants and officials, as name, number,
    ''' nation and position.
    ''' </summary>
    Private Function ContestPeople() As List(Of String())
        Dim L As New List(Of String())
        Dim Nm As String
        GetxPilotCount()
        For p = 1 To PilotCount
            Nm = Trim(CStr(GetxSomeName("pilot", p)))
            Dim Pk As String = "pilot" & CStr(p).PadLeft(3, "0"c) & "_"
            If Nm > "" Then L.Add({Nm, CStr(p), Strings.Left(CStr(GetX(Pk & "nat")), 3), If(GetX(Pk & "active") = "A", "Pilot", "Pilot (withdrawn)")})
        Next
        For Each Tp In {"jg", "at"}
            Dim Tk As String = If(Tp = "jg", "judge", "asst")
            For j = 1 To 48
                If InStr(DraratiaCtx, "<" & Tk & CStr(j).PadLeft(2, "0"c) & "_") < 1 Then Exit For
                Nm = Trim(CStr(GetxSomeName(Tp, j)))
                If Nm > "" Then L.Add({Nm, "", Strings.Left(CStr(GetX(Tk & CStr(j).PadLeft(2, "0"c) & "_nat")), 3), If(Tp = "jg", "Judge", "Assistant")})
            Next
        Next
        For Each Tp In {"cd", "cj", "sd", "fd"}
            Nm = Trim(CStr(GetxSomeName(Tp)))
            If Nm > "" Then L.Add({Nm, "", Strings.Left(CStr(GetX("officer_" & Tp & "nat")), 3), UCase(Tp)})
        Next
        Return L
    End Function

    ''' <summary>
    ''' Fills ImageNames(0..5, 1..n) with every person of the contest and every photo in DirPhot:
    ''' 0 name (= photo file name), 1 "Y" in this event, 2 "Y" photo stored, 3 nation, 4 number,
    ''' 5 position; ordered by nation, then name.
    ''' </summary>
    Public Function MakeStoredPhotoList() As Integer
        Dim Rows As New List(Of String())
        For Each P In ContestPeople()
            If Not Rows.Exists(Function(r) r(0) = P(0)) Then Rows.Add({P(0), "Y", "", P(2), P(1), P(3)})
        Next
        If Directory.Exists(DirPhot) Then
            For Each F In Directory.GetFiles(DirPhot, "*.jpg")
                Dim Nm As String = Path.GetFileNameWithoutExtension(F)
                Dim R As String() = Rows.Find(Function(x) x(0) = Nm)
                If R Is Nothing Then Rows.Add({Nm, "", "Y", "", "", ""}) Else R(2) = "Y"
            Next
        End If
        Rows.Sort(Function(a, b) If(a(3) = b(3), String.Compare(a(0), b(0)), String.Compare(a(3), b(3))))
        ReDim ImageNames(5, Rows.Count)
        For i = 1 To Rows.Count
            For c = 0 To 5 : ImageNames(c, i) = Rows(i - 1)(c) : Next
        Next
        Return Rows.Count
    End Function

    ''' <summary>
    ''' Fills ImagesArchLocal(0..3, 1..n) from the archive thumbnails in DirWork\photoarchive_thumbs,
    ''' each named hex name, 3-character team, "s.jpg": 0 name (HexToName of the hex part, spelled as
    ''' in this contest if the person is in it), 1 team, 2 file name, 3 "Y" when the photo is also in
    ''' DirPhot; ordered by team, then name.
    ''' </summary>
    Public Function MakeArchSmallsList() As Integer
        Dim Rows As New List(Of String())
        Dim People As List(Of String()) = ContestPeople()
        Dim Fold As String = DirWork & "/photoarchive_thumbs"
        If Directory.Exists(Fold) Then
            For Each F In Directory.GetFiles(Fold, "*.jpg")
                Dim Fn As String = Path.GetFileNameWithoutExtension(F)
                Dim Nm As String = HexToName(Strings.Left(Fn, Len(Fn) - 4))
                Dim P As String() = People.Find(Function(x) LCase(x(0)) = LCase(Nm))
                If P IsNot Nothing Then Nm = P(0)
                Rows.Add({Nm, Mid(Fn, Len(Fn) - 3, 3), Path.GetFileName(F), If(File.Exists(DirPhot & "/" & Nm & ".jpg"), "Y", "")})
            Next
        End If
        Rows.Sort(Function(a, b) If(a(1) = b(1), String.Compare(a(0), b(0)), String.Compare(a(1), b(1))))
        ReDim ImagesArchLocal(3, Rows.Count)
        For i = 1 To Rows.Count
            For c = 0 To 3 : ImagesArchLocal(c, i) = Rows(i - 1)(c) : Next
        Next
        Return Rows.Count
    End Function

    ''' <summary>
    ''' Fills TxStore3(0..3, 0..n-1) for a people list view: "●  name" (photo stored) or "□  name",
    ''' number, nation, position. ListName names the list (pilots first when Flags 33 is "Y").
    ''' </summary>
    Public Function GetPersonData(ByVal ListName As String) As Integer
        Dim People As List(Of String()) = ContestPeople()
        GetxFlags()
        If Mid(Flags, 33, 1) <> "Y" Then People = People.OrderBy(Function(x) If(x(1) = "", 0, 1)).ToList
        ReDim TxStore3(3, People.Count - 1)
        For i = 0 To People.Count - 1
            Dim P As String() = People(i)
            TxStore3(0, i) = If(File.Exists(DirPhot & "/" & P(0) & ".jpg"), "●  ", "□  ") & P(0)
            TxStore3(1, i) = P(1)
            TxStore3(2, i) = P(2)
            TxStore3(3, i) = P(3)
        Next
        Return People.Count
    End Function

    ''' <summary>
    ''' Shows a person's photo (DirPhot\name.jpg; PnumName is a 5-character number field then the
    ''' name) and the flag of nation TLA in the given panel, or the "no photo" / "no team" labels.
    ''' </summary>
    Public Function ShowPilotPicAndFlag(ByVal PnumName As String, ByVal TLA As String, ByVal Pan As Panel, ByVal PbxPilot As PictureBox,
                                        ByVal PbxTeam As PictureBox, ByVal LabTLA As Label, ByVal LabNoPhoto As Label, ByVal LabNoTeam As Label) As Boolean
        Dim Nm As String = Trim(If(Len(PnumName) > 5, Mid(PnumName, 6), PnumName))
        TLA = Trim(TLA)
        Pan.Visible = True
        PbxPilot.Image = GetImage(DirPhot & "/" & Nm & ".jpg")
        PbxPilot.Visible = PbxPilot.Image IsNot Nothing
        LabNoPhoto.Visible = PbxPilot.Image Is Nothing
        LabTLA.Text = TLA
        PbxTeam.Image = Nothing
        If TLA > "" Then PbxTeam.Image = TryCast(GetFlagImage(TLA, 48), Image)
        PbxTeam.Visible = PbxTeam.Image IsNot Nothing
        LabNoTeam.Visible = TLA = ""
        Return PbxPilot.Image IsNot Nothing
    End Function

    '-----------------------------------------------------------------------------
    '- Results website
    '-----------------------------------------------------------------------------

    ''' <summary>
    ''' Reads this contest's FTP data file (DirWork\FTPdata_...txt) into Copy; Folder is its first
    ''' line (the web store folder) and FileDate its last save. All are "" when there is none.
    ''' </summary>
    Public Function GetFTPdatafileCopy(ByRef Folder As String, ByRef FileDate As String, ByRef Copy As String) As Boolean
        Dim Fp As String = DirWork & "/" & CStr(MakeFtpDataFileName())
        Folder = "" : FileDate = "" : Copy = ""
        If Not File.Exists(Fp) Then Return False
        Copy = File.ReadAllText(Fp)
        Folder = Trim(Split(Copy, vbCrLf)(0))
        FileDate = Format(File.GetLastWriteTime(Fp), "dd MMM yyyy HH:mm")
        Return True
    End Function

    ''' <summary>
    ''' Checks the web store folder (CheckWebStoreFolderMessage) and closes the calling form when
    ''' it is missing.
    ''' </summary>
    Public Sub WebStoreFolderIsFalse(ByVal sender As Object, ByVal e As EventArgs)
        CheckWebStoreFolderMessage()
        If Not OK AndAlso TypeOf sender Is Form Then CType(sender, Form).Close()
    End Sub

End Module
