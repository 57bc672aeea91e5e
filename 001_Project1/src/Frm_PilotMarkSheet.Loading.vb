' Builds the marks-entry sheet for one pilot when the form loads, laying out every control at run
' time from the sheet data in RawShtInf and the stored marks in PilotMarks. It first checks the
' PZ-entry key field in keybd.txt against the contest year and may rewrite it. It then stops if
' the keyboard data or the pilot's K-factors are missing. The form and panels are sized from the
' judge, figure and penalty counts, and one column of mark boxes is created per judge, with extra
' K-factor rows beneath. A penalty panel follows, whose boxes read their values from PilotMarks.
' Every box is registered in TB_Ctrls under a coded name, given a running tab order and wired to
' shared key, focus and text-change handlers; the form-wide key and Shown handlers are attached
' last.
Imports System.IO

Partial Friend Class Frm_PilotMarkSheet
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs every time the form loads and leaves no control from the designer holding marks: each
    ''' label and text box is created here, placed by pixel arithmetic from the counts in RawShtInf
    ''' row 0, and filled from PilotMarks. Any early exit closes the form before anything is built.
    ''' </summary>
    Sub Frm_MarksEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                                   Handles MyBase.Load
        ' Marks entry form load operations

        Dim Fig As Integer         ' Judge row number in the pilot marks array
        Dim FigRow As Integer      ' Screeen location ro on which a Judges marks are to be entered
        Dim Jname As String        ' Used to hold the judge's mark from the pilot marks array
        Dim JpCol As Integer       ' Column location for the judge name and penalty values
        Dim Jrow As Integer        ' Pilot number for the line to be read from the judge's file
        Dim Namef As String        ' A textbox name
        Dim PtN As String          ' Temp pilot string used in splitting the name with nat
        Dim Ptype As String        ' Aircraft registration of this pilot
        Dim d As Integer           ' Temp integer variable number conditions
        Dim Figs As Integer        ' The number of figures this pilot is flying
        Dim Header As String       ' Will hold the judge's number, sheet type and/or K for summary sheet
        Dim FigLabelShift As Integer     ' Offset label shift for the judge label
        ' a is reused as the K-factor row index (1 to 3) and then as the penalty row counter;
        ' EntryP counts only the K-factor rows that are present, so they stack without gaps.
        Dim a, EntryP As Integer
        Dim PnRL As String
        Dim ExSts, ExFn As String
        ' Follows a in the K-factor loop, then is reset to 4 and used as the RawShtInf(2, n) slot
        ' being scanned for penalty boxes.
        Dim TstSeqCHZ As Integer
        Dim Msgans As String            ' holds button press response
        Dim x As Integer
        Dim JdgName As String           ' Judge label text
        Dim JdgFullName As String       ' Judge name label text
        Dim TextLocShift As Integer     ' Left position of the judge label
        Dim FigLoc As Integer           ' Offset to centre a label when its number is < 10
        Dim KFactorLoc As Integer       ' Left position of the K-factor labels
        Dim PensPerRow As Integer       ' Width of the penalties area
        Dim PensRowMates As Integer     ' No of pens across the penalties area
        Dim PensThisRow As Integer      ' No of pens to be displayed in this row
        Dim PnText As String            ' Penalty description
        Dim PnN As Integer              ' Penalty box counter
        Dim PenNo As Integer            ' Position of the penalty box in its row
        Dim PnFg As Integer             ' = 1 until the minutes box of the 4m-Free time is created
        Dim MinsTxt, SecsTxt As String  ' Minutes and seconds of the 4m-Free time

        ' Box count for the penalty panel is the standard plus extra penalties from sheet row 0,
        ' with one more added when slot 12 is filled because that slot is shown as separate
        ' minutes and seconds boxes.
        Dim StdPens As Integer = CInt(Val(RawShtInf(0, 3)))
        Dim ExtraPens As Integer = CInt(Val(RawShtInf(0, 4)))
        If RawShtInf(2, 12) > "" Then ExtraPens += 1   ' the 4m-Free time needs two entry boxes
        SeqNo = CInt(Val(RawShtInf(0, 16)))
        Dim NoofPens As Integer = StdPens + ExtraPens   ' number of pens required for ths pilot
        Dim SeqData As String = RawShtInf(0, 5)
        Dim SS As String = SeqDesc(12, SeqNo)
        Dim TstSeq As String = Mid(SeqData, 1, 3)      ' General purpose sequence number test
        Dim TabN As Integer = 1
        Dim PZentryEnable As Boolean = False
        ' The five characters from position 103 of keybd.txt hold the PZ-entry key setting; ex
        ' keeps them trimmed and sts keeps the whole text so the field can be written back in
        ' place.
        Dim sts As String = File.ReadAllText(DirSupp & "/keybd.txt")
        Dim ex As String = Trim(Mid(sts, 103, 5))

        ' determine if PZ entry is enabled, then
        ' check the year and warn if it appears to be incorrect on first load
        ExSts = "pilot" & CStr(PilotNumber).PadLeft(3, "0"c) & "_"
        ExFn = "seq" & CStr(SeqNo).PadLeft(2, "0"c) & "_"
        NextPilot = False
        Panel_Scoresheet.Visible = False
        SetMenuStatus(sender, e)
        ' GetKeyboardDataFile reports through the shared OK flag; when it is False the user is
        ' told and the form closes before any layout work.
        GetKeyboardDataFile()
        If Not OK Then
            Msg_Text = "The keyboard decode file Is missing ..."
            Msg_Text += vbCr & "You may need To re-install DRARATIA to ensure that this file Is available."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Me)
            Me.Close()
            Exit Sub
        End If

        ' Message text for the current setting: an empty or "32" field is reported as disabled,
        ' any other value as enabled on the 'X' key.
        Dim PZE As String = vbCr & "PZ marks entry in this computer is currently "
        If ex = "" OrElse ex = "32" Then
            PZE &= "disabled." & vbCr
        Else
            PZE &= "enabled using the 'X' key." & vbCr
        End If
        Dim F As String
        ' ContFileYear is compared as a two-digit year, so 23 or more gives F = "2023" for 23.
        ' PZentryEnable is really set when the current field does not match that year's expected
        ' value ("32" from 2023, "88" before), and it only decides whether the prompt appears.
        Select Case ContFileYear
            Case Is >= 23
                If Trim(ex) <> "32" Then PZentryEnable = True
                F = "20" & ContFileYear
            Case Else
                If ex <> "88" Then PZentryEnable = True
                F = "pre 2023"
        End Select
        If PZentryEnable Then
            Msg_Text = "Please check the PZ marks entry key setting in your computer ..."
            Msg_Text &= vbCr & "From 2023 onwards the CIVA Perception Zero (PZ) " &
                "judging mark is no longer used."
            Msg_Text &= PZE
            Msg_Text &= vbCr & "Select an option to set the DRARATIA PZ marks entry " &
                              "system for this " & F & " contest:"

            ' Both year branches offer two buttons; the first returns "Y" and applies the change,
            ' the second leaves keybd.txt as it is.
            Select Case ContFileYear
                Case Is >= 23
                    Msg_BtnTxt = "Disable the PZ entry key" & vbCr & "Leave this setting unchanged"
                    Msg_BtnDlg = "YN"
                    Msg_Type = "E"
                Case Else
                    Msg_BtnTxt = "Enable PZ entries via 'X' key" & vbCr & "Leave this setting unchanged"
                    Msg_BtnDlg = "YN"
                    Msg_Type = "E"
            End Select
            Msgans = ShowMessage(Me)
            If Msgans = "Y" Then
                Select Case ContFileYear
                    Case Is >= 23
                        ' Assigning to Mid overwrites the five-character field inside sts,
                        ' right-aligned with spaces, so the rest of the file text keeps its
                        ' positions when written back.
                        Mid(sts, 103, 5) = "   32"
                        File.WriteAllText(DirSupp & "/keybd.txt", sts)
                    Case Else
                        Mid(sts, 103, 5) = "   88"
                        File.WriteAllText(DirSupp & "/keybd.txt", sts)
                End Select
            End If
        End If

        Pan_Copies.Visible = False

        Timer_DropList.Interval = 250
        SetCalcType()

        ' PSelected holds one pilot at index 1, the pilot whose sheet is being opened.
        ReDim PSelected(1)
        PSelected(1) = PilotNumber

        CHZquery = False
        Disqualified = False
        DisqualFigNo = 0
        Pnl_DisQual.Visible = False
        SetDisqualGraphics()

        '  FPSetting = VAL(processing code) = 0 or 1 = normal penalty)
        '            = 2 CD has used coarse HZ, 3=penalties in all Js ; 4 = CD-pen CH-coarse
        FPsetting = Val(RawShtInf(0, 8))
        ' FPsetting is read with Val, so an empty or non-numeric field gives 0, which the colour
        ' and CHZ checks below treat like no special setting.
        Lab_ZeroPens.Text = " Press Spacebar To zero the Penalties"

        ' TB_Ctrls is emptied and ExtraP_Height zeroed because the load can run again on the same
        ' form, and both are built up again below.
        TB_Ctrls.Clear()
        ExtraP_Height = 0
        FormIsOpen = True
        SaveCloseFlag = False
        IsUpdated = False
        ' Swaps the last four characters of the contest path for " CJC.xml", so a path ending
        ' "Comp1.abc" gives "Comp1 CJC.xml" in the same folder.
        CjXf = Strings.Left(ContestFilePath, Len(ContestFilePath) - 4) & " CJC.xml"

        JudgeCount = RawShtInf(0, 0)
        FigCount = RawShtInf(0, 1)
        ' A figure count of 0 means no K-factors exist for this pilot; the sheet cannot be laid
        ' out, so the user is told and the form closes.
        If FigCount = 0 Then                          ' Pilot's K factors not defined yet.
            Msg_Text = "This Pilot's K-factors are not set!"
            Msg_Text = Msg_Text & vbCrLf & "Enter the Pilots K-factors etc., then return here."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Me.Close()
            Exit Sub
        End If
        ' Under tablet entry the next-pilot and save-and-close actions are all disabled; otherwise
        ' they are all enabled, so a reload always resets them.
        If Tablet_Marks_Entry Then
            Me.Btn_NextPilot.Enabled = False
            Me.Btn_SaveAndClose.Enabled = False
            Me.Menu_NextPilot.Enabled = False
            Me.Ctx_NextPilotToolStripMenuItem.Enabled = False
        Else
            Me.Btn_NextPilot.Enabled = True
            Me.Btn_SaveAndClose.Enabled = True
            Me.Menu_NextPilot.Enabled = True
            Me.Ctx_NextPilotToolStripMenuItem.Enabled = True
        End If
        Lab_FUexpl.Visible = False

        OvKfacs = Val(RawShtInf(0, 2))

        CJnum = Val(RawShtInf(0, 7))
        PtN = RawShtInf(0, 6)
        ' Pname drops the first five characters of the pilot field. The displayed text PtN keeps
        ' them and gets the nationality appended in brackets when one is stored.
        Pname = Strings.Right(PtN, Len(PtN) - 5)
        PnRL = Trim(Module_CtfToCtx.GetX(ExSts & "nat"))
        If PnRL > "" Then PtN += " (" & PnRL & ")"
        ex = Module_CtfToCtx.GetX(ExSts & "actype")
        Ptype = Module_CtfToCtx.GetX(ExSts & "acreg")
        Pilot = "  Pilot " & PtN & "  " & ex & "  " & Ptype
        Lab_9pt.Visible = False
        ' Each judge beyond four widens the form by one 70-pixel column, e.g. 6 judges give
        ' ExtraWidth 140.
        If JudgeCount > 4 Then ExtraWidth = (JudgeCount - 4) * 70
        ' Each figure row is 22 pixels high, and each extra K-factor row adds about 22 more; e.g.
        ' 10 figures with OvKfacs 2 give 220 + 57 = 277.
        ExtraK_Height = FigCount * 22
        Select Case OvKfacs         ' if allowing for a penalty k (pen for altitude say)
            Case 0
                ExtraK_Height += 12
            Case 1
                ExtraK_Height += 35
            Case 2
                ExtraK_Height += 57
            Case 3
                ExtraK_Height += 79
        End Select
        If NoofPens > 0 Then   ' calculate the height of the penarea panel
            PensPerRow = 400 + ExtraWidth ' set this area at this width
            ' With no extra width the area is 400 pixels, giving Int(400/90) = 4 boxes per row.
            ' Adding 0.99 before Int rounds the row count up, so 9 penalties give Int(2.25 + 0.99)
            ' = 3 rows and 8 give Int(2 + 0.99) = 2.
            PensRowMates = Int(PensPerRow / 90) ' calc No of pens across this area
            PenRows = Int(NoofPens / PensRowMates + 0.99)
            ' Each penalty row adds 45 pixels to the panel, starting at 61 for one row, and three
            ' or more rows are all sized as three.
            Select Case PenRows
                Case 1
                    ExtraP_Height += 61
                Case 2
                    ExtraP_Height += 106
                Case Else
                    ExtraP_Height += 151
            End Select
        End If
        ' Final size combines the fixed base with the figure, K-factor and penalty heights and the
        ' extra judge columns; LocateForm then positions the form.
        Me.Height = 240 + ExtraK_Height + ExtraP_Height   ' amend base length to allow new judge data
        Me.Width = 427 + ExtraWidth
        LocateForm(Me, Xloc, 140, Yloc, 35)

        GetxSeqGrps()    ' load these sequence data first
        GetPilotMarks()  ' then get the data marks just read in.
        Pan_Marks.Height = 105 + ExtraK_Height
        Pan_Marks.Width = 397 + ExtraWidth

        HdrStrip_PilotDetails.Text = Pilot

        ' Sequence caption is "Seq" plus the two-digit sequence number, e.g. "Seq03", then the
        ' long form of the first three characters of SeqData, then SeqData from its eighth
        ' character on.
        Lab_Seq.Text = "Seq" & Format(Val(RawShtInf(0, 16)), "00") & "  " &
                      LevShToLong(TstSeq) & "  " & Mid(SeqData, 8, Len(SeqData) - 7)
        Panel_Pens.Visible = False
        Ctx_Save.Enabled = False
        Lab_HZonly.Visible = False

        ' Define the top positions for the main menu buttons
        MarksTop = 35
        PenTop = 148 + ExtraK_Height           ' 105 + ExtraK_Height + 43
        ' Output, next-pilot, save-and-stay and exit buttons share one top edge below both the
        ' marks area and the penalty panel, so they move together when either grows.
        OutputTop = 156 + ExtraK_Height + ExtraP_Height
        NextPilotTop = 156 + ExtraK_Height + ExtraP_Height
        SaveStayTop = 156 + ExtraK_Height + ExtraP_Height   ' line up
        ExitTop = 156 + ExtraK_Height + ExtraP_Height       ' position
        SeqLock()       ' if the sequence IS locked diable input
        NoPrint = False
        SF_Void = False
        SF = 0
        JdgName = ""
        ShowDisqual()

        ' Left empty so the first mark box created takes its name, i.e. figure 1 of the first
        ' judge column.
        MTB1name = ""  ' Ready this string to be used to find first Jxx1 textbox name

        ' Indexed from 1 to JudgeCount, one slot per judge column, each filled with that judge's
        ' number; slot 0 is not filled here.
        ReDim JdgMatrix(JudgeCount)  ' Dimension the array to store judges' cpb nos.

        Lab_HZonly.Visible = False

        For Jrow = 1 To JudgeCount

            ' Judge columns are 70 pixels apart starting at 90, so judges 1, 2 and 3 sit at 90,
            ' 160 and 230.
            JpCol = 90 + (Jrow - 1) * 70
            ' The first two characters of the judge's header give the number used as the
            ' PilotMarks row for this judge's marks.
            Fig = Val(Mid(RawShtInf(1, Jrow), 1, 2))

            ' major fig loop per judge begin
            For Figs = 1 To FigCount
                JdgCpbNo = Val(Mid(RawShtInf(1, Jrow), 1, 2))
                JdgMatrix(Jrow) = JdgCpbNo
                ' Figure rows are 22 pixels apart from 99, so figure 3 sits at 143.
                FigRow = 99 + ((Figs - 1) * 22)

                ' The judge title and full-name labels are made once per column, on the first
                ' figure pass.
                If Figs = 1 Then
                    JdgCpbNo = Val(Mid(RawShtInf(1, Jrow), 1, 2))
                    ' Under setting 4 the judge whose number matches the first two characters of
                    ' J15_FP4 is titled "CHZ". FigLabelShift is subtracted from the left edge, so
                    ' -12 moves that title 12 pixels right and the chief judge's 5 moves it left.
                    If FPsetting = 4 And JdgCpbNo = Val(Strings.Left(J15_FP4, 2)) Then
                        JdgName = "CHZ"
                        FigLabelShift = -12
                    ElseIf JdgCpbNo = CJnum Then
                        JdgName = "C/Judge " & JdgCpbNo
                        FigLabelShift = 5
                    Else
                        JdgName = "Judge " & JdgCpbNo
                        FigLabelShift = 0
                    End If
                    ' Two-digit judge numbers make a longer title, so it starts 4 pixels further
                    ' left.
                    If JdgCpbNo < 10 Then
                        TextLocShift = JpCol
                    Else
                        TextLocShift = JpCol - 4
                    End If
                    Dim lc As New Label
                    Pan_Marks.Controls.Add(lc)
                    With lc
                        .Location = New Point(TextLocShift - FigLabelShift, 50)
                        .Width = 65
                        .Height = 15
                        .Font = New Font(lc.Font, FontStyle.Regular)
                        .Text = JdgName
                        .BackColor = Color.Transparent
                        .BringToFront()
                    End With
                    Dim ln As New Label
                    Pan_Marks.Controls.Add(ln)
                    ' The CHZ column under setting 4 is labelled as the summary sheet instead of a
                    ' judge name taken from its header.
                    If FPsetting = 4 And JdgCpbNo = Val(Strings.Left(J15_FP4, 2)) Then
                        JdgFullName = "Summary Sheet"
                    Else
                        Header = RawShtInf(1, Jrow)
                        JdgFullName = SplitJname(Header)
                    End If

                    With ln
                        .Location = New Point(JpCol - 12, 66)
                        .Width = 70
                        .Height = 32
                        .TextAlign = ContentAlignment.TopCenter
                        .Font = Lab_Seq.Font
                        .Text = JdgFullName
                        .ForeColor = Color.DarkBlue
                        .BackColor = Color.Transparent
                        .BringToFront()
                    End With
                End If

                ' Figure number, code and K-factor labels are shared by all judge columns, so they
                ' are only created while building the first column.
                If Jrow = 1 Then
                    Dim lc1 As New Label 'Fig
                    Pan_Marks.Controls.Add(lc1)
                    Header = Figs  '  Sets string to be converted into label.text 1 to F
                    FigLoc = 0      ' used to shift label centre back when fig no. > 10
                    If Figs < 10 Then FigLoc = 6

                    With lc1
                        .Text = Header
                        ' The last Val(RawShtInf(4, 0)) figures are shown in red italic; e.g. with
                        ' 10 figures and a value of 2, figures 9 and 10.
                        If Figs <= FigCount - Val(RawShtInf(4, 0)) Then ' if a regular fig type
                            .Location = New Point(17 + FigLoc, FigRow + 3)
                            .Font = Lab_Seq.Font
                            .ForeColor = Color.Black
                            .BackColor = Color.Transparent
                            .Width = 35
                        Else  ' Display the free figure details indicator 
                            .Location = New Point(19, FigRow + 3)
                            .Font = New Font(Lab_Seq.Font, FontStyle.Italic)
                            .ForeColor = Color.Red
                            .BackColor = Color.Transparent
                            .Width = 35
                        End If
                        .BringToFront()
                    End With

                    ' With four or more judges the figure number is repeated on the right edge,
                    ' which moves right with ExtraWidth.
                    If JudgeCount >= 4 Then
                        Dim lc3 As New Label 'Fig to the right hand side 
                        Pan_Marks.Controls.Add(lc3)
                        With lc3
                            .Text = Header
                            .Location = New Point(FigLoc + 364 + ExtraWidth, FigRow + 3)
                            .Font = Lab_Seq.Font
                            .ForeColor = Color.Black
                            .BackColor = Color.Transparent
                            .Width = 25
                        End With
                    End If

                    ' The code column appears only for "K2" sheets when the processing field is
                    ' not "3". A blank code is shown as "[ ? ]", marks the sheet void through
                    ' SF_Void and adds one to SF.
                    If RawShtInf(0, 11) = "K2" And RawShtInf(0, 8) <> "3" Then
                        Dim lc2 As New Label    ' Code number use for K2 psq only
                        Pan_Marks.Controls.Add(lc2)

                        Header = Trim(RawShtInf(5, Figs))
                        FigLoc = 0
                        If Header = "" Then
                            Header = "[ ? ]"
                            SF_Void = True
                            SF += 1
                        ElseIf Val(Header) < 10 Then
                            FigLoc = 6
                        End If
                        ' The version label depends on the single field RawShtInf(5, 21), so it is
                        ' set again on each figure row with the same result.
                        If Trim(RawShtInf(5, 21)) > "" Then     ' if FU version added to FU data then display it
                            Lab_FUversion.Text = RawShtInf(5, 21)
                            Lab_FUexpl.Visible = True
                        Else
                            Lab_FUversion.Text = ""
                            Lab_FUexpl.Visible = False
                        End If
                        Lab_FUversion.BringToFront()
                        Lab_FUexpl.BringToFront()

                        With lc2
                            .Location = New Point(37 + FigLoc, FigRow + 3)
                            .Text = Header
                            .Font = Lab_Seq.Font
                            .Width = 25
                            If IsNumeric(Header) Then  ' number indicates a genreal Fig 
                                .ForeColor = Color.Green   ' suggests an AdLib manoeuvre
                            Else
                                .ForeColor = Color.Blue
                            End If
                            .BackColor = Color.Transparent
                            .BringToFront()
                        End With

                    Else
                        Lab_FUversion.Text = ""
                        Lab_FUexpl.Visible = False
                    End If

                    Dim lcK As New Label 'K factor of fig
                    Pan_Marks.Controls.Add(lcK)
                    Header = Trim(RawShtInf(4, Figs))
                    FigLoc = 0
                    If Val(Header) < 10 Then
                        FigLoc = 6
                    End If
                    ' K-factors move right to 60 to make room for the code column, otherwise they
                    ' sit at 51.
                    If RawShtInf(0, 11) = "K2" And RawShtInf(0, 8) <> "3" Then KFactorLoc = 60 Else KFactorLoc = 51

                    With lcK
                        .Text = Header
                        .BackColor = Color.Transparent
                        If Figs <= FigCount - Val(RawShtInf(4, 0)) Then ' if a regular fig type
                            .Location = New Point(KFactorLoc + FigLoc, FigRow + 3)
                            .Font = Lab_Seq.Font
                            .ForeColor = Color.MediumOrchid
                            .Width = 30
                        Else  ' Display the free figure details indicator 
                            .Location = New Point((KFactorLoc - 3) + FigLoc, FigRow + 3)
                            .Font = New Font(Lab_Seq.Font, FontStyle.Italic)
                            .ForeColor = Color.RoyalBlue
                            .Width = 30
                        End If
                        .BringToFront()
                    End With

                End If

                ' Each mark box gets the same shared handlers; only figure boxes get the KeyPress
                ' handler PZhandler, as K-factor boxes below are wired without it.
                Dim tb As New TextBox       ' the marks text box for this fig 

                With tb
                    Pan_Marks.Controls.Add(tb)
                    AddHandler .KeyPress, AddressOf PZhandler
                    AddHandler .KeyDown, AddressOf KF_MarkTrans
                    AddHandler .GotFocus, AddressOf Tbox_enter
                    AddHandler .LostFocus, AddressOf Tbox_exit
                    AddHandler .TextChanged, AddressOf TextJustChanged
                End With
                ' Box names encode figure and judge number, e.g. figure 3 of judge 7 is "F03J07";
                ' TB_Ctrls stores each box under this name as its key.
                Namef = "F" & Format(Figs, "00") & "J" & Format(JdgCpbNo, "00")
                If MTB1name = "" Then
                    MTB1name = Namef
                End If
                TB_Ctrls.Add(tb, Namef, Nothing, Nothing)

                ' Row 50 is mapped to row 15, so such a judge's marks are read from row 15 of
                ' PilotMarks.
                d = Fig
                If d = 50 Then   ' cope with CD-marked row the K-value ONLY for this judge mark
                    d = 15
                End If
                Jname = PilotMarks(d, Figs)
                ' An "HZ" mark is shown as "CHZ" for the chief judge when FPsetting is below 3, or
                ' for the J15_FP4 judge under setting 4.
                If (Jname = "HZ") And (JdgCpbNo = CJnum) And (FPsetting < 3) Then
                    Jname = "CHZ"
                ElseIf (Jname = "HZ") And (JdgCpbNo = Val(Strings.Left(J15_FP4, 2))) And (FPsetting = 4) Then
                    Jname = "CHZ"
                End If
                With tb
                    .Name = Namef
                    .Location = New Point(JpCol, FigRow)
                    .Width = 44
                    .Text = FileMarkGet(Jname)
                    .Font = New Font(Btn_NextPilot.Font, FontStyle.Bold)
                    .ForeColor = Color.DarkBlue
                    .TextAlign = HorizontalAlignment.Center
                    ' TabN increases by one per box across all loops, so tabbing runs down one
                    ' judge's figures and K-factor rows before the next judge, then through the
                    ' penalties.
                    .TabIndex = TabN
                    .BringToFront()

                    ' Chief judge boxes take CJcolour under settings 1 and 2; under 2 any mark
                    ' other than "CHZ" is greyed. Under setting 4 the J15_FP4 judge takes
                    ' CJcolour, and every other box is ivory.
                    If JdgCpbNo = CJnum Then
                        If FPsetting = 1 Then
                            .BackColor = CJcolour
                        ElseIf (FPsetting = 2) Then
                            .BackColor = CJcolour
                            If .Text <> "CHZ" Then
                                .ForeColor = Color.LightGray
                            End If
                        Else
                            .BackColor = Color.Ivory
                        End If
                    Else                                ' else treat this as the normal case
                        If (FPsetting = 4) And JdgCpbNo = Val(Strings.Left(J15_FP4, 2)) Then
                            .BackColor = CJcolour
                        Else
                            .BackColor = Color.Ivory
                        End If
                    End If
                End With
                TabN += 1
            Next Figs

            ' Header text depends only on sheet fields, so it is recalculated for each judge with
            ' the same outcome; code-type sequences "U" and "K" get a "Code" heading, others "SF".
            Lab_FigInfo.Text = "Fig             K"
            If FPsetting <> 3 Then
                If RawShtInf(0, 11) = "K2" Then
                    Select Case SeqDesc(12, SeqNo)
                        Case "U", "K"
                            Lab_FigInfo.Text = "Fig   Code    K"
                        Case Else
                            Lab_FigInfo.Text = "Fig    SF        K"
                    End Select
                End If
            End If

            Lab_FigInfo.Location = New Point(15, 82)

            If JudgeCount >= 4 Then
                Lab_FigNoRight.Location = New Point(364 + ExtraWidth, 78)
            Else
                Lab_FigNoRight.Visible = False
            End If

            ' FigRow still holds the last figure's row, so the HZ-only note lands one row below
            ' the chief or CHZ column's final figure.
            Select Case FPsetting
                Case 2
                    If JdgCpbNo = CJnum Then
                        Lab_HZonly.Visible = True
                        Lab_HZonly.Location = New Point(JpCol, FigRow + 22)
                    End If
                Case 4
                    If JdgName = "CHZ" Then
                        Lab_HZonly.Visible = True
                        Lab_HZonly.Location = New Point(JpCol, FigRow + 22)
                    End If
            End Select

            ' Only filled entries among RawShtInf(2, 1 to 3) get a row, and EntryP packs them;
            ' after 10 figures (FigRow 297) the first extra label sits at 334.
            If OvKfacs > 0 Then
                TstSeqCHZ = 0
                EntryP = 0
                For a = 1 To 3
                    TstSeqCHZ += 1
                    If RawShtInf(2, a) > "" Then  ' If the P1, P2, P3 text > ""
                        EntryP += 1
                        If Jrow = 1 Then            ' Label for the K factor extra numbers
                            Dim lc1 As New Label
                            Pan_Marks.Controls.Add(lc1)
                            With lc1
                                .Font = Lab_Seq.Font
                                .Location = New Point(12, FigRow + 15 + (EntryP * 22))
                                .Text = Mid(RawShtInf(2, a), 5, 4)
                                .BackColor = Color.Transparent
                                .BringToFront()
                            End With
                        End If
                        '------------------------------------------------------------
                        ' enter this data by using the controls created at runtime
                        '------------------------------------------------------------
                        If (RawShtInf(0, 11) = "K2") And (RawShtInf(0, 8) <> "3") Then  ' code right hand column 
                            Dim lc2 As New Label
                            Pan_Marks.Controls.Add(lc2)
                            ' Code column shows "0" and "1" for the first two K rows and a blank
                            ' for the third; Val("") is 0, so the blank still gets the 6-pixel
                            ' shift.
                            If a < 3 Then Header = a - 1 Else Header = ""
                            FigLoc = 0
                            If Val(Header) < 10 Then FigLoc = 6
                            With lc2
                                .Location = New Point(37 + FigLoc, FigRow + 15 + (EntryP * 22))
                                .Text = Header
                                .Font = Lab_Seq.Font
                                .Width = 25
                                If IsNumeric(Header) Then  ' number indicates a genrral Fig 
                                    .ForeColor = Color.Green   ' suggests an AdLib manoeuvre
                                Else
                                    .ForeColor = Color.Blue
                                End If
                                .BackColor = Color.Transparent
                                .BringToFront()
                            End With
                        End If
                        '------------------------------------------------------------------------------------
                        Dim lcK As New Label
                        Pan_Marks.Controls.Add(lcK)
                        Header = Trim(RawShtInf(3, a))
                        FigLoc = 0
                        If Val(Header) < 10 Then FigLoc = 6
                        ' Without the code column these K labels start at 50, one pixel left of
                        ' the figure K-factors at 51.
                        If RawShtInf(0, 11) = "K2" And RawShtInf(0, 8) <> "3" Then KFactorLoc = 60 Else KFactorLoc = 50

                        With lcK
                            .Text = Header
                            .BackColor = Color.Transparent
                            .Location = New Point(KFactorLoc + FigLoc, FigRow + 15 + (EntryP * 22))
                            .Font = Lab_Seq.Font
                            .ForeColor = Color.MediumOrchid
                            .Width = 30
                            .BringToFront()
                        End With

                        Dim tbK As New TextBox
                        Pan_Marks.Controls.Add(tbK)
                        AddHandler tbK.KeyDown, AddressOf KF_MarkTrans
                        AddHandler tbK.GotFocus, AddressOf Tbox_enter
                        AddHandler tbK.LostFocus, AddressOf Tbox_exit
                        AddHandler tbK.TextChanged, AddressOf TextJustChanged

                        ' K-factor boxes are named by row and judge, e.g. "K02J07", and their
                        ' marks come from PilotMarks columns 21 to 23.
                        Namef = "K" & Format(a, "00") & "J" & Format(JdgCpbNo, "00")
                        TB_Ctrls.Add(tbK, Namef, Nothing, Nothing)
                        d = Fig
                        If d = 50 Then   ' cope with CD-marked row the K-value ONLY for this judge mark
                            d = 15
                        End If
                        Jname = PilotMarks(d, 20 + TstSeqCHZ)
                        If Jname = "HZ" And JdgCpbNo = CJnum And (FPsetting < 3) Then
                            Jname = "CHZ"
                        ElseIf Jname = "HZ" And (FPsetting = 4) And (JdgCpbNo = Val(Strings.Left(J15_FP4, 2))) Then
                            Jname = "CHZ"
                        End If
                        With tbK
                            .Name = Namef
                            .Location = New Point(JpCol, FigRow + 12 + (EntryP * 22))
                            .Width = 44
                            .Text = FileMarkGet(Jname)
                            .Font = New Font(Btn_NextPilot.Font, FontStyle.Bold)
                            .ForeColor = Color.DarkBlue
                            .TextAlign = HorizontalAlignment.Center
                            .TabIndex = TabN
                            .BringToFront()
                            If JdgCpbNo = CJnum Then   '           Start of values in K penalty factor boxes
                                If FPsetting = 1 Then
                                    .BackColor = CJcolour
                                ElseIf (FPsetting = 2) Then
                                    .BackColor = CJcolour
                                    If .Text <> "CHZ" Then
                                        .ForeColor = Color.LightGray
                                    End If
                                Else
                                    .BackColor = Color.Ivory
                                End If
                            ElseIf (FPsetting = 4) And JdgCpbNo = Val(Strings.Left(J15_FP4, 2)) Then
                                .BackColor = CJcolour
                            Else
                                .BackColor = Color.Ivory
                            End If

                        End With
                        TabN += 1
                    End If
                Next a         ' <--- NEXT K factor ---

            End If
        Next Jrow     ' <--- NEXT judge ---

        ' The penalty panel sits at PenTop, directly under the marks area, and is 15 pixels taller
        ' than the penalty height added to the form.
        If PenRows >= 1 Then    ' calculate the height of the penarea panel
            Panel_Pens.Visible = True
            ' Draw the Panel_Pens panel based on the amount of text and labels identified
            With Panel_Pens
                .Location = New Point(7, PenTop)
                .Width = 397 + ExtraWidth
                .Height = ExtraP_Height + 15
                .Font = Lab_Seq.Font
                .BringToFront()
            End With

            PnN = 1
            PenNo = 0
            PnFg = 1
            TstSeqCHZ = 4
            ' NoofPens is reduced by a full row each time, so PensThisRow is a full row or the
            ' remainder; e.g. 9 boxes at 4 per row give 4, 4, then 1.
            For a = 1 To PenRows
                If a > 1 Then
                    NoofPens -= PensRowMates
                    If NoofPens < 1 Then
                        Exit For
                    End If
                End If
                If NoofPens >= PensRowMates Then PensThisRow = PensRowMates Else PensThisRow = NoofPens
                PenNo = 0
                ' Scans penalty slots from 4 upward and makes a label and box only for filled
                ' slots, so PenNo counts placed boxes, not slots.
                Do
                    Namef = ""
                    If RawShtInf(2, TstSeqCHZ) > "" Then
                        Dim lp As New Label
                        Panel_Pens.Controls.Add(lp)
                        ' Slot 12 is visited twice, first for minutes (PnFg 1) and then seconds,
                        ' because the slot counter does not advance after "T9m" is made.
                        If TstSeqCHZ = 12 Then
                            If PnFg = 1 Then PnText = "P09 4m-Free: Mins" Else PnText = "P09 4m-Free: Secs"
                        Else
                            PnText = RawShtInf(2, TstSeqCHZ)
                        End If
                        With lp
                            .AutoSize = False
                            .Width = 90
                            .Height = 15
                            .TextAlign = ContentAlignment.TopCenter
                            .Font = Lab_Seq.Font
                            ' Boxes are 87 pixels apart across and rows 47 apart, so the third box
                            ' of row 2 has its label at (184, 75) and its text box at (206, 92).
                            .Location = New Point(10 + PenNo * 87, 28 + (a - 1) * 47)
                            ' Drops the first three characters and trims, so "P09 4m-Free: Mins"
                            ' becomes "4m-Free: Mins".
                            .Text = Trim(Mid(PnText, 4, Len(PnText) - 3))
                            .BackColor = Color.Transparent
                            .BringToFront()
                        End With

                        Dim tp As New TextBox
                        Panel_Pens.Controls.Add(tp)
                        AddHandler tp.KeyDown, AddressOf Pen_MarkInput
                        AddHandler tp.TextChanged, AddressOf PenChars
                        AddHandler tp.GotFocus, AddressOf Tbox_enter
                        AddHandler tp.LostFocus, AddressOf Pbox_exit
                        ' Slots 4 to 11 become "P01" to "P08", slot 12 gives "T9m" then "T9s", and
                        ' slot 15 gives "T10".
                        Select Case TstSeqCHZ
                            Case Is < 12
                                Namef = "P" & Format(TstSeqCHZ - 3, "00")
                            Case 12
                                If PnFg = 1 Then
                                    Namef = "T9m"
                                    PnFg += 1
                                Else
                                    Namef = "T9s"
                                End If
                            Case Else
                                Namef = "T10"
                        End Select
                        TB_Ctrls.Add(tp, Namef, Nothing, Nothing)
                        ' d still holds the PilotMarks row of the last judge built above. Slot 15
                        ' is read as 13, so the column is 20 plus the slot: slot 4 reads column
                        ' 24, slot 12 column 32 and slot 15 column 33. An empty value falls back
                        ' to row 2.
                        x = TstSeqCHZ
                        If x = 15 Then x = 13
                        Jname = PilotMarks(d, 23 + x - 3)
                        If Jname = "" Then Jname = PilotMarks(2, 23 + x - 3)
                        ' "Blk", three spaces or an empty value show as a blank box; any other
                        ' value goes through Val, so "007" shows as "7".
                        If Jname = "Blk" Or Jname = "   " Or Jname = "" Then
                            Jname = ""
                        Else
                            Jname = CStr(Val(Jname))
                        End If
                        If Namef.StartsWith("T9") Then
                            MinsTxt = ""
                            SecsTxt = ""
                            ' Both 4m-Free boxes read the same stored value; SecsToMinsSecs splits
                            ' it, and each box keeps only its own part.
                            SecsToMinsSecs(Jname, MinsTxt, SecsTxt)
                            If Namef = "T9m" Then
                                Jname = MinsTxt
                            ElseIf Namef = "T9s" Then
                                Jname = SecsTxt
                            End If
                        End If
                        With tp
                            .Name = Namef
                            .Location = New Point(32 + PenNo * 87, 45 + (a - 1) * 47)
                            .Width = 44
                            .MaxLength = 3
                            .Text = Jname
                            .Font = New Font(Btn_NextPilot.Font, FontStyle.Bold)
                            .TextAlign = HorizontalAlignment.Center
                            .ForeColor = Color.DarkRed
                            .BackColor = Color.FromArgb(255, 230, 255)
                            .TabIndex = TabN
                            .BringToFront()
                        End With
                        TabN += 1
                        PnN += 1
                        PenNo += 1
                    End If
                    ' After slot 12 the scan jumps to 15, so slots 13 and 14 never get a box.
                    If Namef <> "T9m" Then TstSeqCHZ += 1
                    If TstSeqCHZ > 12 Then TstSeqCHZ = 15
                Loop While PenNo < PensThisRow
            Next a
        End If

        LocateMajorItems()    ' Locate the Menu controls and components 

        ' Setting Text on the new boxes raises their TextChanged handlers, so the update flag and
        ' Save item are cleared again once everything is built.
        IsUpdated = False
        Ctx_Save.Enabled = False
        Lab_HZonly.BringToFront()

        DoFlagSettings()

        Lab_ZeroPens.Visible = False

        Lab_ZeroPens.Visible = False
        ' The form-wide key and Shown handlers are attached only after every control has been
        ' built. A rerun of the load (after a swap) takes the earlier ones off first.
        RemoveHandler KeyDown, AddressOf AnyTime_KeyDown
        RemoveHandler KeyUp, AddressOf AnyTime_KeyUp
        RemoveHandler Shown, AddressOf ShowWhenLoaded
        AddHandler KeyDown, AddressOf AnyTime_KeyDown
        AddHandler KeyUp, AddressOf AnyTime_KeyUp
        AddHandler Shown, AddressOf ShowWhenLoaded

    End Sub

End Class
