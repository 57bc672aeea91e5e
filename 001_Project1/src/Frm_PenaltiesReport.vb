Imports System.IO
Imports Limilabs.FTP.Client
Imports Project1.Module_Variables
Imports Project1.Module_CtfToCtx
Imports Project1.Module_CtxToHtml
Imports Project1.Module_Subs
Imports Project1.Module_Functions
Imports Project1.Module_Messages
Imports Project1.Module_Html
Imports Project1.Module_ftp

''' <summary>
''' Report form for penalties and zeros. Its Friend fields hold the tables and the print position
''' shared between the table builders and the repeated PrintPage calls.
''' </summary>
Public Class Frm_PenaltiesReport


    ' This Form was spawned from Frm_Management for the User to review - and print,
    ' Penalties and/or Zeros awarded during the Contest.
    ' This Form is an adaption of form "F_Penalties.frm" from V1.4.

    Friend NoPens As String                 ' Message to insert when No Pens were recorded
    ''' <summary>
    ''' Re-dimensioned to (25, n) when the penalties table is built. Column 0 of a row is non-empty
    ''' only on a sequence header row.
    ''' </summary>
    Friend PenTab(16, 1) As String          ' Stores Penalties data to be printed
    Friend PenTots(10) As String            ' Stores the Pens totals for each judging column
    Friend PenTitle As String               ' Form-specific report title
    Friend Sqnce As String                  ' Local storage of each Sequence title
    ''' <summary>
    ''' Re-dimensioned to (19, n) by MakeZeroTab, two columns per figure entry.
    ''' </summary>
    Friend ZeroTab(18, 1) As String         ' Stores HZ data for printing
    Friend Zstore(100) As String            ' temp storage for CTX data prior to moving to Zero table
    Friend SeqsChkd As Integer              ' to determine the Output status of the form
    Friend RestartHere As Integer           ' Controls the Page Break process
    Friend Prow As Integer                  ' a local storage for RowP for printing
    Friend RowP As Integer                  ' pointer to the printed row in the P array
    Friend LastRowUsed As Integer           ' marks the last data row for that Page
    Friend Xp As Integer
    Friend RadNo As Integer                 ' Holds the current setting for which Report was last used
    Friend Zrow As Integer                  ' Row currently being printed
    Friend FormReady As Boolean             ' Set once the form has finished loading
    Friend NoCanDo As Boolean               ' Used if not enough data to run the Report
    Friend Olist As Boolean                 ' Used to detect when Mouse is over the Menu drop-list.
    Friend PenHdrPrtd As Boolean            ' Used to set the Report Title printing
    Private MyFtp As Ftp                    ' Used for FTP access to the server

        ' FORM CONTROLS - Entry, Load, Print and Closing routines
        '======================


    Private Sub Frm_PenaltiesReport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        LocateForm(Me, Xloc, 70, Yloc, 35)          ' Form display position

        NoPens = "No penalties were recorded for this sequence"
        LoadCtxFile()
        GetFtpDataFileInfo("ServerSetup1")

        ' ItemChecked is ignored until Timer_Startup sets FormReady 500 ms later, so checks made
        ' while loading are left alone.
        FormReady = False

        If ContFileYear < 23 Then
            Rad_ZerosOnly.Text = "Hard and Perception Zeros awarded"
        Else
            Rad_ZerosOnly.Text = "Hard Zeros awarded"
        End If

        ' Get all existing sequences and levels to fill-in the Sequence List
        SeqData()

        Lstv_Seq.BeginUpdate()
        For x As Integer = 0 To Lstv_Seq.Items.Count - 1
            ' Removing item 0 each pass empties the list as indices shift. The pass count is fixed
            ' when the loop starts.
            Lstv_Seq.Items(0).Remove()                 ' Ensure the lstView Seq List is empty
        Next
        Dim y As Integer = UBound(SeqDesc, 2)           ' Steps through the number of sequences available then load the ListView accordingly
        For x As Integer = 1 To y
            If SeqDesc(1, x) = "Active" Then
                ' Text is "Seq", the number padded to 3 chars, 3 spaces and the description. The
                ' number is read back from chars 4-6 when the tables are built.
                Dim itm As ListViewItem = Lstv_Seq.Items.Add("Seq" & CStr(x).PadLeft(3, " "c) & "   " & SeqDesc(0, x))
                itm.SubItems.Add(Microsoft.VisualBasic.Left(SeqDesc(2, x), 3))
            End If
        Next
        Lstv_Seq.EndUpdate()
        ' With no active sequence the form shows a message and closes from Load.
        If Lstv_Seq.Items.Count = 0 Then
            Msg_Text = "This form can't be used yet!"
            Msg_Text &= "¦You must have sequences and marks data"
            Msg_Text &= "¦entered before you can run this report."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Me.Close()
        Else
            Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)                ' Unlocks the Report Titles text
            DoFlagSettings()                ' Set Highlighter, Logo and any other flags for the form
            OutputOn_SaveOff(Nothing, Btn_Output)                 ' Set the Save/Output buttons
            SeqsChkd = 1
            Timer_OutputBtn.Interval = 50
            Timer_DropList.Interval = 250
            Timer_Startup.Interval = 500                        ' Allows short time delay when the form is loaded
            Timer_Startup.Start()

        End If
    End Sub

    Private Sub DoFlagSettings()

        GetxFlags()
        Dim [char] As String = Mid(Flags, 37, 1)
        ' A Flags char 37 outside "1" to "3" is reset to "1" and saved at once.
        If [char] < "1" OrElse [char] > "3" Then
            Mid(Flags, 37, 1) = "1"
            PutxFlags()
            SaveCtxFile()
        End If
        ' Only "2" selects the Penalties button. "1" and "3" both show Zeros, but "1" still
        ' produces both tables on output.
        RadNo = CInt(Val(Mid(Flags, 37, 1)))                        ' Get the Report type being requested
        Select Case RadNo                                           ' Set the appropriate radio button
            Case 2
                Rad_PensOnly.Checked = True
            Case Else
                Rad_ZerosOnly.Checked = True
        End Select

        ' Flags char 71 "Y" turns the print highlighter on.
        If Mid(Flags, 71, 1) = "Y" Then                        ' Add the Highlighter flag setting to the drop-down Menu
            Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            Toolstrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If
        SetTheHeaderStripColours(Me)
    End Sub

    Private Sub Timer_Startup_Tick() Handles Timer_Startup.Tick

        Timer_Startup.Stop()            ' Kill the Start-up Timer
        FormReady = True                ' Form is ready for living

    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview"
                Output_Preview_Click(sender, e)
            Case "Print"
                Output_Print_Click(sender, e)
            Case "Dialog"
                Output_Print_Click("dialog", e)
            Case "Help!"
                ShowHelpPage(Me.Name.ToString)
        End Select
    End Sub

    ''' <summary>
    ''' With one-click activation a click selects a row. This turns the selection into a check
    ''' toggle and clears the selection. Gray rows are never checked this way.
    ''' </summary>
    Private Sub Lstv_Seq_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Lstv_Seq.SelectedIndexChanged

        For x As Integer = 0 To Lstv_Seq.Items.Count - 1
            If Lstv_Seq.Items(x).Selected = True Then
                Lstv_Seq.Items(x).Selected = False                              ' "unselects" the line selected by mistake
                If Lstv_Seq.Items(x).Checked = True Then
                    Lstv_Seq.Items(x).Checked = False
                Else
                    If Not Lstv_Seq.Items(x).ForeColor = Color.Gray Then
                        Lstv_Seq.Items(x).Checked = True
                    End If
                End If
            End If
        Next
        ' The Output state is recounted 50 ms later, after the check events have settled.
        Timer_OutputBtn.Start()
    End Sub


    Private Sub Lstv_Seq_CheckedChanged(sender As Object, e As System.EventArgs) Handles Lstv_Seq.ItemChecked

        If FormReady Then
            For x As Integer = 0 To Lstv_Seq.Items.Count - 1
                If Lstv_Seq.Items(x).Checked = True Then                            ' Handles and fixes lines checked by mistake
                    If Lstv_Seq.Items(x).ForeColor = Color.Gray Then                ' If a Seq is Gray it's untested
                        Lstv_Seq.Items(x).Checked = False
                    End If
                End If
            Next
            Timer_OutputBtn.Start()
        End If
    End Sub

    Private Sub OutputStatus(sender As Object, e As System.EventArgs) Handles Lstv_Seq.Click

        Timer_OutputBtn.Start()
    End Sub

    Private Sub Timer_OutputBtn_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_OutputBtn.Tick

        ' This routine looks at what Print options are checked in the ListView and disables the 
        ' Print/Preview choices if there are no options checked.
        Timer_OutputBtn.Stop()
        SeqsChkd = 0
        For x As Integer = 0 To Lstv_Seq.Items.Count - 1
            If Lstv_Seq.Items(x).Checked = True Then SeqsChkd += 1
        Next
        ' Only Btn_Output, Menu_Preview and Menu_Print are switched. The output handlers check the
        ' checked count themselves.
        Select Case SeqsChkd                                    ' Enable/Disable the Print/Preview choices
            Case 0                                              ' as there are no Sequences checked.
                Btn_Output.Enabled = False
                Menu_Preview.Enabled = False
                Menu_Print.Enabled = False
            Case Else
                Btn_Output.Enabled = True
                Menu_Preview.Enabled = True
                Menu_Print.Enabled = True
        End Select
    End Sub

    Private Sub ShowOutputList(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Btn_Output.MouseMove

        ' The MouseLeave handler is added each time the list is shown and removed when it hides,
        ' so only one is attached at a time.
        If Not OutputList.Visible Then                          ' Shows the Output Options drop-down List
            OutputList.Show(Btn_Output, 0, 0)
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList  ' unsure why this can't be pre set on the Menu Strip
        End If
        Timer_DropList.Start()
    End Sub

    Private Sub HideOutputList(sender As System.Object, e As EventArgs)

        ' Olist is refreshed by CheckMousePos on each drop-list timer tick.
        If Olist = True Then Exit Sub  ' While the mouse is still over the list - take no action
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
    End Sub

    ''' <summary>
    ''' Polls every 250 ms while the list is open. It hides the list once the mouse is no longer
    ''' over it.
    ''' </summary>
    Private Sub Timer_DropList_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_DropList.Tick

        CheckMousePos()
        If OutputList.Visible And Olist Then
            Exit Sub  ' Checks for Mouse pointer hovering over the list while it is visible - allows use of menu list
        End If
        Timer_DropList.Stop()                                   ' If the Menu list is not visible stop the timer
        HideOutputList(sender, e)                               ' and kill the list
    End Sub

    Private Sub CheckMousePos()

        If OutputList.Visible Then
            If OutputList.Bounds.Contains(MousePosition) Then       ' If Mouse is still over the Drop-list
                Olist = True                                        ' Mouse is still over the list area
            Else
                Olist = False                                       ' Mouse is not over list any more
            End If
        End If
    End Sub


    ' FORM PROCESS ROUTINES
    '======================


    Private Sub ReportContent(sender As System.Object, e As System.EventArgs) Handles Rad_ZerosOnly.Click, Rad_PensOnly.Click

        ' This procedure places the Report type flag into the ctx. file:
        ' Mid(Flags, 37, 1) = "2" - Show the Penalties awarded in each sequence.
        '                     "3" - Show the HZ's, and PZ's if FPS is used.

        GetxFlags()
        ' If neither button is checked, code stays 0, and DoFlagSettings later replaces it with
        ' "1".
        Dim code As Integer
        If Rad_PensOnly.Checked = True Then
            code = 2
        ElseIf Rad_ZerosOnly.Checked = True Then
            code = 3
        End If
        Mid(Flags, 37, 1) = CStr(code)
        PutxFlags()
        SaveCtxFile()
    End Sub

    Private Sub Btn_Help_Click(sender As System.Object, e As System.EventArgs) Handles HelpSystemToolStripMenuItem.Click, Menu_Info.Click

        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles ToolStripLogo.Click, Menu_Logo.Click

        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserOptionsToolStripMenuItem.Click, Menu_Defaults.Click

        Frm_UserSettings.ShowDialog()
        DoFlagSettings()            ' Update any changed settings
    End Sub

    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles Toolstrip_Highlight.Click, Menu_Highlight.Click

        Highlighter_Setting()
        DoFlagSettings()            ' Update any changed settings 
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPageSizeAndMargins.Click, Menu_Margins.Click

        Frm_MainForm.PageSetUpForPrinting(e, New EventArgs)
    End Sub

    Private Sub Backup_ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Backup_ToolStripMenuItem.Click, Menu_Backup.Click

        MakeCtxBackup()
    End Sub

    Private Sub Btn_CheckAll_Click(sender As Object, e As EventArgs) Handles Btn_CheckAll.Click

        For x As Integer = 0 To Lstv_Seq.Items.Count - 1
            If Not Lstv_Seq.Items(x).ForeColor = Color.Gray Then Lstv_Seq.Items(x).Checked = True
        Next
        OutputOn_SaveOff(Nothing, Btn_Output)                 ' Set the Save/Output buttons
    End Sub

    Private Sub Btn_UnCheckAll_Click(sender As Object, e As EventArgs) Handles Btn_UnCheckAll.Click

        For x As Integer = 0 To Lstv_Seq.Items.Count - 1
            Lstv_Seq.Items(x).Checked = False
        Next
        SaveOn_OutputOff(Nothing, Btn_Output)                ' Set the Save/Output buttons
    End Sub

    Private Sub MakePenaltiesTable()

        ' This routine collects the penalties data for each Sequence checked for Output.
        ' The data rows are entered into the PenTab array, one block per Sequence.

        If PilotCount = 0 Then                                  ' Abort this report if there are no Pilots
            Msg_Text = "Hey!"
            Msg_Text &= "¦There are no Pilots yet so this Report can't be run!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            OK = False
            Exit Sub
        End If

        ' Grows by 100 columns when RowP comes within 2 of the upper bound.
        ReDim PenTab(25, 100)                                               ' Start with an initial size, enlarges on read-in
        Dim ColonCounter As Integer = 0
        RowP = 0
        SeqData()
        For x As Integer = 0 To Lstv_Seq.Items.Count - 1
            If Lstv_Seq.Items(x).Checked Then
                RowP += 1                                                   ' Increase the array size if needed
                If RowP + 2 > UBound(PenTab, 2) Then ReDim Preserve PenTab(25, RowP + 100)
                Sqnce = Microsoft.VisualBasic.Left(Lstv_Seq.Items(x).Text, 6)
                ' Left 6 of "Seq 12   ..." is "Seq 12" and its last two chars give 12. Like the
                ' zeros search, this reads at most two digits.
                Dim seq As Integer = Val(Microsoft.VisualBasic.Right(Sqnce, 2))
                GetPenaltyData(seq, RowP)
            End If
        Next
        ' Keeps columns 0 to RowP, so RowP must mark the last filled row when the loop ends.
        ReDim Preserve PenTab(25, RowP)                                         ' Trim the array size
    End Sub

    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) Handles Menu_TitleEdit.Click

        Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)             ' Lock/unlock the Titles text
    End Sub

    ''' <summary>
    ''' Reorders rows R_First to R_Last of one sequence block by fly order, then optionally by Srt
    ''' (1 name, 2 text after the first space, 3 figure, 4 none).
    ''' </summary>
    Private Sub SortPenalties(R_First As Integer, R_Last As Integer, Srt As Integer, Sqn As Integer)

        ' This procedure sorts the penalties table by Flight order and then Fig order for that pilot
        ' It retrieves the sequence Flight order string, then strips each ascending pilot's Flight order
        ' position from the string.

        Dim Start As String
        Dim ColonCounter As Integer
        Dim SqCtr As Integer
        Dim c As Integer
        Dim SeqFO As Integer            ' Holds the Sequence total figure count

        GetxSeqFO(SeqFO, Sqn)           ' Get the figure count

            ' 1. Move the array rows for this Sequence data to a temporary array for sorting.

        ReDim TxStore3(16, R_Last - R_First + 1)                   ' store the .P data in a temp array
        For I As Integer = 1 To 16
            For d As Integer = 1 To UBound(TxStore3, 2)
                TxStore3(I, d) = PenTab(I, R_First + d - 1)
                PenTab(I, R_First + d - 1) = ""
            Next
        Next

            ' 2. Sort the data directly into the available blank lines at the top of the Sequence data

        ColonCounter = 1
        SqCtr = 0                                       ' Count of imported lines into the Seq block
        ' Count the number of pilots
        Dim c1 As Integer = 0
        ' c1 counts FoSqn entries above 700. The F/O shown is the FoSqn index less c1.
        For l As Integer = 1 To UBound(FoSqn, 1)
            Dim num As Double = Val(FoSqn(l))
            Select Case num
                Case Is > 700                           ' Is a Pilot block
                    c1 += 1
                Case Is < 500

            End Select
        Next

            ' 3. Start with Pilot 1 and re-order all lines

        If UBound(FoSqn, 1) > 0 Then
            ' Each FoSqn entry up to SeqFO takes only the first row that matches it.
            Do                                          ' This process orders each pilot's data by FO then figure No
                For d As Integer = 1 To UBound(TxStore3, 2)
                    If Val(TxStore3(1, d)) = CDbl(FoSqn(ColonCounter)) And FoSqn(ColonCounter) > "" Then
                        For l As Integer = 1 To 16
                            PenTab(l, R_First + SqCtr) = TxStore3(l, d)
                            TxStore3(l, d) = ""                         ' Erase the orginal info
                        Next
                        ' Example: index 9 with c1 = 2 gives the prefix "FO:  7".
                        PenTab(1, R_First + SqCtr) = "FO:" & CStr(ColonCounter - c1).PadLeft(3) & PenTab(1, R_First + SqCtr)
                        SqCtr += 1                              ' Count the number of imported lines
                        Exit For
                    End If
                Next
                ColonCounter += 1
            Loop Until ColonCounter > SeqFO
        End If

        ' Catch any leftovers
        For d As Integer = 1 To UBound(TxStore3, 2)
            If TxStore3(1, d) > "" Then
                For c = 1 To 16
                    PenTab(c, R_First + SqCtr) = TxStore3(c, d)
                    TxStore3(c, d) = ""
                Next
                SqCtr += 1                              ' Count the number of imported lines
            End If
        Next

        If Srt = 4 Then Exit Sub ' Sort only to be done if required.

            ' 4. Sort any remaining lines to either Pilot name, Pilot Reg No or figure No.

        Do                                      ' Do - bubble sort for each pilot
            ' OK is the shared flag, used here as "no swap made". It is left True when this
            ' returns.
            OK = True
            For l As Integer = R_First To R_Last - 1

                Dim sTemp1 = ""                 ' String which has the alpha/figure reorganised
                Dim sTemp2 = ""                 ' ditto
                Dim counter As Integer          ' For filling the sort strings
                ' Sort type codes: 1. Alphabetically by Pilot
                ' 2. By Pilot Reg number
                ' 3. By Figure n'o
                ' 4. No sort

                Select Case Srt

                    Case 1                                      ' Alphabetically by Pilot Name
                        counter = InStr(Trim(PenTab(2, l)), " ", CompareMethod.Text)
                        If counter = 0 Then
                            sTemp1 = PenTab(2, l)
                        Else
                            sTemp1 = Microsoft.VisualBasic.Left(PenTab(2, l), counter - 1)
                        End If

                        counter = InStr(Trim(PenTab(2, l + 1)), " ", CompareMethod.Text)
                        If counter = 0 Then
                            sTemp2 = PenTab(2, l + 1)
                        Else
                            sTemp2 = Microsoft.VisualBasic.Left(PenTab(2, l + 1), counter - 1)
                        End If

                    Case 2                                  ' Sort by Pilot Reg no.
                        counter = InStr(Trim(PenTab(2, l)), " ", CompareMethod.Text)
                        If counter = 0 Then                 ' No surname so find first space
                            sTemp1 = PenTab(2, l)
                        Else
                            sTemp1 = Microsoft.VisualBasic.Right(PenTab(2, l), Len(PenTab(2, l)) - counter)
                        End If

                        counter = InStr(Trim(PenTab(2, l + 1)), " ", CompareMethod.Text)
                        If counter = 0 Then                 ' No surname so find first space
                            sTemp2 = PenTab(2, l + 1)
                        Else
                            sTemp2 = Microsoft.VisualBasic.Right(PenTab(2, l + 1), Len(PenTab(2, l + 1)) - counter)
                        End If

                    Case 3                                  ' Sort into figure n'o order
                        ' The 6 chars skipped are "FO:" and the 3-char F/O added above.
                        If Len(PenTab(1, l)) > 6 Then        ' Allow for lists into 100's
                            sTemp1 = Microsoft.VisualBasic.Right(PenTab(1, l), Len(PenTab(1, l)) - 6)
                        Else
                            sTemp1 = PenTab(1, l)
                        End If

                        If Len(PenTab(1, l + 1)) > 6 Then        ' Allow for lists into 100's
                            sTemp2 = Microsoft.VisualBasic.Right(PenTab(1, l + 1), Len(PenTab(1, l + 1)) - 6)
                        Else
                            sTemp2 = PenTab(1, l + 1)
                        End If

                End Select

                If sTemp1 > sTemp2 Then
                    For c = 1 To 16
                        Start = PenTab(c, l)
                        PenTab(c, l) = PenTab(c, l + 1)           ' swap data
                        PenTab(c, l + 1) = Start
                        OK = False
                    Next c
                End If
            Next
        Loop Until OK
    End Sub

    Private Sub MakeZeroArray()

        ' 1. Searches thru the selected Sequences for PZ's and HZ's awarded IF there are pilots flying

        Dim Line As String
        Dim SeqNo As Integer

            ' Determine if and where desired pilots are mentioned in the Figure line

        Dim FigNoLn(100) As String                                              ' start with 100 Print lines
        Dim Chr As String
        Dim PrintIt As String
        Dim FigNo As String
        Dim There As Integer
        Dim FcNo As String
        Dim FigNoCt As Integer
        Dim DB_SeN As String
        Dim FigOrd As String
        Dim DB_Fig_Search As String
        Dim DB_Pilot_Ctr As Integer
        Dim CtxLinePtr As Integer
        Dim CtxLinePtr1 As Integer
        Dim SearchL As String
        Dim Y As Integer

        OK = True

        GetxPilotCount()
        If PilotCount = 0 Then
            OK = False
            Exit Sub
        End If

        Y = 0
        Do                                                                              ' for each sequence selected
            If Lstv_Seq.Items(Y).Checked Then
                DB_SeN = Lstv_Seq.Items(Y).Text
                ' List text is "Seq" plus the number padded to 3 chars, so chars 5-6 hold its last
                ' two digits: "Seq  7" gives " 7" and "Seq 12" gives "12". This holds for sequence
                ' numbers up to 99.
                SeqNo = Val(Trim(Mid(DB_SeN, 5, 2)))
                ' Stop Zeros from being reported from fixed test sequences
                PrintIt = GetX("seq" & CStr(SeqNo).PadLeft(2, "0"c) & "_active")
                ' An empty active value ends the scan of every remaining list entry, not just this
                ' one.
                If PrintIt = "" Then                                                    ' seq not yet entered
                    Exit Do
                Else
                    If PrintIt = "A" Then                                               ' only search active sequences
                        For FltOrd As Integer = 1 To PilotCount                         ' retrieving data for THIS Pilot
                            FigOrd = GetX("pilot" & Format(FltOrd, "000") & "_active")

                            DB_Fig_Search = GetX("seq" & CStr(SeqNo).PadLeft(2, "0"c) & "_flyorder")
                            Chr = "Y"
                            If DB_Fig_Search > "" Then          ' No need to search if the Sequence field is empty
                                DB_Pilot_Ctr = Len(DB_Fig_Search)

                                ' The fly order string holds 3 chars per pilot: a status digit,
                                ' then a 2-digit pilot number. A pilot whose status digit is above
                                ' 4 gets Chr = "N", and that pilot's marks are not searched.
                                For z As Integer = 1 To DB_Pilot_Ctr Step 3                         ' Do once for each pilot
                                    If Val(Mid(DB_Fig_Search, z + 1, 2)) = FltOrd Then
                                        If Val(Mid(DB_Fig_Search, z, 1)) > 4 Then Chr = "N"
                                    End If
                                Next
                            End If

                            If Not FigOrd = "N" And Chr = "Y" Then      ' Search for marks for active pilots only

                                ' The key is "<marks_", a 2-digit sequence, "p" and a 3-digit
                                ' pilot, e.g. sequence 3 pilot 12 gives "<marks_03p012". The
                                ' sequence therefore sits at chars 8-9 and the pilot at chars
                                ' 11-13, the positions MakeZeroTab reads back.
                                SearchL = "<marks_" & CStr(SeqNo).PadLeft(2, "0"c) & "p" & CStr(FltOrd).PadLeft(3, "0"c)    ' Is the Pilot mentioned in the fig line?
                                CtxLinePtr = InStr(DraratiaCtx, SearchL, vbBinaryCompare)

                                If CtxLinePtr > 0 Then                                      ' Search for all PZ's and HZ's 
                                    ' Reading moves on one line per pass from the first match. It
                                    ' stops only when no later occurrence of SearchL is left in
                                    ' DraratiaCtx.
                                    Do
                                        Dim ScanE As Integer = InStr(CtxLinePtr, DraratiaCtx, vbCrLf, vbBinaryCompare)
                                        Line = Mid(DraratiaCtx, CtxLinePtr, ScanE - CtxLinePtr)     ' Give it a Mark-block
                                        ' Read the Fig marks line, 2 characters per figure from position 18
                                        For x1 As Integer = 1 To 20
                                            ' Figure marks start at char 18, two chars per figure:
                                            ' figure 1 at 18-19, figure 5 at 26-27, figure 20 at
                                            ' 56-57. Two spaces end the figures of a line.
                                            FigNo = Mid(Line, 18 + ((x1 - 1) * 2), 2)
                                            If FigNo = "  " Then Exit For
                                            If FigNo = "HZ" OrElse FigNo = "PZ" Then
                                                ' This line holds a Hard or Perception Zero
                                                FcNo = SearchL
                                                ' The key is the sequence-and-pilot prefix, not a
                                                ' figure, so each pair is recorded once however many
                                                ' zeros its lines hold. The second pass below copies
                                                ' all of that pair's lines.
                                                There = Array.IndexOf(FigNoLn, FcNo)

                                                If There < 0 Then                                   ' If the line is not recorded yet, put it in
                                                    FigNoCt += 1
                                                    If FigNoCt > UBound(FigNoLn, 1) Then
                                                        ReDim Preserve FigNoLn(FigNoCt + 50)    ' Acquire the next 50 strings of table
                                                    End If
                                                    FigNoLn(FigNoCt) = FcNo
                                                    CtxLinePtr = ScanE + 2
                                                    Exit For        ' from FigNo = Mid
                                                End If
                                            End If
                                        Next
                                        CtxLinePtr = ScanE + 2                  ' That's the Mark line OK - onto the next one!
                                    Loop Until InStr(CtxLinePtr, DraratiaCtx, SearchL, vbBinaryCompare) = 0
                                End If
                            End If
                        Next
                    End If
                End If
            End If
            Y += 1
        Loop While Y < Lstv_Seq.Items.Count
        ReDim Preserve FigNoLn(FigNoCt)          ' Just enough for the job
        CtxLinePtr1 = 1
        FigNoCt = 0
        ReDim Zstore(100)
        ' "FigNoLn" should contain just the marks lines linked with the pilots checked 
        ' Now read in the data for each of these lines
        For v As Integer = 1 To UBound(FigNoLn, 1)
            ' Each search starts where the previous key's lines ended. A key is found only if its
            ' lines lie further on in DraratiaCtx than those of the key before it.
            CtxLinePtr = InStr(CtxLinePtr1, DraratiaCtx, FigNoLn(v), vbBinaryCompare)
            If CtxLinePtr > 0 Then
                Do
                    CtxLinePtr1 = InStr(CtxLinePtr, DraratiaCtx, vbCrLf, vbBinaryCompare)
                    If CtxLinePtr1 > 0 Then
                        FigNoCt += 1
                        If FigNoCt > UBound(Zstore, 1) Then ReDim Preserve Zstore(FigNoCt + 50)
                        Zstore(FigNoCt) = Mid(DraratiaCtx, CtxLinePtr, CtxLinePtr1 - CtxLinePtr)
                        CtxLinePtr = CtxLinePtr1 + 2
                    End If
                Loop Until InStr(CtxLinePtr1, DraratiaCtx, FigNoLn(v), vbBinaryCompare) = 0
            End If
        Next
        ReDim FigNoLn(0)
        ' Array.Sort puts the empty (Nothing) slots first and the marks lines after them in
        ' ascending order. The Reverse, the trim to FigNoCt and the second Reverse then leave slot
        ' 0 empty and the lines ascending in slots 1 to FigNoCt. Example: 3 lines in a 101-slot
        ' array sort to 98 empty slots then a, b, c; reversed they become c, b, a and the empty
        ' slots; trimmed to 4 slots they are c, b, a, empty; reversed again they are empty, a, b,
        ' c.
        Array.Sort(Zstore)
        Array.Reverse(Zstore)
        ReDim Preserve Zstore(FigNoCt)          ' Just enough for the job
        Array.Reverse(Zstore)
        MakeZeroTab()
    End Sub


    ''' <summary>
    ''' Needs Zstore as left by MakeZeroArray: 1-based, slot 0 empty, and sorted so each sequence
    ''' and pilot's lines sit together. Each figure entry takes two columns. Column y holds the raw
    ''' marks and headings. Column y + 1 holds the resolved marks, the result note and the final
    ''' mark. y advances by 2 per entry.
    ''' </summary>
    Private Sub MakeZeroTab()

        ' This routine takes the sorted Zstore(x) lines to create the ZeroTab(19, x) array.
        ' Each figure entry uses two columns of the array:
        ' Row 0 holds the Sequence, row 1 the Sequence name and title, row 2 the Pilot,
        ' row 3 the Fig No. and the aircraft, rows 4 to 18 the Judges marks,
        ' row 18 (second column) the result note and row 19 (second column) the final mark.

        ReDim ZeroTab(19, 10)
        ' A bound of 0 means only the empty slot 0 is left, so no zero was found. NoCanDo is set
        ' rather than OK. Output still starts, and the print handler stops when it reaches the
        ' zeros section.
        If UBound(Zstore, 1) = 0 Then
            Msg_Text = "Not enough info available ...¦"
            Msg_Text &= "¦Selecting a wider range of sequences should provide enough"
            Msg_Text &= "¦info for this process to complete successfully."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            NoCanDo = True
            Exit Sub
        End If

        ' Read the data as stored in the CTX file 

        Dim Sqn As String
        Dim Line As String
        Dim Pilot As String
        Dim title As String
        Dim Des As String
        Dim CtxData As String           ' temp storage for data from CTX file
        Dim D1 As String                ' Modified CTX data
        Dim JdgNo As String             ' Judge number of the marks line
        Dim Boxrdng As String           ' Judge column of the marks line
        Dim DB_Fig As String
        Dim DB_Fig_Search As String
        Dim FinalPen As String
        Dim PilTemp As String
        Dim FType As String
        Dim PenItem() As String
        Dim y As Integer                ' Figure order column
        Dim p As Integer
        Dim pos As Integer
        Dim y1 As Integer               ' col no
        Dim zOfs As Integer             ' Column offset of the current figure entry
        Dim figCount As Integer         ' Number of figures with zeros for this pilot
        Dim markCount As Integer        ' Number of judge marks in a figure
        Dim FPS As String
        Dim pilotNoE As Integer
        Dim pilotCount As Integer
        Dim penCount As Integer
        Dim pensValue As Single
        Dim ReportThis As Boolean
        Dim HZ As Integer
        Dim PZ As Integer
        Dim AV As Boolean
        Dim pensSum As Single
        Dim FinalPens As Single

        SequenceNumber = 0
        y = 1
        pilotNoE = 1
        FPS = ""
        Dim seqHasPZ As Boolean = False
        Do

                    ' 1. Find the next Sequence to be reported for....
            CtxData = Mid(Zstore(pilotNoE), 8, 2)       ' Get the next Sequence number from the next data line
            ' A change of sequence number runs the results calculation once for that sequence,
            ' except when FPS is "3". The Tab4Dat search further down comes after this call.
            If Not Val(CtxData) = SequenceNumber Then
                FPS = GetX("seq" & CtxData & "_fps")
                If FPS <> "3" Then
                    WebSheets = False
                    JdgAnalysis = False
                    RepeatCalc = False
                    Calc_FpKer = False                                      ' Else an earlier criteria abort skips the calculation unasked
                    CJAseq = 0
                    ReportType = "Print"
                    SleepTime = 0
                    ReportSeqs = CtxData                                   ' Update the sequence No
                    Xcalc = Me.Left + 100
                    Ycalc = Me.Top + 420
                    Frm_ResultsCalculate.ShowDialog()                       ' Send data to be Calculated/sorted
                    ' Leaving here keeps ZeroTab only partly filled. The callers test OK and
                    ' Calc_Abort before any output.
                    If OK = False Or Calc_Abort Then Exit Sub               ' if the User aborts the calculation
                End If
            End If

            SequenceNumber = CInt(Val(CtxData))
            ZeroTab(0, y + 1) = CtxData
            Sqn = GetX("seq" & CStr(SequenceNumber).PadLeft(2, "0"c) & "_judges")    ' data format = "01,02,03,04,05,06,07,08,09,10,11,12,13,14,15"
            p = pilotNoE
            pilotCount = 0
            figCount = 0

            ' Zstore line layout: sequence at chars 8-9, pilot at 11-13, judge at 15-16, figure
            ' marks from 18.
            Pilot = Mid(Zstore(p), 11, 3)           ' The Pilot No is in the first line
            Dim pacreg As String = GetX("pilot" & Pilot & "_acreg")
            Dim pactype As String = GetX("pilot" & Pilot & "_actype")
            title = pacreg & "  " & pactype
            ' Collect the marks lines of this pilot in this sequence
            ReDim PenItem(20)
            ' Gathers the consecutive lines with this sequence and pilot, which relies on the
            ' sorted Zstore. PenItem is sized for 20 lines per block before being trimmed to the
            ' count.
            Do
                PenItem(pilotCount + 1) = Zstore(pilotNoE + pilotCount)
                pilotCount += 1
                If pilotNoE + pilotCount > UBound(Zstore, 1) Then Exit Do
            Loop Until Mid(Zstore(pilotNoE + pilotCount), 8, 2) <> CtxData Or Mid(Zstore(pilotNoE + pilotCount), 11, 3) <> Pilot
            ReDim Preserve PenItem(pilotCount)

            If UBound(ZeroTab, 2) < y + pilotCount Then
                ReDim Preserve ZeroTab(19, UBound(ZeroTab, 2) + 10)
            End If

            ' Collect the marks of each figure in which a HZ or PZ was given
            zOfs = -2
            For Z As Integer = 1 To 20
                For d As Integer = 1 To pilotCount
                    Line = Mid(PenItem(d), 18 + ((Z - 1) * 2), 2)
                    If Line <> "HZ" AndAlso Line <> "PZ" Then Continue For
                    zOfs += 2
                    If y + zOfs + 2 > UBound(ZeroTab, 2) Then
                        ReDim Preserve ZeroTab(19, UBound(ZeroTab, 2) + 10)
                    End If
                    figCount += 1
                    ZeroTab(3, y + zOfs) = "Fig: " & CStr(Z)
                    For j As Integer = 1 To pilotCount                      ' Reads thru the judge lines in the copied block
                        ' Each entry of the judges string takes 4 chars, so the entry found at pos
                        ' is column 1 + (pos - 1) / 4: pos 1 gives column 1, pos 9 gives column 3.
                        ' The Chief Judge line "50" and entries flagged "NC" go to column 15. An
                        ' entry flagged "N" but not "NC" ends the judge loop for this figure.
                        JdgNo = Trim(Mid(PenItem(j), 15, 2))
                        If JdgNo = "50" Then                                ' The Chief Judge line
                            Boxrdng = "15"
                        Else
                            pos = InStr(Sqn, JdgNo, vbBinaryCompare)
                            If Mid(Sqn, pos + 2, 2) = "NC" Then
                                Boxrdng = "15"
                            Else
                                If Mid(Sqn, pos + 2, 1) = "N" Then Exit For
                                Boxrdng = CStr(1 + ((pos - 1) / 4))         ' Assign the judge column
                            End If
                        End If

                        DB_Fig = Mid(PenItem(j), 18 + ((Z - 1) * 2), 2)
                        Select Case DB_Fig                      ' Convert code to the value for display
                            Case "Bk"
                                DB_Fig = Nothing
                            Case "PZ"
                                If FPS = "3" Then
                                    ' With FPS "3" a PZ becomes "PZ: sSS fFF pPPP jJJ", e.g. "PZ:
                                    ' s03 f07 p012 j04". The message in the non-FAI branch reads
                                    ' the sequence at char 6, figure at 10, pilot at 14 and judge
                                    ' at 19 from this text.
                                    DB_Fig = "PZ: s" & CtxData & " f" & CStr(Z).PadLeft(2, "0"c) & " p" & Mid(PenItem(j), 11, 3) & " j" & Mid(PenItem(j), 15, 2)
                                End If
                            Case "AV", "CA"
                            Case "HZ"
                                If Boxrdng = "15" Then DB_Fig = "CHZ"     ' The Agreed Hard Zero
                            Case "Tn"
                                DB_Fig = "10" & Dc & "0"
                            Case Else                           ' A numeric value
                                ' Numeric marks are held in tenths and shown with one decimal:
                                ' "80" becomes "8" & Dc & "0" and "85" becomes "8" & Dc & "5".
                                ' "Tn" is shown as "10" & Dc & "0".
                                DB_Fig = CStr(CDbl(DB_Fig) / 10)
                                If Len(DB_Fig) = 1 Then
                                    DB_Fig = DB_Fig & Dc & "0"      ' Convert to standard string value of digit.digit 
                                Else
                                    DB_Fig = Microsoft.VisualBasic.Left(DB_Fig, 1) & Dc & "5"
                                End If
                        End Select
                        ' Judge columns 1 to 15 land on rows 4 to 18, so the Chief Judge column is
                        ' row 18.
                        ZeroTab(CInt(3 + Val(Boxrdng)), y + zOfs) = DB_Fig

                        ZeroTab(0, y) = CStr(SequenceNumber)                      ' Seq number
                        ZeroTab(2, y + 1 + zOfs) = Pilot                         ' Pilot No
                        ZeroTab(3, y + 1 + zOfs) = title                         ' Aircraft reg and type
                    Next
                    ' Leaves after the first line holding a zero at this figure. The inner loop
                    ' has already copied every judge's mark, so each figure is entered once.
                    Exit For
                Next
            Next

            ' FPS "1", "2" and "4" take the resolved marks from Tab4Dat. Every other FPS value
            ' resolves HZ's by the majority rule in the Else branch.
            If FPS = "1" OrElse FPS = "2" OrElse FPS = "4" Then  ' Are we dealing with a current FAI sequence?

                For e As Integer = 1 To figCount

                    HZ = 0
                    PZ = 0
                    markCount = 0
                    penCount = 0
                    pensValue = 0
                    pensSum = 0
                    AV = False
                    ReportThis = False
                    FinalPen = ""

                    ZeroTab(0, y) = "FPS: " & FPS

                    Line = GetX("seq" & CStr(SequenceNumber).PadLeft(2, "0"c) & "_level")                    'Compose the second line for this sequence.
                    For b As Integer = 1 To 12
                        FinalPen = GetX("level_" & CStr(b).PadLeft(2, "0"c))
                        ' A level entry matches when its first 3 chars equal the sequence's level
                        ' code, and the rest is the level name. If none of the 12 match, FinalPen
                        ' keeps the last one read.
                        If Microsoft.VisualBasic.Left(FinalPen, 3) = Line Then Exit For
                    Next
                    ZeroTab(1, y) = "Sequence " & CStr(SequenceNumber) & "    " & Microsoft.VisualBasic.Right(FinalPen, Len(FinalPen) - 3)

                    Line = GetX("seq" & CStr(SequenceNumber).PadLeft(2, "0"c) & "_title")
                    ZeroTab(1, y + 1) = Line

                                        ' Also output Pilot data
                    PilTemp = ZeroTab(2, y + 1)
                    FinalPen = GetX("pilot" & PilTemp & "_name1") + " " + GetX("pilot" & PilTemp & "_name2")
                    Dim p3 As String = GetX("pilot" & PilTemp & "_nat")
                    If p3 > "" Then FinalPen = FinalPen & ", " & p3
                    ZeroTab(2, y) = FinalPen

                    For m As Integer = 4 To 18
                        Line = ZeroTab(m, y)
                        If Line > "" Then            ' Check that some marks have been awarded
                            markCount += 1

                            Select Case Line
                                Case "HZ"                                                       ' Record HZ's awarded
                                    If m < 18 Then
                                        HZ += 1
                                    Else
                                        ReportThis = True
                                        Line = "CHZ"
                                    End If
                                Case "PZ"
                                    PZ += 1
                                Case "AV"                                   ' There is already an average figure here 
                                    AV = True
                                Case Else
                                    penCount += 1
                                    If IsNumeric(Line) Then pensValue += CDbl(Line)
                            End Select
                        End If
                    Next

                                ' And now construct the answer to go in the block.
                    Dim hz1 = ""
                    Dim pz1 = ""
                    If HZ > 1 Then hz1 = "'s"
                    If PZ > 1 Then pz1 = "'s"

                    ' An agreed Chief Judge zero overrides the HZ and PZ counts.
                    If ZeroTab(18, y) = "CHZ" Then
                        ZeroTab(18, y + 1) = "CHZ agreed"
                    Else
                        If PZ > 0 And HZ > 0 Then
                            ZeroTab(18, y + 1) = "Not CHZ, " & CStr(PZ) & " PZ" & pz1 & " resolved"
                        ElseIf PZ > 0 And HZ = 0 Then
                            ZeroTab(18, y + 1) = CStr(PZ) & " PZ" & pz1 & " resolved"
                        Else
                            ZeroTab(18, y + 1) = CStr(HZ) & " HZ" & hz1 & " not confirmed"
                        End If
                    End If

                    ' Build the search string "_FigNo_Pilot" to find the summation line
                    ' in Tab4Dat for this figure, then copy the Judges marks.
                    Line = ZeroTab(3, y)
                    Line = Line.Replace("Fig: ", "")
                    Line = Line.PadLeft(2, "0"c) & "_"

                    ' Example: "Fig: 7" and pilot "012" give the search text "_07_012".
                    DB_Fig_Search = "_" & Line & ZeroTab(2, y + 1)

                    y1 = 0
                    For c7 As Integer = 1 To UBound(Tab4Dat, 2)
                        If Tab4Dat(0, c7).Contains(DB_Fig_Search) Then
                            For r As Integer = 4 To 17
                                If ZeroTab(r, y) > "" Then
                                    ' y1 counts only the judge rows holding a mark. The nth marked
                                    ' judge therefore reads the nth value of the matching Tab4Dat
                                    ' column.
                                    y1 += 1
                                    FType = FPS                             ' This fig FAI marker
                                    Select Case FType
                                        Case "2"
                                            ' FPS "2" leaves the columns whose Tab4Dat heading
                                            ' starts "ChJudge" blank on the resolved line.
                                            If Not Tab4Dat(r - 3, 0).StartsWith("ChJudge") Then
                                                D1 = Format(CDbl(Tab4Dat(y1, c7)), Df3)    ' Convert it to a string, formatting as per settings
                                                ZeroTab(r, y + 1) = D1
                                            End If
                                        Case Else
                                            D1 = Format(CDbl(Tab4Dat(y1, c7)), Df3)    ' Convert it to a string, formatting as per settings
                                            ZeroTab(r, y + 1) = D1
                                    End Select
                                End If
                            Next
                        End If
                    Next

                    ' Sum the marks to get the final mark

                    FinalPens = 0
                    ' Sums rows 4 to markCount + 3, so the marked judge columns must start at
                    ' column 1 with no gap. Example: 7.0, 8.0 and 6.0 give 21 / 3 = 7.0.
                    For r As Integer = 4 To markCount + 3
                        Line = ZeroTab(r, y + 1)
                        FinalPens += CDbl(Line)
                    Next
                    D1 = Format(FinalPens / markCount, Df3)

                    ' A zero result is shown as "0" & Dc & "0" rather than as Df3 would format it.
                    If Val(D1) = 0 Then D1 = "0" & Dc & "0"
                    ZeroTab(19, y + 1) = "Final mark: " & D1                  ' Stores the final answer on the answer line
                    y += 2

                                                        ' Expand the array if it needs it. 
                    If y + 10 > UBound(ZeroTab, 2) Then ReDim Preserve ZeroTab(19, UBound(ZeroTab, 2) + 10)
                Next
                ' Moves past this pilot's block of lines. The outer loop ends once pilotNoE
                ' reaches the top of Zstore.
                pilotNoE += UBound(PenItem, 1)
            Else                            ' This code for non-FAI sequences

                For e As Integer = 1 To figCount

                    HZ = 0
                    markCount = 0
                    penCount = 0
                    pensValue = 0
                    pensSum = 0
                    AV = False
                    FinalPen = ""

                    ZeroTab(0, y) = "FPS: " & FPS

                    Line = GetX("seq" & CStr(SequenceNumber).PadLeft(2, "0"c) & "_level")                    'Compose the second line for this sequence.
                    For b As Integer = 1 To 12
                        FinalPen = GetX("level_" & CStr(b).PadLeft(2, "0"c))
                        If Microsoft.VisualBasic.Left(FinalPen, 3) = Line Then Exit For
                    Next
                    ZeroTab(1, y) = "Sequence " & CStr(SequenceNumber) & "    " & Microsoft.VisualBasic.Right(FinalPen, Len(FinalPen) - 3)

                    ' Collect the pilot name and nationality.
                    PilTemp = Mid(PenItem(1), 11, 3)
                    FinalPen = GetX("pilot" & PilTemp & "_name1") + " " + GetX("pilot" & PilTemp & "_name2")
                    Dim p3 As String = GetX("pilot" & PilTemp & "_nat")
                    If p3 > "" Then FinalPen = FinalPen & ", " & p3
                    ZeroTab(2, y) = FinalPen

                    Line = GetX("seq" & CStr(SequenceNumber).PadLeft(2, "0"c) & "_title")
                    ZeroTab(1, y + 1) = Line

                    For d As Integer = 4 To 18                          ' Check for HZ's and count the marks in a non-FAI Sequence
                        Line = ZeroTab(d, y)
                        If Line > "" Then
                            ' The chars read by the message below are the positions of the "PZ:
                            ' s.. f.. p... j.." text built for FPS "3".
                            If Line.StartsWith("PZ") Then
                                Msg_Text = "Illegal PZ mark found ..."
                                Msg_Text &= "¦A Pilot's stored PZ mark is not acceptable in this sequence because"
                                Msg_Text &= "¦it is registered to use only Raw grades, i.e. not FPS -¦"
                                Msg_Text &= "¦     Sequence:               " & CStr(CDbl(Mid(Line, 6, 2)))
                                Msg_Text &= "¦     Pilot number:           " & CStr(CDbl(Mid(Line, 14, 3)))
                                Msg_Text &= "¦     Figure number:       " & CStr(CDbl(Mid(Line, 10, 2)))
                                Msg_Text &= "¦     Judge number:        " & CStr(CDbl(Mid(Line, 19, 2))) & "¦"
                                Msg_Text &= "¦The correct solution is probably to reset this PZ to a numeric zero."
                                Msg_Text &= "¦Please review the Pilot's score-sheet and run the report again."
                                Msg_BtnTxt = "O"
                                Msg_BtnDlg = "Y"
                                Msg_Type = "C"
                                ShowMessage(Me)
                                OK = False
                                Exit Sub
                            End If
                        End If

                        If Line > "" Then
                            markCount += 1
                        Else
                            ' Stops at the first empty judge row, so marks after a gap are not
                            ' counted.
                            Exit For
                        End If

                        Select Case Line
                            Case "HZ"                                                       ' Record HZ's awarded
                                HZ += 1

                            Case "AV", "CA"
                                AV = True                   ' we have a hanging average line which is to be ignored

                            Case Else
                                penCount += 1
                                pensValue += CDbl(Line)

                        End Select
                    Next

                    Dim hz1 = ""
                    If HZ > 1 Then hz1 = "'s"
                    Dim bool As Boolean = False     ' This section tests to see if more judges marks are HZ's than not
                    ' Majority rule: with 5 marks, 3 HZ's gives 3 > 2.5, a majority. 2 HZ's is a
                    ' minority, and those HZ's are replaced by the average of the numeric marks.
                    If HZ > markCount / 2 Then bool = True
                    If HZ = 0 Then
                        ZeroTab(18, y + 1) = "No HZ" & hz1 & " present"
                    ElseIf bool Then
                        ZeroTab(18, y + 1) = "Majority HZ" & hz1
                    Else
                        ZeroTab(18, y + 1) = "Minority HZ" & hz1 & ", set to Average"
                    End If

                    ' Work out the average of the numeric marks, rounded down to a half point

                    Dim temp As String = ""
                    pensSum = pensValue / penCount
                    Des = Microsoft.VisualBasic.Right(CStr(pensSum), Len(CStr(pensSum)) - 1)
                    If Des.StartsWith(Dc) Then Des = "0" & Des
                    If Val(Des) < 0.5 Then
                        temp = CStr(Int(pensSum)) & Dc & "0"
                    Else
                        temp = CStr(Int(pensSum)) & Dc & "5"
                    End If

                    ' Assign the Average line to the HZ line and set the final answer to average
                    For d As Integer = 4 To markCount + 3
                        Line = ZeroTab(d, y)
                        If bool Then
                            ' With a majority every resolved mark becomes HZ, which counts as 0
                            ' below, so the final mark is 0.
                            ZeroTab(d, y + 1) = "HZ"            ' use majority instead of Average
                        ElseIf (Line = "AV" Or Line = "CA") And Not bool Then
                            ZeroTab(d, y + 1) = temp
                        ElseIf Line = "HZ" And Not bool Then
                            Line = temp
                            ZeroTab(d, y + 1) = temp
                        Else                                            ' Catches all other lines
                            ZeroTab(d, y + 1) = ZeroTab(d, y)           ' Copy the other Fig values to FinalLine
                        End If
                    Next

                    Dim final As Single = 0
                    For d As Integer = 4 To markCount + 3       ' Add the totals and calc the average
                        Line = ZeroTab(d, y + 1)
                        ' HZ counts as 0 in the final average.
                        If Line = "HZ" Then Line = "0"
                        final += CDbl(Line)
                    Next
                    Line = Format(final / markCount, Df3)
                    If Val(Line) = 0 Then Line = "0" & Dc & "0"
                    ZeroTab(19, y + 1) = "Final mark: " & Line                  ' Stores the final answer on the answer line
                    y += 2

                Next
                pilotNoE += UBound(PenItem, 1)
            End If
        Loop Until pilotNoE >= UBound(Zstore, 1)
        ' Trims so UBound is the last used column. The print and file output both stop on UBound.
        ReDim Preserve ZeroTab(19, y - 1)
    End Sub

    ''' <summary>
    ''' PrintPage runs once per page. RestartHere, RowP, Zrow, PageCount and PenHdrPrtd carry the
    ''' position from one call to the next. RestartHere 0 starts the report, 1 continues at the next
    ''' sequence block, 2 resumes at the penalty column titles, and 4 or more resumes in the zeros
    ''' section (5 once its title is drawn). Flags char 37 "3" prints zeros only, "2" penalties
    ''' only, and other values print penalties then zeros on a new page.
    ''' </summary>
    Private Sub PrintDocument1_Print(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim x As Integer
        Dim Line As String
        Dim num As String
        Dim text As String = ""
        Dim text2 As String = ""
        Dim sqn As String
        Dim lvl As String
        Dim pil As String
        Dim lev As Integer
        Dim CtrW As Integer
        Dim PensSum As Integer
        Dim penCount As Integer
        Dim colCounter As Integer
        Dim colCountmax As Integer               ' Highest judge column used in the Zeros table
        Dim PenHead As Boolean                   ' Controls the printout of the Pens/Zeros title for each section
        Dim SeqLine As String
        Dim SeqNum As String
        Dim sjgs As String
        Dim JdgNo As String
        Dim DB_String As String
        Dim nfigs As Integer
        Dim Len1 As Integer
        Dim pos1 As Integer
        Dim Text1 As String
        Dim activeC As Integer
        Dim ftn As Font

' Pages before PrintFirstPage are laid out without drawing and loop back here within the same
' call, so page numbers stay right.
PrintAgn:
        Xadd = 0                                ' Initialise the line adders
        Yadd = 0

            ' 1. Create the Page Header for reports ... happens for all Pages
        If PageCount < PrintFirstPage Then
            Ptf = False
        ElseIf PageCount <= PrintLastPage Then
            Ptf = True
        End If

        If Ptf Then Page_Logo(sender, e)        ' Output or not - pages are counted

            ' 2. Common Start-of-page process 

        Select Case Mid(Flags, 37, 1)                            ' Set the Page's start position

            Case "3"
                Select Case RestartHere                            ' Differing starts for differing Reports
                    Case 0
                        RestartHere = 4
                        PageCount = 1                        ' First page starts here for both types
                        RowP = 1
                        Yadd = 0
                        Zrow = 1
                        PenHdrPrtd = False
                        GoTo PrintCHZs

                    Case Is >= 1
                        PageContinued_From(e)
                        Yadd = 0
                        GoTo PrintCHZs
                End Select
            Case Else
                Select Case RestartHere                             ' Differing starts for differing Reports and for repeated Sequence Tabs
                    Case 0
                        PageCount = 1                               ' First page starts here for both types
                        RowP = 1
                        Yadd = 0
                        Zrow = 1
                        PenHdrPrtd = False
                    Case 2
                        GoTo PrintPensTitles
                    Case Is >= 4
                        GoTo PrintCHZs
                End Select
        End Select

        ' RestartHere 1 matches no case above, so a continued page draws the page title again
        ' before the next sequence block.
        If Ptf Then                                         ' When outputting a NEW page only ... print the Title.
            e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT)
            Yadd += 24
            e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 25
            e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 80, PmrgT + Yadd)
            Yadd += 14
            e.Graphics.DrawString("Chief Judge:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameCJ, FntArial_08R, Brushes.Black, PmrgL + 80, PmrgT + Yadd)
            Yadd += 14
        End If

PrintNext1:                                     ' Start of each Sequence's table
        PenHead = False
        Yadd += 27
        ' From here on, a page break resumes at the column titles of this sequence.
        RestartHere = 2                         ' Allows for multiple page prints with restarts
        LastRowUsed = RowP

            ' 3. Print out the Sequence Number and Level at the start of each Sequence.

        text = ""
        lvl = ""
        ' A sequence header row holds the sequence number at chars 5-6 of PenTab(2) and its name
        ' from char 10.
        lev = CInt(Val(Mid(PenTab(2, RowP), 5, 2)))
        lvl = GetX("seq" & CStr(lev).PadLeft(2, "0"c) & "_level")
        For a As Integer = 1 To 12                                              ' Get the level code
            text = GetX("level_" & CStr(a).PadLeft(2, "0"c))
            If Mid(text, 1, 3) = lvl Then Exit For
        Next

        text2 = "Sequence No. " & CStr(lev) & "   " & Microsoft.VisualBasic.Right(text, Len(text) - 3)      ' Extract the level name and put it and the titles together
        If Ptf Then e.Graphics.DrawString(text2, FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)

        ' Print the sequence name

        Line = Microsoft.VisualBasic.Right(PenTab(2, RowP), Len(PenTab(2, RowP)) - 9)    ' Remove the Sequence No - already on line above
        If Ptf Then e.Graphics.DrawString(Line, FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd + 17)

        Yadd += 27

    ' 4. Output the penalty marks in the table

        Prow = RowP                 ' Copy the RowP into a temp holder for printing
        RowP += 1                   ' Step the Pointer to the first pilot line

        ' Reset once per sequence. A resume at the column titles jumps past this line, so totals
        ' carry over a page break.
        ReDim PenTots(10)                               ' Hold totals for each column
PrintPensTitles:
        penCount = 0
        For y As Integer = 3 To 12                      ' Loop to output the Pen Titles at the top of the column
            Line = PenTab(y, Prow)
            ' Header columns 3 to 12 hold a 4-char value followed by the penalty name. A column
            ' whose first four chars are "  10" is shown as "Value 10". Columns of 4 chars or
            ' fewer are skipped.
            If Len(Trim(Line)) > 4 Then
                sqn = Microsoft.VisualBasic.Right(Line, Len(Line) - 4)
                num = "Value " & Trim(Microsoft.VisualBasic.Left(Line, 4))
                ' Columns sit 70 units apart from PmrgL + 350. Xp keeps the last column's position
                ' for the "Points per Pilot" heading.
                Xp = PmrgL + 350 + (penCount * 70)
                If Ptf Then e.Graphics.DrawString(sqn, FntArial_07I, Brushes.Black, Xp, PmrgT - 22 + Yadd)
                If Ptf Then e.Graphics.DrawString(num, FntArial_07I, Brushes.Black, Xp, PmrgT - 9 + Yadd)
                penCount += 1
            End If
        Next
        If Ptf Then e.Graphics.DrawString("Points", FntArial_07I, Brushes.Black, Xp + 85, PmrgT - 22 + Yadd)
        If Ptf Then e.Graphics.DrawString("per Pilot", FntArial_07I, Brushes.Black, Xp + 85, PmrgT - 9 + Yadd)

        Yadd += 20
        OK = True
        PrintBGthisline = False                 ' Allows the background highlight print to be turned on/off

        Do                                      ' output the pens awarded one pilot per line
            penCount = 0                        ' Counts the number of penalties output for a Pilot

            ' A NoPens row ends the sequence block without a totals line.
            If PenTab(1, RowP) = NoPens Then        ' Output the "No penalties awarded" notification for this seq
                PenHead = True
                If Ptf Then e.Graphics.DrawString(NoPens, FntArial_09R, Brushes.Black, PmrgL + 18, PmrgT + Yadd)
                Yadd += 10

                RowP += 1                           ' Look for the next sequence number line
                RestartHere = 1
                ' Breaks the page only while rows are left to print.
                If PmrgT + Yadd > PrintMaxHeight - 10 And RowP <= UBound(PenTab, 2) Then    ' Ensure nothing is printed onto the bottom bar
                    Yadd += 20
                    If Ptf Then                     ' ONLY when Printing is taking place
                        Yadd = Pheight - PmrgB - 80
                        PageContinued_On(e)
                        PageCount += 1
                        ' Within the page range, another page is requested. Past the last page,
                        ' either the next copy starts from RestartHere 0 or the job ends.
                        If Not PageCount > PrintLastPage Then
                            e.HasMorePages = True       ' Open a new page
                            Exit Sub
                        End If
                        If PrintCopy < PrintCopies Then ' Get ready for handling multiple copies
                            PrintCopy += 1
                            PageCount = 1
                            RestartHere = 0
                            e.HasMorePages = True
                            Exit Sub
                        Else
                            e.HasMorePages = False
                            Exit Sub
                        End If
                    Else                        ' Pages outside the print range
                        PageCount += 1
                        GoTo PrintAgn
                    End If
                End If
                Exit Do
            End If

            BackgroundStrips(e, PmrgL, PmrgT + Yadd, Xp + 65, 15)
            If OK And Ptf Then e.Graphics.DrawString("F/O", FntArial_07I, Brushes.Black, PmrgL + 2, PmrgT + Yadd - 12)
            OK = False
            ' A pilot row's PenTab(1) starts with "FO:" and the 3-char F/O set by SortPenalties,
            ' so chars 4-6 are the F/O. Its last 3 chars are read as the pilot number.
            Line = Mid(PenTab(1, RowP), 4, 3)       ' Get the F/O
            CtrW = GetStringWide(FntArial_07I, Line)
            If Ptf Then e.Graphics.DrawString(Line, FntArial_07I, Brushes.Black, PmrgL + 22 - CtrW, PmrgT + Yadd + 3)
            pil = Microsoft.VisualBasic.Right(PenTab(1, RowP), 3)
            Line = GetX("pilot" & pil & "_acreg") + " " + GetX("pilot" & pil & "_actype")     ' Aircraft reg printed 
            If Ptf Then e.Graphics.DrawString(Line, FntArial_07I, Brushes.Black, PmrgL + 22, PmrgT + Yadd + 3)
            If Ptf Then e.Graphics.DrawString(PenTab(2, RowP), FntArial_08R, Brushes.Black, PmrgL + 140, PmrgT + Yadd + 2)

            PensSum = 0
            For x = 3 To 12
                If PenTab(x, Prow) > "" Then
                    Line = PenTab(x, RowP)             ' Value of the mark
                    CtrW = GetStringWide(FntArial_09R, Line)
                    If Ptf Then e.Graphics.DrawString(Line, FntArial_09R, Brushes.Black, PmrgL + 385 + (penCount * 70) - CtrW, PmrgT + Yadd)
                    penCount += 1
                    ' PenTots adds each count as a positive number. PensSum weights each count by
                    ' its column value. Example: 2 in a column valued 10 and 1 in a column valued
                    ' 25 give 45.
                    PenTots(x - 2) += Math.Abs(Val(Line))
                    PensSum += Val(Line) * Val(Trim(Microsoft.VisualBasic.Left(PenTab(x, Prow), 4)))        ' And sum the total score        
                End If
            Next

            CtrW = GetStringWide(FntArial_09R, CStr(Val(PensSum)))
            If Ptf Then e.Graphics.DrawString(CStr(Val(PensSum)), FntArial_09R, Brushes.Black, PmrgL + 400 + (penCount * 70) - CtrW, PmrgT + Yadd)

            RowP += 1
            colCounter = UBound(PenTab, 2)
            If RowP > UBound(PenTab, 2) Then
                Yadd += 25                              ' Skip a bit then print the Totals
                TotalsLines(e)
                Yadd += 12
                GoTo PrintCHZs_Pens                     ' All the penalties are printed
            End If
            Yadd += 17

            ' The following code only applies for tables over 2 or more pages. 
            If PmrgT + Yadd > PrintMaxHeight - 10 And RowP <= UBound(PenTab, 2) Then        ' Ensure nothing is printed onto the bottom bar
                ' When the next row starts a new sequence, this sequence's totals are drawn before
                ' the break and RestartHere becomes 1.
                If PenTab(0, RowP) > "" Then               ' If the next line starts a new sequence
                    colCounter = 0
                    Yadd += 8
                    For y As Integer = 1 To 10
                        If PenTab(y + 2, Prow) > "" And Not PenTab(1, RowP - 1) = NoPens Then
                            If Ptf Then e.Graphics.DrawLine(Pens.Black, PmrgL + 365 + (colCounter * 70), PmrgT + Yadd - 5, PmrgL + 380 + (colCounter * 70), PmrgT + Yadd - 5)
                            Line = PenTots(y)
                            CtrW = GetStringWide(FntArial_09R, Line)
                            If Ptf Then e.Graphics.DrawString(PenTots(y), FntArial_09I, Brushes.Black, PmrgL + 385 + (colCounter * 70) - CtrW, PmrgT + Yadd)
                            colCounter += 1
                        End If
                    Next
                    Yadd += 35                          ' For the totals line and any text below it
                    RestartHere = 1
                End If

                Yadd += 20

                If Ptf Then
                    Yadd = Pheight - PmrgB - 80
                    PageContinued_On(e)
                    PageCount += 1
                    If Not PageCount > PrintLastPage Then
                        e.HasMorePages = True                               ' Open a new page
                        Exit Sub
                    End If
                    If PrintCopy < PrintCopies Then                         ' Get ready for handling multiple copies
                        PrintCopy += 1
                        PageCount = 1
                        RestartHere = 0
                        e.HasMorePages = True
                        Exit Sub
                    Else
                        e.HasMorePages = False
                        Exit Sub
                    End If
                Else
                    PageCount += 1
                    GoTo PrintAgn
                End If
            End If
            If RowP > UBound(PenTab, 2) Then Exit Do
        Loop While PenTab(0, RowP) = ""                 ' Print the remaining lines of THIS Sequence

        RestartHere = 1

        colCounter = 0
        If PmrgT + Yadd > PrintMaxHeight - 50 And RowP <= UBound(PenTab, 2) Then    ' Ensure nothing is printed onto the bottom bar
            If PenTab(0, RowP) > "" And PenHead = False Then
                Yadd += 10
                TotalsLines(e)
            End If
            Yadd += 12
            If Ptf Then
                Yadd = Pheight - PmrgB - 100
                PageContinued_On(e)
                PageCount += 1
                If Not PageCount > PrintLastPage Then
                    e.HasMorePages = True       ' Open a new page
                    Exit Sub
                End If
                If PrintCopy < PrintCopies Then                 ' Get ready for handling multiple copies
                    PrintCopy += 1
                    PageCount = 1
                    RestartHere = 0
                    e.HasMorePages = True
                    Exit Sub
                Else
                    e.HasMorePages = False
                    Exit Sub
                End If
            Else
                PageCount += 1
                GoTo PrintAgn
            End If
        End If

        If Not PenHead Then
            Yadd += 10
            TotalsLines(e)
            Yadd += 12
            GetNextSequenceRow()
        End If

        GetNextSequenceRow()

        If RowP < UBound(PenTab, 2) Then GoTo PrintNext1

PrintCHZs_Pens:
    ' End of the Penalties table

        Select Case Mid(Flags, 37, 1)
            Case "2"
                PageCount += 1
                If PageCount <= PrintLastPage And RowP < UBound(PenTab, 2) Then
                    e.HasMorePages = True                               ' Open a new page
                    Exit Sub
                End If
                If PrintCopy < PrintCopies Then                         ' Get ready for handling multiple copies
                    PrintCopy += 1
                    PageCount = 1
                    RestartHere = 0
                    e.HasMorePages = True
                    Exit Sub
                Else
                    e.HasMorePages = False
                    PageCount -= 1
                    GoTo PrintFooter
                End If

            Case Else
                ' For Flags values other than "2", the zeros section starts on a new page.
                RestartHere = 4
                PageCount += 1
                If Not Ptf Then GoTo PrintAgn                       ' Pages outside the print range
                If PageCount > PrintLastPage And PrintCopy < PrintCopies Then PrintCopy += 1 : PageCount = 1 : RestartHere = 0 ' Range printed: the next copy
                e.HasMorePages = PageCount <= PrintLastPage         ' Open a new page for the Zeros, or none past the range
                Exit Sub

        End Select
PrintCHZs:
        ' NoCanDo is set by MakeZeroTab when no zero was found.
        If NoCanDo Then e.HasMorePages = False : Exit Sub               ' Chickens out

            If PenHdrPrtd = False Then
                If Ptf Then e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT)
                Yadd += 24
                If Ptf Then e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
                Yadd += 25
                If Ptf Then e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
                If Ptf Then e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 80, PmrgT + Yadd)
                Yadd += 14
                If Ptf Then e.Graphics.DrawString("Chief Judge:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
                If Ptf Then e.Graphics.DrawString(NameCJ, FntArial_08R, Brushes.Black, PmrgL + 80, PmrgT + Yadd)
                PenHdrPrtd = True                          ' Prevent this title from printing twice.
            End If

            RestartHere = 5                                     ' Page continuation needs to start the HZ stuff
            LastRowUsed = Zrow
            ' Reset on every call, so the first entry on a continued page repeats its sequence
            ' heading.
            Sqnce = ""                                          ' Stored for comparison
            Yadd = Yadd - 20                                    ' Corrects for the missing init title line
            text = ""

            Do
                SeqLine = ZeroTab(1, Zrow)
                If SeqLine <> Sqnce Then                            ' Don't repeat this sequence line
                    Yadd += 45                                      ' new seq Fig block starts

                        ' Print the Sequence number and name.
                    text = ZeroTab(1, Zrow)
                    If Ptf Then e.Graphics.DrawString(text, FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)

                        ' Retrieve the sequence judges
                    SeqNum = Trim(Mid(SeqLine, 10, 2))
                    If Len(SeqNum) < 2 Then SeqNum = "0" & SeqNum
                    sjgs = GetX("seq" & SeqNum & "_judges")

                    nfigs = 0
                    For y As Integer = 4 To 17                          ' Marks rows 4 to 17
                        Line = ZeroTab(y, Zrow)
                        If Line > "" Then
                            nfigs += 1
                            text = "Judge " & CStr(y - 3)
                            ' colCountmax is the highest marks row used (4 to 17) and only grows.
                            ' The strip width is 200 + colCountmax * 65, e.g. row 8 gives 720.
                            If y > colCountmax Then colCountmax = y
                            If Ptf Then e.Graphics.DrawString(text, FntArial_08I, Brushes.Black, PmrgL + 230 + ((nfigs - 1) * 65), PmrgT + Yadd)
                            ' Find the Judge's name
                            JdgNo = Mid(sjgs, 1 + (4 * (y - 4)), 2)
                            DB_String = GetX("judge" & JdgNo & "_name2")
                            Line = TitleCase(DB_String)
                            If Ptf Then e.Graphics.DrawString(Line, FntArial_07I, Brushes.Black, PmrgL + 230 + ((nfigs - 1) * 65), PmrgT + Yadd + 15)
                        End If
                    Next
                    Yadd += 15
                    text = ZeroTab(1, Zrow + 1)
                    Len1 = Len(text)
                    ' Titles of 25 chars or more are split in two where InstrLeft returns a
                    ' position above 0.
                    If Not Len1 < 25 Then
                        pos1 = InstrLeft(25, text)
                        If pos1 > 0 Then
                            ' print the first line
                            Text1 = Microsoft.VisualBasic.Left(text, pos1 - 1)
                            If Ptf Then e.Graphics.DrawString(Text1, FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)

                            ' print the second line
                            Yadd += 16
                            Text1 = Microsoft.VisualBasic.Right(text, Len(text) - pos1)
                            If Ptf Then e.Graphics.DrawString(Text1, FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
                        Else
                            If Ptf Then e.Graphics.DrawString(text, FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
                            Yadd += 16
                        End If
                    ElseIf Ptf Then                         ' Prints the title in one line
                        e.Graphics.DrawString(text, FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)
                    End If

                    Sqnce = SeqLine
                    Yadd += 10
                Else
                    Yadd += 25                          ' to mimic the header height for a second part on page
                End If
                Yadd += 15
                PrintBGthisline = True                                         ' Start the background shading
                If Ptf Then BackgroundStrips(e, PmrgL, PmrgT + Yadd - 1, 200 + (colCountmax * 65), 16)

                text = ZeroTab(3, Zrow)
                If Ptf Then e.Graphics.DrawString(text, FntArial_07I, Brushes.Black, PmrgL + 165, PmrgT + Yadd + 18)

                text2 = ZeroTab(2, Zrow)
                If Ptf Then e.Graphics.DrawString(text2, FntArial_09R, Brushes.Black, PmrgL, PmrgT + Yadd)

                activeC = 0
                If Not ZeroTab(4, Zrow) = "" Then
                    For y As Integer = 4 To 17
                        Line = ZeroTab(y, Zrow)       ' Expected a HZ, PZ or numeric value
                        If Line > "" Then
                            activeC += 1
                            If Line = "HZ" OrElse Line = "PZ" Then
                                If Ptf Then e.Graphics.DrawString(Line, FntArial_09B, Brushes.Black, PmrgL + 230 + ((activeC - 1) * 65), PmrgT + Yadd)
                            Else
                                If Ptf Then e.Graphics.DrawString(Line, FntArial_09I, Brushes.Black, PmrgL + 230 + ((activeC - 1) * 65), PmrgT + Yadd)
                            End If

                            ' The resulting figure marks are on the next line
                            Line = ZeroTab(y, Zrow + 1)
                            If IsNumeric(Line) Then
                                If CDbl(Line) = 0 Then Line = "0" & Dc & "0"
                            End If
                            If Ptf Then e.Graphics.DrawString(Line, FntArial_09R, Brushes.DarkBlue, PmrgL + 230 + ((activeC - 1) * 65), PmrgT + Yadd + 17)
                        End If
                    Next

                    Line = ZeroTab(18, Zrow + 1)
                    If Line > "" Then
                        activeC += 1
                        If Line = "CHZ agreed" Then
                            ftn = FntArial_09B
                        Else
                            ftn = FntArial_09R
                        End If
                        If Ptf Then e.Graphics.DrawString(Line, ftn, Brushes.Black, PmrgL + 235 + ((activeC - 1) * 65), PmrgT + Yadd)
                        Line = ZeroTab(19, Zrow + 1)
                        If Ptf Then e.Graphics.DrawString(Line, FntArial_09R, Brushes.DarkBlue, PmrgL + 235 + ((activeC - 1) * 65), PmrgT + Yadd + 17)
                        Line = ZeroTab(3, Zrow + 1)
                        If Ptf Then e.Graphics.DrawString(Line, FntArial_08I, Brushes.Black, PmrgL + 10, PmrgT + Yadd + 17)
                    End If

                End If

                Zrow += 2
                colCounter = UBound(ZeroTab, 2)
                ' Entries take two columns, so this stops when fewer than two are left.
                If Zrow >= UBound(ZeroTab, 2) Then Exit Do

                ' In the zeros section the page breaks at a fixed Yadd of 600, not at
                ' PrintMaxHeight.
                If Ptf And Yadd > 600 Then
                    Yadd = Pheight - PmrgB - 65
                    PageContinued_On(e)
                    PageCount += 1
                    If Not PageCount > PrintLastPage Then
                        e.HasMorePages = True                               ' Open a new page
                        Exit Sub
                    End If
                    If PrintCopy < PrintCopies Then                         ' Get ready for handling multiple copies
                        PrintCopy += 1
                        PageCount = 1
                        RestartHere = 0
                        e.HasMorePages = True
                        Exit Sub
                    Else
                        e.HasMorePages = False
                        Exit Sub
                    End If
                ElseIf Yadd > 600 Then                              ' Pages outside the print range
                    PageCount += 1
                    GoTo PrintAgn
                End If

            Loop Until Zrow > UBound(ZeroTab, 2)

PrintFooter:                                ' Add the calculations text and the footer and exit
        FooterType = 1                          ' Set a Footer type
        FooterOfst = 0
        CalcType = ""
        Yadd += 40
        FooterBuild("")
        FooterPrint(sender, e)
        ' Counts finished copies. While copies remain, the next pass restarts from RestartHere 0
        ' and page 1.
        PrintCopy += 1                      ' Mandatory test for repeated copies of the Report

        If PrintCopy > PrintCopies Then     ' defaults to 1 
            e.HasMorePages = False
        Else
            RestartHere = 0
            PageCount = 1
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Needs LastRowUsed set at the start of the current block. If no later header row exists, RowP
    ''' is left unchanged.
    ''' </summary>
    Private Sub GetNextSequenceRow()

        ' This procedure simply steps through the P array to get the next Sequence Row
        ' so that the RowP points to the start line of the next sequence.
        Dim x As Integer = LastRowUsed + 1
        For x = LastRowUsed + 1 To UBound(PenTab, 2)
            If PenTab(0, x) > "" Then
                RowP = x
                Exit For
            End If
        Next
    End Sub

    Private Sub TotalsLines(e As System.Drawing.Printing.PrintPageEventArgs)

        Dim colCounter As Integer
        If Ptf Then e.Graphics.DrawString("Sequence totals:", FntArial_09I, Brushes.Black, PmrgL + 25, PmrgT + Yadd)

        For y As Integer = 1 To 10
            ' Totals are skipped for a sequence whose last row is the NoPens notice.
            If PenTab(y + 2, Prow) > "" And Not PenTab(1, RowP - 1) = NoPens Then
                If Ptf Then e.Graphics.DrawLine(Pens.Black, PmrgL + 360 + (colCounter * 70), PmrgT + Yadd - 5, PmrgL + 385 + (colCounter * 70), PmrgT + Yadd - 5)
                Dim Line As String = PenTots(y)
                Dim CtrW As Integer = GetStringWide(FntArial_09R, Line)
                If Ptf Then e.Graphics.DrawString(PenTots(y), FntArial_09I, Brushes.Black, PmrgL + 385 + (colCounter * 70) - CtrW, PmrgT + Yadd)
                colCounter += 1
            End If
        Next
    End Sub


    Private Sub SetReportTitle()

        If Rad_PensOnly.Checked Then
            RepNameDef = "Report of Penalties Awarded"
            PenTitle = "admin_txtpensonly"
        Else
            ' Setting Checked in code raises no Click, so Flags char 37 is not rewritten here.
            Rad_ZerosOnly.Checked = True
            RepNameDef = "Report of " & Rad_ZerosOnly.Text
            PenTitle = "admin_txtpensHZ"
        End If

        ' Check for a user-set Event title 
        RepNameUsr = GetX(PenTitle)
        ' An empty admin title falls back to the default name.
        If RepNameUsr = "" Then
            RepNameUsr = RepNameDef             ' no User Title so use the default
        End If

    End Sub

    ''' <summary>
    ''' The tables are rebuilt on every output, because printing moves RowP and Zrow and the file
    ''' export cuts PenTab(1) in place.
    ''' </summary>
    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles ToolStrip_Preview.Click, Menu_Preview.Click, Output_Preview.Click

        If Lstv_Seq.CheckedItems.Count = 0 Then
            Msg_Text = "Need some info ..."
            Msg_Text &= "¦Please check some sequences first!"
            Msg_Text &= "¦"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        ' Set the printout title
        SetReportTitle()
        ReviewReportTitle(PenTitle)                 ' Allow edit of the Report's title text
        SetOutputTitleText(Menu_TitleEdit)          ' Ensures the changes are written to the CTX file.
        ' ReviewReportTitle can clear OK when the user declines to go on.
        If OK = False Then Exit Sub                 ' Drop out if the user elects not to print REPORT after review

        NoCanDo = False : Calc_Abort = False    ' An abort left by an earlier calculation is not this preview's
        GetxFlags()                             ' Determine which Print job is required
        Select Case Mid(Flags, 37, 1)
            Case "2"                          '    Only collect the Penalties data
                MakePenaltiesTable()

            Case "3"                    '    Only collect the HZ data
                MakeZeroArray()

            Case Else
                MakePenaltiesTable()
                MakeZeroArray()
        End Select

        ' OK is False after no pilots, an illegal PZ or an aborted calculation. NoCanDo alone does
        ' not stop the preview.
        If OK = False Or Calc_Abort Then Exit Sub               ' Drop out if no pilots in data or User Aborts the calculation

        SetLandscape(PrintDocument1)
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1    ' Link the preview boxes content
        RowP = 1
        Try
            Frm_PreviewSheet.ShowDialog()                           ' To allow access to User Options via its menu
            Select Case PreviewToPrint
                Case "Default"
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK Then PrintDocument1.PrinterSettings = Pset.PrinterSettings : PrintDocument1.Print()
                Case Else
            End Select
        Catch ex As Exception                                       ' If there are problems with the printer
            PreviewFail(ex)                                         ' this routine is called.
        End Try
    End Sub

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles ToolStrip_Print.Click, Menu_Print.Click, Output_Print.Click, Menu_PrintDialog.Click, ToolStrip_Dialog.Click, Output_PrintDialog.Click

        If Lstv_Seq.CheckedItems.Count = 0 Then
            Msg_Text = "Need some info ..."
            Msg_Text &= "¦Please ceck some sequences!"
            Msg_Text &= "¦"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If
                                                        ' Determine which print report is required
        SetReportTitle()
        ReviewReportTitle(PenTitle)                     ' allow edit of the Report's title text
        SetOutputTitleText(Menu_TitleEdit)              ' Ensures the changes are written to the CTX file.
        If OK = False Then Exit Sub                     ' Drop out if the user elects not to print REPORT after review
        NoCanDo = False
        GetxFlags()
        Select Case Mid(Flags, 37, 1)
            Case "2"                                'Only collect the Penalties data
                MakePenaltiesTable()

            Case "3"                                'Only collect the HZ data
                MakeZeroArray()

            Case Else
                MakePenaltiesTable()
                MakeZeroArray()
        End Select

        If Not OK Then Exit Sub                     ' Stops the process if there are no sequences/Figures or not enough HZ's awarded

        SetLandscape(PrintDocument1)
        Pset.Landscape = True                       ' Set to Landscape for preview and printing
        ' A ToolStripMenuItem's ToString returns its Text. The three "Print dialog" items contain
        ' lowercase "dialog", as does the literal "dialog" sent for the dialog key in
        ' AnyTime_KeyDown. The plain Print items do not.
        If sender.ToString.Contains("dialog") Then
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If
        Try
            If OK Then
                PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
            End If
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text &= "¦Unknown fault with Print system."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before every print and every preview render. It resets the page and restart state so
    ''' each run starts at the top of the report.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As System.Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        ReleaseCapture()
        PageCount = 1
        RestartHere = 0

        ' SkipDialog is one-shot: when set, the dialog is skipped once and the flag is cleared.
        If SkipDialog Then                                              ' Ensures only one viewing of the Print Dialog can take place
            SkipDialog = False
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                RestartHere = 0
                ' Any answer but OK cancels the whole job.
                If .ShowDialog() <> DialogResult.OK Then
                    e.Cancel = True
                End If
            End With
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint

        Frm_PreviewSheet.StartTimer()

    End Sub

    ''' <summary>
    ''' Always builds the penalties table first, so the no-pilots check also stops a zeros-only
    ''' file.
    ''' </summary>
    Private Sub Output_CSV_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemCSV.Click, Menu_CSV.Click, OutputCSV.Click

        Dim Textstring As String
        Dim StrRd As String
        Dim StrWr As String
        Dim c As Integer
        Dim num As String
        Dim FileName1 As String
        Dim p As Integer
        Dim report As String
        Dim Line As String
        Dim colCounter As Integer
        Dim LastSeq As String

        If Lstv_Seq.CheckedItems.Count = 0 Then
            Msg_Text = "Hey!"
            Msg_Text &= "¦Check one or more sequences first ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        SetReportTitle()
        ReviewReportTitle(PenTitle)                                     ' allow edit of the Report's title text
        SetOutputTitleText(Menu_TitleEdit)              ' Ensures the changes are written to the CTX file.
        If OK = False Then Exit Sub                                        ' Drop out if the user elects not to print REPORT after review
        NoCanDo = False
        Textstring = ""
        MakePenaltiesTable()
        If OK = False Then Exit Sub

        ' Uses Flags as last loaded, before the GetxFlags call below.
        If Mid(Flags, 37, 1) = "3" Then GoTo Find_Zeros           ' Only collect the HZ data

        GetxFlags()
        Select Case Mid(Flags, 37, 1)

            Case "1", "2"

                Textstring = RepNameUsr & vbCrLf
                Textstring &= NameEvent & ", " & NameAirfield & vbCrLf
                Textstring &= "Contest date:" & NameDateRange & vbCrLf
                Textstring &= "Chief Judge: " & NameCJ & vbCrLf

            Case Else
                GoTo Find_Zeros

        End Select

        ' Output the Penalties of each Sequence
        Textstring &= vbCrLf
        RowP = 1
PrintLoop:
        report = PenTab(0, RowP) & ".  " & PenTab(1, RowP) & " - " & PenTab(2, RowP)
        Textstring &= report & vbCrLf & TAB & TAB & TAB
        Prow = RowP                                                 ' Put the RowP into a "working variables" holder
        RowP += 1
        ReDim PenTots(10)
        colCounter = 0
        StrRd = ""
        StrRd &= "F/O" & TAB
        StrRd &= "P.No" & TAB
        StrRd &= TAB
        For y As Integer = 3 To 12
            Line = PenTab(y, Prow)
            If Line > "" Then
                num = Microsoft.VisualBasic.Right(Line, Len(Line) - 4)
                StrWr = "Value " & Trim(Microsoft.VisualBasic.Left(Line, 4))
                Textstring &= num & TAB                                                                 ' ends with a TAB for CSV reading
                StrRd &= StrWr & TAB                                                                    ' ends with a TAB for CSV reading
                colCounter += 1
            End If
        Next

        Textstring &= vbCrLf & StrRd & vbCrLf
        Do
            colCounter = 0

            If PenTab(1, RowP) = NoPens Then
                Textstring &= vbCrLf & TAB & TAB & TAB & NoPens & vbCrLf & vbCrLf
                Exit Do
            End If
            StrRd = Mid(PenTab(1, RowP), 4, 3)
            Textstring &= StrRd & TAB
            ' Cuts PenTab(1) down to the pilot number in place. Every output handler rebuilds the
            ' tables before use.
            PenTab(1, RowP) = Microsoft.VisualBasic.Right(PenTab(1, RowP), 3)
            Textstring &= PenTab(1, RowP) & TAB
            Textstring &= PenTab(2, RowP) & TAB

            For ColCount As Integer = 3 To 12
                If PenTab(ColCount, Prow) > "" Then
                    Line = PenTab(ColCount, RowP)
                    Textstring &= PenTab(ColCount, RowP) & TAB                                          ' Can be negative
                    colCounter += 1
                    PenTots(ColCount - 2) += Math.Abs(Val(Line))                                        ' As positive values
                End If
            Next

            RowP += 1                                                                               ' one row per pilot
            If RowP > UBound(PenTab, 2) Then
                Textstring &= vbCrLf & vbCrLf & TAB & TAB & "Totals:" & TAB
                p = 0
                For y As Integer = 1 To 10
                    If PenTab(y + 2, Prow) > "" And Not PenTab(1, RowP - 1) = NoPens Then
                        Line = PenTots(y)
                        Textstring &= PenTots(y) & TAB
                        p += 1
                    End If
                Next
                Textstring &= vbCrLf
                GoTo GetNextPen
            End If
            Textstring &= vbCrLf                                                                     ' New pilot - use a CR
        Loop While PenTab(0, RowP) = ""                                                             ' each sequence has a lead number
        If Not PenTab(1, RowP) = NoPens Then
            Textstring &= vbCrLf & TAB & TAB & "Totals:" & TAB
            For y As Integer = 1 To 10
                If PenTab(y + 2, Prow) > "" And Not PenTab(1, RowP - 1) = NoPens Then
                    Line = PenTots(y)
                    Textstring &= PenTots(y) & TAB
                End If
            Next
            Textstring &= vbCrLf
            RowP -= 1
        End If
GetNextPen:
        RowP += 1
        ' Goes on while RowP + 1 is still within UBound(PenTab, 2).
        If RowP + 1 < UBound(PenTab, 2) Then
            GoTo PrintLoop
        ElseIf RowP + 1 = UBound(PenTab, 2) Then
            GoTo PrintLoop
        End If

        ' Flags "1" falls through into the zeros section so both reports go in one file.
        If Mid(Flags, 37, 1) = "2" Then GoTo WriteCombinedLines
        If Mid(Flags, 37, 1) = "3" Then GoTo WriteCombinedLines

Find_Zeros:
    ' Read the figure tables data into the Array
    ' and add it to the text for the file.
        If Mid(Flags, 37, 1) = "3" Then Textstring &= vbCrLf
        MakeZeroArray()
        If OK = False Then Exit Sub                     ' No pilots, an illegal PZ or an aborted calculation: no file
        Textstring &= vbCrLf

        Textstring &= RepNameUsr & vbCrLf
        Textstring &= NameEvent & ", " & NameAirfield & vbCrLf
        Textstring &= "Contest date:" & NameDateRange & vbCrLf
        Textstring &= "Chief Judge: " & NameCJ & vbCrLf

        If NoCanDo Then GoTo WriteCombinedLines         ' No zeros were found: no zero rows
        Zrow = 1                                        ' ZeroTab array row pointer 
        LastSeq = ""
        Do
            ' ZeroTab(0, Zrow + 1) changes with the sequence, so the sequence heading is written
            ' once per sequence.
            If Not LastSeq = ZeroTab(0, Zrow + 1) Then                 ' Get the next sequence's data.
                Textstring &= vbCrLf
                Textstring &= ZeroTab(1, Zrow)
                Textstring &= vbCrLf
                LastSeq = ZeroTab(0, Zrow + 1)
            End If
            Textstring &= ZeroTab(1, Zrow + 1) & TAB & TAB                          ' Sequence title row
            For y As Integer = 4 To 17
                If Not ZeroTab(y, Zrow) = "" Then
                    Textstring &= "J" & CStr(y - 3) & TAB
                End If
            Next

            Textstring &= vbCrLf
            Textstring &= ZeroTab(2, Zrow) & TAB                                    ' Pilot ID ROW
            Textstring &= ZeroTab(3, Zrow) & TAB                                    ' Figure ROW
            For y As Integer = 4 To 17
                If Not ZeroTab(y, Zrow) = "" Then
                    Textstring &= ZeroTab(y, Zrow) & TAB                            ' Marks ROW
                End If
            Next
            Textstring &= ZeroTab(18, Zrow + 1)                              ' Result note
            Textstring &= vbCrLf

            Textstring &= ZeroTab(3, Zrow + 1) & TAB                                    ' Aircraft
            Textstring &= TAB
            For y As Integer = 4 To 17                                      ' Resulting marks line
                If Not ZeroTab(y, Zrow + 1) = "" Then
                    Textstring &= ZeroTab(y, Zrow + 1) & TAB
                End If
            Next
            Textstring &= ZeroTab(19, Zrow + 1)
            Textstring &= vbCrLf

            Zrow += 2
            If Zrow >= UBound(ZeroTab, 2) Then Exit Do
        Loop

WriteCombinedLines:
        ' Make up the ConVer_Time_Date line
        MakeConVerTimeDate()
        Textstring &= vbCrLf
        Textstring &= TxStore1(1, 0) & vbCrLf & TxStore1(1, 1)

        Dim DialogSave As New SaveFileDialog
        If WorkFolder > "" Then
            DialogSave.InitialDirectory = WorkFolder
        Else
            DialogSave.InitialDirectory = DirWork
        End If
        DialogSave.RestoreDirectory = False
        ' The file holds tab-separated text even though the filter names csv.
        DialogSave.Filter = "Tab Separated Variable (CSV) files (*.csv)|*.csv"          ' To show only these file types to save
        Select Case Mid(Flags, 37, 1)
            Case "1"
                DialogSave.FileName = "Report of Penalties and HZ+PZ Awarded at " & NameEvent
            Case "2"
                DialogSave.FileName = "Report of Penalties Awarded at " & NameEvent
            Case Else
                DialogSave.FileName = "Report of HZ+PZ Awarded at " & NameEvent
        End Select

        If DialogSave.ShowDialog = DialogResult.OK Then                             ' If OK button clicked
            If DialogSave.FileName > "" Then
                FileName1 = DialogSave.FileName                                    ' Save the FileName
                c = LastSlash(FileName1)
                ' Remembers the chosen folder for the next export.
                WorkFolder = Microsoft.VisualBasic.Left(FileName1, c - 1)
                Try
                    ' The old file is deleted first. A file held open elsewhere makes the delete
                    ' fail, and the export stops before writing.
                    If My.Computer.FileSystem.FileExists(FileName1) = True Then
                        My.Computer.FileSystem.DeleteFile(FileName1)
                    End If
                Catch ex As Exception
                    Msg_Text = "Filename already in use ..."
                    Msg_Text &= "¦This file is open in another application and can't be over-written ..."
                    Msg_Text &= "¦Close the application and try again, or repeat this with a different filename."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                    Exit Sub
                End Try
                FileTx(FileName1, Textstring)
            End If
        End If
    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Me.Close()
    End Sub

    Private Sub Frm_PenaltiesReport_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' This closing procedure resets the Menu buttons of the main form.
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        ' Flag changes made on this form reach the ctx file when it closes.
        SaveCtxFile()       ' Ensure changes to the flags, highlight, etc. are saved in the .ctx file
    End Sub

End Class
