' Lets the user pick an OpenAero or Aresti sequence file, reads it whole as text, lists its header
' values and up to 20 figures, checks each figure's letter or super-family code against the target
' sequence type, and on Import copies K-factors and labels into the numbered Txt_KfNN and Lab_FPNN
' controls of Frm_KfactorsAndPenalties. Loading opens the file dialog at once through
' Btn_Browse_Click, which then runs DisplayFormData, DisplayFigureData and ShowFormNotes in that
' order. They share XmlFile, the LtrCnts tallies, FigsMax and the NoFigs, NoInfo and Problems
' flags. Btn_Import reads back the figure list's K and type columns, which ShowFormNotes may have
' relabelled.
Imports System.IO
Public Class Frm_KpImportOpenAeroVisio
    '*
    '*
    '*******************************************************************************************
    '  Revision History :
    '
    ' v5.1 06.11.17 Allow up to 20 figures in OpenAero files
    ' v4.6 04.03.15 Change "SuperFamily" to "SupFam:" (FP display only)
    '      04.08.14 Allow for Free figures in Fk sequences
    '      18.11.13 Allow for 'Free' figure(s) in Fr seqs
    ' v4.1 22.03.10 Add missing SeqFr ("FairPly"), and swap SeqFk & SeqFu order
    ' v4.0 23.10.09 Change some text for Frm_OpenAeroImport
    ' v3.0 19.08.09 Rewrite old Frm_VisioImport to show OpenAero data as well
    ' v2.0 28.05.08 Shortfall in F/U fig "..." does not prevent importing.
    '*******************************************************************************************
    '*
    '*
    Friend PorG As String
    ''' <summary>
    ''' Full path chosen in the file dialog; it is reset to empty before each dialog, so a dialog
    ''' that throws leads to a failed read and the form closes.
    ''' </summary>
    Friend TargetFile As String
    ''' <summary>
    ''' tx and ty hold the power/glider and sequence-type words built at load; ty is reused in
    ''' DisplayFigureData to label letter-coded figures, e.g. 'Free Known figure C', and tz holds
    ''' the last Free Unknown letter allowed.
    ''' </summary>
    Friend tx, ty, tz As String
    ''' <summary>
    ''' Whole text of the chosen file; every tag search in this form works on this string or on a
    ''' figure block cut from it.
    ''' </summary>
    Friend XmlFile As String
    ''' <summary>
    ''' Tallies rebuilt for each file: slot 0 counts unrecognised Free Unknown types, slots 1 to 10
    ''' count letters A to J, 11 the letter-coded total, 12 Free figures, 13 Link figures and 14
    ''' super-families.
    ''' </summary>
    Friend LtrCnts() As Integer
    ''' <summary>
    ''' Highest letter slot that ShowFormNotes checks for duplicates or gaps: 5 (A to E) for Free
    ''' Known, 10 (A to J) for power or 7 (A to G) for glider Free Unknown.
    ''' </summary>
    Friend FigsMax As Integer
    Friend F1 As Integer
    ''' <summary>
    ''' NoFigs is set when the file has no figure tag at all, NoInfo when a figure carries no code
    ''' the sequence type can use, and Problems when a code is unexpected or a letter is missing or
    ''' repeated; all three are reset in DisplayFormData.
    ''' </summary>
    Friend NoFigs, NoInfo, Problems As Boolean
    '
    '---------------------------------------------------------------------------
    Private Sub Frm_OpenAeroImport_Load(ByVal sender As System.Object,
                                        ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set this form's top left corner to match the Frm_KfactorsAndPenalties
        Me.Location = New System.Drawing.Point(Frm_KfactorsAndPenalties.Location.X + 300,
                                               Frm_KfactorsAndPenalties.Location.Y + 35)
        ' Shows at most the first 50 characters of the selected sequence name, trimmed.
        Lab_SeqTitle.Text = Trim(Microsoft.VisualBasic.Left(Frm_KfactorsAndPenalties.ComboSeq.SelectedItem.ToString, 50))
        Lab_SeqStyle.Text = Frm_KfactorsAndPenalties.Lab_SeqStyle.Text
        '
        ' What type of sequence is this ?
        Select Case PorG
            ' PorG is 'P' for power and 'G' for glider; any other value gives the combined
            ' wording.
            Case "P"
                tx = "power "
            Case "G"
                tx = "glider "
            Case Else
                tx = "power/glider "
        End Select
        '
        Select Case SeqType
            ' ty is kept in the field because DisplayFigureData builds each letter-coded label
            ' from it, and Btn_Import then recognises those labels by their starting words.
            Case SeqFk
                ty = "Free Known"
            Case SeqFu
                ty = "Free Unknown"
            Case SeqFr
                ty = "Free"
            Case SeqKn
                ty = "Known"
            Case SeqUn
                ty = "Unknown"
            Case SeqMx
                ty = "Mixed"
        End Select
        ' For a glider Free Unknown target this reads 'Target is a glider Free Unknown sequence:'.
        Lab_SeqPorG.Text = "Target is a " & tx & ty & " sequence:"
        '
        Call SetTheHeaderStripColours(Me)
        ' The OpenAero picture stays hidden until a '.seq' file is chosen.
        Pbx_OpenAero.Visible = False
        OK = False
        ' Opens the file dialog straight away; cancelling it or failing to read the file closes
        ' this form again.
        Call Btn_Browse_Click(sender, e)
    End Sub
    '
    '---------------------------------------------------------------------------
    Private Sub Btn_Browse_Click(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs) Handles Btn_Browse.Click
        Dim X As Integer
        Dim ofd As New OpenFileDialog
        '
        ' Set this form's top left corner to match the Frm_KfactorsAndPenalties
        Me.Location = New System.Drawing.Point(Frm_KfactorsAndPenalties.Location.X + 300,
                                               Frm_KfactorsAndPenalties.Location.Y + 35)
        ' Clear the ListView fields
        If LstV_OpenAeroData.Items.Count > 0 Then
            ' Items are removed from the last index down so each removal does not shift the
            ' indexes still to be visited.
            For X = LstV_OpenAeroData.Items.Count - 1 To 0 Step -1
                LstV_OpenAeroData.Items(X).Remove()
            Next
        End If
        If LstV_OpenAeroFigures.Items.Count > 0 Then
            For X = LstV_OpenAeroFigures.Items.Count - 1 To 0 Step -1
                LstV_OpenAeroFigures.Items(X).Remove()
            Next
        End If
        ' OK is set True again only once a file is picked, and later by a completed Import.
        OK = False
        LstV_Notes.Items.Clear()
        '
        ' Open an OpenAero file
        If Trim(OpenFrom) = "" Then OpenFrom = My.Computer.FileSystem.SpecialDirectories.Desktop
        ' OpenFrom keeps the folder of the last chosen file, falling back to the desktop when
        ' blank, so the dialog reopens where the user last looked.
        TargetFile = ""
        Try
            ofd.InitialDirectory = OpenFrom
            ofd.Filter = "OpenAero/Aresti (*.seq, *.ctx)|*.seq;*.ctx"
            ofd.FileName = ""
            ofd.RestoreDirectory = False
            '
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TargetFile = ofd.FileName
                ' OpenFrom becomes the text up to the last-slash position, that is the folder,
                ' ready to start the next dialog.
                X = LastSlash(ofd.FileName)
                OpenFrom = Microsoft.VisualBasic.Left(ofd.FileName, X)
                OK = True
            Else
                ' Cancelling the dialog closes the form without reading anything.
                Me.Close()   ' Reject this action 
                Exit Sub
            End If
        Catch ex As Exception
            ' An exception here leaves TargetFile empty, so the read below also fails and closes
            ' the form after this message.
            Msg_Text = "Ooops!"
            Msg_Text = Msg_Text & "¦Can't open the file - looks like it's¦already open with some other application ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
        End Try
        '
        '    Open and read the file
        Try
            ' The whole file is read as one string; later steps do not parse it as XML but search
            ' it for tag text.
            XmlFile = System.IO.File.ReadAllText(TargetFile)
        Catch ex As Exception
            Msg_Text = "Ooops ..."
            Msg_Text = Msg_Text & "¦Error ... couldn't open/read:"
            Msg_Text = Msg_Text & "¦ " & Invts & TargetFile
            Msg_Text = Msg_Text & "¦ ¦ Please check the file source and try again!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            Call ShowMessage(Me)
            OK = False  ' this action is abandoned ...!
            Me.Close()
            Exit Sub
        End Try
        '
        '   Display the OpenAero file
        Dim ListItm0 As ListViewItem
        Dim FileName As String
        Dim XX As Integer
        ' LstV_FilePath holds a single row: the old one is dropped and a new one shows the file
        ' name, with the full path as its tooltip.
        If LstV_FilePath.Items.Count > 0 Then LstV_FilePath.Items(0).Remove()
        ListItm0 = LstV_FilePath.Items.Add(" ")
        XX = LastSlash(TargetFile)
        ' FileName is the text after the last slash, e.g. 'seq1.seq' from a full path ending in
        ' that name.
        FileName = Microsoft.VisualBasic.Right(TargetFile, Len(TargetFile) - XX)
        LstV_FilePath.Items(0).Text = FileName
        LstV_FilePath.Items(0).ToolTipText = TargetFile & " "
        ' This test ignores case, so a file ending ".SEQ" also shows the OpenAero picture.
        Select Case LCase(Microsoft.VisualBasic.Right(FileName, 4))
            Case ".seq"
                Pbx_OpenAero.Visible = True
            Case Else
                Pbx_OpenAero.Visible = False
        End Select
        ' These must run in this order: the first resets the flags and sets NoFigs, the second
        ' rebuilds LtrCnts and Problems, and the third reports from both.
        Call DisplayFormData()
        Call DisplayFigureData()
        Call ShowFormNotes()
    End Sub
    '
    '===============================================================================
    Private Sub DisplayFormData()
        ' Place data at top of screen
        NoFigs = False
        ' NoFigs is decided from the raw text alone: without a '<figure>' tag anywhere, the notes
        ' show only the no-data line.
        NoInfo = False
        Problems = False
        ' y is the search position handed to every header lookup in turn.
        Dim y As Integer = 1
        If InStr(1, XmlFile, "<figure>") < 1 Then NoFigs = True
        '
        ' Display everything except the 'F123' value lists ...
        Dim Op, Ed As String    ' Opening / Closing
        Dim ListItm As ListViewItem
        ' Ed is just '</', so each value is taken up to the next closing tag, whichever it is; m
        ' is cleared before each lookup so one value cannot carry into the next row.
        Dim m As String = ""
        Op = "<pilot>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("Pilot")
        ListItm.SubItems.Add(m)
        '
        m = ""
        Op = "<aircraft>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("A/c and reg'n")
        ListItm.SubItems.Add(m)
        '
        m = ""
        Op = "<category>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("Category")
        ListItm.SubItems.Add(m)
        '
        m = ""
        Op = "<location>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("Location")
        ListItm.SubItems.Add(m)
        '
        m = ""
        Op = "<date>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("Date")
        ListItm.SubItems.Add(m)
        '
        m = ""
        Op = "<class>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("Class")
        ListItm.SubItems.Add(m)
        '
        m = ""
        Op = "<program>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("Programme")
        ListItm.SubItems.Add(m)
        '
        m = ""
        Op = "<rules>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("Rules")
        ListItm.SubItems.Add(m)
        '
        m = ""
        Op = "<positioning>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("Positioning")
        ListItm.SubItems.Add(m)
        '
        m = ""
        Op = "<harmony>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("Harmony")
        ListItm.SubItems.Add(m)
        '
        m = ""
        Op = "<notes>"
        Ed = "</"
        Call GetXmlFileInfo(y, XmlFile, Op, Ed, m)
        ListItm = LstV_OpenAeroData.Items.Add("Notes")
        ListItm.SubItems.Add(m)
    End Sub
    '
    '===============================================================================
    Private Sub DisplayFigureData()
        '
        ' Scan figure data and produce a sensible report.
        Dim i As Integer
        Dim X1, F1, F2, F3 As String
        Dim l, x, y As Integer
        Dim XX As Integer = 0
        Dim Op, Ed As String    ' Opening / Closing
        ' tx is cleared here; the labels below use ty, which still holds the sequence type words
        ' from load.
        tx = ""
        X1 = ""
        LstV_Notes.Items.Clear()
        y = 1
        '
        ' Find and retrieve each F123 figure data set
        ' and store the content in string 'X1'.
        ReDim LtrCnts(14) ' Reset Letter Counter array from 'A' to 'N'
        x = 1
        ' Runs twenty passes; a pass adds a row only when the figure lookup does not answer 'Not
        ' found', so the list never holds more than 20 rows.
        Do
            Op = "<figure>"
            Ed = "</figure>"
            GetXmlFileInfo(y, XmlFile, Op, Ed, X1)
            If X1 <> "Not found" Then
                F1 = ""
                F2 = ""
                F3 = ""
                i = i + 1 ' Count all figures off ...
                ' l restarts at 1 for each block, and the three tags are looked for only inside
                ' this figure's text X1.
                l = 1
                '
                ' F1 = Letter, F2 = SuperFamily #, F3 = K-factor
                Op = "<letter>"
                Ed = "</"
                GetXmlFileInfo(l, X1, Op, Ed, F1)
                '
                Op = "<sf>"
                Ed = "</"
                GetXmlFileInfo(l, X1, Op, Ed, F2)
                '
                Op = "<figk>"
                Ed = "</"
                GetXmlFileInfo(l, X1, Op, Ed, F3)
                '
                Dim ListItm As ListViewItem
                ' Column 1 gets the K-factor text and column 2 the type; ShowFormNotes and
                ' Btn_Import read these two columns back by index.
                ListItm = LstV_OpenAeroFigures.Items.Add("Figure " & x)
                ListItm.SubItems.Add(F3)
                '
                If F1 = "Not found" And
                    F2 = "Not found" And F3 = "Not found" Then
                    ListItm.SubItems.Add("Not found")
                Else
                    ' This is only reached when at least one of the three tags was found. If all
                    ' three read "Not found", the type column reads "Not found" instead.
                    Select Case SeqType
                        Case SeqFk
                            FigsMax = 5
                            ' Codes are compared as text, so 'A' to 'E' pass; a missing letter
                            ' reads 'Not found', which sorts past 'E' and is not 'F', so it is
                            ' shown in purple as a problem.
                            If F1 >= "A" And F1 <= "E" Then
                                ListItm.SubItems.Add(ty & " figure " & F1)
                                ListItm.ForeColor = Color.MediumBlue
                                ' Asc gives 65 for 'A', so 'C' (67) lands in slot 3.
                                LtrCnts(Asc(F1) - 64) += 1  ' Letter Count array is numbered 1 to 5, not 0 to 4
                                LtrCnts(11) += 1            ' Letter coded figure count
                            Else
                                If F1 = "F" Then
                                    ListItm.SubItems.Add("Free figure")
                                    ListItm.ForeColor = Color.DarkRed
                                    LtrCnts(12) += 1   ' Free figure count
                                Else
                                    ListItm.SubItems.Add(F1)
                                    ListItm.ForeColor = Color.Purple
                                    Problems = True
                                End If
                            End If
                        Case SeqFu
                            ' Power targets allow letters A to J and gliders A to G; any other
                            ' code except 'L' counts as an unknown type.
                            If PorG = "P" Then
                                tz = "J"
                                FigsMax = 10
                            Else
                                tz = "G"
                                FigsMax = 7
                            End If
                            If F1 >= "A" And F1 <= tz Then
                                ListItm.SubItems.Add(ty & " figure " & F1)
                                ListItm.ForeColor = Color.MediumBlue
                                LtrCnts(Asc(F1) - 64) += 1  ' Letter Count array is numbered from 1, not 0
                                LtrCnts(11) += 1            ' Letter coded figure count
                            Else
                                If F1 = "L" Then
                                    ListItm.SubItems.Add("Link figure")
                                    ListItm.ForeColor = Color.DarkRed
                                    LtrCnts(13) += 1   ' Link count
                                Else
                                    ListItm.SubItems.Add("Figure type?")
                                    ListItm.ForeColor = Color.DarkCyan
                                    LtrCnts(0) += 1    ' Unknown types count (slot 0 is not a letter slot)
                                    Problems = True
                                End If
                            End If
                        Case SeqFr
                            ' A super-family number marks the figure; with none, FigsMax goes to
                            ' 20 and NoInfo is set, which sends the notes to the warning path.
                            FigsMax = 12
                            If F2 > "" And F2 <> "Not found" Then
                                ListItm.SubItems.Add("SuperFamily " & F2)
                                ListItm.ForeColor = Color.DarkRed
                                LtrCnts(14) += 1  ' SuperFamily count
                            Else
                                FigsMax = 20
                                ListItm.SubItems.Add("   --- none ---")
                                ListItm.ForeColor = Color.Black
                                NoInfo = True
                            End If
                        Case Else  ' SeqKn to SeqMx
                            ' Known, Unknown and Mixed files carry no figure codes this form uses,
                            ' so every figure sets NoInfo.
                            FigsMax = 20
                            ListItm.SubItems.Add("   --- none ---")
                            ListItm.ForeColor = Color.Black
                            NoInfo = True
                    End Select
                End If
                ' Val yields 0 for 'Not found' or other non-numeric text, so such figures add
                ' nothing; e.g. K values 24, 'Not found' and 31 total 55.
                XX = XX + Val(F3)
            End If
            x = x + 1
        Loop Until x > 20
        ' The total comes from the figures' own K values, whether or not their codes were
        ' recognised.
        Lab_TotalK.Text = XX
    End Sub
    ''
    ''===============================================================================
    Private Sub ShowFormNotes()
        ' 21 slots suffice: at most 10 letter notes plus the 4 count lines.
        Dim rep(20) As String
        Dim i As Integer
        ' A second pass runs only after the user accepts a relabel, so the notes are rebuilt from
        ' the revised counts.
        Do
            '
            ' Report a summary of missing, duplicate or incorrect letter figures ...
            i = 0
            LstV_Notes.Items.Clear()
            LstV_Notes.BackColor = Color.MintCream
            If NoFigs Then
                rep(i) = "This file contains no usable figure data!"
                i = i + 1
                Problems = True
            Else
                If SeqType = SeqFk Or
                    SeqType = SeqFu Then
                    Dim b As Integer
                    ' Each letter from A up to FigsMax must appear exactly once: a count above 1
                    ' gives a duplicate note and 0 a not-used note, e.g. two 'B' figures in a Free
                    ' Known file.
                    For b = 1 To FigsMax
                        If LtrCnts(b) > 1 Then
                            rep(i) = "Duplicate figure         " & Chr(64 + b)
                            i = i + 1
                            Problems = True
                        ElseIf LtrCnts(b) = 0 Then
                            rep(i) = "Letter not used          " & Chr(64 + b)
                            i = i + 1
                            Problems = True
                        End If
                    Next
                End If
                rep(i) = "Letter coded figures     " & LtrCnts(11)
                i = i + 1
                rep(i) = "Free figures             " & LtrCnts(12)
                i = i + 1
                rep(i) = "Link figures             " & LtrCnts(13)
                i = i + 1
                rep(i) = "SuperFamilies            " & LtrCnts(14)
                i = i + 1
            End If
            Dim FF As Integer
            Dim ListItm As ListViewItem
            For FF = 0 To i - 1
                ' Each report line keeps its label in the first 25 characters and its value at the
                ' end, so the row takes the trimmed first 25 and trimmed last 5 characters, e.g.
                ' 'Free figures' and '2'.
                ListItm = LstV_Notes.Items.Add(Trim(Microsoft.VisualBasic.Left(rep(FF), 25)))
                ListItm.SubItems.Add(Trim(Microsoft.VisualBasic.Right(rep(FF), 5)))
            Next
            ' Unknown sequences set NoInfo for every figure, so for them only Problems decides;
            ' for Known, Mixed and codeless Free files NoInfo alone leads to the warning.
            If (Not Problems And Not NoInfo) Or
                (Not Problems And SeqType = SeqUn) Then
                Lab_Notes.Font = Lab_Regular.Font
                Lab_Notes.ForeColor = Color.Black
                Lab_Notes.Text = "No problems have been detected"
                LstV_Notes.BackColor = Color.MintCream
                Exit Do
            End If
            Lab_Notes.Text = "See below and refer to the figure data  -->"
            Lab_Notes.Font = Lab_Regular.Font
            Lab_Notes.ForeColor = Color.DarkRed
            LstV_Notes.BackColor = Color.LavenderBlush
            ' The form is shown before any message so the flagged rows stay visible; the relabel
            ' offer below appears only with fewer than five note lines, which happens only when no
            ' letter was reported missing or duplicated.
            Me.Show()
            '
            If i < 5 Then
                Dim p As Point = Me.Location  ' Align cursor with button
                ' Moves the pointer to 120 right and 600 down from the form's top left corner.
                Cursor.Position = New Point(p.X + 120, p.Y + 600)
                Msg_Text = "Problems you may need to fix ..."
                Msg_Text = Msg_Text & "¦Some figure identities and/or other info in this OpenAero file have not"
                Msg_Text = Msg_Text & "¦been recognised.¦"
                Msg_Text = Msg_Text & "¦If this is a Free Known sequence the missing figure idents are probably"
                Msg_Text = Msg_Text & "¦the pilot's own Free figures. OpenAero does not label them for you, but"
                Msg_Text = Msg_Text & "¦using the 'Revise' button below will make the necessary changes here.¦"
                Msg_Text = Msg_Text & "¦Alternatively you can Import the K-factors as they are and fix all the"
                Msg_Text = Msg_Text & "¦missing info in the main K-factors form."
                Msg_Type = "I"
                Msg_BtnDlg = "YN"
                Select Case SeqType
                    Case SeqFk
                        Msg_BtnTxt = "Revise 'Not found' to 'Free figure'¦Fix these errors in the K-factors form"
                        ' Yes relabels every 'Not found' type as 'Free figure', recounts slot 12
                        ' from all Free rows, clears Problems and loops to redraw the notes.
                        If ShowMessage(Me) = "Y" Then
                            LtrCnts(12) = 0  ' 'Free figure' letter count.
                            For FF = 0 To LstV_OpenAeroFigures.Items.Count - 1
                                If LstV_OpenAeroFigures.Items(FF).SubItems(2).Text = "Not found" Then
                                    LstV_OpenAeroFigures.Items(FF).SubItems(2).Text = "Free figure"
                                    LstV_OpenAeroFigures.Items(FF).ForeColor = Color.DarkRed
                                    LtrCnts(12) += 1
                                ElseIf LstV_OpenAeroFigures.Items(FF).SubItems(2).Text = "Free figure" Then
                                    LtrCnts(12) += 1
                                End If
                            Next
                            Problems = False
                        Else
                            Exit Do
                        End If
                    Case SeqFu
                        Msg_BtnTxt = "Change 'Not found' to 'Link figure'¦Fix these errors in the K-factors form"
                        Msg_BtnDlg = "YN"
                        ' Yes turns both 'Not found' and 'Figure type?' rows into Link figures and
                        ' recounts slot 13 the same way.
                        If ShowMessage(Me) = "Y" Then
                            LtrCnts(13) = 0  ' 'Link figure' count.
                            For FF = 0 To LstV_OpenAeroFigures.Items.Count - 1
                                If LstV_OpenAeroFigures.Items(FF).SubItems(2).Text = "Not found" Or
                                    LstV_OpenAeroFigures.Items(FF).SubItems(2).Text = "Figure type?" Then
                                    LstV_OpenAeroFigures.Items(FF).SubItems(2).Text = "Link figure"
                                    LstV_OpenAeroFigures.Items(FF).ForeColor = Color.DarkRed
                                    LtrCnts(13) += 1
                                ElseIf LstV_OpenAeroFigures.Items(FF).SubItems(2).Text = "Link figure" Then
                                    LtrCnts(13) += 1
                                End If
                            Next
                            Problems = False
                        Else
                            Exit Do
                        End If
                    ' Other sequence types get an information message with one button, and the
                    ' notes stay as drawn.
                    Case Else
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        ShowMessage(Me)
                        Exit Do
                End Select
            Else
                Exit Do
            End If
        Loop
    End Sub
    '
    '===============================================================================
    Private Sub Pbx_Help_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click
        Call ShowHelpPage(Me.Name.ToString)
    End Sub
    '
    '===============================================================================
    '      Import this set of data from the OpenAero XML file ... 
    '
    Private Sub Btn_Import_Click(sender As Object,
                                 e As EventArgs) Handles Btn_Import.Click
        Dim a As Integer
        ' Local tx, ty and tz hide the fields of the same names, so the load-time wording stays
        ' intact.
        Dim tx, ty, tz As String
        Dim tb As TextBox
        Dim lb As Label
        '
        '  Write latest data into main form 
        Dim CPN As ComboBox = Frm_KfactorsAndPenalties.ComboPilotName
        tz = ""
        ' Free sequences need a pilot chosen in the main form; without one, the form closes and
        ' nothing is written.
        Select Case SeqType
            Case SeqFk, SeqFr, SeqFu
                If Frm_KfactorsAndPenalties.ComboPilotName.SelectedIndex < 0 Then
                    Msg_Text = "Needs a Pilot first ..."
                    Msg_Text = Msg_Text & "¦Please register and select a suitable Pilot"
                    Msg_Text = Msg_Text & "¦in the K's and P's form and try again."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                    Me.Close()  ' Reject this action 
                    Exit Sub
                Else
                    tz = Frm_KfactorsAndPenalties.ComboPilotName.SelectedItem.ToString
                End If
        End Select
        '
        '
        '  First fix all the wanted (and appropriate) data
        a = 1
        ' a walks the figure rows from 1; b1 is the next K-factor slot to fill and only advances
        ' when a row is written, so skipped rows close up the gaps.
        Dim b1 As Integer = 1
        '
        '  First, overwriting everything with what you want ...
        Do While a <= LstV_OpenAeroFigures.Items.Count
            ' Format(b1, "00") builds names such as 'Txt_Kf03', so the panel must hold Txt_Kf01 to
            ' Txt_Kf20 and Lab_FP01 to Lab_FP20.
            tb = Frm_KfactorsAndPenalties.Kf_Panel.Controls("Txt_Kf" & Format(b1, "00"))
            lb = Frm_KfactorsAndPenalties.Kf_Panel.Controls("Lab_FP" & Format(b1, "00"))
            ' When the selected pilot entry contains 'Master K-factors for', Link and Free figures
            ' are passed over entirely.
            tx = LstV_OpenAeroFigures.Items(a - 1).SubItems(2).Text
            '
            ' Figure already given?
            If tz.Contains("Master K-factors for") And
                (tx = "Link figure" Or tx = "Free figure") Then
                ' stop import to the K-factors form
            Else
                ' Placeholder types are blanked so they never become a figure label.
                If tx.Contains("Figure type") Or
                        tx.Contains("- none -") Or
                        tx.Contains("Not found") Then
                    tx = ""
                End If
                ' Rows whose K text is empty, '0' or not numeric are skipped without using a slot;
                ' e.g. rows with K 24, 0 and 31 fill slots 01 and 02 with 24 and 31.
                ty = LstV_OpenAeroFigures.Items(a - 1).SubItems(1).Text
                If ty = "" Or
                     ty = "0" Or
                     Not IsNumeric(ty) Then
                Else
                    tb.Text = LstV_OpenAeroFigures.Items(a - 1).SubItems(1).Text
                    Select Case SeqType
                        Case SeqFk
                            If tx.StartsWith("Free Known") Then
                                ' The label keeps only the last character, the letter: 'Free Known
                                ' figure C' becomes 'F/K fig: C'.
                                tx = "F/K fig: " & Microsoft.VisualBasic.Right(tx, 1)
                                lb.ForeColor = Color.MediumBlue
                            ElseIf tx.StartsWith("Free figure") Then
                                tx = "Free figure"
                                lb.ForeColor = Color.DarkRed
                            End If
                        Case SeqFu
                            If tx.StartsWith("Free Unknown") Then
                                tx = "F/U-Fig: " & Microsoft.VisualBasic.Right(tx, 1)
                                lb.ForeColor = Color.MediumBlue
                            ElseIf tx.StartsWith("Link") Then
                                tx = "Link figure"
                                lb.ForeColor = Color.DarkRed
                            End If
                        Case SeqFr
                            ' Super-family labels are written only when the main form's sequence
                            ' style mentions 'FairPlay'; e.g. 'SuperFamily 3' becomes 'SupFam:
                            ' 3'.
                            If tx.StartsWith("SuperFamily") And
                                Frm_KfactorsAndPenalties.Lab_SeqStyle.Text.Contains("FairPlay") Then
                                tx = "SupFam:  " & Microsoft.VisualBasic.Right(tx, 1)
                                lb.ForeColor = Color.DarkRed
                            Else
                                tx = ""
                            End If
                        Case Else
                            tx = ""
                    End Select
                    ' An empty tx leaves that slot's existing label text as it was.
                    If tx > "" Then lb.Text = tx
                    b1 += 1
                End If
            End If
            a = a + 1
        Loop
        '
        '  Now wipe any figures where real data is missing ...
        Do While b1 <= 20
            ' Slots after the last written one, up to 20, have both K-factor and label cleared, so
            ' values from an earlier sequence are not left behind.
            tb = Frm_KfactorsAndPenalties.Kf_Panel.Controls("Txt_Kf" & Format(b1, "00"))
            tb.Text = ""
            lb = Frm_KfactorsAndPenalties.Kf_Panel.Controls("Lab_FP" & Format(b1, "00"))
            lb.Text = ""
            b1 += 1
        Loop
        ' OK is set True only after all the writes above have finished.
        OK = True
        Me.Close()
    End Sub
    '
    '===============================================================================
    Private Sub Btn_RejectExit_Click(sender As Object,
                                     e As EventArgs) Handles Btn_RejectExit.Click
        ' Reject this data and close the form
        Me.Close()
    End Sub
End Class
