' Prepares the team results print form: on load it positions the form, picks the selected report
' from Combo_Reports, reads that report's settings through keys built from its number, and closes
' the form if there is nothing to report on. DoFlagSettings turns single characters at fixed
' positions in the shared Flags string into control states, and the Notepad toggle reloads,
' changes, saves and reapplies those same flags. Hovering over Btn_Output pops up OutputList, and
' Timer_DropList keeps it open only while the mouse stays over the list.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.IO

Partial Public Class Frm_ResultsTeamPrint
    Inherits System.Windows.Forms.Form

    Private Sub Frm_TeamResults_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LocateForm(Me, Xloc, 70, Yloc, 35)
        LoadCtxFile()
        ' Stays False until the Shown event (or, after the designer's rerun of this handler, its
        ' caller) sets it True.
        FormIsShowing = False
        ' Resets ReportLines to a fresh 2-by-2 array, which drops anything left from an earlier
        ' load.
        ReDim ReportLines(1, 1)

        Pan_WarmUpMessage.Visible = False

        Call ReportsComboBuild(Combo_Reports)

        ' - Make sure there are some reports defined
        If (Combo_Reports.Items.Count > 0) Then
        Else
            ' The form closes and the handler exits at once, because every later step reads
            ' Combo_Reports.SelectedItem.
            Call NoResultsReportsMsg()
            Me.Close()
            Exit Sub
        End If

        ' Characters 4 and 5 of the item's text give the report number. For example, 7 then builds
        ' the key prefix "report007_" on the next line.
        ReportNmbr = Val(Mid(Combo_Reports.SelectedItem.ToString, 4, 2))
        trep = "report" + ReportNmbr.ToString.PadLeft(3, CChar("0")) + "_"
        SeqNos = GetX(trep & "seqs")
        SeqExcl = Val(GetX(trep & "seqexcld"))
        ' Finds where the excluded sequence, padded to two digits, starts a pair in the seqs string.
        Dim SS As String = GetX(trep & "seqs") : Dim ii = SeqPairPosition(SS, SeqExcl)
        ' Each sequence takes two characters, so a pair starting at character 1 gives column 5 and
        ' one starting at character 5 gives column 7.
        ColExcl = 5 + (ii - 1) / 2

        ' Only "Jnr" or "Exc" shows the junior panel. Any other value, including an empty one,
        ' hides it.
        Select Case CStr(GetX(trep & "junior"))
            Case "Jnr", "Exc"
                Pan_Jnr.Visible = True
            Case Else
                Pan_Jnr.Visible = False
        End Select

        ResCalcHt = 152 ' Size of the results page heading

        ' The flag-driven control states are applied only when the form stays open.
        If OK = False Then
            Call NoResultsReportsMsg()
            Me.Close()
        Else
            DoFlagSettings()
        End If

    End Sub

    Private Sub OutputList_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OutputList.Opening

    End Sub

    Private Sub Form_Showing() Handles Me.Shown

        Timer_DropList.Interval = 250
        Timer_WarmUp.Interval = 4000

        FormIsShowing = True

    End Sub

    Private Sub Menu_HeldScoreSheetList_Click(sender As Object, e As EventArgs) Handles Menu_HeldScoreSheetList.Click
        HeldScoreSheetList(sender, e)
    End Sub

    Private Sub DoFlagSettings()

        GetxFlags()

        Dim option14 = Mid(Flags, 14, 1)
        Select Case option14
            Case "Y" : ToolStrip_ResultInNotepad.Text = "Notepad calc output on - click to turn off"
            Case Else : ToolStrip_ResultInNotepad.Text = "Notepad calc output off - click to turn on"
        End Select

        Dim option19 = Mid(Flags, 19, 1)
        ' Any character outside A to Y is replaced with "C" and written back, so the next line
        ' always gets a value from 1 to 25.
        If (option19 < "A") Or (option19 > "Y") Then option19 = "C" : Mid(Flags, 19, 1) = option19 : PutxFlags()

        ' The letter's code minus 64 gives the number, so "C" is 67 − 64 = 3.
        Txt_TeamMemNo.Text = Asc(Mid(Flags, 19, 1)) - 64

        Dim option20 = Mid(Flags, 20, 1)
        Select Case option20

            ' This mapping is inverted compared with the other flags, since "Y" leaves the box
            ' unchecked.
            Case "Y" : Chk_FullTeamSize.Checked = False
            Case Else : Chk_FullTeamSize.Checked = True

        End Select

        Dim option31 = Mid(Flags, 31, 1)
        Select Case option31

            Case "1" : Rad_RepSortNum.Checked = True
            Case Else : Rad_RepSortAlph.Checked = True

        End Select

        Dim option34 = Mid(Flags, 34, 1)
        Select Case option34

            Case "Y" : Chk_Level.Checked = True
            Case Else : Chk_Level.Checked = False

        End Select

        Dim option71 = Mid(Flags, 71, 1)
        Select Case option71
            Case "Y"
                Menu_Highlight.Text = "Print highlighter on - click to turn off"
                Menu_Highlight.CheckState = CheckState.Checked
                PrintBG = True
            Case Else
                Menu_Highlight.Text = "Print highlighter off - click to turn on"
                Menu_Highlight.CheckState = CheckState.Unchecked
                PrintBG = False
        End Select

        Dim option74 = Mid(Flags, 74, 1)
        Select Case option74
            Case "Y" : Chk_Footer.Checked = True
            ' Any character other than "Y" is changed to "N" in the in-memory Flags.
            Case Else : Chk_Footer.Checked = False : Mid(Flags, 74, 1) = "N"
        End Select

        SetTheHeaderStripColours(Me)

    End Sub

    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Monitor all keystokes except when TextBox controls have the focus

        ' - The KeyDown event arg has two extra properties: Handled and SuppressKeyPressed.
        '   Set both to True to tell .NET not to pass the key on to the underlying control,
        '   e.g. to suppress a beep. 

        Dim mm = HandleKeyDownResponse(sender, e)
        Select Case mm

            Case "Preview"
                Output_Preview_Click(sender, e)

            Case "Print"
                Output_Print_Click(sender, e)

            Case "Dialog"
                ' The string "dialog" is passed as the sender, where the Print case passes the
                ' real sender.
                Output_Print_Click("dialog", e)

            Case "Help!"
                ShowHelpPage(Me.Name.ToString)

            Case Else
                Exit Sub

        End Select
    End Sub

    Private Sub ShowOutputList(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Btn_Output.MouseMove
        If OutputList.Visible = False Then
            OutputList.Show(Btn_Output, 0, 0)
            ' Removing the handler before adding it keeps exactly one MouseLeave handler attached
            ' across repeated mouse moves.
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If

        ' Every mouse move over the button restarts the 250 ms poll that decides when to hide the
        ' list.
        Timer_DropList.Start()

    End Sub

    Private Sub HideOutputList(sender As Object, e As System.EventArgs)
        ' While the last check found the mouse inside the list, leaving it does not hide it.
        If Olist = True Then Exit Sub
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
    End Sub

    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick

        CheckMousePos()

        ' The list stays open and the timer keeps polling only while it is visible and under the
        ' mouse.
        If OutputList.Visible = True And Olist = True Then
            Exit Sub
        End If

        Timer_DropList.Stop()

        HideOutputList(sender, e)

    End Sub

    Private Sub CheckMousePos()

        If OutputList.Visible = True Then
            ' Both values are in screen coordinates, so the list's Bounds can be tested directly
            ' against the cursor.
            If OutputList.Bounds.Contains(System.Windows.Forms.Control.MousePosition) Then
                Olist = True
            Else
                Olist = False
            End If
        End If

    End Sub

    Private Sub ShowResultInNotepad() Handles ToolStrip_ResultInNotepad.Click

        ' - Toggle resuly file output on results screen on and off
        GetxFlags()
        Dim option14 As String
        option14 = Mid(Flags, 14, 1)
        ' A blank or any non-"Y" character counts as off, so the first click always turns it on.
        If Not option14 = "Y" Then
            Mid(Flags, 14, 1) = "Y"
        Else
            Mid(Flags, 14, 1) = "N"
        End If

        PutxFlags()
        SaveCtxFile()

        ' Reapplying the flags refreshes the menu text so it shows the new state.
        DoFlagSettings()

    End Sub

End Class
