' Shared helpers for the contest program's forms and sequences, many of them passing results
' through module-level state rather than their return values. Settings are read and written by key
' with GetX and PutX, so GetFormHeight and PutFormHeight pair up on the same per-form keys. The
' fly-order readers fill the shared FoSqn or FoGrp arrays and report the count through Pfo.
' Sequence descriptions come from SeqDesc, which SeqData loads before SeqTypeText and
' OptAdd_ProvOrFinal read it. The file import routine copies a contest file into its data folder,
' first moving any existing copy aside as a rescue file.
Partial Module Module_Functions
    Public Function OptAdd_ProvOrFinal(ByRef Title As String, SeqNos As String) As Boolean
        Dim A As Integer, CompleteFlag As Boolean = True, ProvSgn As Boolean
        'rtns "Prov..." ByVal ByRef Title if Not all selected seqs are complete.
        'rtns "Final..." ByVal ByRef Title if All selected seqs are complete.
        'rtns ByVal ByRef Title unchanged unless model provides progress-flags.
        GetxFlags()
        ' Without "Y" at position 10 of Flags the function leaves before touching Title, so Title
        ' is unchanged and the result is False; GetxFlags runs first to load Flags.
        If Mid(Flags, 10, 1) <> "Y" Then Exit Function
        SeqData()

        ' ProvSgn starts True, and only an "N" in field 8 of a selected sequence clears it;
        ' CompleteFlag is always True, so the comparison below picks Final exactly when no
        ' sequence showed "N".
        ProvSgn = True
        ' SeqNos holds two-digit sequence numbers side by side, e.g. "0103" selects sequences 1
        ' and 3; an empty string skips the loop and yields " - Final".
        For A = 1 To Len(SeqNos) Step 2
            Select Case SeqDesc(8, Val(Mid(SeqNos, A, 2)))
                Case "N" : ProvSgn = False
            End Select
        Next
        If ProvSgn = CompleteFlag Then         '"Final ..."
            Title = Title & " - Final" : Exit Function
        Else                                '"Provisional ..."
            Title = Title & " - Provisional" : Exit Function
        End If
    End Function

    Public Function GetFormHeight(FormName As String, MinHeight As Integer) As Integer
        ' Each form name maps to its own stored-height key; a name not listed leaves the result at
        ' 0, which the minimum check below then raises.
        Select Case FormName
            Case "Frm_ResultsReportsCreate" : GetFormHeight = Val(GetX("formht_printres"))
            Case "Frm_SequenceLocking" : GetFormHeight = Val(GetX("formht_lockseqs"))
            Case "Frm_PilotRegister" : GetFormHeight = Val(GetX("formht_pilotreg"))
            Case "Frm_FO_CreateAll" : GetFormHeight = Val(GetX("formht_flyorder"))
            Case "Frm_JudgeAsstRegister" : GetFormHeight = Val(GetX("formht_judgereg"))
            Case "Frm_SequenceManager" : GetFormHeight = Val(GetX("formht_sequence"))
            Case "Frm_JudgeAsstsPanels" : GetFormHeight = Val(GetX("formht_judgepan"))
        End Select
        ' An empty or non-numeric stored value also reads as 0 through Val, so MinHeight acts as
        ' the default. The upper clamp uses 95% of the working area, e.g. a stored 1200 on a
        ' 1040-pixel working area becomes 988.
        If GetFormHeight < MinHeight Then GetFormHeight = MinHeight
        If GetFormHeight > Screen.PrimaryScreen.WorkingArea.Height Then GetFormHeight = Screen.PrimaryScreen.WorkingArea.Height * 0.95
    End Function

    Public Function PutFormHeight(FormName As String, FormHeight As Integer) As Integer
        ' Uses the same keys as GetFormHeight, so a height saved here is the one read back; names
        ' not listed are ignored.
        Select Case FormName
            Case "Frm_ResultsReportsCreate" : PutX("formht_printres", FormHeight)
            Case "Frm_SequenceLocking" : PutX("formht_lockseqs", FormHeight)
            Case "Frm_PilotRegister" : PutX("formht_pilotreg", FormHeight)
            Case "Frm_FO_CreateAll" : PutX("formht_flyorder", FormHeight)
            Case "Frm_JudgeAsstRegister" : PutX("formht_judgereg", FormHeight)
            Case "Frm_SequenceManager" : PutX("formht_sequence", FormHeight)
            Case "Frm_JudgeAsstsPanels" : PutX("formht_judgepan", FormHeight)
        End Select
    End Function

    Public Function AdjustForm(ThisForm As Form, FormPadding As Integer,
   ThisLstView As ListView)
        ' Height grows by 17 per list row, e.g. padding 120 with 10 items gives 290; it is then
        ' capped 50 below LCD.Height, and if the bottom edge would pass LCD.Height the form is
        ' moved up to leave 30 spare.
        ThisForm.Height = FormPadding + (ThisLstView.Items.Count * 17)
        If ThisForm.Height > (LCD.Height - 50) Then ThisForm.Height = LCD.Height - 50
        If ThisForm.Top + ThisForm.Height > LCD.Height Then ThisForm.Top = LCD.Height - ThisForm.Height - 30
        Return Nothing
    End Function

    Public Function SecsToMinsSecs(AllSecs As String, ByRef Mins As String, ByRef Secs As String) As Boolean
        'conversion for 1 minute and beyond so input and output are strings and not time values
        If Trim(AllSecs) > "" Then Mins = Int(Val(AllSecs) / 60) : Secs = Val(AllSecs) - (Val(Mins) * 60) Else Mins = "" : Secs = ""
    End Function

    Public Function MinsSecsToSecs(ByRef AllSecs As String, Mins As String, Secs As String) As Boolean
        'conversion for 1 minute and beyond so input and output are strings and not time values
        AllSecs = CStr((Val(Mins) * 60) + Val(Secs)).PadRight(4)
    End Function

    Public Function SeqTypeText(SeqNum As Integer) As String
        Dim TypeTxt As String
        TypeTxt = ""
        SeqData()
        ' The last two characters of description field 3 choose the family, and field 10 or 12
        ' chooses the variant. SeqType is shared module state, so a K1 sequence whose field 10
        ' matches none of the three codes keeps whatever SeqType held before.
        Select Case Microsoft.VisualBasic.Right(SeqDesc(3, SeqNum), 2)
            Case "K1" : Select Case SeqDesc(10, SeqNum)
                    Case "Knwn" : SeqType = SeqKn
                    Case "Unkn" : SeqType = SeqUn
                    Case "4mFr" : SeqType = Seq4m
                End Select
            Case "K2" : If SeqDesc(12, SeqNum) = "K" Then SeqType = SeqFk Else If SeqDesc(12, SeqNum) = "U" Then SeqType = SeqFu Else SeqType = SeqFr
            Case Else : SeqType = SeqMx
        End Select
        ' The scoring method comes from field 7, and field 11 picks the style for method 3; any
        ' other value leaves TypeTxt empty, so the caller gets "" with no type text either.
        Select Case Val(SeqDesc(7, SeqNum))
            Case "1", "4" : TypeTxt = SeqType & "  ●  FairPlay With scoring CJ"
            Case "2" : TypeTxt = SeqType & "  ●  FairPlay With non-scoring CJ"
            Case "3" : If SeqDesc(11, SeqNum) = "I" Then TypeTxt = SeqType & "  ●  Raw Grade Scoring IAC style" Else TypeTxt = SeqType & "  ●  Raw Mark Scoring CIVA style"
        End Select
        Return TypeTxt
    End Function

    Public Function GrpTypeText(Grp As String) As String
        Dim GrpTxt As String, GrpSeqsYN As String, A As Integer
        'Fills text for the "Group requirements and usage" in Form_Tasks on Main Tab 'Analyse'
        GrpTxt = "Comprises sequences:  "
        GrpSeqsYN = GrpSeqInfo(Grp, 2)
        ' Position A of the Y/N string stands for sequence A, e.g. "YNY" yields "Comprises
        ' sequences:  1, 3" once the trailing separator is trimmed.
        For A = 1 To 48               'this processing will include any hidden sequence numbers
            If Mid(GrpSeqsYN, A, 1) = "Y" Then GrpTxt = GrpTxt & A & ", "
        Next A
        If GrpTxt.EndsWith(", ") Then GrpTxt = Microsoft.VisualBasic.Left(GrpTxt, Len(GrpTxt) - 2)
        ' If no position held "Y" the heading is still untouched, so it is swapped for the
        ' not-found message.
        If GrpTxt = "Comprises sequences:  " Then GrpTxt = "No sequences found in this Group!" : Return GrpTxt Else Return GrpTxt
    End Function

    Public Function SaveUpdatesYN() As Boolean
        ' The answer is the shared OK flag as read after the modal dialog closes.
        Frm_SaveChangesQuery.ShowDialog()
        Return OK
    End Function

    Public Function ExternalContestFileHandler(FileToOpen As String, OtherPath As String, Source As String, OpenWhereItIs As Boolean) As String

        Dim OtherFileInfo, ExistingFileInfo As System.IO.FileInfo, OtherFileSize, ExistingFileSize As Integer
        Dim OtherFiledate, ExistingFiledate, RescueFileName, MsgBtns, MsgDlgs, ExistingFolder, Answer, TheFoldersPath As String
        Dim PresentBeforeCopy As Boolean = False
        OK = False : RescueFileName = "" : MsgBtns = "" : MsgDlgs = "" : ExistingFolder = "" : TheFoldersPath = ""
        ' A leading slash is dropped so the name can be joined to folder paths with "/".
        If FileToOpen.StartsWith("/") Then FileToOpen = Microsoft.VisualBasic.Right(FileToOpen, Len(FileToOpen) - 1)
        ' Only ".ctf" and ".ctx" names are handled; any other extension leaves OK False, so
        ' nothing is copied and False is returned. For a known extension with no existing copy, OK
        ' goes True and the flow skips straight to the copy step.
        Select Case Microsoft.VisualBasic.Right(FileToOpen, 4)
            Case ".ctf"  'is a contest data file
                If My.Computer.FileSystem.FileExists(DirCont & "/" & FileToOpen) Then ExistingFolder = DirCont : PresentBeforeCopy = True : TheFoldersPath = "/data" Else OK = True
            Case ".ctx"  'is an expressions file
                If My.Computer.FileSystem.FileExists(DirConx & "/" & FileToOpen) Then ExistingFolder = DirConx : PresentBeforeCopy = True : TheFoldersPath = "/datax" Else OK = True
        End Select
        If PresentBeforeCopy Then
            OK = True
            OtherFileInfo = My.Computer.FileSystem.GetFileInfo(OtherPath & "/" & FileToOpen)
            OtherFileSize = OtherFileInfo.Length
            OtherFiledate = OtherFileInfo.LastAccessTime.ToString
            ExistingFileInfo = My.Computer.FileSystem.GetFileInfo(ExistingFolder & "/" & FileToOpen)
            ExistingFileSize = ExistingFileInfo.Length
            ExistingFiledate = ExistingFileInfo.LastAccessTime.ToString
            ' The rescue name goes into DirBack and carries a time-date stamp ahead of the
            ' original file name.
            RescueFileName = DirBack & "/" & "Rescue " & GetTimeDateStamp() & " - " & FileToOpen
            Select Case OpenWhereItIs
                Case True
                    ' The codes in MsgDlgs line up with the "¦"-separated captions: Y imports, N
                    ' opens the file in its own folder (offered only when OpenWhereItIs is True),
                    ' and A aborts.
                    MsgBtns = "Import and open the " & Source & " file¦Open the file where it is¦Abort ..." : MsgDlgs = "YNA"
                Case Else : MsgBtns = "Import and open the " & Source & " file¦Abort ..." : MsgDlgs = "YA"
            End Select
            ' "¦" is used as the line separator throughout the message; the sizes and last-access
            ' times of both copies are shown side by side for comparison.
            Msg_Text = "File already present ..."
            Msg_Text = Msg_Text & "¦The DRARATIA contest file: ¦ "
            Msg_Text = Msg_Text & "¦        " & FileToOpen
            Msg_Text = Msg_Text & "¦         file-size:             " & Format(ExistingFileSize, "###,###") & " bytes"
            Msg_Text = Msg_Text & "¦         last accessed:   " & ExistingFiledate & "¦ "
            Msg_Text = Msg_Text & "¦already exists in your normal DRARATIA contest files " & TheFoldersPath & " folder."
            Msg_Text = Msg_Text & "¦________________________________________________¦ "
            Msg_Text = Msg_Text & "¦Do you really want to replace the existing file with this " & Source & " file: ¦ "
            Msg_Text = Msg_Text & "¦         file-size:             " & Format(OtherFileSize, "###,###") & " bytes"
            Msg_Text = Msg_Text & "¦         last accessed:   " & OtherFiledate
            Msg_Text = Msg_Text & "¦________________________________________________¦ "
            Msg_Text = Msg_Text & "¦If you continue with this import the existing file will be moved to your"
            Msg_Text = Msg_Text & "¦designated ...\backups\ folder as a Rescue file: ¦"
            Msg_Text = Msg_Text & "¦" & RescueFileName
            Msg_BtnTxt = MsgBtns : Msg_BtnDlg = MsgDlgs : Msg_Type = "E"
            Answer = ShowMessage(Nothing)
            Select Case Answer
                Case "Y"
                    ' The existing file has to be moved out before the copy below, because
                    ' CopyFile is called without overwrite; OK stays True so the copy runs next.
                    Try
                        Select Case Microsoft.VisualBasic.Right(FileToOpen, 4)
                            Case ".ctf" : My.Computer.FileSystem.MoveFile(DirCont & "/" & FileToOpen, RescueFileName, True)
                            Case ".ctx" : My.Computer.FileSystem.MoveFile(DirConx & "/" & FileToOpen, RescueFileName, True)
                        End Select
                    Catch ex As Exception
                        Msg_Text = "Whoops! File problem ..." : Msg_Text = Msg_Text & "¦DRARATIA can't handle the Rescue file!"
                        ' On a failed move the main form's close-file handler is run and OK is
                        ' cleared, so the copy step is skipped and False is returned.
                        Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I" : ShowMessage(Nothing) : Frm_MainForm.menu_file_close_Click(New Object, New System.EventArgs) : OK = False
                    End Try
                ' Opening where it is sets ContestFilePath to the outside file's path while
                ' clearing OK, so nothing is copied and the result is False.
                Case "N" : ContestFilePath = OtherFileInfo.ToString : OK = False
                Case "A" : OK = False
            End Select
        End If
        If OK Then
            Try
                Select Case Microsoft.VisualBasic.Right(FileToOpen, 4)
                    Case ".ctf"
                        My.Computer.FileSystem.CopyFile(OtherPath & "/" & FileToOpen, DirCont & "/" & FileToOpen)
                        ' On success ContestFilePath points at the new copy in the matching data
                        ' folder.
                        ContestFilePath = DirCont & "/" & FileToOpen
                    Case ".ctx"
                        My.Computer.FileSystem.CopyFile(OtherPath & "/" & FileToOpen, DirConx & "/" & FileToOpen)
                        ContestFilePath = DirConx & "/" & FileToOpen
                End Select
            Catch ex As Exception
                Msg_Text = "Whoops! File copying problem ..." : Msg_Text = Msg_Text & "¦DRARATIA can't copy this file to " & DirCont & "!"
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I" : ShowMessage(Nothing) : Frm_MainForm.menu_file_close_Click(New Object, New System.EventArgs) : OK = False
            End Try
        End If
        Return OK
    End Function

    Public Function GetxSeqFO(ByRef Pfo As Integer, ByRef SeqNum As Integer) As String
        'rtns FoSqn() of sequence numbers for a selected sequence showing its judges' grades
        'rtns Pfo as sequence's count in FoSqn()
        Dim A As Integer, FoSqnx As String, SeqKey As String
        ' The ReDim clears FoSqn with room for 132 entries; entries start at index 1, and index 0
        ' is left unused.
        ReDim FoSqn(132)
        Pfo = 0
        SeqKey = "seq" & SeqNum.ToString.PadLeft(2, "0") & "_"
        ' Only a sequence flagged "A" has its fly order read; otherwise Pfo stays 0 and FoSqn
        ' shrinks to just index 0.
        If GetX(SeqKey & "active") = "A" Then
            FoSqnx = GetX("seq" & SeqNum.ToString.PadLeft(2, "0") & "_flyorder")
            ' The fly order is a run of three-character numbers, e.g. "005012" gives FoSqn(1) =
            ' "005", FoSqn(2) = "012" and Pfo = 2; chunks that are not numeric are skipped without
            ' taking a slot.
            For A = 1 To Len(FoSqnx) Step 3
                If IsNumeric(Mid(FoSqnx, A, 3)) Then Pfo += 1 : FoSqn(Pfo) = Mid(FoSqnx, A, 3)
            Next A
        End If
        ' Trimming to Pfo makes the upper bound of FoSqn equal to the count. The function returns
        ' Nothing; its results are Pfo and FoSqn.
        ReDim Preserve FoSqn(Pfo)
        Return Nothing
    End Function

    Public Function GetxGrpFO(ByRef Pfo As Integer, ByRef GrpNum As Integer) As String
        Dim A As Integer, FoGrpx As String, GrpKeyx As String
        ' Same parsing as GetxSeqFO but into FoGrp, and with no active check, so any group's
        ' stored fly order is read.
        ReDim FoGrp(132)
        Pfo = 0
        GrpKeyx = "group" & GrpNum.ToString.PadLeft(2, "0") & "_"
        FoGrpx = GetX(GrpKeyx & "flyorder")
        For A = 1 To Len(FoGrpx) Step 3
            If IsNumeric(Mid(FoGrpx, A, 3)) Then Pfo += 1 : FoGrp(Pfo) = Mid(FoGrpx, A, 3)
        Next A
        ReDim Preserve FoGrp(Pfo)
        Return Nothing
    End Function

    Public Function LocateForm(ThisForm As Form, ByRef Xloc As Integer, Xdif As Integer, ByRef Yloc As Integer, Ydif As Integer) As Integer
        'this sub locates a form at its caller's top left.+(xdif,ydif) and cascades it if necessary
        Dim XlocSave As Integer = Xloc, YlocSave As Integer = Yloc
        ' Each axis is offset by its difference, then kept on the LCD. For example, Xloc 100 plus
        ' Xdif 30 with a 400-wide form on a 1920-wide LCD gives 130, while 1700 would be pulled
        ' back to 1520. A left edge under 20 becomes 20, and a negative top becomes 20.
        Xloc = Xloc + Xdif : If Xloc + ThisForm.Width > LCD.Width Then Xloc = LCD.Width - ThisForm.Width Else If Xloc < 20 Then Xloc = 20
        Yloc = Yloc + Ydif : If Yloc + ThisForm.Height > LCD.Height Then Yloc = LCD.Height - ThisForm.Height Else If Yloc < 0 Then Yloc = 20
        ThisForm.SetDesktopLocation(Xloc, Yloc)
        ' The ByRef coordinates are restored, so the caller's values come back unchanged and only
        ' the form's position moves.
        Xloc = XlocSave : Yloc = YlocSave
    End Function

    Public Function SetAllMultiRegs() As Boolean
        Dim Pno As Integer, Pnos As String
        ' Fields 0 to 2 hold pilot number, aircraft registration and a "??" marker for active
        ' pilots, for pilots 1 to PilotCount; inactive pilots leave field 2 as Nothing, and pilot
        ' index 0 is unused.
        ReDim MultiRegs(2, PilotCount)
        For Pno = 1 To PilotCount       'get sorting data for all active pilots (required for MultiRegLocate)
            Pnos = "pilot" & Pno.ToString.PadLeft(3, "0") & "_"
            MultiRegs(0, Pno) = Pno.ToString.PadLeft(3, "0")         '000
            MultiRegs(1, Pno) = GetX(Pnos & "acreg")                 'aircraft reg
            If GetX(Pnos & "active") = "A" Then MultiRegs(2, Pno) = "??"
        Next
        SortMultiRegs()
        ' The key is rebuilt from field 0 of the same row, so each "_dupreg" value is written for
        ' the pilot number stored alongside it after SortMultiRegs; inactive pilots get Nothing
        ' written.
        For Pno = 1 To PilotCount
            Pnos = "pilot" & MultiRegs(0, Pno) & "_dupreg"
            PutX(Pnos, MultiRegs(2, Pno))
        Next Pno
    End Function

End Module
