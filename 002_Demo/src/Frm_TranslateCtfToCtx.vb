''' <summary>
''' Converts a contest file made of fixed 100-character records, each led by a 4-character key, into
''' a text file of tagged lines with one value per line. On load, MakeNewFileLocs5 reads or builds
''' the folder locations. A non-empty PathToTranslate then drives the whole run with no clicks; an
''' empty one lets the user browse, translate and save by button. PrepareCtf loads the records into
''' the parallel arrays Mfile, Mkey and Mline, ValidateMainFile adds or repairs records, and the
''' arrays are sorted by key. TranslateToCtx then appends tagged lines to the list box Lbx,
''' Btn_SaveClose_Click sorts and writes them, and "Success!" or "Failed!" goes to TransMsg.txt in
''' TempFolder.
''' </summary>
Public Class Frm_TranslateCtfToCtx
    Friend DraratiaCtx As String
    ''' <summary>
    ''' Mfile holds the raw 100-character records, Mkey the first four characters of each, and Mline
    ''' its original record number as text. All three are sized together and filled from index 1, so
    ''' index 0 stays Nothing and lookups treat an IndexOf result below 1 as absent. Name1 and Name2
    ''' receive the split output of BuildName. FailCause and FailItem, once set, make
    ''' Btn_SaveClose_Click report a failure instead of saving.
    ''' </summary>
    Friend Cname, DirConx, FailCause, CtfTag, FailItem, Name1, Mfile(), Mkey(), Mline(), NameCtfFilePath As String
    ''' <summary>
    ''' The folder paths are filled by MakeNewFileLocs5 before anything else runs, and every
    ''' TransMsg.txt write depends on TempFolder.
    ''' </summary>
    Friend NewFlocs, OldFlocs, DataFolder, DataxFolder, TempFolder, Name2 As String
    ''' <summary>
    ''' File number from FreeFile for the random-access read in PrepareCtf, closed on each exit from
    ''' that method.
    ''' </summary>
    Friend Main_Fno As Integer
    ''' <summary>
    ''' OK is set by MakeNewFileLocs5 and gates both the load and browsing. TransGood goes False
    ''' once a failure has already been reported, so Load stops instead of translating.
    ''' </summary>
    Friend OK, TransGood As Boolean

    Private Sub Frm_TranslateCtfToCtx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Lab_FileToTranslate.Text = ""
        Tbx_SaveFolder.Text = ""
        Lab_AllDone.Enabled = False
        Lab_Closing.Visible = False
        Lab_CopiedToClipboard.Visible = False
        Btn_Browse.Enabled = False
        Btn_Target.Enabled = False
        Btn_Translate.Enabled = False
        Btn_SaveClose.Enabled = False
        ' TransGood starts True; MakeNewFileLocs5 and a .ctf that PrepareCtf can't read clear it.
        TransGood = True
        Lbx.Items.Clear()

        ' the following module will read filelocs5.ctx
        ' if filelocs5.ctx does not exist it will be built from file_locs.ctd 
        MakeNewFileLocs5(sender, e)

        ' MakeNewFileLocs5 must run first because it sets TempFolder. Deleting any old
        ' TransMsg.txt here means a result file found later was written by this run.
        If My.Computer.FileSystem.FileExists(TempFolder & "/TransMsg.txt") Then _
            My.Computer.FileSystem.DeleteFile(TempFolder & "/TransMsg.txt")
        ' OK is False only when neither filelocs5.ctx nor file_locs.ctd could be read.
        If OK = False Then
            MessageBox.Show("Can't open c:\aerobatics\filelocs5.ctx so" & Chr(13) & Chr(10) & _
                            "new-style .ctx contest-file system failed!", _
                            "File locations issue ...", _
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
            Exit Sub
        End If
        ' PathToTranslate is shared through Module_TranslateVars. The text "Problem" reports an
        ' initialisation failure and an empty value starts interactive mode; any other value is a
        ' .ctf path that is translated and saved with no clicks.
        Select Case PathToTranslate
            Case "Problem"
                MessageBox.Show("Initialise failure ...", _
                                "The instruction from DRARATIA is not accepted, please try again!", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The form closes here without translating, so the failure marker is the only
                ' result the run leaves.
                IO.File.WriteAllText(TempFolder & "/TransMsg.txt", "Failed!")
                Close()
            Case ""
                ' user has not yet selected an .ctf file for translation
                Btn_Browse.Enabled = True
            Case Else
                Lab_FileToTranslate.Text = PathToTranslate
                Dim Lof As Integer = LastSlash(PathToTranslate)
                ' For example, PathToTranslate D:\draratia\data\Club.ctf with PathToSaveCtx
                ' D:\draratia\datax gives D:\draratia\datax\Club.ctx. The ".ctf" replace is case-sensitive
                ' and hits every occurrence in the file name.
                Dim CtxPath As String = PathToSaveCtx + "/" + Microsoft.VisualBasic.Right(PathToTranslate, Len(PathToTranslate) - Lof).Replace(".ctf", ".ctx")
                Tbx_SaveFolder.Text = CtxPath
                ' The form is shown and refreshed before the long PrepareCtf and TranslateToCtx
                ' calls, so the window and the lines being added to Lbx are visible while they
                ' run.
                Me.Show()
                Me.Refresh()
                Me.BringToFront()
                PrepareCtf(sender, e)
                ' A .ctf that can't be read has already been reported as Failed! and the form closed.
                If TransGood = False Then Exit Sub
                TranslateToCtx(sender, e)
                ' Calling the save handler directly writes the file, or reports the FailCause, and
                ' closes the form, so the unattended path needs no button press.
                Btn_SaveClose_Click(sender, e)
        End Select
    End Sub

    Private Sub Btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Browse.Click
        ' Interactive path. The user picks the .ctf, the target is proposed as the same file name
        ' with .ctx in DataxFolder, and then the records are loaded; only after that do
        ' Btn_Translate and Btn_Target become usable.
        Dim OFD1 As New OpenFileDialog

        Lab_FileToTranslate.Text = ""
        OFD1.InitialDirectory = DataFolder
        OFD1.Filter = "Contest files (*.ctf)|*.ctf"
        OFD1.FileName = "ContestName"
        OFD1.RestoreDirectory = False
        If OFD1.ShowDialog() = DialogResult.OK Then
            PathToTranslate = OFD1.FileName
            Lab_FileToTranslate.Text = PathToTranslate

            ' Now check that the contest is analysable by DRARATIA
            ' We need to extract just the name of the .ctf file with no path detail
            Dim Lof As Integer = LastSlash(PathToTranslate)
            ' Cname holds just the file name here, e.g. Club.ctf. TranslateToCtx later replaces it
            ' with the contest title.
            Cname = Microsoft.VisualBasic.Right(PathToTranslate, Len(PathToTranslate) - Lof)
            Tbx_SaveFolder.Text = DataxFolder & "/" & Cname.Replace(".ctf", ".ctx")
        Else
            ' Cancelling leaves PathToTranslate and the buttons unchanged.
            Exit Sub
        End If

        ' OK from MakeNewFileLocs5 is checked again, so records are only loaded when the location
        ' files were read.
        If OK = True Then
            PrepareCtf(sender, e)
            Btn_Translate.Enabled = True
            Btn_Target.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Folders come from filelocs5.ctx when it exists; otherwise the older file_locs.ctd is
    ''' converted into it once. In the tagged file each value is the text after its tag, up to the
    ''' next CrLf, so each tag line must end with CrLf, as the file written below does.
    ''' </summary>
    Private Sub MakeNewFileLocs5(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.Computer.FileSystem.FileExists("c:/aerobatics/filelocs5.ctx") Then
            NewFlocs = My.Computer.FileSystem.ReadAllText("c:/aerobatics/filelocs5.ctx")
            Dim Pos, PosE As Integer
            ' Pos lands on the first character after the tag, e.g. a line "<data>D:\contests\data"
            ' followed by CrLf gives DataFolder "D:\contests\data". The +6, +7 and +6 are the
            ' lengths of the three tags.
            Pos = InStr(NewFlocs, "<data>") + 6
            PosE = InStr(Pos, NewFlocs, vbCrLf)
            DataFolder = Mid(NewFlocs, Pos, PosE - Pos)
            Pos = InStr(NewFlocs, "<datax>") + 7
            PosE = InStr(Pos, NewFlocs, vbCrLf)
            DataxFolder = Mid(NewFlocs, Pos, PosE - Pos)
            Pos = InStr(NewFlocs, "<temp>") + 6
            PosE = InStr(Pos, NewFlocs, vbCrLf)
            TempFolder = Mid(NewFlocs, Pos, PosE - Pos)
            OK = True
        Else
            ' Without filelocs5.ctx, file_locs.ctd is read as fixed 100-character slots and
            ' rewritten in the tagged form, which later loads read directly.
            OldFlocs = ""
            NewFlocs = ""
            OK = True
            If My.Computer.FileSystem.FileExists("c:/aerobatics/file_locs.ctd") Then
                OldFlocs = System.IO.File.ReadAllText("c:/aerobatics/file_locs.ctd")
            Else
                ' When the old file is missing too, OK and TransGood are cleared. The rest of this
                ' branch still runs with an empty OldFlocs, so every folder comes out empty, and
                ' Load then closes the form.
                MessageBox.Show("DRARATIA can't find your file pointers," & Chr(13) & Chr(10) & _
                                "which are normally at c:\aerobatics\file_locs.ctd", _
                                "File pointers issue ...", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                IO.File.WriteAllText(TempFolder & "/TransMsg.txt", "Failed!")
                TransGood = False
                OK = False
            End If

            ' Slot layout of file_locs.ctd: characters 1-100 data, 101-200 logs, 301-400 photos,
            ' 401-500 backups, 501-600 workfiles, 601-700 support, 701-800 sequences and 801-900
            ' temp. The slot at 201-300 is not carried over. Each slot is trimmed of its padding.
            DataFolder = Trim(Mid(OldFlocs, 1, 100))
            NewFlocs = "<data>" & DataFolder & Chr(13) & Chr(10)
            ' Every "data" in the path becomes "datax", case-sensitively, so C:\draratia\data gives
            ' C:\draratia\datax.
            DataxFolder = DataFolder.Replace("data", "datax")
            NewFlocs = NewFlocs & "<datax>" & DataxFolder & Chr(13) & Chr(10)
            NewFlocs = NewFlocs & "<logs>" & Trim(Mid(OldFlocs, 101, 100)) & Chr(13) & Chr(10)
            NewFlocs = NewFlocs & "<photos>" & Trim(Mid(OldFlocs, 301, 100)) & Chr(13) & Chr(10)
            NewFlocs = NewFlocs & "<backups>" & Trim(Mid(OldFlocs, 401, 100)) & Chr(13) & Chr(10)
            NewFlocs = NewFlocs & "<workfiles>" & Trim(Mid(OldFlocs, 501, 100)) & Chr(13) & Chr(10)
            NewFlocs = NewFlocs & "<support>" & Trim(Mid(OldFlocs, 601, 100)) & Chr(13) & Chr(10)
            NewFlocs = NewFlocs & "<sequences>" & Trim(Mid(OldFlocs, 701, 100)) & Chr(13) & Chr(10)
            TempFolder = Trim(Mid(OldFlocs, 801, 100))
            NewFlocs = NewFlocs & "<temp>" & TempFolder & Chr(13) & Chr(10)
            ' The proposed target starts as a folder only. Load or Btn_Browse_Click later replaces
            ' it with a full file path.
            Tbx_SaveFolder.Text = DataxFolder
            ' DataxFolder is created if needed, so a later save into it does not fail for a
            ' missing folder.
            If My.Computer.FileSystem.DirectoryExists(DataxFolder) = False Then _
                My.Computer.FileSystem.CreateDirectory(DataxFolder)
            ' Once this tagged file is written, the next load takes the first branch and skips the
            ' conversion.
            IO.File.WriteAllText("c:/aerobatics/filelocs5.ctx", NewFlocs)
        End If
    End Sub

    ''' <summary>
    ''' Reads the file as fixed 100-byte records numbered 1 to FL, copying each record into Mfile
    ''' and its first four characters into Mkey. Any record that does not start with a capital A to
    ''' Z aborts the load with a message, the Failed! marker and a closed form. On success,
    ''' ValidateMainFile adds missing records and Mkey and Mfile are sorted together by key.
    ''' TranslateToCtx can then find a record with Array.IndexOf(Mkey, key) and walk runs of related
    ''' keys by index.
    ''' </summary>
    Private Sub PrepareCtf(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This reads the .ctf file into Mfile() & sets up a cross referencing array
        Dim K As Integer
        Dim FL As Integer
        Dim S1 As String = ""
        Dim Mykey As String
        Try
            Dim Info As New System.IO.FileInfo(PathToTranslate)
            ' The record count comes from the file length: 5000 bytes gives 50. The Double
            ' quotient is rounded to an Integer, so 5040 bytes gives 50 and 5060 gives 51. The
            ' arrays are dimensioned FL, so indexes 1 to FL are used and 0 stays Nothing.
            FL = Info.Length / 100
            ReDim Mfile(FL)
            ReDim Mkey(FL)
            ReDim Mline(FL)
            Main_Fno = FreeFile()
            ' Random mode with a 100-byte record length lets FileGet read record K directly by its
            ' number.
            FileOpen(Main_Fno, PathToTranslate, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 100)
            Dim Mst As New String(" "c, 100)
            For K = 1 To FL
                ' With StringIsFixedLength True, FileGet fills Mst with the 100 characters of
                ' record K and no length prefix.
                FileGet(Main_Fno, Mst, K, True)
                Mfile(K) = Mst
                Mykey = Mid(Mst, 1, 4)
                ' check that the key starts with a capital letter
                If Microsoft.VisualBasic.Left(Mykey, 1) < "A" Or Microsoft.VisualBasic.Left(Mykey, 1) > "Z" Then
                    MessageBox.Show("The selected .ctf file at -" & Chr(13) & Chr(10) & _
                                     PathToTranslate & Chr(13) & Chr(10) & _
                                     "can't be accurately read by DRARATIA's translation process." & Chr(13) & Chr(10) & _
                                     Chr(13) & Chr(10) & _
                                     "Please forward a copy of the file to the DRARATIA office by" & Chr(13) & Chr(10) & _
                                     "by email at support@contest-office.example and we will return a" & Chr(13) & Chr(10) & _
                                     "usable new .ctx file for you.", "Can't read this file", _
                                     MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' The file is closed before the form is, and the marker is appended to
                    ' TransMsg.txt rather than overwriting it.
                    FileClose({Main_Fno})
                    My.Computer.FileSystem.WriteAllText(TempFolder & "/TransMsg.txt", "Failed!", True)
                    TransGood = False
                    Me.Close()
                    Exit Sub
                Else
                    Mkey(K) = Mid(Mst, 1, 4)
                    ' Mline keeps the record number as text so that ValidateMainFile can index
                    ' Mfile through it. Mline is not reordered by the sort below.
                    Mline(K) = CStr(K)
                End If
            Next K
        Catch ex As Exception
            ' Any exception while opening or reading, such as a sharing conflict, is reported as a
            ' file possibly open elsewhere. It ends the run the same way as a bad key.
            MessageBox.Show("The selected .ctf file may already be open" & Chr(13) & Chr(10) & _
                            "in another application - perhaps DRARATIA itself?", "Can't read this file", _
                             MessageBoxButtons.OK, MessageBoxIcon.Warning)
            FileClose({Main_Fno})
            My.Computer.FileSystem.WriteAllText(TempFolder & "/TransMsg.txt", "Failed!", True)
            TransGood = False
            Me.Close()
            Exit Sub
        End Try

        FL = Len(S1) / 100
        If FL <> (Len(S1) / 100) Then MessageBox.Show("The selected .ctf file may not function correctly." & Chr(13) & Chr(10) & _
                        "Click to continue the translation from .ctf to .ctx" & Chr(13) & Chr(10) & _
                        "but be prepared for some issues." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & _
                        "If necessary refer this file to the DRARATIA office" & Chr(13) & Chr(10) & _
                        "by email at support@contest-office.example so that we can return a" & Chr(13) & Chr(10) & _
                        "usable new .ctx file to you.", "File length problem", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' All records are in memory by now, so the file is closed before validation and sorting.
        FileClose({Main_Fno})
        ValidateMainFile()
        Dim x As New MainFileKeysSort
        ' Array.Sort with a keys array reorders Mfile in step with Mkey. MainFileKeysSort puts
        ' Nothing first, so the empty slot stays at index 0, and it orders M keys by their numeric
        ' value.
        Array.Sort(Mkey, Mfile, x)
    End Sub

    ''' <summary>
    ''' Runs before the sort, while Mline(K) still equals K, so Mfile(Mline(K)) is the record for
    ''' key K. It appends ICFN, L004 and HASH records when they are absent, growing all three arrays
    ''' for each one. Then it forces single-character fields at fixed columns in S and R records
    ''' into the range 1 to 8.
    ''' </summary>
    Private Sub ValidateMainFile()
        Dim K, L As Integer
        Dim S1, St1 As String
        If Array.IndexOf(Mkey, "ICFN") < 1 Then
            ' ICFN is built from the file name without .ctf, padded to 96 characters after the
            ' key. E.g. D:\data\Club.ctf gives "ICFN" followed by "Club" and 92 spaces.
            St1 = "ICFN" & Space(96)
            K = LastSlash(PathToTranslate)
            S1 = Microsoft.VisualBasic.Right(PathToTranslate, Len(PathToTranslate) - K)
            S1 = S1.Replace(".ctf", "")
            Mid(St1, 5, 96) = S1.PadRight(96)
            ' ReDim Preserve grows all three arrays by one slot, so they keep the same length.
            K = UBound(Mfile) + 1
            ReDim Preserve Mfile(K), Mkey(K), Mline(K)
            Mfile(K) = St1
            Mkey(K) = "ICFN"
            Mline(K) = CStr(K)
        End If
        If Array.IndexOf(Mkey, "L004") < 1 Then
            K = UBound(Mfile) + 1
            ReDim Preserve Mfile(K), Mkey(K), Mline(K)
            ' A blank L004 gives empty score adjustments. When the second fair-play set is
            ' selected, it also gives Y for that set's on flag in TranslateToCtx.
            Mfile(K) = "L004".PadRight(100)
            Mkey(K) = "L004"
            Mline(K) = CStr(K)
        End If
        If Array.IndexOf(Mkey, "HASH") < 1 Then
            K = UBound(Mfile) + 1
            ReDim Preserve Mfile(K), Mkey(K), Mline(K)
            ' A blank HASH leaves the image grab, tablet and recycle values empty and the recycle
            ' flag N. Its name split flags are also blank, which BuildName treats as a split at
            ' the last space.
            Mfile(K) = "HASH".PadRight(100)
            Mkey(K) = "HASH"
            Mline(K) = CStr(K)
        End If
        ' And some days records before May 2012 contain 80-character level descriptors
        ' that don't make sense (e.g 0800080008000800080008000F11171211010102031F202132) 
        For K = 1 To UBound(Mfile)
            If Mkey(K).StartsWith("S") Then
                ' L is the sequence record number. Only every twelfth one from 1 (S001, S013,
                ' S025, ...) is a sequence header: L=13 gives (13-1)/12 = 1, a whole number.
                ' Column 74 of a header is the field TranslateToCtx writes as _medals.
                L = Val(Microsoft.VisualBasic.Right(Mkey(K), 3))
                If Int((L - 1) / 12) = ((L - 1) / 12) Then
                    S1 = Mid(Mfile(Mline(K)), 74, 1)
                    ' The test is a string comparison, so a blank, 0, 9 or a letter all fail the
                    ' 1-8 check and become 1.
                    If S1 < "1" Or S1 > "8" Then
                        Mid(Mfile(Mline(K)), 74, 1) = "1"
                    End If
                End If
            ElseIf Mkey(K).StartsWith("R") Then
                ' Column 44 of an R record is the field TranslateToCtx writes as the report's
                ' _medals, and it is held to 1-8 the same way.
                S1 = Mid(Mfile(Mline(K)), 44, 1)
                If S1 < "1" Or S1 > "8" Then
                    Mid(Mfile(Mline(K)), 44, 1) = "1"
                End If
            End If
        Next K
    End Sub

    ''' <summary>
    ''' Interactive path. After translating, the save button is enabled; if a section failed, it is
    ''' clicked at once so the failure is shown and the form closes.
    ''' </summary>
    Private Sub Btn_Translate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Translate.Click
        TranslateToCtx(sender, e)
        Btn_Target.Enabled = True
        Btn_SaveClose.Enabled = True
        If FailCause > "" Then Btn_SaveClose.PerformClick()
    End Sub

    ''' <summary>
    ''' Tbx_SaveFolder.Text holds a full file path, and the folder browser starts at its folder.
    ''' E.g. C:\c\datax/Club.ctx splits at the last separator, position 11, and choosing E:\out
    ''' gives E:\out/Club.ctx.
    ''' </summary>
    Private Sub Btn_Target_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Target.Click
        Dim Pos As Integer
        Dim FBD1 As New FolderBrowserDialog
        Dim S1 As String
        Pos = LastSlash(Tbx_SaveFolder.Text)
        S1 = Microsoft.VisualBasic.Left(Tbx_SaveFolder.Text, Pos)
        FBD1.SelectedPath = S1
        If FBD1.ShowDialog() = DialogResult.OK Then
            PathToSaveCtx = FBD1.SelectedPath
            ' The target keeps its file name; Cname holds the contest title once TranslateToCtx has run.
            Tbx_SaveFolder.Text = PathToSaveCtx + "/" + Mid(Tbx_SaveFolder.Text, Pos + 1)
        End If
    End Sub

    ''' <summary>
    ''' Builds every output line as "&lt;tag&gt;value" plus CrLf in Lbx, section by section, reading
    ''' fields by fixed 1-based column with Mid and mostly trimming them. Each section has its own
    ''' Try. The first exception records the section name in FailCause and a hint in FailItem and
    ''' returns, leaving the lines already added. An absent required key makes IndexOf return -1,
    ''' and Mfile(-1) throws, so a missing A001, A002, F006, N001, N002, L001-L003, DATA or
    ''' F001-F005 stops translation in its section. The order of lines in Lbx does not matter,
    ''' because saving sorts them.
    ''' </summary>
    Private Sub TranslateToCtx(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' read the .ctf format data and translate that to the  DRARATIA v5 contex system
        Dim K, L, Ktf, Snum, Lnum, HoldRow, JPQ, Col, Ref1, Judges, Asst1, Keystaff As Integer
        Dim Sfl(99) As String
        Dim Test100, ScoresAdjfs, Txx, Ttype, KseqData, StaffData As String
        Dim T1, Root, FormHt, TwoLetter, S1 As String
        Dim Admin, GroupFlyO, ReportData, PilotData1, SeqData, NewFlyOrd As String
        Dim SfamY, NameY, LeveY As String
        Dim RefL As String
        ' Cname is reset here and set from A001 below, so after this call it holds the contest
        ' title rather than the file name.
        SfamY = "" : T1 = "" : TwoLetter = "" : Cname = "" : NameY = "" : KseqData = ""
        RefL = "" : ScoresAdjfs = "" : PilotData1 = "" : NewFlyOrd = ""
        Txx = "" : Test100 = "" : Ttype = "" : StaffData = ""
        Lbx.Items.Clear()

        ' Extract the A001, A002, F006, HASH and ICFN data & build the admin entries in the .ctx file
        Try
            CtfTag = "A001"
            ' A001 holds three 32-character fields: place at column 5, title at 37 and trophy at
            ' 69.
            Admin = Mfile(Array.IndexOf(Mkey, CtfTag))
            Lbx.Items.Add("<admin_place>" & Trim(Mid(Admin, 5, 32)) & Chr(13) & Chr(10))
            Cname = Trim(Mid(Admin, 37, 32))
            Lbx.Items.Add("<admin_title>" & Cname & Chr(13) & Chr(10))
            Lbx.Items.Add("<admin_trophy>" & Trim(Mid(Admin, 69, 32)) & Chr(13) & Chr(10))
            CtfTag = "A002"
            Admin = Mfile(Array.IndexOf(Mkey, CtfTag))
            Lbx.Items.Add("<admin_dates>" & Trim(Mid(Admin, 5, 20)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<admin_club>" & Trim(Mid(Admin, 25, 35)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<admin_sponsor>" & Trim(Mid(Admin, 60, 40)) & Chr(13) & Chr(10))
            CtfTag = "F006"
            FormHt = Mfile(Array.IndexOf(Mkey, CtfTag))

            Lbx.Items.Add("<admin_regprefix>" & Trim(Mid(FormHt, 29, 4)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<admin_multisepn>" & Trim(Mid(FormHt, 56, 1)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<admin_szorpz>" & Chr(13) & Chr(10))
            ' Columns 48-55 of F006 are written as acrobuild and also feed the fileurn fallback
            ' below.
            T1 = Mid(FormHt, 48, 8)
            Lbx.Items.Add("<admin_acrobuild>" & Trim(T1) & Chr(13) & Chr(10))
            TwoLetter = Trim(Mid(FormHt, 66, 12))
            ' A file reference shorter than 12 characters is rebuilt from columns 48-55. The
            ' separators \ and - are removed, the result is padded to six, its three pairs are
            ' reordered as 2, 1, 3, and "123456" is appended. E.g. "12-05-21" gives "120521" and
            ' then "051221123456".
            If Len(TwoLetter) < 12 Then
                TwoLetter = Mid(FormHt, 48, 8)
                TwoLetter = TwoLetter.Replace("\", "")
                TwoLetter = TwoLetter.Replace("-", "")
                TwoLetter = TwoLetter.PadRight(6)
                TwoLetter = Mid(TwoLetter, 3, 2) & Mid(TwoLetter, 1, 2) & Mid(TwoLetter, 5, 2) & "123456"
            End If
            Lbx.Items.Add("<admin_fileurn>" & TwoLetter & Chr(13) & Chr(10))
            Lbx.Items.Add("<admin_printbgcolour>" & Trim(Mid(FormHt, 78, 9)) & Chr(13) & Chr(10))
            CtfTag = "HASH"
            ' HASH stays in Txx for the whole method. Columns 88-91 are the name split flags for
            ' the four officers, and later sections take the image grab, tablet and recycle fields
            ' from it. A missing HASH still falls back to a blank record.
            Ktf = Array.IndexOf(Mkey, CtfTag)
            If Ktf > 0 Then
                Txx = Mfile(Ktf)
            Else
                Txx = "HASH" & Space(96)
            End If
            Lbx.Items.Add("<admin_rtsdelimiter>" & Trim(Mid(Txx, 21, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<admin_scoreremail>" & Trim(Mid(Txx, 53, 30)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<admin_ptomarkstyle>" & Trim(Mid(Txx, 83, 5)) & Chr(13) & Chr(10))
            CtfTag = "ICFN"
            ' When ICFN is absent, the contest title is written in its place.
            If Array.IndexOf(Mkey, CtfTag) > 0 Then
                T1 = Mfile(Array.IndexOf(Mkey, "ICFN"))
                Lbx.Items.Add("<admin_icfn>" & Trim(Mid(T1, 5, 96)) & Chr(13) & Chr(10))
            Else
                Lbx.Items.Add("<admin_icfn>" & Cname & Chr(13) & Chr(10))
            End If
            ' These prefixes are fixed text and are not read from the file.
            Lbx.Items.Add("<admin_resprefix>" & "Results: " & Chr(13) & Chr(10))
            Lbx.Items.Add("<admin_seqprefix>" & "Sequence: " & Chr(13) & Chr(10))
            ' Scrolling to the last item after each section keeps the newest lines visible during
            ' a long translation.
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Admin-1"
            FailItem = CtfTag
            Return
        End Try

        ' Extract the N001 -N002 data & build the officers part of the .ctx file
        Try
            ' N001 holds four officers in 23-character slots at columns 5, 28, 51 and 74, each a
            ' 20-character name followed by a 3-character nationality. Their split flags come from
            ' HASH columns 88-91. N002's four jury members carry their own flags at columns
            ' 97-100, and N001 columns 97-98 are written as cjnmbr.
            CtfTag = "N001" : NameY = Mfile(Array.IndexOf(Mkey, CtfTag))
            BuildName(Trim(Mid(NameY, 5, 20)), Mid(Txx, 88, 1))
            Lbx.Items.Add("<officer_cdname1>" & Name1 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_cdname2>" & Name2 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_cdnat>" & Trim(Mid(NameY, 25, 3)) & Chr(13) & Chr(10))
            BuildName(Trim(Mid(NameY, 28, 20)), Mid(Txx, 89, 1))
            Lbx.Items.Add("<officer_cjname1>" & Name1 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_cjname2>" & Name2 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_cjnat>" & Trim(Mid(NameY, 48, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_cjnmbr>" & Trim(Mid(NameY, 97, 2)) & Chr(13) & Chr(10))
            BuildName(Trim(Mid(NameY, 51, 20)), Mid(Txx, 90, 1))
            Lbx.Items.Add("<officer_sdname1>" & Name1 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_sdname2>" & Name2 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_sdnat>" & Trim(Mid(NameY, 71, 3)) & Chr(13) & Chr(10))
            BuildName(Trim(Mid(NameY, 74, 20)), Mid(Txx, 91, 1))
            Lbx.Items.Add("<officer_fdname1>" & Name1 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_fdname2>" & Name2 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_fdnat>" & Trim(Mid(NameY, 94, 3)) & Chr(13) & Chr(10))
            CtfTag = "N002" : NameY = Mfile(Array.IndexOf(Mkey, CtfTag))
            BuildName(Trim(Mid(NameY, 5, 20)), Mid(NameY, 97, 1))
            Lbx.Items.Add("<officer_jury1name1>" & Name1 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_jury1name2>" & Name2 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_jury1nat>" & Trim(Mid(NameY, 25, 3)) & Chr(13) & Chr(10))
            BuildName(Trim(Mid(NameY, 28, 20)), Mid(NameY, 98, 1))
            Lbx.Items.Add("<officer_jury2name1>" & Name1 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_jury2name2>" & Name2 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_jury2nat>" & Trim(Mid(NameY, 48, 3)) & Chr(13) & Chr(10))
            BuildName(Trim(Mid(NameY, 51, 20)), Mid(NameY, 99, 1))
            Lbx.Items.Add("<officer_jury3name1>" & Name1 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_jury3name2>" & Name2 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_jury3nat>" & Trim(Mid(NameY, 71, 3)) & Chr(13) & Chr(10))
            BuildName(Trim(Mid(NameY, 74, 20)), Mid(NameY, 100, 1))
            Lbx.Items.Add("<officer_jury4name1>" & Name1 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_jury4name2>" & Name2 & Chr(13) & Chr(10))
            Lbx.Items.Add("<officer_jury4nat>" & Trim(Mid(NameY, 94, 3)) & Chr(13) & Chr(10))
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Officers"
            FailItem = CtfTag
            Return
        End Try

        'Extract the L001 -L003 data & build the part of the .ctx file where the levels are described
        Try
            ' L001-L003 each hold four 24-character level names at columns 5, 29, 53 and 77. Loop
            ' Until is tested after each field, so Col runs 5, 29, 53, 77, 101. K keeps counting
            ' through blank fields, so level_01 to level_12 stay positional even when some are
            ' skipped.
            K = 1
            For Lnum = 1 To 3
                Col = 5
                CtfTag = "L" & CStr(Lnum).PadLeft(3, "0")
                Ktf = Array.IndexOf(Mkey, CtfTag)
                LeveY = Mfile(Ktf)
                Do
                    T1 = "<level_" & CStr(K).PadLeft(2, "0") & ">"
                    Test100 = Trim(Mid(LeveY, Col, 24))
                    If Test100 > "" Then Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))
                    K = K + 1
                    Col = Col + 24
                Loop Until Col > 77
            Next Lnum
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Levels"
            FailItem = CtfTag & " " & LeveY
            Return
        End Try

        ' Extract the A003 -A012 data & build the part of the .ctx file where the team descriptors are described
        Try
            ' A003-A012 each hold four 23-character team names at columns 5, 28, 51 and 74, giving
            ' up to 40 team tags numbered by position. The first absent record ends the list, so
            ' any records after it are not read.
            K = 1
            For Lnum = 3 To 12
                Col = 5
                CtfTag = "A" & CStr(Lnum).PadLeft(3, "0")
                Ktf = Array.IndexOf(Mkey, CtfTag)
                If Ktf > 0 Then
                    Do
                        T1 = "<team_" & CStr(K).PadLeft(2, "0") & ">"
                        Test100 = Trim(Mid(Mfile(Ktf), Col, 23))
                        If Test100 > "" Then Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))
                        K = K + 1
                        Col = Col + 23
                    Loop Until Col > 74
                Else
                    Exit For
                End If
            Next Lnum
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Teams"
            FailItem = CtfTag & " " & T1
            Return
        End Try

        Try
            ' These are further F006 columns. FormHt was loaded in the admin section, so a missing
            ' F006 has already stopped translation there.
            Lbx.Items.Add("<formht_printres>" & Trim(Mid(FormHt, 22, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<formht_lockseqs>" & Trim(Mid(FormHt, 25, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<formht_pilotreg>" & Trim(Mid(FormHt, 57, 4)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<formht_flyorder>" & Trim(Mid(FormHt, 87, 4)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<formht_judgereg>" & Trim(Mid(FormHt, 91, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<formht_judgepan>" & Trim(Mid(FormHt, 98, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<formht_sequence>" & Trim(Mid(FormHt, 94, 4)) & Chr(13) & Chr(10))
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Form heights"
            FailItem = "F006"
            Return
        End Try

        ' Extract the part of the .ctx file that describes the image grab area
        Try
            ' Four 4-character values from HASH columns 37-52.
            Lbx.Items.Add("<imagegrab_left>" & Trim(Mid(Txx, 37, 4)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<imagegrab_top>" & Trim(Mid(Txx, 41, 4)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<imagegrab_wide>" & Trim(Mid(Txx, 45, 4)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<imagegrab_high>" & Trim(Mid(Txx, 49, 4)) & Chr(13) & Chr(10))
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Image grab"
            FailItem = Txx
            Return
        End Try

        ' Extract the part of the .ctx file that describes the disqualification situations
        Try
            CtfTag = "D001"
            If Array.IndexOf(Mkey, CtfTag) > 0 Then
                ' D records are read in unbroken order from D001, and the first gap ends them. The
                ' tag embeds columns 5-6 and 7-10, e.g. "<disqual" & "AB" & "_" & "CDEF" & ">".
                ' Columns 11-12 and 13-100 follow, joined with no separator.
                K = 1
                Do
                    CtfTag = "D" & CStr(K).PadLeft(3, "0")
                    Ktf = Array.IndexOf(Mkey, CtfTag)
                    If Ktf > 0 Then
                        Test100 = "<disqual" & Mid(Mfile(Ktf), 5, 2) & "_" & Mid(Mfile(Ktf), 7, 4) & ">"
                        Test100 = Test100 & Trim(Mid(Mfile(Ktf), 11, 2))
                        Test100 = Test100 & Trim(Mid(Mfile(Ktf), 13, 88))
                        Lbx.Items.Add(Test100 & Chr(13) & Chr(10))
                    Else
                        Exit Do
                    End If
                    K = K + 1
                Loop
            End If
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Disqualification"
            FailItem = CtfTag & " " & Test100
            Return
        End Try

        ' Read and extract the contents of the DATA flags and save that in the .ctx file
        Try
            CtfTag = "DATA"
            Ktf = Array.IndexOf(Mkey, CtfTag)
            ' Columns 5-100 of DATA are copied untrimmed, so their spacing is kept in the output.
            Lbx.Items.Add("<data>" & Mid(Mfile(Ktf), 5, 96) & Chr(13) & Chr(10))
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "DATA flags"
            FailItem = CtfTag & " " & Ktf
            Return
        End Try

        ' Extract the SFamN data & build the part of the .ctx file where the super family names are described
        Try
            ' F001-F005 each hold two 48-character names at columns 5 and 53. Col runs 5, 53, 101,
            ' so the loop ends after the second name. L counts from 0, giving sfam00 to sfam09.
            K = 1 : L = 0
            For Snum = 1 To 5
                Col = 5
                CtfTag = "F" & CStr(Snum).PadLeft(3, "0") : Ktf = Array.IndexOf(Mkey, CtfTag)
                Do
                    SfamY = "<sfam" & CStr(L).PadLeft(2, "0") & ">"
                    Lbx.Items.Add(SfamY & Trim(Mid(Mfile(Ktf), Col, 48)) & Chr(13) & Chr(10))
                    Col = Col + 48
                    L = L + 1
                Loop Until Col > 54
            Next Snum
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "SuperFamilies"
            FailItem = CtfTag & " " & SfamY
            Return
        End Try

        ' Extract the various F006 elements and build the section on fair play calculations
        Try
            CtfTag = "F006" : T1 = Mfile(Array.IndexOf(Mkey, CtfTag))
            Lbx.Items.Add("<fps1_figsd>" & Trim(Mid(T1, 5, 6)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<fps1_seqsd>" & Trim(Mid(T1, 11, 6)) & Chr(13) & Chr(10))
            Test100 = Trim(Mid(T1, 17, 5))
            ' Whatever minimum group size the file holds, 11 is written.
            If Test100 <> "11" Then Test100 = "11"
            Lbx.Items.Add("<fps1_mingroup>" & Test100 & Chr(13) & Chr(10))
            Lbx.Items.Add("<fps1_trigger>" & Trim(Mid(T1, 42, 2)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<fps1_knownpc>" & Trim(Mid(T1, 44, 2)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<fps1_unkwnpc>" & Trim(Mid(T1, 46, 2)) & Chr(13) & Chr(10))

            Ktf = Val(Mid(T1, 70, 2))
            ' A two-digit value of 18 or more at F006 columns 70-71 takes the second fair-play set
            ' from L004. Anything lower, including a blank, which Val reads as 0, writes fixed
            ' defaults with that set turned off.
            If Val(Mid(T1, 70, 2)) >= 18 Then
                CtfTag = "L004" : Ktf = Array.IndexOf(Mkey, CtfTag)
                If Ktf > 0 Then
                    TwoLetter = Mfile(Ktf)
                Else
                    TwoLetter = CtfTag & Space(96)
                End If

                Test100 = Mid(TwoLetter, 41, 1)
                ' Only Y or N are passed on; anything else, blank included, becomes Y.
                If Test100 <> "Y" And Test100 <> "N" Then Test100 = "Y"
                Lbx.Items.Add("<fps2_on>" & Test100 & Chr(13) & Chr(10))
                Lbx.Items.Add("<fps2_figsdlo>" & Trim(Mid(TwoLetter, 42, 6)) & Chr(13) & Chr(10))
                Lbx.Items.Add("<fps2_figsdhi>" & Trim(Mid(TwoLetter, 48, 6)) & Chr(13) & Chr(10))
                Lbx.Items.Add("<fps2_seqsdlo>" & Trim(Mid(TwoLetter, 54, 6)) & Chr(13) & Chr(10))
                Lbx.Items.Add("<fps2_seqsdhi>" & Trim(Mid(TwoLetter, 60, 6)) & Chr(13) & Chr(10))
            Else
                Lbx.Items.Add("<fps2_on>" & "N" & Chr(13) & Chr(10))
                Lbx.Items.Add("<fps2_figsdlo>" & "1.96" & Chr(13) & Chr(10))
                Lbx.Items.Add("<fps2_figsdhi>" & "2.43" & Chr(13) & Chr(10))
                Lbx.Items.Add("<fps2_seqsdlo>" & "1.24" & Chr(13) & Chr(10))
                Lbx.Items.Add("<fps2_seqsdhi>" & "1.65" & Chr(13) & Chr(10))
            End If
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "FairPlay"
            FailItem = CtfTag
            Return
        End Try

        ' Extract the Kaynn records & build the sequence K-factor section
        Try
            ' K records are read in unbroken order from K001 until the first absent key.
            K = 1 : CtfTag = "K" & CStr(K).PadLeft(3, "0")
            Do While Array.IndexOf(Mkey, CtfTag) > 0
                KseqData = Mfile(Array.IndexOf(Mkey, CtfTag))
                T1 = Mid(KseqData, 11, 80)
                TwoLetter = Mid(KseqData, 91, 3)
                ' A 2-character type is built from columns 91-93. A blank first character becomes
                ' "-", and the second character is kept only when it is present and followed by a
                ' blank; otherwise "F" is used. E.g. "AB " gives AB, "A  " gives AF, "ABC" gives
                ' AF, and all blank gives -F.
                Ttype = Mid(TwoLetter, 1, 1)
                If Ttype = " " Then
                    Ttype = "-"
                Else
                    Ttype = Mid(TwoLetter, 1, 1)
                End If
                If Trim(Mid(TwoLetter, 2, 1)) > "" And Mid(TwoLetter, 3, 1) = " " Then
                    Ttype = Ttype & Mid(TwoLetter, 2, 1)
                Else
                    Ttype = Ttype & "F"
                End If
                ' The tag takes columns 5-10 of the record, and the 80 characters from column 11
                ' are written untrimmed before the type.
                Lbx.Items.Add("<kseq" & Mid(KseqData, 5, 6) & ">" & Mid(KseqData, 11, 80) & Ttype & Chr(13) & Chr(10))
                K = K + 1 : CtfTag = "K" & CStr(K).PadLeft(3, "0")
            Loop
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Pilot K-factors"
            FailItem = CtfTag & " " & T1
            Return
        End Try

        Try
            ' Extract the judge data & build the judge data at <judge**_name1>, <judge**_name2> <judge**_chap> <judge**_mem>
            ' Chief True Judge is judge 01 and starts at 1st quarter RefCode D and Ref 003
            ' Chief Stand Judge is judge 09 and starts at 1st quarter RefCode R and Ref 016
            ' Chief Figs Judge is judge 17 and starts at RefCode R and Ref 039
            Ref1 = 3 : Judges = 1 : HoldRow = 20
            ' Ref1 walks the judge name records N003-N008, N016-N017 and N039-N042. HoldRow walks
            ' the membership records N020-N027 and then N049-N052 in step with it. Each name
            ' record has four 23-character slots (20-character name, 3-character nationality) with
            ' split flags at columns 97-100. Each membership record has four 14-character slots
            ' (6-character membership, 8-character chapter).
            Do
                Try
                    CtfTag = CStr(Ref1).PadLeft(3, "0")
                    ' An absent name record makes Mfile(-1) throw. Here that just ends the judge
                    ' list instead of failing the section.
                    NameY = Mfile(Array.IndexOf(Mkey, "N" & CtfTag))
                Catch ex As Exception
                    Exit Do
                End Try
                Try
                    CtfTag = "N" & CStr(HoldRow).PadLeft(3, "0")
                    RefL = Mfile(Array.IndexOf(Mkey, CtfTag))  ' the current RefCode is stored at N020
                Catch ex As Exception
                    ' An absent membership record gives blank membership and chapter values.
                    RefL = Space(100)
                End Try

                For Snum = 1 To 4
                    BuildName(Trim(Mid(NameY, 5 + (Snum - 1) * 23, 20)), Mid(NameY, 97 + (Snum - 1), 1))
                    ' Judges counts only filled slots, so judge numbers run on without gaps across
                    ' records.
                    If Name1 > "" Then
                        T1 = "<judge" & CStr(Judges).PadLeft(2, "0") & "_name1>"
                        Lbx.Items.Add(T1 & Name1 & Chr(13) & Chr(10))
                        T1 = T1.Replace("_name1", "_name2")
                        Lbx.Items.Add(T1 & Name2 & Chr(13) & Chr(10))
                        T1 = "<judge" & CStr(Judges).PadLeft(2, "0") & "_nat>"
                        Lbx.Items.Add(T1 & Trim(Mid(NameY, 25 + (Snum - 1) * 23, 3)) & Chr(13) & Chr(10))
                        T1 = "<judge" & CStr(Judges).PadLeft(2, "0") & "_mem>"
                        Lbx.Items.Add(T1 & Trim(Mid(RefL, 5 + (Snum - 1) * 14, 6)) & Chr(13) & Chr(10))
                        T1 = "<judge" & CStr(Judges).PadLeft(2, "0") & "_chap>"
                        Lbx.Items.Add(T1 & Trim(Mid(RefL, 11 + (Snum - 1) * 14, 8)) & Chr(13) & Chr(10))
                        Judges = Judges + 1
                    End If
                Next Snum
                Ref1 = Ref1 + 1 : HoldRow = HoldRow + 1

                ' E.g. after N008, Ref1 becomes 9 and jumps to 16; after N017 it becomes 18 and
                ' jumps to 39; after N042 it reaches 43 and the loop ends.
                Select Case Ref1
                    Case 9
                        Ref1 = 16
                    Case 18
                        Ref1 = 39
                    Case 43
                        Exit Do
                End Select

                ' HoldRow reaches 28 after the N017 pair and jumps to 49, ready to pair with N039.
                Select Case HoldRow
                    Case 28
                        HoldRow = 49
                End Select
            Loop
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Judges"
            FailItem = CtfTag & " " & T1
            Return
        End Try

        Try
            ' Extract the assistant judge data & build the judge data at <asst**_name1>, <asst**_name2> <asst**_chap> <asst**_mem>
            ' Chief Stand Assistant is asst 01 and starts at 2nd quarter RefCode R and Ref 009
            ' Chief Figs Assistant is asst 05 and starts at RefCode R and Ref 035
            Ref1 = 9 : Asst1 = 1 : HoldRow = 28
            ' Assistants use the same scheme. Name records N009-N013, N018-N019 and N043-N045 pair
            ' with membership records N028-N034 and then N046-N048. Each name record holds five
            ' 18-character names at columns 5, 23, 41, 59 and 77, with split flags at 95-99, and
            ' nationality is written empty.
            Do
                Try
                    CtfTag = CStr(Ref1).PadLeft(3, "0")
                    NameY = Mfile(Array.IndexOf(Mkey, "N" & CtfTag))
                Catch ex As Exception
                    Exit Do
                End Try
                Try
                    CtfTag = "N" & CStr(HoldRow).PadLeft(3, "0")
                    RefL = Mfile(Array.IndexOf(Mkey, CtfTag))  ' the current RefCode is stored at N028
                Catch ex As Exception
                    RefL = Space(100)
                End Try

                For Snum = 1 To 5
                    BuildName(Trim(Mid(NameY, 5 + (Snum - 1) * 18, 18)), Mid(NameY, 95 + (Snum - 1), 1))
                    If Name1 > "" Then
                        T1 = "<asst" & CStr(Asst1).PadLeft(2, "0") & "_name1>"
                        Lbx.Items.Add(T1 & Name1 & Chr(13) & Chr(10))
                        T1 = T1.Replace("_name1", "_name2")
                        Lbx.Items.Add(T1 & Name2 & Chr(13) & Chr(10))
                        T1 = "<asst" & CStr(Asst1).PadLeft(2, "0") & "_nat>"
                        Lbx.Items.Add(T1 & Chr(13) & Chr(10))
                        T1 = "<asst" & CStr(Asst1).PadLeft(2, "0") & "_mem>"
                        Lbx.Items.Add(T1 & Trim(Mid(RefL, 5 + (Snum - 1) * 14, 6)) & Chr(13) & Chr(10))
                        T1 = "<asst" & CStr(Asst1).PadLeft(2, "0") & "_chap>"
                        Lbx.Items.Add(T1 & Trim(Mid(RefL, 11 + (Snum - 1) * 14, 8)) & Chr(13) & Chr(10))
                        Asst1 = Asst1 + 1
                    End If
                Next Snum
                Ref1 = Ref1 + 1 : HoldRow = HoldRow + 1

                ' After N013, Ref1 goes from 14 to 18; after N019 it goes from 20 to 43; and 46
                ' ends the loop. HoldRow jumps from 35 to 46 in the same pass as the jump to 43.
                Select Case Ref1
                    Case 14
                        Ref1 = 18
                    Case 20
                        Ref1 = 43
                    Case 46
                        Exit Do
                End Select

                Select Case HoldRow
                    Case 35
                        HoldRow = 46
                End Select
            Loop
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Assistants"
            FailItem = CtfTag & " " & NameY
            Return
        End Try

        Try
            ' Extract the Key-Staff data at N014 thru N015 and N035 thru N038
            Ref1 = 14 : Keystaff = 1
            ' Key staff come from N014-N015 and then N035-N038, three 32-character fields each at
            ' columns 5, 37 and 69. Keystaff advances through blank fields too, so numbers are
            ' positional. The first absent record ends the list.
            Do
                CtfTag = CStr(Ref1).PadLeft(3, "0")

                If Array.IndexOf(Mkey, "N" & CtfTag) > 0 Then
                    StaffData = Mfile(Array.IndexOf(Mkey, "N" & CStr(Ref1).PadLeft(3, "0")))
                    For Snum = 1 To 3
                        T1 = "<keystaff" & CStr(Keystaff).PadLeft(2, "0") & ">"
                        Test100 = Trim(Mid(StaffData, 5 + (Snum - 1) * 32, 32))
                        If Test100 > "" Then _
                            Lbx.Items.Add(T1 & Trim(Mid(StaffData, 5 + (Snum - 1) * 32, 32)) & Chr(13) & Chr(10))
                        Keystaff = Keystaff + 1
                    Next Snum
                Else
                    Exit Do
                End If

                Ref1 = Ref1 + 1

                Select Case Ref1
                    Case 16
                        Ref1 = 35
                    Case 39
                        Exit Do
                End Select
            Loop
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Key staff"
            FailItem = CtfTag & " " & T1
            Return
        End Try

        ' Extract the L004 data & build that section of the .ctx file
        Try
            CtfTag = "L004" : Ktf = Array.IndexOf(Mkey, CtfTag)
            If Ktf > 0 Then
                ScoresAdjfs = Mfile(Ktf)
            Else
                ScoresAdjfs = CtfTag & Space(96)
            End If
            ' Twelve 3-character values at L004 columns 5-40, one per level. A missing L004 gives
            ' all of them empty.
            Lbx.Items.Add("<scoreadjust_level01>" & Trim(Mid(ScoresAdjfs, 5, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level02>" & Trim(Mid(ScoresAdjfs, 8, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level03>" & Trim(Mid(ScoresAdjfs, 11, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level04>" & Trim(Mid(ScoresAdjfs, 14, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level05>" & Trim(Mid(ScoresAdjfs, 17, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level06>" & Trim(Mid(ScoresAdjfs, 20, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level07>" & Trim(Mid(ScoresAdjfs, 23, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level08>" & Trim(Mid(ScoresAdjfs, 26, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level09>" & Trim(Mid(ScoresAdjfs, 29, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level10>" & Trim(Mid(ScoresAdjfs, 32, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level11>" & Trim(Mid(ScoresAdjfs, 35, 3)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<scoreadjust_level12>" & Trim(Mid(ScoresAdjfs, 38, 3)) & Chr(13) & Chr(10))
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Scores adjust"
            FailItem = CtfTag & " " & ScoresAdjfs
            Return
        End Try

        ' Extract the tablet hash and delimiter data
        Try
            ' HASH columns 21-23 are written a second time here, as both rtsdelimiter and
            ' tablet_delimiter.
            Lbx.Items.Add("<tablet_hashcode>" & Trim(Mid(Txx, 5, 16)) & Chr(13) & Chr(10))
            Lbx.Items.Add("<tablet_delimiter>" & Trim(Mid(Txx, 21, 3)) & Chr(13) & Chr(10))
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Tablet data"
            FailItem = ""
            Return
        End Try

        ' Extract the P data & build the pilot sections
        Try
            ' Pilot records start at P001 and run over the following sorted entries while the
            ' record text starts with P. Characters 2-4 are the pilot number used in every tag,
            ' e.g. P012 gives "<pilot012_name1>". A non-numeric number stops translation with
            ' FailCause set but no FailItem, which the save step shows as (unknown).
            CtfTag = "P001" : Ktf = Array.IndexOf(Mkey, CtfTag)
            If Ktf > 0 Then
                Do
                    PilotData1 = Mfile(Ktf)
                    If IsNumeric(Mid(PilotData1, 2, 3)) = False Then
                        FailCause = "Pilot info"
                        Return
                    End If
                    Root = "<pilot" & Mid(PilotData1, 2, 3)
                    ' The pilot name is 25 characters from column 14, with its split flag at
                    ' column 92.
                    BuildName(Trim(Mid(PilotData1, 14, 25)), Mid(PilotData1, 92, 1))
                    T1 = Root & "_name1>" : Lbx.Items.Add(T1 & Name1 & Chr(13) & Chr(10))
                    T1 = Root & "_name2>" : Lbx.Items.Add(T1 & Name2 & Chr(13) & Chr(10))
                    T1 = Root & "_sex>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 70, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_nat>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 39, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_active>" : Test100 = Trim(Mid(PilotData1, 68, 1))
                    ' A blank active flag is written as N.
                    If Test100 = "" Then Test100 = "N"
                    Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))
                    T1 = Root & "_lev1>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 5, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_lev2>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 8, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_hc1>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 67, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_hc2>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 69, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_actype>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 42, 15)) & Chr(13) & Chr(10))
                    T1 = Root & "_acreg>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 57, 10)) & Chr(13) & Chr(10))
                    T1 = Root & "_dupreg>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 11, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_memb>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 71, 6)) & Chr(13) & Chr(10))
                    T1 = Root & "_chap>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 77, 8)) & Chr(13) & Chr(10))
                    T1 = Root & "_perfadj>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 85, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_bc>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 88, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_gdpr>" : Lbx.Items.Add(T1 & Trim(Mid(PilotData1, 91, 1)) & Chr(13) & Chr(10))
                    ' The bound check stops at the last record instead of reading past the end of
                    ' the array.
                    If Ktf < UBound(Mfile) Then
                        Ktf = Ktf + 1
                    Else
                        Exit Do
                    End If
                Loop While Mfile(Ktf).StartsWith("P")
            End If
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Pilot info"
            FailItem = CtfTag
            Return
        End Try

        ' Extract the Q data & build the NewFlyingOrder
        ' Had to change this one as its output is used in other programs
        Try
            ' Each flying-order group is five consecutive records: a header from Q001 onward, then
            ' four records whose columns 5-100 are trimmed and joined into the group's flyorder
            ' line. Ktf steps by 5 and groups are numbered from 01 by position, so the Q records
            ' must come in complete groups of five.
            CtfTag = "Q001" : Ktf = Array.IndexOf(Mkey, CtfTag)
            If Ktf > 0 Then
                K = 1
                Do While Mkey(Ktf).StartsWith("Q")
                    Root = "<group" & CStr(K).PadLeft(2, "0")
                    ' GroupFlyO is columns 5-100 of the header, so the offsets below are relative
                    ' to it. The title is at 49 (file column 53), the sequences at 1-48 and the
                    ' form height at 84-86, followed by single flags at 87, 88 and 89.
                    T1 = Root & "_title>" : GroupFlyO = Mid(Mfile(Ktf), 5, 96)
                    Lbx.Items.Add(T1 & Trim(Mid(GroupFlyO, 49, 35)) & Chr(13) & Chr(10))
                    T1 = Root & "_seqs>" : Lbx.Items.Add(T1 & Mid(GroupFlyO, 1, 48) & Chr(13) & Chr(10))
                    T1 = Root & "_multiYN>" : Lbx.Items.Add(T1 & Mid(GroupFlyO, 88, 1) & Chr(13) & Chr(10))
                    T1 = Root & "_multisepn>" : Lbx.Items.Add(T1 & Mid(GroupFlyO, 87, 1) & Chr(13) & Chr(10))
                    T1 = Root & "_formheight>" : Lbx.Items.Add(T1 & Mid(GroupFlyO, 84, 3) & Chr(13) & Chr(10))
                    T1 = Root & "_foversion>" : Lbx.Items.Add(T1 & Trim(Mid(GroupFlyO, 89, 1)) & Chr(13) & Chr(10))
                    TwoLetter = ""
                    For Snum = 1 To 4
                        GroupFlyO = Mfile(Ktf + Snum)
                        TwoLetter = TwoLetter & Trim(Mid(GroupFlyO, 5, 96))
                    Next Snum
                    T1 = Root & "_flyorder>" : Lbx.Items.Add(T1 & TwoLetter & Chr(13) & Chr(10))
                    T1 = Root & "_flylevel>" : Lbx.Items.Add(T1 & Chr(13) & Chr(10))
                    K = K + 1
                    Ktf = Ktf + 5
                Loop
            End If
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Group Flying Orders"
            FailItem = CtfTag & " " & T1
            Return
        End Try

        ' Extract the R data & build the report data selection settings
        Try
            ' The first key present among R001-R010 starts the report records; if none is present,
            ' K ends at 11 and the section is skipped. From there, every consecutive R key is
            ' read, each giving a report number from characters 2-4.
            K = 1
            Do
                CtfTag = "R" & CStr(K).PadLeft(3, "0") : Ktf = Array.IndexOf(Mkey, CtfTag)
                If Ktf > 0 Then Exit Do
                K = K + 1
            Loop Until K > 10
            If K <= 10 Then
                Do While Mkey(Ktf).StartsWith("R")
                    ReportData = Mfile(Ktf)
                    Root = "<report" & Mid(ReportData, 2, 3)
                    T1 = Root & "_title>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 5, 35)) & Chr(13) & Chr(10))
                    T1 = Root & "_seqs>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 46, 40)) & Chr(13) & Chr(10))
                    T1 = Root & "_seqexcld>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 99, 2)) & Chr(13) & Chr(10))
                    T1 = Root & "_weboutput>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 40, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_hcranking>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 41, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_disq>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 42, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_unmarked>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 43, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_medals>" : Test100 = Trim(Mid(ReportData, 44, 1))
                    If Test100 = "" Then Test100 = "8"
                    Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))
                    T1 = Root & "_scoreby>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 45, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chktrophy>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 86, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chksponsor>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 87, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chkfd>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 88, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chkassts>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 89, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chkjury>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 90, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chknat>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 91, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chkactype>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 92, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chkacreg>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 93, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chkcombcols>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 94, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chkkeystaff>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 95, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chkmf>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 96, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chkmforboth>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 97, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_chkpnomemchap>" : Lbx.Items.Add(T1 & Trim(Mid(ReportData, 98, 1)) & Chr(13) & Chr(10))
                    Ktf = Ktf + 1
                Loop
            End If
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Report data"
            FailItem = CtfTag & " " & T1
            Return
        End Try

        ' Extract the HASH recycle data & build the recycle section
        Try
            ' Recycle settings come from HASH: the flag at column 31 (blank becomes N), start at
            ' 24-26, stop at 27-29 and type at 30.
            T1 = "<recycle_yn>"
            Test100 = Trim(Mid(Txx, 31, 1))
            If Test100 = "" Then Test100 = "N"
            Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))

            T1 = "<recycle_start>" : Lbx.Items.Add(T1 & Trim(Mid(Txx, 24, 3)) & Chr(13) & Chr(10))
            T1 = "<recycle_stop>" : Lbx.Items.Add(T1 & Trim(Mid(Txx, 27, 3)) & Chr(13) & Chr(10))
            T1 = "<recycle_type>" : Lbx.Items.Add(T1 & Trim(Mid(Txx, 30, 1)) & Chr(13) & Chr(10))
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Cyclic results calcs"
            FailItem = T1
            Return
        End Try

        ' Extract the S data & build each sequence section
        Try
            ' Each sequence is a block of 12 records starting at a header S001, S013, S025 and so
            ' on. The header's key must match the expected tag, or the section fails with the
            ' header text as FailItem. A blank title (columns 15-49) ends the list early. Within a
            ' block, +1 holds three OAK entries, +2 the known K-factors, +3 and +4 penalties 1-8,
            ' +5 penalties 9-10, +6 the multi flags and flying-order groups, +7 judges and
            ' assistants, and +8 to +11 the flying order.
            CtfTag = "S001" : Ktf = Array.IndexOf(Mkey, CtfTag)
            If Ktf > 0 Then
                Snum = 1
                Do While Mkey(Ktf).StartsWith("S")
                    SeqData = Mfile(Ktf)
                    CtfTag = "S" & CStr(Snum).PadLeft(3, "0")
                    If Not SeqData.StartsWith(CtfTag) Then
                        FailCause = "Sequence data"
                        FailItem = SeqData
                        Return
                    End If
                    If Trim(Mid(SeqData, 15, 35)) = "" Then Exit Do
                    ' Columns 8-9 of the header give the sequence number, which forms the tag
                    ' root, e.g. "<seq03".
                    Root = "<seq" & Mid(SeqData, 8, 2)
                    T1 = Root & "_title>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 15, 35)) & Chr(13) & Chr(10))
                    T1 = Root & "_active>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 5, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_level>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 10, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_k123>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 13, 2)) & Chr(13) & Chr(10))
                    T1 = Root & "_fps>" : Test100 = Trim(Mid(SeqData, 50, 1))
                    ' Sfl stores each sequence's fps flag by sequence number, so the marks section
                    ' can adjust tags for that sequence.
                    Sfl(Val(Mid(SeqData, 8, 2))) = Test100
                    Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))
                    T1 = Root & "_rpthdr>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 51, 8)) & Chr(13) & Chr(10))
                    T1 = Root & "_kmaxsame>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 59, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_kmaxdiff>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 62, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_lock>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 65, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_type>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 66, 4)) & Chr(13) & Chr(10))
                    T1 = Root & "_hzstyle>" : Test100 = Trim(Mid(SeqData, 70, 1))
                    If Trim(Test100) = "" Then Test100 = "H"
                    Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))
                    T1 = Root & "_freetype>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 71, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_porg>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 72, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_scoreadj>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 73, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_medals>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 74, 1)) & Chr(13) & Chr(10))

                    SeqData = Mfile(Ktf + 1)
                    T1 = Root & "_oak1title>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 5, 15)) & Chr(13) & Chr(10))
                    T1 = Root & "_oak1value>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 20, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_oak1active>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 23, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_oak2title>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 24, 15)) & Chr(13) & Chr(10))
                    T1 = Root & "_oak2value>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 39, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_oak2active>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 42, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_oak3title>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 43, 15)) & Chr(13) & Chr(10))
                    T1 = Root & "_oak3value>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 58, 3)) & Chr(13) & Chr(10))
                    T1 = Root & "_oak3active>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 61, 1)) & Chr(13) & Chr(10))

                    SeqData = Mfile(Ktf + 2)
                    T1 = Root & "_knownkfacts>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 5, 60)) & Chr(13) & Chr(10))

                    SeqData = Mfile(Ktf + 6)
                    T1 = Root & "_multiyn>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 77, 1)) & Chr(13) & Chr(10))

                    T1 = Root & "_multisepn>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 82, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_inclwu>" : Lbx.Items.Add(T1 & "N" & Chr(13) & Chr(10))
                    T1 = Root & "_foversion>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 84, 1)) & Chr(13) & Chr(10))
                    For JPQ = 0 To 1
                        SeqData = Mfile(Ktf + 3 + JPQ)
                        For K = 1 To 4
                            ' JPQ picks record +3 for penalties 1-4 and +4 for penalties 5-8. Each
                            ' record has four 20-character slots: a 15-character title, a
                            ' 4-character value and a 1-character active flag. E.g. JPQ=1 and K=2
                            ' give pen06, with its title from column 25.
                            T1 = Root & "_pen" & CStr(K + JPQ * 4).PadLeft(2, "0") & "title>"
                            Lbx.Items.Add(T1 & Trim(Mid(SeqData, 5 + (K - 1) * 20, 15)) & Chr(13) & Chr(10))
                            T1 = Root & "_pen" & CStr(K + JPQ * 4).PadLeft(2, "0") & "value>"
                            Lbx.Items.Add(T1 & Trim(Mid(SeqData, 20 + (K - 1) * 20, 4)) & Chr(13) & Chr(10))
                            T1 = Root & "_pen" & CStr(K + JPQ * 4).PadLeft(2, "0") & "active>"
                            Lbx.Items.Add(T1 & Trim(Mid(SeqData, 24 + (K - 1) * 20, 1)) & Chr(13) & Chr(10))
                        Next K
                    Next JPQ
                    SeqData = Mfile(Ktf + 5)
                    T1 = Root & "_pen09title>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 5, 15)) & Chr(13) & Chr(10))
                    T1 = Root & "_pen09minval>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 20, 4)) & Chr(13) & Chr(10))
                    T1 = Root & "_pen09maxval>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 24, 4)) & Chr(13) & Chr(10))
                    T1 = Root & "_pen09rate>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 28, 4)) & Chr(13) & Chr(10))
                    T1 = Root & "_pen09active>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 32, 1)) & Chr(13) & Chr(10))
                    T1 = Root & "_pen10title>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 33, 15)) & Chr(13) & Chr(10))
                    T1 = Root & "_pen10minval>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 48, 4)) & Chr(13) & Chr(10))
                    T1 = Root & "_pen10maxval>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 52, 4)) & Chr(13) & Chr(10))
                    T1 = Root & "_pen10rate>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 56, 4)) & Chr(13) & Chr(10))
                    T1 = Root & "_pen10active>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 60, 1)) & Chr(13) & Chr(10))
                    SeqData = Mfile(Ktf + 6)
                    T1 = Root & "_flyordgroups>" : Lbx.Items.Add(T1 & Trim(Mid(SeqData, 5, 96)) & Chr(13) & Chr(10))
                    SeqData = Mfile(Ktf + 7)
                    ' The judges value is columns 5-64 of record +7, so its positions 53-56 and
                    ' 57-60 are file columns 57-60 and 61-64. A code at 53-56 that matches one of
                    ' the four listed is blanked, and a 15 code at 57-60 is rewritten as the
                    ' matching 50 code. The codes are compared as text only.
                    T1 = Root & "_judges>" : TwoLetter = Mid(SeqData, 5, 60)

                    Select Case Mid(TwoLetter, 53, 4)
                        Case "15AZ", "15NZ", "50AZ", "50NZ"
                            Mid(TwoLetter, 53, 4) = Space(4)
                    End Select

                    Select Case Mid(TwoLetter, 57, 4)
                        Case "15AZ"
                            Mid(TwoLetter, 57, 4) = "50AZ"
                        Case "15NZ"
                            Mid(TwoLetter, 57, 4) = "50NZ"
                    End Select
                    Lbx.Items.Add(T1 & Trim(TwoLetter) & Chr(13) & Chr(10))
                    T1 = Root & "_assts>"
                    ' Assistants are read from columns 61-90 of the same record, which overlaps
                    ' the last four judge columns. When those four are one of the listed codes,
                    ' columns 65-94 are moved down to start at 61, which drops them.
                    Select Case Mid(SeqData, 61, 4)
                        Case "15AZ", "15NZ", "50AZ", "50NZ"
                            Mid(SeqData, 61, 30) = Mid(SeqData, 65, 30)
                    End Select
                    Lbx.Items.Add(T1 & Trim(Mid(SeqData, 61, 30)) & Chr(13) & Chr(10))
                    JPQ = 0 : NewFlyOrd = ""
                    SeqData = Mfile(Ktf + 8) : NewFlyOrd = NewFlyOrd & Trim(Mid(SeqData, 5, 96))
                    SeqData = Mfile(Ktf + 9) : NewFlyOrd = NewFlyOrd & Trim(Mid(SeqData, 5, 96))
                    SeqData = Mfile(Ktf + 10) : NewFlyOrd = NewFlyOrd & Trim(Mid(SeqData, 5, 96))
                    SeqData = Mfile(Ktf + 11) : NewFlyOrd = NewFlyOrd & Trim(Mid(SeqData, 5, 96))
                    T1 = Root & "_flyorder>" : Lbx.Items.Add(T1 & NewFlyOrd & Chr(13) & Chr(10))
                    ' The next block starts 12 records on, and Snum moves by 12 to match the next
                    ' expected header tag, e.g. S013.
                    Ktf = Ktf + 12
                    If Ktf > UBound(Mkey) Then Exit Do
                    Snum = Snum + 12
                Loop
                Lbx.TopIndex = Lbx.Items.Count - 1
            End If
        Catch ex As Exception
            FailCause = "Sequence data"
            FailItem = CtfTag & " " & T1
            Return
        End Try

        ' Extract the M data & build the pilot marks   ****   slow & inneficient   ****
        Try
            ' Mark records are read only when a MAAA key exists; they run from it while keys start
            ' with M, in the numeric order MainFileKeysSort gave them. Columns 5-13 become the tag
            ' suffix and the 76 characters from column 14 the value. When the sequence numbered by
            ' columns 5-6 has fps flag 4 and columns 12-13 read 15, those two tag characters
            ' become 50. In T1 they sit at positions 15-16, because "<marks_" takes seven.
            Ktf = Array.IndexOf(Mkey, "MAAA")
            If Ktf > 0 Then
                Do
                    Test100 = Mid(Mfile(Ktf), 5, 96)
                    T1 = "<marks_" & Mid(Test100, 1, 9) & ">"
                    If Sfl(Val(Mid(Test100, 1, 2))) = "4" AndAlso Mid(Test100, 8, 2) = "15" Then
                        Mid(T1, 15, 2) = "50"
                    End If
                    Lbx.Items.Add(T1 & Mid(Test100, 10, 76) & Chr(13) & Chr(10))
                    Ktf = Ktf + 1
                Loop While Mkey(Ktf).StartsWith("M")
            End If
            Lbx.TopIndex = Lbx.Items.Count - 1
        Catch ex As Exception
            FailCause = "Pilot marks"
            FailItem = T1
            Return
        End Try

        ' Extract the W data & build the web settings
        Try
            T1 = ""
            ' When W001's columns 5-7 are not numeric, it holds a path split over W001 and the
            ' record after it. In every other case, including an absent W001, an empty wsfpath
            ' line is written, so the tag is always present.
            Root = "<web_" : CtfTag = "W001" : Ktf = Array.IndexOf(Mkey, CtfTag)
            If Ktf > 0 Then
                ReportData = Mfile(Ktf)
                If IsNumeric(Mid(ReportData, 5, 3)) = False Then
                    T1 = Root & "wsfpath>"
                    Test100 = Trim(Mid(ReportData, 5, 96))
                    ReportData = Mfile(Ktf + 1) : Test100 = Test100 & Trim(Mid(ReportData, 5, 96))
                    Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))
                End If
            End If
            If T1 = "" Then Lbx.Items.Add(Root & "wsfpath>" & Chr(13) & Chr(10))

            ' Report pages come in pairs from W101: odd key K is the main report and the record
            ' after it the team report, numbered (K+1-100)/2. E.g. W101 gives 01 and W103 gives
            ' 02. Absent pairs are skipped.
            For K = 101 To 198 Step 2
                CtfTag = "W" & CStr(K).PadLeft(3, "0") : Ktf = Array.IndexOf(Mkey, CtfTag)
                If Ktf > 0 Then
                    ReportData = Mfile(Ktf)
                    S1 = CStr((K + 1 - 100) / 2).PadLeft(2, "0")
                    T1 = Root & "mainrpt" & S1 & ">"
                    Lbx.Items.Add(T1 & Trim(Mid(ReportData, 5, 96)) & Chr(13) & Chr(10))
                    ReportData = Mfile(Ktf + 1)
                    T1 = Root & "teamrpt" & S1 & ">"
                    Lbx.Items.Add(T1 & Trim(Mid(ReportData, 5, 96)) & Chr(13) & Chr(10))
                End If
            Next K

            ' W201 and the record after it give the photo file path and the photo header.
            K = 201 : CtfTag = "W" & CStr(K).PadLeft(3, "0") : Ktf = Array.IndexOf(Mkey, CtfTag)
            If Ktf > 0 Then
                ReportData = Mfile(Ktf)
                T1 = Root & "photofilepath>"
                Lbx.Items.Add(T1 & Trim(Mid(ReportData, 5, 96)) & Chr(13) & Chr(10))
                ReportData = Mfile(Ktf + 1)
                T1 = Root & "photoheader>"
                Lbx.Items.Add(T1 & Trim(Mid(ReportData, 5, 96)) & Chr(13) & Chr(10))
            End If

            ' From W601, index page records are read in unbroken key order until the first gap.
            ' 601-603 and 604-606 are each three records joined into a title, 607-608 give the
            ' logo path, and 609 gives the file path plus the font size at columns 99-100; K skips
            ' past the records already used. Later keys alternate: an even key starts a new
            ' numbered index text, and the following odd key is its link with the same number.
            K = 601 : L = 1 : S1 = "" : T1 = ""
            Do
                CtfTag = "W" & CStr(K).PadLeft(3, "0") : Ktf = Array.IndexOf(Mkey, CtfTag)
                If Ktf > 0 Then
                    ReportData = Mfile(Ktf)
                    Select Case K
                        Case 601
                            Test100 = Trim(Mid(ReportData, 5, 96))
                            ReportData = Mfile(Ktf + 1) : Test100 = Test100 & Trim(Mid(ReportData, 5, 96))
                            ReportData = Mfile(Ktf + 2) : Test100 = Test100 & Trim(Mid(ReportData, 5, 96))
                            ' Line breaks inside a title are written as the marker [CrLf], so each
                            ' output value stays on one line.
                            If InStr(Test100, vbCrLf) > 0 Then Test100 = Test100.Replace(vbCrLf, "[CrLf]")
                            T1 = Root & "indextitle1>"
                            Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))
                            K = K + 2
                        Case 604
                            Test100 = Trim(Mid(ReportData, 5, 96))
                            ReportData = Mfile(Ktf + 1) : Test100 = Test100 & Trim(Mid(ReportData, 5, 96))
                            ReportData = Mfile(Ktf + 2) : Test100 = Test100 & Trim(Mid(ReportData, 5, 96))
                            If InStr(Test100, vbCrLf) > 0 Then Test100 = Test100.Replace(vbCrLf, "[CrLf]")
                            T1 = Root & "indextitle2>"
                            Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))
                            K = K + 2
                        Case 607
                            Test100 = Trim(Mid(ReportData, 5, 96))
                            ReportData = Mfile(Ktf + 1) : Test100 = Test100 & Trim(Mid(ReportData, 5, 96))
                            T1 = Root & "indexlogopath>"
                            Lbx.Items.Add(T1 & Test100 & Chr(13) & Chr(10))
                            K = K + 1
                        Case 609
                            T1 = Root & "indexfilepath>"
                            Lbx.Items.Add(T1 & Trim(Mid(ReportData, 5, 94)) & Chr(13) & Chr(10))
                            T1 = Root & "indexfontsize>"
                            Lbx.Items.Add(T1 & Trim(Mid(ReportData, 99, 2)) & Chr(13) & Chr(10))
                        Case Else
                            If K / 2 = Int(K / 2) Then
                                S1 = CStr(L).PadLeft(2, "0")
                                T1 = Root & "indextext" & S1 & ">"
                                L = L + 1
                            Else
                                T1 = Root & "indexlink" & S1 & ">"
                            End If
                            ' Index texts keep their leading spaces; only trailing spaces are
                            ' trimmed.
                            Lbx.Items.Add(T1 & RTrim(Mid(ReportData, 5, 96)) & Chr(13) & Chr(10))
                    End Select
                    K = K + 1
                Else
                    Exit Do
                End If
            Loop
            Lbx.TopIndex = Lbx.Items.Count - 1
            ' Lab_AllDone is enabled only when every section got this far. This last section sets
            ' FailCause on error, but no section follows it.
            Lab_AllDone.Enabled = True
            Lbx.Refresh() : Me.Refresh()
        Catch ex As Exception
            FailCause = "Web data"
            FailItem = CtfTag & " " & T1
        End Try

    End Sub

    ''' <summary>
    ''' Splits a name field into Name1 and Name2 for the caller to read; the returned trimmed text
    ''' is not used by the calls here. The split flag's character code minus 64 selects the rule. A
    ''' to S (1-19) split after that many characters; @ (0), any code out of range, or one longer
    ''' than the text splits at the last space; ? (-1) puts everything in Name1; and &gt; (-2)
    ''' everything in Name2.
    ''' </summary>
    Private Function BuildName(ByRef TxName As String, ByVal SplitFlag As String) As String
        Dim K, L As Integer
        BuildName = " "
        K = Asc(SplitFlag) - 64
        If K < -2 Or K > 19 Or K > Len(TxName) Then K = 0
        Select Case K
            ' E.g. the text "AB CDE FG" with flag "F" (6) gives Name1 "AB CDE" and Name2 "FG".
            Case Is > 0
                Name1 = Trim(Microsoft.VisualBasic.Left(TxName, K))
                Name2 = Trim(Microsoft.VisualBasic.Right(TxName, Len(TxName) - K))
            Case 0
                ' This fallback covers a blank flag and any code out of range. "AB CD EF" splits
                ' at its last space, position 6, into "AB CD" and "EF"; a single word goes wholly
                ' to Name1.
                L = InStrRev(TxName, " ")
                If L > 0 Then
                    Name1 = Trim(Microsoft.VisualBasic.Left(TxName, L))
                    Name2 = Trim(Microsoft.VisualBasic.Right(TxName, Len(TxName) - L))
                    K = Len(Name1)
                Else
                    Name1 = Trim(TxName)
                    Name2 = ""
                    K = -1
                End If
            Case -1
                Name1 = Trim(TxName) : Name2 = ""
            Case -2
                Name1 = "" : Name2 = Trim(TxName)
        End Select
        Return Trim(TxName)
    End Function

    ''' <summary>
    ''' Copies the selected Lbx lines in list order. Each line already ends in CrLf, so the
    ''' clipboard text has one line per item. The confirmation label shows for two seconds while the
    ''' UI thread sleeps, so the form does not respond meanwhile.
    ''' </summary>
    Private Sub Menu_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Copy.Click
        Dim I As Integer
        Dim TxPQ As String = ""
        For I = 0 To Lbx.Items.Count - 1
            ' Selection is matched by item text, so identical lines are all copied whenever any
            ' one of them is selected.
            If Lbx.SelectedItems.Contains(Lbx.Items.Item(I).ToString) Then
                TxPQ = TxPQ + Lbx.Items.Item(I)
            End If
        Next
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(TxPQ)
        Lab_CopiedToClipboard.Text = ("Line(s) copied to clipboard")
        Lab_CopiedToClipboard.Visible = True
        Lab_CopiedToClipboard.Refresh()
        Threading.Thread.Sleep(2000)
        Lab_CopiedToClipboard.Visible = False
    End Sub

    ''' <summary>
    ''' Final step for both paths. A set FailCause only reports the section and item and writes
    ''' Failed!. Otherwise every non-empty Lbx line is trimmed, stripped of its CrLf, and sorted as
    ''' text. The lines are then joined with CrLf and written to the path in Tbx_SaveFolder.Text,
    ''' replacing any existing file, and Success! is written. Mfile is reused as the sort buffer, so
    ''' the loaded records are gone after this runs.
    ''' </summary>
    Private Sub Btn_SaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SaveClose.Click

        ' sort the listbox entries into Mfile in the same order as the 4-digit key.
        Dim txt As String = ""
        ' The array has one slot more than the item count. Unfilled slots stay Nothing, sort first
        ' and are skipped when joining.
        ReDim Mfile(Me.Lbx.Items.Count)  ' re-dimension the global array to the correct size
        Dim S1 As String = ""

        If FailCause > "" Then
            IO.File.WriteAllText(TempFolder & "/TransMsg.txt", "Failed!")
            If FailItem = "" Then FailItem = "(unknown)"
            MessageBox.Show("Translation of the selected .ctf file to .ctx format has failed in the" _
                                       & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "   " & FailCause & " section." _
                                       & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "The failed item identity is " _
                                       & Chr(13) & Chr(10) & Chr(13) & Chr(10) & FailItem & Chr(13) & Chr(10) _
                                       & Chr(13) & Chr(10) & "Please refer this file to the DRARATIA office" _
                                       & " by email at support@contest-office.example", _
                                       "Oops - DRARATIA v4 contest file interpretation failure ...", _
                                       MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        Try
            Dim J As Integer
            Dim K As Integer
            For J = 0 To Lbx.Items.Count - 1
                S1 = Trim(Lbx.Items(J).ToString).Replace(vbCrLf, "")
                If S1 > "" Then Mfile(J) = S1
            Next
            ' Sorting whole lines groups tags alphabetically, e.g. "<admin_club>" before
            ' "<admin_dates>", so each section's lines sit together whatever order they were added
            ' in.
            Array.Sort(Mfile)
            For K = 0 To UBound(Mfile)
                If Mfile(K) > "" Then txt = txt + Mfile(K) & Chr(13) & Chr(10)
            Next K
        Catch ex As Exception
            IO.File.WriteAllText(TempFolder & "/TransMsg.txt", "Failed!")
            MessageBox.Show("No data to save", _
                            "The file has not been translated successfully", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub
        End Try

        Try
            ' Save the .ctx file contents
            Try
                ' Any existing target is deleted first. A failure to delete is reported
                ' separately, as translated but not saved.
                If My.Computer.FileSystem.FileExists(Tbx_SaveFolder.Text) Then _
                My.Computer.FileSystem.DeleteFile(Tbx_SaveFolder.Text)
            Catch ex2 As Exception
                IO.File.WriteAllText(TempFolder & "/TransMsg.txt", "Failed!")
                MessageBox.Show("Can't overwrite " & Tbx_SaveFolder.Text, _
                                "The file has been translated but not Saved successfully", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
                Exit Sub
            End Try

            IO.File.WriteAllText(Tbx_SaveFolder.Text, txt)
            ' Success! is written only after the .ctx file has been saved.
            IO.File.WriteAllText(TempFolder & "/TransMsg.txt", "Success!")
        Catch ex1 As Exception
            IO.File.WriteAllText(TempFolder & "/TransMsg.txt", "Failed!")
            MessageBox.Show("Not able to file the new copy of -" & Chr(13) & Chr(10) & _
                            Tbx_SaveFolder.Text & Chr(13) & Chr(10) & _
                            "The MS error message is -" & Chr(13) & Chr(10) & ex1.Message, _
                             "File issue ...", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End Try

        ' The closing label shows for two seconds while the UI thread sleeps, and then the form
        ' closes.
        Lab_Closing.Visible = True
        Lab_Closing.Refresh()
        Threading.Thread.Sleep(2000)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Orders 4-character keys. Nothing sorts before any key, and each M key has its three letters
    ''' turned into a number padded to five digits; the results are then compared as strings. E.g.
    ''' MAAB gives M00002, MABA gives 1 + 1×26 = M00027, and MZZZ gives 26 + 25×26 + 25×676 =
    ''' M17576. Any exception makes the pair compare as equal.
    ''' </summary>
    Public Class MainFileKeysSort
        Implements IComparer
        ' this is specifically designed for the M data section which uses a
        ' 3-letter prefix to describe each pilot. This can be a maximum of 17576
        ' and so the 3 letters need to be changed to digits before comparing.

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

            Try
                ' Both Nothing, or Nothing paired with a key, are settled here, so the empty index
                ' 0 of the record arrays sorts first.
                If x = Nothing Or y = Nothing Then
                    If x = Nothing And y <> Nothing Then Return -1
                    If x <> Nothing And y = Nothing Then Return 1
                    If x = Nothing And y = Nothing Then Return 0
                    Return 0
                End If
            Catch ex As Exception

            End Try

            Try
                Dim Mx As String = x
                Dim Mm As String
                If Mx.StartsWith("M") Then  ' this is to modify the 3-letter prefix 
                    ' The last letter counts 1-26 (Asc - 64), while the two before it count from 0
                    ' (Asc - 65), so AAA is 1 and ZZZ is 17576.
                    Dim L0 As Integer = Asc(Mid(Mx, 4, 1)) - 64 + (Asc(Mid(Mx, 3, 1)) - 65) * 26 _
                        + (Asc(Mid(Mx, 2, 1)) - 65) * 676
                    Mx = "M" & CStr(L0).PadLeft(5, "0")
                End If
                Mm = y
                If Mm.StartsWith("M") Then
                    Dim L1 As Integer = Asc(Mid(Mm, 4, 1)) - 64 + (Asc(Mid(Mm, 3, 1)) - 65) * 26 _
                        + (Asc(Mid(Mm, 2, 1)) - 65) * 676
                    Mm = "M" & CStr(L1).PadLeft(5, "0")
                End If
                ' Non-M keys are compared unchanged, and a converted key still begins with "M", so
                ' all M keys stay together between the L and N keys.
                If Mx > Mm Then Return 1
                If Mx < Mm Then Return -1
                Return 0
            Catch ex As Exception
                Return 0
            End Try

        End Function

    End Class

End Class
