' Fills the pilot selector of Frm_PilotToMark and drives its print, upload and settings menus.
' PilotCombo_SortData reads display options from the shared Flags string through GetxFlags. It
' picks a status message from the FO_Mk, FO_Ct and FO_Nf counts, builds one line per pilot through
' BuildComboPilot, sorts the lines and selects the first. Each line ends with a five-character
' pilot and sequence tail, which the selection handlers read back to load the photo, team flag and
' approval state. Option controls write single characters into Flags and store them with
' PutxFlags, some also with SaveCtxFile, before the list is rebuilt.
#Region "Imports"

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Math

Imports System.Diagnostics.Process
Imports System.Drawing.Color

#End Region

Partial Friend Class Frm_PilotToMark
    Inherits System.Windows.Forms.Form

#Region "Subroutines"

    ''' <summary>
    ''' Rebuilds ComboPilotName for the current sequence or group. Pilots whose status PilotDat(4,
    ''' n) is "W" go first, then "F" pilots, unless the counts say no order applies, in which case
    ''' every pilot is listed. The entries are then re-sorted as whole strings, so the prefix chosen
    ''' by Rad_Set and the name order chosen by PilotSort decide the final order.
    ''' </summary>
    Private Sub PilotCombo_SortData()

        If ComboPilotName.Enabled = False Then Exit Sub ' there are no data to mark
        ' -------------------------
        ' GET THE NUMBER OF PILOTS 
        ' -------------------------
        Dim chk2 As Integer = UBound(PilotDat, 2)
        If chk2 = 0 Then Exit Sub 'PIlots not loaded
        '----------------------------------------------

        GetxFlags()
        ' Flags char 2 holds the prefix mode used by BuildComboPilot: 1 is the PilotDat(3) code, 2
        ' is "P" plus the pilot number, 3 is "ID" plus PilotDat(5). Char 90 holds the name order,
        ' where 1 puts the first name first. Val of a non-digit gives 0.
        Rad_Set = Val(Mid(Flags, 2, 1))
        PilotSort = Val(Mid(Flags, 90, 1))
        Dim zz As Integer, NmCt As Integer
        Dim CodeSort As Integer = 0
        ' SorG is the first letter of the selected sequence/group entry; "G" adds the group column
        ' to each line.
        SorG = VB.Left(ComboSeqGrp.SelectedItem.ToString, 1)

        ' set the number of lines presented in the DROP DOWN box
        '-------------------------------------------------------
        ComboPilotName.Items.Clear()

        ' Each branch sets ShownMsg for DoMessageLine and sizes the drop-down at 17 pixels per
        ' line. Example: 12 pilots, none marked or cut, all 12 without order info gives message 2
        ' and height 204, later capped at 198.
        If FO_Mk = 0 And FO_Ct = 0 And FO_Nf = chk2 And chk2 > 0 Then
            ' the Sequence or Group has no FO info
            ShownMsg = 2
            ComboPilotName.DropDownHeight = chk2 * 17

        ElseIf FO_Ct = chk2 Then
            ' All pilots are CUT
            ShownMsg = 2
            ' When every pilot is cut, FO_Nf is forced to the pilot count so message 2 reports all
            ' of them as available.
            FO_Nf = chk2
            ComboPilotName.DropDownHeight = chk2 * 17

        ElseIf chk2 = 0 And FO_Ct = 0 And FO_Mk = 0 Then
            ShownMsg = 1
            ComboPilotName.DropDownHeight = 17

        ElseIf FO_Mk = 0 And FO_Ct > 0 And FO_Nf = 0 And chk2 > 0 Then
            ' FO data exist but for this sequence all pilots are cut
            ShownMsg = 3
            ComboPilotName.DropDownHeight = 17

        ElseIf FO_Mk > 0 And FO_Ct > 0 And chk2 > 0 Then
            ShownMsg = 4
            ComboPilotName.DropDownHeight = FO_Mk * 17

        ElseIf chk2 > 0 And FO_Ct = 0 And FO_Mk = 0 Then
            ' No order counts at all: message 5, and FO_Mk is set to the pilot count so the
            ' message reports that many pilots.
            ShownMsg = 5
            ComboPilotName.DropDownHeight = 17
            FO_Mk = chk2
        Else
            ShownMsg = 5
            ' DropDownHeight rejects values below 1, so a zero or negative FO_Mk falls back to a
            ' single line here.
            Try
                ComboPilotName.DropDownHeight = FO_Mk * 17
            Catch ex As Exception
                ComboPilotName.DropDownHeight = 17
            End Try
        End If
        If ComboPilotName.DropDownHeight > 198 Then ComboPilotName.DropDownHeight = 198 '10 x 17 + Scroll bar width

        ' ----------------------------------------------------------
        ' Start to put the pilots names INTO the PILOT NAME SELECTOR
        ' ----------------------------------------------------------

        CodeSort = 0
        Dim ComTx$ = ""

        'Do WUs first 
        For zz = 1 To chk2
            ' W-status pilots get a "W" prefix on their PilotDat(3) code; the StartsWith test
            ' keeps the prefix from doubling on later rebuilds.
            If PilotDat(4, zz) = "W" Then
                If Not PilotDat(3, zz).StartsWith("W") Then PilotDat(3, zz) = "W" + PilotDat(3, zz)
                BuildComboPilot(ComTx, CodeSort, zz)
            End If
        Next
        For zz = 1 To chk2
            ' "F" pilots are added, and message 2 adds every pilot. When nothing is marked and
            ' FO_Wu is 0 but cut or unordered pilots exist, the pilot is added and ShownMsg
            ' becomes 2, so later pilots also pass the first test.
            If PilotDat(4, zz) = "F" Or ShownMsg = 2 Then
                BuildComboPilot(ComTx, CodeSort, zz)
            ElseIf FO_Wu = 0 And FO_Mk = 0 And FO_Ct + FO_Nf > 0 Then
                BuildComboPilot(ComTx, CodeSort, zz)
                ShownMsg = 2
            Else 'skip eliminated pilot
            End If
        Next

        '---------------------------------------------------------------------------
        ' SORT THE PILOT NAME DATA ALPHABETICALY (ASCENDING)
        ' THEN DISPLAY IT
        '---------------------------------------------------------------------------
        Dim qqq As Integer = ComboPilotName.Items.Count - 1
        ' The entries are copied to an array for Array.Sort. With no entries qqq is -1, the array
        ' is empty and both loops are skipped.
        Dim IL(qqq) As String

        For zz = 0 To ComboPilotName.Items.Count - 1
            IL(zz) = ComboPilotName.Items(zz).ToString
            If IL(zz).StartsWith("W") Then NmCt += 1
        Next

        ' Sorting the full line means the prefix, then the name, sets the order; the trailing
        ' pilot/sequence digits only separate otherwise equal lines.
        Array.Sort(IL)
        ComboPilotName.Items.Clear()
        For zz = 0 To qqq
            ComboPilotName.Items.Add(IL(zz))
        Next

        '============================================
        ' SET THE BACKGROUND COLOUR OF THE COMBO BOX
        '============================================
        If Ckb_AddPrefix.Checked = True Then
            ' Bisque marks prefix mode 3, or any other Rad_Set value, while prefixes are switched
            ' on.
            Select Case Rad_Set
                Case 1, 2
                    ComboPilotName.BackColor = Honeydew
                Case Else
                    ComboPilotName.BackColor = Bisque
            End Select
        Else
            ComboPilotName.BackColor = Honeydew
        End If

        '---------------------------------------
        ' Move on to show some message possibly
        '---------------------------------------
        DoMessageLine()

        ' After the Clear the index is -1, so setting 0 fires SelectedIndexChanged and loads the
        ' first pilot.
        If ComboPilotName.Items.Count > 0 Then
            ComboPilotName.SelectedIndex = 0
        Else
            ComboPilotName.SelectedIndex = -1 'Nothing to load
        End If

    End Sub

    ''' <summary>
    ''' Appends one display line for pilot row pn. The line holds the prefix (when Flags char 73 is
    ''' "Y"), an optional group column, the name, an optional " - code", then 80 spaces and a
    ''' five-character tail. Example: PilotDat(0) "007" and PilotDat(7) "3" give the tail "00703",
    ''' which the handlers split into pilot 7 and sequence 3. The split relies on PilotDat(0) being
    ''' three characters.
    ''' </summary>
    Private Sub BuildComboPilot(ComTx$, Padd As Integer, pn As Integer)

        ' -------------------------
        ' BUILD A LINE FOR THE LIST
        ' -------------------------
        ComTx = ""
        Dim PlGp$ = PilotDat(3, pn)
        ' In mode 1 LeadSpace puts "F" before the group code, except for codes already starting
        ' with "W", which appear unchanged.
        Dim LeadSpace$ = "F"
        ' This is a string comparison, so an empty group code skips the test.
        If PlGp > Nothing Then
            If PlGp.StartsWith("W") And Rad_Set = 1 Then LeadSpace = "" 'strip Flying Group
        End If
        
        ' set code number flag
        GetxFlags()

        If Mid(Flags, 73, 1) = "Y" Then
            Select Case Rad_Set
                ' The string case labels match Rad_Set values 1 to 3; any other value leaves ComTx
                ' empty.
                Case "1"
                    ComTx = LeadSpace + PilotDat(3, pn) + " : "
                Case "2"
                    ComTx = "P" + PilotDat(0, pn) + "  "
                Case "3"
                    ComTx = "ID " + PilotDat(5, pn) + " : "
            End Select
        End If

        ' Add Group To name
        If SorG = "G" Then ComTx = ComTx + PilotDat(6, pn) + "  "

        Select Case PilotSort
            Case 1 'First Name!
                ComTx = ComTx + PilotDat(1, pn) + " " + PilotDat(2, pn)
            Case Else  'Last Name!
                ComTx = ComTx + PilotDat(2, pn) + " " + PilotDat(1, pn)
        End Select

        If PlGp > "" Then
            ' With no prefix mode (Rad_Set 0), W-coded pilots show their code after the name
            ' instead.
            If Rad_Set = 0 And PlGp.StartsWith("W") Then ComTx += " - " + PilotDat(3, pn)
        End If

        ' Add space and pilot number and Sequence number (for sorting and reading)
        ComTx += Space(80) + PilotDat(0, pn) + CStr(Val(PilotDat(7, pn))).PadLeft(2, "0")

        ComboPilotName.Items.Add(ComTx)
        Padd += 1
    End Sub

    ''' <summary>
    ''' Flags char 73 switches the prefix on or off, and Pan_Options is enabled only while it is on.
    ''' Flags are written before the rebuild because BuildComboPilot re-reads char 73.
    ''' </summary>
    Private Sub Ckb_AddPrefix_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ckb_AddPrefix.CheckedChanged
        GetxFlags()
        Select Case Ckb_AddPrefix.Checked
            Case False
                Pan_Options.Enabled = False
                Mid(Flags, 73, 1) = "N"
                ComboPilotName.BackColor = Honeydew
            Case True
                Pan_Options.Enabled = True
                Mid(Flags, 73, 1) = "Y"
        End Select
        PutxFlags()
        PilotCombo_SortData()
    End Sub

    ''' <summary>
    ''' Shared handler for the sort radio buttons; the sender's name picks the name order or the
    ''' prefix mode. Both values go back to Flags chars 2 and 90 and are saved before rebuilding,
    ''' because PilotCombo_SortData reads them from Flags rather than from the fields. Sequences
    ''' (items starting "S") rebuild here; groups go through ComboPilotName_MixedSeqPilots.
    ''' </summary>
    Private Sub PilotCombo_SortAndDisplay(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rad_NameSortLast.Click,
            Rad_NameSortFirst.Click, Rad_PsortBC.Click, Rad_PsortPnum.Click, Rad_PsortFO.Click
        Select Case sender.name
            Case "Rad_NameSortFirst"
                PilotSort = 1
            Case "Rad_NameSortLast"
                PilotSort = 2
            Case "Rad_PsortFO"
                Rad_Set = 1
            Case "Rad_PsortPnum"
                Rad_Set = 2
            Case "Rad_PsortBC"
                Rad_Set = 3
        End Select
        GetxFlags()
        Mid(Flags, 2, 1) = CStr(Rad_Set)
        Mid(Flags, 90, 1) = CStr(PilotSort)
        PutxFlags()
        SaveCtxFile()
        If ComboSeqGrp.Items.Count > 0 Then
            If ComboSeqGrp.SelectedItem.ToString.StartsWith("S") Then
                PilotCombo_SortData()
            Else
                ComboPilotName_MixedSeqPilots(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the status line from ShownMsg and the counts, choosing singular or plural words;
    ''' cases 1, 3 and 4 use white on navy. Example: message 4 with FO_Mk 5 and FO_Ct 1 ends "with 5
    ''' Pilots available to be marked ... 1 cut Pilot is not shown here".
    ''' </summary>
    Private Sub DoMessageLine()

        If ComboSeqGrp.SelectedItem.ToString.StartsWith("S") Then
            SeqGrp = " Sequence "
        Else
            SeqGrp = " Group "
        End If

        Dim ofm1$, ofm2$, yrtext$
        If FO_Mk = 1 Then
            ofm1 = " Pilot "
        Else
            ofm1 = " Pilots "
        End If

        If FO_Ct = 1 Then
            ofm2 = " Pilot " : yrtext = "is "
        Else
            ofm2 = " Pilots " : yrtext = "are "
        End If
        '-----------------------------------------------
        ' ADJUST THE COLOUR OF THE MESSAGES ON THE FORM
        '-----------------------------------------------
        Select Case ShownMsg
            Case 1, 3, 4
                Lab_Msgs.BackColor = Navy
                Lab_Msgs.ForeColor = White
            Case Else
                Lab_Msgs.BackColor = SeaShell
                Lab_Msgs.ForeColor = MediumBlue
        End Select

        ' PUT INFORMATION OUT TO USER 
        '----------------------------
        Select Case ShownMsg

            Case 1
                Lab_Msgs.Text = "There are no pilots registered for this" + SeqGrp + "!"
            Case 2
                Lab_Msgs.Text = "No Flying Order has been stored for this" + SeqGrp + _
                                "so all " + CStr(FO_Nf) + ofm1 + "are available to be marked"
            Case 3
                Lab_Msgs.Text = "A Flying Order is stored for this" + SeqGrp + _
                                "but all " + CStr(FO_Ct) + ofm2 + "are cut!  Please use the F/Orders form to Include some Pilots first."
            Case 4
                Lab_Msgs.Text = "A Flying Order is stored for this" + SeqGrp + _
                                "with " + CStr(FO_Mk) + ofm1 + "available to be marked ... " + _
                                CStr(FO_Ct) + " cut" + ofm2 + yrtext + "not shown here"
            Case Else
                Lab_Msgs.Text = "A Flying Order is stored for this" + SeqGrp + _
                            "and all " + CStr(FO_Mk) + " Pilots are available to be marked"
        End Select


        ' Resetting to 0 means each rebuild has to set ShownMsg again before calling here.
        ShownMsg = 0

    End Sub
#End Region

#Region "Form Events"


    ''' <summary>
    ''' Takes the pilot number from the first three of the last five characters and stores it in
    ''' Flags char 42 as Chr(PilotNumber + 31); for example, pilot 10 becomes Chr(41). Groups only
    ''' refresh the photo. Sequences also check sheet approval and, when NextPilot is set, go
    ''' straight on to Btn_MakeSheet_Click.
    ''' </summary>
    Private Sub ComboPilotName_SingleSeqPilotSelect(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboPilotName.SelectedIndexChanged
        If ComboSeqGrp.SelectedIndex < 0 Or ComboPilotName.SelectedIndex < 0 Then Exit Sub
        Dim II$ = VB.Right(ComboPilotName.SelectedItem.ToString, 5)
        PilotNumber = Val(VB.Left(II, 3))
        GetxFlags()
        Mid$(Flags, 42, 1) = Chr(PilotNumber + 31) 'keep manual flying order any changes said by the FO order form.
        PutxFlags()
        If ComboSeqGrp.SelectedItem.ToString.StartsWith("G") Then
            ComboPilotName_MixedSeqPilotSelect(sender, e)
        Else
            PilotPhotoAndFlag()
            ScoreSheetApproval(sender, e)
            If NextPilot Then Btn_MakeSheet_Click(sender, e)
        End If
    End Sub


    ''' <summary>
    ''' The key joins characters 4–5 of the selected sequence entry with the three-digit pilot
    ''' number; for example, "03" and pilot 7 give "scoreappr03_p007". Only "N" shows the warning;
    ''' any other value, including empty, hides it.
    ''' </summary>
    Private Sub ScoreSheetApproval(sender As Object, e As EventArgs)

        Dim SheetApproved As String = GetX("scoreappr" + Mid(ComboSeqGrp.SelectedItem.ToString, 4, 2) + "_p" + CStr(PilotNumber).PadLeft(3, "0"))

        Select Case SheetApproved
            Case "N"
                Lab_NotApproved.Visible = True
            Case Else
                Lab_NotApproved.Visible = False
        End Select

    End Sub

    Private Sub ComboPilotName_MixedSeqPilotSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        If ComboSeqGrp.SelectedIndex < 0 Or ComboPilotName.SelectedIndex < 0 Then Exit Sub
        PilotPhotoAndFlag()
    End Sub

    ''' <summary>
    ''' Splits the tail into the sequence (last two characters) and the pilot (first three) and
    ''' loads that sheet's data with SetRawShtInf. It then shows the team photo and flag from
    ''' RawShtInf columns 6 and 14. The shared SequenceNumber and PilotNumber are updated as well.
    ''' </summary>
    Private Sub PilotPhotoAndFlag()
        Dim TeamName$, TeamID$, II$

        If ComboPilotName.Items.Count > 0 Then

            II = VB.Right(ComboPilotName.SelectedItem.ToString, 5)
            SequenceNumber = Val(VB.Right(II, 2))
            PilotNumber = Val(VB.Left(II, 3))
            SetRawShtInf(SequenceNumber, PilotNumber)
            TeamID = RawShtInf(0, 6)
            TeamName = RawShtInf(0, 14)
            ShowPilotPicAndFlag(TeamID, TeamName, Pan_PicAndFlagPTM, Pbx_PilotPTM, Pbx_TeamPTM, Lab_TLA_PTM, Lab_NoPhotoPTM, Lab_NoTeamSetPTM)

        End If

    End Sub

#End Region

#Region "Global Subroutines"

    ''' <summary>
    ''' Sets Error_Exit when SeqDesc has no sequences (upper bound 0) or PilotCount is 0.
    ''' PilotNumber is left at one past the pilot count.
    ''' </summary>
    Private Sub CheckForSequences()


        SeqData()

        Error_Exit = False
        NumSeqs = UBound(SeqDesc, 2) 'Number of sequences entered

        If NumSeqs = 0 Then Error_Exit = True  'There is no CTF yet run so exit PTM

        PilotNumber = 0
        PilotNumber = PilotCount + 1
        If PilotCount = 0 Then Error_Exit = True 'THERE ARE NO PILOTS SO EXIT THIS FORM

    End Sub

    ''' <summary>
    ''' Returns "&lt;level&gt; &lt;Pno&gt; &lt;name&gt;" when the pilot's level-1 code, or failing
    ''' that the level-2 code, is in the three-character code list GrpSeqInfo(Gno, 3); otherwise it
    ''' returns "". Example: list "A01B02" and level-1 code "B02" match at position 4. A matched
    ''' pilot also sets BCnum.
    ''' </summary>
    Private Function AddPilotsName(Pno As String, Gno As String) As String

        Dim NameSel$ = ""

        'FIND PILOT'S GROUP CODE AND COMPARE WITH DATA IN SELECTED SEQUENCE GROUP'S LIST
        Dim CTX_PGrp$, PGrp$, Glev2$, RTrn$
        Dim A As Integer
        Dim GL$ = ""

        RTrn = ""
        ' Get the Pilot's group's level 1 code
        CTX_PGrp = GetX("pilot" + Pno + "_lev1")
        ' Get the Pilot's group's level 2 code
        Glev2 = GetX("pilot" + Pno + "_lev2")
        '-----------------------------------------

        'FIND PILOT'S LEVEL AND COMPARE WITH DATA IN SELECTED SEQUENCE CHECK LEVEL LIST
        '------------------------------------------------------------------------------
        PGrp = GrpSeqInfo(Gno, 3) 'check level list
        ' Steps 1, 4, 7 … so each Mid reads one aligned three-character code.
        For A = 1 To Len(PGrp) Step 3
            If Mid(PGrp, A, 3) = CTX_PGrp Then
                GL = CTX_PGrp
                Exit For
            End If
        Next
        ' Maybe backup to Higher level
        If GL = "" And Glev2 > "" Then
            ' The same aligned scan, with the start position written as A*3-2.
            For A = 1 To Len(PGrp) / 3
                If Mid(PGrp, A * 3 - 2, 3) = Glev2 Then
                    GL = Glev2
                    Exit For
                End If

            Next
        End If


        If GL > "" Then

            ' for this sequence, get the pilot's description if he is an ACTIVE pilot
            '------------------------------------------------------------------------
            BCnum = GetX("pilot" + Pno + "_bc")

            NameSel = GL + " " + Pno + " "
            NameSel = NameSel + GetxSomeName("Pilot", Val(Pno))

        End If

        AddPilotsName = NameSel
    End Function

#End Region

#Region "Menu Events and Routines"

    ''' <summary>
    ''' Takes the report number from characters 4–5 of the report text; CInt throws if they are not
    ''' numeric. The number is stored in Flags char 39 as Chr(ReportNo + 32) and saved. PorW, set by
    ''' the two menu handlers, then picks the print or upload dialog. AutoWebUpload is True only
    ''' while the upload dialog is open.
    ''' </summary>
    Private Sub Menu_ResultsToWeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_PrintOrUpload.Click
        'Report may be printed or uploaded
        '=================================
        Dim ReportData As String = Trim(Combo_SelectReport.Text)
        Dim ReportNo As Integer = CInt(Mid(ReportData, 4, 2))
        GetxFlags()
        Mid(Flags, 39, 1) = Chr(ReportNo + 32) 'Sets a flag for re-starting at the same report
        PutxFlags()
        SaveCtxFile()

        Select Case PorW
            Case "Print"
                Frm_ResultsReportPrint.GoNow = True
                Frm_ResultsReportPrint.ShowDialog()
            Case "Web"
                AutoWebUpload = True
                Frm_WebContestTeamReport.PTMcall = True
                Frm_WebContestTeamReport.ShowDialog()
                AutoWebUpload = False
        End Select
        Pan_PrintAndWeb.Visible = False
        Pan_PrintAndWeb.Refresh()
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Pan_PrintAndWeb.Visible = False
        AutoWebUpload = False
    End Sub

    ''' <summary>
    ''' NoReportsMsg sets OK, and with no report selected the panel stays hidden. Otherwise the
    ''' shared panel is laid out for printing: print detail link, no login or web links, no browser
    ''' toggle, and PorW "Print".
    ''' </summary>
    Private Sub Menu_OutputPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_OutputPrint.Click, ToolStrip_ResultsToPrinter.Click

        ' PRINTING DIRECT FROM PSM3D?

        NoReportsMsg(sender, e)
        If OK = False Then
            Exit Sub
        End If

        Pan_PrintAndWeb.Location = New Point(105, 3)
        Pan_PrintAndWeb.Height = 150
        Lab_LoginCheck.Visible = False
        Lab_WebRptDetailCheck.Visible = False
        Lab_RptInfoCheck.Visible = True
        Lab_PrtRptDetailCheck.Visible = True

        Lab_RptInfoCheck.Location = New Point(12, 74)
        Lab_RptInfoCheck.Visible = True
        Lab_PrtRptDetailCheck.Location = New Point(12, 90)
        Lab_PrtRptDetailCheck.Visible = True
        Lab_OutputType.Text = "Select a Report to refresh and Print"
        Btn_PrintOrUpload.Text = "Print some recalculated Results"
        Btn_PrintOrUpload.Location = New Point(7, 115)
        Btn_PrintOrUpload.Focus()
        Btn_Close.Location = New Point(258, 115)
        Pan_PrintAndWeb.Visible = True
        Pbx1.Visible = False
        Chk_ShowHide.Visible = False
        PorW = "Print"
    End Sub

    ''' <summary>
    ''' The same shared panel laid out for upload: taller and further right, with login and
    ''' web-detail links and the browser toggle shown, and PorW "Web".
    ''' </summary>
    Private Sub Menu_OutputWeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_OutputWeb.Click, ToolStrip_ResultsToWeb.Click
        ' UPLOADING DIRECT FROM PSM3D?
        NoReportsMsg(sender, e)

        If OK = False Then
            Exit Sub 'No reports available to print
        End If

        Pan_PrintAndWeb.Height = 167
        Lab_PrtRptDetailCheck.Visible = False

        Pan_PrintAndWeb.Location = New Point(260, 3)
        Lab_RptInfoCheck.Location = New Point(12, 74)
        Lab_RptInfoCheck.Visible = True
        Lab_WebRptDetailCheck.Location = New Point(12, 92)
        Lab_WebRptDetailCheck.Visible = True
        Lab_LoginCheck.Location = New Point(12, 110)
        Lab_LoginCheck.Visible = True
        Lab_OutputType.Text = "Select a Report to refresh and Upload"
        Btn_PrintOrUpload.Location = New Point(7, 130)
        Btn_PrintOrUpload.Text = "Upload some recalculated Results"
        Btn_Close.Location = New Point(258, 130)
        Btn_PrintOrUpload.Focus()
        Pan_PrintAndWeb.Visible = True
        Pbx1.Visible = True
        Chk_ShowHide.Visible = True
        PorW = "Web"

    End Sub

    ''' <summary>
    ''' Flags char 75 is "Y" while the box is checked, and the caption then reads "Show in Browser".
    ''' </summary>
    Private Sub Chk_ShowHide_Click(sender As Object, e As EventArgs) Handles Chk_ShowHide.Click
        GetxFlags()
        Select Case Chk_ShowHide.Checked 'Will Be NOT Checked
            Case True
                Mid(Flags, 75, 1) = "Y"
                Chk_ShowHide.Text = vbCrLf + "Show in" + vbCrLf + "Browser"
                Chk_ShowHide.ForeColor = Black
            Case Else
                Mid(Flags, 75, 1) = "N"
                Chk_ShowHide.Text = vbCrLf + "Hide the" + vbCrLf + "Browser"
                Chk_ShowHide.ForeColor = DarkRed

        End Select
        PutxFlags()

    End Sub


    ''' <summary>
    ''' Sets the shared OK flag that both output menus test after the call. With no report selected
    ''' it shows an information message whose lines are split by "¦".
    ''' </summary>
    Private Sub NoReportsMsg(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OK = True 'Just assuming that there are reports
        If Combo_SelectReport.SelectedIndex = -1 Then

            OK = False

            Msg_Text = "Unable to proceed ..."
            Msg_Text += "¦There are no Results Reports established"
            Msg_Text += "¦yet so this feature can't be used."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)

            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Toggles the sequence's W-pilot setting: "Y" becomes "N", anything else (including empty)
    ''' becomes "Y". The value is keyed by the two-digit sequence number and saved, and the sequence
    ''' selection handler runs again to rebuild the list.
    ''' </summary>
    Private Sub Menu_InclWUpilots_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        InclWu = GetSeqWuPStatus(CStr(SequenceNumber).PadLeft(2, "0"))
        If InclWu <> "Y" Then InclWu = "Y" Else InclWu = "N"
        PutSeqWuPstatus(CStr(SequenceNumber).PadLeft(2, "0"), InclWu)
        SaveCtxFile()
        ComboSeqGrp_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub LinlLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_LoginCheck.Click
        ' GO and SET UP WEB REPORT LOGIN DETAILS
        Frm_WebServerSetUp.ShowDialog()
        DoFlagSettings(sender, e)
    End Sub

    Private Sub ToolStrip_WebServer_Click(sender As Object, e As EventArgs) Handles ToolStrip_WebServer.Click
        ' CHECK THE SERVER LOGIN AND WEB RESULTS SETTINGS FOR UPLOAD.
        Frm_WebAutoOutputSetting.ShowDialog()
        DoFlagSettings(sender, e)
    End Sub

    Private Sub Lab_RptInfoCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lab_RptInfoCheck.Click
        ' GO AND EDIT THIS REPORT'S INFORMATION.
        Dim ReportData As String = Combo_SelectReport.SelectedItem
        ' Here the report number comes from characters 8–9 via Val, giving 0 if they are not
        ' numeric; the whole entry goes to the info form in CopyString.
        ReportNmbr = CInt(Val(Mid(ReportData, 8, 2)))
        CopyString = ReportData
        Frm_ResultsReportInfo.PorW = "Web"
        Frm_ResultsReportInfo.ShowDialog()
    End Sub

    Private Sub Lab_RptDetailCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            Lab_WebRptDetailCheck.Click,
            Lab_PrtRptDetailCheck.Click
        ' The sender's name picks the print or the web detail form.
        Select Case sender.name
            Case "Lab_PrtRptDetailCheck"
                Frm_ResultsReportPrint.ShowDialog()
            Case "Lab_WebRptDetailCheck"
                Frm_WebContestTeamReport.ShowDialog()
        End Select
    End Sub

    Private Sub Menu_ResultsSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip_ResultsSetup.Click
        ' GO AND SET UP WEB REPORT STYLE AND REPORT TO DEFAULT BROWSER AS AN HTML FILE.
        AutoWebUpload = False
        Frm_WebContestTeamReport.ShowDialog()
        DoFlagSettings(sender, e)
    End Sub
    Private Sub Menu_HeldScoreSheetList_Click(sender As Object, e As EventArgs) Handles Menu_HeldScoreSheetList.Click
        HeldScoreSheetList(sender, e)
        DoFlagSettings(sender, e)
    End Sub

#End Region

#Region "Untouched Code"


    Private Sub Menu_Locking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Locking.Click, ToolStripSeqLocking.Click
        'SET UP SEQUENCE LOCKING
        Frm_SequenceLocking.ShowDialog()
        SetLock()
    End Sub

    Private Sub LockBtn_FlipStatus() Handles Pbx_Lock.Click

        FlipSequenceLock()

        ' After the lock is flipped, SetLockImage returning "False" sets Slock to "N"; any other
        ' result sets "Y".
        Select Case SetLockImage(Pbx_Lock)
            Case "False"
                Slock = "N"
            Case Else
                Slock = "Y"
        End Select

    End Sub

    Private Sub Rad_Level_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_Level.Click, Rad_Title.Click, Rad_Number.Click
        SequenceComboSort(Me, ComboSeqGrp, Rad_Number, Rad_Level, Rad_Title, False)
    End Sub

    ''' <summary>
    ''' Leaves SequenceNumber at the first sequence whose character in GrpSeqInfo(GrpNo, 2) is "Y"
    ''' and whose SeqDesc(2, n) starts with Plev. Example: flags "NYY" with only sequence 3 matching
    ''' Plev gives 3. With no match the loop ends at TotalSequences + 1.
    ''' </summary>
    Private Sub GetSeqNumber(ByVal GrpNo As Integer, ByVal Plev As String)

        Dim TotalSequences As Integer = UBound(SeqDesc, 2)
        SequenceNumber = 1
        Do While SequenceNumber <= TotalSequences

            If Mid(GrpSeqInfo(GrpNo, 2), SequenceNumber, 1) = "Y" Then
                If VB.Left(SeqDesc(2, SequenceNumber), 3) = Plev Then
                    Exit Sub
                End If
            End If
            SequenceNumber += 1
        Loop

    End Sub

    ''' <summary>
    ''' Flags char 30 mirrors this box and is written with PutxFlags only, without SaveCtxFile.
    ''' </summary>
    Private Sub Chk_Signature_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Signature.CheckedChanged
        GetxFlags()
        If Chk_Signature.Checked = True Then
            Mid(Flags, 30, 1) = "Y"
        Else : Mid(Flags, 30, 1) = "N"
        End If
        PutxFlags()
    End Sub

    ''' <summary>
    ''' Flags char 45 mirrors this box and is written with PutxFlags only.
    ''' </summary>
    Private Sub Chk_FlyOrdNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_FlyOrdNumber.CheckedChanged
        GetxFlags()
        If Chk_FlyOrdNumber.Checked = True Then
            Mid(Flags, 45, 1) = "Y"
        Else : Mid(Flags, 45, 1) = "N"
        End If
        PutxFlags()
    End Sub

    ''' <summary>
    ''' Flags char 43 mirrors this box and is written with PutxFlags only.
    ''' </summary>
    Private Sub Chk_PilotNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_PilotNumber.CheckedChanged
        GetxFlags()
        If Chk_PilotNumber.Checked = True Then
            Mid(Flags, 43, 1) = "Y"
        Else : Mid(Flags, 43, 1) = "N"
        End If
        PutxFlags()
    End Sub

#End Region

End Class
