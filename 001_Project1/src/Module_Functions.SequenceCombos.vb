Partial Module Module_Functions

    Public Function SortMultiRegs() As Boolean
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim L As Integer
        Dim P As Integer
        Dim Ans As Integer

        Dim H1 As String
        Dim H2 As String
        Dim H3 As String
        Dim Swap As Boolean

        Dim Mtrx(2, PilotCount) As String

        ' Entries still marked "??" fill from index 1 upward, and all others fill from PilotCount
        ' downward in reverse order. Afterwards P is the index of the last "??" entry, and only
        ' 1..P is sorted and labelled.
        P = PilotCount      '    = "??" to FRONT end for multi_reg
        Ans = 1             '    = REAL regs to BACK end
        For I = 1 To PilotCount
            If MultiRegs(2, I) = "??" Then
                Mtrx(0, Ans) = MultiRegs(0, I)
                Mtrx(1, Ans) = MultiRegs(1, I)
                Mtrx(2, Ans) = MultiRegs(2, I)
                Ans = Ans + 1
            Else
                Mtrx(0, P) = MultiRegs(0, I)
                Mtrx(1, P) = MultiRegs(1, I)
                Mtrx(2, P) = MultiRegs(2, I)
                P = P - 1
            End If
        Next
        MultiRegs = Mtrx.Clone

        ' This is a bubble sort on team ID as a string, limited to the "??" block 1..P.
        Do '     # sort into sequence of team ID
            Swap = False
            For I = 1 To P - 1
                If (MultiRegs(1, (I + 1))) < (MultiRegs(1, I)) Then
                    H1 = MultiRegs(0, I)
                    H2 = MultiRegs(1, I)
                    H3 = MultiRegs(2, I)
                    MultiRegs(0, I) = MultiRegs(0, (I + 1))
                    MultiRegs(1, I) = MultiRegs(1, (I + 1))
                    MultiRegs(2, I) = MultiRegs(2, (I + 1))
                    MultiRegs(0, (I + 1)) = H1
                    MultiRegs(1, (I + 1)) = H2
                    MultiRegs(2, (I + 1)) = H3
                    Swap = True
                End If
            Next I
        Loop Until Not Swap

        Do ' sort into sequence of reg ID within team
            Swap = False
            For I = 1 To P - 1
                If (MultiRegs(2, I) = "??" Or MultiRegs(2, (I + 1)) = "??") And MultiRegs(1, I) = MultiRegs(1, (I + 1)) Then
                    If (MultiRegs(0, I)) > (MultiRegs(0, (I + 1))) Then
                        H1 = MultiRegs(0, I)
                        H2 = MultiRegs(1, I)
                        H3 = MultiRegs(2, I)
                        MultiRegs(0, I) = MultiRegs(0, (I + 1))
                        MultiRegs(1, I) = MultiRegs(1, (I + 1))
                        MultiRegs(2, I) = MultiRegs(2, (I + 1))
                        MultiRegs(0, (I + 1)) = H1
                        MultiRegs(1, (I + 1)) = H2
                        MultiRegs(2, (I + 1)) = H3
                        Swap = True
                    End If
                End If
            Next I
        Loop Until Not Swap

        '    # multi_bigteamname  is A1 A2 A3 ... etc

        K = 65      ''' = "A"
        L = 0
        H2 = ""
        For I = 1 To P
            ' I < PilotCount keeps the I + 1 lookup inside the array. A team is labelled only when
            ' its next entry has the same team ID, so a lone "??" entry keeps "??" until the loop
            ' below clears it.
            If MultiRegs(2, I) = "??" And I < PilotCount Then
                H2 = MultiRegs(1, I)
                L = 0
                If MultiRegs(1, (I + 1)) = H2 Then
                    For J = I To P
                        If MultiRegs(1, J) = H2 Then
                            L = L + 1    ' count of crews from this TeamID
                            ' Members of one team become A1, A2, A3 and so on. The next team takes
                            ' the next letter.
                            MultiRegs(2, J) = Chr(K) & L
                        Else            ' no more teams from this TeamID
                            K = K + 1
                            If K = 91 Then K = 97       ' skip from 'Z' to 'a'
                            ' The outer loop resumes at J, the first entry of the next team.
                            I = J - 1
                            Exit For
                        End If
                    Next J
                End If
            End If
        Next I
        ' Any "??" left over belonged to a team with only one entry, and it ends up with no label.
        For I = 1 To PilotCount
            Select Case MultiRegs(2, I)
                Case "??"
                    MultiRegs(2, I) = Nothing
            End Select
        Next
    End Function
    Public Function IsPilotDisqSeq(ByVal SqP123 As String) As Boolean
        'The string passed is either Seq12_P123 or Seq12_T1_P123 for T1
        For I As Integer = 1 To UBound(DisQualPilots)
            If SqP123 = DisQualPilots(I) Then Return True
        Next I
        Return False
    End Function
    Public Function IsPilotDisqAll(ByVal P123 As String) As Boolean
        'The string passed is either P123 or T1_P123 for T1
        For I As Integer = 1 To UBound(DisQualPilots)
            If DisQualPilots(I) > "" Then
                ' The match is on the trailing characters only, as many as the argument has, so a
                ' disqualification for any sequence counts here. Index 0 of DisQualPilots is never checked.
                If Right(DisQualPilots(I), Len(P123)) = P123 Then Return True
            End If
        Next I
        Return False
    End Function
    Public Function TitleCreateEdit(ByVal ThisForm As Form, ByVal FormText As String, ByVal LabText As String,
                    ByVal LabVis As Boolean, ByRef Title As String, ByVal OfstX As Integer, ByVal OfstY As Integer,
                    ByVal Hght As Integer, ByVal SeqDesc As String) As String

        With Frm_TitleCreateEdit
            .Text = FormText
            .Lab_Edit.Text = LabText
            .Lab_Edit.Visible = LabVis
            .Txt_Title.Text = Title
            .Txt_Title.Focus()
            ' The title text is selected, ready to be typed over.
            .Txt_Title.SelectAll()
            .Location = New Point(ThisForm.Location.X + OfstX, ThisForm.Location.Y + OfstY)
            .Lab_single_multi_team.Text = "multi_" & SeqDesc & vbCrLf &
                                          "single_" & SeqDesc & vbCrLf &
                                          "team_" & SeqDesc
            .Height = Hght
            .ShowDialog()
        End With

        ' The edited text comes back through CopyString. The Title argument is only read.
        Return CopyString
    End Function
    Public Function GetMyPosition(ByVal ThisForm As Form) As Integer
        Xloc = ThisForm.Location.X
        Yloc = ThisForm.Location.Y
    End Function
    Public Function FillSeqGrpCombo(ByRef ThisForm As Form, ByRef ThisCombo As ComboBox, _
                                    ByVal ThisItem As String, ByRef ComboLines As Integer,
                                    ByVal FPS_Only As Boolean) As Boolean

        Dim I As Integer
        Dim J As Integer
        Dim N As Integer

        Dim KnowCount As Integer    ''' count of known Entries in ComboMtrx
        Dim ComboLen As Integer     ''' count of mixed level groups in ComboMtrx
        Dim Ans As Integer

        Dim ComboMtrx(,) As String  ''' 1st* is the Seq/Grp id (Seq14 or Grp07)
        '''                         ''' 2nd* is the first 3 chars of the sequence type
        '''                         ''' 3rd* is the name of the sequence or group
        Dim H1 As String            ''' temp holder for comparisons
        Dim H2 As String            ''' ditto
        Dim H3 As String            ''' ditto
        Dim Lbl1 As String          ''' text shown between the id and the name

        Dim Swap As Boolean

        SeqData()       '' get SeqDesc
        GetxSeqGrps()   '' get GrpSeqInfo
        ComboLen = UBound(GrpSeqInfo)                   'Count of groups
        If ShowComboGroups = False Then ComboLen = 0    'do not display any groups
        If (ComboLen = 0) And (ThisItem > "") Then      ' no groups for this flight
            If ThisItem.StartsWith("G") Then ThisItem = ""
        End If
        GetxFlags()     'to fill Flags

        Select Case ThisForm.Name
            Case "Frm_PilotToMark" ' this combo has to show only the last selected seq
                ThisItem = Asc(Mid(Flags, 41, 1))   ' save the last selected seq
            Case Else
                ThisItem = Asc(Mid(Flags, 12, 1))   ' save the last selected seq
        End Select

        ' The flag character code carries both kinds of id. Codes below 96 are sequences (45 - 31
        ' gives Seq14), and codes from 96 up are groups (102 - 95 gives Grp07).
        I = CInt(Val(ThisItem))
        Select Case I
            Case Is < 96
                ThisItem = "Seq" & (I - 31).ToString.PadLeft(2, "0")
            Case Else   ' group number must be between 96 - 128
                ThisItem = "Grp" & (I - 95).ToString.PadLeft(2, "0")
        End Select
        ThisCombo.Items.Clear()     'Clear the combo box to (re)-load it with the latest info.

        KnowCount = 0       '     # number of known Sequences or Rounds
        For I = 1 To UBound(SeqDesc, 2)
            If SeqDesc(1, I) = "Active" Then KnowCount = KnowCount + 1
        Next

        If (ComboLen + KnowCount) = 0 Then
            'No display info known, either sequences nor groups
            ComboLines = 0
            Msg_Text = "No sequences ..."
            Msg_Text += "¦There are no Sequences or mixed-level Groups established yet."
            Msg_Text += "¦Please use the Sequence Design form to create some sequences first!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage()
            OK = False
            Exit Function
        End If

        ' Index 0 is unused, and rows run from 1 to KnowCount + ComboLen.
        ReDim ComboMtrx(2, KnowCount + ComboLen)    '     # size for count of entries in the combo


        If UBound(SeqDesc, 2) > 0 Then
            Ans = 1
            For I = 1 To UBound(SeqDesc, 2)
                If SeqDesc(1, I) = "Active" Then
                    ' Skipped IAC rounds leave unfilled rows in ComboMtrx, yet ComboLines below
                    ' still counts them. Those rows are Nothing, sort as empty strings and are
                    ' passed over when the combo is filled.
                    If FPS_Only = True And SeqDesc(7, I) = "3" Then ' judge type = IAC
                        ' skip adding round to combo
                    Else
                        ComboMtrx(0, Ans) = "Seq" & I.ToString.PadLeft(2, "0")
                        ComboMtrx(1, Ans) = Left(SeqDesc(2, I), 3)
                        ComboMtrx(2, Ans) = SeqDesc(0, I)
                        Ans = Ans + 1
                    End If
                End If
            Next
        End If
        '     # add mixed level groups if any
        If ComboLen = 0 And Ans = 1 Then Exit Function
        I = 1
        If ComboLen > 0 Then
            Do Until I > ComboLen
                If Trim(GrpSeqInfo(I, 2)) > Nothing Then
                    ComboMtrx(0, Ans) = "Grp" & I.ToString.PadLeft(2, "0")
                    ComboMtrx(2, Ans) = GrpSeqInfo(I, 1)
                    Ans = Ans + 1
                End If
                I = I + 1
            Loop
        Else
            ComboLen = 0
        End If
        '     # ComboLines is the number of Sequences plus mixed Level Groups
        ComboLines = KnowCount + ComboLen
        If ComboLen > 0 Then        ''' any mixed level groups in ComboMtrx?
            For I = 1 To ComboLines
                If ComboMtrx(0, I) > Nothing Then
                    Select Case ComboMtrx(0, I).StartsWith("G")
                        Case True   ''' is a Group
                            ' Giving groups the type "Z" plus the group number makes them sort
                            ' together, in group-number order, when sorting by type.
                            ComboMtrx(1, I) = "Z" & Right(ComboMtrx(0, I), 2) ' type becomes "Z" and the group number
                    End Select
                End If
            Next
        End If
        '  ComboMtrx columns are 0=Seq/Grp id (Seq14 or Grp07), 1=type,
        ''' 2=Sequence/Group name. The index is the combo line number.
        Select Case Mid(Flags, 87, 1)
            Case "T"
                Ans = 2   ''' sort by name
            Case "L"
                Ans = 1   ''' sort by type
            Case Else
                Ans = 0   ''' sort by Seq/Grp id
        End Select

        H1 = ""             ' make sure
        H2 = ""             ' make sure
        Do                  ''' sort the combo lines into order of the chosen column

            Swap = False
            For I = 1 To ComboLines - 1
                H1 = ComboMtrx(Ans, I)
                H2 = ComboMtrx(Ans, I + 1)
                If H2 < H1 Then
                    Swap = True
                    For J = 0 To 2      'make the ComboMtrx swap
                        H3 = ComboMtrx(J, I)
                        ComboMtrx(J, I) = ComboMtrx(J, I + 1)
                        ComboMtrx(J, I + 1) = H3
                    Next J
                End If

            Next I

        Loop Until Swap = False

        If ComboLen > 0 Then        ''' clear the type of the groups again
            For I = 1 To ComboLines
                If ComboMtrx(0, I) > "" Then
                    If ComboMtrx(0, I).StartsWith("G") Then ComboMtrx(1, I) = ""
                End If
            Next
        End If

        '     # fill the combo list
        For I = 1 To ComboLines
            Lbl1 = ""
            If ComboMtrx(0, I) > Nothing Then
                Select Case ComboMtrx(0, I).StartsWith("G")
                    Case True   ' is a group of tasks, not a seq or round
                        Lbl1 = " ••• "
                    Case Else   'is a SEQ or RND
                        If InStr(ComboMtrx(1, I), "I") Then
                            Lbl1 = ComboMtrx(1, I) & "  "
                        Else
                            Lbl1 = ComboMtrx(1, I)
                        End If
                End Select
                ThisCombo.Items.Add(ComboMtrx(0, I) & "  " & Lbl1 & "  " & ComboMtrx(2, I))
            End If
        Next I
        '     # get ready for possibly setting the default value line of the combo.
        N = ComboLines              ' save true count here
        If ThisItem > "" Then
            Try
                For I = 0 To ThisCombo.Items.Count - 1
                    ' The first five characters of each combo line are the id, for example
                    ' "Seq14".
                    If Left(ThisCombo.Items(I).ToString, 5) = ThisItem Then Exit For
                Next I
                If I > ThisCombo.Items.Count - 1 Then I = 0
                ThisCombo.SelectedIndex = I
            Catch e As Exception
                ThisCombo.SelectedIndex = 0
            End Try
        Else
            Combo_SetCurrentSeq(ThisCombo, ThisForm.Name)  ' this is called to show current seq, not orig item
        End If
        ThisItem = ""
        ComboLines = N
        OK = True
    End Function
    Public Function Combo_SaveCurrentSeqGrp(ByVal ThisCombo As ComboBox, ByRef ThisForm As Form) As Boolean
        Try
            GetxFlags()
            Dim TemVar1 As String = Left(ThisCombo.SelectedItem.ToString, 5)
            Dim TemVar2 As Integer = 12
            ' Frm_PilotToMark keeps its own remembered choice in position 41. All other forms
            ' share position 12.
            If ThisForm.Name = "Frm_PilotToMark" Then TemVar2 = 41
            Select Case Left(TemVar1, 1)
                Case "S"
                    ' Right(TemVar1, 2) + 31 adds numerically, so "Seq14" is stored as Chr(45) and
                    ' "Grp07" as Chr(102). FillSeqGrpCombo and Combo_SetCurrentSeq decode with the
                    ' same offsets of 31 and 95.
                    Mid(Flags, TemVar2, 1) = CStr(Chr(Val(Right(TemVar1, 2) + 31)))
                Case "G"
                    Mid(Flags, TemVar2, 1) = CStr(Chr(Val(Right(TemVar1, 2) + 95)))
            End Select
            PutxFlags()
        Catch ex As Exception
        End Try
    End Function
    Public Function Combo_SetCurrentSeq(ByRef ThisCombo As ComboBox, ByVal FormName As String) As Boolean
        'To set the seq/group entry/flight selected in a combobox to the "current Seq/Group"
        Dim V As Integer
        Dim J As Integer
        Dim K As String

        If ThisCombo.Items.Count = 0 Then Exit Function
        GetxFlags()
        Select Case FormName
            Case "Frm_PilotToMark"
                ' V is the code minus 31, so groups land at 65 and above. Code 102 gives V = 71,
                ' which is Grp07. A blank flag (code 32) gives V = 1, which is Seq01.
                V = Val(Asc(Mid(Flags, 41, 1)) - 31)  'last selected seq, for ptt Form code
            Case Else
                V = Val(Asc(Mid(Flags, 12, 1)) - 31) 'last selected seq, for scoring etc
        End Select
        If V = 0 Then V = 1

        Select Case V
            Case Is < 65
                K = "Seq" & V.ToString.PadLeft(2, "0")
            Case Else   ' is a group
                K = "Grp" & (V - 64).ToString.PadLeft(2, "0")
        End Select

        Try
            For J = 0 To ThisCombo.Items.Count - 1
                If Left(ThisCombo.Items(J).ToString, 5) = K Then
                    Select Case FormName
                        Case "Frm_FlightSummarySht"     ' so we can line up the next seq with columns.
                            ' The flight summary shows the entry after the current one. When the
                            ' current entry is last, J runs past the end and wraps to 0 below.
                            J = J + 1
                    End Select
                    Exit For
                End If
            Next J
            If J > (ThisCombo.Items.Count - 1) Then J = 0
            If ThisCombo.Items.Count > 0 Then ThisCombo.SelectedIndex = J
        Catch e As Exception
            ' On failure position 41 is blanked, which decodes to Seq01 the next time it is read.
            Mid(Flags, 41, 1) = " "
            PutxFlags()
        End Try

    End Function
    Public Function MakeSeqImgList() As Boolean
        '    List of the *.png sequence and group images in DirSeqs that belong to the current contest
        Dim SeqDirArray As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

        ' The array is first sized for every file in the folder and pruned to the matches below.
        ' Index 0 holds the folder itself.
        SeqDirArray = My.Computer.FileSystem.GetFiles(DirSeqs)      'gets all the files in that dir as a list
        ReDim SeqImgList(SeqDirArray.Count)
        SeqImgList(0) = DirSeqs  '  hold the base images dir
        Dim ImageFile As String
        Dim SeqImgCtxImg As String      'contest file name that the image names end with
        SeqImgCtxImg = GetContestFilename(ContestFilePath)
        FixBadChrs(SeqImgCtxImg, True, True, False)
        Dim I As Integer = 0
        For Each ImageFile In My.Computer.FileSystem.GetFiles(DirSeqs)
            ' Only images whose names end with the cleaned contest file name plus ".png" belong to
            ' this contest.
            If ImageFile.EndsWith(SeqImgCtxImg & ".png") Then
                I = I + 1       'count of matching names files
                ImageFile = Mid(ImageFile, LastSlash(ImageFile) + 1)    'drop the images path (GetFiles gives it in full).
                SeqImgList(I) = ImageFile
            End If
        Next
        ReDim Preserve SeqImgList(I) ' prune the array to the matching imagefile names
    End Function
    Public Function GetBrightnessAndContrast(ByRef Brt As Integer, ByRef Con As Integer) As Integer
        'Read brightness and contrast from the flags, resetting them if out of range

        GetxFlags()
        ' Each setting is stored as one character offset by 75, so only "A" to "U" give the valid
        ' range -10 to 10.
        Brt = Asc(Mid(Flags, 92, 1)) - 75
        Con = Asc(Mid(Flags, 93, 1)) - 75
        OK = True
        If Brt < -10 Or Brt > 10 Then Brt = -5 : Mid(Flags, 92, 1) = "F" : OK = False
        If Con < -10 Or Con > 10 Then Con = 5 : Mid(Flags, 93, 1) = "P" : OK = False
        ' "F" decodes to F (70) - 75 = -5 and "P" to P (80) - 75 = 5, the same defaults set just above.
        If OK = False Then PutxFlags()

        Return Brt And Con

    End Function
    Public Function CreateRiComparisonTable() As Boolean
        'Set up RI_Compare(49, 42): row 0 = team short names, column 0 = judge name (nat)
        'rows 1-48 the judges by register number, columns 1-40 the teams, 41 H/C, 42 all teams, row 49 all judges;
        'the calculation (MakeRI_ReportData) adds the judges' signed RI elements into it
        ReDim RI_Compare(49, 42)
        For I As Integer = 1 To 40
            RI_Compare(0, I) = TeamShort(I)
        Next
        RI_Compare(0, 41) = "H/C"

        GetxJdgAstData()
        For I As Integer = 1 To 48
            Dim Ss = Trim(JudgeReg(1, I))
            Dim S2 As String
            ' A judge with no nat gets six spaces in place of " (nat)".
            If Ss > "" Then S2 = " (" & JudgeReg(1, I) & ")" Else S2 = Space(6)
            RI_Compare(I, 0) = JudgeReg(0, I) & S2
        Next

        ' OK is not set in this routine, so it returns whatever GetxJdgAstData or earlier code
        ' left in it.
        Return OK
    End Function
    Public Function GetRecentFileNames(ByRef NumRcntFiles As Integer) As Boolean
        '    # Reads the list of files that DRARATIA recalls seeing recently,
        '    # dropping any directory entries from it.

        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim S As String
        Dim T As String

        Dim DirFlag As Boolean = False
        ReDim RecentFileList(10)

        If Not System.IO.File.Exists(DirSupp & "/recentfiles.txt") Then
            Try
                NumRcntFiles = 1
                S = DirConx & "/" & ConExmCtx
                System.IO.File.WriteAllText(DirSupp & "/recentfiles.txt", S)
            Catch ex As Exception
                Msg_Text = "A vital file is missing ..."
                Msg_Text += "¦The file '" & DirSupp & "/recentfiles.txt' is missing or corrupt."
                Msg_Text += "¦Please re-start DRARATIA, or re-install DRARATIA and try again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "C"
                ShowMessage()
                OK = False
                Exit Function
            End Try

        End If
        '     # We know the vital file exists and is safe to read.
        S = System.IO.File.ReadAllText(DirSupp & "/recentfiles.txt")
        NumRcntFiles = 0
        K = 1
        J = 0
        Do While True
            J = InStr(K, S, vbCrLf)
            ' An empty line (J = K) ends the parse, so later entries are not read. A final line
            ' without a trailing CrLf is not read either. A newly written file with one path and
            ' no CrLf therefore yields no entries, and the example contest path is then set below.
            If J > K Then
                T = Trim(Mid(S, K, J - K))
                If T > Nothing Then
                    ' A path ending in "\" is a directory. It is never stored, so rewriting the
                    ' file from RecentFileList removes it.
                    If T.EndsWith("/") Then
                        DirFlag = True
                    Else
                        NumRcntFiles = NumRcntFiles + 1
                        RecentFileList(NumRcntFiles) = Mid(S, K, J - K)
                    End If
                End If
                K = J + 2
                If NumRcntFiles > 10 Then Exit Do
            Else
                Exit Do
            End If
        Loop
        If DirFlag Then
            S = ""
            NumRcntFiles = 0
            For I = 1 To 10
                If RecentFileList(I) > "" Then
                    NumRcntFiles = NumRcntFiles + 1
                    S = S & RecentFileList(I) & vbCrLf
                End If
            Next I
        End If
        ' The file is rewritten on every call, using only the stored, trimmed, non-blank entries.
        FileRecentFileList()    ' to replace the file in case of directories there......
        If NumRcntFiles = 0 Then
            '    # must be a new installation, so start with the example contest.
            If Not My.Computer.FileSystem.FileExists(DirConx & "/" & ConExmCtx) Then
                ' An existing copy of the example contest is never overwritten.
                My.Computer.FileSystem.CopyFile(DirAppc & "/" & ConExmCtx, DirConx & "/" & ConExmCtx)
            End If
            RecentFileList(1) = DirConx & "/" & ConExmCtx
            NumRcntFiles = 1
            FileRecentFileList()
        End If
        OK = True
    End Function
    Public Function FileRecentFileList() As Boolean
        '    # called after a successful operation to update the recentfiles.txt file
        '    #   plus when the method above detects "\" char(s) at the end of any of
        '     #  the files found as plausible for starting draratia.exe

        Dim I As Integer
        Dim S As String
        Dim T As String

        S = ""
        For I = 1 To 10
            T = Trim(RecentFileList(I))
            ' Every written line ends with CrLf, which the reader above needs in order to accept
            ' the last entry.
            If T > Nothing Then S = S & T & vbCrLf
        Next I
        Try
            System.IO.File.WriteAllText(DirSupp & "/recentfiles.txt", S)
        Catch ex As Exception
            Msg_Text = "Folder problem ..."
            Msg_Text += "¦Can't file the updated recent filenames list in " & DirSupp & "/recentfiles.txt !"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage()
            Exit Function
        End Try

    End Function
    Public Function File_DumpMtx(ByVal Location As String, ByVal FileText As String) As Boolean
        OK = True
        Try
            GetxFlags()
            ' Any value other than "U" writes through File.WriteAllText and records "8" in
            ' position 61. With "U" the file is written as UTF-16 (Encoding.Unicode).
            If Mid(Flags, 61, 1) <> "U" Then
                System.IO.File.WriteAllText(Location, FileText)
                Mid(Flags, 61, 1) = "8"
                PutxFlags()
            Else
                My.Computer.FileSystem.WriteAllText(Location, FileText, False, System.Text.Encoding.Unicode)
            End If
        Catch ex As Exception
            ' The caller gets False and no message is shown.
            OK = False
        End Try
        Return OK
    End Function
    Public Function GetPnumMfNat(ByVal Pname As String) As String
        'Return the Pnumber/gender/nat as a string
        If InStr(DraratiaCtx, "pilot001_") < 1 Then Return ""

        Dim I As Integer
        Dim P As String

        I = 1
        Do
            P = GetxSomeName("Pilot", I)
            If P = Pname Then
                ' The result is the three-digit pilot number followed by the sex and nat values,
                ' for example "007" plus those two. The name must match exactly.
                Return I.ToString.PadLeft(3, "0") + GetX("pilot" & I.ToString.PadLeft(3, "0") & "_sex") + GetX("pilot" & I.ToString.PadLeft(3, "0") & "_nat")
            End If
            I = I + 1
        Loop Until I > PilotCount

        Return ""

    End Function

End Module
